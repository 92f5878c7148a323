Imports System.Data.SQLite
Imports ZL = zalveLor

' Part 002: the knowledge-base classes through the library's own code. Names from the hidden string
' table are empty; the database tests use the tables whose names the typed tables carry themselves
' (KEY_DIC, Publikation, KEY_GEOKEY with the column names that DataColumnCollection gives).
Public Class KnowledgeTests
    Implements IDisposable

    ''' <summary>
    ''' A new SQLite file for each test instance, removed in Dispose after the pools are cleared.
    ''' </summary>
    Private ReadOnly _db As String = Path.Combine(Path.GetTempPath(), "kb" & Guid.NewGuid().ToString("N") & ".db")

    ' The library's log falls back to a message box when it cannot write; while one of these is in
    ' use, each message box is answered with OK.
    Private Class MessageBoxCloser
        Implements IDisposable
        ''' <summary>
        ''' Checked by the closer thread on each pass; Dispose sets it False, and the thread ends
        ''' after its current sleep.
        ''' </summary>
        Private _running As Boolean = True
        Friend Sub New()
            ' A background thread, so a running closer does not keep the test process alive.
            Dim closer As New Threading.Thread(
                Sub()
                    While _running
                        Threading.Thread.Sleep(100)
                        ' Every 100 ms it walks the open forms; BeginInvoke runs Close on the
                        ' thread that owns the form.
                        For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                            If f.GetType().FullName.StartsWith("System.Windows.Forms.MessageBox") Then f.BeginInvoke(New Action(AddressOf f.Close))
                        Next
                    End While
                End Sub) With {.IsBackground = True}
            closer.Start()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Only stops the loop; the thread is not joined.
            _running = False
        End Sub
    End Class

    ''' <summary>
    ''' Runs each statement on a connection that is closed before returning and gives back its
    ''' connection string.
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
        ' Clears pooled connections first, so the file is no longer held open when it is deleted.
        SQLiteConnection.ClearAllPools()
        If File.Exists(_db) Then File.Delete(_db)
    End Sub

    Private Shared Function Termin(ByVal impfId As Integer, ByVal datum As Date) As ZL.KBImpfTermin
        ' Only the date and the vaccination id vary; every other init argument is fixed.
        Dim t As New ZL.KBImpfTermin()
        t.init(1, datum, 1, impfId, 0, 0, True, 0, 0, "", "")
        Return t
    End Function

    <Fact>
    Public Sub ImpfTermine_OnePerDay_InDateOrder()
        Dim termine As New ZL.KBImpfTermine()
        ' This Add returns Nothing, and the later Count of 2 and MonoImpfId of 7 show that the
        ' entry with id 150 is not kept.
        Assert.Null(termine.Add(Termin(150, #3/1/2021#)))
        Dim spaet As ZL.KBImpfTermin = termine.Add(Termin(7, #3/5/2021#))
        ' Added after the March entry but dated January, so it takes position 0.
        Dim frueh As ZL.KBImpfTermin = termine.Add(Termin(7, #1/5/2021#))
        ' A second entry of the same day is logged, not stored, and gives Nothing back.
        Using New MessageBoxCloser()
            Assert.Null(termine.Add(Termin(7, #3/5/2021#)))
        End Using
        Assert.Equal(7, termine.MonoImpfId)
        Assert.Equal(2, termine.Count)
        ' Default Item: an Integer is the position in date order, a String the day key.
        Assert.Same(frueh, termine(0))
        Assert.Same(spaet, termine(1))
        ' The day key is "TT" followed by the date as yyyyMMdd, so 5 March 2021 gives TT20210305.
        Assert.Same(spaet, termine("TT20210305"))
        ' A position past the end gives Nothing instead of throwing.
        Assert.Null(termine(2))
    End Sub

    <Fact>
    Public Sub DiagIstGueltig_NeedsBothLimits_GefIstGueltig_Either()
        Dim diag As New ZL.BibDiagnose() With {.ValidityDays = 365, .QuestionDays = 30}
        Dim d As Date = #1/1/2020#
        ' With ValidityDays 365 and QuestionDays 30, every day up to 365 gives 1.
        Assert.Equal(1, diag.DiagIstGueltig(d, d.AddDays(365)))
        ' Day 366 is past the validity limit and gives 2.
        Assert.Equal(2, diag.DiagIstGueltig(d, d.AddDays(366)))
        ' Further out the result drops to 0 at day 396 and to -1 at day 426.
        Assert.Equal(0, diag.DiagIstGueltig(d, d.AddDays(396)))
        Assert.Equal(-1, diag.DiagIstGueltig(d, d.AddDays(426)))
        diag.QuestionDays = 0
        ' With no question window, even day 426 gives 1, so the diagnosis only lapses when both
        ' limits are set.
        Assert.Equal(1, diag.DiagIstGueltig(d, d.AddDays(426)))

        Dim gef As New ZL.BibGefaehrdung() With {.ValidityDays = 365, .QuestionDays = 0}
        Assert.Equal(1, gef.GefIstGueltig(d, d.AddDays(365)))
        ' GefIstGueltig needs only one limit: with QuestionDays 0, day 366 already gives -1.
        Assert.Equal(-1, gef.GefIstGueltig(d, d.AddDays(366)))
        ' Date.MinValue as the start gives 1 here.
        Assert.Equal(1, gef.GefIstGueltig(Date.MinValue, d))
    End Sub

    <Fact>
    Public Sub ScheduleHelper_IntervalsAndLists()
        ' count * 100 + unit: 0 years, 12 months, 52 weeks, 7 days.
        Assert.True(ZL.ScheduleHelper.IsIntervalWithin(100, 6052))
        Assert.False(ZL.ScheduleHelper.IsIntervalWithin(200, 1312))
        ' 4 days (407) fit in 1 week (152); 105, whose unit 5 is none of the four, gives False
        ' against 2 days (207).
        Assert.True(ZL.ScheduleHelper.IsIntervalWithin(407, 152))
        Assert.False(ZL.ScheduleHelper.IsIntervalWithin(105, 207))
        ' Separators at both ends add nothing, while a non-number or an empty field between
        ' separators becomes 0, so ";3;x;;7;" gives 3, 0, 0, 7.
        Assert.Equal({3, 0, 0, 7}, ZL.ScheduleHelper.ParseIntList(";3;x;;7;"))
        Assert.Empty(ZL.ScheduleHelper.ParseIntList(""))
        ' A fixed three-character input must give the two-character text "AB".
        Assert.Equal("AB", ZL.ScheduleHelper.XorTransform(Chr(1) & Chr(64) & Chr(67)))
    End Sub

    <Fact>
    Public Sub NeedGF_ByTransitKind()
        Dim bib As New ZL.elnedorBib()
        Dim land As New ZL.BibReiseland(17, "X", 2) With {.GF_Transit = 1}
        ' GF_Transit 1 makes need_GF return the first constructor value, 17; GF_Transit 0 makes it
        ' return 0.
        Assert.Equal(17, bib.need_GF(land, ""))
        land.GF_Transit = 0
        Assert.Equal(0, bib.need_GF(land, ""))
    End Sub

    <Fact>
    Public Sub SetPfad_FolderWithoutDatabases_AnswersZero()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "kb" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim bib As New ZL.elnedorBib()
        Using New MessageBoxCloser()
            ' A folder without the database files does not throw: setPfad returns 0 and logs,
            ' hence the closer.
            Assert.Equal(0, bib.setPfad(folder))
        End Using
        ' The library stays unconnected and Impfungen stays Nothing.
        Assert.False(bib.isconnected)
        Assert.Null(bib.Impfungen)
        ' Removed here, because Dispose only deletes the database file.
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub Impfempfehlungen_KeysAsWritten_UserEntriesMapped()
        ' Without a database the list loads empty; entries come from Add and addBenutzereintraege.
        Dim liste As New ZL.BibImpfempfehlungen("")
        ' Add stores the entry under its IdxKey and makes hatBenutzerEintraege true.
        Dim e As ZL.BibImpfempfehlung = liste.Add(5, 100, ZL.Bibglobal.Impfleistung_Art.Pflicht, 1, 0, 0, 0, 1)
        Assert.Same(e, liste(e.IdxKey))
        Assert.True(liste.hatBenutzerEintraege)
        ' Records are separated by "|" and their numbers by ";". The short record "bad;1" is
        ' skipped, so only two records are added.
        liste.addBenutzereintraege("6;1;6;1;0;365;0;1|bad;1|7;1;2;1;0;0;0;1")
        Assert.Equal(3, liste.Count)
        ' The two valid records become K2 and K3, each with its own kind.
        Assert.Equal(ZL.Bibglobal.Impfleistung_Art.empfohlen, liste("K2").Impfleistungs_Art)
        Assert.Equal(ZL.Bibglobal.Impfleistung_Art.Satzung, liste("K3").Impfleistungs_Art)
    End Sub

    <Fact>
    Public Sub Abrechnungen_OfOneKvAndIk_FromKeyDic()
        ' An empty connection string gives Nothing, not an empty list.
        Assert.Null(ZL.BibAbrechnungen.getAbrechnungen("", 1))
        Dim cols As String = "KEY_PERSON, KEY_TITLE, KEY_AUTHOR, KEY_PUBLISHER, KEY_SERIES, KEY_PUBTYPE, KEY_KEYWORD, KEY_NOTE, KEY_LOCATION, KEY_GEOKEY, KEY_EVENT, PAPERLESS, MySpecific, RECORDINGMETHOD, ISHOMETHEO, CONTENU, S_CONTENU, MotClef, DESCRIPTEUR, PIXEL_SMALL_IMAGE"
        ' The test rows place the values this way: KEY_PERSON the RowID, KEY_AUTHOR the KV,
        ' KEY_LOCATION the vaccine id 6, KEY_EVENT the upper age 1800, CONTENU "5;6" and
        ' PIXEL_SMALL_IMAGE the sex.
        Dim cs As String = Open("CREATE TABLE KEY_DIC (" & cols & ")",
            "INSERT INTO KEY_DIC VALUES (1, 0, 52, 1, 2, 3, 4, 5, 6, 0, 1800, 1, 0, 1, 0, '5;6', 'a', 'b', 'c', 'W')",
            "INSERT INTO KEY_DIC VALUES (2, 99, 52, 1, 2, 3, 4, 5, 6, 0, 1800, 0, 0, 0, 0, '', '', '', '', 'Z')",
            "INSERT INTO KEY_DIC VALUES (3, 0, 17, 1, 2, 3, 4, 5, 6, 0, 1800, 0, 0, 0, 0, '', '', '', '', 'Z')")
        ' For KV 52 only row 1 is returned. Row 3 has KV 17, and row 2 also has KV 52 but differs
        ' in KEY_TITLE (99 against 0) and in the flag columns.
        Dim liste As ZL.BibAbrechnungen = ZL.BibAbrechnungen.getAbrechnungen(cs, 52)
        Assert.Equal(1, liste.Count)
        Dim a As ZL.BibAbrechnung = liste(0)
        Assert.Equal(1L, a.RowID)
        Assert.Equal(52L, a.KV)
        Assert.Equal(6L, a.ImpfstoffID)
        Assert.Equal(1800L, a.AlterBis)
        Assert.True(a.ohneZusatz)
        Assert.False(a.beiIndikGI)
        Assert.Equal("5;6", a.Impfungen)
        Assert.Equal("W", a.Geschlecht)
    End Sub

    <Fact>
    Public Sub ImpfstoffPackungen_SmallestPackReachingTheAmount()
        ' Only the three rows with TitelNr 9 belong to product 9; AbstractID holds the amount (9,
        ' 1, 5) and Kommentar the pack price.
        Dim cs As String = Open("CREATE TABLE Publikation (PublikationID, ArtNr, TitelNr, AbstractID, Grobklassifikation, Feinklassifikation, Kommentar, VolltextEnthalten, VolltextID, Sprache)",
            "INSERT INTO Publikation VALUES (1, 1001, 9, 9, 'N3', 4, 9000, 0, 1, 0)",
            "INSERT INTO Publikation VALUES (2, 1002, 9, 1, 'N1', 4, 1000, 0, 1, 0)",
            "INSERT INTO Publikation VALUES (3, 1003, 9, 5, 'N2', 4, 4500, 1, 1, 0)",
            "INSERT INTO Publikation VALUES (4, 2001, 8, 2, 'other', 4, 100, 0, 1, 0)")
        Dim packungen As New ZL.BibImpfstoffPackungen(cs, 9)
        Assert.Equal(3, packungen.Count)
        ' The smallest pack holding at least 2 is the pack of 5 with PZN 1003.
        Assert.Equal(1003, packungen.ItemMinMenge(2).PZN)
        ' Its single price is 4500 / 5 = 900.
        Assert.Equal(900, packungen.ItemMinMenge(2).EinzelPreis)
        ' No pack reaches 50, so the largest, 9 with PZN 1001, is returned.
        Assert.Equal(1001, packungen.ItemMinMenge(50).PZN)
        ' The collection also enumerates through the non-generic IEnumerable.
        Assert.Equal(3, CType(packungen, Collections.IEnumerable).Cast(Of ZL.BibImpfstoffPackung)().Count())
        ' With no packs loaded for product 7, ItemMinMenge gives Nothing.
        Assert.Null(New ZL.BibImpfstoffPackungen(cs, 7).ItemMinMenge(1))
    End Sub

    <Fact>
    Public Sub Altergruppen_GroupsOfAnAge()
        ' Columns are id, a second number, lower age, upper age and name; groups 3 and 4 have 0 as
        ' their upper age.
        Dim cs As String = Open("CREATE TABLE KEY_GEOKEY (Column1, Column2, Column3, Column4, Column5)",
            "INSERT INTO KEY_GEOKEY VALUES (1, 1, 0, 100, 'Saeugling')",
            "INSERT INTO KEY_GEOKEY VALUES (2, 2, 100, 1800, 'Kind')",
            "INSERT INTO KEY_GEOKEY VALUES (3, 3, 1800, 0, 'Erwachsen')",
            "INSERT INTO KEY_GEOKEY VALUES (4, 4, 1200, 0, 'Jugendlich')")
        Dim gruppen As New ZL.BibAltergruppen(cs)
        Assert.Equal(4, gruppen.Count)
        ' An Integer index selects by id; a String index selects by a five-digit zero-padded key,
        ' so "3" finds nothing.
        Assert.Equal("Kind", gruppen(2).Bezeichnung)
        Assert.Equal("Erwachsen", gruppen("00003").Bezeichnung)
        Assert.Null(gruppen("3"))
        ' 500 falls only in group 2, from 100 to 1800.
        Assert.Equal("2", gruppen.GetListeAlterGruppen(500))
        ' 1800 lies in group 3 (from 1800) and group 4 (from 1200) but not in group 2, whose upper
        ' bound of 1800 is left out; the ids are joined with CRLF.
        Assert.Equal("3" & vbCrLf & "4", gruppen.GetListeAlterGruppen(1800))
        ' Age 0 gives an empty list, although group 1 starts at 0.
        Assert.Equal("", gruppen.GetListeAlterGruppen(0))
    End Sub
End Class
