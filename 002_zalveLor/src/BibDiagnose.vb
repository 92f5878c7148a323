Imports System.Runtime.InteropServices

'------------------------
<ComClass(BibDiagnose.ClassId, BibDiagnose.InterfaceId, BibDiagnose.EventsId)> _
Public Class BibDiagnose
    ''' <summary>
    ''' These three GUIDs are passed to ComClass and fix the COM identity of the class, its
    ''' interface and its event interface. Registered COM clients depend on them staying unchanged.
    ''' </summary>
    Public Const ClassId As String = "950347EC-677E-4DD7-9687-853837E4B95A"
    Public Const InterfaceId As String = "2930E56C-47DA-4815-A554-8E31DC6B1608"
    Public Const EventsId As String = "5F856666-8E43-4DA8-A2D2-D55385B73836"

    ''' <summary>
    ''' Only code in this assembly can create an instance. These defaults produce the placeholder
    ''' entry that BibDiagnosen keeps as FallbackDiagnose. The loader overwrites the fields it reads
    ''' for each table row.
    ''' </summary>
    Friend Sub New()
        ' An entry that was not built from a table row reports rowId -1.
        RowNumber = -1
        Icd10Code = String.Empty
        ' Text starts as "*" rather than empty. GefaehrdungIds is parsed from GefaehrdungenText,
        ' so GefaehrdungenCount counts parsed ids, not characters of the text.
        DiagnoseText = "*"
        GefaehrdungenText = String.Empty
        ImpfungenText = String.Empty
        ValidityDays = 0
        QuestionDays = 0
        ' GefaehrdungIds is assigned here, so GefaehrdungenCount and GefaehrdungenItem have an
        ' array to read even on the placeholder entry.
        GefaehrdungIds = ScheduleHelper.ParseIntList(GefaehrdungenText)

    End Sub

    ''' <summary>
    ''' These Friend fields are written only by this assembly, during loading. COM and other callers
    ''' read them through the read-only properties that follow.
    ''' </summary>
    Friend RowNumber As Integer
    Public ReadOnly Property rowId() As Integer
        Get
            rowId = RowNumber
        End Get
    End Property

    Friend Icd10Code As String
    Public ReadOnly Property ICD10() As String
        Get
            ICD10 = Icd10Code
        End Get
    End Property

    Friend DiagnoseText As String
    Public ReadOnly Property Text() As String
        Get
            Text = DiagnoseText
        End Get
    End Property

    Friend GefaehrdungenText As String
    Public ReadOnly Property Gefaehrdungen() As String
        Get
            Gefaehrdungen = GefaehrdungenText
        End Get
    End Property

    ''' <summary>
    ''' This array is derived from GefaehrdungenText. Both places shown that set the text also
    ''' reparse it into this array, and any new writer of the text must do the same.
    ''' </summary>
    Friend GefaehrdungIds() As Integer
    Public ReadOnly Property GefaehrdungenCount() As Integer
        Get
            GefaehrdungenCount = GefaehrdungIds.Length
        End Get
    End Property

    Public ReadOnly Property GefaehrdungenItem(ByVal idx As Integer) As Integer
        Get
            ' The index is 1-based. With ids {4, 7}, item 1 gives 4, and item 0 or 3 gives 0, the
            ' Integer default of Nothing.
            If (idx > 0) AndAlso (idx <= GefaehrdungIds.Length) Then
                Return GefaehrdungIds(idx - 1)
            End If
            Return Nothing
        End Get
    End Property

    Friend ImpfungenText As String
    Public ReadOnly Property Impfungen() As String
        Get
            Impfungen = ImpfungenText
        End Get
    End Property

    Friend ValidityDays As Integer
    Public ReadOnly Property TageGueltig() As Integer
        Get
            TageGueltig = ValidityDays
        End Get
    End Property

    Friend QuestionDays As Integer
    Public ReadOnly Property TageFragen() As Integer
        Get
            TageFragen = QuestionDays
        End Get
    End Property

    Public ReadOnly Property DiagIstGueltig(ByVal DiagDatum As Date, ByVal Stichtag As Date) As Integer
        Get
            ' Returns 1 when either day count is zero or less, or Stichtag is not after DiagDatum.
            ' With ValidityDays 365 and QuestionDays 30: days 0 to 365 give 1, 366 to 395 give 2,
            ' 396 to 425 give 0, and over 425 give -1.
            Dim myRet As Integer = 1
            ' And evaluates both operands, but both are plain field reads, so this has no side
            ' effect.
            If ((ValidityDays > 0) And (QuestionDays > 0)) Then
                If (Stichtag > DiagDatum) Then
                    ' Days holds only the whole-day part of the difference, so partial days are
                    ' dropped.
                    Dim Tage As Integer = (Stichtag - DiagDatum).Days
                    '
                    If (Tage > (ValidityDays + 2 * QuestionDays)) Then
                        ' The limits are tested from the widest down. If Tage > ValidityDays were
                        ' tested first, every expired date would return 2. With 365 and 30, Tage
                        ' 426 stops here with -1.
                        myRet = -1
                    ElseIf (Tage > (ValidityDays + QuestionDays)) Then
                        ' With 365 and 30, Tage 400 fails the first test (over 425) and passes
                        ' this one (over 395).
                        myRet = 0
                    ElseIf (Tage > ValidityDays) Then
                        ' With 365 and 30, Tage 370 lands here. Tage 365 skips every branch and
                        ' keeps 1.
                        myRet = 2
                    End If
                End If
            End If

            Return myRet
        End Get
    End Property
    '
End Class

'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
'Ergänzung V 1.00
'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
<ComVisible(True)> _
<ClassInterface(ClassInterfaceType.None)> _
<ComSourceInterfaces(GetType(IBibDiagnosenEvents))> _
<ComDefaultInterface(GetType(IBibDiagnosen))> _
<Guid(BibDiagnosen.ClassId)> _
Public Class BibDiagnosen
    Implements IBibDiagnosen
#Region "GUIDs"
    ''' <summary>
    ''' The Guid attribute on the class reads ClassId, and ComDefaultInterface and
    ''' ComSourceInterfaces name the interfaces COM exposes.
    ''' </summary>
    Public Const ClassId As String = "8510A0A4-1F3D-4359-879A-C9B9F706415A"
    Public Const InterfaceId As String = "9883C48C-E807-4D1B-A1F9-02D62D9E29F2"
    Public Const EventsId As String = "58E83D28-B6C4-4529-943C-C1B70C3F0E55"
#End Region
    ''' <summary>
    ''' The list is keyed by upper-cased ICD code. Because SortedList orders by key, enumeration and
    ''' IndexOf positions follow key order, not table order.
    ''' </summary>
    Friend Diagnosen As SortedList(Of String, BibDiagnose)
    ''' <summary>
    ''' Item returns this entry, instead of Nothing, whenever a String key matches nothing or the
    ''' key is not a String.
    ''' </summary>
    Friend FallbackDiagnose As BibDiagnose
    '
    Friend Sub New(ByVal cn As String)
        Diagnosen = New SortedList(Of String, BibDiagnose)
        FallbackDiagnose = New BibDiagnose
        Dim liste As New System.Text.StringBuilder
        Using dbD As New Queries.TableQuery(cn)
            For Each row As DataRow In dbD.Fill(New BibDataset.DiagnosenDataTable).Rows
                Dim myDiagnose As New BibDiagnose
                myDiagnose.RowNumber = Queries.TableQuery.IntOf(row(0))
                myDiagnose.ValidityDays = Queries.TableQuery.IntOf(row(1))
                ' The key is upper-cased so it matches the upper-cased keys that Item and IndexOf
                ' look up.
                myDiagnose.Icd10Code = Queries.TableQuery.TextOf(row(2)).ToUpper
                myDiagnose.DiagnoseText = Queries.TableQuery.TextOf(row(3))
                myDiagnose.GefaehrdungenText = Queries.TableQuery.TextOf(row(4))
                myDiagnose.ImpfungenText = Queries.TableQuery.TextOf(row(5))
                ' The ids are parsed only after the text is set, which keeps GefaehrdungIds in
                ' step with GefaehrdungenText.
                myDiagnose.GefaehrdungIds = ScheduleHelper.ParseIntList(myDiagnose.GefaehrdungenText)
                ' A second row whose code upper-cases to an existing key makes Add throw
                ' ArgumentException, which ends construction.
                Diagnosen.Add(myDiagnose.ICD10, myDiagnose)
                ' The separator goes only between codes, so rows A and B give A, separator, B.
                ' This list follows table row order, not key order.
                If liste.Length > 0 Then liste.Append(Bibglobal.Separator)
                liste.Append(myDiagnose.ICD10)
            Next
        End Using
        VollstaendigeListe = liste.ToString
    End Sub
    '
    Public Function IndexOf(ByVal myICD As String) As Integer
        ' Keys are upper-case ICD codes; a Nothing argument throws.
        Return Diagnosen.IndexOfKey(myICD.ToUpper)
    End Function

    '
    Public ReadOnly Property Count() As Integer Implements IBibDiagnosen.Count
        Get
            Count = Diagnosen.Count
        End Get
    End Property

    '
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibDiagnosen.GetEnumerator
        ' Values are yielded in sorted key order.
        Return Diagnosen.Values.GetEnumerator
    End Function

    Default Overloads Public ReadOnly Property Item(ByVal key As Object) As BibDiagnose
        '
        Get

            ' A Nothing key throws NullReferenceException here, because GetType is called outside
            ' any Try. A key of another type returns FallbackDiagnose.
            Dim type As System.Type = key.GetType
            If type = GetType(System.String) Then
                'rückgabe direkt
                Dim BibD As BibDiagnose = Nothing
                Dim mykey As String = CStr(key).ToUpper
                Try
                    ' A missing key throws KeyNotFoundException. The catch below uses that
                    ' exception in place of a TryGetValue check.
                    BibD = Diagnosen(mykey)
                Catch ex As Exception
                    ' Versuch mit Kurzform (1-3 Zeichen):
                    If (mykey.Length = 5) Then
                        ' The key is shortened only when the first lookup failed. ABCDE becomes
                        ' ABC, while a missing key of any other length is retried unchanged and
                        ' then falls back.
                        mykey = mykey.Substring(0, 3)
                    End If
                End Try
                ' BibD is still Nothing exactly when the first lookup threw, so the second lookup
                ' runs only then.
                If (BibD Is Nothing) Then
                    Try
                        BibD = Diagnosen(mykey)
                    Catch ex As Exception
                        BibD = FallbackDiagnose
                    End Try
                End If

                Return BibD
            End If
            Return FallbackDiagnose
        End Get
        '
    End Property

    '
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Yields the BibDiagnose values, like GetEnumerator.
        GetEnumerator1 = Diagnosen.Values.GetEnumerator
    End Function

    Friend VollstaendigeListe As String
    Public ReadOnly Property LstVollstaendigICD10() As String Implements IBibDiagnosen.LstVollstaendigICD10
        Get
            ' The value is fixed once in the constructor and does not change afterward.
            LstVollstaendigICD10 = VollstaendigeListe
        End Get
    End Property

End Class
