' Sets up and exposes a vaccination reference library backed by two database files kept under the
' common application data folder. setPfad must run first: it picks the data folder, seeds missing
' database files from the folder it is given, syncs them by version number, builds the two
' connection strings and creates the collections that are needed up front. The remaining
' properties create their collection objects on first access and cache them in BibObjects, using
' ConnectionString for most data and TextConnectionString for the info text groups. The health
' insurer lookups go through KassenData, and the document viewers combine a local cache under
' BasePath with a remote location taken from text entries.
Imports System.IO

<ComClass(elnedorBib.ClassId, elnedorBib.InterfaceId, elnedorBib.EventsId)>
Partial Public Class elnedorBib

    ''' <summary>
    ''' COM identities passed to the ComClass attribute; changing any of them changes the identity
    ''' that registered COM clients bind to.
    ''' </summary>
    Public Const ClassId As String = "aaf9825e-fce6-4731-9747-ee37c59890ab"
    Public Const InterfaceId As String = "dc43b982-7f7c-4319-bb9b-b0245283ec0d"
    Public Const EventsId As String = "75229376-04b4-4d9f-9b3f-0ba127e761b4"

    Friend ConnectionString As String
    ''' <summary>
    ''' BibVersionString splits this number into three parts: value \ 10000, then (value mod 10000)
    ''' \ 100, then the last two digits.
    ''' </summary>
    Friend VersionNumber As Long = 0
    Friend Datum As Date = #1/1/2016#
    Friend DataVersion As Long = 0
    Friend DataRevision As Long = 0
    ''' <summary>
    ''' Set by setPfad to a file under BasePath; getVersionsInfo may overwrite this file with a
    ''' newer copy from the setPfad folder.
    ''' </summary>
    Friend PrimaryDbPath As String
    Friend SecondaryDbPath As String
    Friend TextConnectionString As String
    Friend Connected As Boolean
    Friend Loaded As Boolean = False
    ''' <summary>
    ''' Assigned only in setPfad after the primary database is found; until then it is Nothing and
    ''' every insurer lookup property below would fail.
    ''' </summary>
    Friend KassenData As RecordCache
    Friend OkvLookup As DataRecord
    Friend TravelCountries As BibReiselaender
    ''' <summary>
    ''' Shared, so each call to setPfad on any instance resets the base folder for all instances,
    ''' including the local document caches used by showFachinfo and showPDFinfo.
    ''' </summary>
    Friend Shared BasePath As String = ""

    Public Function setPfad(ByVal spfad As String) As Integer
        ' The first candidate data folder under CommonApplicationData is used only if it already
        ' exists; it is not created here.
        BasePath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), Global.ResourceStrings.GetResourceString(423))
        If Directory.Exists(BasePath) Then
            ' Two subfolders are created on demand inside the existing data folder, so later file
            ' copies into them do not fail on a missing directory.
            If Not Directory.Exists(IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(424))) Then Directory.CreateDirectory(IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(424)))
            If Not Directory.Exists(IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(425))) Then Directory.CreateDirectory(IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(425)))
        Else
            ' Fallback folder when the first one is absent; no subfolders are created for it.
            BasePath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), Global.ResourceStrings.GetResourceString(426))
        End If
        ' Seed file for the primary database, looked up in the folder passed in; zipFn is reused
        ' below for the secondary seed file.
        Dim zipFn = IO.Path.Combine(spfad, Global.ResourceStrings.GetResourceString(427))
        SecondaryDbPath = IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(428))
        PrimaryDbPath = IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(429))
        'Im Programmdatenverzeichnis gleich für alle Nutzer ablegen
        Try
            'Wenn es noch keine Datenbank gibt, halt kopieren
            If Not File.Exists(PrimaryDbPath) Then
                If File.Exists(zipFn) Then
                    ' Existing local databases are never overwritten here; only a missing file is
                    ' seeded from the setPfad folder.
                    File.Copy(zipFn, PrimaryDbPath)
                Else
                    ' The failure is logged and thrown, but the Catch below handles it, so setPfad
                    ' carries on to the File.Exists check instead of propagating the exception.
                    ScheduleHelper.ReservedHook(Global.ResourceStrings.GetResourceString(430) & PrimaryDbPath & Global.ResourceStrings.GetResourceString(431))
                    Throw New System.ApplicationException(Global.ResourceStrings.GetResourceString(430) & PrimaryDbPath & Global.ResourceStrings.GetResourceString(431))
                End If
            End If
            'die zweite Datenbank wie oben kopieren
            zipFn = IO.Path.Combine(spfad, Global.ResourceStrings.GetResourceString(432))
            If Not File.Exists(SecondaryDbPath) Then
                If File.Exists(zipFn) Then
                    File.Copy(zipFn, SecondaryDbPath)
                Else
                    ScheduleHelper.ReservedHook(Global.ResourceStrings.GetResourceString(433))
                    ' When the primary seed is missing, this secondary check never runs because
                    ' the throw above jumps straight to the Catch.
                    Throw New System.ApplicationException(Global.ResourceStrings.GetResourceString(433))
                End If
            End If
        Catch ex As System.Exception
            ' zipFn still names the primary seed file if the failure came from the first block,
            ' and the secondary seed file otherwise.
            ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(434) & zipFn & Global.ResourceStrings.GetResourceString(361) & ex.Message)
        End Try
        ' Both connection strings are built before getVersionsInfo, which may replace the database
        ' files with newer copies; the collections below open the files only after that sync.
        If File.Exists(PrimaryDbPath) Then
            'also Datenbank vorhanden 
            ConnectionString = Global.ResourceStrings.GetResourceString(435) & PrimaryDbPath & Global.ResourceStrings.GetResourceString(436) & ScheduleHelper.XorTransform(Global.ResourceStrings.GetResourceString(437) & Chr(181) & Global.ResourceStrings.GetResourceString(438) & Chr(181) & Global.ResourceStrings.GetResourceString(439) & Chr(181) & Global.ResourceStrings.GetResourceString(440) & Chr(134))
            ' Same transformed suffix as ConnectionString, but pointing at the secondary database;
            ' every BibInfoTxTexte collection uses this string.
            TextConnectionString = Global.ResourceStrings.GetResourceString(435) & SecondaryDbPath & Global.ResourceStrings.GetResourceString(441) & ScheduleHelper.XorTransform(Global.ResourceStrings.GetResourceString(437) & Chr(181) & Global.ResourceStrings.GetResourceString(438) & Chr(181) & Global.ResourceStrings.GetResourceString(439) & Chr(181) & Global.ResourceStrings.GetResourceString(440) & Chr(134))
            'zunächst checken, ob sie aktueller ist als die Laufzeitkopie
            getVersionsInfo(spfad)
        Else
            ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(442))
            ' Returning 0 here leaves BibObjects.Immunisations, KassenData and the connection flag
            ' untouched by this call.
            Return 0
        End If
        'als Suchauftrag Impfung an sich
        BibObjects.Immunisations = New BibImpfungen(ConnectionString)
        'Kassenliste mit IK-Zuordnung
        KassenData = New RecordCache(ConnectionString)
        ' Cleared so that Reiseziele and getReiselaender build a fresh country list against the
        ' new connection.
        TravelCountries = Nothing
        'zur Zuordnung von Wirkstoffen zu Impfstoffen brauchen wir die Impfungen fertig
        BibObjects.VaccinesSecondary = New BibImpfstoffe(ConnectionString, True)
        'Verbindung prüfen
        Connected = ConnectionHelper.CheckConnection("")
        ' Returns 1 only when the database exists and CheckConnection succeeds; a present database
        ' without a connection still returns 0, but the collections are already usable.
        If Connected Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Syncs both databases with copies in folder f, using a version info file there as the record
    ''' of what f holds. For each database the newer side wins: if f has no version, no file, or an
    ''' older version, the local file is pushed out to f, and if f is newer it is pulled in. When
    ''' anything is pushed out, the version info file is rewritten with the current local versions.
    ''' </summary>
    Private Sub getVersionsInfo(ByVal f As String)
        'Datenbank mit versionsinfo holen und gegebenenfalls die neuere aus Alternativverzeichnissen öffnen
        Dim ipfad As String
        Dim remotePfad As String
        Dim versioninfoPath As String
        Dim ipldbrelease As Long = 0
        Dim phpdbrelease As Long = 0
        Dim phpgebuehrrelease As Long = 0
        Dim weitereIplfilses As Boolean = False
        Dim infotext As String
        ipfad = IO.Path.Combine(f, Global.ResourceStrings.GetResourceString(427))
        remotePfad = IO.Path.Combine(f, Global.ResourceStrings.GetResourceString(432))
        versioninfoPath = IO.Path.Combine(f, Global.ResourceStrings.GetResourceString(443))
        ipldbrelease = 0
        ' Without a version info file all three releases stay 0, which forces both local databases
        ' to be pushed out to f below.
        If IO.File.Exists(versioninfoPath) Then
            Dim infoZeilem As String() = Nothing
            Try
                infoZeilem = IO.File.ReadAllLines(versioninfoPath)
                For Each info In infoZeilem
                    If info.StartsWith(Global.ResourceStrings.GetResourceString(444)) Then
                        ' The number is read from a fixed character offset after the matched
                        ' prefix; TryParse sets the variable to 0 when that text is not a number,
                        ' so a bad later line resets an earlier value.
                        Long.TryParse(info.Substring(8), ipldbrelease)
                    ElseIf info.StartsWith(Global.ResourceStrings.GetResourceString(445)) Then
                        Long.TryParse(info.Substring(11), phpdbrelease)
                    ElseIf info.StartsWith(Global.ResourceStrings.GetResourceString(446)) Then
                        Long.TryParse(info.Substring(11), phpgebuehrrelease)
                    End If
                Next
            Catch ex As Exception
                ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(447) & ex.Message)
                ' A read error ends the method early, so neither database is copied in either
                ' direction and the info file is not rewritten.
                Return
            End Try
        End If
        getRemoteVersionsInfo()
        'kopie Nutzerdatenbank kontrolle erstmal von remote auf lokal, sonst umgekehrt
        If ipldbrelease = 0 OrElse Not File.Exists(ipfad) OrElse ipldbrelease < VersionNumber Then
            Try
                File.Copy(PrimaryDbPath, ipfad, True)
                ' Any push out triggers the rewrite of the version info file at the end.
                weitereIplfilses = True
            Catch ex As Exception
                ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(448) & ex.Message)
            End Try
        ElseIf VersionNumber < ipldbrelease Then
            Try
                File.Copy(ipfad, PrimaryDbPath, True)
            Catch ex As Exception
                ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(449) & ex.Message)
            End Try
        End If
        'und die gleiche Kontrolle für die zweite Datenbank
        getRemoteVersionsInfo()
        getLocalVersionsInfo()
        ' The secondary database is compared on two levels: DataVersion first, then DataRevision
        ' when the versions are equal. Example: phpdbrelease 5 equals DataVersion 5 and
        ' phpgebuehrrelease 2 is below DataRevision 3, so the local file is pushed out.
        If phpdbrelease = 0 OrElse Not File.Exists(remotePfad) OrElse phpdbrelease < DataVersion OrElse phpdbrelease = DataVersion And phpgebuehrrelease < DataRevision Then
            Try
                File.Copy(SecondaryDbPath, remotePfad, True)
                weitereIplfilses = True
            Catch ex As Exception
                ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(450) & ex.Message)
            End Try
        ElseIf DataVersion < phpdbrelease OrElse phpdbrelease = DataVersion And phpgebuehrrelease > DataRevision Then
            Try
                File.Copy(remotePfad, SecondaryDbPath, True)
            Catch ex As Exception
                ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(451) & ex.Message)
            End Try
        End If
        getLocalVersionsInfo()
        ' The file holds the values as they stand after the second getLocalVersionsInfo call. It
        ' starts with the same prefix that the parser above looks for.
        If weitereIplfilses Then
            infotext = Global.ResourceStrings.GetResourceString(444) & VersionNumber.ToString & Global.ResourceStrings.GetResourceString(452) & DataVersion.ToString & Global.ResourceStrings.GetResourceString(453) & DataRevision.ToString & Global.ResourceStrings.GetResourceString(343)
            File.WriteAllText(versioninfoPath, infotext)
        End If
    End Sub
    Public Property isconnected() As Boolean
        Get
            Return Connected
        End Get
        Set(ByVal value As Boolean)
            ' Setting True does not force the flag: it re-runs the connection check and stores its
            ' result, while False always clears the flag.
            If value Then
                Connected = ConnectionHelper.CheckConnection("")
            Else
                Connected = False
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns a new object on every read, with nothing cached.
    ''' </summary>
    Public ReadOnly Property NewGNrData() As BibGNRData
        Get
            Return New BibGNRData
        End Get
    End Property
    Public Function newLeistungsdata() As BibLeistungsData
        Return New BibLeistungsData
    End Function
    Public ReadOnly Property Altergruppen() As BibAltergruppen
        Get
            ' Created on the first read and cached in BibObjects; later reads return the same
            ' instance. The properties below follow the same pattern.
            If BibObjects.AgeGroups Is Nothing Then BibObjects.AgeGroups = New BibAltergruppen(ConnectionString)
            Return BibObjects.AgeGroups
        End Get
    End Property
    Public Function getReiselaender(ByVal newLaenderIds As String) As BibReiselaender
        ' Nothing is treated like an empty id list, and each call replaces the cached
        ' TravelCountries with a new list.
        If newLaenderIds Is Nothing Then
            TravelCountries = New BibReiselaender(ConnectionString, "")
        Else
            TravelCountries = New BibReiselaender(ConnectionString, newLaenderIds)
        End If
        Return TravelCountries
    End Function
    Public ReadOnly Property Reiseziele() As IBibReiseziele
        Get
            ' Creates the default country list as a side effect before returning the destinations,
            ' which are cached separately from the countries.
            If TravelCountries Is Nothing Then TravelCountries = New BibReiselaender(ConnectionString, "")
            If BibObjects.TravelDestinations Is Nothing Then BibObjects.TravelDestinations = New BibReiseziele(ConnectionString)
            Return BibObjects.TravelDestinations
        End Get
    End Property
    Public ReadOnly Property Impfstoffe() As BibImpfstoffe
        Get
            If BibObjects.Vaccines Is Nothing Then BibObjects.Vaccines = New BibImpfstoffe(ConnectionString, False)
            Return BibObjects.Vaccines
        End Get
    End Property
    Public ReadOnly Property ImpfstoffeUnbenannt() As BibImpfstoffe
        Get
            ' Normally already set by setPfad, so the lazy creation only matters when setPfad
            ' returned before creating it.
            If BibObjects.VaccinesSecondary Is Nothing Then BibObjects.VaccinesSecondary = New BibImpfstoffe(ConnectionString, True)
            Return BibObjects.VaccinesSecondary
        End Get
    End Property
    ''' <summary>
    ''' Unlike its neighbours this does not create the object on demand; only setPfad assigns it,
    ''' and only after the primary database was found.
    ''' </summary>
    Public ReadOnly Property Impfungen() As BibImpfungen
        Get
            Return BibObjects.Immunisations
        End Get
    End Property
    Public ReadOnly Property Firmen() As BibFirmen
        Get
            If BibObjects.Companies Is Nothing Then BibObjects.Companies = New BibFirmen(ConnectionString)
            Return BibObjects.Companies
        End Get
    End Property
    Public ReadOnly Property Diagnosen() As BibDiagnosen
        Get
            If BibObjects.Diagnoses Is Nothing Then BibObjects.Diagnoses = New BibDiagnosen(ConnectionString)
            Return BibObjects.Diagnoses
        End Get
    End Property
    Public ReadOnly Property ImpfAbstaende() As BibImpfAbstaende
        Get
            If BibObjects.VaccinationIntervals Is Nothing Then BibObjects.VaccinationIntervals = New BibImpfAbstaende(ConnectionString)
            Return BibObjects.VaccinationIntervals
        End Get
    End Property
    Public ReadOnly Property Gefaehrdungen() As BibGefaehrdungen
        Get
            If BibObjects.Risks Is Nothing Then BibObjects.Risks = New BibGefaehrdungen(ConnectionString)
            Return BibObjects.Risks
        End Get
    End Property
    Public ReadOnly Property Warnhinweise() As BibWarnhinweise
        Get
            If BibObjects.Warnings Is Nothing Then BibObjects.Warnings = New BibWarnhinweise(ConnectionString)
            Return BibObjects.Warnings
        End Get
    End Property
    Public ReadOnly Property Impfempfehlungen() As BibImpfempfehlungen
        Get
            If BibObjects.Recommendations Is Nothing Then BibObjects.Recommendations = New BibImpfempfehlungen(ConnectionString)
            Return BibObjects.Recommendations
        End Get
    End Property
    Public ReadOnly Property Notfaelle() As BibIndNotfaelle
        Get
            If BibObjects.Emergencies Is Nothing Then BibObjects.Emergencies = New BibIndNotfaelle(ConnectionString)
            Return BibObjects.Emergencies
        End Get
    End Property
    Public ReadOnly Property Indikationen() As BibIndikationen
        Get
            If BibObjects.Indications Is Nothing Then BibObjects.Indications = New BibIndikationen(ConnectionString)
            Return BibObjects.Indications
        End Get
    End Property
    Public ReadOnly Property IndikationRegeln() As BibIndikationRegeln
        Get
            If BibObjects.IndicationRules Is Nothing Then BibObjects.IndicationRules = New BibIndikationRegeln(ConnectionString)
            Return BibObjects.IndicationRules
        End Get
    End Property
    Public ReadOnly Property ImpfungenRisiko() As BibImpfungenIndRegeln
        Get
            ' The four rule sets each cache their own instance, created with a different integer
            ' argument to the same constructor.
            If BibObjects.ImmunisationRulesA Is Nothing Then BibObjects.ImmunisationRulesA = New BibImpfungenIndRegeln(ConnectionString, 2)
            Return BibObjects.ImmunisationRulesA
        End Get
    End Property
    Public ReadOnly Property ImpfungenBeruf() As BibImpfungenIndRegeln
        Get
            If BibObjects.ImmunisationRulesB Is Nothing Then BibObjects.ImmunisationRulesB = New BibImpfungenIndRegeln(ConnectionString, 8)
            Return BibObjects.ImmunisationRulesB
        End Get
    End Property
    Public ReadOnly Property IndBerufe() As BibIndBerufe
        Get
            If BibObjects.Occupations Is Nothing Then BibObjects.Occupations = New BibIndBerufe(ConnectionString)
            Return BibObjects.Occupations
        End Get
    End Property
    Public ReadOnly Property ImpfungenReisen() As BibImpfungenIndRegeln
        Get
            If BibObjects.ImmunisationRulesC Is Nothing Then BibObjects.ImmunisationRulesC = New BibImpfungenIndRegeln(ConnectionString, 4)
            Return BibObjects.ImmunisationRulesC
        End Get
    End Property
    Public ReadOnly Property ImpfungenPostExpo() As BibImpfungenIndRegeln
        Get
            If BibObjects.ImmunisationRulesD Is Nothing Then BibObjects.ImmunisationRulesD = New BibImpfungenIndRegeln(ConnectionString, 16)
            Return BibObjects.ImmunisationRulesD
        End Get
    End Property
    ''' <summary>
    ''' Returns a new, uncached text group for any group number; the fixed groups below cache theirs
    ''' in BibObjects.
    ''' </summary>
    Public Function factory_create_BibInfoTxTexte(ByVal newGruppe As Integer) As BibInfoTxTexte
        Return New BibInfoTxTexte(TextConnectionString, newGruppe)
    End Function
    Public ReadOnly Property BibTexteAufklaerung() As BibInfoTxTexte
        Get
            If BibObjects.InfoTextsA Is Nothing Then BibObjects.InfoTextsA = New BibInfoTxTexte(TextConnectionString, 0)
            Return BibObjects.InfoTextsA
        End Get
    End Property
    Public ReadOnly Property BibTexteLaenderInfos() As BibInfoTxTexte
        Get
            If BibObjects.InfoTextsB Is Nothing Then BibObjects.InfoTextsB = New BibInfoTxTexte(TextConnectionString, 1)
            Return BibObjects.InfoTextsB
        End Get
    End Property
    Public ReadOnly Property BibTexteFormulare() As BibInfoTxTexte
        Get
            If BibObjects.InfoTextsC Is Nothing Then BibObjects.InfoTextsC = New BibInfoTxTexte(TextConnectionString, 2)
            Return BibObjects.InfoTextsC
        End Get
    End Property
    Public ReadOnly Property BibTexteRecallBrief() As BibInfoTxTexte
        Get
            If BibObjects.InfoTextsD Is Nothing Then BibObjects.InfoTextsD = New BibInfoTxTexte(TextConnectionString, 101)
            Return BibObjects.InfoTextsD
        End Get
    End Property
    Public ReadOnly Property BibTexteRecallMail() As BibInfoTxTexte
        Get
            If BibObjects.InfoTextsE Is Nothing Then BibObjects.InfoTextsE = New BibInfoTxTexte(TextConnectionString, 102)
            Return BibObjects.InfoTextsE
        End Get
    End Property
    Public ReadOnly Property GF_ISOCodes() As String
        Get
            ' The query object is disposed when the Using block ends, after the result has been
            ' turned into a string.
            Using laenderdb As New Queries.CountryQuery(ConnectionString)
                Return laenderdb.GetIsoCodes().ToString
            End Using
        End Get
    End Property
    Public ReadOnly Property GF_Laendernamen() As String
        Get
            Using laenderdb As New Queries.CountryQuery(ConnectionString)
                Return laenderdb.GetCountryNames().ToString
            End Using
        End Get
    End Property
    ''' <summary>
    ''' A GF_Transit of 1 returns the country itself; 2, 3 and 4 return the preceding risk country
    ''' offset by 0, 1000 or 2000; any other value returns 0. Example: transit 3 with risk country
    ''' 42 returns 1042, and with no earlier risk country it returns 1000.
    ''' </summary>
    Public Function need_GF(ByVal land As BibReiseland, ByVal laenderliste As String) As Integer
        Dim gfLand As Integer = 0
        Select Case land.GF_Transit
            Case 1
                Return land.LandId
            Case 2
                gfLand = FindRisikoLand(land.LandId, laenderliste)
            Case 3
                gfLand = FindRisikoLand(land.LandId, laenderliste) + 1000
            Case 4
                gfLand = FindRisikoLand(land.LandId, laenderliste) + 2000
        End Select
        Return gfLand
    End Function
    ''' <summary>
    ''' Walks the list in order and remembers the last country flagged GF_Risiko before the given
    ''' country is reached. If the country is not in the list, the last risk country in the whole
    ''' list is returned; 0 means none was found.
    ''' </summary>
    Private Function FindRisikoLand(ByVal landId As Integer, ByVal laenderliste As String) As Integer
        Dim risikoLand As Integer = 0
        Dim laender As New BibReiselaender(ConnectionString, laenderliste)
        For Each land As BibReiseland In laender
            ' The check comes before the risk test, so the country itself is never returned as its
            ' own risk country.
            If landId = land.LandId Then Exit For
            If land.GF_Risiko Then risikoLand = land.LandId
        Next
        Return risikoLand
    End Function
    Public Function getSSB_Text_EGO(ByVal newBSNR As Integer) As String
        GetSSB(newBSNR)
        ' The result is read from OkvLookup as it stands after GetSSB(newBSNR) has run.
        Return OkvLookup.TextEgo
    End Function

    Public Function OKV_Name(ByVal newBSNR As Integer) As String
        GetSSB(newBSNR)
        Return OkvLookup.OkvName
    End Function
    Public Function Regelschema(id As Integer) As String
        ' Each call opens and disposes its own query object; the two functions below do the same.
        Using vkdb As New Queries.InfoTextQuery(ConnectionString)
            Return vkdb.GetRegelschema(id)
        End Using
    End Function
    Public Function TextSTIKO(id As Integer) As String
        Using vkdb As New Queries.InfoTextQuery(ConnectionString)
            Return vkdb.GetTextSTIKO(id)
        End Using
    End Function
    Public Function VorerkrankungInfo(id As Integer) As String
        Using vkdb As New Queries.InfoTextQuery(ConnectionString)
            Return vkdb.GetVorerkrankungInfo(id)
        End Using
    End Function
    ''' <summary>
    ''' Shows the product info document for a vaccine and returns 1 when it came from the remote
    ''' location, 0 when the local copy or nothing was shown, and 2 when a not-available message was
    ''' displayed. An exception shows its message and returns the value os had at that point.
    ''' </summary>
    Public Function showFachinfo(impfstoffId As Integer) As Integer
        Dim os As Integer = 0
        Dim impfstofffolder As String
        Dim infoParts() As String
        Dim remoteVersionssindex As DateTime
        Dim localVersionssindex As DateTime
        Try
            ' The remote default is later than the local default, so when there is no local file
            ' and no remote date, a connected client always fetches the remote document.
            remoteVersionssindex = #1/1/2020#
            localVersionssindex = #1/1/2010#
            Dim remotePfad As String = getTxText(3, impfstoffId, 0)
            infoParts = remotePfad.Split(";"c)
            ' Local cache file named from the vaccine id under BasePath; its creation time stands
            ' in for the local version.
            impfstofffolder = IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(468) & impfstoffId.ToString(Global.ResourceStrings.GetResourceString(469)) & Global.ResourceStrings.GetResourceString(470))
            If IO.File.Exists(impfstofffolder) Then
                localVersionssindex = IO.File.GetCreationTime(impfstofffolder)
            End If
            If infoParts.Length > 3 AndAlso infoParts(3).Length > 0 Then
                ' A fourth entry part that exists but cannot be parsed as a date falls back to a
                ' third fixed date, still later than the local default.
                If Not Date.TryParse(infoParts(3), remoteVersionssindex) Then remoteVersionssindex = #1/1/2021#
            End If
            'jetzt hat man die remote version als Datum und die local version als Datum, falls sie denn liegt
            If Connected AndAlso Date.Compare(remoteVersionssindex, localVersionssindex) > 0 AndAlso infoParts.Length > 1 Then
                'remotefile neuer als die lokale Datei: aktualisieren und anzeigen
                ConnectionHelper.ShowDocument(infoParts(1), impfstofffolder)
                ' The download branch also needs a second entry part for the remote location;
                ' without it the code falls back to the local file or the message.
                os = 1
            ElseIf IO.File.Exists(impfstofffolder) Then
                ConnectionHelper.ShowDocument(impfstofffolder)
            Else
                If Connected Then
                    ' When connected, the message gets no extra suffix; when offline, an extra
                    ' resource text is appended.
                    remotePfad = ""
                Else
                    remotePfad = Global.ResourceStrings.GetResourceString(471)
                End If
                MsgBox(Global.ResourceStrings.GetResourceString(472) & remotePfad, MsgBoxStyle.Exclamation, Global.ResourceStrings.GetResourceString(473))
                os = 2
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return os
    End Function
    ''' <summary>
    ''' Same result codes as showFachinfo, but the local file, when present, always wins and no
    ''' version comparison decides the branch.
    ''' </summary>
    Public Function showPDFinfo(pdfId As Integer) As Integer
        Dim os As Integer = 0
        Dim filesfolder As String
        Dim infoParts() As String
        Dim remoteVersionssindex As DateTime
        Dim localVersionssindex As DateTime
        Try
            remoteVersionssindex = #1/1/2020#
            localVersionssindex = #1/1/2010#
            Dim remotePfad As String = getTxText(4, pdfId, 0)
            infoParts = remotePfad.Split(";"c)
            ' The local file name comes from the first part of the text entry, not from the id.
            filesfolder = IO.Path.Combine(BasePath, Global.ResourceStrings.GetResourceString(474) & infoParts(0))
            If IO.File.Exists(filesfolder) Then
                localVersionssindex = IO.File.GetCreationTime(filesfolder)
            End If
            If IO.File.Exists(filesfolder) Then
                ConnectionHelper.ShowDocument(filesfolder)
            ElseIf Connected Then
                ' An entry without a second part makes this index fail; the Catch shows the
                ' message, and os stays 0.
                ConnectionHelper.ShowDocument(infoParts(1), filesfolder)
                os = 1
            Else
                MsgBox(Global.ResourceStrings.GetResourceString(475), MsgBoxStyle.Exclamation, Global.ResourceStrings.GetResourceString(473))
                os = 2
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return os
    End Function
    Public ReadOnly Property BibVersion() As Integer
        Get
            ' CInt raises an overflow error if VersionNumber exceeds the Integer range.
            Return CInt(VersionNumber)
        End Get
    End Property
    Public ReadOnly Property BibVersionString() As String
        Get
            Dim versionen As Long
            Dim impfversionen As Long
            Dim versionsAnzeige As New System.Text.StringBuilder
            ' Example: VersionNumber 20315 gives 2, then 315 \ 100 = 3, then 315 - 300 = 15, so
            ' the parts are 2, 3 and 15 joined by the resource separator.
            versionen = VersionNumber \ 10000
            versionsAnzeige.Append(versionen.ToString)
            versionsAnzeige.Append(Global.ResourceStrings.GetResourceString(478))
            impfversionen = VersionNumber - versionen * 10000
            versionen = impfversionen \ 100
            versionsAnzeige.Append(versionen.ToString)
            versionsAnzeige.Append(Global.ResourceStrings.GetResourceString(478))
            impfversionen = impfversionen - versionen * 100
            ' The last part is formatted with a resource format string, while the first two use
            ' plain ToString.
            versionsAnzeige.Append(impfversionen.ToString(Global.ResourceStrings.GetResourceString(479)))
            Return versionsAnzeige.ToString
        End Get
    End Property
    Public Property BibDatum() As Date
        Get
            Return Datum
        End Get
        Set(ByVal value As Date)
            Datum = value
        End Set
    End Property

    Public ReadOnly Property Kassenliste() As Dictionary(Of Integer, String) 'Kassen mit IK-Nummer und Name
        Get
            ' All insurer lookups in this group delegate to KassenData and need setPfad to have
            ' found the primary database first.
            Return KassenData.GetEntries()
        End Get
    End Property
    Public ReadOnly Property IK_Name(ByVal IK_Nr As Integer) As String 'Kassenname
        Get
            ' Takes an IK number, while intern_Name and intern_IK below take an internal number.
            Return KassenData.Layer_LE(IK_Nr)
        End Get
    End Property
    Public ReadOnly Property intern_Name(ByVal Nr As Integer) As String 'Kassenname
        Get
            Return KassenData.GetTextValue(Nr)
        End Get
    End Property
    Public ReadOnly Property intern_IK(ByVal Nr As Integer) As Integer 'Kassennummer
        Get
            Return KassenData.Layer_NR(Nr)
        End Get
    End Property
    Public ReadOnly Property IK_Kennung(ByVal IK_Nr As Integer) As Integer 'TypKennung
        Get
            Return KassenData.GetSecondValue(IK_Nr)
        End Get
    End Property
    ''' <summary>
    ''' Turns an id list into one line per vaccination, each line starting with a resource prefix.
    ''' Ids of 0 or below are skipped, and names come from BibObjects.Immunisations, so setPfad must
    ''' have set it. An empty string, or a list with no positive ids, yields a single fallback line.
    ''' </summary>
    Public Function ImpfungenText(ByVal ImpfungenString As String) As String 'in Rechnungen verbuchte Impfungen als Text
        Dim ImpfungenId As Integer()
        Dim impftext As New System.Text.StringBuilder
        If ImpfungenString.Length > 0 Then
            ImpfungenId = ScheduleHelper.ParseIntList(ImpfungenString)
            For i = 0 To ImpfungenId.Length - 1
                If ImpfungenId(i) > 0 Then
                    impftext.Append(Global.ResourceStrings.GetResourceString(476))
                    impftext.AppendLine(BibObjects.Immunisations(ImpfungenId(i)).Name)
                End If
            Next
        End If
        If impftext.Length = 0 Then impftext.AppendLine(Global.ResourceStrings.GetResourceString(477))
        Return impftext.ToString
    End Function

    Public ReadOnly Property hatListeFaReimporte As Boolean
        Get
            ' Always True; nothing in this class changes it.
            Return True
        End Get
    End Property
End Class
