Imports System.Text

Namespace Global

    ''' <summary>Accessor of the program's hidden string table. The table is not part of the sources, so every
    ''' index gives "" (as an empty table does).</summary>
    Friend NotInheritable Class U
        Friend Shared Function T(ByVal n As Integer) As String
            Return ""
        End Function
    End Class

End Namespace

''' <summary>SHGetFolderPath in managed code: the CSIDL values are those of Environment.SpecialFolder.</summary>
Friend NotInheritable Class NativeMethods
    Friend Shared Function SHGetFolderPath(ByVal hwndOwner As IntPtr, ByVal nFolder As Integer, ByVal hToken As IntPtr, ByVal dwFlags As Integer, ByVal pszPath As StringBuilder) As Integer
        Dim folder As String = Environment.GetFolderPath(CType(nFolder, Environment.SpecialFolder))
        If folder.Length = 0 Then Return &H80004005
        pszPath.Append(folder)
        Return 0
    End Function
End Class

''' <summary>Runs a written file and returns its exit code.</summary>
Friend NotInheritable Class ProcessRunner
    Friend Shared Function RunAndWait(ByVal path As String) As Integer
        Using p As Process = Process.Start(New ProcessStartInfo(path) With {.UseShellExecute = False})
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function
End Class
