Imports System.IO
Imports System.Security.Cryptography
Imports T.ImpfmodulUpdateService

Namespace DatabaseDataSets

Partial Class UpdateHelper

    ''' <summary>
    ''' Kennung des Hash-Verfahrens (CALG_MD5), die getHashHandle ausgibt und getHash erwartet.
    ''' </summary>
    Friend Const HashAlgorithmMd5 As Integer = &H8003

    Friend Shared Function getHashHandle() As Integer
        Return HashAlgorithmMd5
    End Function

    ''' <summary>
    ''' Vergleicht den MD5-Hash der Datei dir\name mit dem angegebenen Hash.
    ''' </summary>
    ''' <returns>StatusInstalled = gleich (oder kein Hash angegeben); StatusReady = andere Fassung;
    ''' StatusNotFound = keine Datei; StatusFailed = nicht lesbar oder unbekanntes Verfahren</returns>
    Friend Shared Function getHash(handle As Integer, key As String, name As String, hash As String, dir As String, mode As Integer) As Integer
        Dim path As String = IO.Path.Combine(dir, name)
        If Not File.Exists(path) Then Return StatusNotFound
        If handle <> HashAlgorithmMd5 Then Return StatusFailed
        Try
            Dim actual As String
            Using md5 As MD5 = MD5.Create(), stream As FileStream = File.OpenRead(path)
                actual = Bytes2String(md5.ComputeHash(stream))
            End Using
            If String.IsNullOrEmpty(hash) OrElse String.Equals(actual, hash, StringComparison.OrdinalIgnoreCase) Then
                Return StatusInstalled
            End If
            Return StatusReady
        Catch ex As IOException
            Return StatusFailed
        Catch ex As UnauthorizedAccessException
            Return StatusFailed
        End Try
    End Function

    ''' <summary>
    ''' Fragt den Update-Dienst, ob es eine neuere Programmversion (Voll- statt Teilnachladung)
    ''' oder eine neuere Bibliothek gibt.
    ''' </summary>
    ''' <returns>0 = Anfrage erfolgreich; StatusFailed = Dienst hat nicht geantwortet</returns>
    Friend Shared Function QueryNewerVersions(ByRef FullschreiTeilNachladung As Boolean, ByRef BibUpdatenNotwendig As Boolean) As Integer
        Dim local As Version = GetType(UpdateHelper).Assembly.GetName().Version
        Dim programName As String = GetType(UpdateHelper).Assembly.GetName().Name
        Dim bibFile As String = BibDatabaseFile()
        Dim bibDate As Date = If(File.Exists(bibFile), File.GetLastWriteTime(bibFile), Date.MinValue)
        Dim client As New UpdateInfoSoapClient()
        Try
            Dim remote As VersionsInfo1 = client.getVersionInfo(New VersionsInfo With {.Programm = programName, .Version = local.ToString(), .Major = local.Major, .Minor = local.Minor, .Revision = local.Build})
            FullschreiTeilNachladung = New Version(remote.Major, remote.Minor, remote.Revision) > New Version(local.Major, local.Minor, local.Build)
            Dim info As UpdateInfos = client.getUpdateInfo(New AnfrageInfo With {.Programm = programName, .Version = local.ToString(), .VersionBib = bibDate.ToString("yyyyMMddHHmmss")})
            BibUpdatenNotwendig = Not String.IsNullOrEmpty(info.VersionPatch) AndAlso info.PatchDate > bibDate
            client.Close()
            Return 0
        Catch ex As Exception
            client.Abort()
            Return StatusFailed
        End Try
    End Function

    ''' <summary>
    ''' Pfad der Bibliotheksdatenbank laut BibDatabaseConnectionString.
    ''' </summary>
    Private Shared Function BibDatabaseFile() As String
        Dim dataSource As String = New System.Data.SQLite.SQLiteConnectionStringBuilder(My.Settings.Default.BibDatabaseConnectionString).DataSource
        Dim dataDirectory As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
        Return dataSource.Replace("|DataDirectory|", dataDirectory)
    End Function

    ''' <summary>
    ''' GetSystemMetrics in verwalteter Form: abgefragt wird nur SM_REMOTESESSION (4096).
    ''' </summary>
    Friend Shared Function GetSystemMetrics(index As Integer) As Integer
        If index = 4096 AndAlso SystemInformation.TerminalServerSession Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' Update-Prüfung beim Programmstart: meldet Fortschritt und Ergebnis an den Reporter und zeigt
    ''' den Zeitüberschreitungshinweis, wenn der Update-Dienst nicht antwortet.
    ''' </summary>
    ''' <returns>wie GetUpdateState: 0 = aktuell, kleiner 0 = Update bzw. Bibliotheksupdate; StatusNotFound = Dienst nicht erreichbar</returns>
    Friend Shared Function RunStartupCheck(reporter As ProgressReporter, owner As Form) As Integer
        reporter.ReportProgress(10)
        Dim url As String
        Using client As New UpdateInfoSoapClient()
            url = client.Endpoint.Address.Uri.AbsoluteUri
        End Using
        If Not IsUrlReachable(url) Then
            reporter.ReportProgress(100)
            reporter.ReportError(StatusNotFound, "Der Update-Dienst antwortet nicht: " & url)
            owner.Invoke(Sub() ShowTimeoutNotice(owner, "Der Update-Dienst antwortet nicht."))
            Return StatusNotFound
        End If
        reporter.ReportProgress(50)
        ' Voreinstellungen wie in GetUpdateState
        Dim newProgram As Boolean = True
        Dim newBib As Boolean = False
        Dim state As Integer = QueryNewerVersions(newProgram, newBib)
        reporter.ReportProgress(100)
        If state <> 0 Then
            reporter.ReportError(state, "Die Update-Prüfung ist fehlgeschlagen.")
            Return state
        End If
        If newProgram AndAlso newBib Then
            reporter.ReportError(0, "Es gibt eine neuere Programmversion und eine neue Bibliothek.")
        ElseIf newProgram Then
            reporter.ReportError(0, "Es gibt eine neuere Programmversion.")
        ElseIf newBib Then
            reporter.ReportError(0, "Es gibt eine neue Bibliothek.")
        Else
            reporter.ReportError(0, "Das Programm ist auf dem neuesten Stand.")
        End If
        Return If(newBib, -1, 0) - If(newProgram, 1, 0)
    End Function

    Friend Shared Sub ShowTimeoutNotice(owner As Form, text As String)
        Using notice As New TimeoutNoticeForm()
            notice.NoticeText = text
            notice.SecondsLeft = 10
            notice.ShowDialog(owner)
        End Using
    End Sub

End Class

End Namespace
