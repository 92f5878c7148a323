' Declares the dual COM interface of BibGefaehrdungen, with only a COM enumerator at DispId -4 and
' Count.
Imports System.Runtime.InteropServices
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<Guid("80DDAA59-A297-47D5-BD66-70AC1E118E78")>
<ComVisible(True)>
Public Interface IBibGefaehrdungen
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface
