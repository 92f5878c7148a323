Imports System.Data
Imports DatabaseDataSets

Public Class DataTests

    <Fact>
    Public Sub Adapter_InsertsUpdatesAndDeletesOnANewDatabaseFile()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Using adapter As New Global.App.TableAdapters.DataTableAdapter()
            Assert.Equal(1, adapter.Insert(7, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "neu", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            Assert.True(File.Exists(Path.Combine(dir, "elnedorDBusr.db")))
            adapter.Connection.Open()
            Dim sid As Integer = CInt(New Global.System.Data.SQLite.SQLiteCommand("SELECT SID FROM Data", adapter.Connection).ExecuteScalar())
            ' Update with the wrong original values changes nothing; with the right ones, one row.
            Assert.Equal(0, adapter.Update(8, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "geändert", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing,
                                           sid, 7, 1, Nothing, 4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "neu", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            Assert.Equal(1, adapter.Update(8, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "geändert", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing,
                                           sid, 7, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "neu", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            Assert.Equal(1, adapter.Delete(sid, 8, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "geändert", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            Assert.Equal(0L, CLng(New Global.System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM Data", adapter.Connection).ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub TypedDataSets_FindRowsAndKeepTheirConstraints()
        Dim library As New LibraryDataSet()
        library.Books.AddBookRow(1, "Titel", "Autor", Nothing)
        Assert.Equal("Titel", library.Books.FindById(1).Title)
        Assert.Throws(Of ConstraintException)(Sub() library.Books.AddBookRow(1, "Zweiter", "Autor", Nothing))

        Dim users As New UserDataSet()
        Dim role = users.Role.AddRoleRow("R1", 1, 2, 3)
        Assert.Same(role, users.Role.FindByRoleId(-1))
        Assert.Throws(Of ArgumentException)(Sub() users.Role.AddRoleRow("ZU-LANGER-CODE", 1, 2, 3))
    End Sub

    <Fact>
    Public Sub Settings_ReadTheirOwnKeys()
        Assert.Contains("elnedorDBusr", Global.My.Settings.Default.UsrDatabaseConnectionString)
        Assert.Contains("ElnedorDBBIB", Global.My.Settings.Default.BibDatabaseConnectionString)
        Assert.Contains("ipldata2", Global.My.Settings.Default.IpldataDatabaseConnectionString)
    End Sub

End Class
