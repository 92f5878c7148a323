' Declares five dual COM interfaces, for BibImpfungenIndRegeln, BibIndBerufe, BibIndNotfaelle,
' BibIndikationRegeln and BibIndikationen. All five have the same shape and nothing more:
' GetEnumerator at DispId -4 and Count at DispId 2. DispId -4 is the COM new-enumerator slot, so
' automation clients can walk any of these collections with For Each. Each interface has its own
' Guid, which COM clients bind to, so the Guids must stay distinct and unchanged.
Imports System.Runtime.InteropServices
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("3519009B-2D3D-46F3-A9BA-C8420133ADBE")>
Public Interface IBibImpfungenIndRegeln
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface

<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("DAF3D922-EFCB-4A64-8F2B-8625345490C4")>
Public Interface IBibIndBerufe
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface

<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("39270E5F-6232-463E-B2A6-12B5276C9DE5")>
Public Interface IBibIndNotfaelle
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface

<ComVisible(True)>
<Guid("2A24A1C4-0B8A-4824-B8B6-C44B61423548")>
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
Public Interface IBibIndikationRegeln
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface

<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("37694920-DBB9-46D3-8E12-60FAB45C6C49")>
Public Interface IBibIndikationen
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface
