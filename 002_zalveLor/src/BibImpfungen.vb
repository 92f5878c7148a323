' Loads the whole immunisation table once and fills three structures in a single pass. Every entry
' is keyed by its formatted Id, the entries that list preconditions in VorerkrankungDiags are
' keyed the same way, and each combination immunisation maps its Id to its Ids string. Ids below
' 200 count as single immunisations and raise LastIID to the highest such Id, which GetListSorted
' uses as the upper bound for single Ids. Item looks entries up by GUID, key text or number, while
' the diagnosis searches scan only the smaller list.
Imports System.Text
Imports System.Data.SQLite
Imports System.Runtime.InteropServices
Imports zalveLor.ScheduleHelper

''' <summary>
''' class for IBibImpfungen haltet die komplette BibImpfung-DB als Sortedlist
''' </summary>
<ClassInterface(ClassInterfaceType.None), _
    ComSourceInterfaces(GetType(IBibImpfungenEvents)), _
    ComDefaultInterface(GetType(IBibImpfungen))> _
<System.Runtime.InteropServices.Guid(BibImpfungen.ClassId), _
    ComVisible(True)> _
Public Class BibImpfungen
    Implements IBibImpfungen, IEnumerable
    Public Const ClassId As String = "BCCD98BC-96FA-467B-9133-B3F5D91A39A9"
    Public Const InterfaceId As String = "6097E8AE-19D1-4FFB-BFE0-B8FCD2EEA514"
    Public Const EventsId As String = "4EE7AFA1-9FF4-42DB-BC8C-3085F45EE6D4"
    ''' <summary>
    ''' Stays 0 when the table holds no Id below 200.
    ''' </summary>
    Friend LastIidValue As Integer
    ''' <summary>
    ''' Sortedlist of impfdb entries
    ''' </summary>
    Friend ImpfungenByKuerzel As SortedList(Of String, BibImpfung)
    Friend ImpfungenWithDiagnosis As SortedList(Of String, BibImpfung)
    ''' <summary>
    ''' Liste der Kombiimpfungen
    ''' </summary>
    Friend KombiImpfungenById As Dictionary(Of Integer, String)

    ''' <summary>
    ''' Loads every immunisation. Ids below 200 are single ones and set LastIID; from 200 upward
    ''' they are combinations, whose Ids list KombiImpfungen gives.
    ''' </summary>
    Friend Sub New(ByVal cn As String)
        ImpfungenByKuerzel = New SortedList(Of String, BibImpfung)
        ImpfungenWithDiagnosis = New SortedList(Of String, BibImpfung)
        KombiImpfungenById = New Dictionary(Of Integer, String)
        Using dbI As New Queries.TableQuery(cn)
            For Each row As DataRow In dbI.Fill(New BibDataset.ImpfungenDataTable).Rows
                Dim impfung As New BibImpfung(row)
                ' The key is the Id formatted with a format string from the resources, not the
                ' Kuerzel, so both SortedLists are ordered by this Id text. A duplicate Id makes
                ' Add throw and aborts the constructor.
                Dim key As String = impfung.Id.ToString(Global.ResourceStrings.GetResourceString(469))
                ImpfungenByKuerzel.Add(key, impfung)
                If impfung.VorerkrankungDiags.Length > 0 Then ImpfungenWithDiagnosis.Add(key, impfung)
                If impfung.Id < 200 Then
                    ' With single Ids 3, 17 and 12 read in that order, LastIID ends at 17.
                    If impfung.Id > LastIidValue Then LastIidValue = impfung.Id
                Else
                    KombiImpfungenById.Add(impfung.Id, impfung.Ids)
                End If
            Next
        End Using
    End Sub
    ''' <summary>
    ''' Index der Impfung mit übergebener Id Kuerzel oder 1..n
    ''' </summary>
    Public Function IndexOf(ByVal myKuerzel As String) As Integer
        ' IndexOfKey returns -1 when the lower-cased text is not a key.
        Return ImpfungenByKuerzel.IndexOfKey(myKuerzel.ToLower)

    End Function
    ''' <summary>
    ''' Finds the first entry with the Id and returns the position of its lower-cased Kuerzel among
    ''' the keys. A result of -2 means no entry has the Id, while -1 comes from IndexOfKey when that
    ''' Kuerzel is not a key.
    ''' </summary>
    Public Function IndexOf(ByVal myId As Integer) As Integer
        For Each impf As BibImpfung In ImpfungenByKuerzel.Values
            If impf.Id = myId Then
                Return ImpfungenByKuerzel.IndexOfKey(impf.Kuerzel.ToLower)
            End If
        Next

        Return 0 - 2
    End Function


    ''' <summary>
    ''' Anzahl der Einträge in der Rückgabeliste
    ''' </summary>
    Public ReadOnly Property Count() As Integer Implements IBibImpfungen.Count
        Get
            Return ImpfungenByKuerzel.Count
        End Get
    End Property
    ''' <summary>
    ''' Rückgabe des Enumerators der sortedList
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibImpfungen.GetEnumerator
        Return ImpfungenByKuerzel.Values.GetEnumerator
    End Function
    ''' <summary>
    ''' ReadOnly Access to Impfungen via 
    ''' String ImpfKuerzel
    ''' String ImpfID
    ''' int ImpfID
    ''' </summary>
    ''' <returns>BibImpfung</returns>
    Default Public ReadOnly Property Item(ByVal key As Object) As BibImpfung
        Get
            ' Any exception inside, such as a missing key or a Nothing argument, is swallowed and
            ' the property returns Nothing.
            Try
                Select Case key.GetType
                    Case GetType(String)
                        Dim myIdString As String = CStr(key)
                        ' A 36-character string is first compared case-sensitively against every
                        ' Guid; with no match it falls through to the key lookup below.
                        If myIdString.Length = 36 Then
                            For Each impfung In ImpfungenByKuerzel.Values
                                If String.Compare(impfung.Guid, myIdString) = 0 Then Return impfung
                            Next
                        End If
                        Return ImpfungenByKuerzel.Item(myIdString.ToLower)
                    Case GetType(Int64), GetType(Integer), GetType(Int16)
                        ' Long values are accepted too, but CInt overflows above the Integer range
                        ' and the catch turns that into Nothing.
                        Return ImpfungenByKuerzel.Item(CInt(key).ToString(Global.ResourceStrings.GetResourceString(469)))
                End Select
            Catch ex As Exception
            End Try
            Return Nothing

        End Get
    End Property
    ''' <summary>
    ''' return Enumerator des impfungs arrays
    ''' </summary>
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Yields the BibImpfung values, like GetEnumerator.
        Return Me.ImpfungenByKuerzel.Values.GetEnumerator
    End Function

    Public ReadOnly Property LastIID() As Integer Implements IBibImpfungen.LastIID
        Get
            Return Me.LastIidValue
        End Get
    End Property
    ''' <summary>
    ''' Ist die Impfung mit Id = ImpfungID auch eine Indikationsimpfung?
    ''' </summary>
    Public Function isImpfungMitErkrankung(ByVal ImpfungID As Integer) As Boolean Implements IBibImpfungen.isImpfungMitErkrankung
        For Each impfung As BibImpfung In Me.ImpfungenWithDiagnosis.Values
            If impfung.Id = ImpfungID Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Suche nach ICD10 Code
    ''' </summary>
    Public Function GetEImpfungID(ByVal ICD10 As String) As Integer Implements IBibImpfungen.GetEImpfungID
        ' Contains matches substrings, so the code is also found inside a longer diagnosis text.
        ' The first such entry in key order wins, and 0 means none matched.
        For Each impfung As BibImpfung In ImpfungenWithDiagnosis.Values
            If impfung.VorerkrankungDiags.Contains(ICD10) Then Return impfung.Id
        Next
        Return 0
    End Function
    ''' <summary>
    ''' Readonly: was ist Kombiimpf Nr KombiId
    ''' </summary>
    Public ReadOnly Property KombiImpfungen(ByVal KombiId As Integer) As String
        Get
            ' For an Id that is not a combination, the Id itself comes back as text, so
            ' KombiImpfungen(250) gives "250" when 250 is unknown.
            Dim myValue As String = String.Empty
            If Me.KombiImpfungenById.TryGetValue(KombiId, myValue) = True Then
                Return myValue
            Else
                Return KombiId.ToString
            End If

        End Get
    End Property
    ''' <summary>
    ''' input: imfpliste  "ID1;ID2;..."
    ''' </summary>
    ''' <returns>String "ID1;ID1; ..."</returns>
    Public Function GetListSorted(ByVal ListeImpfungen As String) As String Implements IBibImpfungen.GetListSorted
        ' Semicolons at both ends are trimmed before parsing, and the numbers are sorted ascending
        ' so the output order does not depend on the input order.
        Dim myImpliste As Int32() = ScheduleHelper.ParseIntList(ListeImpfungen.Trim(CType(";", Char)))
        Dim myImpfungen As String
        Array.Sort(myImpliste)
        Dim sbNewList As StringBuilder = New StringBuilder
        If myImpliste.Length = 0 Then
            Return String.Empty
        End If
        For i As Integer = 0 To myImpliste.Length - 1
            ' An Id is kept when it lies in 1 to LastIID or is a known combination Id; other Ids
            ' are dropped, and repeated Ids stay repeated. With LastIID 20, combination 250 known
            ' and input 7, 3, 250, 999, the output holds 3, 7 and 250.
            If myImpliste(i) > 0 AndAlso myImpliste(i) <= Me.LastIID Then
                sbNewList.Append(myImpliste(i).ToString)
                sbNewList.Append(Global.ResourceStrings.GetResourceString(417))
            ElseIf KombiImpfungenById.ContainsKey(myImpliste(i)) Then
                    sbNewList.Append(myImpliste(i).ToString)
                    sbNewList.Append(Global.ResourceStrings.GetResourceString(417))
            End If
        Next
        ' When every Id was dropped, no separator was appended and the empty string is returned.
        If sbNewList.Length = 0 Then
            Return String.Empty
        End If
        ' Cuts the last character, which ends the separator appended after the final Id.
        myImpfungen = sbNewList.ToString.Substring(0, sbNewList.Length - 1)
        Return myImpfungen

    End Function


End Class
