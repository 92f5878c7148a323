' Collects the packages of one vaccine. The Id constructor runs ImpfstoffQuery.Impfstoff, wraps
' each returned row in a BibImpfstoffPackung and stores it in a SortedList whose key joins the
' row's Pages sort value, its Volume quantity and its RecordNumber. Both enumerators and
' ItemMinMenge see packages in that key order, while Item finds a package by PZN with a linear
' scan. The constructor taking only a connection string leaves PackungenByKey as Nothing, so
' Count, the enumerators and the lookups need an instance built with the vaccine Id.
Imports System.Runtime.InteropServices
''' <summary>
''' class for Impfungen-Datensatz
''' </summary>
<ClassInterface(ClassInterfaceType.None), _
ComSourceInterfaces(GetType(IBibImpfstoffPackungenEvents)), _
ComDefaultInterface(GetType(IBibImpfstoffPackungen))> _
<System.Runtime.InteropServices.Guid(BibImpfstoffPackungen.ClassId), ComVisible(True)> _
Public Class BibImpfstoffPackungen
    Implements IBibImpfstoffPackungen, IEnumerable
    Public Const ClassId As String = "18E86457-FBD2-4C8D-AD01-77AEBE232118"
    Public Const InterfaceId As String = "D804127B-F783-4171-8B68-F3827A57096C"
    Public Const EventsId As String = "0512510C-F74E-4917-9CEF-3A42464A693B"
    ''' <summary>
    ''' Liste der Impfstoffe des Impfstoffherstellers ID
    ''' </summary>
    Friend PackungenByKey As SortedList(Of String, BibImpfstoffPackung)

    Friend ConnectionString As String = String.Empty


    Friend Sub New(cn As String)
        Me.ConnectionString = cn
    End Sub
    Friend Sub New(cn As String, ImpfstoffId As Integer)
        Me.ConnectionString = cn
        Me.PackungenByKey = New SortedList(Of String, BibImpfstoffPackung)

        Dim impfstoff As BibDataset.ImpfstoffPackungenDataTable

        ' The query object is disposed as soon as the table is fetched; the rows are read
        ' afterwards from the returned table, which is itself disposed once the list is filled.
        Using dba = New Queries.ImpfstoffQuery(cn)
            impfstoff = dba.Impfstoff(ImpfstoffId)
        End Using

        Dim zeileI As BibDataset.ImpfstoffPackungRow
        Dim Key As String

        For Each zeileI In impfstoff
            ' Pages and Volume are formatted with a format string from the resources, and
            ' RecordNumber is appended unformatted, so the list sorts first by the Pages text and
            ' then by the Volume text. SortedList.Add throws on a duplicate key, which happens
            ' only when two rows share all three values.
            Key = zeileI.Pages.ToString(Global.ResourceStrings.GetResourceString(479)) + zeileI.Volume.ToString(Global.ResourceStrings.GetResourceString(479)) + zeileI.RecordNumber.ToString
            PackungenByKey.Add(Key, New BibImpfstoffPackung(zeileI))
        Next
        impfstoff.Dispose()

    End Sub
    ''' <summary>
    ''' Ausgabe des Impfstoffs mit der kleineren Menge >= MinMenge
    ''' </summary>
    ''' <param name="MinMenge">Auswahlkriterium</param>
    Public ReadOnly Property ItemMinMenge(ByVal MinMenge As Integer) As BibImpfstoffPackung Implements IBibImpfstoffPackungen.ItemMinMenge
        Get
            ' Takes the first package in key order whose quantity reaches MinMenge. With
            ' quantities 10, 50 and 100 in that order and MinMenge 20, the 50 package is returned;
            ' when key order does not follow quantity, a larger package can come before a smaller
            ' one.
            For Each IpfPack As BibImpfstoffPackung In PackungenByKey.Values
                If IpfPack.PackungMenge >= MinMenge Then
                    Return IpfPack
                End If
            Next
            ' When no package reaches MinMenge, the last package in key order is returned. With an
            ' empty list Nothing is returned.
            If PackungenByKey.Count = 0 Then
                Return Nothing
            End If
            Return PackungenByKey.Values(PackungenByKey.Count - 1)
        End Get
    End Property
    ''' <summary>
    ''' Anzahl der Einträge in der Rückgabeliste
    ''' </summary>
    Public ReadOnly Property Count() As Integer Implements IBibImpfstoffPackungen.Count
        Get
            Return PackungenByKey.Count
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibImpfstoffPackungen.GetEnumerator
        Return PackungenByKey.Values.GetEnumerator
    End Function
    Public ReadOnly Property Item(ByVal key As Object) As BibImpfstoffPackung
        Get
            Dim PZN As Integer = 0
            ' A String key is converted with CInt, so a non-numeric string raises an error that
            ' nothing here catches. Integer and Int16 are used as they are, and any other type,
            ' Long included, returns Nothing. The first package in key order with that PZN wins.
            Select Case key.GetType
                Case GetType(String)
                    PZN = CInt(key)
                Case GetType(Integer), GetType(Int16)
                    PZN = CType(key, Integer)
                Case Else
                    Return Nothing
            End Select
            For Each Impfstoffeinh As BibImpfstoffPackung In PackungenByKey.Values
                If Impfstoffeinh.PZN = PZN Then
                    Return Impfstoffeinh
                End If
            Next
            Return Nothing

        End Get
    End Property
    ''' <summary>
    ''' return Enumerator des Impfstoffarrays
    ''' </summary>
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Yields the packages themselves, like GetEnumerator.
        Return Me.PackungenByKey.Values.GetEnumerator
    End Function

End Class
