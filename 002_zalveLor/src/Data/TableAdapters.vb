Option Strict Off
Option Explicit On

Namespace Data
    
    Partial Friend Class ItemTableAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me.DataAdapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me.DataAdapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me.DataAdapter = New Global.System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "BibLastInserted"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Parent", "Parent")
            tableMapping.ColumnMappings.Add("Typ", "Typ")
            tableMapping.ColumnMappings.Add("Fields", "Fields")
            tableMapping.ColumnMappings.Add("Date", "Date")
            tableMapping.ColumnMappings.Add("value", "value")
            tableMapping.ColumnMappings.Add("Srt_id", "Srt_id")
            Me.DataAdapter.TableMappings.Add(tableMapping)
            Me.DataAdapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.DeleteCommand.Connection = Me.Connection
            Me.DataAdapter.DeleteCommand.CommandText = "DELETE FROM [BibLastInserted] WHERE (([ID] = ?) AND ([Parent] = ?) AND ([Typ] = ?) AND ((? = 1 AND [Fields] IS NULL) OR ([Fields] = ?)) AND ((? = 1 AND [Date] IS NULL) OR ([Date] = ?)) AND ((? = 1 AND [value] IS NULL) OR ([value] = ?)) AND ((? = 1 AND [Srt_id] IS NULL) OR ([Srt_id] = ?)))"
            Me.DataAdapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "ID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Fields", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fields", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Date", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Date", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_value", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "value", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Srt_id", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Srt_id", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Srt_id", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.InsertCommand.Connection = Me.Connection
            Me.DataAdapter.InsertCommand.CommandText = "INSERT INTO [BibLastInserted] ([Parent], [Typ], [Fields], [Date], [value], [Srt_id]) VALUES (?, ?, ?, ?, ?, ?)"
            Me.DataAdapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Srt_id", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.UpdateCommand.Connection = Me.Connection
            Me.DataAdapter.UpdateCommand.CommandText = "UPDATE [BibLastInserted] SET [Parent] = ?, [Typ] = ?, [Fields] = ?, [Date] = ?, [value] = ?, [Srt_id] = ? WHERE (([ID] = ?) AND ([Parent] = ?) AND ([Typ] = ?) AND ((? = 1 AND [Fields] IS NULL) OR ([Fields] = ?)) AND ((? = 1 AND [Date] IS NULL) OR ([Date] = ?)) AND ((? = 1 AND [value] IS NULL) OR ([value] = ?)) AND ((? = 1 AND [Srt_id] IS NULL) OR ([Srt_id] = ?)))"
            Me.DataAdapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Srt_id", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "ID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Fields", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fields", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Date", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Date", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_value", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "value", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Srt_id", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Srt_id", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Srt_id", Global.System.Data.DataRowVersion.Original))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me.CommandList = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me.CommandList(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandList(0).Connection = Me.Connection
            Me.CommandList(0).CommandText = "SELECT [ID], [Parent], [Typ], [Fields], [Date], [value], [Srt_id] FROM [BibLastInserted]"
            Me.CommandList(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
    End Class
    
    Partial Friend Class RecordTableAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me.DataAdapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me.DataAdapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me.DataAdapter = New Global.System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Strings"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("bib_ID", "bib_ID")
            tableMapping.ColumnMappings.Add("Fields", "Fields")
            tableMapping.ColumnMappings.Add("str_id", "str_id")
            tableMapping.ColumnMappings.Add("Number", "Number")
            tableMapping.ColumnMappings.Add("Issue", "Issue")
            tableMapping.ColumnMappings.Add("Typ", "Typ")
            tableMapping.ColumnMappings.Add("Date", "Date")
            tableMapping.ColumnMappings.Add("value", "value")
            tableMapping.ColumnMappings.Add("Remarks", "Remarks")
            Me.DataAdapter.TableMappings.Add(tableMapping)
            Me.DataAdapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.DeleteCommand.Connection = Me.Connection
            Me.DataAdapter.DeleteCommand.CommandText = "DELETE FROM [Strings] WHERE (([ID] = ?) AND ([bib_ID] = ?) AND ([Fields] = ?) AND ((? = 1 AND [str_id] IS NULL) OR ([str_id] = ?)) AND ((? = 1 AND [Number] IS NULL) OR ([Number] = ?)) AND ((? = 1 AND [Issue] IS NULL) OR ([Issue] = ?)) AND ((? = 1 AND [Typ] IS NULL) OR ([Typ] = ?)) AND ((? = 1 AND [Date] IS NULL) OR ([Date] = ?)) AND ([value] = ?) AND ((? = 1 AND [Remarks] IS NULL) OR ([Remarks] = ?)))"
            Me.DataAdapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "ID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "bib_ID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_str_id", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "str_id", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "str_id", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Number", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Number", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Number", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Issue", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Issue", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Issue", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Typ", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Typ", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Date", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Date", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Remarks", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Remarks", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Remarks", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.InsertCommand.Connection = Me.Connection
            Me.DataAdapter.InsertCommand.CommandText = "INSERT INTO [Strings] ([bib_ID], [Fields], [str_id], [Number], [Issue], [Typ], [Date], [value], [Remarks]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me.DataAdapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "bib_ID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "str_id", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Number", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Issue", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Remarks", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.UpdateCommand.Connection = Me.Connection
            Me.DataAdapter.UpdateCommand.CommandText = "UPDATE [Strings] SET [bib_ID] = ?, [Fields] = ?, [str_id] = ?, [Number] = ?, [Issue] = ?, [Typ] = ?, [Date] = ?, [value] = ?, [Remarks] = ? WHERE (([ID] = ?) AND ([bib_ID] = ?) AND ([Fields] = ?) AND ((? = 1 AND [str_id] IS NULL) OR ([str_id] = ?)) AND ((? = 1 AND [Number] IS NULL) OR ([Number] = ?)) AND ((? = 1 AND [Issue] IS NULL) OR ([Issue] = ?)) AND ((? = 1 AND [Typ] IS NULL) OR ([Typ] = ?)) AND ((? = 1 AND [Date] IS NULL) OR ([Date] = ?)) AND ([value] = ?) AND ((? = 1 AND [Remarks] IS NULL) OR ([Remarks] = ?)))"
            Me.DataAdapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "bib_ID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "str_id", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Number", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Issue", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Remarks", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "ID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "bib_ID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Fields", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_str_id", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "str_id", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "str_id", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Number", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Number", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Number", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Issue", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Issue", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Issue", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Typ", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Typ", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Typ", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Date", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Date", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "value", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter("IsNull_Remarks", Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Remarks", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Remarks", Global.System.Data.DataRowVersion.Original))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me.CommandList = New Global.System.Data.SQLite.SQLiteCommand(2) {}
            Me.CommandList(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandList(0).Connection = Me.Connection
            Me.CommandList(0).CommandText = "SELECT [ID], [bib_ID], [Fields], [str_id], [Number], [Issue], [Typ], [Date], [value], [Remarks] FROM [Strings]"
            Me.CommandList(0).CommandType = Global.System.Data.CommandType.Text
            Me.CommandList(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandList(1).Connection = Me.Connection
            Me.CommandList(1).CommandText = "SELECT [ID], [bib_ID], [Fields], [str_id], [Number], [Issue], [Typ], [Date], [value], [Remarks] FROM [Strings] WHERE ([bib_ID] = ?) ORDER BY [Number], [Typ]"
            Me.CommandList(1).CommandType = Global.System.Data.CommandType.Text
            Me.CommandList(1).Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "bib_ID", Global.System.Data.DataRowVersion.Current))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal cn As String)
            MyBase.New
            Me.ClearBeforeFill = true
            Me.ConnectionInstance = New Global.System.Data.SQLite.SQLiteConnection(cn)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function FillByGruppe(ByVal dataTable As TextDataset.EntryTable, ByVal Gruppe As Long) As Integer
            Me.Adapter.SelectCommand = Me.Commands(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Gruppe,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetDataByGruppe(ByVal Gruppe As Long) As TextDataset.EntryTable
            Me.Adapter.SelectCommand = Me.Commands(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Gruppe,Long)
            Dim dataTable As TextDataset.EntryTable = New TextDataset.EntryTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Friend Class EntriesTableAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me.AdapterInstance Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me.AdapterInstance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me.AdapterInstance = New Global.System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Bib"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Parent", "Parent")
            tableMapping.ColumnMappings.Add("Typ", "Typ")
            tableMapping.ColumnMappings.Add("Date", "Date")
            Me.AdapterInstance.TableMappings.Add(tableMapping)
            Me.AdapterInstance.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.AdapterInstance.DeleteCommand.Connection = Me.Connection
            Me.AdapterInstance.DeleteCommand.CommandText = "DELETE FROM [Bib] WHERE (([ID] = ?) AND ([Parent] = ?) AND ([Typ] = ?) AND ([Date] = ?))"
            Me.AdapterInstance.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "ID", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Typ", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.AdapterInstance.InsertCommand.Connection = Me.Connection
            Me.AdapterInstance.InsertCommand.CommandText = "INSERT INTO [Bib] ([Parent], [Typ], [Date]) VALUES (?, ?, ?)"
            Me.AdapterInstance.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me.AdapterInstance.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Typ", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.AdapterInstance.UpdateCommand.Connection = Me.Connection
            Me.AdapterInstance.UpdateCommand.CommandText = "UPDATE [Bib] SET [Parent] = ?, [Typ] = ?, [Date] = ? WHERE (([ID] = ?) AND ([Parent] = ?) AND ([Typ] = ?) AND ([Date] = ?))"
            Me.AdapterInstance.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Typ", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "ID", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "Parent", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Typ", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "Date", Global.System.Data.DataRowVersion.Original))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me.CommandArray = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me.CommandArray(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandArray(0).Connection = Me.Connection
            Me.CommandArray(0).CommandText = "SELECT [ID], [Parent], [Typ], [Date] FROM [Bib]"
            Me.CommandArray(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
    End Class
    
End Namespace
