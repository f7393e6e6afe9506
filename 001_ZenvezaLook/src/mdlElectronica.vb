''' <summary>
''' Builds a 49-digit key from a date, RUC, invoice and sequence values plus fixed codes, then
''' appends a modulus-11 check digit.
''' </summary>
Module mdlElectronica
    Dim srifechas As String
    Dim clave As String
    Dim valini As Integer
    Dim sumkey As Integer
    Dim capnum As Integer
    Dim codverif As Integer
    Public Function Autorizarsri(ByVal srifecha As String, ByVal sriruc As String, ByVal srifactu As String, ByVal srisecu As String) As String
        srifechas = String.Empty : clave = String.Empty : valini = 7 : sumkey = 0 : capnum = 0 : codverif = 0
        ' Takes characters 1-2, 4-5 and 7-10, so "05/03/2020" becomes "05032020".
        srifechas = Mid(srifecha, 1, 2) & Mid(srifecha, 4, 2) & Mid(srifecha, 7, 4)
        sricomprobante = "01" : sriambiente = "2" : sriemision = "1" 'ESTANDARY
        clave = srifechas & sricomprobante & sriruc & sriambiente & srifactu & srisecu & sriemision
        ' Weights the first 48 characters from left to right as 7,6,5,4,3,2, repeating; each
        ' character must be a digit or the Integer conversion throws.
        For iterador = 1 To 48
            capnum = Mid(clave.Trim, iterador, 1)
            If valini = 1 Then
                valini = 7 : sumkey = sumkey + capnum * valini
            Else
                sumkey = sumkey + capnum * valini
            End If
            valini = valini - 1
        Next
        codverif = sumkey Mod 11 : codverif = 11 - codverif
        ' Remainder 4 gives 7, remainder 0 gives 11 and is stored as 0.
        If codverif = 11 Then codverif = 0
        If codverif = 10 Then codverif = 1
        clave = clave & codverif
        Return clave
    End Function
End Module
