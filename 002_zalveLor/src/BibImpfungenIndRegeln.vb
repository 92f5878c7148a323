' For one indication Id, the constructor fetches its rule rows through IndRegelnQuery. For each
' distinct ImpfId it stores the BibImpfung from BibObjects.Immunisations under the formatted
' ImpfId. Only consecutive rows with the same ImpfId are merged, so the rows must arrive grouped
' by ImpfId; a repeat further on makes Add throw. Any error while loading is written to the log
' and leaves the list holding what was added before it. The parameterless constructor leaves
' RegelnByKey as Nothing.
Imports System.Data.SQLite
Imports System.Runtime.InteropServices

''' <summary>
''' Liste der IndikationsRegeln zu einer Indikation
''' </summary>
<ClassInterface(ClassInterfaceType.None), _
ComSourceInterfaces(GetType(IBibImpfungenIndRegelnEvents)), _
ComDefaultInterface(GetType(IBibImpfungenIndRegeln))> _
<System.Runtime.InteropServices.Guid(BibImpfungenIndRegeln.ClassId), ComVisible(True)> _
Public Class BibImpfungenIndRegeln
    Implements IBibImpfungenIndRegeln, IEnumerable
    Public Const ClassId As String = "9E2B02F4-04B6-46B7-88FE-0D56B469FE4B"
    Public Const InterfaceId As String = "3519009B-2D3D-46F3-A9BA-C8420133ADBE"
    Public Const EventsId As String = "CE8599E4-F0FE-48E7-A025-63F8F0277DE5"
    ''' <summary>
    ''' Liste der Indikationsimpfungen
    ''' </summary>
    Friend RegelnByKey As SortedList(Of String, BibImpfung)


    Friend ConnectionString As String = String.Empty

    Friend Sub New()

    End Sub
    Friend Sub New(ByVal cn As String, ByVal newIndId As Integer)
        Me.ConnectionString = cn

        Me.RegelnByKey = New SortedList(Of String, BibImpfung)
        ' Starts at 0, so a first rule row with ImpfId 0 would be taken as already added.
        Dim lastImpfung As Long = 0
        Try
            lastImpfung = 0
            Dim Ind As BibDataset.IndikationRegelnDataTable
            Dim RegelZeileI As BibDataset.IndikationRegelRow

            Using dba = New Queries.IndRegelnQuery(Me.ConnectionString)
                Ind = dba.IndikationsRegeln(newIndId)
            End Using

            For Each RegelZeileI In Ind
                If lastImpfung <> RegelZeileI.ImpfId Then
                    RegelnByKey.Add(RegelZeileI.ImpfId.ToString(Global.ResourceStrings.GetResourceString(469)), BibObjects.Immunisations(RegelZeileI.ImpfId))
                    lastImpfung = RegelZeileI.ImpfId
                End If
            Next
            Ind.Dispose()
        Catch ex As Exception
            ' The error is not rethrown, so callers get an object whose Count may be lower than
            ' the rule rows suggest.
            ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(517) + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Anzahl der Einträge in der Rückgabeliste
    ''' </summary>
    Public ReadOnly Property Count() As Integer Implements IBibImpfungenIndRegeln.Count
        Get
            Return RegelnByKey.Count
        End Get
    End Property
    ''' <summary>
    ''' Enumerator des sortedlists
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibImpfungenIndRegeln.GetEnumerator
        Return RegelnByKey.Values.GetEnumerator
    End Function

    ''' <summary>
    ''' Zugriff auf das array, über string = Index
    ''' </summary>
    Public ReadOnly Property Item(ByVal key As Object) As BibImpfung
        Get
            Try
                Select Case key.GetType
                    Case GetType(String)
                        ' A text key is lower-cased and looked up directly; a missing key raises
                        ' inside the Try and yields Nothing.
                        Return Me.RegelnByKey.Item(CType(key, String).ToLower)

                    Case GetType(Integer), GetType(Int16)
                        ' A number is a position counted from 1 in key order. 1 gives the first
                        ' immunisation, while 0 or a value above Count raises and yields Nothing.
                        Return Me.RegelnByKey.Values(CType(key, Integer) - 1)

                End Select
            Catch ex As Exception
            End Try
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' return Enumerator des impfungs arrays
    ''' </summary>
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Yields the BibImpfung values, like GetEnumerator.
        Return Me.RegelnByKey.Values.GetEnumerator
    End Function
End Class
