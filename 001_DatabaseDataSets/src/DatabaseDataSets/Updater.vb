Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports TELVORIX.Forms
Imports System.Security.AccessControl

Namespace DatabaseDataSets

''' <summary>
''' Both report methods raise ProgressChanged synchronously on the calling thread with a new
''' ProgressEventArgs each time, so a handler that updates controls runs on whichever thread
''' reported.
''' </summary>
Public Class ProgressReporter
    Inherits Interop.CallBack

    Public Event ProgressChanged As ProgressChangedHandler

    ''' <summary>
    ''' Goes through the two-argument constructor, which forces Percent to 0, so listeners recognise
    ''' an error report by its ErrorCode and Text.
    ''' </summary>
    Public Sub ReportError(nr As Integer, text As String)
        RaiseEvent ProgressChanged(Me, New ProgressEventArgs(nr, text))
    End Sub

    ''' <summary>
    ''' Goes through the one-argument constructor, which sets ErrorCode to 0 next to the given
    ''' percent.
    ''' </summary>
    Public Sub ReportProgress(percent As Integer)
        RaiseEvent ProgressChanged(Me, New ProgressEventArgs(percent))
    End Sub

    Public Delegate Sub ProgressChangedHandler(sender As Object, e As ProgressEventArgs)

End Class

''' <summary>
''' Rückgabeinformation von Prozentzahl oder Statustext
''' </summary>
Public Class ProgressEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' These fields are Friend, so code in this assembly can change them directly and bypass the
    ''' public properties.
    ''' </summary>
    Friend PercentValue As Integer
    Friend ErrorCodeValue As Integer
    Friend MessageValue As String

    Sub New(perc As Integer)
        PercentValue = perc
        ErrorCodeValue = 0
        Me.Text = ""
    End Sub

    Sub New(errno As Integer, msg As String)
        PercentValue = 0
        ErrorCodeValue = errno
        Me.Text = msg
    End Sub

    Public Property Percent As Integer
        Get
            Return PercentValue
        End Get
        Set(value As Integer)
            PercentValue = value
        End Set
    End Property

    Public Property ErrorCode As Integer
        Get
            Return ErrorCodeValue
        End Get
        Set(value As Integer)
            ErrorCodeValue = value
        End Set
    End Property

    Public Property Text As String
        Get
            Return MessageValue
        End Get
        Set(value As String)
            MessageValue = value
        End Set
    End Property
End Class


Class HelpDisplay
    ''' <summary>
    ''' Thin wrappers over Help.ShowHelp: the first opens the given topic through
    ''' HelpNavigator.Topic, and the second opens the help file without a topic.
    ''' </summary>
    Friend Shared Sub ShowHelp(ctr As Control, topic As String)
        System.Windows.Forms.Help.ShowHelp(ctr, "", HelpNavigator.Topic, topic)
    End Sub
    Friend Shared Sub ShowHelp(ctr As Control)
        System.Windows.Forms.Help.ShowHelp(ctr, "")
    End Sub

End Class

Partial Class UpdateHelper
    Friend Const ConfigValue As String = "ENCODED_SECRET_PLACEHOLDER"

    ''' <summary>
    ''' Results from CheckFile: it produces StatusNotFound itself when the file is missing, and
    ''' otherwise it returns getHash's result unchanged.
    ''' </summary>
    Friend Const StatusReady As Integer = 1
    Friend Const StatusNotFound As Integer = 2
    Friend Const StatusInstalled As Integer = 3
    Friend Const StatusSkipped As Integer = 5
    Friend Const StatusFailed As Integer = 8
    Friend Const CustomFlag As Integer = 32
    Friend Const ShellPathDesktop As Integer = 26
    Friend Const ShellPathPrograms As Integer = 27
    Friend Const ShellPathStartup As Integer = 28
    Friend Const ShellPathFonts As Integer = 29
    Friend Const ShellPathTemplates As Integer = 30
    Friend Const ShellPathSendTo As Integer = 31
    Friend Const ShellPathRecent As Integer = 11

    ''' <summary>
    ''' Synchronisationsobjekt für den Zwischenspeicher.
    ''' </summary>
    Friend Shared ReadOnly [SyncLock] As Object = New Object()

    ''' <summary>
    ''' Letztes Ergebnis von IsWinCe
    ''' </summary>
    Friend Shared WinCeStateCache As Integer = -1

    ''' <summary>
    ''' Shared mutable strings. EncodedArgument goes through XorText before ReplaceAndRestart
    ''' appends it to the command line.
    ''' </summary>
    Friend Shared CommandPrefix As String = ""
    Friend Shared CommandSuffix As String = ""
    Friend Shared EncodedArgument As String = ""

    ''' <summary>
    ''' The nibble alphabet for Bytes2String is not in ascending order, so its output differs from
    ''' ordinary hex: index 0 yields "8" and index 10 yields "C".
    ''' </summary>
    Friend Shared HexDigits As Char() = New Char() {"8"c, "9"c, "B"c, "A"c, "3"c, "7"c, "E"c, "1"c, "F"c, "2"c, "C"c, "0"c, "D"c, "5"c, "4"c, "6"c}

    Friend Shared Function CheckFile(fileName As String) As Integer
        Return CheckFile(fileName, String.Empty)
    End Function

    Friend Shared Function CheckFile(fileName As String, ByVal hash As String) As Integer
        Dim fileinfo As FileInfo = New FileInfo(fileName)
        Dim result As Integer
        ' The handle is fetched before the existence check, so getHashHandle runs even when the
        ' file is absent.
        Dim handle As Integer = getHashHandle()

        If fileinfo.Exists Then
            ' getHash receives the file name and its directory separately rather than one full
            ' path.
            result = getHash(handle, "", fileinfo.Name, hash, fileinfo.DirectoryName, 1)
        Else
            ' No File ( we need to download ).
            result = StatusNotFound
        End If

        Return result
    End Function

    ''' <summary>
    ''' Prüft, ob Programmversion komplett aktualisiert wurde
    ''' </summary>
    ''' <returns>0 = Ok; kleiner 0 = Update bzw. Bibliotheksupdate erforderlich</returns>
    Friend Shared Function GetUpdateState() As Integer
        ' Voreinstellung
        Dim FullschreiTeilNachladung As Boolean = True
        Dim BibUpdatenNotwendig As Boolean = False
        Dim res As Integer

        Try
            ' Worked cases when QueryNewerVersions returns 0: only the library flag set gives -1,
            ' only the first flag set gives -1, both set gives -1 then -2, and neither gives 0. A
            ' nonzero return passes through unchanged, and any exception maps to -1.
            res = QueryNewerVersions(FullschreiTeilNachladung, BibUpdatenNotwendig)
            If res = 0 Then
                If BibUpdatenNotwendig Then
                    res = -1
                End If
                If FullschreiTeilNachladung Then
                    res -= 1
                End If
            End If

        Catch ex As Exception
            res = -1
        End Try
        Return res
    End Function

    ''' <summary>
    ''' A URL counts as reachable when GetResponse completes without throwing. The request uses the
    ''' default proxy and the current user's credentials, and the response is closed at once to free
    ''' the connection. Any exception, including an HTTP error status thrown by HttpWebRequest,
    ''' yields False.
    ''' </summary>
    Friend Shared Function IsUrlReachable(url As String) As Boolean
        Dim result As Boolean
        Dim request As System.Net.WebRequest
        Dim response As System.Net.WebResponse
        Try
            request = System.Net.WebRequest.Create(url)
            With request
                .Proxy = System.Net.WebRequest.DefaultWebProxy
                .Credentials = System.Net.CredentialCache.DefaultCredentials
            End With
            response = request.GetResponse()
            response.Close()
            result = True
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The method acts only when the updater file exists and its ProductVersion matches. It then
    ''' renames targetFile and runs the updater hidden, waiting with no time limit because Timeout
    ''' is -1.
    ''' </summary>
    Friend Shared Sub ReplaceAndRestart(targetFile As String)
        Dim exitResult As Long
        Dim updaterPath As String = Application.StartupPath & ""
        If File.Exists(updaterPath) Then
            Dim updaterInfo As FileInfo
            Dim versionInfo As FileVersionInfo
            Try
                updaterInfo = New FileInfo(updaterPath)
                versionInfo = FileVersionInfo.GetVersionInfo(updaterPath)
                If versionInfo.ProductVersion = "" Then
                    If File.Exists(targetFile & "") Then
                        ' The old destination is removed first because File.Move throws when the
                        ' destination already exists.
                        File.Delete(targetFile & "")
                    End If
                    File.Move(targetFile, targetFile & "")
                    ' InStr returns a 1-based position, so a value above 0 means the text was
                    ' found, and CompareMethod.Text ignores case. The two branches differ only in
                    ' the text passed through XorText.
                    If InStr(targetFile.ToLower(), "", CompareMethod.Text) > 0 Then
                        exitResult = Shell(updaterPath & "" & targetFile & "" & targetFile & XorText(EncodedArgument), AppWinStyle.Hide, True, -1)
                    Else
                        exitResult = Shell(updaterPath & "" & targetFile & "" & targetFile & XorText(""), AppWinStyle.Hide, True, -1)
                    End If
                End If
            Catch ex As Exception
                ' Throw without an argument keeps the original stack trace, so callers must handle
                ' failures from delete, move and Shell themselves.
                Throw
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each character code is XORed with 87, so applying XorText twice returns the input. A Nothing
    ''' argument throws inside the Try and is swallowed, which gives an empty string; a failure
    ''' midway returns the characters converted so far.
    ''' </summary>
    Friend Shared Function XorText(text As String) As String
        Dim sb As StringBuilder = New StringBuilder(50)
        Dim i As Integer
        Try
            For i = 0 To text.Length - 1
                sb.Append(Chr(Asc(text.Substring(i, 1)) Xor 87))
            Next
        Catch ex As Exception
        End Try
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Translates an byte array into an string.
    ''' </summary>
    ''' <param name="buff">byte array to convert</param>
    ''' <returns>string containing converted bytearray</returns>
    Private Shared Function Bytes2String(buff As Byte()) As String
        ' Each byte writes its low nibble before its high nibble, so the output is twice the input
        ' length. For example, byte 33 (0x21) has low nibble 1, giving "9", and high nibble 2,
        ' giving "B", so it becomes "9B".
        Dim sb As StringBuilder = New StringBuilder()
        For i As Integer = 0 To buff.Length - 1
            Dim b As Integer = buff(i)
            sb.Append(HexDigits(b And 15))
            sb.Append(HexDigits(b >> 4))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Double-checked locking: the unlocked read skips the lock once a value is cached, and the
    ''' second check inside the lock stops two threads from both computing it. A cache value of -1
    ''' means unknown, 1 means true and 0 means false; on any platform other than Windows CE the
    ''' result is False.
    ''' </summary>
    Public Shared ReadOnly Property IsWinCe As Boolean
        Get
            If WinCeStateCache = -1 Then
                SyncLock [SyncLock]
                    If WinCeStateCache = -1 Then
                        If Environment.OSVersion.Platform = PlatformID.WinCE Then
                            Dim state As Integer
                            If GetSystemMetrics(4096) = 0 Then
                                state = 0
                            Else
                                state = 1
                            End If
                            WinCeStateCache = state
                        Else
                            WinCeStateCache = 0
                        End If
                    End If
                End SyncLock
            End If
            Return WinCeStateCache = 1
        End Get
    End Property


End Class

End Namespace
