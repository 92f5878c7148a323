Imports System.Text

Namespace Queries
    ''' <summary>
    ''' Billing rules (BibAbrechnung) of one KV and IK.
    ''' </summary>
    Friend Class AbrechnungQuery
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function GetAbrechnungen(ByVal kv As Long, ByVal ik As Long) As BibDataset.AbrechnungenDataTable
            Dim t As New BibDataset.AbrechnungenDataTable
            Return Fill(t, t.Columns(2), kv, t.Columns(1), ik)
        End Function
    End Class

    ''' <summary>
    ''' All age groups (BibAltergruppe).
    ''' </summary>
    Friend Class AltergruppeQuery
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function GetAltergruppen() As BibDataset.AltergruppenDataTable
            Return Fill(New BibDataset.AltergruppenDataTable)
        End Function
    End Class

    ''' <summary>
    ''' All interval schemes (BibImpfAbstand).
    ''' </summary>
    Friend Class ImpfAbstaendeTableAdapter
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function GetAllData() As BibDataset.ImpfAbstaendeDataTable
            Return Fill(New BibDataset.ImpfAbstaendeDataTable)
        End Function
    End Class

    ''' <summary>
    ''' The packages (BibImpfstoffPackung) of one vaccine.
    ''' </summary>
    Friend Class ImpfstoffQuery
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function Impfstoff(ByVal impfstoffId As Integer) As BibDataset.ImpfstoffPackungenDataTable
            Dim t As New BibDataset.ImpfstoffPackungenDataTable
            Return Fill(t, t.Columns(2), impfstoffId)
        End Function
    End Class

    ''' <summary>
    ''' The recommendations (BibImpfempfehlung) of one origin.
    ''' </summary>
    Friend Class RecommendationDatabase
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function GetImpfempfehlungen(ByVal herkunft As Integer) As BibDataset.ImpfempfehlungenDataTable
            Dim tb As New BibDataset.ImpfempfehlungenDataTable
            Return Fill(tb, tb.Columns(2), herkunft)
        End Function
    End Class

    ''' <summary>
    ''' The indication rules: those of one indication, or all.
    ''' </summary>
    Friend Class IndRegelnQuery
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function IndikationsRegeln(ByVal indId As Integer) As BibDataset.IndikationRegelnDataTable
            Dim t As New BibDataset.IndikationRegelnDataTable
            Return Fill(t, t.Columns(2), indId)
        End Function
        Friend Function AlleRegeln() As BibDataset.IndikationRegelnDataTable
            Return Fill(New BibDataset.IndikationRegelnDataTable)
        End Function
    End Class

    ''' <summary>
    ''' The countries (BibReiseland) and their ISO codes and names as lists.
    ''' </summary>
    Friend Class CountryQuery
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function GetCountries() As BibDataset.ReiselaenderDataTable
            Return Fill(New BibDataset.ReiselaenderDataTable)
        End Function
        Friend Function GetIsoCodes() As StringBuilder
            Return JoinColumn(3)
        End Function
        Friend Function GetCountryNames() As StringBuilder
            Return JoinColumn(4)
        End Function
        Private Function JoinColumn(ByVal column As Integer) As StringBuilder
            Dim sb As New StringBuilder
            For Each r As DataRow In GetCountries().Rows
                If sb.Length > 0 Then sb.Append(Bibglobal.Separator)
                sb.Append(r(column).ToString)
            Next
            Return sb
        End Function
    End Class

    ''' <summary>
    ''' The texts that belong to one immunisation: its scheme, its recommendation text and its
    ''' note on prior illness.
    ''' </summary>
    Friend Class InfoTextQuery
        Inherits TableQuery
        Friend Sub New(ByVal cn As String)
            MyBase.New(cn)
        End Sub
        Friend Function GetRegelschema(ByVal id As Integer) As String
            Return GetText(id, 16)
        End Function
        Friend Function GetTextSTIKO(ByVal id As Integer) As String
            Return GetText(id, 17)
        End Function
        Friend Function GetVorerkrankungInfo(ByVal id As Integer) As String
            Return GetText(id, 18)
        End Function
        Private Function GetText(ByVal id As Integer, ByVal column As Integer) As String
            Dim t As New BibDataset.ImpfungenDataTable
            Fill(t, t.Columns(0), id)
            If t.Rows.Count = 0 Then Return String.Empty
            Return t.Rows(0)(column).ToString
        End Function
    End Class

    ''' <summary>
    ''' The text groups of the text database that hold country information.
    ''' </summary>
    Friend Enum cILandInfoIDs
        Landesinformation = 1
    End Enum

    ''' <summary>
    ''' Country texts from the text database of the TextConnectionString setting, like the
    ''' adapters of Data.
    ''' </summary>
    Friend Class cILandInfoCollection
        Implements IDisposable

        Friend Adapter As Data.RecordTableAdapter

        Friend Sub New()
            Adapter = New Data.RecordTableAdapter
        End Sub

        ''' <summary>
        ''' The text of the entry with the sequence number landId in the group id; "" if there is
        ''' none.
        ''' </summary>
        Friend Function GetText(ByVal id As cILandInfoIDs, ByVal landId As Integer) As String
            For Each u As TextDataset.EntryRow In Adapter.GetDataByGruppe(id)
                If u.LfdNr = landId Then Return u.Label
            Next
            Return String.Empty
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Adapter.Dispose()
        End Sub
    End Class
End Namespace
