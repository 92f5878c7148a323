Imports System.Data.SQLite

''' <summary>
''' Loading part of RecordCache: reads the health-insurance list (table Kassen: IK, Nr, Kennung,
''' Name) through ConnectionString. Each call opens its own connection and closes it again.
''' </summary>
Partial Friend Class RecordCache

    Private Const SelectColumns As String = "SELECT IK, Nr, Kennung, Name FROM Kassen"

    ''' <summary>
    ''' Loads the record whose IK is key. Without such a record the values are 0 and "".
    ''' </summary>
    Friend Sub LoadRecord(ByVal key As Long)
        ReadRecord(SelectColumns & " WHERE IK = @value", key)
        CurrentKey = key
    End Sub

    ''' <summary>
    ''' Loads the record whose Nr is value. Without such a record CurrentKey is 0.
    ''' </summary>
    Friend Sub LoadRecordByValue(ByVal value As Long)
        ReadRecord(SelectColumns & " WHERE Nr = @value", value)
        FirstValue = value
    End Sub

    Private Sub ReadRecord(ByVal sql As String, ByVal value As Long)
        CurrentKey = 0
        FirstValue = 0
        SecondValue = 0
        TextValue = String.Empty
        Using cn As New SQLiteConnection(ConnectionString)
            cn.Open()
            Using cmd As New SQLiteCommand(sql, cn)
                cmd.Parameters.AddWithValue("@value", value)
                Using rd As SQLiteDataReader = cmd.ExecuteReader()
                    If rd.Read() Then
                        CurrentKey = rd.GetInt64(0)
                        FirstValue = rd.GetInt64(1)
                        SecondValue = rd.GetInt64(2)
                        TextValue = rd.GetString(3)
                    End If
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' All health insurances, IK number to name, in the order of their names.
    ''' </summary>
    Friend Function GetEntries() As Dictionary(Of Integer, String)
        Dim entries As New Dictionary(Of Integer, String)
        Using cn As New SQLiteConnection(ConnectionString)
            cn.Open()
            Using cmd As New SQLiteCommand(SelectColumns & " ORDER BY Name", cn)
                Using rd As SQLiteDataReader = cmd.ExecuteReader()
                    While rd.Read()
                        entries.Add(CInt(rd.GetInt64(0)), rd.GetString(3))
                    End While
                End Using
            End Using
        End Using
        Return entries
    End Function
End Class
