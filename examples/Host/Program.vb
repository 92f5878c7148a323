' Example host: creates the libraries' COM classes by ProgId, as a COM host program does, and calls their entry
' points with the arguments of its command line. Usage: Host update <setupdir> <progname> <category>
Module Program

    Function Main(ByVal args() As String) As Integer
        Dim verb As String = If(args.Length > 0, args(0), "")
        Select Case verb
            Case "update"
                If args.Length <> 4 Then Exit Select
                Dim upd As Object = CreateObject("JalbeLia.update")
                Dim result As Integer = upd.checkforUpdate(args(1), args(2), CInt(args(3)))
                Console.WriteLine("result: " & result)
                Console.WriteLine("lastErrorMsg: " & upd.lastErrorMsg)
                Return result
        End Select
        Console.Error.WriteLine("usage: Host update <setupdir> <progname> <category>")
        Return 2
    End Function

End Module
