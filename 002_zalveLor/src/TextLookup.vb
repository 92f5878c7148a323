''' <summary>
''' Maps an integer index to a message text through a single shared, read-only property. Callers use
''' TextLookup.GetMessage(n) without creating an instance. The class keeps no state, so its calls
''' can come in any order, and being Friend it is reachable only from within its own assembly.
''' </summary>
Friend Class TextLookup

    ''' <summary>
    ''' Each index returns a string and none raises an exception; indexes outside 1 to 13 go to Case
    ''' Else.
    ''' </summary>
    Public Shared ReadOnly Property GetMessage(ByVal index As Integer) As String
        Get
            Select Case index
                Case 1
                    Return ""
                Case 2
                    Return ""
                Case 3
                    Return ""
                Case 4
                    Return ""
                Case 5
                    Return ""
                Case 6
                    Return ""
                Case 7
                    Return ""
                Case 8
                    Return ""
                Case 9
                    Return ""
                Case 10
                    Return ""
                Case 11
                    Return ""
                Case 12
                    Return ""
                Case 13
                    Return ""
                Case Else
                    Return ""
            End Select
        End Get
    End Property

End Class
