Namespace App.TableAdapters
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.DataObjectAttribute(true),  _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
Partial Friend Class DataTableAdapter
    Inherits Global.System.ComponentModel.Component
    
    Private WithEvents AdapterObject As Global.System.Data.SQLite.SQLiteDataAdapter
    
    Friend ConnectionObject As Global.System.Data.SQLite.SQLiteConnection
    
    Friend TransactionObject As Global.System.Data.SQLite.SQLiteTransaction
    
    Friend CommandsArray() As Global.System.Data.SQLite.SQLiteCommand
    
    Friend ClearBeforeFillFlag As Boolean
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.ClearBeforeFill = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend ReadOnly Property Connection() As Global.System.Data.SQLite.SQLiteConnection
        Get
            If (Me.ConnectionObject Is Nothing) Then
                Me.InitConnection
            End If
            Return Me.ConnectionObject
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend ReadOnly Property Transaction() As Global.System.Data.SQLite.SQLiteTransaction
        Get
            Return Me.TransactionObject
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected ReadOnly Property CommandCollection() As Global.System.Data.SQLite.SQLiteCommand()
        Get
            If (Me.CommandsArray Is Nothing) Then
                Me.InitCommandCollection
            End If
            Return Me.CommandsArray
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Property ClearBeforeFill() As Boolean
        Get
            Return Me.ClearBeforeFillFlag
        End Get
        Set
            Me.ClearBeforeFillFlag = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Friend Overridable Function UpdateRow(ByVal dataRow As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Friend Overridable Function UpdateRows(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        Return Me.Adapter.Update(dataRows)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
    Friend Overridable Function Delete(ByVal SID As Integer, ByVal original_ICV As Integer, ByVal original_Sprachnummer As Global.System.Nullable(Of Integer), ByVal original_ImpfungNummer As Global.System.Nullable(Of Integer), ByVal original_KlinikID As Global.System.Nullable(Of Integer), ByVal original_Folgeimpfung As Global.System.Nullable(Of Integer), ByVal original_Zusatzimpfung As Global.System.Nullable(Of Integer), ByVal original_Boosterimpfung As Global.System.Nullable(Of Integer), ByVal original_Reiseimpfung As Global.System.Nullable(Of Integer), ByVal original_UnvertraeglichkeitImpfung As Global.System.Nullable(Of Integer), ByVal original_Wiederholung As Global.System.Nullable(Of Integer), ByVal original_CAVE As Global.System.Nullable(Of Integer), ByVal original_Prioritaet As Global.System.Nullable(Of Integer), ByVal original_Progress As String, ByVal original_UpdateBenutzer As String, ByVal original_CAVEText As String, ByVal original_ImpfText As String, ByVal original_Stiko As String, ByVal original_Risikogruppe As String, ByVal original_InternerText As String, ByVal original_StikoPrioDeprecated As String, ByVal original_Branchen As String) As Integer
        Me.Adapter.DeleteCommand.Parameters(0).Value = CType(SID,Integer)
        Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
        Me.Adapter.DeleteCommand.Parameters(2).Value = CType(original_ICV,Integer)
        If (original_Sprachnummer.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(original_Sprachnummer.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
        End If
        If (original_ImpfungNummer.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(original_ImpfungNummer.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        If (original_KlinikID.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(original_KlinikID.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
        End If
        If (original_Folgeimpfung.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(original_Folgeimpfung.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
        End If
        If (original_Zusatzimpfung.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(original_Zusatzimpfung.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
        End If
        If (original_Boosterimpfung.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(original_Boosterimpfung.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
        End If
        If (original_Reiseimpfung.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(original_Reiseimpfung.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
        End If
        If (original_UnvertraeglichkeitImpfung.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(original_UnvertraeglichkeitImpfung.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
        End If
        If (original_Wiederholung.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(original_Wiederholung.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
        End If
        If (original_CAVE.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(original_CAVE.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
        End If
        If (original_Prioritaet.HasValue = true) Then
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(original_Prioritaet.Value,Integer)
        Else
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
        End If
        If (original_Progress Is Nothing) Then
            Throw New Global.System.ArgumentNullException("original_Progress")
        Else
            Me.Adapter.DeleteCommand.Parameters(25).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(26).Value = CType(original_Progress,String)
        End If
        If (original_UpdateBenutzer Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(27).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(28).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(27).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(28).Value = CType(original_UpdateBenutzer,String)
        End If
        If (original_CAVEText Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(29).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(30).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(29).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(30).Value = CType(original_CAVEText,String)
        End If
        If (original_ImpfText Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(31).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(32).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(31).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(32).Value = CType(original_ImpfText,String)
        End If
        If (original_Stiko Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(33).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(34).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(33).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(34).Value = CType(original_Stiko,String)
        End If
        If (original_Risikogruppe Is Nothing) Then
            Throw New Global.System.ArgumentNullException("original_Risikogruppe")
        Else
            Me.Adapter.DeleteCommand.Parameters(35).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(36).Value = CType(original_Risikogruppe,String)
        End If
        If (original_InternerText Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(37).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(38).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(37).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(38).Value = CType(original_InternerText,String)
        End If
        If (original_StikoPrioDeprecated Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(39).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(40).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(39).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(40).Value = CType(original_StikoPrioDeprecated,String)
        End If
        If (original_Branchen Is Nothing) Then
            Me.Adapter.DeleteCommand.Parameters(41).Value = CType(1,Object)
            Me.Adapter.DeleteCommand.Parameters(42).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.DeleteCommand.Parameters(41).Value = CType(0,Object)
            Me.Adapter.DeleteCommand.Parameters(42).Value = CType(original_Branchen,String)
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close
            End If
        End Try
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
    Friend Overridable Function Insert(ByVal ICV As Integer, ByVal Sprachnummer As Global.System.Nullable(Of Integer), ByVal ImpfungNummer As Global.System.Nullable(Of Integer), ByVal KlinikID As Global.System.Nullable(Of Integer), ByVal Folgeimpfung As Global.System.Nullable(Of Integer), ByVal Zusatzimpfung As Global.System.Nullable(Of Integer), ByVal Boosterimpfung As Global.System.Nullable(Of Integer), ByVal Reiseimpfung As Global.System.Nullable(Of Integer), ByVal UnvertraeglichkeitImpfung As Global.System.Nullable(Of Integer), ByVal Wiederholung As Global.System.Nullable(Of Integer), ByVal CAVE As Global.System.Nullable(Of Integer), ByVal Prioritaet As Global.System.Nullable(Of Integer), ByVal Progress As String, ByVal UpdateBenutzer As String, ByVal CAVEText As String, ByVal ImpfText As String, ByVal Stiko As String, ByVal Risikogruppe As String, ByVal InternerText As String, ByVal StikoPrioDeprecated As String, ByVal Branchen As String) As Integer
        Me.Adapter.InsertCommand.Parameters(0).Value = CType(ICV,Integer)
        If (Sprachnummer.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(Sprachnummer.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
        End If
        If (ImpfungNummer.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(ImpfungNummer.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
        End If
        If (KlinikID.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(KlinikID.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
        End If
        If (Folgeimpfung.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(Folgeimpfung.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
        End If
        If (Zusatzimpfung.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(Zusatzimpfung.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
        End If
        If (Boosterimpfung.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(Boosterimpfung.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        If (Reiseimpfung.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(Reiseimpfung.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
        End If
        If (UnvertraeglichkeitImpfung.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(UnvertraeglichkeitImpfung.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
        End If
        If (Wiederholung.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(Wiederholung.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        If (CAVE.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(CAVE.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
        End If
        If (Prioritaet.HasValue = true) Then
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(Prioritaet.Value,Integer)
        Else
            Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
        End If
        If (Progress Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Progress")
        Else
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(Progress,String)
        End If
        If (UpdateBenutzer Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(UpdateBenutzer,String)
        End If
        If (CAVEText Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(CAVEText,String)
        End If
        If (ImpfText Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(ImpfText,String)
        End If
        If (Stiko Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(Stiko,String)
        End If
        If (Risikogruppe Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Risikogruppe")
        Else
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(Risikogruppe,String)
        End If
        If (InternerText Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(InternerText,String)
        End If
        If (StikoPrioDeprecated Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(StikoPrioDeprecated,String)
        End If
        If (Branchen Is Nothing) Then
            Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(Branchen,String)
        End If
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
    Friend Overridable Function Update(ByVal ICV As Integer, ByVal Sprachnummer As Global.System.Nullable(Of Integer), ByVal ImpfungNummer As Global.System.Nullable(Of Integer), ByVal KlinikID As Global.System.Nullable(Of Integer), ByVal Folgeimpfung As Global.System.Nullable(Of Integer), ByVal Zusatzimpfung As Global.System.Nullable(Of Integer), ByVal Boosterimpfung As Global.System.Nullable(Of Integer), ByVal Reiseimpfung As Global.System.Nullable(Of Integer), ByVal UnvertraeglichkeitImpfung As Global.System.Nullable(Of Integer), ByVal Wiederholung As Global.System.Nullable(Of Integer), ByVal CAVE As Global.System.Nullable(Of Integer), ByVal Prioritaet As Global.System.Nullable(Of Integer), ByVal Progress As String, ByVal UpdateBenutzer As String, ByVal CAVEText As String, ByVal ImpfText As String, ByVal Stiko As String, ByVal Risikogruppe As String, ByVal InternerText As String, ByVal StikoPrioDeprecated As String, ByVal Branchen As String, ByVal original_SID As Integer, ByVal original_ICV As Integer, ByVal original_Sprachnummer As Global.System.Nullable(Of Integer), ByVal original_ImpfungNummer As Global.System.Nullable(Of Integer), ByVal original_KlinikID As Global.System.Nullable(Of Integer), ByVal original_Folgeimpfung As Global.System.Nullable(Of Integer), ByVal original_Zusatzimpfung As Global.System.Nullable(Of Integer), ByVal original_Boosterimpfung As Global.System.Nullable(Of Integer), ByVal original_Reiseimpfung As Global.System.Nullable(Of Integer), ByVal original_UnvertraeglichkeitImpfung As Global.System.Nullable(Of Integer), ByVal original_Wiederholung As Global.System.Nullable(Of Integer), ByVal original_CAVE As Global.System.Nullable(Of Integer), ByVal original_Prioritaet As Global.System.Nullable(Of Integer), ByVal original_Progress As String, ByVal original_UpdateBenutzer As String, ByVal original_CAVEText As String, ByVal original_ImpfText As String, ByVal original_Stiko As String, ByVal original_Risikogruppe As String, ByVal original_InternerText As String, ByVal original_StikoPrioDeprecated As String, ByVal original_Branchen As String) As Integer
        Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ICV,Integer)
        If (Sprachnummer.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Sprachnummer.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
        End If
        If (ImpfungNummer.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ImpfungNummer.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
        End If
        If (KlinikID.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(KlinikID.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
        End If
        If (Folgeimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Folgeimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
        End If
        If (Zusatzimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Zusatzimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
        End If
        If (Boosterimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Boosterimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
        End If
        If (Reiseimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Reiseimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
        End If
        If (UnvertraeglichkeitImpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(UnvertraeglichkeitImpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
        End If
        If (Wiederholung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Wiederholung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
        End If
        If (CAVE.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(CAVE.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
        End If
        If (Prioritaet.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Prioritaet.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
        End If
        If (Progress Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Progress")
        Else
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Progress,String)
        End If
        If (UpdateBenutzer Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(UpdateBenutzer,String)
        End If
        If (CAVEText Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(CAVEText,String)
        End If
        If (ImpfText Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(ImpfText,String)
        End If
        If (Stiko Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Stiko,String)
        End If
        If (Risikogruppe Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Risikogruppe")
        Else
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Risikogruppe,String)
        End If
        If (InternerText Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(InternerText,String)
        End If
        If (StikoPrioDeprecated Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(StikoPrioDeprecated,String)
        End If
        If (Branchen Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Branchen,String)
        End If
        Me.Adapter.UpdateCommand.Parameters(21).Value = CType(original_SID,Integer)
        Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
        Me.Adapter.UpdateCommand.Parameters(23).Value = CType(original_ICV,Integer)
        If (original_Sprachnummer.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(original_Sprachnummer.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
        End If
        If (original_ImpfungNummer.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(original_ImpfungNummer.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
        End If
        If (original_KlinikID.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(original_KlinikID.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
        End If
        If (original_Folgeimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(original_Folgeimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
        End If
        If (original_Zusatzimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(original_Zusatzimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
        End If
        If (original_Boosterimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(original_Boosterimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
        End If
        If (original_Reiseimpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(original_Reiseimpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
        End If
        If (original_UnvertraeglichkeitImpfung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(original_UnvertraeglichkeitImpfung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
        End If
        If (original_Wiederholung.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(original_Wiederholung.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
        End If
        If (original_CAVE.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(original_CAVE.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
        End If
        If (original_Prioritaet.HasValue = true) Then
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(45).Value = CType(original_Prioritaet.Value,Integer)
        Else
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
        End If
        If (original_Progress Is Nothing) Then
            Throw New Global.System.ArgumentNullException("original_Progress")
        Else
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(47).Value = CType(original_Progress,String)
        End If
        If (original_UpdateBenutzer Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(48).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(original_UpdateBenutzer,String)
        End If
        If (original_CAVEText Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(original_CAVEText,String)
        End If
        If (original_ImpfText Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(53).Value = CType(original_ImpfText,String)
        End If
        If (original_Stiko Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(55).Value = CType(original_Stiko,String)
        End If
        If (original_Risikogruppe Is Nothing) Then
            Throw New Global.System.ArgumentNullException("original_Risikogruppe")
        Else
            Me.Adapter.UpdateCommand.Parameters(56).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(57).Value = CType(original_Risikogruppe,String)
        End If
        If (original_InternerText Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(original_InternerText,String)
        End If
        If (original_StikoPrioDeprecated Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(original_StikoPrioDeprecated,String)
        End If
        If (original_Branchen Is Nothing) Then
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(1,Object)
            Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
        Else
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(original_Branchen,String)
        End If
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
        If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.UpdateCommand.Connection.Open
        End If
        Try 
            Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.UpdateCommand.Connection.Close
            End If
        End Try
    End Function
End Class
End Namespace
