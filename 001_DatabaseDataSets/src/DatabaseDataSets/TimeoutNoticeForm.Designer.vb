Namespace DatabaseDataSets
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeoutNoticeForm
    Inherits TELVORIX.Forms.TELVORIXForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Components IsNot Nothing Then
                Components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Friend Components As System.ComponentModel.IContainer

    Friend WithEvents NoticeLabelControl As System.Windows.Forms.Label
    Friend WithEvents OkButtonControl As System.Windows.Forms.Button
    Private WithEvents TimeoutTimerComponent As System.Windows.Forms.Timer

End Class
End Namespace
