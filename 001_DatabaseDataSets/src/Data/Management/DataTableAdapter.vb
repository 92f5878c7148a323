Imports System.Data.SQLite

Namespace Data.Management
    Partial Friend Class DataTableAdapter

        Private Sub InitConnection()
            ' Reuses App.TableAdapters.DataTableAdapter.OpenDatabase, so Data.sql also runs
            ' against this connection first.
            Me.ConnectionField = Global.App.TableAdapters.DataTableAdapter.OpenDatabase(Global.My.Settings.Default.UsrDatabaseConnectionString)
        End Sub

        Private Sub InitCommandCollection()
            ' Shares DataColumns, so both adapters select the same columns in the same order.
            Me.CommandsField = New SQLiteCommand() {New SQLiteCommand("SELECT SID, " & String.Join(", ", Global.App.TableAdapters.DataTableAdapter.DataColumns) & " FROM Data", Me.Connection)}
        End Sub

    End Class
End Namespace
