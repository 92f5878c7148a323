Imports System.Xml.Serialization
Imports JalbeLiaLib = JalbeLia

' Part 004: the COM class update, as a host calls it, installing from a setup folder made in the test.
Public Class JalbeLiaUpdateTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance per test, so each test gets its own root with setup and dest
    ''' folders, removed in Dispose.
    ''' </summary>
    Private ReadOnly _root As String = Path.Combine(Path.GetTempPath(), "jl" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' A unique program name keeps the description file and the per-user LocalInfos.xml apart from
    ''' other runs.
    ''' </summary>
    Private ReadOnly _prog As String = "JalbeLiaTest" & Guid.NewGuid().ToString("N")

    Private ReadOnly Property Dest As String
        Get
            Return Path.Combine(_root, "dest")
        End Get
    End Property

    Private ReadOnly Property LocalFile As String
        Get
            ' The record of installed files lives under the user's application data in a folder
            ' named after the program, outside _root, so Dispose removes that folder separately.
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), _prog, "LocalInfos.xml")
        End Get
    End Property

    Private Function Entry(ByVal name As String, ByVal version As Integer, ByVal category As Integer, Optional ByVal remove As Boolean = False) As JalbeLiaLib.UpdateInfo
        ' Every entry targets Dest and uses its name as both Id and filename; a removal entry sets
        ' remove and clears doCopy.
        Return New JalbeLiaLib.UpdateInfo With {.Id = name, .filename = name, .Version = version, .UpdateCategory = category,
                                                .Destination = Dest, .doCopy = Not remove, .remove = remove}
    End Function

    ' Writes the setup folder (description <progname>.xml and the entries' files) and runs update category 1.
    Private Function Run(ByVal content As String, ByVal ParamArray entries() As JalbeLiaLib.UpdateInfo) As Integer
        Dim setup As String = Path.Combine(_root, "setup")
        Directory.CreateDirectory(setup)
        Dim infos As New JalbeLiaLib.UpdateInfos
        For Each e As JalbeLiaLib.UpdateInfo In entries
            ' Every entry's file gets the same content, so the content shows which run put a file
            ' in place.
            File.WriteAllText(Path.Combine(setup, e.filename), content)
            infos.Add(e)
        Next
        Using w As New StreamWriter(Path.Combine(setup, _prog & ".xml"))
            ' The description is the serialized UpdateInfos list, stored beside the files it lists
            ' under the program's name.
            Call New XmlSerializer(GetType(JalbeLiaLib.UpdateInfos)).Serialize(w, infos)
        End Using
        ' Only category 1 is requested, so entries of other categories stay in the setup folder.
        Return New JalbeLiaLib.update().checkforUpdate(setup, _prog, 1)
    End Function

    ''' <summary>
    ''' Reads back the LocalInfos list the update wrote, so tests can check what it recorded.
    ''' </summary>
    Private Function Local() As JalbeLiaLib.LocalInfos
        Using r As New StreamReader(LocalFile)
            Return DirectCast(New XmlSerializer(GetType(JalbeLiaLib.LocalInfos)).Deserialize(r), JalbeLiaLib.LocalInfos)
        End Using
    End Function

    <Fact>
    Public Sub Install_CopiesTheCategorysFilesAndRecordsThem()
        Assert.Equal(0, Run("v1", Entry("a.txt", 1, 1), Entry("b.txt", 1, 2)))
        Assert.Equal("v1", File.ReadAllText(Path.Combine(Dest, "a.txt")))
        ' b.txt has category 2 and is neither copied nor recorded; Single() fails if more than one
        ' record exists.
        Assert.False(File.Exists(Path.Combine(Dest, "b.txt")))
        Dim lf As JalbeLiaLib.LocalInfo = Local().Single()
        ' Version is turned into text so all three fields fit one string-array comparison.
        Assert.Equal({"a.txt", Dest, "1"}, {lf.filename, lf.path, CStr(lf.Version)})
    End Sub

    <Fact>
    Public Sub Replace_HigherVersionOverwritesTheInstalledFile()
        Run("v1", Entry("a.txt", 1, 1))
        ' Version 2 against the recorded 1 overwrites the file with the new content and updates
        ' the record.
        Assert.Equal(0, Run("v2", Entry("a.txt", 2, 1)))
        Assert.Equal("v2", File.ReadAllText(Path.Combine(Dest, "a.txt")))
        Assert.Equal(2, Local().Single().Version)
    End Sub

    <Fact>
    Public Sub LocalInfo_SavedVersionIsReadBack_SameVersionLeavesTheFile()
        Run("v1", Entry("a.txt", 1, 1))
        ' The installed copy is changed by hand; the rerun with the same version must leave it,
        ' which shows the recorded version was read back.
        File.WriteAllText(Path.Combine(Dest, "a.txt"), "local")
        Assert.Equal(0, Run("v1 again", Entry("a.txt", 1, 1)))
        Assert.Equal("local", File.ReadAllText(Path.Combine(Dest, "a.txt")))
    End Sub

    <Fact>
    Public Sub Remove_DeletesTheFileAndItsRecord()
        Run("v1", Entry("a.txt", 1, 1))
        ' A remove entry for the installed name deletes the file from Dest and empties the record
        ' list; its content plays no part.
        Assert.Equal(0, Run("", Entry("a.txt", 1, 1, remove:=True)))
        Assert.False(File.Exists(Path.Combine(Dest, "a.txt")))
        Assert.Empty(Local())
    End Sub

    <Fact>
    Public Sub MissingSetupFolder_GivesNonZeroResultAndMessage()
        Dim upd As New JalbeLiaLib.update()
        ' With no setup folder the call returns non-zero and fills lastErrorMsg rather than
        ' throwing.
        Assert.NotEqual(0, upd.checkforUpdate(Path.Combine(_root, "none"), _prog, 1))
        Assert.NotEmpty(upd.lastErrorMsg)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both deletes are recursive because the folders hold files.
        If Directory.Exists(_root) Then Directory.Delete(_root, True)
        If Directory.Exists(Path.GetDirectoryName(LocalFile)) Then Directory.Delete(Path.GetDirectoryName(LocalFile), True)
    End Sub
End Class
