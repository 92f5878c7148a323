' Loads the whole occupation table once and keeps a BibIndBeruf for each row in a SortedList. The
' list is keyed by the Id formatted with a format string from the resources. Item finds an entry
' by GUID text, by key text or by an Integer or Int16 Id, and returns Nothing on any failure.
' Count and both enumerators work on the values in key order.
Imports System.Data.SQLite
Imports System.Runtime.InteropServices

''' <summary>
''' Die Klasse hält die komplette DB Berufe als Liste
''' </summary>
<ClassInterface(ClassInterfaceType.None), _
ComSourceInterfaces(GetType(IBibIndBerufeEvents)), _
ComDefaultInterface(GetType(IBibIndBerufe))> _
<System.Runtime.InteropServices.Guid(BibIndBerufe.ClassId), ComVisible(True)> _
Public Class BibIndBerufe
    Implements IBibIndBerufe, IEnumerable
    Public Const ClassId As String = "109630C3-F6FD-4A89-996F-3B7861C79FC2"
    Public Const InterfaceId As String = "DAF3D922-EFCB-4A64-8F2B-8625345490C4"
    Public Const EventsId As String = "3736EC7D-4C9C-49CC-A20C-B9C64892B0FE"
    ''' <summary>
    ''' Liste der Berufe
    ''' </summary>
    Friend BerufeByKey As SortedList(Of String, BibIndBeruf)

    Friend Sub New(ByVal cn As String)
        BerufeByKey = New SortedList(Of String, BibIndBeruf)
        Using dbB As New Queries.TableQuery(cn)
            ' Columns are read by position, 0 to 5 as Id, Guid, Exposition, Impfungen, Kategorie
            ' and Gruppe, so the table's column order must match. A duplicate Id makes Add throw
            ' out of the constructor, since nothing here catches it.
            For Each row As DataRow In dbB.Fill(New BibDataset.IndBerufeDataTable).Rows
                Dim zeileB As New BibIndBeruf
                zeileB.IdValue = Queries.TableQuery.IntOf(row(0))
                zeileB.GuidValue = Queries.TableQuery.TextOf(row(1))
                zeileB.ExpositionValue = Queries.TableQuery.TextOf(row(2))
                zeileB.ImpfungenValue = Queries.TableQuery.TextOf(row(3))
                zeileB.KategorieValue = Queries.TableQuery.IntOf(row(4))
                zeileB.GruppeValue = Queries.TableQuery.IntOf(row(5))
                BerufeByKey.Add(zeileB.Id.ToString(Global.ResourceStrings.GetResourceString(469)), zeileB)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Anzahl der Einträge 
    ''' </summary>
    Public ReadOnly Property Count() As Integer Implements IBibIndBerufe.Count
        Get
            Return Me.BerufeByKey.Count
        End Get
    End Property
    ''' <summary>
    ''' Enumerator des Arrays
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibIndBerufe.GetEnumerator
        Return BerufeByKey.Values.GetEnumerator
    End Function
    Public ReadOnly Property Item(ByVal key As Object) As BibIndBeruf
        Get
            ' A missing key or a Nothing argument raises inside the Try, and the empty Catch turns
            ' it into Nothing.
            Try
                Select Case key.GetType
                    Case GetType(String)
                        Dim myIdString As String = CStr(key)
                        ' A 36-character string is first compared case-sensitively with every
                        ' Guid; with no match, the lower-cased string is tried as a key.
                        If myIdString.Length = 36 Then
                            For Each zeileB In Me.BerufeByKey.Values
                                If String.Compare(zeileB.Guid, myIdString) = 0 Then Return zeileB
                            Next
                        End If
                        Return Me.BerufeByKey.Item(myIdString.ToLower)

                    ' Only Integer and Int16 are handled. A Long or any other type leaves the
                    ' Select without a match, and the property returns Nothing.
                    Case GetType(Integer), GetType(Int16)
                        Return Me.BerufeByKey.Item(CInt(key).ToString(Global.ResourceStrings.GetResourceString(469)))

                End Select
            Catch ex As Exception
            End Try
            Return Nothing
        End Get
    End Property
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Yields the BibIndBeruf values, like GetEnumerator.
        Return BerufeByKey.Values.GetEnumerator
    End Function


End Class
