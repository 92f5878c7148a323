' Loads all rules from IndRegelnQuery.AlleRegeln at construction into a SortedList keyed by each
' rule's Id formatted with tIndex. The rules are then served read-only by key, by Id or by
' enumeration. Enumeration follows the string order of those keys, not the order of the query
' rows.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Collections.Generic

<ClassInterface(ClassInterfaceType.None), ComSourceInterfaces(GetType(IBibIndikationRegelnEvents)), Guid(BibIndikationRegeln.ClassId), ComDefaultInterface(GetType(IBibIndikationRegeln)), ComVisible(True)> _
Public Class BibIndikationRegeln

	Implements IBibIndikationRegeln
	
	Public Const ClassId As String = "C822F1C9-39A0-4277-BD0F-74EC9BA3D8C8"
	Public Const InterfaceId As String = "2A24A1C4-0B8A-4824-B8B6-C44B61423548"
	Public Const EventsId As String = "D2894108-7AD0-4BFA-A96E-75B047D0F6ED"
	
	Friend _regeln As SortedList(Of String, BibIndikationRegel)

  ''' <summary>
  ''' Columns are mapped by position, with the Id taken from column 4. A repeated Id makes
  ''' SortedList.Add throw and aborts construction.
  ''' </summary>
  Friend Sub New(ByVal cn As String)
    _regeln = New SortedList(Of String, BibIndikationRegel)
    Using dba As New Queries.IndRegelnQuery(cn)
      For Each row As DataRow In dba.AlleRegeln().Rows
        Dim ir As New BibIndikationRegel
        ir._regelRowKey = Queries.TableQuery.IntOf(row(0))
        ir._impfungId = Queries.TableQuery.IntOf(row(1))
        ir._indikationId = Queries.TableQuery.IntOf(row(2))
        ir._lfdNumber = Queries.TableQuery.IntOf(row(3))
        ir._regelId = Queries.TableQuery.IntOf(row(4))
        ir._title = Queries.TableQuery.TextOf(row(5))
        ir._textInfo = Queries.TableQuery.TextOf(row(6))
        _regeln.Add(ir.Id.ToString(tIndex), ir)
      Next
    End Using
  End Sub
	

  ''' <summary>
  ''' Lowercases the argument and returns the position of that key, or -1 when no such key exists.
  ''' </summary>
  Public Function IndexOf(ByVal myID As String) As Integer
    IndexOf = _regeln.IndexOfKey(myID.ToLower)
  End Function

  ''' <summary>
  ''' Linear search on Id, then the position of the Id formatted with tIndex as a key. Returns -2 when no
  ''' rule has this Id.
  ''' </summary>
  Public Function IndexOf(ByVal myId As Integer) As Integer
    ' A hit looks up the rule's own key, so it yields a position of 0 or more, never the -1 that
    ' IndexOfKey returns.
    For Each ir As BibIndikationRegel In _regeln.Values
      If ir.Id = myId Then
        IndexOf = _regeln.IndexOfKey(ir.Id.ToString(tIndex))
        Exit Function
      End If
    Next
    IndexOf = -2
  End Function

  Public ReadOnly Property Count() As Integer Implements IBibIndikationRegeln.Count
    Get
      Count = _regeln.Count
    End Get
  End Property

  Public Function GetEnumerator() As IEnumerator Implements IBibIndikationRegeln.GetEnumerator
    GetEnumerator = _regeln.Values.GetEnumerator()
  End Function

  Public ReadOnly Property Item(ByVal key As Object) As BibIndikationRegel
    Get
      Try
        ' Only a String, Integer or Short key is handled. An integer is formatted with tIndex, so
        ' Item(5) finds the rule whose Id is 5. Any other type, a null key or a missing key ends
        ' in Nothing; the last two get there through the caught exception.
        Select Case key.GetType()
          Case GetType(String)
            Item = _regeln.Item(CStr(key).ToLower)
            Exit Property
          Case GetType(Integer), GetType(Short)
            Item = _regeln.Item(CInt(key).ToString(tIndex))
            Exit Property
        End Select
      Catch exc As Exception

      End Try
      Item = Nothing
    End Get
	End Property
  ''' <summary>
  ''' Yields the bare rules, like GetEnumerator.
  ''' </summary>
  Public Function GetEnumerator1() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    GetEnumerator1 = _regeln.Values.GetEnumerator
  End Function

End Class
