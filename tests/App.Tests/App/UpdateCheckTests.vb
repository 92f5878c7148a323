Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports DatabaseDataSets

Public Class UpdateCheckTests

    Private Shared Function TempFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Every non-empty progress text is appended to messages, so callers read the latest one with
    ''' Last(); the return value is the check's result code.
    ''' </summary>
    Private Shared Function RunCheck(serviceFolder As String, messages As List(Of String)) As Integer
        Dim reporter As New ProgressReporter()
        AddHandler reporter.ProgressChanged, Sub(s, e) If e.Text <> "" Then messages.Add(e.Text)
        ' As at the start, off the UI thread: the service answers, so no owner form is needed.
        Return Threading.Tasks.Task.Run(Function() UpdateHelper.RunStartupCheck(reporter, Nothing)).Result
    End Function

    <Fact>
    Public Sub StartupCheck_ReportsNewerProgramAndLibraryFromTheService()
        Dim folder As String = TempFolder()
        ' The service stand-in runs as its own program, as beside the real start.
        Dim service As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateService.exe") & """ """ & folder & """ 8746") With {.UseShellExecute = False})
        Try
            Dim waited As Integer = 0
            ' Polls every 250 ms for at most 20 seconds; if the service never answers, the loop
            ' simply ends and the checks run anyway.
            While Not UpdateHelper.IsUrlReachable("http://127.0.0.1:8746/UpdateInfo") AndAlso waited < 20000
                Threading.Thread.Sleep(250)
                waited += 250
            End While
            Dim messages As New List(Of String)
            ' Before any file is written to the folder, the expected result is 0 with the
            ' up-to-date message.
            Assert.Equal(0, RunCheck(folder, messages))
            Assert.Equal("Das Programm ist auf dem neuesten Stand.", messages.Last())

            ' A version of 99.0.0 in version.txt is expected to make the check return -1.
            File.WriteAllText(Path.Combine(folder, "version.txt"), "99.0.0")
            Assert.Equal(-1, RunCheck(folder, messages))
            Assert.Equal("Es gibt eine neuere Programmversion.", messages.Last())

            ' version.txt still holds 99.0.0, so with both files present the expected code is -2.
            File.WriteAllText(Path.Combine(folder, "bib.txt"), "2026.1")
            Assert.Equal(-2, RunCheck(folder, messages))
        Finally
            service.Kill()
            ' Waits for the killed process to exit before the test returns.
            service.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub UpdateState_IsAnErrorWhenTheServiceDoesNotAnswer()
        Dim newProgram As Boolean, newBib As Boolean
        ' No service is started here, so the query is expected to return StatusFailed.
        Assert.Equal(UpdateHelper.StatusFailed, UpdateHelper.QueryNewerVersions(newProgram, newBib))
    End Sub

    <Fact>
    Public Sub ProgressDialog_ShowsPercentAndError()
        Using form As New ProgressForm()
            form.ReporterComponent = New ProgressReporter()
            ' CreateControl creates the form's controls without showing it, so the bar and label
            ' can be read directly.
            form.CreateControl()
            form.ReporterComponent.ReportProgress(40)
            Assert.Equal(40, form.ProgressBarControl.Value)
            ' An error shows as "code: text" in the label and leaves the bar at its last value,
            ' 40.
            form.ReporterComponent.ReportError(8, "Fehler")
            Assert.Equal("8: Fehler", form.StatusLabelControl.Text)
            Assert.Equal(40, form.ProgressBarControl.Value)
        End Using
    End Sub

    <Fact>
    Public Sub TimeoutNotice_CountsDownAndClosesItself()
        Using notice As New TimeoutNoticeForm()
            notice.NoticeText = "Hinweis"
            notice.SecondsLeft = 2
            ' ShowDialog blocks until the form closes itself after two seconds, and the counter
            ' must then read 0.
            notice.ShowDialog()
            Assert.Equal(0, notice.SecondsLeft)
            ' StartsWith, because the label may carry more after the notice text.
            Assert.StartsWith("Hinweis", notice.NoticeLabelControl.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckFile_ComparesTheMd5Hash()
        Dim file As String = Path.Combine(TempFolder(), "bib.db")
        ' Before the file exists the result is StatusNotFound.
        Assert.Equal(UpdateHelper.StatusNotFound, UpdateHelper.CheckFile(file))
        IO.File.WriteAllText(file, "Inhalt")
        ' Each byte is written low nibble first: byte 0x3A gives HexDigits(10) followed by
        ' HexDigits(3).
        Dim hash As String = String.Concat(MD5.Create().ComputeHash(IO.File.ReadAllBytes(file)).Select(Function(b) UpdateHelper.HexDigits(b And 15) & UpdateHelper.HexDigits(b >> 4)))
        Assert.Equal(UpdateHelper.StatusInstalled, UpdateHelper.CheckFile(file, hash))
        ' Without a hash argument an existing file counts as installed.
        Assert.Equal(UpdateHelper.StatusInstalled, UpdateHelper.CheckFile(file))
        ' Dropping the first digit and appending "0" gives a same-length hash that no longer
        ' matches, so the file counts as ready.
        Assert.Equal(UpdateHelper.StatusReady, UpdateHelper.CheckFile(file, hash.Substring(1) & "0"))
    End Sub

End Class
