' Static helpers for encoded time spans, integer lists and error logging. A span is stored as
' count times 100 plus a unit code: 12 for months, 52 for weeks, 7 for days and 0 for years, so
' 612 is six months and 300 is three years. IntervalCount and IntervalUnit split this code, and
' every span method builds on them. The list helpers split on ";" but join with resource string
' 417, and ParseIntList and ContainsValue send caught exceptions to WriteLog.
Imports System.IO
Imports System.Text

Friend Class ScheduleHelper
#Region "Zeitspannen bearbeiten"
    ''' <summary>
    ''' Returns the unit code, which is the last two decimal digits, for example 52 from 252. A zero
    ''' or negative span gives 0.
    ''' </summary>
    Friend Shared Function IntervalUnit(ByVal interval As Integer) As Integer
        Dim lf As Integer
        Select Case interval
            Case Is > 0
                lf = interval Mod 100

            Case Else
                lf = 0
        End Select
        Return lf
    End Function
    ''' <summary>
    ''' Returns the count, which is the code divided by 100 and floored, for example 2 from 252. A
    ''' zero or negative span gives 0.
    ''' </summary>
    Friend Shared Function IntervalCount(ByVal interval As Integer) As Integer
        Dim lf As Integer
        Select Case interval
            Case Is > 0
                lf = CInt(Int(interval / 100))

            Case Else
                lf = 0
        End Select
        Return lf
    End Function

    ''' <summary>
    ''' Picks a resource string by unit and passes it to DateAdd as the interval argument, with the
    ''' count as the number. A span of zero or less returns startDate unchanged. A positive span
    ''' with unit 0, such as 300, falls to the last case.
    ''' </summary>
    Friend Shared Function AddIntervals(ByVal startDate As Date, ByVal interval As Integer) As Date
        Dim lstr As String
        Dim lz As Integer = 0
        Dim lw As Integer

        Select Case interval
            Case Is > 0
                lw = ScheduleHelper.IntervalCount(interval)
                lz = ScheduleHelper.IntervalUnit(interval)
                Select Case lz
                    Case 12
                        lstr = Global.ResourceStrings.GetResourceString(400)
                    Case 52
                        lstr = Global.ResourceStrings.GetResourceString(401)
                    Case 7
                        lstr = Global.ResourceStrings.GetResourceString(402)
                    Case Else
                        lstr = Global.ResourceStrings.GetResourceString(403)
                End Select
                Return DateAdd(lstr, lw, startDate)
            Case Else
                Return startDate
        End Select

    End Function
    ''' <summary>
    ''' Builds display text from count and unit. A count under 10 is preceded by resource string
    ''' 404. A positive count is followed by 404 and a unit word. Short form uses one string per
    ''' unit. Long form adds 406 when the count exceeds 1, and 407 after that only if withSuffix is
    ''' set. Weeks differ: in long form they append 407 directly for counts above 1, whatever
    ''' withSuffix is.
    ''' </summary>
    Friend Shared Function FormatInterval(ByVal interval As Integer, ByVal longForm As Boolean, Optional ByVal withSuffix As Boolean = False) As String
        Dim lez, lwert As Integer
        Dim ltext As New StringBuilder

        lwert = ScheduleHelper.IntervalCount(interval)
        lez = ScheduleHelper.IntervalUnit(interval)

        If lwert < 10 Then ltext.Append(Global.ResourceStrings.GetResourceString(404))
        ltext.Append(lwert.ToString)
        If lwert > 0 Then
            ltext.Append(Global.ResourceStrings.GetResourceString(404))
            Select Case lez
                Case 12 'monate
                    If longForm Then
                        ltext.Append(Global.ResourceStrings.GetResourceString(405))
                        If lwert > 1 Then
                            ltext.Append(Global.ResourceStrings.GetResourceString(406))
                            If withSuffix Then
                                ltext.Append(Global.ResourceStrings.GetResourceString(407))
                            End If
                        End If
                    Else
                        ltext.Append(Global.ResourceStrings.GetResourceString(408))
                    End If

                Case 52 'Wochen
                    If longForm Then
                        ltext.Append(Global.ResourceStrings.GetResourceString(409))
                        If lwert > 1 Then ltext.Append(Global.ResourceStrings.GetResourceString(407))
                    Else
                        ltext.Append(Global.ResourceStrings.GetResourceString(410))
                    End If

                Case 7 'Tage
                    If longForm Then
                        ltext.Append(Global.ResourceStrings.GetResourceString(411))
                        If lwert > 1 Then
                            ltext.Append(Global.ResourceStrings.GetResourceString(406))
                            If withSuffix Then
                                ltext.Append(Global.ResourceStrings.GetResourceString(407))
                            End If
                        End If
                    Else
                        ltext.Append(Global.ResourceStrings.GetResourceString(412))
                    End If

                Case Else 'jahre
                    If longForm Then
                        ltext.Append(Global.ResourceStrings.GetResourceString(413))
                        If lwert > 1 Then
                            ltext.Append(Global.ResourceStrings.GetResourceString(406))
                            If withSuffix Then
                                ltext.Append(Global.ResourceStrings.GetResourceString(407))
                            End If
                        End If
                    Else
                        ltext.Append(Global.ResourceStrings.GetResourceString(414))
                    End If

            End Select
        Else
            ' A zero count, which every non-positive span produces, returns resource string 415
            ' alone in long form. In short form the text is just 404 followed by 0.
            If longForm Then Return (Global.ResourceStrings.GetResourceString(415))
        End If

        Return ltext.ToString

    End Function
    ''' <summary>
    ''' vergleicht Zeitspanne (interval) ab einem Datum mit dem aktuellen Zeitpunkt
    ''' </summary>
    ''' <param name="interval">Zeitspanne</param>
    ''' <param name="referenceDate">zu vergleichendes Datum</param>
    ''' <returns>
    ''' True: Datum plus Zeitspanne liegt nicht nach dem aktuellen Zeitpunkt
    ''' </returns>
    Friend Shared Function IsDueBy(ByVal interval As Integer, ByVal referenceDate As Date) As Boolean
        Dim lwert, lez As Integer
        Dim lstr As String

        ' Unlike AddIntervals, unit 0 maps to resource string 416, and every code other than 0, 12
        ' and 52, days included, uses 402. A non-positive span has count 0, so referenceDate
        ' itself is compared with Now.
        lwert = ScheduleHelper.IntervalCount(interval)
        lez = ScheduleHelper.IntervalUnit(interval)
        Select Case lez
            Case 0
                lstr = Global.ResourceStrings.GetResourceString(416)
            Case 12 'Monate
                lstr = Global.ResourceStrings.GetResourceString(400)
            Case 52 'Wochen
                lstr = Global.ResourceStrings.GetResourceString(401)
            Case Else
                lstr = Global.ResourceStrings.GetResourceString(402)
        End Select

        ' A due date exactly equal to Now counts as reached, because only a positive Compare
        ' result returns False.
        If Date.Compare(DateAdd(lstr, lwert, referenceDate), Now) > 0 Then Return False Else Return True

    End Function

    ''' <summary>
    ''' prueft ob zeitspanne1 <= zeitspanne2 ist
    ''' </summary>
    ''' <param name="interval1">zeitspanne1</param>
    ''' <param name="interval2">zeitspanne2</param>
    ''' <returns>
    ''' True falls zeitspanne1 <= zeitspanne2
    ''' </returns>
    Friend Shared Function IsIntervalWithin(ByVal interval1 As Integer, ByVal interval2 As Integer) As Boolean
        Dim lwert1, lez1, lwert2, lez2 As Integer

        lwert1 = ScheduleHelper.IntervalCount(interval1)
        lez1 = ScheduleHelper.IntervalUnit(interval1)
        lwert2 = ScheduleHelper.IntervalCount(interval2)
        lez2 = ScheduleHelper.IntervalUnit(interval2)

        ' Each pass steps the coarser span down one unit until both units match: years times 12
        ' give months, months times 4.33 truncated give weeks, weeks times 7 give days. For
        ' example, comparing 100 with 5052: one year becomes 12 months, then Fix(51.96) gives 51
        ' weeks, and 51 <= 50 returns False.
        Do
            If lez1 = lez2 Then
                Return lwert1 <= lwert2
            ElseIf lez1 = 0 Then
                lwert1 = lwert1 * 12
                lez1 = 12
            ElseIf lez2 = 0 Then
                lwert2 = lwert2 * 12
                lez2 = 12
            ElseIf lez1 = 12 Then
                lwert1 = CInt(Fix(lwert1 * 4.33))
                lez1 = 52
            ElseIf lez2 = 12 Then
                lwert2 = CInt(Fix(lwert2 * 4.33))
                lez2 = 52
            ElseIf lez1 = 52 Then
                lwert1 = lwert1 * 7
                lez1 = 7
            ElseIf lez2 = 52 Then
                lwert2 = lwert2 * 7
                lez2 = 7
            Else
                lez1 = 0
                lez2 = 0
            End If
        Loop While lez1 > 0

        Return False
    End Function

#End Region
#Region "Hochkommata setzen"
    ''' <summary>
    ''' Trims the text and adds resource string 417 at the start and the end where it is missing, so
    ''' text already bounded on one side gains only the other side. A blank input comes back as an
    ''' empty string.
    ''' </summary>
    Friend Shared Function EnsureDelimiters(ByVal text As String) As String
        Dim lf As String

        'ueberzaehliger quote wird hier unterdrueckt
        lf = text.Trim
        If lf <> "" Then
            If Not lf.StartsWith(Global.ResourceStrings.GetResourceString(417)) Then lf = Global.ResourceStrings.GetResourceString(417) & lf
            If Not lf.EndsWith(Global.ResourceStrings.GetResourceString(417)) Then lf = lf & Global.ResourceStrings.GetResourceString(417)
        End If

        Return lf
    End Function
#End Region
#Region "XOR auf String anwenden"
    ''' <summary>
    ''' Uses the first character's code as the key and XORs each following character code with it,
    ''' so the result is one character shorter than the input. For example, with key code 1 a
    ''' character of code 66 becomes 67. An exception inside the loop is swallowed and the text
    ''' built so far is returned. An empty input throws before the Try is reached.
    ''' </summary>
    Friend Shared Function XorTransform(ByVal text As String) As String
        Dim lCode As Integer
        Dim lText As New StringBuilder

        lCode = Asc(text.Substring(0, 1))
        Try
            For li As Integer = 1 To text.Length - 1
                lText.Append(Chr(Asc(text.Substring(li, 1)) Xor lCode))
            Next
        Catch ex As Exception
        End Try

        Return lText.ToString

    End Function
#End Region
#Region "CSV separierte Integer als array uebergeben und zurueckgeben"
    ''' <summary>
    ''' Trims semicolons from both ends and splits on the rest. Any part that does not parse,
    ''' including an empty part between two separators, becomes 0, so "3;x;;5" gives 3, 0, 0, 5. An
    ''' input of only semicolons gives an empty array. A caught exception, for example from a null
    ''' text, is logged with resource string 418 and also returns an empty array.
    ''' </summary>
    Friend Shared Function ParseIntList(ByVal text As String) As Integer()
        Dim lArray() As Integer = {}
        Dim listr As String
        Dim lparts() As String
        Dim lwert As Integer

        Try
            listr = text.Trim(";"c)
            If listr.Length > 0 Then
                lparts = listr.Split(";"c)
                If lparts.Length > 0 Then
                    ReDim lArray(lparts.Length - 1)
                    For lwert = 0 To lparts.Length - 1
                        Integer.TryParse(lparts(lwert), lArray(lwert))
                    Next
                End If
            End If

        Catch ex As Exception
            WriteLog(Global.ResourceStrings.GetResourceString(418) & ex.Message)
        End Try

        ParseIntList = lArray

    End Function
    ''' <summary>
    ''' Puts resource string 417 between values but not after the last one. An empty array gives
    ''' String.Empty, and a one-element array gives just that number.
    ''' </summary>
    Friend Shared Function JoinIntList(ByVal values() As Integer) As String
        Dim lText As New StringBuilder

        If values.Length = 0 Then
            Return String.Empty
        End If

        If values.Length > 1 Then
            For li As Integer = 0 To values.Length - 2
                lText.Append(values(li).ToString)
                lText.Append(Global.ResourceStrings.GetResourceString(417))
            Next li
        End If

        lText.Append(values(values.Length - 1).ToString)


        JoinIntList = lText.ToString

    End Function
    ''' <summary>
    ''' Parses, sorts ascending and joins again. For example, "5;;2" becomes 0, 2 and 5 joined by
    ''' resource string 417, because the empty part sorts as 0.
    ''' </summary>
    Friend Shared Function NormalizeIntList(ByVal text As String) As String
        Dim larray() As Integer

        larray = ParseIntList(text.Trim(";"c))
        Array.Sort(larray)

        Return JoinIntList(larray)
    End Function

    ''' <summary>
    ''' enthaelt eine Liste von durch ";" getrennten Integerzahlen den Integerwert value ?
    ''' </summary>
    ''' <param name="list">Liste von durch ";" getrennten Integerzahlen</param>
    ''' <param name="value">Integerwert</param>
    ''' <returns>
    ''' True: Enthalten
    ''' </returns>
    Friend Shared Function ContainsValue(ByRef list As String, ByVal value As Integer) As Boolean
        Dim larray() As Integer
        Try
            ' Unparseable and empty parts read as 0, so searching for 0 succeeds on a list such as
            ' "1;;2".
            larray = ScheduleHelper.ParseIntList(list)
            If larray.Length > 0 Then
                For li = 0 To larray.Length - 1
                    If larray(li) = value Then Return True
                Next
            End If
        Catch ex As Exception
            WriteLog(Global.ResourceStrings.GetResourceString(419) & ex.Message)
        End Try
        Return False
    End Function

#End Region
#Region "Betriebsfehler ins Protokoll und MesseageBox"
    ''' <summary>
    ''' Appends a timestamped line to the log file under elnedorBib.BasePath. If writing fails, only
    ''' the bare message is shown in a message box.
    ''' </summary>
    Friend Shared Sub WriteLog(ByVal message As String)
        Dim lpath As String
        Dim lstr As New StringBuilder

        ' Each line is the short date, resource string 404, the short time, 404 again, and the
        ' message. The StreamWriter's append flag keeps earlier lines in the file.
        lpath = IO.Path.Combine(elnedorBib.BasePath, Global.ResourceStrings.GetResourceString(420))

        Try
            lstr.Append(Now.ToShortDateString)
            lstr.Append(Global.ResourceStrings.GetResourceString(404))
            lstr.Append(Now.ToShortTimeString)
            lstr.Append(Global.ResourceStrings.GetResourceString(404))
            lstr.Append(message)

            Using lalog As New StreamWriter(lpath, True)
                lalog.WriteLine(lstr.ToString)
                lalog.Close()
            End Using

        Catch ex As Exception
            MsgBox(message)
        End Try
    End Sub

    Friend Shared Sub ReservedHook(ByVal text As String)
        Exit Sub
    End Sub

#End Region

End Class
