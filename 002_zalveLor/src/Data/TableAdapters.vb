Option Strict Off
Option Explicit On

Namespace Data
    
    Partial Friend Class ItemTableAdapter
        
        ''' <summary>
        ''' Calls InitAdapter only while DataAdapter is Nothing, so the commands and table mapping
        ''' are built once per table adapter and reused afterwards.
        ''' </summary>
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
        
        ''' <summary>
        ''' Builds the Delete, Insert and Update commands for table BibLastInserted with optimistic
        ''' concurrency. Delete and Update only touch a row whose stored values still equal the
        ''' originals from the last fill. If no row matches, the data adapter's Update raises a
        ''' DBConcurrencyException unless ContinueUpdateOnError is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me.DataAdapter = New Global.System.Data.SQLite.SQLiteDataAdapter()
            ' The mapping renames database columns to DataSet columns on fill. When saving, it
            ' lets each parameter's SourceColumn, a database name such as FileID, find its DataSet
            ' column, here ID.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name a fill gives an unnamed result set, so this mapping applies to
            ' every select of this adapter.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "BibLastInserted"
            tableMapping.ColumnMappings.Add("FileID", "ID")
            tableMapping.ColumnMappings.Add("FileLocationID", "Parent")
            ' LocationID becomes Typ. The select reads it and the WHERE clauses match it, but the
            ' insert and update commands below never write it.
            tableMapping.ColumnMappings.Add("LocationID", "Typ")
            tableMapping.ColumnMappings.Add("FileSeriesID", "Fields")
            tableMapping.ColumnMappings.Add("FileTimeDate", "Date")
            ' Sub and State land in the DataSet columns value and Srt_id; their parameters below
            ' are bound as strings.
            tableMapping.ColumnMappings.Add("Sub", "value")
            tableMapping.ColumnMappings.Add("State", "Srt_id")
            Me.DataAdapter.TableMappings.Add(tableMapping)
            Me.DataAdapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.DeleteCommand.Connection = Me.Connection
            ' FileID, FileLocationID and LocationID are compared with plain "=". A row whose
            ' original value in one of them is NULL never matches, because NULL = x is not true.
            ' The other four columns use a flag and value pair, which makes 3 + 4 × 2 = 11
            ' placeholders.
            Me.DataAdapter.DeleteCommand.CommandText = "DELETE FROM [BibLastInserted] WHERE (([FileID] = ?) AND ([FileLocationID] = ?) AND ([LocationID] = ?) AND ((? = 1 AND [FileSeriesID] IS NULL) OR ([FileSeriesID] = ?)) AND ((? = 1 AND [FileTimeDate] IS NULL) OR ([FileTimeDate] = ?)) AND ((? = 1 AND [Sub] IS NULL) OR ([Sub] = ?)) AND ((? = 1 AND [State] IS NULL) OR ([State] = ?)))"
            Me.DataAdapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The placeholders are unnamed and bound by position. These parameters must therefore
            ' keep the exact order of the ? marks: three key values, then one flag and value pair
            ' per null-aware column.
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "LocationID", Global.System.Data.DataRowVersion.Original))
            ' The arguments are: no name, Int32, size 0, Input, precision 0, scale 0, source
            ' column, Original, null mapping True, no value. The adapter thus sets the flag to 1
            ' when the original FileSeriesID is DBNull, else 0. An original NULL gives (1 = 1 AND
            ' [FileSeriesID] IS NULL); an original 42 gives flag 0, and the test becomes
            ' [FileSeriesID] = 42.
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileSeriesID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            ' Second half of the pair: the original value itself, used in the OR branch.
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileTimeDate", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Sub", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Original))
            ' State's pair closes the list, in the same place as its test at the end of the WHERE
            ' clause.
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "State", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.InsertCommand.Connection = Me.Connection
            ' Inserts six columns with one Current-version parameter each, in column order;
            ' LocationID is not among them.
            Me.DataAdapter.InsertCommand.CommandText = "INSERT INTO [BibLastInserted] ([FileID], [FileLocationID], [FileSeriesID], [FileTimeDate], [Sub], [State]) VALUES (?, ?, ?, ?, ?, ?)"
            Me.DataAdapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Current is the value as edited in the DataTable, which is what gets written.
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.UpdateCommand.Connection = Me.Connection
            ' Has 6 SET placeholders followed by the same 11-placeholder WHERE as Delete, 17 in
            ' all. Changing State from "a" to "b" binds "b" in the SET list and "a" in the WHERE.
            Me.DataAdapter.UpdateCommand.CommandText = "UPDATE [BibLastInserted] SET [FileID] = ?, [FileLocationID] = ?, [FileSeriesID] = ?, [FileTimeDate] = ?, [Sub] = ?, [State] = ? WHERE (([FileID] = ?) AND ([FileLocationID] = ?) AND ([LocationID] = ?) AND ((? = 1 AND [FileSeriesID] IS NULL) OR ([FileSeriesID] = ?)) AND ((? = 1 AND [FileTimeDate] IS NULL) OR ([FileTimeDate] = ?)) AND ((? = 1 AND [Sub] IS NULL) OR ([Sub] = ?)) AND ((? = 1 AND [State] IS NULL) OR ([State] = ?)))"
            Me.DataAdapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The SET list takes the six Current values, in the order of the SET clause.
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Current))
            ' From here the Original-version WHERE parameters repeat the Delete list exactly. SQL
            ' and parameter lists must be changed together, or values shift onto the wrong ?
            ' marks.
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "LocationID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileSeriesID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileTimeDate", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Sub", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "State", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Original))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 1 gives two slots; slot 0 holds the unfiltered select.
            Me.CommandList = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me.CommandList(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandList(0).Connection = Me.Connection
            ' Selects all seven columns, including LocationID, which the mapping renames on fill.
            Me.CommandList(0).CommandText = "SELECT [FileID], [FileLocationID], [LocationID], [FileSeriesID], [FileTimeDate], [Sub], [State] FROM [BibLastInserted]"
            Me.CommandList(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
    End Class
    
    Partial Friend Class RecordTableAdapter
        
        ''' <summary>
        ''' Same lazy creation as above: InitAdapter runs only while DataAdapter is Nothing.
        ''' </summary>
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
            ' Commands for table Strings use the same concurrency scheme as BibLastInserted, but
            ' with ten columns.
            Me.DataAdapter = New Global.System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Strings"
            ' Ten database columns are renamed for the DataSet table Strings. For example,
            ' FileSeriesID becomes str_id and FileGroupID becomes Number, the column
            ' GetDataByGruppe filters on.
            tableMapping.ColumnMappings.Add("FileID", "ID")
            tableMapping.ColumnMappings.Add("FileLocationID", "bib_ID")
            tableMapping.ColumnMappings.Add("LocationID", "Fields")
            tableMapping.ColumnMappings.Add("FileSeriesID", "str_id")
            tableMapping.ColumnMappings.Add("FileGroupID", "Number")
            tableMapping.ColumnMappings.Add("FileTypeID", "Issue")
            tableMapping.ColumnMappings.Add("FileStatusID", "Typ")
            tableMapping.ColumnMappings.Add("FileTimeDate", "Date")
            tableMapping.ColumnMappings.Add("Sub", "value")
            tableMapping.ColumnMappings.Add("State", "Remarks")
            Me.DataAdapter.TableMappings.Add(tableMapping)
            Me.DataAdapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.DeleteCommand.Connection = Me.Connection
            ' FileID, FileLocationID, LocationID and Sub are compared plainly. FileSeriesID
            ' through FileTimeDate and State use flag and value pairs, giving 4 + 6 × 2 = 16
            ' placeholders. A row whose original Sub is NULL therefore matches neither Delete nor
            ' Update.
            Me.DataAdapter.DeleteCommand.CommandText = "DELETE FROM [Strings] WHERE (([FileID] = ?) AND ([FileLocationID] = ?) AND ([LocationID] = ?) AND ((? = 1 AND [FileSeriesID] IS NULL) OR ([FileSeriesID] = ?)) AND ((? = 1 AND [FileGroupID] IS NULL) OR ([FileGroupID] = ?)) AND ((? = 1 AND [FileTypeID] IS NULL) OR ([FileTypeID] = ?)) AND ((? = 1 AND [FileStatusID] IS NULL) OR ([FileStatusID] = ?)) AND ((? = 1 AND [FileTimeDate] IS NULL) OR ([FileTimeDate] = ?)) AND ([Sub] = ?) AND ((? = 1 AND [State] IS NULL) OR ([State] = ?)))"
            Me.DataAdapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Order: three key values, five flag and value pairs, Sub alone, then State's pair.
            ' This matches the ? marks from left to right.
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "LocationID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileSeriesID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileGroupID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileGroupID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileTypeID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileTypeID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileStatusID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileStatusID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileTimeDate", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Original))
            ' Sub has no flag parameter, matching its plain "[Sub] = ?" test.
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "State", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.InsertCommand.Connection = Me.Connection
            ' Inserts nine columns; LocationID is again absent from the column list.
            Me.DataAdapter.InsertCommand.CommandText = "INSERT INTO [Strings] ([FileID], [FileLocationID], [FileSeriesID], [FileGroupID], [FileTypeID], [FileStatusID], [FileTimeDate], [Sub], [State]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me.DataAdapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileGroupID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileTypeID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileStatusID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.DataAdapter.UpdateCommand.Connection = Me.Connection
            ' Has 9 SET and 16 WHERE placeholders, 25 in all. The parameters are the nine Current
            ' values followed by the sixteen Original ones in Delete's order.
            Me.DataAdapter.UpdateCommand.CommandText = "UPDATE [Strings] SET [FileID] = ?, [FileLocationID] = ?, [FileSeriesID] = ?, [FileGroupID] = ?, [FileTypeID] = ?, [FileStatusID] = ?, [FileTimeDate] = ?, [Sub] = ?, [State] = ? WHERE (([FileID] = ?) AND ([FileLocationID] = ?) AND ([LocationID] = ?) AND ((? = 1 AND [FileSeriesID] IS NULL) OR ([FileSeriesID] = ?)) AND ((? = 1 AND [FileGroupID] IS NULL) OR ([FileGroupID] = ?)) AND ((? = 1 AND [FileTypeID] IS NULL) OR ([FileTypeID] = ?)) AND ((? = 1 AND [FileStatusID] IS NULL) OR ([FileStatusID] = ?)) AND ((? = 1 AND [FileTimeDate] IS NULL) OR ([FileTimeDate] = ?)) AND ([Sub] = ?) AND ((? = 1 AND [State] IS NULL) OR ([State] = ?)))"
            Me.DataAdapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The Current block follows the SET clause order, FileID through State.
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileGroupID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileTypeID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileStatusID", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Current))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Current))
            ' The Original block is identical in order to the Delete parameters.
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileLocationID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "LocationID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileSeriesID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileSeriesID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileGroupID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileGroupID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileTypeID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileTypeID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileStatusID", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileStatusID", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "FileTimeDate", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "FileTimeDate", Global.System.Data.DataRowVersion.Original))
            ' As in Delete, Sub's original value has no null flag.
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "Sub", Global.System.Data.DataRowVersion.Original))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Nothing, Global.System.Data.DbType.Int32, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "State", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.DataAdapter.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.String, "State", Global.System.Data.DataRowVersion.Original))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 2 gives three slots. Index 0 is the full select and index 1 the
            ' select filtered by group.
            Me.CommandList = New Global.System.Data.SQLite.SQLiteCommand(2) {}
            Me.CommandList(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandList(0).Connection = Me.Connection
            ' Index 0 returns every row of Strings with all ten columns.
            Me.CommandList(0).CommandText = "SELECT [FileID], [FileLocationID], [LocationID], [FileSeriesID], [FileGroupID], [FileTypeID], [FileStatusID], [FileTimeDate], [Sub], [State] FROM [Strings]"
            Me.CommandList(0).CommandType = Global.System.Data.CommandType.Text
            Me.CommandList(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandList(1).Connection = Me.Connection
            ' Index 1 returns the rows of one FileGroupID, sorted by FileSeriesID and then
            ' FileTypeID. For group 3, rows with FileSeriesID 1 come before those with 2, and rows
            ' with equal series are ordered by FileTypeID.
            Me.CommandList(1).CommandText = "SELECT [FileID], [FileLocationID], [LocationID], [FileSeriesID], [FileGroupID], [FileTypeID], [FileStatusID], [FileTimeDate], [Sub], [State] FROM [Strings] WHERE ([FileGroupID] = ?) ORDER BY [FileSeriesID], [FileTypeID]"
            Me.CommandList(1).CommandType = Global.System.Data.CommandType.Text
            ' GetDataByGruppe fills the single ? through Parameters(0) before each fill.
            Me.CommandList(1).Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileGroupID", Global.System.Data.DataRowVersion.Current))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal cn As String)
            MyBase.New
            Me.ClearBeforeFill = true
            ' The connection is created from cn but not opened here. The data adapter's Fill opens
            ' a closed connection itself and closes it again afterwards.
            Me.ConnectionInstance = New Global.System.Data.SQLite.SQLiteConnection(cn)
        End Sub
        
        ''' <summary>
        ''' Points the shared adapter's SelectCommand at command 1, sets its only parameter to
        ''' Gruppe and fills a new EntryTable. The column mapping from InitAdapter therefore
        ''' applies, and SelectCommand keeps pointing at the filtered command after the call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetDataByGruppe(ByVal Gruppe As Long) As TextDataset.EntryTable
            Me.Adapter.SelectCommand = Me.Commands(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Gruppe,Long)
            Dim dataTable As TextDataset.EntryTable = New TextDataset.EntryTable()
            ' A group with no rows yields an empty table, not Nothing.
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
    End Class
    
    Partial Friend Class EntriesTableAdapter
        
        ''' <summary>
        ''' Same lazy creation, kept in AdapterInstance: InitAdapter runs only while it is Nothing.
        ''' </summary>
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
            ' Commands for table Bib cover four columns.
            Me.AdapterInstance = New Global.System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Bib"
            ' EntryID becomes ID, FileID becomes Parent, Factor becomes Typ and ProcessTimestamp
            ' becomes Date.
            tableMapping.ColumnMappings.Add("EntryID", "ID")
            tableMapping.ColumnMappings.Add("FileID", "Parent")
            tableMapping.ColumnMappings.Add("Factor", "Typ")
            tableMapping.ColumnMappings.Add("ProcessTimestamp", "Date")
            Me.AdapterInstance.TableMappings.Add(tableMapping)
            Me.AdapterInstance.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.AdapterInstance.DeleteCommand.Connection = Me.Connection
            ' All four columns are compared plainly, without null flags, so a row with any NULL
            ' original value is not found. Factor is a Double, so its original must equal the
            ' stored value exactly for the row to match.
            Me.AdapterInstance.DeleteCommand.CommandText = "DELETE FROM [Bib] WHERE (([EntryID] = ?) AND ([FileID] = ?) AND ([Factor] = ?) AND ([ProcessTimestamp] = ?))"
            Me.AdapterInstance.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Four Original-version parameters, in the order of the ? marks.
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "EntryID", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Factor", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.DeleteCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "ProcessTimestamp", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.AdapterInstance.InsertCommand.Connection = Me.Connection
            ' Inserts EntryID, Factor and ProcessTimestamp; FileID is not part of the insert.
            Me.AdapterInstance.InsertCommand.CommandText = "INSERT INTO [Bib] ([EntryID], [Factor], [ProcessTimestamp]) VALUES (?, ?, ?)"
            Me.AdapterInstance.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me.AdapterInstance.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "EntryID", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Factor", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.InsertCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "ProcessTimestamp", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me.AdapterInstance.UpdateCommand.Connection = Me.Connection
            ' Has 3 SET and 4 WHERE placeholders, 7 in all. FileID appears only in the WHERE, so
            ' an update never changes it.
            Me.AdapterInstance.UpdateCommand.CommandText = "UPDATE [Bib] SET [EntryID] = ?, [Factor] = ?, [ProcessTimestamp] = ? WHERE (([EntryID] = ?) AND ([FileID] = ?) AND ([Factor] = ?) AND ([ProcessTimestamp] = ?))"
            Me.AdapterInstance.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The SET list takes the Current values of EntryID, Factor and ProcessTimestamp.
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "EntryID", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Factor", Global.System.Data.DataRowVersion.Current))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "ProcessTimestamp", Global.System.Data.DataRowVersion.Current))
            ' The WHERE list takes the Original values in Delete's order, FileID included.
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "EntryID", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Int64, "FileID", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.Double, "Factor", Global.System.Data.DataRowVersion.Original))
            Me.AdapterInstance.UpdateCommand.Parameters.Add(New Global.System.Data.SQLite.SQLiteParameter(Global.System.Data.DbType.DateTime, "ProcessTimestamp", Global.System.Data.DataRowVersion.Original))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 1 gives two slots; slot 0 holds the full select.
            Me.CommandArray = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me.CommandArray(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me.CommandArray(0).Connection = Me.Connection
            ' Reads FileID as well, so a fill gives it to Parent even though inserts do not write
            ' it.
            Me.CommandArray(0).CommandText = "SELECT [EntryID], [FileID], [Factor], [ProcessTimestamp] FROM [Bib]"
            Me.CommandArray(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
    End Class
    
End Namespace
