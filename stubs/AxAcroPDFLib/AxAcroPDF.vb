' Stand-in for the Adobe PDF ActiveX control (AxAcroPDFLib.AxAcroPDF): a plain control whose src
' reads the PDF at once (callers may delete the file right after) and shows its text, page by page.
Imports UglyToad.PdfPig

Namespace AxAcroPDFLib

    Public Class AxAcroPDF
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly documento As New TextBox()
        Private ruta As String

        Public Sub New()
            documento.Multiline = True
            documento.ReadOnly = True
            documento.ScrollBars = ScrollBars.Both
            documento.WordWrap = False
            documento.Dock = DockStyle.Fill
            documento.BackColor = System.Drawing.Color.White
            documento.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 10)
            Controls.Add(documento)
        End Sub

        ''' <summary>The ActiveX state kept in the form's resources; nothing in it is needed here.</summary>
        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' Adobe's control renders the PDF's pages, but this stub shows only each page's words as
        ''' plain text. It starts a new line wherever a word's bottom edge moves more than 2 points
        ''' from the previous word's.
        ''' </summary>
        Public Property src As String
            Get
                Return ruta
            End Get
            Set(value As String)
                ruta = value
                Dim texto As New System.Text.StringBuilder()
                Using pdf As PdfDocument = PdfDocument.Open(File.ReadAllBytes(value))
                    For Each pagina As Content.Page In pdf.GetPages()
                        texto.AppendLine("--- Página " & pagina.Number & " de " & pdf.NumberOfPages & " ---")
                        Dim linea As Double = Double.NaN
                        For Each palabra As Content.Word In pagina.GetWords()
                            If Not Double.IsNaN(linea) AndAlso Math.Abs(palabra.BoundingBox.Bottom - linea) > 2 Then
                                texto.AppendLine()
                            ElseIf Not Double.IsNaN(linea) Then
                                texto.Append(" ")
                            End If
                            texto.Append(palabra.Text)
                            linea = palabra.BoundingBox.Bottom
                        Next
                        texto.AppendLine()
                    Next
                End Using
                documento.Text = texto.ToString()
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
