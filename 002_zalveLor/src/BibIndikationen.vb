' Loads all Indikation rows at construction into BibIndikation objects held in a SortedList keyed
' by Id formatted with tIndex. The collection then offers Count, enumeration in key order, and
' lookup by key through Item.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Collections.Generic

<ClassInterface(ClassInterfaceType.None), ComSourceInterfaces(GetType(IBibIndikationenEvents)), Guid(BibIndikationen.ClassId), ComDefaultInterface(GetType(IBibIndikationen)), ComVisible(True)>
Public Class BibIndikationen
	Implements IBibIndikationen
	
	Public Const ClassId As String = "05B62800-3D1A-49CC-81C4-B0970FD5A65D"
	Public Const InterfaceId As String = "37694920-DBB9-46D3-8E12-60FAB45C6C49"
	Public Const EventsId As String = "2978DB88-EA89-4D9F-A968-E0AB187CE5D2"
	
  Friend _indikationsByKey As SortedList(Of String, BibIndikation)

  Friend Sub New(ByVal cn As String)
    _indikationsByKey = New SortedList(Of String, BibIndikation)
    Using dbI As New Queries.TableQuery(cn)
      ' Column 1 is not read; Id, Kennung and Titel come from columns 0, 2 and 3. A duplicate Id
      ' makes Add throw and ends construction.
      For Each row As DataRow In dbI.Fill(New BibDataset.IndikationenDataTable).Rows
        Dim ind As New BibIndikation
        ind.IdValue = Queries.TableQuery.IntOf(row(0))
        ind.KennungValue = Queries.TableQuery.TextOf(row(2))
        ind.TitelValue = Queries.TableQuery.TextOf(row(3))
        _indikationsByKey.Add(ind.Id.ToString(tIndex), ind)
      Next
    End Using
  End Sub
	
  Public ReadOnly Property Count() As Integer Implements IBibIndikationen.Count
    Get
      Count = _indikationsByKey.Count
    End Get
  End Property
  Public Function GetEnumerator() As IEnumerator Implements IBibIndikationen.GetEnumerator
    GetEnumerator = _indikationsByKey.Values.GetEnumerator()
  End Function

  Public ReadOnly Property Item(ByVal key As Object) As BibIndikation
    Get
      Try
        ' A string is lowercased and used directly as the key, while an Integer or Short is
        ' formatted with tIndex first. Other key types, a null key and a missing key all give
        ' Nothing.
        Select Case key.GetType()
          Case GetType(String)
            Item = _indikationsByKey.Item(CStr(key).ToLower)
            Exit Property
          Case GetType(Integer), GetType(Short)
            Item = _indikationsByKey.Item(CInt(key).ToString(tIndex))
            Exit Property
        End Select
      Catch exc As Exception

      End Try
      Item = Nothing
    End Get
	End Property
  ''' <summary>
  ''' Yields only the values, like GetEnumerator.
  ''' </summary>
  Public Function GetEnumerator1() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    GetEnumerator1 = _indikationsByKey.Values.GetEnumerator
  End Function

End Class
