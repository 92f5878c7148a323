' Declares the dual COM interface of BibWarnhinweise. Beyond enumeration and Count,
' getTextWarnhinweise takes a list string plus Prae and Post strings and returns text.
Imports System.Runtime.InteropServices
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("735896F5-14C4-44AB-ABF4-62DAB17B68AB")>
Public Interface IBibWarnhinweise
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
    Function getTextWarnhinweise(ByVal newListeWarnhinweise As String, ByVal Prae As String, ByVal Post As String) As String
End Interface
