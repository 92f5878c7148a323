' Declares three dual COM interfaces. The one for BibFirmen only enumerates and counts. The one
' for BibImpfstoffPackungen adds ItemMinMenge. The one for BibImpfstoffe adds lookups by ID or by
' list string. Each puts GetEnumerator at DispId -4, the COM new-enumerator slot that lets
' automation clients walk the collection with For Each, and Count at DispId 2.
Imports System.Runtime.InteropServices
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("98CB869E-9A0B-4A48-B703-8B9D69888EEB")>
Public Interface IBibFirmen
    Inherits IEnumerable

    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface

#Region "Interface Impfstoffe, Packungen, Impfungen und primäre Algorythmus"
<ComVisible(True)>
<Guid("D804127B-F783-4171-8B68-F3827A57096C")>
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
Public Interface IBibImpfstoffPackungen
    Inherits IEnumerable

    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
    ReadOnly Property ItemMinMenge(ByVal MinMenge As Integer) As BibImpfstoffPackung
End Interface

<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("2C2AB54C-B833-4E19-82F7-E2E87CBB94BB")>
Public Interface IBibImpfstoffe
    Inherits IEnumerable

    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
    ReadOnly Property Unbenannt As Boolean
    ReadOnly Property ImpfstoffMaxId As Integer
    ReadOnly Property IstDialyseImpfstoff(ByVal ImpfstoffID As Integer) As Boolean
    ReadOnly Property HatRegelnBenutzer(ByVal Impfungen As String) As Boolean
    Function GetVerwendeterImpfstoff(ByVal ImpfungID As Integer, ByVal ImpfstoffListe As String) As BibImpfstoff
    Function GetImpfungenNachImpfstoffen(ByVal ImpfstoffListe As String) As String
    ''' <summary>
    ''' Returns a BibImpfstoffPackungen, which links the vaccine interface to the package interface
    ''' declared above.
    ''' </summary>
    Function getImpfstoffPackungen(ByVal Id As Integer) As BibImpfstoffPackungen
End Interface
#End Region
