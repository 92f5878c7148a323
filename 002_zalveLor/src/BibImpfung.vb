Imports System.Data.SQLite
Imports zalveLor.ScheduleHelper

''' <summary>
''' BibImpfung Datensatz
''' </summary>
<ComClass(BibImpfung.ClassId, BibImpfung.InterfaceId, BibImpfung.EventsId)> _
Public Class BibImpfung
    Public Const ClassId As String = "a005bdfc-e7f4-419c-a170-8d5fb4347e08"
    Public Const InterfaceId As String = "ccea49c1-136e-4285-bf1a-e4ae471df7fa"
    Public Const EventsId As String = "2a2a615d-2a2b-4fcc-8140-76340ad2ce27"
    Friend IdValue As Integer
    Friend GuidValue As String
    Friend NameValue As String
    Friend KuerzelValue As String
    ''' <summary>
    ''' Vorerkrankungen
    ''' </summary>
    Friend VorerkrankungDiagsValue As String
    ''' <summary>
    ''' im Reisefieber enthaltene Impfungen, neu formatiert einzelImpfungID1;einzelID2
    ''' </summary>
    Friend EnthaltenValue As String
    ''' <summary>
    ''' Einzelimpfungen der Kombiimpfung
    ''' </summary>
    Friend EinzelImpfungenValues() As Integer
    ''' <summary>
    ''' Liste der impfids Semikolon-separiert
    ''' </summary>
    Friend IdsValue As String
    ''' <summary>
    ''' Mindestalter ab wann existiert diese Impfung in Jahren
    ''' </summary>
    Friend MindestalterValue As Integer
    ''' <summary>
    ''' höchst mögliches Alter für diese Impfung in Jahren
    ''' </summary>
    Friend HoechstalterValue As Integer
    ''' <summary>
    ''' Zielgruppenzuordnung; gehört sie zu den üblichen Reiseimpfungen oder Individualprophylaxe
    ''' </summary>
    Friend GruppeValue As Integer
    ''' <summary>
    ''' Impfung in der Schwangerschaft und Stillzeit: nicht empfohlen, nur nach Impflastent. empfohlen
    ''' </summary>
    Friend RegelSchwangerValue As Integer
    Friend IstImpfstoffLieferbarValue As Integer
    ''' <summary>
    ''' Zuordnung zum eigenem ICD10 System
    ''' </summary>
    Friend Icd10Value As String
    ''' <summary>
    ''' Freier text, der bei ICD10-Zuordnung erscheinen soll
    ''' </summary>
    Friend DiagosetextValue As String
    ''' <summary>
    ''' Impfung ist derzeit nur in der Anlage zur aktuellen Verordnung empfohlen, Anlage 2 der Richtlinie,
    ''' </summary>
    Friend ImpfstoffUnbenanntIdValue As Integer
    ''' <summary>
    ''' Ausgabereihenfolge des ListView Controls
    ''' </summary>
    Friend SortOrderValue As Integer

    Private Sub New()

    End Sub
    Friend Sub New(ByVal row As DataRow)
        IdValue = Queries.TableQuery.IntOf(row(0))
        SortOrderValue = Queries.TableQuery.IntOf(row(1))
        GuidValue = Queries.TableQuery.TextOf(row(2))
        ImpfstoffUnbenanntIdValue = Queries.TableQuery.IntOf(row(3))
        NameValue = Queries.TableQuery.TextOf(row(4))
        KuerzelValue = Queries.TableQuery.TextOf(row(5))
        VorerkrankungDiagsValue = Queries.TableQuery.TextOf(row(6))
        EnthaltenValue = Queries.TableQuery.TextOf(row(7))
        IdsValue = Queries.TableQuery.TextOf(row(8))
        EinzelImpfungenValues = ScheduleHelper.ParseIntList(IdsValue)
        MindestalterValue = Queries.TableQuery.IntOf(row(9))
        HoechstalterValue = Queries.TableQuery.IntOf(row(10))
        GruppeValue = Queries.TableQuery.IntOf(row(11))
        RegelSchwangerValue = Queries.TableQuery.IntOf(row(12))
        IstImpfstoffLieferbarValue = Queries.TableQuery.IntOf(row(13))
        Icd10Value = Queries.TableQuery.TextOf(row(14))
        DiagosetextValue = Queries.TableQuery.TextOf(row(15))
    End Sub
    ''' <summary>
    ''' ReadOnly: ImpfId
    ''' </summary>
    Public ReadOnly Property Id() As Integer
        Get
            Return IdValue
        End Get
    End Property
    ''' <summary>
    ''' Guid and SortOrder are the only settable members. BibImpfungen.Item matches 36-character
    ''' strings against Guid.
    ''' </summary>
    Public Property Guid() As String
        Get
            Return GuidValue
        End Get
        Set(ByVal value As String)
            GuidValue = value
        End Set
    End Property
    Public ReadOnly Property ImpfstoffUnbenanntID() As Integer
        Get
            Return Me.ImpfstoffUnbenanntIdValue
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return NameValue
        End Get
    End Property
    Public ReadOnly Property Kuerzel() As String
        Get
            Return KuerzelValue
        End Get
    End Property
    Public ReadOnly Property VorerkrankungDiags() As String
        Get
            Return VorerkrankungDiagsValue
        End Get
    End Property
    ''' <summary>
    ''' ReadOnly: enthält impfung impfID?
    ''' </summary>
    Public ReadOnly Property enthaelt(ByVal impfId As Integer) As Boolean
        Get
            ' Ids below 200 are single vaccinations and contain only themselves. Ids from 200
            ' upward are combinations and are checked against EinzelImpfungen.
            If Id < 200 Then
                If Id = impfId Then Return True
            Else
                ' For a combination whose EinzelImpfungenValues is Nothing, Length throws.
                For i As Integer = 0 To EinzelImpfungen.Length - 1
                    If EinzelImpfungen(i) = impfId Then Return True
                Next
            End If
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Raw stored text, not parsed here.
    ''' </summary>
    Public ReadOnly Property enthalten() As String
        Get
            Return EnthaltenValue
        End Get
    End Property
    ''' <summary>
    ''' ReadOnly: array aller enthaltenen Impfungen single Id 2 bis 5
    ''' </summary>
    Public ReadOnly Property EinzelImpfungen() As Integer()
        Get
            Return EinzelImpfungenValues
        End Get
    End Property
    Public ReadOnly Property Ids() As String
        Get
            ' Uses the same 200 threshold as enthaelt. A single vaccination returns its own Id as
            ' text, e.g. 12 gives "12". A combination returns IdsValue unchanged.
            If Id < 200 Then
                Return Id.ToString
            Else
                Return IdsValue
            End If
        End Get
    End Property
    ''' <summary>
    ''' Mindestalter ab wann existiert diese Impfung in Jahren
    ''' </summary>
    Public ReadOnly Property Mindestalter() As Integer
        Get
            Return MindestalterValue
        End Get
    End Property
    ''' <summary>
    ''' höchstaltersgrenze $Jahre
    ''' </summary>
    Public ReadOnly Property Hoechstalter() As Integer
        Get
            Return HoechstalterValue
        End Get
    End Property
    ''' <summary>
    ''' Empfehlung bzw. Indikation für besondere Berufe, Reisende, Expositionen
    ''' </summary>
    Public ReadOnly Property Gruppe() As Integer
        Get
            Return GruppeValue
        End Get
    End Property
    ''' <summary>
    ''' schwangerschaftsrelevanz
    ''' </summary>
    Public ReadOnly Property RegelSchwanger() As Integer
        Get
            Return RegelSchwangerValue
        End Get
    End Property
    ''' <summary>
    ''' erlaubt für besondere Berufe, Reisende, Expositionen wenn 1, sonst nur 2 oder wenn nichtmehr lieferbar 0
    ''' </summary>
    Public ReadOnly Property istImpfstoffLieferbar() As Integer
        Get
            Return IstImpfstoffLieferbarValue
        End Get
    End Property
    Public ReadOnly Property ICD10() As String
        Get
            Return Icd10Value
        End Get
    End Property
    Public ReadOnly Property Diagosetext() As String
        Get
            Return DiagosetextValue
        End Get
    End Property
    ''' <summary>
    ''' Changes only the display order value. Lookups by key or Id are not affected.
    ''' </summary>
    Public Property SortOrder() As Integer
        Get
            Return SortOrderValue
        End Get
        Set(ByVal value As Integer)
            SortOrderValue = value
        End Set
    End Property
End Class
