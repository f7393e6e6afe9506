' Converts images to byte arrays and back through in-memory streams, saving each image in its own
' RawFormat so the bytes keep the original encoding.
Imports System.IO
Imports System.Drawing.Imaging

Module mdlImagenes
    Public Function Imagentobyte(ByVal img As Image) As Byte()
        Dim ms As New System.IO.MemoryStream
        img.Save(ms, img.RawFormat)

        Imagentobyte = ms.ToArray


    End Function
    Public Function Bytetoimage(ByVal b As Byte()) As Image
        Dim img As Image
        img = Image.FromStream(New System.IO.MemoryStream(b))

        Bytetoimage = img
    End Function
End Module
