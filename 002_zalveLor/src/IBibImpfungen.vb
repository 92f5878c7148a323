' Declares dual COM interfaces for BibImpfungen and BibImpfAbstaende. The first gives Count,
' LastIID, isImpfungMitErkrankung and GetEImpfungID the fixed DispIds 2 to 5, so their dispatch
' numbers do not depend on member order, and it adds GetListSorted. The second only enumerates and
' counts.
Imports System.Runtime.InteropServices
#Region "Interface Impfungen und Impfabstände"
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
<Guid("6097E8AE-19D1-4FFB-BFE0-B8FCD2EEA514")>
Public Interface IBibImpfungen
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
    <DispId(3)>
    ReadOnly Property LastIID As Integer

    'existieren Diagnosen (infektionskrankheiten)
    <DispId(4)>
    Function isImpfungMitErkrankung(ByVal ImpfungID As Integer) As Boolean

    <DispId(5)>
    Function GetEImpfungID(ByVal ICD10 As String) As Integer
    Function GetListSorted(ByVal ListeImpfungen As String) As String
End Interface

<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<Guid("03DE17F5-94BA-4926-B156-0C7C55F9304B")>
<ComVisible(True)>
Public Interface IBibImpfAbstaende
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
End Interface
#End Region
