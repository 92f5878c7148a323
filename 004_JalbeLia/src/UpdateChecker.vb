Imports System.IO

''' <summary>The loaded update entries grouped by <see cref="UpdateInfo.UpdateCategory"/>.</summary>
<System.Runtime.InteropServices.ComVisible(False)> Public Class UpdateKategorien
    Inherits Dictionary(Of Int32, UpdateInfos)

    ''' <summary>
    ''' Groups the entries by category in the order infos lists them, creating each category's list
    ''' the first time it appears; with categories 1, 2, 1 key 1 holds the first and third entry and
    ''' key 2 the second.
    ''' </summary>
    Friend Sub New(ByVal infos As UpdateInfos)
        For Each vf As UpdateInfo In infos
            If Not ContainsKey(vf.UpdateCategory) Then Add(vf.UpdateCategory, New UpdateInfos)
            Item(vf.UpdateCategory).Add(vf)
        Next
    End Sub
End Class

Partial Friend Class UpdateChecker

    ''' <summary>
    ''' The managed SHGetFolderPath casts these to Environment.SpecialFolder, where &amp;H1A is
    ''' ApplicationData (26) and &amp;H23 is CommonApplicationData (35).
    ''' </summary>
    Private Const CSIDL_APPDATA As Integer = &H1A
    Private Const CSIDL_COMMON_APPDATA As Integer = &H23

    Private Sub checkforupdate(ByVal updfile As String, ByVal SetupPfad As String, ByVal progname As String, ByVal kategorie As Integer)
        Try
            ' The three folders are set first because DecodeString, used by every copy, run and
            ' link step, appends them.
            _programDirectory = AppDomain.CurrentDomain.BaseDirectory
            _appDataDirectory = System.IO.Path.Combine(GetSpecialFolderPath(CSIDL_APPDATA), progname)
            _commonAppDataDirectory = System.IO.Path.Combine(GetSpecialFolderPath(CSIDL_COMMON_APPDATA), progname)

            ' Per-user inventory of installed files; without it every entry counts as not yet
            ' installed.
            Dim localFile As String = System.IO.Path.Combine(_appDataDirectory, "LocalInfos.xml")
            If File.Exists(localFile) Then
                _localInfos = LocalInfos.Load(localFile)
            Else
                _localInfos = New LocalInfos
            End If

            ' With progname Demo and no updfile the list is read from SetupPfad\Demo.xml.
            If String.IsNullOrEmpty(updfile) Then updfile = progname & ".xml"
            Dim infos As UpdateInfos = UpdateInfos.LoadFromFile(System.IO.Path.Combine(SetupPfad, updfile))
            infos.Sort()
            ' Sorting before grouping keeps each category's list in sorted order, which is the
            ' order its entries are handled in.
            _infoRoot = New UpdateKategorien(infos)

            If _infoRoot.ContainsKey(kategorie) Then
                For Each vf As UpdateInfo In _infoRoot(kategorie)
                    Try
                        Dim lf As LocalInfo = Nothing
                        ' Match by Id first, then by lower-cased file name, the form in which
                        ' copyFile records names.
                        If Not String.IsNullOrEmpty(vf.Id) Then lf = _localInfos.FindById(vf.Id)
                        If lf Is Nothing Then lf = _localInfos.FindByFileName(vf.filename.ToLower)
                        ' remove wins over execute and doCopy; downloadfile returns 0 only for a
                        ' known record, so Remove never gets Nothing.
                        If vf.remove Then
                            If downloadfile(lf, vf) = 0 Then _localInfos.Remove(lf)
                        ElseIf vf.execute OrElse vf.doCopy Then
                            Dim dat() As Byte = File.ReadAllBytes(System.IO.Path.Combine(SetupPfad, vf.filename))
                            If vf.execute Then
                                copytoTemp(vf, dat)
                            Else
                                copyFile(lf, vf, dat, False)
                            End If
                        End If
                        If vf.Link IsNot Nothing Then createLink(vf)
                    Catch ex As Exception
                        ' A failing entry does not stop the others; only the last message
                        ' survives, and any message makes checkforUpdate return -1.
                        _lastErrorMessage = ex.Message
                    End Try
                Next
            End If

            Directory.CreateDirectory(_appDataDirectory)
            _localInfos.Save(localFile)
        Catch ex As Exception
            _lastErrorMessage = ex.Message
        End Try
    End Sub

End Class

Partial Public Class update

    ''' <summary>
    ''' The whole check runs synchronously inside the UpdateChecker constructor; 0 means no message
    ''' was recorded, -1 means some step failed, and the message stays readable through
    ''' lastErrorMsg.
    ''' </summary>
    Public Function checkforUpdate(ByVal updfile As String, ByVal SetupPfad As String, ByVal progname As String, ByVal kategorie As Integer) As Integer
        _updater = New UpdateChecker(updfile, SetupPfad, progname, kategorie)
        _lastErrorMessageText = _updater.LastError
        If String.IsNullOrEmpty(_lastErrorMessageText) Then Return 0
        Return -1
    End Function

End Class
