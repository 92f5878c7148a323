Namespace DatabaseDataSets
Partial Class TimeoutNoticeForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Components = New System.ComponentModel.Container()
        Me.NoticeLabelControl = New System.Windows.Forms.Label()
        Me.OkButtonControl = New System.Windows.Forms.Button()
        Me.TimeoutTimerComponent = New System.Windows.Forms.Timer(Me.Components)
        Me.SuspendLayout()
        '
        'NoticeLabelControl
        '
        Me.NoticeLabelControl.Location = New System.Drawing.Point(12, 12)
        Me.NoticeLabelControl.Name = "NoticeLabelControl"
        Me.NoticeLabelControl.Size = New System.Drawing.Size(360, 60)
        Me.NoticeLabelControl.TabIndex = 0
        '
        'OkButtonControl
        '
        Me.OkButtonControl.Location = New System.Drawing.Point(297, 80)
        Me.OkButtonControl.Name = "OkButtonControl"
        Me.OkButtonControl.Size = New System.Drawing.Size(75, 23)
        Me.OkButtonControl.TabIndex = 1
        Me.OkButtonControl.Text = "OK"
        Me.OkButtonControl.UseVisualStyleBackColor = True
        '
        'TimeoutTimerComponent
        '
        Me.TimeoutTimerComponent.Interval = 1000
        '
        'TimeoutNoticeForm
        '
        Me.AcceptButton = Me.OkButtonControl
        Me.ClientSize = New System.Drawing.Size(384, 115)
        Me.Controls.Add(Me.OkButtonControl)
        Me.Controls.Add(Me.NoticeLabelControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "TimeoutNoticeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Update"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Shows the starting count before the first tick; the timer's 1000 ms interval then ticks once
    ''' a second.
    ''' </summary>
    Private Sub TimeoutNoticeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowSecondsLeft()
        TimeoutTimerComponent.Start()
    End Sub

    ''' <summary>
    ''' Zählt SecondsLeft herunter und schließt den Hinweis bei 0.
    ''' </summary>
    Private Sub TimeoutTimerComponent_Tick(sender As Object, e As EventArgs) Handles TimeoutTimerComponent.Tick
        SecondsLeft -= 1
        ShowSecondsLeft()
        ' Using <= also closes the notice when SecondsLeft starts at 0 or below. Starting from 10,
        ' it closes after the tenth tick.
        If SecondsLeft <= 0 Then
            TimeoutTimerComponent.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub ShowSecondsLeft()
        ' The count appears on its own line under NoticeText, e.g. "(7 s)".
        NoticeLabelControl.Text = NoticeText & Environment.NewLine & "(" & SecondsLeft & " s)"
    End Sub

End Class
End Namespace
