Imports System.Runtime.InteropServices

''' <summary>
''' beschreibt eine Gefährdung oder Exposition auf Basis der Medizinalstatistik.
''' </summary>
<ComClass("6ce44bb5-bdff-4d98-8601-4591ce4ab749", "52fe0cf4-7dd9-4dba-b3b8-35323e1d7137", "ebd3be3f-df15-4b93-afa9-0b2e69fc54bb")>
Public Class BibGefaehrdung
    ''' <summary>
    ''' These constants repeat the GUIDs in the ComClass attribute. Registered COM clients bind
    ''' to them, so they must stay identical to the attribute.
    ''' </summary>
    Public Const ClassId As String = "6ce44bb5-bdff-4d98-8601-4591ce4ab749"
    Public Const InterfaceId As String = "52fe0cf4-7dd9-4dba-b3b8-35323e1d7137"
    Public Const EventsId As String = "ebd3be3f-df15-4b93-afa9-0b2e69fc54bb"

    Friend RecordId As Integer
    Friend GuidValue As String ' guid String 
    Friend MhValue As String ' Medizinalstatistik
    Friend TitelValue As String ' Titel 
    Friend Icd10Value As String ' ICD10 
    Friend Icd10VValue As String
    Friend NichtimpfenValue As String ' Indikation zur Nichtimpfung
    Friend EmpfohlenValue As String ' Indikation zur empfohlenen Impfung
    Friend WarnhinweiseValue As String ' Warnhinweise
    ''' <summary>
    ''' A value of zero means no limit. If both ValidityDays and QuestionDays are zero,
    ''' GefIstGueltig always returns 1.
    ''' </summary>
    Friend ValidityDays As Integer ' Tage,  für die Titer und Impfung als gültig anzusehen ist
    Friend QuestionDays As Integer ' Tage, für die Empfehlung zur Titerbestimmung oder Wiederholungsimpfung tolerabel sind

    ''' <summary>
    ''' The constructor is Friend, so only code inside this assembly can create instances. COM
    ''' and external callers only receive them.
    ''' </summary>
    Friend Sub New()
    End Sub

    Public ReadOnly Property Id As Integer
        Get
            Return RecordId
        End Get
    End Property
    Public Property Guid As String
        Get
            Return GuidValue
        End Get
        Set(value As String)
            GuidValue = value
        End Set
    End Property
    Public ReadOnly Property MH As String
        Get
            Return MhValue
        End Get
    End Property
    Public ReadOnly Property Titel As String
        Get
            Return TitelValue
        End Get
    End Property
    Public ReadOnly Property ICD10 As String
        Get
            Return Icd10Value
        End Get
    End Property
    Public ReadOnly Property ICD10V As String
        Get
            Return Icd10VValue
        End Get
    End Property
    Public ReadOnly Property nichtimpfen As String
        Get
            Return NichtimpfenValue
        End Get
    End Property
    Public ReadOnly Property empfohlen As String
        Get
            Return EmpfohlenValue
        End Get
    End Property
    Public ReadOnly Property Warnhinweise As String
        Get
            Return WarnhinweiseValue
        End Get
    End Property

    ''' <summary>
    ''' für wie viele Tage gilt bei Basisimmunität eine Impfung bei dieser Indikation?
    ''' </summary>
    ''' <value>Integer</value>
    Public ReadOnly Property Tage_gueltig As Integer
        Get
            Return ValidityDays
        End Get
    End Property
    ''' <summary>
    ''' Für wie viele Tage werden Nachfragen zu Nachtestungen toleriert?
    ''' </summary>
    ''' <value>Integer</value>
    Public ReadOnly Property Tagefragen As Integer
        Get
            Return QuestionDays
        End Get
    End Property

    ''' <summary>
    ''' liefert den Wert 1, falls sowohl Tage_gueltig als auch Tagefragen leer sind oder bewirkt, dass die gegebene Impfung
    ''' unter Berücksichtigung der Differenz zwischen DiagDatum und Stichtag entweder noch gültig ist (1),
    ''' neu aufgenommen werden soll(0), abgewiesen werden kann (-1) oder eine Empfehlung hergibt(2)
    ''' </summary>
    ''' <param name="DiagDatum">Datum der Restimmunität bei Gefährdungs- und Nicht- sowie Kontraindikationen, der letzten Anwendung bei Risikogruppen und Impfempfehlungen oder des letzten Auffrischens eines Titers</param>
    ''' <param name="Stichtag">Datum, für das die Impfung abgerechnet oder eine Titerbestimmung durchgeführt werden soll.</param>
    ''' <returns>1, wenn die Impfung noch gültig ist; 0, wenn sie neu aufgenommen werden soll; -1, wenn sie abgewiesen werden kann; 2, wenn eine Empfehlung ausgesprochen werden kann.</returns>
    Public ReadOnly Property GefIstGueltig(DiagDatum As DateTime, Stichtag As DateTime) As Integer
        Get
            ' Example with ValidityDays 365 and QuestionDays 30: a diff up to 365 gives 1, 366
            ' to 395 gives 2, 396 to 425 gives 0, and above 425 gives -1.
            Dim diff As Long
            ' This default of 1 ("still valid") is returned when no limits are set, the dates
            ' are unusable, or an exception occurs.
            Dim gueltig As Integer = 1
            Try
                If ValidityDays > 0 OrElse QuestionDays > 0 Then
                    ' An unset DiagDatum (DateTime.MinValue), or a Stichtag on or before
                    ' DiagDatum, leaves the result at 1.
                    If DiagDatum > DateTime.MinValue AndAlso Stichtag > DiagDatum Then
                        ' For a day interval, the week arguments have no effect on the result.
                        diff = DateDiff(DateInterval.Day, DiagDatum, Stichtag, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        ' The thresholds are tested from largest to smallest. Each comparison
                        ' is strict, so a diff exactly on a boundary falls into the lower
                        ' band.
                        If diff > ValidityDays + 2 * QuestionDays Then
                            gueltig = -1
                        ElseIf diff > ValidityDays + QuestionDays Then
                            gueltig = 0
                        ElseIf diff > ValidityDays Then
                            gueltig = 2
                        End If
                    End If
                End If
            Catch ex As Exception
                ' The error is only logged; the caller still receives 1.
                ScheduleHelper.WriteLog("Ungültiger Aufruf von GefIstGueltig mit " & ex.Message)
            End Try
            Return gueltig
        End Get
    End Property
End Class
