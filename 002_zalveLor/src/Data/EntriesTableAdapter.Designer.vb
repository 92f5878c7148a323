Option Strict Off
Option Explicit On

Namespace Data
    <Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.ToolboxItem(True)> _
    Partial Friend Class EntriesTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents AdapterInstance As Global.System.Data.SQLite.SQLiteDataAdapter

        Friend ConnectionInstance As Global.System.Data.SQLite.SQLiteConnection

        Friend TransactionInstance As Global.System.Data.SQLite.SQLiteTransaction

        Friend CommandArray() As Global.System.Data.SQLite.SQLiteCommand

        Friend ClearBeforeFillFlag As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend ReadOnly Property Connection() As Global.System.Data.SQLite.SQLiteConnection
            Get
                If (Me.ConnectionInstance Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me.ConnectionInstance
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend ReadOnly Property Transaction() As Global.System.Data.SQLite.SQLiteTransaction
            Get
                Return Me.TransactionInstance
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SQLite.SQLiteCommand()
            Get
                If (Me.CommandArray Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me.CommandArray
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me.ClearBeforeFillFlag
            End Get
            Set(ByVal value As Boolean)
                Me.ClearBeforeFillFlag = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitConnection()
            Me.ConnectionInstance = New Global.System.Data.SQLite.SQLiteConnection()
            Me.ConnectionInstance.ConnectionString = Global.zalveLor.My.Settings.Default.TextConnectionString
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function Update4(ByVal dataTable As TextDataset.SampleTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function Update3(ByVal dataSet As TextDataset) As Integer
            Return Me.Adapter.Update(dataSet, Global.ResourceStrings.GetResourceString(37))
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function Update6(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function Update5(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Overridable Function Delete(ByVal EntryID As Long, ByVal FileID As Long, ByVal Factor As Double, ByVal ProcessTimestamp As Date) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(EntryID, Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(FileID, Long)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Factor, Double)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(ProcessTimestamp, Date)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overridable Function Insert(ByVal EntryID As Long, ByVal Factor As Double, ByVal ProcessTimestamp As Date) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(EntryID, Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(Factor, Double)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(ProcessTimestamp, Date)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Overridable Function Update2(ByVal EntryID As Long, ByVal Factor As Double, ByVal ProcessTimestamp As Date, ByVal Original_EntryID As Long, ByVal Original_FileID As Long, ByVal Original_Factor As Double, ByVal Original_ProcessTimestamp As Date) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(EntryID, Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Factor, Double)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ProcessTimestamp, Date)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Original_EntryID, Long)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Original_FileID, Long)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Original_Factor, Double)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_ProcessTimestamp, Date)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close()
                End If
            End Try
        End Function
    End Class

End Namespace
