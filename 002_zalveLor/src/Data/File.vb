' Two SQLite table adapters read and write two tables of TextDataset: ItemTableAdapter works with
' ReferenceTable and RecordTableAdapter with EntryTable. Both share the same setup: a connection
' created on first use from the TextConnectionString setting, a command array built on first use,
' and bulk Update calls that pass rows to Adapter. The single-row delete, insert and update
' methods copy their arguments by position into the parameters of Adapter's matching command. They
' turn absent values into DBNull and pair each nullable original value with a 1/0 flag, then run
' the command once. Each of these six methods opens the command's connection only if it is not
' already open, and closes it afterwards only if it was closed before. The record adapter also has
' three extra nullable ID columns, and it rejects a Nothing Sub value with ArgumentNullException.
Option Strict Off
Option Explicit On

Imports System.Data.SQLite
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Namespace Data
    
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Friend Class ItemTableAdapter
        Inherits System.ComponentModel.Component
        
        ''' <summary>
        ''' Declared WithEvents, so methods of this class can handle the data adapter's events with
        ''' Handles clauses.
        ''' </summary>
        Private WithEvents DataAdapter As SQLiteDataAdapter
        
        ''' <summary>
        ''' Backing store for Connection. It stays Nothing until Connection is first read;
        ''' InitConnection then fills it, and every later read returns this same object.
        ''' </summary>
        Friend ConnectionInstance As SQLiteConnection
        
        ''' <summary>
        ''' Backing store for Transaction. That property returns it as is and never creates one, so
        ''' it is Nothing until something assigns it.
        ''' </summary>
        Friend TransactionInstance As SQLiteTransaction
        
        ''' <summary>
        ''' Backing store for Commands. Commands fills it through InitCommandCollection the first
        ''' time it finds it Nothing, and reuses the same array after that.
        ''' </summary>
        Friend CommandList() As SQLiteCommand
        
        ''' <summary>
        ''' Backing store for ClearBeforeFill. The constructor sets it to True, so a new adapter
        ''' reports True until a caller changes it.
        ''' </summary>
        Friend ClearFlag As Boolean
        
        ''' <summary>
        ''' Only switches ClearBeforeFill on. The connection and the command array are not built
        ''' here but on first access to Connection or Commands, so creating the component does not
        ''' touch the database.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Creates the connection lazily: the first read calls InitConnection, and later reads hand
        ''' back the same instance. All users of this adapter therefore share one SQLiteConnection,
        ''' and its open or closed state carries over between calls.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Connection() As SQLiteConnection
            Get
                If (Me.ConnectionInstance Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me.ConnectionInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Read-only and without lazy creation. Unlike Connection, it can return Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Transaction() As SQLiteTransaction
            Get
                Return Me.TransactionInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Protected, so only this class and its subclasses reach the array. It is built once on
        ''' the first read and then shared by every later read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property Commands() As SQLiteCommand()
            Get
                If (Me.CommandList Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me.CommandList
            End Get
        End Property
        
        ''' <summary>
        ''' A plain get and set over ClearFlag with no checks; any Boolean is accepted.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me.ClearFlag
            End Get
            Set
                Me.ClearFlag = value
            End Set
        End Property
        
        ''' <summary>
        ''' Produces a new, closed SQLiteConnection whose connection string is read from the setting
        ''' at this moment. Since this runs only while ConnectionInstance is Nothing, a setting
        ''' changed afterwards does not reach a connection that already exists.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me.ConnectionInstance = New System.Data.SQLite.SQLiteConnection()
            Me.ConnectionInstance.ConnectionString = My.Settings.Default.TextConnectionString
        End Sub
        
        ''' <summary>
        ''' Passes the whole ReferenceTable to Adapter.Update. For each changed row, that call runs
        ''' the insert, update or delete command that matches the row's state, skips unchanged rows,
        ''' and returns the number of rows it wrote.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function UpdateTable(ByVal dataTable As TextDataset.ReferenceTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' The resource string passed as the second argument names the source table used for table
        ''' mapping. Only that table's rows in the data set are written, and other tables in the
        ''' same data set are left untouched.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Function UpdateDataSet(ByVal dataSet As TextDataset) As Integer
            Return Me.Adapter.Update(dataSet, Global.ResourceStrings.GetResourceString(548))
        End Function
        
        ''' <summary>
        ''' Wraps the single row in a one-element array so the array overload of Adapter.Update can
        ''' handle it. The row's state still decides which command runs, and an unchanged row is
        ''' skipped.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function UpdateRow(ByVal dataRow As DataRow) As Integer
            Return Me.Adapter.Update(New DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' Passes the caller's array straight through. Each row is written according to its own
        ''' state, and an empty array writes nothing.
        ''' </summary>
        <System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function UpdateRows(ByVal dataRows() As DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        ''' <summary>
        ''' Fills DeleteCommand's 11 parameters by position. Indexes 0–2 hold the three original key
        ''' values. Then FileSeriesID, FileTimeDate, Sub and State each take two slots: a flag (1
        ''' when the original is absent, 0 when present) followed by the value or DBNull. Positions
        ''' must match the command's parameter order, so adding a column shifts every later index.
        ''' The result is ExecuteNonQuery's affected-row count, so 0 means no row matched the given
        ''' originals.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, true),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function DeleteItem(ByVal Original_FileID As Long, ByVal Original_FileLocationID As Long, ByVal Original_LocationID As Long, ByVal Original_FileSeriesID As System.Nullable(Of Long), ByVal Original_FileTimeDate As System.Nullable(Of Date), ByVal Original_Sub As String, ByVal Original_State As String) As Integer
            ' The three Long keys cannot be absent, so they get no flag; CType to Long on a Long
            ' argument leaves the value unchanged.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_FileID,Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_FileLocationID,Long)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_LocationID,Long)
            ' Example: Original_FileSeriesID = 7 sets Parameters(3) to 0 and Parameters(4) to 7.
            ' An empty Original_FileSeriesID sets Parameters(3) to 1 and Parameters(4) to DBNull.
            If (Original_FileSeriesID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_FileSeriesID.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = System.DBNull.Value
            End If
            ' Same flag-and-value pair for the date, at slots 5 and 6.
            If (Original_FileTimeDate.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_FileTimeDate.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = System.DBNull.Value
            End If
            ' For strings the absence test is Is Nothing instead of HasValue. The Nothing branch
            ' comes first here, but it still writes flag 1 and DBNull, matching the nullable
            ' fields above.
            If (Original_Sub Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_Sub,String)
            End If
            ' State uses the last pair, slots 9 and 10, which closes the 11-parameter layout.
            If (Original_State Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_State,String)
            End If
            ' The state is captured before any Open call, so the Finally block can tell whether
            ' this method was the one that opened the connection.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' The test checks the Open bit of the state. Example: a Closed connection (value 0)
            ' gives 0, which differs from Open, so Open is called; an already open connection
            ' gives Open and is left alone.
            If ((Me.Adapter.DeleteCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery returns the number of rows the command affected.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Only a connection that was found Closed is closed again, and Finally runs even
                ' when ExecuteNonQuery throws. Example: a caller that opened the connection
                ' beforehand finds it still open afterwards, so several calls can share one open
                ' connection.
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Fills InsertCommand's six parameters in the order FileID, FileLocationID, FileSeriesID,
        ''' FileTimeDate, Sub, State. Only new values are sent, so there are no flag slots. There is
        ''' also no LocationID argument, unlike the original keys taken by DeleteItem. Absent values
        ''' become DBNull, and the return value is the affected-row count.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, true),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function InsertItem(ByVal FileID As Long, ByVal FileLocationID As Long, ByVal FileSeriesID As System.Nullable(Of Long), ByVal FileTimeDate As System.Nullable(Of Date), ByVal _Sub As String, ByVal State As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(FileID,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(FileLocationID,Long)
            ' Example: FileSeriesID = 12 puts 12 into Parameters(2); an empty FileSeriesID puts
            ' DBNull there.
            If (FileSeriesID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(FileSeriesID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (FileTimeDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(FileTimeDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = System.DBNull.Value
            End If
            ' A Nothing Sub is stored as DBNull rather than rejected; RecordTableAdapter handles
            ' the same case differently.
            If (_Sub Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(_Sub,String)
            End If
            If (State Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(State,String)
            End If
            ' Same open-if-needed and close-only-if-found-closed handling as DeleteItem, applied
            ' to InsertCommand's connection.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Fills UpdateCommand's 17 parameters. Slots 0–5 hold the new values, laid out exactly as
        ''' in InsertItem. Slots 6–16 hold the original values, laid out as in DeleteItem but
        ''' shifted up by six. The result is the affected-row count, so 0 means no stored row
        ''' matched the originals and nothing changed.
        ''' </summary>
        <System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, true),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function UpdateItem(ByVal FileID As Long, ByVal FileLocationID As Long, ByVal FileSeriesID As System.Nullable(Of Long), ByVal FileTimeDate As System.Nullable(Of Date), ByVal _Sub As String, ByVal State As String, ByVal Original_FileID As Long, ByVal Original_FileLocationID As Long, ByVal Original_LocationID As Long, ByVal Original_FileSeriesID As System.Nullable(Of Long), ByVal Original_FileTimeDate As System.Nullable(Of Date), ByVal Original_Sub As String, ByVal Original_State As String) As Integer
            ' The new key values go first, with no flags; new values only ever need a value or
            ' DBNull.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(FileID,Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(FileLocationID,Long)
            If (FileSeriesID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(FileSeriesID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (FileTimeDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(FileTimeDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (_Sub Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(_Sub,String)
            End If
            If (State Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(State,String)
            End If
            ' The original values start at index 6. The three Long keys take one slot each, in the
            ' same order as DeleteItem's slots 0–2.
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_FileID,Long)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Original_FileLocationID,Long)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_LocationID,Long)
            ' Example: Original_FileSeriesID empty gives Parameters(9) = 1 and Parameters(10) =
            ' DBNull; a value of 7 gives 0 and 7.
            If (Original_FileSeriesID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_FileSeriesID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = System.DBNull.Value
            End If
            ' Date pair at slots 11 and 12; a present date keeps its Date value unchanged.
            If (Original_FileTimeDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_FileTimeDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = System.DBNull.Value
            End If
            ' Example: Original_Sub = Nothing gives Parameters(13) = 1 and Parameters(14) =
            ' DBNull, while any non-Nothing string gives 0 and that string.
            If (Original_Sub Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_Sub,String)
            End If
            ' Last pair, slots 15 and 16, which brings the total to 17 parameters.
            If (Original_State Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_State,String)
            End If
            ' The connection state is captured before opening so that a connection the caller left
            ' open stays open after the update.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
    <System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Friend Class RecordTableAdapter
        Inherits System.ComponentModel.Component
        
        ''' <summary>
        ''' Declared WithEvents for event handling through Handles clauses, as in ItemTableAdapter.
        ''' </summary>
        Private WithEvents DataAdapter As SQLiteDataAdapter
        
        ''' <summary>
        ''' Stays Nothing until Connection is first read, then holds the adapter's one shared
        ''' connection.
        ''' </summary>
        Friend ConnectionInstance As SQLiteConnection
        
        ''' <summary>
        ''' Returned unchanged by Transaction, which creates nothing, so it may be Nothing.
        ''' </summary>
        Friend TransactionInstance As SQLiteTransaction
        
        ''' <summary>
        ''' Built on the first read of Commands and kept for the life of the adapter.
        ''' </summary>
        Friend CommandList() As SQLiteCommand
        
        ''' <summary>
        ''' Backing store for ClearBeforeFill; it starts True because the constructor sets it.
        ''' </summary>
        Friend ClearFlag As Boolean
        
        ''' <summary>
        ''' Sets ClearBeforeFill to True and nothing else; the connection and commands wait until
        ''' their properties are first read.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' The first read creates the connection through InitConnection, and every later read
        ''' returns that same connection.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend ReadOnly Property Connection() As SQLiteConnection
            Get
                If (Me.ConnectionInstance Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me.ConnectionInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back TransactionInstance without creating one, so callers must allow for Nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend ReadOnly Property Transaction() As SQLiteTransaction
            Get
                Return Me.TransactionInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Creates the command array once, through InitCommandCollection, and returns the cached
        ''' array afterwards.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property Commands() As SQLiteCommand()
            Get
                If (Me.CommandList Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me.CommandList
            End Get
        End Property
        
        ''' <summary>
        ''' Unchecked get and set over ClearFlag.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me.ClearFlag
            End Get
            Set
                Me.ClearFlag = value
            End Set
        End Property
        
        ''' <summary>
        ''' Builds a closed connection from the TextConnectionString setting as it stands now. It
        ''' runs only while ConnectionInstance is Nothing, so the setting is read once per adapter.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me.ConnectionInstance = New System.Data.SQLite.SQLiteConnection()
            Me.ConnectionInstance.ConnectionString = My.Settings.Default.TextConnectionString
        End Sub
        
        ''' <summary>
        ''' Writes every changed row of an EntryTable through Adapter.Update, picking the insert,
        ''' update or delete command by each row's state, and returns how many rows were written.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function UpdateTable(ByVal dataTable As TextDataset.EntryTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Same as ItemTableAdapter.UpdateDataSet, but the resource string it looks up to name the
        ''' source table differs, so this adapter writes a different table of the data set.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Function UpdateDataSet(ByVal dataSet As TextDataset) As Integer
            Return Me.Adapter.Update(dataSet, Global.ResourceStrings.GetResourceString(130))
        End Function
        
        ''' <summary>
        ''' Puts the one row into a single-element array and writes it according to its row state.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Function UpdateRow(ByVal dataRow As DataRow) As Integer
            Return Me.Adapter.Update(New DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' Writes the given rows as they are; an empty array results in no commands being run.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Function UpdateRows(ByVal dataRows() As DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        ''' <summary>
        ''' Fills DeleteCommand's 16 parameters. Slots 0–2 hold the keys. Flag-and-value pairs for
        ''' FileSeriesID, FileGroupID, FileTypeID, FileStatusID and FileTimeDate fill slots 3–12.
        ''' Sub takes the single slot 13 with no flag, and State takes the pair at 14/15. Because
        ''' Sub has no flag slot, every index after it sits one lower than a fully paired layout
        ''' would give. The result is the affected-row count.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overridable Function DeleteRecord(ByVal Original_FileID As Long, ByVal Original_FileLocationID As Long, ByVal Original_LocationID As Long, ByVal Original_FileSeriesID As System.Nullable(Of Long), ByVal Original_FileGroupID As System.Nullable(Of Long), ByVal Original_FileTypeID As System.Nullable(Of Long), ByVal Original_FileStatusID As System.Nullable(Of Long), ByVal Original_FileTimeDate As System.Nullable(Of Date), ByVal Original_Sub As String, ByVal Original_State As String) As Integer
            ' Keys first, one slot each, as in ItemTableAdapter.DeleteItem.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_FileID,Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_FileLocationID,Long)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_LocationID,Long)
            ' Five nullable originals follow, each as a flag (1 absent, 0 present) and a value.
            ' Example: Original_FileGroupID = 3 and Original_FileTypeID empty give
            ' Parameters(5..8) = 0, 3, 1, DBNull.
            If (Original_FileSeriesID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_FileSeriesID.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (Original_FileGroupID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_FileGroupID.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = System.DBNull.Value
            End If
            If (Original_FileTypeID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_FileTypeID.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = System.DBNull.Value
            End If
            If (Original_FileStatusID.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_FileStatusID.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = System.DBNull.Value
            End If
            ' The date pair comes last among the flagged nullables, at slots 11 and 12.
            If (Original_FileTimeDate.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_FileTimeDate.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = System.DBNull.Value
            End If
            ' A Nothing Original_Sub throws ArgumentNullException before the connection is
            ' touched, so no command runs. Parameters 0–12, already assigned above, keep those
            ' values on DeleteCommand until the next call overwrites them.
            If (Original_Sub Is Nothing) Then
                Throw New System.ArgumentNullException(Global.ResourceStrings.GetResourceString(616))
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_Sub,String)
            End If
            ' State keeps the flag-and-value pattern, at slots 14 and 15, closing the 16-parameter
            ' layout.
            If (Original_State Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_State,String)
            End If
            ' The state is captured before opening so the Finally block closes only a connection
            ' this call opened.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' The affected-row count is returned; 0 means no stored row matched all the
                ' original values.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Runs on success and on failure; a connection that was already open when the call
                ' began is left open.
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Fills InsertCommand's nine parameters in the order FileID, FileLocationID, FileSeriesID,
        ''' FileGroupID, FileTypeID, FileStatusID, FileTimeDate, Sub, State. Absent nullable values
        ''' become DBNull, while a Nothing Sub raises ArgumentNullException before any database
        ''' work. The result is the affected-row count.
        ''' </summary>
        <System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, true),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function InsertRecord(ByVal FileID As Long, ByVal FileLocationID As Long, ByVal FileSeriesID As System.Nullable(Of Long), ByVal FileGroupID As System.Nullable(Of Long), ByVal FileTypeID As System.Nullable(Of Long), ByVal FileStatusID As System.Nullable(Of Long), ByVal FileTimeDate As System.Nullable(Of Date), ByVal _Sub As String, ByVal State As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(FileID,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(FileLocationID,Long)
            ' Example: FileSeriesID = 4, FileGroupID empty and FileTypeID = 9 give
            ' Parameters(2..4) = 4, DBNull, 9.
            If (FileSeriesID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(FileSeriesID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (FileGroupID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(FileGroupID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (FileTypeID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(FileTypeID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (FileStatusID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(FileStatusID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (FileTimeDate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(FileTimeDate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = System.DBNull.Value
            End If
            ' Unlike ItemTableAdapter.InsertItem, which stores DBNull here, this method requires
            ' Sub. The throw happens before the connection is opened, so nothing is written,
            ' although slots 0–6 already hold this call's values.
            If (_Sub Is Nothing) Then
                Throw New System.ArgumentNullException(Global.ResourceStrings.GetResourceString(52))
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(_Sub,String)
            End If
            ' State, by contrast, may be Nothing and is then sent as DBNull.
            If (State Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(State,String)
            End If
            ' Same connection handling as the other single-row methods: open only if not open,
            ' close only if it was found closed.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Fills UpdateCommand's 25 parameters. Slots 0–8 hold the new values, in InsertRecord's
        ''' order. Slots 9–24 hold the originals, in DeleteRecord's layout shifted up by nine. A
        ''' Nothing value for either Sub or Original_Sub throws ArgumentNullException. The result is
        ''' the number of rows changed, so 0 means the originals matched nothing.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, true),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Function UpdateRecord(ByVal FileID As Long, ByVal FileLocationID As Long, ByVal FileSeriesID As System.Nullable(Of Long), ByVal FileGroupID As System.Nullable(Of Long), ByVal FileTypeID As System.Nullable(Of Long), ByVal FileStatusID As System.Nullable(Of Long), ByVal FileTimeDate As System.Nullable(Of Date), ByVal _Sub As String, ByVal State As String, ByVal Original_FileID As Long, ByVal Original_FileLocationID As Long, ByVal Original_LocationID As Long, ByVal Original_FileSeriesID As System.Nullable(Of Long), ByVal Original_FileGroupID As System.Nullable(Of Long), ByVal Original_FileTypeID As System.Nullable(Of Long), ByVal Original_FileStatusID As System.Nullable(Of Long), ByVal Original_FileTimeDate As System.Nullable(Of Date), ByVal Original_Sub As String, ByVal Original_State As String) As Integer
            ' New values come first; the two Long keys always have a value and need no DBNull
            ' branch.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(FileID,Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(FileLocationID,Long)
            If (FileSeriesID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(FileSeriesID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (FileGroupID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(FileGroupID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = System.DBNull.Value
            End If
            If (FileTypeID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(FileTypeID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = System.DBNull.Value
            End If
            If (FileStatusID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(FileStatusID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = System.DBNull.Value
            End If
            If (FileTimeDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(FileTimeDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = System.DBNull.Value
            End If
            ' The new Sub is required, just as in InsertRecord; this throw leaves nothing
            ' executed, with slots 0–6 already set.
            If (_Sub Is Nothing) Then
                Throw New System.ArgumentNullException(Global.ResourceStrings.GetResourceString(52))
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(_Sub,String)
            End If
            If (State Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(State,String)
            End If
            ' The originals start at index 9: three keys with one slot each.
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Original_FileID,Long)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_FileLocationID,Long)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_LocationID,Long)
            ' Flagged pairs run from 12/13 to 20/21. Example: Original_FileStatusID empty gives
            ' Parameters(18) = 1 and Parameters(19) = DBNull.
            If (Original_FileSeriesID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_FileSeriesID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(13).Value = System.DBNull.Value
            End If
            If (Original_FileGroupID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_FileGroupID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(15).Value = System.DBNull.Value
            End If
            If (Original_FileTypeID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_FileTypeID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = System.DBNull.Value
            End If
            If (Original_FileStatusID.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_FileStatusID.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = System.DBNull.Value
            End If
            ' Date pair at slots 20 and 21, the last of the five flagged nullables.
            If (Original_FileTimeDate.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_FileTimeDate.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = System.DBNull.Value
            End If
            ' The original Sub is also required and takes the single slot 22 with no flag. A throw
            ' here happens after slots 0–21 have been filled but before the connection is opened.
            If (Original_Sub Is Nothing) Then
                Throw New System.ArgumentNullException(Global.ResourceStrings.GetResourceString(616))
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_Sub,String)
            End If
            ' State's flag and value take slots 23 and 24, completing the 25-parameter layout.
            If (Original_State Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_State,String)
            End If
            ' The state is captured first so that the Finally block restores the connection to the
            ' state the caller left it in, closed or open.
            Dim previousConnectionState As System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' Returns how many rows the update changed.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Closes only a connection this call opened, including when ExecuteNonQuery
                ' throws.
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
