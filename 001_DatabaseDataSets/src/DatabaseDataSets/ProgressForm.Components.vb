Namespace DatabaseDataSets
Partial Class ProgressForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ProgressBarControl = New System.Windows.Forms.ProgressBar()
        Me.StatusLabelControl = New System.Windows.Forms.Label()
        Me.OkButtonControl = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Location = New System.Drawing.Point(12, 12)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Size = New System.Drawing.Size(360, 23)
        Me.ProgressBarControl.TabIndex = 0
        '
        'StatusLabelControl
        '
        Me.StatusLabelControl.Location = New System.Drawing.Point(12, 45)
        Me.StatusLabelControl.Name = "StatusLabelControl"
        Me.StatusLabelControl.Size = New System.Drawing.Size(360, 40)
        Me.StatusLabelControl.TabIndex = 1
        '
        'OkButtonControl
        '
        Me.OkButtonControl.Location = New System.Drawing.Point(297, 92)
        Me.OkButtonControl.Name = "OkButtonControl"
        Me.OkButtonControl.Size = New System.Drawing.Size(75, 23)
        Me.OkButtonControl.TabIndex = 2
        Me.OkButtonControl.Text = "OK"
        Me.OkButtonControl.UseVisualStyleBackColor = True
        '
        'ProgressForm
        '
        Me.AcceptButton = Me.OkButtonControl
        Me.ClientSize = New System.Drawing.Size(384, 127)
        Me.Controls.Add(Me.OkButtonControl)
        Me.Controls.Add(Me.StatusLabelControl)
        Me.Controls.Add(Me.ProgressBarControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ProgressForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Prozent in den Fortschrittsbalken, Fehlernummer und -text in die Statuszeile.
    ''' </summary>
    Private Sub ReporterComponent_ProgressChanged(sender As Object, e As ProgressEventArgs) Handles ReporterComponent.ProgressChanged
        ' Events can arrive from the startup check's worker task. BeginInvoke reposts this call to
        ' the UI thread, and Return keeps the worker thread away from the controls.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New ProgressReporter.ProgressChangedHandler(AddressOf ReporterComponent_ProgressChanged), sender, e)
            Return
        End If
        ' A pure progress event moves the bar, clamped to its 0–100 range, so 120 shows as 100.
        ' Any other event goes to the label, where code 5 with text "x" reads "5: x".
        If e.ErrorCode = 0 AndAlso String.IsNullOrEmpty(e.Text) Then
            ProgressBarControl.Value = Math.Max(ProgressBarControl.Minimum, Math.Min(ProgressBarControl.Maximum, e.Percent))
        Else
            StatusLabelControl.Text = If(e.ErrorCode = 0, e.Text, e.ErrorCode & ": " & e.Text)
        End If
    End Sub

End Class
End Namespace
