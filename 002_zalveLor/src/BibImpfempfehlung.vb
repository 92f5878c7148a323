' Holds one vaccination recommendation: the vaccination id, its origin, the kind of service, a
' validity mode with age limits, and a prescription type. Instances come either from a BibDataset
' row or from explicit values. Only IdxKey, Impfleistungs_Art, gueltig and the two age limits can
' be changed afterwards. Text turns the validity mode and age limits into a short German
' description for display.
Imports System.Text

<ComClass("740f23b6-ebc8-4718-a2c6-fa4ccd922786", "a7832f2f-be8c-4122-a64f-651c2eebb248", "60b6ab14-5bd6-48ca-b954-e0fbd017a7c8")>
Public Class BibImpfempfehlung
    Public Const ClassId As String = "740f23b6-ebc8-4718-a2c6-fa4ccd922786"
    Public Const InterfaceId As String = "a7832f2f-be8c-4122-a64f-651c2eebb248"
    Public Const EventsId As String = "60b6ab14-5bd6-48ca-b954-e0fbd017a7c8"

    Friend _rowId As Integer
    Friend ImpfIdValue As Integer
    Friend HerkunftValue As Integer
    Friend ImpfleistungArtValue As zalveLor.Bibglobal.Impfleistung_Art
    Friend GueltigValue As Integer  '   0 ist ungültig, 1 Lebenszeit, 2 Periode, 3 Nur einmal jemals, 5 Nachholung 
    Friend AbAlterValue As Integer
    Friend BisAlterValue As Integer
    Friend NachholalterValue As Integer
    Friend RezeptArtValue As Integer
    Friend IdxKeyValue As String


    ''' <summary>
    ''' Being private, this constructor forces all other code through one of the Friend
    ''' constructors, which fill every value field.
    ''' </summary>
    Private Sub New()

    End Sub
    Friend Sub New(ByVal drw As BibDataset.ImpfempfehlungRow)
        With drw
            ' Columns map by position to the fields in declaration order. CInt throws if a column
            ' holds something not convertible to Integer, and the enum cast keeps numbers outside
            ' Impfleistung_Art as they are.
            _rowId = CInt(.Column1)
            ImpfIdValue = CInt(.Column2)
            HerkunftValue = CInt(.Column3)
            ImpfleistungArtValue = CType(CInt(.Column4), Bibglobal.Impfleistung_Art)
            GueltigValue = CInt(.Column5)
            AbAlterValue = CInt(.Column6)
            BisAlterValue = CInt(.Column7)
            NachholalterValue = CInt(.Column8)
            RezeptArtValue = CInt(.Column9)
        End With
        ' IdxKey is not part of the row; it starts empty and is left for the caller to assign.
        IdxKeyValue = String.Empty

    End Sub
    Friend Sub New(ByVal newID As Integer, ByVal newHerkunft As Integer, ByVal newImpfleistungs_Art As Bibglobal.Impfleistung_Art,
                   ByVal newgueltig As Integer, ByVal newabAlter As Integer, ByVal newbisAlter As Integer,
                   ByVal newNachholalter As Integer, ByVal newRezept_Art As Integer)
        ' _rowId is not set here, so ROWID reads 0 for recommendations built from values.
        ImpfIdValue = newID
        HerkunftValue = newHerkunft
        ImpfleistungArtValue = newImpfleistungs_Art
        GueltigValue = newgueltig
        AbAlterValue = newabAlter
        BisAlterValue = newbisAlter
        NachholalterValue = newNachholalter
        RezeptArtValue = newRezept_Art
        IdxKeyValue = String.Empty

    End Sub

    Public Property IdxKey As String
        Get
            Return IdxKeyValue
        End Get
        Set(value As String)
            IdxKeyValue = value
        End Set
    End Property
    Public ReadOnly Property ROWID As Integer
        Get
            Return _rowId
        End Get

    End Property
    Public ReadOnly Property ImpfId As Integer
        Get
            Return ImpfIdValue
        End Get
    End Property
    Public ReadOnly Property Herkunft As Integer
        Get
            Return HerkunftValue
        End Get
    End Property
    Public Property Impfleistungs_Art As Bibglobal.Impfleistung_Art
        Get
            Return ImpfleistungArtValue
        End Get
        Set(value As Bibglobal.Impfleistung_Art)
            ImpfleistungArtValue = value
        End Set
    End Property

    Public Property gueltig As Integer
        Get
            Return GueltigValue
        End Get
        Set(ByVal value As Integer)
            GueltigValue = value
        End Set
    End Property

    Public Property abAlter() As Integer
        Get
            Return AbAlterValue
        End Get
        Set(ByVal newDate As Integer)
            AbAlterValue = newDate
        End Set
    End Property

    Public Property bisAlter() As Integer
        Get
            Return BisAlterValue
        End Get
        Set(ByVal newDate As Integer)
            BisAlterValue = newDate
        End Set
    End Property

    Public ReadOnly Property Nachholalter() As Integer
        Get
            Return NachholalterValue
        End Get
    End Property

    Public ReadOnly Property Rezept_Art As Integer
        Get
            Return RezeptArtValue
        End Get
    End Property

    ''' <summary>
    ''' Gibt die Kurzbeschreibung der Impfempfehlung zurück
    ''' </summary>
    Public ReadOnly Property Text As String
        Get
            Dim erg As New StringBuilder()
            ' Mode 1 yields only the prefix "Empfehlung für " with nothing after it. Mode 0, mode
            ' 4 and any value other than 1, 2, 3 and 5 yield an empty string.
            If GueltigValue = 1 Then
                erg.Append("Empfehlung für ")
            ElseIf GueltigValue = 2 Then
                ' Each bound is added only when above 0, and each part starts with a space. So
                ' gueltig 2 with abAlter 12 and the other two at 0 gives " ab Alter " plus
                ' FormatInterval(12) plus " Mon.". The catch-up age gets no " Mon." suffix.
                If AbAlterValue > 0 Then
                    erg.Append(" ab Alter ")
                    erg.Append(ScheduleHelper.FormatInterval(AbAlterValue, False, False))
                    erg.Append(" Mon.")
                End If
                If BisAlterValue > 0 Then
                    erg.Append(" bis Alter ")
                    erg.Append(ScheduleHelper.FormatInterval(BisAlterValue, False, False))
                    erg.Append(" Mon.")
                End If
                If NachholalterValue > 0 Then
                    erg.Append(" bis Nachholalter ")
                    erg.Append(ScheduleHelper.FormatInterval(NachholalterValue, False, False))
                End If

            ElseIf GueltigValue = 3 Then
                ' Modes 3 and 5 take their whole text from resource strings 496 and 497.
                erg.Append(Global.ResourceStrings.GetResourceString(496))
            ElseIf GueltigValue = 5 Then
                erg.Append(Global.ResourceStrings.GetResourceString(497))
            End If
            Return erg.ToString
        End Get
    End Property

End Class
