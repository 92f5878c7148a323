''' <summary>
''' Runs the table adapter for the Data table against a new database file in an empty temp folder.
''' It inserts one row, reads back the SID the database gave it, then updates and deletes that row.
''' Update and Delete take the SID plus the row's original values, and one original that differs
''' from the stored row makes the call change nothing.
''' </summary>
Public Class DataTests

    <Fact>
    Public Sub Adapter_InsertsUpdatesAndDeletesOnANewDatabaseFile()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' Set before the first adapter call, so the database file checked below is created in this
        ' new folder.
        AppDomain.CurrentDomain.SetData("DataDirectory", dir)
        Using adapter As New Global.App.TableAdapters.DataTableAdapter()
            Assert.Equal(1, adapter.Insert(7, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "neu", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            Assert.True(File.Exists(Path.Combine(dir, "elnedorDBusr.db")))
            ' Opened by hand so the raw SQLite commands below can run on the adapter's own
            ' connection.
            adapter.Connection.Open()
            Dim sid As Integer = CInt(New Global.System.Data.SQLite.SQLiteCommand("SELECT SID FROM Data", adapter.Connection).ExecuteScalar())
            ' Update with the wrong original values changes nothing; with the right ones, one row.
            Assert.Equal(0, adapter.Update(8, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "geändert", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing,
                                           sid, 7, 1, Nothing, 4, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "neu", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            ' Arguments are the 21 new values, the SID, then the 21 originals. The fourth original
            ' is now 3, as stored, so one row changes.
            Assert.Equal(1, adapter.Update(8, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "geändert", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing,
                                           sid, 7, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "neu", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            ' The originals here are the values after the update, with 8 and "geändert".
            Assert.Equal(1, adapter.Delete(sid, 8, 1, Nothing, 3, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 2, "geändert", Nothing, Nothing, "Text", Nothing, "A", Nothing, Nothing, Nothing))
            ' SQLite returns COUNT(*) as a 64-bit integer, hence CLng and 0L.
            Assert.Equal(0L, CLng(New Global.System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM Data", adapter.Connection).ExecuteScalar()))
        End Using
    End Sub

End Class
