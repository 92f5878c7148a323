' Reads all vaccination interval definitions through ImpfAbstaendeTableAdapter at construction and
' holds each as a BibImpfAbstand keyed by its ID formatted with resource string 491. Item never
' returns Nothing: ids up to 100, missing keys and unexpected key types all yield a new default
' BibImpfAbstand, which counts as a single vaccination.
Imports System.Runtime.InteropServices

<ComSourceInterfaces(GetType(IBibImpfAbstaendeEvents))>
<ComVisible(True)>
<ClassInterface(ClassInterfaceType.None)>
<Guid("0E3E0A9A-A773-406F-90EF-84F66DBB59E1")>
<ComDefaultInterface(GetType(IBibImpfAbstaende))>
Public Class BibImpfAbstaende
    Implements IBibImpfAbstaende

    Public Const ClassId As String = "0E3E0A9A-A773-406F-90EF-84F66DBB59E1"
    Public Const InterfaceId As String = "03DE17F5-94BA-4926-B156-0C7C55F9304B"
    Public Const EventsId As String = "FBBF5AA9-5289-4E44-B699-777DBB6A6AD4"

    Friend Intervals As SortedList(Of String, BibImpfAbstand)

    Friend Sub New(ByVal cn As String)
        Intervals = New SortedList(Of String, BibImpfAbstand)
        Dim iadt As BibDataset.ImpfAbstaendeDataTable
        Using iadp As New Queries.ImpfAbstaendeTableAdapter(cn)
            iadt = iadp.GetAllData
        End Using
        For Each ia As BibDataset.ImpfAbstandRow In iadt
            Intervals.Add(ia.ID.ToString(Global.ResourceStrings.GetResourceString(491)), New BibImpfAbstand(ia))
        Next

        ' The table can be disposed here because each BibImpfAbstand has already copied its id,
        ' key and parsed interval list out of its row.
        iadt.Dispose()
    End Sub

    ''' <summary>
    ''' gibt die Anzahl der Abstandsdefinitionen zurück.
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Integer</returns>
    Public ReadOnly Property Count As Integer Implements IBibImpfAbstaende.Count
        Get
            Return Intervals.Count
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibImpfAbstaende.GetEnumerator
        Return Intervals.Values.GetEnumerator
    End Function

    Public ReadOnly Property Item(ByVal key As Object) As BibImpfAbstand
        Get
            Try
                Dim typ As Type = key.GetType
                If typ Is GetType(String) Then
                    ' String keys are used exactly as given, with no lowercasing, unlike
                    ' BibGefaehrdungen.Item.
                    Return Intervals.Item(CStr(key))
                ElseIf typ Is GetType(Integer) OrElse typ Is GetType(Short) Then
                    ' Ids up to 100 skip the lookup. Item(42) or Item(100) returns a fresh object
                    ' with SchemaID 100 and Anzahl 1, even if such a key is stored.
                    If CInt(key) <= 100 Then
                        Return New BibImpfAbstand()
                    End If
                    Return Intervals.Item(CInt(key).ToString(Global.ResourceStrings.GetResourceString(491)))
                End If
            Catch ex As Exception

            End Try
            ' Each fallback is a new instance, so two failing calls never return the same object.
            Return New BibImpfAbstand()
        End Get
    End Property


    ''' <summary>
    ''' This yields the BibImpfAbstand values, like GetEnumerator.
    ''' </summary>
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Intervals.Values.GetEnumerator
    End Function
End Class
