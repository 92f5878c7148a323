Imports System.Text
Imports System.IO

Partial Friend Class UpdateChecker

    ''' <summary>
    ''' Set by checkforupdate before any entry is handled; DecodeString appends them in place of its
    ''' folder tokens.
    ''' </summary>
    Friend _programDirectory As String
    Friend _appDataDirectory As String
    Friend _commonAppDataDirectory As String
    Friend _infoRoot As UpdateKategorien = Nothing
    ''' <summary>
    ''' Inventory that copyFile adds to and updates and that checkforupdate saves at the end.
    ''' </summary>
    Friend _localInfos As LocalInfos
    ''' <summary>
    ''' Message of the last failure, written by checkforupdate and installFile; stays Nothing when
    ''' nothing failed.
    ''' </summary>
    Friend _lastErrorMessage As String

    ''' <summary>
    ''' Each constructor runs the full check at once, so a new instance has already installed, run
    ''' and linked its entries; this overload uses the default list file.
    ''' </summary>
    Public Sub New(ByVal SetupPfad As String, ByVal progname As String, ByVal kategorie As Integer)
        checkforupdate("", SetupPfad, progname, kategorie)
    End Sub

    Public Sub New(ByVal updfile As String, ByVal SetupPfad As String, ByVal progname As String, ByVal kategorie As Integer)
        checkforupdate(updfile, SetupPfad, progname, kategorie)
    End Sub

    Friend ReadOnly Property UpdateKategorien() As UpdateKategorien
        Get
            Return _infoRoot
        End Get
    End Property

    Friend ReadOnly Property LastError() As String
        Get
            Return _lastErrorMessage
        End Get
    End Property

    ''' <summary>
    ''' Defaults to the common (all-users) desktop, start menu and programs folders.
    ''' </summary>
    Private Function DecodeString(ByVal inString As String) As String
        Return DecodeString(inString, False)
    End Function

    ''' <summary>
    ''' Copies text up to the first marker character, then tests the known tokens in turn, skips as
    ''' many characters as the code assumes each token has (6, 6, 7, 9, 11 or 10) and appends the
    ''' matching folder; currentUser picks per-user over common folders. Only the first marker is
    ''' replaced; text after the token, later markers included, is copied as is, and input without a
    ''' marker comes back unchanged.
    ''' </summary>
    Private Function DecodeString(ByVal inString As String, ByVal currentUser As Boolean) As String

        Dim intPos As Integer = 0
        Dim tmpStr As New StringBuilder
        While intPos < inString.Length AndAlso inString.Substring(intPos, 1) <> Global.U.T(27)
            tmpStr.Append(inString.Substring(intPos, 1))
            intPos += 1
        End While
        If intPos < inString.Length AndAlso inString.Substring(intPos, 1) = Global.U.T(27) Then
            If inString.Substring(intPos).StartsWith(Global.U.T(28)) Then
                intPos += 6
                tmpStr.Append(_appDataDirectory)
            ElseIf inString.Substring(intPos).StartsWith(Global.U.T(29)) Then
                intPos += 6
                tmpStr.Append(_commonAppDataDirectory)
            ElseIf inString.Substring(intPos).StartsWith(Global.U.T(30)) Then
                intPos += 7
                tmpStr.Append(_programDirectory)
            ElseIf inString.Substring(intPos).StartsWith(Global.U.T(31)) Then
                intPos += 9
                If currentUser Then
                    tmpStr.Append(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
                Else
                    tmpStr.Append(Environment.GetFolderPath(Environment.SpecialFolder.CommonDesktopDirectory))
                End If

            ElseIf inString.Substring(intPos).StartsWith(Global.U.T(32)) Then
                intPos += 11
                If currentUser Then
                    tmpStr.Append(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu))
                Else
                    tmpStr.Append(Environment.GetFolderPath(Environment.SpecialFolder.CommonStartMenu))
                End If
            ElseIf inString.Substring(intPos).StartsWith(Global.U.T(33)) Then
                intPos += 10
                If currentUser Then
                    tmpStr.Append(Environment.GetFolderPath(Environment.SpecialFolder.Programs))
                Else
                    tmpStr.Append(Environment.GetFolderPath(Environment.SpecialFolder.CommonPrograms))
                End If
            Else
                ' An unknown token is dropped up to and including its closing character; with no
                ' closing character intPos ends past the end, so nothing more is appended.
                While intPos < inString.Length AndAlso inString.Substring(intPos, 1) <> Global.U.T(34)
                    intPos += 1
                End While
                intPos += 1
            End If
        End If
        If intPos < inString.Length Then
            tmpStr.Append(inString.Substring(intPos))
        End If
        Return tmpStr.ToString
    End Function

    ''' <summary>
    ''' A negative result gives an empty path, except for one code that raises
    ''' PlatformNotSupportedException; the managed SHGetFolderPath returns a negative code when the
    ''' folder has no path and 0 after appending it.
    ''' </summary>
    Private Function GetSpecialFolderPath(ByVal csidl As Integer) As String

        Dim lngRet As Integer
        Dim strPath As New StringBuilder(260)

        lngRet = NativeMethods.SHGetFolderPath(IntPtr.Zero, csidl, IntPtr.Zero, 0, strPath)
        If lngRet < 0 Then
            Select Case lngRet
                Case &H80131539 : Throw New System.PlatformNotSupportedException()
                Case Else : Return String.Empty
            End Select
        End If
        Return strPath.ToString

    End Function

    ''' <summary>
    ''' Three cases: a known record with a newer entry (or preconfigured) is replaced when its
    ''' version lies between minVersion and maxVersion, maxVersion 0 meaning no upper bound; a known
    ''' record otherwise only has a missing file restored; an unknown file is installed and
    ''' recorded. Recorded 3 with entry 5 and minVersion 2: maxVersion 0 installs, maxVersion 2
    ''' skips and leaves the record as it is.
    ''' </summary>
    Private Sub copyFile(ByVal lf As LocalInfo, ByVal vf As UpdateInfo, ByVal dat() As Byte, ByVal preconfigured As Boolean)
        Dim dld As Boolean = False
        If lf IsNot Nothing Then
            If (vf.Version > lf.Version OrElse preconfigured) Then
                If (vf.maxVersion = 0 OrElse lf.Version <= vf.maxVersion) AndAlso lf.Version >= vf.minVersion Then
                    ' When the destination moved (compared case-insensitively), the old copy at
                    ' the recorded folder is removed before the new one is written.
                    If (lf.path.ToLower <> DecodeString(vf.Destination).ToLower) Then
                        File.Delete(System.IO.Path.Combine(lf.path, lf.filename))
                    End If
                    If Not Directory.Exists(DecodeString(vf.Destination)) Then
                        Directory.CreateDirectory(DecodeString(vf.Destination))
                    End If
                    If installFile(vf, DecodeString(vf.Destination), dat) = 0 Then
                        dld = True

                    End If
                End If
            Else
                ' On success the record takes the entry's values, including a version that may be
                ' lower than the recorded one.
                If (Not File.Exists(System.IO.Path.Combine(DecodeString(vf.Destination), vf.filename))) Then
                    If installFile(vf, DecodeString(vf.Destination), dat) = 0 Then
                        dld = True
                    End If
                End If
            End If

        Else
            If Not Directory.Exists(DecodeString(vf.Destination)) Then
                Directory.CreateDirectory(DecodeString(vf.Destination))
            End If

            ' The record is added only after a successful write, so a failed install leaves no
            ' trace in the inventory.
            If installFile(vf, DecodeString(vf.Destination), dat) = 0 Then
                dld = True
                lf = New LocalInfo
                lf.filename = vf.filename.ToLower
                _localInfos.Add(lf)
            End If
        End If
        ' The path is stored decoded, which is what the folder comparison above checks against on
        ' later runs.
        If (dld) Then
            With lf
                .Id = vf.Id
                .path = DecodeString(vf.Destination)
                .Version = vf.Version
                .Size = vf.Size
                .Datum = vf.FileDatum
                .MD5Hash = vf.MD5hash
            End With

        End If
    End Sub

    ''' <summary>
    ''' Writes the file to its decoded Destination, or to the temp folder when that is empty, runs
    ''' it and waits; returns its exit code, or -1 when vf is Nothing, the write fails or anything
    ''' throws, the exception being swallowed.
    ''' </summary>
    Private Function copytoTemp(ByVal vf As UpdateInfo, ByVal dat() As Byte) As Integer
        Dim result As Integer = -1
        Try
            If vf IsNot Nothing Then
                Dim destination As String = DecodeString(vf.Destination)
                If destination.Length = 0 Then
                    destination = System.IO.Path.GetTempPath()
                End If
                If Not Directory.Exists(destination) Then
                    Directory.CreateDirectory(destination)
                End If
                If installFile(vf, destination, dat) = 0 Then
                    result = ProcessRunner.RunAndWait(System.IO.Path.Combine(destination, vf.filename))
                End If
            End If
        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns 0, and deletes the file at the recorded path, only for a known record whose version
    ''' lies within minVersion and maxVersion (0 = no upper bound); recorded 4 with minVersion 5
    ''' gives -1 and keeps the file. For an unknown file it deletes the copy at the destination yet
    ''' returns -1, since there is no record to remove.
    ''' </summary>
    Private Function downloadfile(ByVal lf As LocalInfo, ByVal vf As UpdateInfo) As Integer
        Try
            If lf IsNot Nothing Then
                If vf.maxVersion = 0 OrElse lf.Version <= vf.maxVersion Then
                    If lf.Version < vf.minVersion Then
                        Return -1
                    Else
                        If File.Exists(System.IO.Path.Combine(lf.path, lf.filename)) Then
                            File.Delete(System.IO.Path.Combine(lf.path, lf.filename))
                        End If
                        Return 0
                    End If
                End If
            Else
                Dim fullfilename As String = System.IO.Path.Combine(DecodeString(vf.Destination), vf.filename)
                If (File.Exists(fullfilename)) Then
                    File.Delete(fullfilename)
                End If

            End If
        Catch ex As Exception

        End Try
        Return -1
    End Function

    ''' <summary>
    ''' The folder must already exist; callers create it. A timestamp failure is ignored, so the
    ''' file still counts as installed; a write failure records its message and gives -1.
    ''' </summary>
    Private Function installFile(ByVal vf As UpdateInfo, ByVal sameDestination As String, ByVal dat() As Byte) As Integer


        Try
            If (File.Exists(System.IO.Path.Combine(sameDestination, vf.filename))) Then
                File.Delete(System.IO.Path.Combine(sameDestination, vf.filename))
            End If
            Using fss As New System.IO.FileStream(System.IO.Path.Combine(sameDestination, vf.filename), IO.FileMode.Create)
                fss.Write(dat, 0, dat.Length)
                fss.Close()
            End Using

            Try
                Dim fi As System.IO.FileInfo = New System.IO.FileInfo(System.IO.Path.Combine(sameDestination, vf.filename))
                fi.LastWriteTime = vf.FileDatum
                fi.LastAccessTime = vf.FileDatum
                fi.CreationTime = vf.FileDatum
            Catch ex As Exception

            End Try

        Catch ex As Exception
            _lastErrorMessage = ex.Message
            Return -1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Tries the common location first and the per-user one only when that did not succeed. For
    ''' removals the first pass never sets lnkCreated, so the shortcut is deleted from both places.
    ''' The shell object is created outside the Try, so its failure goes to checkforupdate's
    ''' per-entry catch.
    ''' </summary>
    Private Sub createLink(ByVal vf As UpdateInfo)
        Dim lnkCreated As Boolean = False
        Dim shrc As Guid = New Guid(Global.U.T(36))

        Dim shr As IWshRuntimeLibrary.WshShell = CType(Activator.CreateInstance(System.Type.GetTypeFromCLSID(shrc)), IWshRuntimeLibrary.WshShell)

        lnkCreated = False
        Try
            Dim lnkdest As String = DecodeString(vf.Link.destination, False)
            lnkdest = checkpath(lnkdest)
            Dim fnlnkname As String = System.IO.Path.Combine(lnkdest, vf.Link.Name + Global.U.T(37))
            If (vf.remove) Then
                Try
                    If (File.Exists(fnlnkname)) Then File.Delete(fnlnkname)
                Catch ex As Exception

                End Try
            Else
                Dim sclnk As IWshRuntimeLibrary.IWshShortcut = CType(shr.CreateShortcut(fnlnkname), IWshRuntimeLibrary.IWshShortcut)
                sclnk.Description = vf.Link.Kommentar
                ' The shortcut points at the file under the decoded Destination whether or not
                ' that file was installed.
                sclnk.TargetPath = System.IO.Path.Combine(DecodeString(vf.Destination), vf.filename)
                sclnk.Save()
                lnkCreated = True
            End If
        Catch ex As Exception
            lnkCreated = False
        End Try
        If Not lnkCreated Then
            Try
                Dim lnkdest As String = DecodeString(vf.Link.destination, True)
                lnkdest = checkpath(lnkdest)
                Dim fnlnkname As String = System.IO.Path.Combine(lnkdest, vf.Link.Name + Global.U.T(37))
                If (vf.remove) Then
                    Try
                        If (File.Exists(fnlnkname)) Then File.Delete(fnlnkname)
                        lnkCreated = True
                    Catch ex As Exception

                    End Try
                Else
                    Dim sclnk As IWshRuntimeLibrary.IWshShortcut = CType(shr.CreateShortcut(fnlnkname), IWshRuntimeLibrary.IWshShortcut)
                    sclnk.Description = vf.Link.Kommentar
                    sclnk.TargetPath = System.IO.Path.Combine(DecodeString(vf.Destination), vf.filename)
                    sclnk.Save()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the folder, creating it if needed, or an empty string when it cannot be created.
    ''' </summary>
    Private Function checkpath(ByVal p As String) As String
        If (Directory.Exists(p)) Then Return p
        Try
            Directory.CreateDirectory(p)
            Return p
        Catch ex As Exception
        End Try
        Return String.Empty
    End Function

    Friend Enum PathFlags As Integer
        None = 0
        Flag1 = 1
        Flag2 = 2
        Flag4 = 4
        Flag8 = 8
        Flag16 = 16
        Flag32 = 32
        Flag64 = 64
        Flag128 = 128
        Flag256 = 256
    End Enum
End Class


<ComClass(update.ClassId, update.InterfaceId, update.EventsId)> _
Partial Public Class update

    ''' <summary>
    ''' Fixed COM identities of the class; COM clients find it by these, so changing them breaks
    ''' existing registrations.
    ''' </summary>
    Public Const ClassId As String = "fb1de850-ac78-4e03-98e0-7e578ac41e56"
    Public Const InterfaceId As String = "13cf463d-bc72-4aa2-b8a8-4f49bb652e68"
    Public Const EventsId As String = "1183cab0-e0b1-4618-ba4f-32ea60c5e1f3"

    Friend _updater As UpdateChecker = Nothing
    ''' <summary>
    ''' Empty before the first call; afterwards the LastError of the latest check.
    ''' </summary>
    Friend _lastErrorMessageText As String = String.Empty

    ''' <summary>
    ''' COM creation needs a public parameterless constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes an empty file name so the list defaults to progname.xml.
    ''' </summary>
    Public Function checkforUpdate(ByVal SetupPfad As String, ByVal progname As String, ByVal kategorie As Integer) As Integer
        Return checkforUpdate("", SetupPfad, progname, kategorie)
    End Function

    Public ReadOnly Property lastErrorMsg() As String
        Get
            Return _lastErrorMessageText
        End Get
    End Property

End Class
