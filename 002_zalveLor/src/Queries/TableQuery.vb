Imports System.Data.SQLite

Namespace Queries
    ''' <summary>
    ''' One SQLite connection for the life of a query object. Fill reads the rows of a typed table
    ''' of BibDataset or TextDataset by the table's own TableName and column names; the filter
    ''' values go in as parameters.
    ''' </summary>
    Friend Class TableQuery
        Implements IDisposable

        Friend Connection As SQLiteConnection

        Friend Sub New(ByVal cn As String)
            Connection = New SQLiteConnection(cn)
        End Sub

        ''' <summary>
        ''' filter holds pairs of column and value; all pairs must match.
        ''' </summary>
        Friend Function Fill(Of T As DataTable)(ByVal table As T, ByVal ParamArray filter() As Object) As T
            Dim sql As New System.Text.StringBuilder
            sql.Append("SELECT * FROM [").Append(table.TableName).Append("]")
            Using cmd As New SQLiteCommand(Connection)
                For i As Integer = 0 To filter.Length - 2 Step 2
                    sql.Append(If(i = 0, " WHERE [", " AND ["))
                    sql.Append(CType(filter(i), DataColumn).ColumnName).Append("] = @p").Append(i)
                    cmd.Parameters.AddWithValue("@p" & i, filter(i + 1))
                Next
                cmd.CommandText = sql.ToString
                Using da As New SQLiteDataAdapter(cmd)
                    da.Fill(table)
                End Using
            End Using
            Return table
        End Function

        ''' <summary>
        ''' A field of a row read by position, with DBNull as 0, "" or False.
        ''' </summary>
        Friend Shared Function IntOf(ByVal value As Object) As Integer
            If IsDBNull(value) Then Return 0
            Return CInt(value)
        End Function
        Friend Shared Function TextOf(ByVal value As Object) As String
            If IsDBNull(value) Then Return String.Empty
            Return CStr(value)
        End Function
        Friend Shared Function FlagOf(ByVal value As Object) As Boolean
            If IsDBNull(value) Then Return False
            Return CBool(value)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub
    End Class
End Namespace
