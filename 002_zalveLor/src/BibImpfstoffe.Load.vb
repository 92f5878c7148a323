Partial Public Class BibImpfstoffe

    ''' <summary>
    ''' Loads the vaccines. Without unbenannt, the unnamed vaccines that the immunisations name as
    ''' ImpfstoffUnbenanntID are left out, so BibObjects.Immunisations must be loaded first.
    ''' </summary>
    Friend Sub New(cn As String, unbenannt As Boolean)
        _isUnnamed = unbenannt
        _packageConnectionString = cn
        _vaccines = New SortedList(Of String, BibImpfstoff)
        Using dbV As New Queries.TableQuery(cn)
            For Each row As DataRow In dbV.Fill(New BibDataset.ImpfstoffeDataTable).Rows
                Dim impfstoff As New BibImpfstoff(row)
                If Not unbenannt AndAlso IstUnbenannt(impfstoff.Id) Then Continue For
                If impfstoff.Id > _maxVaccineId Then _maxVaccineId = impfstoff.Id
                _vaccines.Add(impfstoff.Id.ToString(Global.ResourceStrings.GetResourceString(469)), impfstoff)
            Next
        End Using
    End Sub

    Private Shared Function IstUnbenannt(impfstoffId As Integer) As Boolean
        If BibObjects.Immunisations Is Nothing Then Return False
        For Each impfung As BibImpfung In BibObjects.Immunisations
            If impfung.ImpfstoffUnbenanntID = impfstoffId Then Return True
        Next
        Return False
    End Function
End Class
