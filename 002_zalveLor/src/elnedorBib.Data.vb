Partial Public Class elnedorBib

    ''' <summary>
    ''' Reads the release (VersionNumber) and its date (Datum) from the primary database. A failure
    ''' is logged and leaves both as they were.
    ''' </summary>
    Private Sub getRemoteVersionsInfo()
        Try
            Using dbV As New Queries.TableQuery(ConnectionString)
                For Each row As BibDataset.VersionRow In dbV.Fill(New BibDataset.VersionenDataTable).Rows
                    VersionNumber = row.Key
                    Datum = row.RecordedAt
                Next
            End Using
        Catch ex As Exception
            ScheduleHelper.WriteLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the release (DataVersion) and revision (DataRevision) from the secondary database.
    ''' A failure is logged and leaves both as they were.
    ''' </summary>
    Private Sub getLocalVersionsInfo()
        Try
            Using adp As New Data.EntriesTableAdapter
                adp.Connection.ConnectionString = TextConnectionString
                Dim versionen As New TextDataset.SampleTable
                adp.Adapter.SelectCommand = New System.Data.SQLite.SQLiteCommand("SELECT * FROM [" & versionen.TableName & "]", adp.Connection)
                adp.Adapter.Fill(versionen)
                For Each row As TextDataset.SampleRow In versionen.Rows
                    DataVersion = row.Number
                    DataRevision = CLng(row.Value)
                Next
            End Using
        Catch ex As Exception
            ScheduleHelper.WriteLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads into OkvLookup the record of the regional association that the first two digits of
    ''' the nine-digit BSNR name.
    ''' </summary>
    Private Sub GetSSB(ByVal bsnr As Integer)
        OkvLookup = New DataRecord
        Using dbS As New Queries.TableQuery(ConnectionString)
            Dim t As New BibDataset.BibTable05
            For Each row As BibDataset.RecordRow In dbS.Fill(t, t.ColumnKey, bsnr \ 10000000).Rows
                OkvLookup.Title = row.Name
                OkvLookup.MinAge = CInt(row.First)
                OkvLookup.MaxAge = CInt(row.Second)
                OkvLookup.Quantity = CInt(row.Third)
                OkvLookup.Details = row.Notes
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The text of the entry with sequence number lfdNr and art in group gruppe of the text
    ''' database, "" if there is none.
    ''' </summary>
    Private Function getTxText(ByVal gruppe As Integer, ByVal lfdNr As Integer, ByVal art As Integer) As String
        Using itx As New Data.RecordTableAdapter(TextConnectionString)
            For Each u As TextDataset.EntryRow In itx.GetDataByGruppe(gruppe)
                If u.LfdNr = lfdNr AndAlso u.ArtId = art Then Return Queries.TableQuery.TextOf(u(8))
            Next
        End Using
        Return String.Empty
    End Function
End Class
