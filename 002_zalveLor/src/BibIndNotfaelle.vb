' Loads every Notfall row once, at construction, into BibIndNotfall objects kept in a SortedList
' keyed by the Notfall number formatted with tIndex, then serves them read-only. Callers look a
' record up by key, by that number, by position or by a 36-character Guid string. Enumeration
' yields the records in the string order of their keys.
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Collections.Generic

<ClassInterface(ClassInterfaceType.None), ComSourceInterfaces(GetType(IBibIndNotfaelleEvents)), Guid(BibIndNotfaelle.ClassId), ComDefaultInterface(GetType(IBibIndNotfaelle)), ComVisible(True)> _
    Public Class BibIndNotfaelle
    Implements IBibIndNotfaelle

    Public Const ClassId As String = "9C1B27C0-D0FC-410E-AD4F-0A74C9D78BA9"
    Public Const InterfaceId As String = "39270E5F-6232-463E-B2A6-12B5276C9DE5"
    Public Const EventsId As String = "5ED69999-D986-4B96-AFA4-72387769689E"

    Friend _notfaelle As SortedList(Of String, BibIndNotfall)

    ''' <summary>
    ''' Columns are read by position: column 1 gives the number used as the key, and column 5 gives
    ''' the Impfungen text, which is parsed into the id list straight away. A repeated number makes
    ''' SortedList.Add throw, so construction fails rather than dropping a row.
    ''' </summary>
    Friend Sub New(ByVal cn As String)
        _notfaelle = New SortedList(Of String, BibIndNotfall)
        Using dbN As New Queries.TableQuery(cn)
            For Each row As DataRow In dbN.Fill(New BibDataset.IndNotfaelleDataTable).Rows
                Dim nf As New BibIndNotfall
                nf._legacyId = Queries.TableQuery.IntOf(row(0))
                nf._notfallNumber = Queries.TableQuery.IntOf(row(1))
                nf._guid = Queries.TableQuery.TextOf(row(2))
                nf._immunprophylaxeFlag = Queries.TableQuery.FlagOf(row(3))
                nf._bezeichnungText = Queries.TableQuery.TextOf(row(4))
                nf._impfungenText = Queries.TableQuery.TextOf(row(5))
                nf._impfIdList = ScheduleHelper.ParseIntList(nf._impfungenText)
                nf._zusatzinfoText = Queries.TableQuery.TextOf(row(6))
                _notfaelle.Add(nf.rowId.ToString(tIndex), nf)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Lowercases the argument and returns the position of that key, or -1 when the key is absent.
    ''' A null argument throws.
    ''' </summary>
    Public Function IndexOf(ByVal myID As String) As Integer
        IndexOf = _notfaelle.IndexOfKey(myID.ToLower)
    End Function

    ''' <summary>
    ''' Matches on rowId, which is the case number. Returns -2 when nothing matches, else the
    ''' position of its key, the number formatted with tIndex.
    ''' </summary>
    Public Function IndexOf(ByVal myrowId As Integer) As Integer
        ' A hit looks up the record's own key, so it always yields 0 or more, and -2 stays
        ' distinct from the -1 that IndexOfKey returns.
        For Each nf As BibIndNotfall In _notfaelle.Values
            If nf.rowId = myrowId Then
                IndexOf = _notfaelle.IndexOfKey(nf.rowId.ToString(tIndex))
                Exit Function
            End If
        Next
        IndexOf = -2
    End Function

    Public ReadOnly Property Count() As Integer Implements IBibIndNotfaelle.Count
        Get
            Count = _notfaelle.Count
        End Get
    End Property
    Public Function GetEnumerator() As IEnumerator Implements IBibIndNotfaelle.GetEnumerator
        GetEnumerator = _notfaelle.Values.GetEnumerator()
    End Function

    Public ReadOnly Property Item(ByVal key As Object) As BibIndNotfall
        Get
            Try
                Dim nf As String
                ' A boxed Integer or Short is formatted into a key. Any other type, such as Long,
                ' matches no case and ends in Nothing.
                Select Case key.GetType()
                    Case GetType(String)
                        nf = CStr(key)
                        ' A 36-character string is first compared case-sensitively with each Guid.
                        ' With no match it falls through to the key lookup, which a shorter string
                        ' such as "12" reaches at once.
                        If nf.Length = 36 Then
                            For Each bif As BibIndNotfall In _notfaelle.Values
                                If String.Compare(bif.Guid, nf) = 0 Then
                                    Item = bif
                                    Exit Property
                                End If
                            Next
                        End If
                        Item = _notfaelle.Item(nf.ToLower)
                        Exit Property
                    Case GetType(Integer), GetType(Short)
                        Item = _notfaelle.Item(CInt(key).ToString(tIndex))
                        Exit Property
                End Select
            Catch exc As Exception
            End Try
            ' Reached for unsupported key types, and through the empty catch for a null or missing
            ' key.
            Item = Nothing
        End Get
    End Property

    Public Function GetEnumerator1() As IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        GetEnumerator1 = _notfaelle.Values.GetEnumerator
    End Function
End Class
