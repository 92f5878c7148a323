' Caches one record at a time for lookups against ConnectionString. Layer_MK, GetSecondValue and
' Layer_LE call LoadRecord only when the requested key differs from CurrentKey, then return
' FirstValue, SecondValue or TextValue. GetTextValue and Layer_NR compare against FirstValue
' instead, call LoadRecordByValue, and return TextValue, or CurrentKey as an Integer. CurrentKey
' and FirstValue both start at 0, so a first request for 0 returns default field values without
' loading anything.
Partial Friend Class RecordCache
    Friend CurrentKey As Long = 0
    Friend FirstValue As Long
    Friend SecondValue As Long
    Friend TextValue As String
    Friend ConnectionString As String = String.Empty

#Region "Werte übergeben und zurückgeben"
    Public Sub New(ByVal cn As String)
        ConnectionString = cn
    End Sub

    Public ReadOnly Property Layer_MK(ByVal layer As Long) As Long
        Get
            If CurrentKey <> layer Then Me.LoadRecord(layer)
            Return FirstValue
        End Get
    End Property

    Public Function GetSecondValue(ByVal layer As Long) As Long
        If CurrentKey <> layer Then Me.LoadRecord(layer)
        Return SecondValue
    End Function

    Public ReadOnly Property Layer_LE(ByVal layer As Long) As String
        Get
            If CurrentKey <> layer Then Me.LoadRecord(layer)
            Return TextValue
        End Get
    End Property

    Public Function GetTextValue(ByVal layer As Long) As String
        If FirstValue <> layer Then Me.LoadRecordByValue(layer)
        Return TextValue
    End Function

    Public ReadOnly Property Layer_NR(ByVal layer As Long) As Integer
        Get
            If FirstValue <> layer Then Me.LoadRecordByValue(layer)
            Return CInt(CurrentKey)
        End Get
    End Property

#End Region
End Class
