' Example host: creates the libraries' COM classes by ProgId, as a COM host program does, and calls their entry
' points with the arguments of its command line. Usage: Host update <setupdir> <progname> <category> | Host bib <folder>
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
            Case "bib"
                If args.Length <> 2 Then Exit Select
                ' The library's log falls back to message boxes; this host answers each one with OK.
                Dim closer As New System.Threading.Thread(AddressOf CloseMessageBoxes) With {.IsBackground = True}
                closer.Start()
                Dim bib As Object = CreateObject("zalveLor.elnedorBib")
                Dim result As Integer = bib.setPfad(args(1))
                Console.WriteLine("result: " & result)
                Console.WriteLine("BibVersion: " & bib.BibVersion)
                Console.WriteLine("BibVersionString: " & bib.BibVersionString)
                For Each name As String In {"Impfungen", "Altergruppen", "Impfstoffe", "Diagnosen", "Gefaehrdungen", "Reiseziele"}
                    Try
                        Dim list As Object = CallByName(bib, name, CallType.Get)
                        Console.WriteLine(name & ": " & If(list Is Nothing, "(none)", CStr(list.Count)))
                    Catch ex As Exception
                        Console.WriteLine(name & ": " & ex.GetBaseException().Message)
                    End Try
                Next
                Return result
        End Select
        Console.Error.WriteLine("usage: Host update <setupdir> <progname> <category> | Host bib <folder>")
        Return 2
    End Function

    Sub CloseMessageBoxes()
        Do
            System.Threading.Thread.Sleep(200)
            For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                Console.WriteLine("message box: " & f.Text)
                f.BeginInvoke(New Action(AddressOf f.Close))
            Next
        Loop
    End Sub

End Module
