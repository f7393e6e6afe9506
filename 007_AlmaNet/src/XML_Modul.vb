' Stores and reads one text value kept as a child element under a root element in an XML file.
' XML_Save creates the file through XML_New when it is missing, then loads it and either
' overwrites the matching children or appends a new child. XML_Read returns the text of the first
' matching child, or an empty string when the file is absent or nothing matches. Both build their
' XPath by joining the names, so each name must be a valid element name.
Imports System
Imports System.Windows.Forms
Imports System.Xml
Imports System.Text

Module XML_Modul
	Private Function XML_New(ByVal FicheroToSave As String,
                             ByVal Cabecera As String,
                             ByVal Clave As String,
                             ByVal Valor As String) As Boolean

		If Trim(FicheroToSave) < " " Then
			Return False
		End If

		' Escribe el fichero con los parámetros

		Dim xw As New XmlTextWriter(FicheroToSave, System.Text.Encoding.UTF8)
		xw.Formatting = Formatting.Indented

		' The new file holds one root element named Cabecera with one child named Clave whose text
		' is Valor.
		xw.WriteStartElement(Cabecera)
		xw.WriteStartElement(Clave)
		xw.WriteString(Valor)
		xw.WriteEndElement()
		xw.WriteEndElement()

		xw.Flush()
		xw.Close()

		Return True

	End Function

	Public Function XML_Read(ByVal FicheroToRead As String,
                             ByVal Cabecera As String,
                             ByVal Clave As String) As String

		Dim doc As New XmlDocument
		Dim nodes As XmlNodeList
		Dim node As XmlNode

		' A missing file returns an empty result without trying to load anything.
		If Dir(FicheroToRead, FileAttribute.Archive) = "" Then
			Return ""
		End If

		doc.Load(FicheroToRead)

		nodes = doc.SelectNodes("/" & Cabecera & "/" & Clave)

		' Only the first match is returned, and any later ones are ignored.
		For Each node In nodes
			Return node.InnerText
		Next

		Return ""

	End Function

    Public Function XML_Save(ByVal FicheroToSave As String,
                             ByVal Cabecera As String,
                             ByVal Clave As String,
                             ByVal Valor As String) As Boolean

        Dim doc As New XmlDocument
        Dim nodes As XmlNodeList
        Dim node As XmlNode
        Dim bFound As Boolean = False

        ' A freshly created file already holds the value, so the search below finds it and writes
        ' the same text again.
        If Dir(FicheroToSave, FileAttribute.Archive) = "" Then
            XML_New(FicheroToSave, Cabecera, Clave, Valor)
        End If

        doc.Load(FicheroToSave)

        nodes = doc.SelectNodes("/" & Cabecera & "/" & Clave)

        ' Every child matching the path is overwritten, not only the first.
        For Each node In nodes
            node.InnerText = Valor
            bFound = True
        Next

        If Not bFound Then

            nodes = doc.SelectNodes("/" & Cabecera)

            For Each node In nodes
                bFound = True
            Next

            If Not bFound Then
                node = doc.CreateElement(Cabecera)
            End If

            bFound = False

            nodes = doc.SelectNodes("/" & Cabecera & "/" & Clave)
            For Each node In nodes
                bFound = True
            Next
            If Not bFound Then
                node = doc.CreateElement(Clave)
                node.InnerText = Trim(Valor)
                ' The new child goes under the loaded root element, and its text is trimmed,
                ' unlike values that are overwritten.
                doc.DocumentElement.AppendChild(node)
            End If

        End If

        doc.Save(FicheroToSave)

        Return True

    End Function
End Module
