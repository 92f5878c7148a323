Namespace Interop

    ''' <summary>
    ''' Rückrufobjekt, das einem COM-Aufrufer als ICommandTarget übergeben wird.
    ''' </summary>
    Public MustInherit Class CallBack
        Implements ICommandTarget

        Public Overridable Sub Execute(commandId As Integer) Implements ICommandTarget.Execute
        End Sub

        Public Overridable Sub Execute(commandId As Integer, argument As String) Implements ICommandTarget.Execute
        End Sub

    End Class

End Namespace
