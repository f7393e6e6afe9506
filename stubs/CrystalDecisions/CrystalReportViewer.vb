' Stand-in for the Crystal Reports viewer (CrystalDecisions.Windows.Forms.CrystalReportViewer):
' shows each table of its ReportSource as a read-only grid, one tab per table.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
        GroupTree = 1
        ParameterPanel = 2
    End Enum

    ''' <summary>
    ''' Crystal's viewer renders the formatted report pages, but this stub shows only the report's
    ''' raw tables as read-only grids. ToolPanelView and ActiveViewIndex are stored but have no
    ''' effect here.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly paginas As New TabControl()
        Private origen As Object

        Public Sub New()
            paginas.Dock = DockStyle.Fill
            Controls.Add(paginas)
        End Sub

        Public Property ToolPanelView As ToolPanelViewType
        Public Property ActiveViewIndex As Integer

        Public Property ReportSource As Object
            Get
                Return origen
            End Get
            Set(value As Object)
                origen = value
                If IsHandleCreated Then RefreshReport()
            End Set
        End Property

        ''' <summary>Reads the report's files again and shows them.</summary>
        Public Sub RefreshReport()
            paginas.TabPages.Clear()
            Dim reporte As ReportDocument = TryCast(origen, ReportDocument)
            If reporte Is Nothing Then Exit Sub
            reporte.Refresh()
            For Each tabla As DataTable In reporte.Tables
                Dim pagina As New TabPage(tabla.ExtendedProperties("Archivo") & " - " & tabla.TableName)
                Dim grilla As New DataGridView()
                grilla.Name = tabla.TableName
                grilla.Dock = DockStyle.Fill
                grilla.ReadOnly = True
                grilla.AllowUserToAddRows = False
                grilla.AllowUserToDeleteRows = False
                grilla.DataSource = tabla
                pagina.Controls.Add(grilla)
                paginas.TabPages.Add(pagina)
            Next
        End Sub

        Public Overrides Sub Refresh()
            RefreshReport()
            MyBase.Refresh()
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            RefreshReport()
        End Sub

    End Class

End Namespace
