' Declares dual COM interfaces for BibReiselaender and BibReiseziele. The first adds the string
' ReiselaenderIDs and CollectRecommendations, which hands back its results through four ByRef
' parameters: one Boolean and three strings. The second only enumerates and counts.
Imports System.Runtime.InteropServices
<Guid("28FD13F2-192E-46E3-963A-2BE89239E4E8")>
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
Public Interface IBibReiselaender
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
    ReadOnly Property ReiselaenderIDs As String
    Sub CollectRecommendations(ByVal id As Integer, ByVal MK As Integer, ByRef NR As Boolean, ByRef LE As String, ByRef LG As String, ByRef KF As String)
End Interface

<Guid("A982357D-57AE-4C23-80EB-F5E40F9161FE")>
<ComVisible(True)>
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
Public Interface IBibReiseziele
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface
