Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Hauptfenster ist der Fortschrittsdialog der Update-Prüfung, die beim Anzeigen startet.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Dim form As New Global.DatabaseDataSets.ProgressForm()
            form.ReporterComponent = New Global.DatabaseDataSets.ProgressReporter()
            AddHandler form.Shown, Sub() System.Threading.Tasks.Task.Run(Function() Global.DatabaseDataSets.UpdateHelper.RunStartupCheck(form.ReporterComponent, form))
            Me.MainForm = form
        End Sub

    End Class

End Namespace
