Namespace DatabaseDataSets
Public Class TimeoutNoticeForm

    ''' <summary>
    ''' Other code in the assembly fills these fields; this class itself only closes when OK is
    ''' clicked.
    ''' </summary>
    Friend SecondsLeft As Integer
    Friend NoticeText As String

    Private Sub CmdOK_Click(sender As System.Object, e As System.EventArgs) Handles OkButtonControl.Click
        Me.Close()
    End Sub
End Class
End Namespace
