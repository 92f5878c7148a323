' Loads every row of the Gefaehrdungen table once, when the collection is built from a connection
' string. Each row becomes a BibGefaehrdung in a sorted list keyed by its Id formatted with
' resource string 469. After construction the list is only read: IndexOf gives key positions, Item
' finds an entry by GUID, key string or integer Id, and both enumerators walk the values in key
' order. Nothing reloads the data, so seeing table changes takes a new instance.
Imports System.Runtime.InteropServices

''' <summary>
''' Liste der in den Tabellen aufgeführten Gefährdungen
''' </summary>
<ComVisible(True)>
<ClassInterface(ClassInterfaceType.None)>
<Guid("C8ABAFE9-134D-46F3-A983-8B4ADAEAF2F6")>
<ComDefaultInterface(GetType(IBibGefaehrdungen))>
<ComSourceInterfaces(GetType(IBibGefaehrdungenEvents))>
Public Class BibGefaehrdungen
    Implements IBibGefaehrdungen

    Public Const ClassId As String = "C8ABAFE9-134D-46F3-A983-8B4ADAEAF2F6"
    Public Const InterfaceId As String = "80DDAA59-A297-47D5-BD66-70AC1E118E78"
    Public Const EventsId As String = "F5DDD8B1-CB5C-4140-889F-7EA7F79C19C4"

    Friend Entries As SortedList(Of String, BibGefaehrdung)

    Friend Sub New(ByVal cn As String)
        Entries = New SortedList(Of String, BibGefaehrdung)
        Using dbG As New Queries.TableQuery(cn)
            ' Columns are read by position: 0 is the Id, 2 to 9 the texts, and 11 and 12 the day
            ' counts. Columns 1 and 10 are not read, so any change to the table's column order
            ' must be mirrored here.
            For Each row As DataRow In dbG.Fill(New BibDataset.GefaehrdungenDataTable).Rows
                Dim mg As New BibGefaehrdung
                mg.RecordId = Queries.TableQuery.IntOf(row(0))
                mg.GuidValue = Queries.TableQuery.TextOf(row(2))
                mg.MhValue = Queries.TableQuery.TextOf(row(3))
                mg.TitelValue = Queries.TableQuery.TextOf(row(4))
                mg.Icd10Value = Queries.TableQuery.TextOf(row(5))
                mg.Icd10VValue = Queries.TableQuery.TextOf(row(6))
                mg.NichtimpfenValue = Queries.TableQuery.TextOf(row(7))
                mg.EmpfohlenValue = Queries.TableQuery.TextOf(row(8))
                mg.WarnhinweiseValue = Queries.TableQuery.TextOf(row(9))
                mg.ValidityDays = Queries.TableQuery.IntOf(row(11))
                mg.QuestionDays = Queries.TableQuery.IntOf(row(12))
                ' SortedList.Add throws on a duplicate key, so two rows whose Ids format to the
                ' same string make the constructor fail.
                Entries.Add(mg.Id.ToString(Global.ResourceStrings.GetResourceString(469)), mg)
            Next
        End Using
    End Sub


    Public Function IndexOf(ByVal myID As String) As Integer

        ' Lowercases the key before the lookup and returns -1 when it is absent, unlike the
        ' integer overload, which returns -2. A Nothing argument throws.
        Return Entries.IndexOfKey(myID.ToLower)
    End Function
    ''' <summary>
    ''' Returns -2 when no entry has this Id, else the position of its key, the Id in the format
    ''' that the list stores it under.
    ''' </summary>
    Public Function IndexOf(ByVal myId As Integer) As Integer
        ' Scans the values one by one before turning the match back into its key, so the cost
        ' grows with the list.
        For Each mg As BibGefaehrdung In Entries.Values
            If mg.Id = myId Then
                Return Entries.IndexOfKey(mg.Id.ToString(Global.ResourceStrings.GetResourceString(469)))
            End If
        Next
        Return -2
    End Function

    Public ReadOnly Property Count() As Integer Implements IBibGefaehrdungen.Count
        Get
            Return Entries.Count
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibGefaehrdungen.GetEnumerator
        Return Entries.Values.GetEnumerator
    End Function


    Public ReadOnly Property Item(ByVal key As Object) As BibGefaehrdung
        Get
            Try
                Dim typ As Type = key.GetType
                Dim StrKey As String
                If typ Is GetType(String) Then
                    StrKey = CStr(key)
                    ' Es könnte auch eine GUID sein
                    If StrKey.Length = 36 Then
                        For Each mg As BibGefaehrdung In Entries.Values
                            If String.Compare(mg.Guid, StrKey) = 0 Then
                                Return mg
                            End If
                        Next
                    End If
                    ' A missing key throws KeyNotFoundException, which the empty Catch turns into
                    ' Nothing, as happens for a Nothing key. Key types other than String, Integer
                    ' and Short also give Nothing.
                    Return Entries.Item(StrKey.ToLower)
                ElseIf typ Is GetType(Integer) OrElse typ Is GetType(Short) Then
                    Return Entries.Item(CInt(key).ToString(Global.ResourceStrings.GetResourceString(469)))
                End If
            Catch ex As Exception

            End Try
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Like GetEnumerator, this yields the BibGefaehrdung objects.
    ''' </summary>
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator

        Return Entries.Values.GetEnumerator
    End Function
End Class
