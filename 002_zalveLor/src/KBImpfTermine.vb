' Collects vaccination appointments for one vaccine, at most one per calendar day, kept in date
' order and exposed to COM through IKBImpfTermine. Add takes the vaccine ID from the first
' accepted record and inserts each record under a date key. The indexer and both enumerators then
' read the same sorted list, by key, by position or in sequence.
Imports System.Runtime.InteropServices
Imports System.Text

<ComDefaultInterface(GetType(IKBImpfTermine)),
      ComSourceInterfaces(GetType(IKBImpfTerminEvents)),
      System.Runtime.InteropServices.Guid("9136ADD1-B0B1-45D3-B7F5-747ACE3A4939"),
       System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)>
<ComVisible(True)>
Public Class KBImpfTermine

  Implements IKBImpfTermine

  Public Const ClassId As String = "9136ADD1-B0B1-45D3-B7F5-747ACE3A4939"
  Public Const InterfaceId As String = "2F5F3C6F-4D10-4E83-AC0E-12E74D8CF0A1"
  Public Const EventsId As String = "5EE1DAE3-7CE4-411A-8B3B-8FC1A399E9B3"


  ''' <summary>
  ''' The key is "tt" plus the date as yyyyMMdd, so 5 March 2021 gives "tt20210305". This allows one
  ''' entry per day: Add logs a second entry of the same day and gives Nothing back. The values run
  ''' in date order.
  ''' </summary>
  Friend _entries As SortedList(Of String, KBImpfTermin)
  ''' <summary>
  ''' Zero means no vaccine ID has been taken yet; Add sets it from the first record whose ImpfID is
  ''' below 100.
  ''' </summary>
  Friend _monoImpfId As Integer



  Public Sub New()
    _entries = New SortedList(Of String, KBImpfTermin)
  End Sub


  Public Property MonoImpfId() As Integer Implements IKBImpfTermine.MonoImpfId
    Get
      Return _monoImpfId
    End Get
    Set(Value As Integer)
      _monoImpfId = Value
    End Set
  End Property

  Public Function Add(ByVal newImpftermin As KBImpfTermin) As KBImpfTermin Implements IKBImpfTermine.Add

    ' ImpfID is checked only while MonoImpfId is 0: with ImpfID 7 the value becomes 7 and the
    ' record goes on, while with 250 the record is refused. Once the value is set, later records
    ' are added whatever their ImpfID.
    If Me._monoImpfId = 0 Then
      If newImpftermin.ImpfID < 100 Then
        Me._monoImpfId = newImpftermin.ImpfID
      Else
        Return Nothing
      End If
    End If


    Dim key As String = ""
    Try

      key = "tt" & Format(newImpftermin.impfDatum, "yyyyMMdd")
      _entries.Add(key, newImpftermin)
    Catch ex As Exception
      Dim myError = New StringBuilder()
      myError.AppendLine("Key """ & key & """ exists in SortedList")
      myError.AppendLine("Can not add Imfpfterminen: " & newImpftermin.ToString())
      For Each item As KBImpfTermin In _entries.Values
        myError.AppendLine(item.ToString)
      Next
      ScheduleHelper.WriteLog(myError.ToString)
      Return Nothing
    End Try
    Return newImpftermin
  End Function

  Public ReadOnly Property Count() As Integer Implements IKBImpfTermine.Count
    Get
      Return _entries.Count
    End Get

  End Property

  Public Function GetEnumerator() As System.Collections.IEnumerator Implements IKBImpfTermine.GetEnumerator
    Return Me._entries.Values.GetEnumerator
  End Function

  Default Public ReadOnly Property Item(ByVal key As Object) As KBImpfTermin
    Get
      Try
        Dim t = key.GetType
        If t Is GetType(String) Then
          ' Lower-casing lets "TT20210305" find "tt20210305", because the stored keys are already
          ' lower case; a missing key throws and ends in Nothing.
          Return _entries(key.ToString.ToLower)
        ElseIf t Is GetType(Integer) OrElse t Is GetType(Short) Then
          ' An Integer or Short key is a zero-based position in date order; a position out of
          ' range returns Nothing, as does any other key type.
          Return _entries.Values(CInt(key))
        End If
      Catch ex As Exception
      End Try
      Return Nothing
    End Get
  End Property

  Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    ' Returns the same date-ordered enumeration as GetEnumerator, for callers that use the plain
    ' IEnumerable interface.
    Return Me._entries.Values.GetEnumerator
  End Function


  Public Sub Sort() Implements IKBImpfTermine.Sort

  End Sub
End Class
