''' <summary>
''' Impfstoff n Datensatz
''' </summary>
<ComClass(BibImpfstoffPackung.ClassId, BibImpfstoffPackung.InterfaceId, BibImpfstoffPackung.EventsId)> _
Public Class BibImpfstoffPackung
    ''' <summary>
    ''' These three GUIDs are passed to the ComClass attribute and give the COM class, its interface
    ''' and its events interface fixed identities; changing one changes what COM clients register
    ''' against.
    ''' </summary>
    Public Const ClassId As String = "9aa795e2-9f4f-45ab-b271-33232e89668a"
    Public Const InterfaceId As String = "5b288433-ed3e-4435-9b43-b52fc1af27d3"
    Public Const EventsId As String = "7494b8aa-bcf6-45d1-be1b-f673aa18f59e"
    ''' <summary>
    ''' PZN laut Stichtag der Datenbank, Primärschlüssel mit PackungsMenge
    ''' </summary>
    Friend PznValue As Integer
    Friend ImpfstoffIdValue As Integer
    Friend PackungMengeValue As Integer
    Friend TextValue As String
    Friend FirmaIdValue As Integer
    ''' <summary>
    ''' Preis der Packung = DB-Wert
    ''' </summary>
    Friend PreisValue As Integer
    Friend NichtverfuegbarFlag As Boolean
    Friend SortierungValue As Integer
    Friend Sortierung2Value As Integer


    ''' <summary>
    ''' The private parameterless constructor keeps other code from creating a package without a
    ''' data row.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Copies one ImpfstoffPackungRow into the fields. RecordNumber becomes the PZN,
    ''' ReferenceNumber the vaccine Id, Volume the package quantity, Issue the company Id and Amount
    ''' the price. Flagged becomes the unavailability flag, and Pages and Copies become the two sort
    ''' values. Each number goes through CInt, so a value outside the Integer range raises an
    ''' overflow here.
    ''' </summary>
    Friend Sub New(ByVal row As BibDataset.ImpfstoffPackungRow)
        PznValue = CInt(row.RecordNumber)
        ImpfstoffIdValue = CInt(row.ReferenceNumber)
        PackungMengeValue = CInt(row.Volume)
        TextValue = row.Caption
        FirmaIdValue = CInt(row.Issue)
        PreisValue = CInt(row.Amount)
        NichtverfuegbarFlag = row.Flagged
        SortierungValue = CInt(row.Pages)
        Sortierung2Value = CInt(row.Copies)
    End Sub
    ''' <summary>
    ''' PZN laut Stichtag der Datenbank, Primärschlüssel ohne PackungsMenge
    ''' </summary>
    ''' <remarks>Wir setzen die neue PZN, die auch die Packungsmenge enthält vorher nur explizit über cn</remarks>
    Public ReadOnly Property PZN() As Integer
        Get
            Return Me.PznValue
        End Get
    End Property

    Public ReadOnly Property ImpfstoffId() As Integer
        Get
            Return Me.ImpfstoffIdValue
        End Get
    End Property


    Public ReadOnly Property PackungMenge() As Integer
        Get
            Return Me.PackungMengeValue
        End Get
    End Property

    Public ReadOnly Property Text() As String
        Get
            Return Me.TextValue
        End Get
    End Property

    Public ReadOnly Property FirmaId() As Integer
        Get
            Return Me.FirmaIdValue
        End Get
    End Property


    Public ReadOnly Property Preis() As Integer
        Get
            Return Me.PreisValue
        End Get
    End Property

    ''' <summary>
    ''' Price per unit, computed as Preis divided by PackungMenge. The division is floating-point
    ''' and CInt rounds to the nearest integer, with halves going to even: 1000 over 3 gives 333,
    ''' and 5 over 2 gives 2. A quantity of zero or below returns 0 instead of dividing.
    ''' </summary>
    Public ReadOnly Property EinzelPreis() As Integer
        Get
            If PackungMenge > 0 Then
                Return CInt(Me.Preis / Me.PackungMenge)

            End If
            Return 0

        End Get
    End Property

    Public ReadOnly Property nichtverfuegbar() As Boolean
        Get
            Return Me.NichtverfuegbarFlag
        End Get
    End Property
    Public ReadOnly Property Sortierung() As Integer
        Get
            Return Me.SortierungValue
        End Get
    End Property
    Public ReadOnly Property Sortierung2() As Integer
        Get
            Return Me.Sortierung2Value
        End Get
    End Property

End Class
