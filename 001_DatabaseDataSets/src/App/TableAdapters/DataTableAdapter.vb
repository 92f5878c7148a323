Imports System.Data.SQLite

Namespace App.TableAdapters
Partial Friend Class DataTableAdapter

    ''' <summary>
    ''' Spalten der Tabelle Data in der Reihenfolge, in der Insert, Update und Delete die Parameter füllen.
    ''' </summary>
    Friend Shared ReadOnly DataColumns As String() = {"ICV", "Sprachnummer", "ImpfungNummer", "KlinikID", "Folgeimpfung", "Zusatzimpfung", "Boosterimpfung", "Reiseimpfung", "UnvertraeglichkeitImpfung", "Wiederholung", "CAVE", "Prioritaet", "Progress", "UpdateBenutzer", "CAVEText", "ImpfText", "Stiko", "Risikogruppe", "InternerText", "StikoPrioDeprecated", "Branchen"}

    ''' <summary>
    ''' Builds the adapter on first read and hands back that same instance afterwards, so every
    ''' caller shares one set of Delete, Insert and Update commands.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend ReadOnly Property Adapter() As SQLiteDataAdapter
        Get
            If (Me.AdapterObject Is Nothing) Then
                Me.InitAdapter
            End If
            Return Me.AdapterObject
        End Get
    End Property

    Private Sub InitAdapter()
        Me.AdapterObject = New SQLiteDataAdapter()
        Me.AdapterObject.TableMappings.Add("Table", "Data")
        ' Matches a row by its original SID and every original column value. Each column adds a
        ' null flag and a value, e.g. " AND ((? = 1 AND ICV IS NULL) OR (ICV = ?))". The 21
        ' columns therefore give 1 + 42 = 43 placeholders, which AddOriginalParameters fills in
        ' the same order.
        Dim originalWhere As String = " WHERE ((SID = ?)" & String.Concat(DataColumns.Select(Function(c) " AND ((? = 1 AND " & c & " IS NULL) OR (" & c & " = ?))")) & ")"
        Me.AdapterObject.DeleteCommand = NewCommand("DELETE FROM Data" & originalWhere)
        AddOriginalParameters(Me.AdapterObject.DeleteCommand)
        ' SID has no placeholder, so Insert writes only the 21 listed columns.
        Me.AdapterObject.InsertCommand = NewCommand("INSERT INTO Data (" & String.Join(", ", DataColumns) & ") VALUES (" & String.Join(", ", DataColumns.Select(Function(c) "?")) & ")")
        AddCurrentParameters(Me.AdapterObject.InsertCommand)
        ' The 21 SET placeholders come before the 43 WHERE placeholders, so the current parameters
        ' must be added before the original ones, as the next two lines do.
        Me.AdapterObject.UpdateCommand = NewCommand("UPDATE Data SET " & String.Join(", ", DataColumns.Select(Function(c) c & " = ?")) & originalWhere)
        AddCurrentParameters(Me.AdapterObject.UpdateCommand)
        AddOriginalParameters(Me.AdapterObject.UpdateCommand)
    End Sub

    Private Function NewCommand(sql As String) As SQLiteCommand
        Return New SQLiteCommand(sql, Me.Connection)
    End Function

    Private Shared Sub AddCurrentParameters(command As SQLiteCommand)
        For Each column As String In DataColumns
            ' The parameters have no names and fill the ? marks by position, so each list must
            ' follow DataColumns order.
            command.Parameters.Add(New SQLiteParameter() With {.SourceColumn = column, .SourceVersion = DataRowVersion.Current})
        Next
    End Sub

    ''' <summary>
    ''' SID, dann für jede Spalte ein Paar (IsNull-Kennzeichen, Originalwert).
    ''' </summary>
    Private Shared Sub AddOriginalParameters(command As SQLiteCommand)
        command.Parameters.Add(New SQLiteParameter() With {.SourceColumn = "SID", .SourceVersion = DataRowVersion.Original})
        For Each column As String In DataColumns
            ' With SourceColumnNullMapping the adapter supplies 1 when the original value is
            ' DBNull and 0 otherwise. An original NULL gives (1 = 1 AND c IS NULL); an original 7
            ' gives flag 0 and reduces to c = 7.
            command.Parameters.Add(New SQLiteParameter() With {.SourceColumn = column, .SourceVersion = DataRowVersion.Original, .SourceColumnNullMapping = True})
            command.Parameters.Add(New SQLiteParameter() With {.SourceColumn = column, .SourceVersion = DataRowVersion.Original})
        Next
    End Sub

    Private Sub InitConnection()
        Me.ConnectionObject = OpenDatabase(Global.My.Settings.Default.UsrDatabaseConnectionString)
    End Sub

    Private Sub InitCommandCollection()
        ' SID comes first, then the columns in DataColumns order.
        Me.CommandsArray = New SQLiteCommand() {NewCommand("SELECT SID, " & String.Join(", ", DataColumns) & " FROM Data")}
    End Sub

    ''' <summary>
    ''' Legt die Verbindung an; eine neue Datenbankdatei erhält dabei das mitgelieferte Schema (Data.sql).
    ''' </summary>
    Friend Shared Function OpenDatabase(connectionString As String) As SQLiteConnection
        Dim connection As New SQLiteConnection(connectionString)
        ' The script must be embedded under the exact resource name "Data.sql". If it is not found
        ' the stream is Nothing and the StreamReader constructor throws.
        Using schema As New IO.StreamReader(GetType(DataTableAdapter).Assembly.GetManifestResourceStream("Data.sql")), command As New SQLiteCommand(schema.ReadToEnd(), connection)
            connection.Open()
            command.ExecuteNonQuery()
            ' The connection is opened only to run the script, so it is returned closed.
            connection.Close()
        End Using
        Return connection
    End Function

End Class
End Namespace
