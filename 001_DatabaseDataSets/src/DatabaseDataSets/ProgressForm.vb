Namespace DatabaseDataSets
Public Class ProgressForm

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses on this form can bind to the reporter's
    ''' ProgressChanged event.
    ''' </summary>
    Public WithEvents ReporterComponent As ProgressReporter


    Private Sub CmdOK_Click(sender As System.Object, e As System.EventArgs) Handles OkButtonControl.Click
        Close()
    End Sub
End Class
End Namespace
