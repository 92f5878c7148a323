Imports System.Data
Imports System.Data.SQLite
Imports ZL = zalveLor

' Part 002: the typed tables of BibDataset, the text adapters and the health-insurance cache,
' through the library's own code. Table and column names from the hidden string table are empty,
' so the tables are used on their own (DataColumnCollection then names the columns itself).
Public Class BibDatasetTests
    Implements IDisposable

    ''' <summary>
    ''' A new SQLite file for each test instance, deleted in Dispose.
    ''' </summary>
    Private ReadOnly _db As String = Path.Combine(Path.GetTempPath(), "zl" & Guid.NewGuid().ToString("N") & ".db")

    ''' <summary>
    ''' Runs each statement on a connection that is closed before returning and gives back the
    ''' connection string for the code under test.
    ''' </summary>
    Private Function Open(ByVal ParamArray sql() As String) As String
        Dim cs As String = "Data Source=" & _db
        Using cn As New SQLiteConnection(cs)
            cn.Open()
            For Each s As String In sql
                Using cmd As New SQLiteCommand(s, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return cs
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pooled connections can keep the file open; clearing the pools first lets the delete
        ' succeed.
        SQLiteConnection.ClearAllPools()
        If File.Exists(_db) Then File.Delete(_db)
    End Sub

    <Fact>
    Public Sub TypedTables_RaiseTheirRowEvents()
        ' AltergruppenDataTable raises through the events its callers subscribe to; GefaehrdungenDataTable through its handler fields.
        Dim lookup As New ZL.BibDataset.AltergruppenDataTable()
        Dim seen As New List(Of String)
        ' Each handler tags its entry with a table prefix, so the expected list also fixes the
        ' order in which the two tables raised.
        AddHandler lookup.RowChanged, Sub(s, e) seen.Add("02 " & e.Action.ToString() & " " & e.Row.Fifth)
        ' The last argument, "group", comes back as the row's Fifth value in the handler.
        lookup.AddRecord(1, 2, 3, "group")
        Dim entries As New ZL.BibDataset.GefaehrdungenDataTable()
        AddHandler entries.RowChanged, Sub(s, e) seen.Add("21 " & e.Action.ToString() & " " & e.Row.Key)
        AddHandler entries.RowDeleting, Sub(s, e) seen.Add("21 deleting")
        ' Creating the row raises nothing; the expected list has no entry before AddEntryRow.
        Dim r As ZL.BibDataset.GefaehrdungRow = entries.NewEntryRow()
        r.Key = "k1"
        entries.AddEntryRow(r)
        ' The expected list ends with the deleting entry.
        r.Delete()
        Assert.Equal(New String() {"02 Add group", "21 Add k1", "21 deleting"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub RecordAdapter_ReadsOneGroupInOrder_AndLeavesItsConnectionClosed()
        ' Sub is NOT NULL, and the insert that passes Nothing for it must throw
        ' ArgumentNullException.
        Dim cs As String = Open("CREATE TABLE Strings (FileID INTEGER, FileLocationID INTEGER, LocationID INTEGER PRIMARY KEY, FileSeriesID INTEGER, FileGroupID INTEGER, FileTypeID INTEGER, FileStatusID INTEGER, FileTimeDate DATETIME, Sub TEXT NOT NULL, State TEXT)")
        Using ad As New ZL.Data.RecordTableAdapter(cs)
            ' The fourth argument picks the group and the third the order: "first" has 1, "second"
            ' 2, both in group 5, while "other group" is in group 6.
            ad.InsertRecord(1, 10, 2, 5, 1, Nothing, Nothing, "second", Nothing)
            ad.InsertRecord(2, 11, 1, 5, 3, Nothing, Nothing, "first", "s")
            ad.InsertRecord(3, 12, 1, 6, 1, Nothing, Nothing, "other group", Nothing)
            Assert.Throws(Of ArgumentNullException)(Function() ad.InsertRecord(4, 13, 1, 5, 1, Nothing, Nothing, Nothing, Nothing))
            Dim t As ZL.TextDataset.EntryTable = ad.GetDataByGruppe(5)
            ' Rows come back ordered by the third insert argument, not by insertion order.
            Assert.Equal(New String() {"first", "second"}, t.Select(Function(r) r.Label).ToArray())
            Assert.Equal(New Long() {1, 2}, t.Select(Function(r) r.LfdNr).ToArray())
            Assert.Equal(3L, t(0).ArtId)
            ' The adapter opened and closed its own connection for the query.
            Assert.Equal(ConnectionState.Closed, ad.Connection.State)
            ' Saving the table writes the changed row back through the update command.
            t(0).Label = "first, changed"
            ' Only the edited row is written, so UpdateTable returns 1.
            Assert.Equal(1, ad.UpdateTable(t))
            Assert.Equal("first, changed", ad.GetDataByGruppe(5)(0).Label)
        End Using
    End Sub

    <Fact>
    Public Sub ItemAdapter_DeletesOnlyOnMatchingOriginals_IncludingNulls_AndKeepsACallersOpenConnection()
        Dim cs As String = Open("CREATE TABLE BibLastInserted (FileID INTEGER, FileLocationID INTEGER, LocationID INTEGER PRIMARY KEY, FileSeriesID INTEGER, FileTimeDate DATETIME, Sub TEXT, State TEXT)")
        Using ad As New ZL.Data.ItemTableAdapter()
            ' The connection is assigned closed, so the first two calls run on a closed
            ' connection.
            ad.ConnectionInstance = New SQLiteConnection(cs)
            Assert.Equal(1, ad.InsertItem(4, 40, Nothing, Nothing, "a", Nothing))
            ' LocationID 1 was given by the database; a changed original (State) deletes nothing.
            Assert.Equal(0, ad.DeleteItem(4, 40, 1, Nothing, Nothing, "a", "changed"))
            ' Opened by the test; the adapter must find it open and leave it open after the
            ' delete.
            ad.Connection.Open()
            ' All originals now match, including the ones passed as Nothing, so one row is
            ' deleted.
            Assert.Equal(1, ad.DeleteItem(4, 40, 1, Nothing, Nothing, "a", Nothing))
            Assert.Equal(ConnectionState.Open, ad.Connection.State)
            ' Closed by the test, since the test opened it.
            ad.Connection.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RecordCache_LoadsByIkOrByNumber_AndListsAllByName()
        ' IK 101 is Zeta and IK 202 is Alpha, so a listing sorted by name puts 202 first.
        Dim cs As String = Open("CREATE TABLE Kassen (IK INTEGER PRIMARY KEY, Nr INTEGER, Kennung INTEGER, Name TEXT)",
                                "INSERT INTO Kassen VALUES (101, 1, 7, 'Zeta'), (202, 2, 8, 'Alpha')")
        Dim k As New ZL.RecordCache(cs)
        ' Looked up by IK 202: name Alpha, Kennung 8 and Nr 2.
        Assert.Equal("Alpha", k.Layer_LE(202))
        Assert.Equal(8L, k.GetSecondValue(202))
        Assert.Equal(2L, k.Layer_MK(202))
        ' GetTextValue and Layer_NR look up by Nr: Nr 1 is Zeta with IK 101.
        Assert.Equal("Zeta", k.GetTextValue(1))
        Assert.Equal(101, k.Layer_NR(1))
        ' An unknown IK gives an empty string, not Nothing.
        Assert.Equal("", k.Layer_LE(303))
        ' The keys are IKs in name order, Alpha's 202 before Zeta's 101.
        Assert.Equal(New Integer() {202, 101}, k.GetEntries().Keys.ToArray())
    End Sub
End Class
