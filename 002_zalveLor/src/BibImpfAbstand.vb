''' <summary>
''' Describes one vaccination schema as a list of day intervals between doses. From that list it
''' derives the dose count, single intervals, shifted dates and a header line for the vaccination
''' overview.
''' </summary>
<ComClass("FC984D5C-FEAE-4FE9-860C-38F7FF410F06", "83996DC5-881A-405F-8E4C-C3894AE9A336", "E89972D6-28E9-4BCD-BE96-A1907CA0927D")>
Public Class BibImpfAbstand
    Public Const ClassId As String = "FC984D5C-FEAE-4FE9-860C-38F7FF410F06"
    Public Const InterfaceId As String = "83996DC5-881A-405F-8E4C-C3894AE9A336"
    Public Const EventsId As String = "E89972D6-28E9-4BCD-BE96-A1907CA0927D"

    Friend _schemaId As Integer
    Friend BaseCount As Integer
    ''' <summary>
    ''' Interval i, counted from 1 in the public members, lies at index i-1. A single 0 entry means
    ''' a one-dose schema with no interval.
    ''' </summary>
    Friend IntervalDays() As Integer

    Friend Sub New()
        _schemaId = 100
        BaseCount = 1
        ReDim IntervalDays(0)
        IntervalDays(0) = 0
    End Sub
    Friend Sub New(ByVal row As BibDataset.ImpfAbstandRow)
        _schemaId = CInt(row.Id)
        BaseCount = CInt(row.Key)
        IntervalDays = ScheduleHelper.ParseIntList(row.Text)
    End Sub
    Public ReadOnly Property SchemaID As Integer
        Get
            Return _schemaId
        End Get
    End Property


    ''' <summary>
    ''' die Anzahl der Impfungen.
    ''' </summary>
    ''' <value> Integer</value>
    ''' <returns>die Anzahl der Impfungen</returns>
    Public ReadOnly Property Anzahl As Integer
        Get
            ' Two intervals {28, 180} give 3 doses, while an empty list or a leading 0 gives 1, so
            ' Anzahl is never below 1.
            If IntervalDays.Length < 1 OrElse IntervalDays(0) = 0 Then
                Return 1
            End If
            Return IntervalDays.Length + 1
        End Get
    End Property


    Public ReadOnly Property Abstand(idx As Integer) As Integer
        Get
            ' idx counts from 1 and must be at least 1: Abstand(1) reads IntervalDays(0), and an
            ' idx past the end returns 0.
            If IntervalDays.Length >= idx Then
                Return IntervalDays(idx - 1)
            End If
            Return 0
        End Get
    End Property

    Public Function GetDatumPlusAbstand(ByVal Datum As Date, ByVal AbstandIdx As Integer) As Date
        ' Uses the same 1-based index as Abstand. Past the end of the list the date comes back
        ' unchanged.
        If IntervalDays.Length >= AbstandIdx Then
            Return ScheduleHelper.AddIntervals(Datum, IntervalDays(AbstandIdx - 1))
        End If
        Return Datum
    End Function
    ''' <summary>
    ''' Gibt den String für den Kopfteil der Impfübersicht zurück
    ''' </summary>
    Public Function GetZeileAbstaendeText() As String
        Dim Such As System.Text.StringBuilder
        Dim cnt As Integer
        If Me.Anzahl < 0 Then
            Return String.Empty
        ElseIf Anzahl = 1 Then
            Return "1 Impfung üblich"
        End If
        Such = New Text.StringBuilder
        Such.Append("Impfschema ")
        Such.Append(Anzahl.ToString)
        Such.Append(" Impfungen üblich")

        ' For {28, 180} this yields "Impfschema 3 Impfungen üblich mit Abständen ", followed by
        ' the two intervals formatted by ScheduleHelper.FormatInterval and joined with " und ".
        If Anzahl > 2 Then
            Such.Append(" mit Abständen ")
        ElseIf Anzahl = 2 Then
            Such.Append(" mit Abstand ")
        Else
            Return Such.ToString
        End If
        For cnt = 0 To IntervalDays.Length - 1
            If cnt > 0 Then
                Such.Append(" und ")
            End If
            Such.Append(ScheduleHelper.FormatInterval(IntervalDays(cnt), False, False))
        Next
        Return Such.ToString
    End Function
End Class
