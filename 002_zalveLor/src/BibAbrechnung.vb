' Holds one record of the Abrechnung table as a plain object with read-write properties, and loads
' a list of such records for one KV value. BibAbrechnungen.getAbrechnungen runs an AbrechnungQuery
' on the given connection string and wraps each returned row in a BibAbrechnung through the row
' constructor. That constructor copies the table's generic Long, Bool and Text columns into named
' fields by position. Objects made with the parameterless constructor start with fixed defaults
' and are filled by setting properties. Every property only reads or writes its Friend field, so
' code in the same assembly can also set the fields directly.
Option Strict Off
Option Explicit On

Public Class BibAbrechnung
    '
    '++V1.14.4
    Friend RowIdStore As Long              '++V1.16.1

    Friend IkStore As Long
    Friend KvStore As Long
    Friend PrioritaetStore As Long
    Friend GruppeStore As Long
    Friend GoStore As Long
    Friend HerkunftStore As Long
    ' 
    Friend ImpfIdStore As Long
    Friend ImpfstoffIdStore As Long
    ' auf diverse Impfung passen:
    Friend AlterAbStore As Long
    ''' <summary>
    ''' AlterAbStore and AlterBisStore come from Long9 and Long10 and default to 0; nothing in this
    ''' class checks that AlterAb is not above AlterBis.
    ''' </summary>
    Friend AlterBisStore As Long
    Friend OhneZusatzStore As Boolean
    ' oder auf definierte:
    Friend BeiIndikGiStore As Boolean
    Friend BeiIndikAiStore As Boolean
    Friend NichtVorgesehenStore As Boolean
    ''' <summary>
    ''' The text fields default to empty strings rather than Nothing when the object is built
    ''' without a row.
    ''' </summary>
    Friend ImpfungenStore As String
    Friend AlleStore As String       ' Suchstueks zum Test, ob ganz Impfstoff vorhanden.
    Friend AuffrischungStore As String
    Friend SonderGNrStore As String         '++V1.2.4.g04
    ''' <summary>
    ''' Text5 of the row; unlike the other text fields it defaults to "Z" rather than an empty
    ''' string.
    ''' </summary>
    Friend GeschlechtStore As String           '++V1.4.13

    ' V1.13.2
    Public Sub New()
        ' Defaults are row id -1, every number 0, every flag False and every text empty except
        ' Geschlecht, which starts as "Z". A test for an empty Geschlecht therefore never matches
        ' a default-built object.
        RowIdStore = -1                      '++V1.16.1
        IkStore = 0
        KvStore = 0
        PrioritaetStore = 0
        GruppeStore = 0
        GoStore = 0
        HerkunftStore = 0
        ImpfIdStore = 0
        ImpfstoffIdStore = 0
        AlterAbStore = 0
        AlterBisStore = 0
        OhneZusatzStore = False
        BeiIndikGiStore = False
        BeiIndikAiStore = False
        NichtVorgesehenStore = False
        ImpfungenStore = String.Empty
        AlleStore = String.Empty
        AuffrischungStore = String.Empty
        SonderGNrStore = String.Empty
        GeschlechtStore = "Z"          '++V1.4.13
    End Sub
    ''' <summary>
    ''' Copies by position: Id to RowID; Long1 to Long10 to IK, KV, Prioritaet, Gruppe, GO,
    ''' Herkunft, ImpfId, ImpfstoffID, AlterAb and AlterBis; Bool1 to Bool4 to the four flags; Text1
    ''' to Text5 to Impfungen, alle, Auffrischung, SonderGNr and Geschlecht. Reordering these lines
    ''' or the dataset columns silently changes the meaning of each value.
    ''' </summary>
    Friend Sub New(ByVal row As BibDataset.AbrechnungRow)
        RowIdStore = row.Id
        IkStore = row.Long1
        KvStore = row.Long2
        PrioritaetStore = row.Long3
        GruppeStore = row.Long4
        GoStore = row.Long5
        HerkunftStore = row.Long6
        ImpfIdStore = row.Long7
        ImpfstoffIdStore = row.Long8
        AlterAbStore = row.Long9
        AlterBisStore = row.Long10
        OhneZusatzStore = row.Bool1
        BeiIndikGiStore = row.Bool2
        BeiIndikAiStore = row.Bool3
        NichtVorgesehenStore = row.Bool4
        ImpfungenStore = row.Text1
        AlleStore = row.Text2
        AuffrischungStore = row.Text3
        SonderGNrStore = row.Text4
        GeschlechtStore = row.Text5
    End Sub
    '
    Public Property RowID() As Long                 '++V1.16.1
        Get
            RowID = RowIdStore
        End Get
        Set(ByVal value As Long)
            RowIdStore = value
        End Set
    End Property
    '
    Public Property IK() As Long
        Get
            IK = IkStore
        End Get
        Set(ByVal value As Long)
            IkStore = value
        End Set
    End Property
    '
    '
    Public Property KV() As Long
        Get
            KV = KvStore
        End Get
        Set(ByVal value As Long)
            KvStore = value
        End Set
    End Property

    Public Property Prioritaet() As Long
        Get
            Prioritaet = PrioritaetStore
        End Get
        Set(ByVal value As Long)
            PrioritaetStore = value
        End Set
    End Property

    Public Property Gruppe() As Long
        Get
            Gruppe = GruppeStore
        End Get
        Set(ByVal value As Long)
            GruppeStore = value
        End Set
    End Property

    Public Property GO() As Long
        Get
            GO = GoStore
        End Get
        Set(ByVal value As Long)
            GoStore = value
        End Set
    End Property

    Public Property Herkunft() As Long
        Get
            Herkunft = HerkunftStore
        End Get
        Set(ByVal value As Long)
            HerkunftStore = value
        End Set
    End Property

    '
    '
    Public Property ImpfId() As Long
        Get
            ImpfId = ImpfIdStore
        End Get
        Set(ByVal value As Long)
            ImpfIdStore = value
        End Set
    End Property

    Public Property ImpfstoffID() As Long
        Get
            ImpfstoffID = ImpfstoffIdStore
        End Get
        Set(ByVal value As Long)
            ImpfstoffIdStore = value
        End Set
    End Property

    Public Property AlterAb() As Long
        Get
            AlterAb = AlterAbStore
        End Get
        Set(ByVal value As Long)
            AlterAbStore = value
        End Set
    End Property

    Public Property AlterBis() As Long
        Get
            AlterBis = AlterBisStore
        End Get
        Set(ByVal value As Long)
            AlterBisStore = value
        End Set
    End Property

    Public Property ohneZusatz() As Boolean
        Get
            ohneZusatz = OhneZusatzStore
        End Get
        Set(ByVal value As Boolean)
            OhneZusatzStore = value
        End Set
    End Property

    Public Property beiIndikGI() As Boolean
        Get
            beiIndikGI = BeiIndikGiStore
        End Get
        Set(ByVal value As Boolean)
            BeiIndikGiStore = value
        End Set
    End Property

    Public Property beiIndikAI() As Boolean
        Get
            beiIndikAI = BeiIndikAiStore
        End Get
        Set(ByVal value As Boolean)
            BeiIndikAiStore = value
        End Set
    End Property

    '
    '
    Public Property nichtVorgesehen() As Boolean
        Get
            nichtVorgesehen = NichtVorgesehenStore
        End Get
        Set(ByVal value As Boolean)
            NichtVorgesehenStore = value
        End Set
    End Property

    Public Property Impfungen() As String
        Get
            Impfungen = ImpfungenStore
        End Get
        Set(ByVal value As String)
            ImpfungenStore = value
        End Set
    End Property

    Public Property alle() As String
        Get
            alle = AlleStore
        End Get
        Set(ByVal value As String)
            AlleStore = value
        End Set
    End Property

    '
    '
    Public Property Auffrischung() As String
        Get
            Auffrischung = AuffrischungStore
        End Get
        Set(ByVal value As String)
            AuffrischungStore = value
        End Set
    End Property

    Public Property SonderGNr() As String
        Get
            SonderGNr = SonderGNrStore
        End Get
        Set(ByVal value As String)
            SonderGNrStore = value
        End Set
    End Property

    Public Property Geschlecht() As String
        Get
            Geschlecht = GeschlechtStore
        End Get
        Set(ByVal value As String)
            GeschlechtStore = value
        End Set
    End Property

End Class

Public Class BibAbrechnungen
    Inherits System.Collections.Generic.List(Of BibAbrechnung)

    ''' <summary>
    ''' Loads every record that AbrechnungQuery.GetAbrechnungen returns for newKV, with 0 always
    ''' passed as its second argument, and returns them in table order. For example, three matching
    ''' rows give a list of three objects whose RowID values are those rows' Ids.
    ''' </summary>
    Public Shared Function getAbrechnungen(ByVal cn As String, ByVal newKV As Long) As BibAbrechnungen
        '
        '++1.16.4 Refactoring
        Dim myAbrechnungen As New BibAbrechnungen
        ' A null or empty connection string gives Nothing rather than an empty list, so callers
        ' must test for Nothing before counting or iterating.
        If String.IsNullOrEmpty(cn) Then
            Return Nothing
        End If
        '
        Dim ma As BibDataset.AbrechnungenDataTable
        ' The query object is disposed as soon as the table is returned; the loop below only reads
        ' the returned table.
        Using dbU As New Queries.AbrechnungQuery(cn)
            ma = dbU.GetAbrechnungen(newKV, 0)
        End Using
        '
        Dim element As BibDataset.AbrechnungRow
        For Each element In ma
            ' Each row's values are copied into a new object, so the list does not depend on the
            ' table after this loop.
            myAbrechnungen.Add(New BibAbrechnung(element))
        Next
        '
        ma.Dispose()
        Return myAbrechnungen
        '
    End Function

End Class
