Namespace SyvonoDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tbdsVentaLenteTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbdsVentaLente"
            tableMapping.ColumnMappings.Add("lennombre", "lennombre")
            tableMapping.ColumnMappings.Add("lenmater", "lenmater")
            tableMapping.ColumnMappings.Add("lenindice", "lenindice")
            tableMapping.ColumnMappings.Add("lencolorA", "lencolorA")
            tableMapping.ColumnMappings.Add("lencolorB", "lencolorB")
            tableMapping.ColumnMappings.Add("lenprotA", "lenprotA")
            tableMapping.ColumnMappings.Add("lenprotB", "lenprotB")
            tableMapping.ColumnMappings.Add("lenprecio", "lenprecio")
            tableMapping.ColumnMappings.Add("lenaltu", "lenaltu")
            tableMapping.ColumnMappings.Add("lenmarkA", "lenmarkA")
            tableMapping.ColumnMappings.Add("lendise", "lendise")
            tableMapping.ColumnMappings.Add("lensubdi", "lensubdi")
            tableMapping.ColumnMappings.Add("lentipo", "lentipo")
            tableMapping.ColumnMappings.Add("lenclase", "lenclase")
            tableMapping.ColumnMappings.Add("lencolorC", "lencolorC")
            tableMapping.ColumnMappings.Add("lencode", "lencode")
            tableMapping.ColumnMappings.Add("lenprov", "lenprov")
            tableMapping.ColumnMappings.Add("lencondi", "lencondi")
            tableMapping.ColumnMappings.Add("lenindi", "lenindi")
            tableMapping.ColumnMappings.Add("lenvende", "lenvende")
            tableMapping.ColumnMappings.Add("lenaltud", "lenaltud")
            tableMapping.ColumnMappings.Add("lendiame", "lendiame")
            tableMapping.ColumnMappings.Add("lenid", "lenid")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[tbdsVentaLente] ([lennombre], [lenmater], [lenindice], [lencol"& _ 
                "orA], [lencolorB], [lenprotA], [lenprotB], [lenprecio], [lenaltu], [lenmarkA], ["& _ 
                "lendise], [lensubdi], [lentipo], [lenclase], [lencolorC], [lencode], [lenprov], "& _ 
                "[lencondi], [lenindi], [lenvende], [lenaltud], [lendiame], [lenid]) VALUES (@len"& _ 
                "nombre, @lenmater, @lenindice, @lencolorA, @lencolorB, @lenprotA, @lenprotB, @le"& _ 
                "nprecio, @lenaltu, @lenmarkA, @lendise, @lensubdi, @lentipo, @lenclase, @lencolo"& _ 
                "rC, @lencode, @lenprov, @lencondi, @lenindi, @lenvende, @lenaltud, @lendiame, @l"& _ 
                "enid)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lennombre", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lennombre", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenmater", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenmater", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenindice", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenindice", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lencolorA", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lencolorA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lencolorB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lencolorB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenprotA", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenprotA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenprotB", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenprotB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenprecio", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 8, 2, "lenprecio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenaltu", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenaltu", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenmarkA", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenmarkA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lendise", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lendise", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lensubdi", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lensubdi", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lentipo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lentipo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenclase", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenclase", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lencolorC", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lencolorC", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lencode", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lencode", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenprov", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenprov", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lencondi", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lencondi", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenindi", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenindi", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenvende", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenvende", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenaltud", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenaltud", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lendiame", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lendiame", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@lenid", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "lenid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.SyvonoKloud
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT lennombre, lenmater, lenindice, lencolorA, lencolorB, lenprotA, lenprotB, "& _ 
                "lenprecio, lenaltu, lenmarkA, lendise, lensubdi, lentipo, lenclase, lencolorC, le"& _ 
                "ncode, lenprov, lencondi, lenindi, lenvende, lenaltud, lendiame, lenid FROM dbo."& _ 
                "tbdsVentaLente"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As SyvonoDataSet.tbdsVentaLenteDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As SyvonoDataSet.tbdsVentaLenteDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As SyvonoDataSet.tbdsVentaLenteDataTable = New SyvonoDataSet.tbdsVentaLenteDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As SyvonoDataSet.tbdsVentaLenteDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As SyvonoDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "tbdsVentaLente")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal lennombre As String,  _
                    ByVal lenmater As String,  _
                    ByVal lenindice As String,  _
                    ByVal lencolorA As String,  _
                    ByVal lencolorB As String,  _
                    ByVal lenprotA As String,  _
                    ByVal lenprotB As String,  _
                    ByVal lenprecio As Decimal,  _
                    ByVal lenaltu As String,  _
                    ByVal lenmarkA As String,  _
                    ByVal lendise As String,  _
                    ByVal lensubdi As String,  _
                    ByVal lentipo As String,  _
                    ByVal lenclase As String,  _
                    ByVal lencolorC As String,  _
                    ByVal lencode As String,  _
                    ByVal lenprov As String,  _
                    ByVal lencondi As String,  _
                    ByVal lenindi As String,  _
                    ByVal lenvende As String,  _
                    ByVal lenaltud As String,  _
                    ByVal lendiame As String,  _
                    ByVal lenid As Integer) As Integer
            If (lennombre Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lennombre")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(lennombre,String)
            End If
            If (lenmater Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenmater")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(lenmater,String)
            End If
            If (lenindice Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenindice")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(lenindice,String)
            End If
            If (lencolorA Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lencolorA")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(lencolorA,String)
            End If
            If (lencolorB Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lencolorB")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(lencolorB,String)
            End If
            If (lenprotA Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenprotA")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(lenprotA,String)
            End If
            If (lenprotB Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenprotB")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(lenprotB,String)
            End If
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(lenprecio,Decimal)
            If (lenaltu Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenaltu")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(lenaltu,String)
            End If
            If (lenmarkA Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenmarkA")
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(lenmarkA,String)
            End If
            If (lendise Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lendise")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(lendise,String)
            End If
            If (lensubdi Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lensubdi")
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(lensubdi,String)
            End If
            If (lentipo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lentipo")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(lentipo,String)
            End If
            If (lenclase Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenclase")
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(lenclase,String)
            End If
            If (lencolorC Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lencolorC")
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(lencolorC,String)
            End If
            If (lencode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lencode")
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(lencode,String)
            End If
            If (lenprov Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenprov")
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(lenprov,String)
            End If
            If (lencondi Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lencondi")
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(lencondi,String)
            End If
            If (lenindi Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenindi")
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(lenindi,String)
            End If
            If (lenvende Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenvende")
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(lenvende,String)
            End If
            If (lenaltud Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lenaltud")
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(lenaltud,String)
            End If
            If (lendiame Is Nothing) Then
                Throw New Global.System.ArgumentNullException("lendiame")
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(lendiame,String)
            End If
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(lenid,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
