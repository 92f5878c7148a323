' Loads age groups from the database and reports which of them a coded age falls into, with both
' classes exposed to COM. On construction, BibAltergruppen reads all groups through an
' AltergruppeQuery, wraps each row in a BibAltergruppe and stores it in a sorted list keyed by the
' five-digit padded group number. GetListeAlterGruppen asks each group's IsAgeInGroup, which
' compares the group's lower and upper coded bounds through ScheduleHelper.IsIntervalWithin, then
' joins the ids of the matching groups.
Imports System.Runtime.InteropServices
Imports System.Text

'------------------------
<ComClass(BibAltergruppe.ClassId, BibAltergruppe.InterfaceId, BibAltergruppe.EventsId)> _
Public Class BibAltergruppe
    ''' <summary>
    ''' These GUIDs fix the COM identity of the class and its interfaces; changing them breaks
    ''' clients registered against the old values.
    ''' </summary>
    Public Const ClassId As String = "60AB033A-3C7E-4B32-8B46-F26813AF16DA"
    Public Const InterfaceId As String = "C2C856EF-9906-4BA8-96EF-6F6F4930465E"
    Public Const EventsId As String = "71CD7841-C058-4031-A5D5-9F1660BC7656"
    '
    '
    Friend Sub New()

    End Sub
    ''' <summary>
    ''' GroupNumber becomes the id, TargetId the lower bound, Fourth the upper bound and Fifth the
    ''' name; CInt throws on values outside the Integer range.
    ''' </summary>
    Friend Sub New(ByVal row As BibDataset.AltergruppeRow)
        GruppenNummer = CInt(row.GroupNumber)
        VonCodiertValue = CInt(row.TargetId)
        BisCodiertValue = CInt(row.Fourth)
        BezeichnungText = row.Fifth
    End Sub

    Friend GruppenNummer As Integer
    Public ReadOnly Property GruppenId() As Integer
        Get
            GruppenId = GruppenNummer
        End Get
    End Property

    Friend BezeichnungText As String
    Public ReadOnly Property Bezeichnung() As String
        Get
            Bezeichnung = BezeichnungText
        End Get
    End Property

    Friend VonCodiertValue As Integer
    Public ReadOnly Property VonCodiert() As Integer
        Get
            VonCodiert = VonCodiertValue
        End Get
    End Property

    Friend BisCodiertValue As Integer
    Public ReadOnly Property BisCodiert() As Integer
        Get
            BisCodiert = BisCodiertValue
        End Get
    End Property
    '
    Friend Function IsAgeInGroup(ByVal alterCIP As Integer) As Boolean
        ' Test auf Gruppen zu alterCIP:
        Dim noErr As Boolean = True
        ' A lower bound of 0 or less skips this test, so the lower check counts as passed.
        If VonCodiertValue > 0 Then
            noErr = ScheduleHelper.IsIntervalWithin(VonCodiertValue, alterCIP)
        End If

        If noErr Then
            '
            Dim altBis As Integer
            '++V143.4
            If BisCodiertValue <= 0 Then
                ' An upper bound of 0 or less is replaced by 15000 before the same test; the group
                ' matches only when that upper test returns False.
                altBis = 15000
            Else
                altBis = BisCodiertValue
            End If
            '++V143.1 Rückgabedefinition!
            Return Not ScheduleHelper.IsIntervalWithin(altBis, alterCIP)
        End If

        ' Reached only when the lower-bound test failed.
        Return False

    End Function

End Class

''
<ComVisible(True)> _
<ClassInterface(ClassInterfaceType.None)> _
<ComSourceInterfaces(GetType(IBibAltergruppenEvents))> _
<ComDefaultInterface(GetType(IBibAltergruppen))> _
<Guid(BibAltergruppen.ClassId)> _
Public Class BibAltergruppen
    Implements IBibAltergruppen
#Region "GUIDs"
    Public Const ClassId As String = "B3C13B44-E041-4D88-88E0-601F1C1F0B90"
    Public Const InterfaceId As String = "281B1DAA-4C05-430C-BC27-CF64BB8EA681"
    Public Const EventsId As String = "88F7C3F0-8667-420A-B7CB-9078119FC91E"
#End Region
    ''   
    Friend Gruppen As New SortedList(Of String, BibAltergruppe)
    '
    Friend Sub New(ByVal cn As String)
        '++1.16.4 Refactoring
        Dim maBibAltergruppen As BibDataset.AltergruppenDataTable
        Using dbU As New Queries.AltergruppeQuery(cn)
            maBibAltergruppen = dbU.GetAltergruppen()
        End Using
        '
        Dim element As BibDataset.AltergruppeRow
        Dim myAltergruppe As BibAltergruppe
        For Each element In maBibAltergruppen
            myAltergruppe = New BibAltergruppe(element)
            ' Zero-padding makes the string order match numeric order for group numbers 0 to
            ' 99999. A repeated group number makes Add throw and aborts the constructor.
            Gruppen.Add(element.GroupNumber.ToString("00000"), myAltergruppe)
        Next
        '
        maBibAltergruppen.Dispose()
        '
    End Sub
    '    
    Public ReadOnly Property Count() As Integer Implements IBibAltergruppen.Count
        Get
            Count = Gruppen.Count
        End Get
    End Property
    '
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibAltergruppen.GetEnumerator
        ' Values come out in key order, that is by ascending group number.
        Return Gruppen.Values.GetEnumerator
    End Function

    Default Overloads Public ReadOnly Property Item(ByVal key As Object) As BibAltergruppe
        '
        Get
            '
            Try
                ' A Nothing key, an unknown key or any other key type ends in the Catch or the
                ' fall-through and yields Nothing instead of an exception.
                Dim type As System.Type = key.GetType
                If type = GetType(System.String) Then
                    ' String keys must already be in padded form, for example "00042"; "42" finds
                    ' nothing. Lowering the case has no effect on digit keys.
                    Return Gruppen(CStr(key).ToLower)
                ElseIf type = GetType(System.Int32) Or type = GetType(System.Int16) Then
                    ' Int32 and Int16 keys are padded as at load time, so 42 finds "00042"; Long
                    ' keys are not handled and give Nothing.
                    Return Gruppen(CInt(key).ToString("00000"))
                End If
            Catch ex As Exception
            End Try
            Return Nothing
        End Get
        '
    End Property
    '
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Yields the BibAltergruppe values, like GetEnumerator.
        GetEnumerator1 = Gruppen.Values.GetEnumerator
    End Function
    '
    ''++Neu ab V 1.16.4
    ''+++++++++++++++++++++++++++++++++++++++++++
    Public Function GetListeAlterGruppen(ByVal AlterCodiert As Integer) As String Implements IBibAltergruppen.GetListeAlterGruppen
        '
        'Test auf Gruppen zu alterCIP:
        '
        Dim myTxt As New StringBuilder
        ' A coded age of 0 or less returns an empty string without testing any group.
        If (AlterCodiert > 0) And (Gruppen.Count > 0) Then
            For Each myBibAltergruppe As BibAltergruppe In Gruppen.Values
                If myBibAltergruppe.IsAgeInGroup(AlterCodiert) Then
                    myTxt.Append(myBibAltergruppe.GruppenId.ToString())
                    myTxt.Append(vbCrLf)
                End If
            Next
        End If
        '
        If myTxt.Length > 0 Then
            ' Drops the final CRLF: if groups 3 and 7 match, the result is "3" & vbCrLf & "7",
            ' with unpadded ids.
            myTxt.Remove(myTxt.Length - vbCrLf.Length, vbCrLf.Length)
            Return myTxt.ToString
        Else
            Return String.Empty
        End If

    End Function

End Class
