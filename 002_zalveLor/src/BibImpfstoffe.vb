' Holds three COM-visible types for vaccination data: a keyed list of vaccination recommendations,
' a single vaccine record, and a keyed collection of vaccines. BibImpfempfehlungen fills its list
' from RecommendationDatabase for a source key. It also takes further entries through Add or a
' delimited string, and gives each entry a generated "K"-number key. BibImpfstoff is built from a
' DataRow and keeps the loaded age limits as standard values, so user rules can override them and
' later restore them. It resolves its vaccination content through BibObjects.Immunisations by its
' vaccination id. BibImpfstoffe looks vaccines up by GUID, key or numeric id, and maps lists of
' vaccine ids to the vaccinations they cover.
Imports zalveLor.BibDataset
Imports zalveLor.Bibglobal
Imports System.Text

''' <summary>
''' COM clients reach this class only through IBibImpfempfehlungen and its events interface, because
''' no class interface is generated.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True), _
System.Runtime.InteropServices.Guid(BibImpfempfehlungen.ClassId), _
System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), _
System.Runtime.InteropServices.ComDefaultInterface(GetType(IBibImpfempfehlungen)), _
System.Runtime.InteropServices.ComSourceInterfaces(GetType(IBibImpfempfehlungenEvents))> _
Public Class BibImpfempfehlungen
    Implements IBibImpfempfehlungen

    ''' <summary>
    ''' The attributes bind COM registration to these GUID strings, so changing any of them breaks
    ''' clients registered against the old values.
    ''' </summary>
    Public Const ClassId As String = "464F8094-6C3C-4331-ADCD-A3C45D540CA4"
    Public Const InterfaceId As String = "6DE2579D-72F7-4D15-950B-AF2B5BA60356"
    Public Const EventsId As String = "471BE4CD-57B6-4FA8-BCE1-2392D7015AE5"


    ''' <summary>
    ''' Keys are "K" plus a running number, ordered as strings, so "K10" sorts before "K2".
    ''' Enumeration and integer indexing follow that order, not insertion order.
    ''' </summary>
    Friend _entries As SortedList(Of String, BibImpfempfehlung)

    ''' <summary>
    ''' Grows with every loaded or added entry and is reset only by load, so keys freed by Remove
    ''' are not handed out again until the next reload.
    ''' </summary>
    Friend _idCounter As Integer
    ''' <summary>
    ''' Source key of the last load that finished without an exception.
    ''' </summary>
    Friend _loadedKey As Integer
    ''' <summary>
    ''' Set by Add for an entry whose Herkunft is 100 or more, or through the property setter; load
    ''' clears it.
    ''' </summary>
    Friend _hasUserEntries As Boolean

    Friend _connectionString As String = String.Empty

    ''' <summary>
    ''' The fields are set before load(0), so the object is usable even if that load fails, in which
    ''' case the list stays empty.
    ''' </summary>
    Friend Sub New(cn As String)
        _connectionString = cn
        _entries = New SortedList(Of String, BibImpfempfehlung)
        _hasUserEntries = False
        _idCounter = 0
        load(0)
    End Sub

    ''' <summary>
    ''' Replaces the whole list with the rows for newOKV. Any exception is swallowed, leaving
    ''' whatever was built so far and the previous _loadedKey.
    ''' </summary>
    Private Sub load(newOKV As Integer)
        Dim qy As ImpfempfehlungenDataTable
        Dim qx As ImpfempfehlungRow

        Dim newImpfempfehlung As BibImpfempfehlung

        Try
            ' A fresh list and counter on every call, so keys restart at K1 after each reload.
            _entries = New System.Collections.Generic.SortedList(Of String, BibImpfempfehlung)
            _hasUserEntries = False
            _idCounter = 0

            ' The database object is disposed right after the query; only the returned table is
            ' used afterwards.
            Using dbIMP As New zalveLor.Queries.RecommendationDatabase(_connectionString)
                qy = dbIMP.GetImpfempfehlungen(newOKV)
            End Using


            For Each qx In qy
                With qx
                    ' Columns 2 to 9 map in order onto the eight constructor arguments, the same
                    ' order that Add receives them in.
                    newImpfempfehlung = New BibImpfempfehlung(.Column2, .Column3, .Column4, .Column5, .Column6, .Column7, .Column8, .Column9)
                End With
                _idCounter += 1
                ' Loaded rows go straight into the list and, unlike Add, never set
                ' _hasUserEntries, whatever their Herkunft.
                newImpfempfehlung.IdxKey = "K" & CStr(_idCounter)
                _entries.Add(newImpfempfehlung.IdxKey, newImpfempfehlung)
            Next

            qy.Dispose()
            ' Recorded only after all rows were added, so a failed load leaves Source at its
            ' earlier value.
            _loadedKey = newOKV
        Catch ex As Exception

        End Try
    End Sub

    Public Property Source As Integer Implements IBibImpfempfehlungen.Source
        Get
            Return _loadedKey
        End Get
        Set(value As Integer)
            ' Reloads only on a change, so setting the current value again does nothing, even if
            ' the earlier load left the list empty.
            If _loadedKey <> value Then load(value)
        End Set
    End Property

    Public ReadOnly Property Count() As Integer Implements IBibImpfempfehlungen.Count
        Get
            Return _entries.Count
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibImpfempfehlungen.GetEnumerator
        Return _entries.Values.GetEnumerator
    End Function


    ''' <summary>
    ''' A String key is looked up as a "K" key. An Integer is a zero-based position in key order, so
    ''' with ten entries Item(1) returns K10, not K2. Any other type, a null key, an unknown key or
    ''' an out-of-range position yields Nothing, because the exception is caught.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal key As Object) As BibImpfempfehlung
        Get
            Dim keyType As Type

            Try
                keyType = key.GetType

                If keyType = GetType(String) Then
                    Return _entries.Item(CType(key, String))
                ElseIf keyType = GetType(Integer) Then
                    Return _entries.Values.Item(CType(key, Integer))
                End If

            Catch ex As Exception

            End Try
            Return Nothing

        End Get
    End Property

    ''' <summary>
    ''' Same enumeration as GetEnumerator, provided for the non-generic IEnumerable contract.
    ''' </summary>
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return _entries.Values.GetEnumerator
    End Function

    Public Property hatBenutzerEintraege() As Boolean Implements IBibImpfempfehlungen.hatBenutzerEintraege
        Get
            Return _hasUserEntries
        End Get
        Set(value As Boolean)
            _hasUserEntries = value
        End Set
    End Property

    ''' <summary>
    ''' Appends one entry under the next key and returns it. A Herkunft of 100 or more marks the
    ''' collection as having user entries.
    ''' </summary>
    Public Function Add(ByVal newID As Integer, ByVal newHerkunft As Integer, ByVal newImpfleistungs_Art As zalveLor.Bibglobal.Impfleistung_Art, ByVal newgueltig As Integer, ByVal newabAlter As Integer, ByVal newbisAlter As Integer, ByVal newNachholalter As Integer, ByVal newRezept_Art As Integer) As BibImpfempfehlung Implements IBibImpfempfehlungen.Add
        Dim newImpfleistung As New BibImpfempfehlung(newID, newHerkunft, newImpfleistungs_Art, newgueltig, newabAlter, newbisAlter, newNachholalter, newRezept_Art)


        _idCounter += 1
        newImpfleistung.IdxKey = "K" & CStr(_idCounter)
        _entries.Add(newImpfleistung.IdxKey, newImpfleistung)
        If newHerkunft >= 100 Then _hasUserEntries = True
        Add = newImpfleistung
        newImpfleistung = Nothing
    End Function

    ''' <summary>
    ''' Removing an absent key leaves the list unchanged, and the key counter is not decremented.
    ''' </summary>
    Public Sub Remove(ByVal key As String) Implements IBibImpfempfehlungen.Remove
        _entries.Remove(key)
    End Sub

    Public Sub sort() Implements IBibImpfempfehlungen.sort

    End Sub

    ''' <summary>
    ''' Entries are separated by "|", each holding eight ";"-separated fields in the order of the
    ''' comment below; entries with any other field count are skipped. Example: "3;100;5;1;0;60;0;1"
    ''' adds one entry, replaces Immunisierung 5 by empfohlen and sets the user-entry flag. A
    ''' non-numeric field makes CInt throw out of the method, and entries added before it stay in
    ''' the list. The result is always String.Empty.
    ''' </summary>
    Public Function addBenutzereintraege(newBenutzerEintrag As String) As String Implements IBibImpfempfehlungen.addBenutzereintraege
        '  ID ; Herkunft; Immunisierung; gueltig; Alter von; Alter bis; Nachholalter; Rezept_Art

        Dim alleEintraege() As String = newBenutzerEintrag.Split(CChar("|"))
        Dim teileEintrag() As String
        Dim ix As Integer
        Dim z As String

        z = ""
        Dim locImmunisierung As Integer

        For ix = 0 To UBound(alleEintraege)
            teileEintrag = alleEintraege(ix).Split(CChar(";"))
            If UBound(teileEintrag) = 7 Then
                locImmunisierung = CInt(teileEintrag(2))
                ' Values above 3 become empfohlen; zero and negative values pass unchanged.
                If locImmunisierung > 3 Then locImmunisierung = Impfleistung_Art.empfohlen
                Add(CInt(teileEintrag(0)), CInt(teileEintrag(1)), locImmunisierung, CInt(teileEintrag(3)), CInt(teileEintrag(4)), CInt(teileEintrag(5)), CInt(teileEintrag(6)), CInt(teileEintrag(7)))
            End If

        Next ix

        Return String.Empty
    End Function
End Class

''' <summary>
''' ComClass exposes the public members to COM under these three GUIDs, so they must stay stable for
''' registered clients.
''' </summary>
<Microsoft.VisualBasic.ComClass(BibImpfstoff.ClassId, BibImpfstoff.InterfaceId, BibImpfstoff.EventsId)>
Public Class BibImpfstoff

    Public Const ClassId As String = "b74c28bc-c803-45f7-8735-f7ba977de08b"
    Public Const InterfaceId As String = "c7283a23-85b8-47f3-a149-95a46c0a9265"
    Public Const EventsId As String = "393c003c-0180-438d-af65-b05987928aa7"


    ''' <summary>
    ''' Vaccine id, matched by BibImpfstoffe.Item for Integer and Short keys.
    ''' </summary>
    Friend _impfstoffId As Integer

    ''' <summary>
    ''' Compared case-sensitively by BibImpfstoffe.Item when the key is a 36-character string.
    ''' </summary>
    Friend _guid As String

    ' welche Impfung wogegen wird hiermit abgedeckt
    Friend _impfId As Integer
    Friend _brandName As String

    Friend _atcCode As String

    ' Mindestalter für Verwendung in Tage
    Friend _minAge As Integer
    ''' <summary>
    ''' Maximum age; RegelnBenutzer may override it, while the loaded value stays in _stdMaxAge.
    ''' </summary>
    Friend _maxAge As Integer
    ''' <summary>
    ''' Route code read through Val; InjektionsArtText names codes 1 to 4 and shows "-" for anything
    ''' else.
    ''' </summary>
    Friend _injectionType As Integer

    '   Wahr, wenn Lebendimpfstoff (nicht sinnvoll für Einzelimpfung )
    Friend _isLive As Boolean
    '   nur aufgefrischt (auch Kinder) wird (statt shPluse)
    Friend _isBoosterOnly As Boolean
    Friend _isAvailable As Boolean
    Friend _isOnMarket As Boolean

    Friend _unusedInt As Integer
    Friend _unusedString As String

    '   ursprüngliche Werte

    Friend _stdMinAge As Integer
    ''' <summary>
    ''' These snapshots of the loaded limits and booster flag are what RegelnBenutzer restores when
    ''' it is set to an empty string.
    ''' </summary>
    Friend _stdMaxAge As Integer
    Friend _stdNoAge As Boolean

    ' Interessant für Benutzerdefinierte Impfempfehlungen

    ' Werden hier die Empfehlungen Prv überstimmt?
    ' Interessant, wenn Sachkunde EmpfOK zu eng ist
    Friend _hasUserRules As Boolean

    ''' <summary>
    ''' Cleared by every assignment to RegelnBenutzer; otherwise it changes only through
    ''' RegelnBenutzerSindTemp.
    ''' </summary>
    Friend _userRulesTemp As Boolean

    Private Sub New()

    End Sub
    ''' <summary>
    ''' Column positions are fixed and differ from field order: 0 id, 1 minimum age, 2 GUID, 3
    ''' vaccination id, 4 brand name, 5 ATC code, 6 the _unusedString text, 7 route, 8 maximum age,
    ''' and 9 to 12 the four flags.
    ''' </summary>
    Friend Sub New(ByVal row As DataRow)
        _impfstoffId = Queries.TableQuery.IntOf(row(0))
        _minAge = Queries.TableQuery.IntOf(row(1))
        _guid = Queries.TableQuery.TextOf(row(2))
        _impfId = Queries.TableQuery.IntOf(row(3))
        _brandName = Queries.TableQuery.TextOf(row(4))
        _atcCode = Queries.TableQuery.TextOf(row(5))
        _unusedString = Queries.TableQuery.TextOf(row(6))
        ' Val reads the leading number of the text, so "2" gives 2, and text without a leading
        ' number gives 0.
        _injectionType = CInt(Val(Queries.TableQuery.TextOf(row(7))))
        _maxAge = Queries.TableQuery.IntOf(row(8))
        _isLive = Queries.TableQuery.FlagOf(row(9))
        _isBoosterOnly = Queries.TableQuery.FlagOf(row(10))
        _isAvailable = Queries.TableQuery.FlagOf(row(11))
        _isOnMarket = Queries.TableQuery.FlagOf(row(12))
        ' Taken after all columns are read, so the standard values match the loaded row exactly.
        _stdMinAge = _minAge
        _stdMaxAge = _maxAge
        _stdNoAge = _isBoosterOnly
    End Sub

    Public ReadOnly Property Id() As Integer
        Get
            Return _impfstoffId
        End Get
    End Property

    Public Property Guid() As String
        Get
            Return _guid
        End Get
        Set(value As String)
            _guid = value
        End Set
    End Property

    Public ReadOnly Property ImpfId As Integer
        Get
            Return _impfId
        End Get
    End Property

    Public ReadOnly Property Markenname() As String
        Get
            Return _brandName
        End Get
    End Property

    Public ReadOnly Property ATC As String
        Get
            Return _atcCode
        End Get
    End Property

    Public ReadOnly Property MindestAlter As Integer
        Get
            Return _minAge
        End Get
    End Property

    Public ReadOnly Property HoechstAlter As Integer
        Get
            Return _maxAge
        End Get
    End Property

    Public ReadOnly Property Injektionsart As Integer
        Get
            Return _injectionType
        End Get
    End Property

    Public ReadOnly Property lebend As Boolean
        Get
            Return _isLive
        End Get
    End Property

    Public ReadOnly Property nurAuffrischung As Boolean
        Get
            Return _isBoosterOnly
        End Get
    End Property

    Public ReadOnly Property istVerfuegbar As Boolean
        Get
            Return _isAvailable
        End Get
    End Property

    Public ReadOnly Property istimHandel As Boolean
        Get
            Return _isOnMarket
        End Get
    End Property

    ''' <summary>
    ''' Constant value, independent of the record.
    ''' </summary>
    Public ReadOnly Property FavoritFSME As Integer
        Get
            Return 2
        End Get
    End Property

    ReadOnly Property HatPertussis(ImpfungID As Integer) As Boolean
        Get
            ' True only for a vaccine that is not booster-only and whose immunisation contains
            ' both 7 and the given ImpfungID. And evaluates both lookups.
            Return Not _isBoosterOnly AndAlso (BibObjects.Immunisations(_impfId).enthaelt(7) And BibObjects.Immunisations(_impfId).enthaelt(ImpfungID))
        End Get
    End Property

    ''' <summary>
    ''' Serialises as "min|max|booster" only while user rules are active. For example, minimum 60,
    ''' maximum 0 and booster False give "60|0|False". Otherwise the result is the empty string.
    ''' </summary>
    Public Property RegelnBenutzer As String
        Get
            If _hasUserRules Then
                Return _minAge.ToString & "|" & _maxAge.ToString & "|" & _isBoosterOnly.ToString
            Else
                Return String.Empty
            End If
        End Get
        Set(value As String)
            ' Both flags are cleared first, so a malformed value switches user rules off. A
            ' non-empty value with other than three parts keeps the current ages and booster flag.
            _hasUserRules = False
            _userRulesTemp = False
            Dim ergebnis() As String
            If value.Length > 0 Then
                ergebnis = Split(value, "|")
                If ergebnis.Length = 3 Then
                    _hasUserRules = True

                    _minAge = CInt(ergebnis(0))
                    ' Negative ages are clamped to 0.
                    If _minAge < 0 Then _minAge = 0

                    _maxAge = CInt(ergebnis(1))
                    If _maxAge < 0 Then _maxAge = 0

                    ' CBool accepts the "True"/"False" text that the getter writes, so the
                    ' getter's output round-trips.
                    _isBoosterOnly = CBool(ergebnis(2))
                End If
            Else
                ' An empty value restores the loaded standard limits and booster flag.
                _minAge = _stdMinAge
                _maxAge = _stdMaxAge
                _isBoosterOnly = _stdNoAge
            End If
        End Set
    End Property

    Public ReadOnly Property HatRegelnBenutzer As Boolean
        Get
            Return _hasUserRules
        End Get
    End Property

    Public Property RegelnBenutzerSindTemp As Boolean
        Get
            Return _userRulesTemp
        End Get
        Set(value As Boolean)
            _userRulesTemp = value
        End Set
    End Property

    Public ReadOnly Property StdMA As Integer
        Get
            Return _stdMinAge
        End Get
    End Property

    Public ReadOnly Property StdHA As Integer
        Get
            Return _stdMaxAge
        End Get
    End Property

    Public ReadOnly Property StdNA As Boolean
        Get
            Return _stdNoAge
        End Get
    End Property

    ''' <summary>
    '''   true, wenn in enthaelt einer der TdKomponenten vorkommt
    ''' </summary>
    Public ReadOnly Property HatTdKomponente() As Boolean
        Get
            ' Fixed set of vaccination ids treated as containing a Td component.
            If _impfId = 201 OrElse
                _impfId = 302 OrElse
                _impfId = 303 OrElse
                _impfId = 311 OrElse
                _impfId = 400 Then
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Immunglobulin As Boolean
        Get
            ' Any vaccination id of zero or below counts as immunoglobulin.
            If _impfId > 0 Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property


    Public ReadOnly Property Schluckimpfstoff As Boolean
        Get
            ' Mixes two ids: vaccination id 20, or vaccine id 43 or 98.
            If (_impfId = 20) OrElse (_impfstoffId = 43) OrElse (_impfstoffId = 98) Then
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ImpfungenCount As Integer
        Get
            ' The count comes from the hundreds band of the vaccination id: 1 to 199 give 1, 302
            ' gives 3, and 600 to 699 give 6. Zero and 700 or more give 0. Negative ids fall into
            ' the first band and give 1.
            If _impfId = 0 Then
                Return 0
            ElseIf _impfId < 200 Then
                Return 1
            ElseIf _impfId < 300 Then
                Return 2
            ElseIf _impfId < 400 Then
                Return 3
            ElseIf _impfId < 500 Then
                Return 4
            ElseIf _impfId < 600 Then
                Return 5
            ElseIf _impfId < 700 Then
                Return 6
            End If
            Return 0
        End Get
    End Property

    Public ReadOnly Property Impfungen As String
        Get
            ' Ids 101 and 102 use fixed resource texts instead of the immunisation table; zero and
            ' negative ids give "".
            If _impfId = 101 Then
                Return Global.ResourceStrings.GetResourceString(505)
            ElseIf _impfId = 102 Then
                Return Global.ResourceStrings.GetResourceString(506)
            ElseIf _impfId > 0 Then
                Return BibObjects.Immunisations(_impfId).Ids
            End If
            Return ""
        End Get
    End Property

    Public ReadOnly Property ImpfungenZeile As String
        Get
            ' Ids 0, 101 and 102 use resource texts. Other ids below 100, negatives included, show
            ' the immunisation name, and every other id shows its short code.
            If _impfId = 0 Then
                Return Global.ResourceStrings.GetResourceString(507)
            ElseIf _impfId = 101 Then
                Return Global.ResourceStrings.GetResourceString(508)
            ElseIf _impfId = 102 Then
                Return Global.ResourceStrings.GetResourceString(509)
            ElseIf _impfId < 100 Then
                Return BibObjects.Immunisations(_impfId).Name
            End If
            Return BibObjects.Immunisations(_impfId).Kuerzel
        End Get
    End Property


    Public ReadOnly Property InjektionsArtText() As String
        Get
            Select Case _injectionType
                Case 1
                    Return "i.m."
                Case 2
                    Return "s.c."
                Case 3
                    Return "p.o."
                Case 4
                    Return "i.d."
                Case Else
                    Return "-"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Depends only on the vaccination id being below 100; the argument does not change the result.
    ''' </summary>
    Public ReadOnly Property istEinzelimpfung(ImpfungID As Integer) As Boolean
        Get
            Return (_impfId < 100)
        End Get
    End Property



    ''' <summary>
    ''' True when every single vaccination of this vaccine's immunisation occurs in the parsed list.
    ''' For example, single vaccinations 1 and 7 against a list of 1, 7 and 9 give True, but against
    ''' 1 alone give False. An empty set of single vaccinations gives True.
    ''' </summary>
    Public Function ImpfungenAlleInListe(ListeImpfungen As String) As Boolean

        Dim allIst As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim UsrImp() As Integer = ScheduleHelper.ParseIntList(ListeImpfungen)

        For Each i In BibObjects.Immunisations(_impfId).EinzelImpfungen
            allIst = False
            For Each j In UsrImp
                If i = j Then
                    allIst = True
                    Exit For
                End If
            Next

            If Not allIst Then Return False
        Next

        Return True

    End Function

    Public Function ImpfungenEineInListe(ListeImpfungen As String) As Boolean
        Return False
    End Function
    ''' <summary>
    ''' true, wenn Impfstoff die angegebene Impfung enthält
    ''' </summary>
    Public ReadOnly Property enthaeltImpfung(locImpfId As Integer) As Boolean
        Get
            ' Lookup failures, such as an id absent from Immunisations, are reported as False.
            Try
                If BibObjects.Immunisations(_impfId).enthaelt(locImpfId) Then Return True
            Catch ex As Exception
            End Try
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Picks a schema id from this vaccine's id, the patient's age at Stichtag and, for some
    ''' vaccines, the spacing of exactly two appointments in pTermine. AlternativSchemas is cleared
    ''' and, for some vaccines, filled with a resource text or a fixed list. A result of 0 means no
    ''' specific schema was chosen.
    ''' </summary>
    Public Function GetImpfstoffSchema(ByRef AlternativSchemas As String, preferredSchemaId As Integer, pTermine As KBImpfTermine, PatientGeburtstag As Date, Stichtag As Date, Optional ImpfungID As Integer = -1) As Integer
        Dim ergebnis As Integer = 0
        Dim doIt As Boolean = True

        If ImpfungID > 0 Then
            ' für EinzelImpfungen
        End If

        If doIt Then
            AlternativSchemas = ""

            Select Case _impfstoffId
                Case 50
                    ergebnis = 312
                Case 76, 77
                    ergebnis = 312
                    '   Meningo Imbovax Polysaccharid
                    AlternativSchemas = Global.ResourceStrings.GetResourceString(499)
                '   Menveo
                Case 106
                    ergebnis = 306

                '   FSME IMMUN, TicoVac

                Case 110
                    ' The interval unit comes from resource string 416. Patients more than 15 such
                    ' units past birth at Stichtag get 312 directly.
                    If DateAdd(Global.ResourceStrings.GetResourceString(416), 15, PatientGeburtstag) < Stichtag Then
                        '   Tetanusschutz durch Schnellimpfschema erreichen
                        ergebnis = 312
                    Else
                        ergebnis = 210

                        AlternativSchemas = Global.ResourceStrings.GetResourceString(500)
                        ' Either order of the two appointments is handled. The earlier date is
                        ' advanced by AddIntervals(..., 512), and if the later date falls before
                        ' that limit the result becomes 312.
                        If pTermine.Count = 2 Then
                            ' nur, wenn genau 2 Impftermine vorhanden sind

                            If pTermine(1).impfDatum < pTermine(0).impfDatum Then
                                If ScheduleHelper.AddIntervals(pTermine(1).impfDatum, 512) > pTermine(0).impfDatum Then
                                    ' 1-Termin  testen, ob dieser nicht zweifach geimpft werden muss
                                    '   es wird immer auf dem zweiten Termin getestet, ob ein dritter notwendig ist
                                    '   daher: Stichtag ist der 2. Termin
                                    ergebnis = 312
                                End If
                            Else
                                If ScheduleHelper.AddIntervals(pTermine(0).impfDatum, 512) > pTermine(1).impfDatum Then
                                    ergebnis = 312
                                End If
                            End If
                        End If
                    End If
                Case 148
                    ' Same age split and two-appointment spacing test as vaccine 110, but giving
                    ' 310 for older patients and 320 when the doses are close together.
                    If DateAdd(Global.ResourceStrings.GetResourceString(416), 15, PatientGeburtstag) < Stichtag Then
                        '   Tetanusschutz durch Schnellimpfschema erreichen
                        ergebnis = 310
                        AlternativSchemas = Global.ResourceStrings.GetResourceString(501)
                    Else
                        ergebnis = 210
                        AlternativSchemas = Global.ResourceStrings.GetResourceString(501)
                        If pTermine.Count = 2 Then
                            ' nur, wenn genau 2 Impftermine vorhanden sind

                            If pTermine(1).impfDatum < pTermine(0).impfDatum Then
                                ' Übergabedatum ist eine Vorgängerimpfung 
                                If ScheduleHelper.AddIntervals(pTermine(1).impfDatum, 512) > pTermine(0).impfDatum Then
                                    ergebnis = 320
                                ElseIf pTermine(1).ImpfstoffID <> 148 Then
                                    ' The result is also 320 when the earlier appointment used a
                                    ' vaccine other than 148, even if the spacing is wide enough.
                                    ergebnis = 320
                                End If
                            Else
                                If ScheduleHelper.AddIntervals(pTermine(0).impfDatum, 512) > pTermine(1).impfDatum Then
                                    ergebnis = 320
                                ElseIf pTermine(0).ImpfstoffID <> 148 Then
                                    ergebnis = 320
                                End If
                            End If
                        End If
                    End If
                Case 107, 139
                    ' The age threshold here is 14 units of the resource-416 interval rather than
                    ' 15.
                    If DateAdd(Global.ResourceStrings.GetResourceString(416), 14, PatientGeburtstag) < Stichtag Then
                        ergebnis = 310
                    Else
                        ergebnis = 206
                        AlternativSchemas = Global.ResourceStrings.GetResourceString(502)
                    End If
                '   Poliomyelitis
                Case 20, 21, 112, 119, 133, 1003
                    ergebnis = 307
                Case 108
                    ergebnis = 304
                '   Typhus
                Case 4, 5
                    ergebnis = 305
                    AlternativSchemas = "4|5"
                Case 9, 10
                    ergebnis = 312
                    AlternativSchemas = "9|10"
                Case 153
                    ergebnis = 205
                Case Else
                    ' Gives 402 only for vaccines that are not booster-only, contain immunisation
                    ' 7, and have Stichtag less than 5 units after birth. Every other unlisted
                    ' vaccine returns 0.
                    If (Not _isBoosterOnly) And BibObjects.Immunisations(_impfId).enthaelt(7) Then
                        ' Keuchhusten enthalten, dann muss RKI12 angewendet werden
                        If Stichtag < DateAdd(Global.ResourceStrings.GetResourceString(416), 5, PatientGeburtstag) Then
                            ergebnis = 402
                        End If
                    End If
            End Select

            If preferredSchemaId > 0 Then
                If preferredSchemaId <> ergebnis Then
                End If
            End If
        End If
        Return ergebnis
    End Function


End Class

<System.Runtime.InteropServices.ComVisible(True),
 System.Runtime.InteropServices.ComSourceInterfaces(GetType(IBibImpfstoffeEvents)),
 System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None),
 System.Runtime.InteropServices.ComDefaultInterface(GetType(IBibImpfstoffe)),
 System.Runtime.InteropServices.Guid(BibImpfstoffe.ClassId)>
Partial Public Class BibImpfstoffe
    Implements IBibImpfstoffe
    ''' <summary>
    ''' The attributes use these registration GUIDs, so changing them breaks existing COM clients.
    ''' </summary>
    Public Const ClassId As String = "457B3D57-C94E-425E-B622-44BE13FDD82E"
    Public Const InterfaceId As String = "2C2AB54C-B833-4E19-82F7-E2E87CBB94BB"
    Public Const EventsId As String = "36471B6C-6B90-4886-AC54-BE3F47D27FA1"


    ''' <summary>
    ''' Exposed through ImpfstoffMaxId.
    ''' </summary>
    Friend _maxVaccineId As Integer
    Friend _isUnnamed As Boolean

    Friend _packageConnectionString As String
    ''' <summary>
    ''' Values are enumerated in key order, and Item looks keys up as a lowercased string.
    ''' </summary>
    Friend _vaccines As SortedList(Of String, BibImpfstoff)

    ''' <summary>
    ''' Delegates to the two-argument constructor with True as the second argument.
    ''' </summary>
    Friend Sub New(cn As String)
        Me.New(cn, True)
    End Sub

    Public ReadOnly Property Count() As Integer Implements IBibImpfstoffe.Count
        Get
            Return _vaccines.Count
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibImpfstoffe.GetEnumerator
        Return _vaccines.Values.GetEnumerator
    End Function


    ''' <summary>
    ''' A 36-character string is first matched case-sensitively against each vaccine Guid. After
    ''' that, any string is tried as a key in lowercase. Integer and Short keys are matched by a
    ''' linear scan over Id, so Item(CShort(12)) finds the vaccine with Id 12. Other key types, a
    ''' null key and keys not found give Nothing, because the thrown exception is caught.
    ''' </summary>
    Public Default ReadOnly Property Item(key As Object) As BibImpfstoff
        Get
            Dim keyType As Type
            Dim Id As Integer = 0
            Dim guid As String
            Try
                keyType = key.GetType

                If keyType = GetType(String) Then
                    guid = CType(key, String)
                    If guid.Length = 36 Then
                        For Each lr As BibImpfstoff In _vaccines.Values
                            If String.Compare(lr.Guid, guid) = 0 Then Return lr
                        Next
                    End If
                    Return _vaccines.Item(guid.ToLower)
                ElseIf keyType = GetType(Integer) OrElse keyType = GetType(Short) Then
                    Id = CInt(key)
                Else
                    Return Nothing
                End If
                For Each lr As BibImpfstoff In _vaccines.Values
                    If lr.Id = Id Then Return lr
                Next
            Catch ex As Exception

            End Try
            Return Nothing

        End Get
    End Property
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return _vaccines.Values.GetEnumerator
    End Function

    Public ReadOnly Property Unbenannt() As Boolean Implements IBibImpfstoffe.Unbenannt
        Get
            Return _isUnnamed
        End Get
    End Property

    Public ReadOnly Property ImpfstoffMaxId() As Integer Implements IBibImpfstoffe.ImpfstoffMaxId
        Get
            Return _maxVaccineId
        End Get
    End Property

    ReadOnly Property IstDialyseImpfstoff(ImpfstoffID As Integer) As Boolean Implements IBibImpfstoffe.IstDialyseImpfstoff
        Get
            ' ImpfstoffID must be present; otherwise Item returns Nothing and reading ImpfId
            ' throws to the caller.
            If Me.Item(ImpfstoffID).ImpfId = 5 Then
                Return True
            Else
                Return False
            End If

        End Get
    End Property

    ''' <summary>
    ''' Only an empty Impfungen triggers a scan of all vaccines, and any non-empty text returns
    ''' False. A null text is logged and also gives False.
    ''' </summary>
    ReadOnly Property HatRegelnBenutzer(Impfungen As String) As Boolean Implements IBibImpfstoffe.HatRegelnBenutzer
        Get
            Dim i As Integer

            '   wenn keine Impfung angegeben wird, dann global zurückgeben
            Try
                If Impfungen.Length = 0 Then
                    For i = 0 To _vaccines.Count - 1
                        If _vaccines.Values(i).HatRegelnBenutzer Then Return True
                    Next
                End If
            Catch ex As Exception
                ScheduleHelper.WriteLog("zalveLor::Impfstoff.Hatbenutzerregeln(" & Impfungen & ")" & ex.Message)
            End Try
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Walks the parsed ids in order and returns the first known vaccine that contains ImpfungID,
    ''' skipping unknown ids. An empty list, an ImpfungID of 0 or less, or no match gives Nothing.
    ''' </summary>
    Public Function GetVerwendeterImpfstoff(ImpfungID As Integer, ImpfstoffListe As String) As BibImpfstoff Implements IBibImpfstoffe.GetVerwendeterImpfstoff
        Dim ids() As Integer
        Dim i As Integer

        GetVerwendeterImpfstoff = Nothing

        If (ImpfstoffListe.Length > 0) And (ImpfungID > 0) Then
            ids = ScheduleHelper.ParseIntList(ImpfstoffListe)
            For i = 0 To ids.Length - 1
                Try
                    GetVerwendeterImpfstoff = Me.Item(ids(i))
                Catch ex As System.Exception
                End Try
                If GetVerwendeterImpfstoff IsNot Nothing Then
                    If GetVerwendeterImpfstoff.enthaeltImpfung(ImpfungID) Then
                        ' Exit Function returns the value held in the function name, which is the
                        ' matching vaccine.
                        Exit Function
                    End If
                End If
            Next i
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Appends KombiImpfungen for each known vaccine followed by "|", so two known ids yield
    ''' "text1|text2|" with a trailing separator. Unknown ids add nothing, and an empty list gives
    ''' "".
    ''' </summary>
    Public Function GetImpfungenNachImpfstoffen(ImpfstoffListe As String) As String Implements IBibImpfstoffe.GetImpfungenNachImpfstoffen
        Dim i As Integer
        Dim impfstoffID() As Integer
        Dim locImpfstoff As BibImpfstoff
        Dim sb As New StringBuilder

        If (ImpfstoffListe.Length > 0) Then
            impfstoffID = ScheduleHelper.ParseIntList(ImpfstoffListe)
            For i = 0 To impfstoffID.Length - 1
                locImpfstoff = Me.Item(impfstoffID(i))
                If locImpfstoff IsNot Nothing Then
                    sb.Append(BibObjects.Immunisations.KombiImpfungen(locImpfstoff.ImpfId))
                    sb.Append("|")
                End If
            Next
        End If
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Creates a new package collection on every call from the package connection string and the
    ''' given id; nothing is cached here.
    ''' </summary>
    Public Function getImpfstoffPackungen(_Id As Integer) As BibImpfstoffPackungen Implements IBibImpfstoffe.getImpfstoffPackungen
        Return New BibImpfstoffPackungen(Me._packageConnectionString, _Id)
    End Function

End Class
