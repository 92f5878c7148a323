' Declares the dual COM interface of BibInfoTxTexte: enumeration, Add at DispId 1 taking a
' BibInfoTxText with a title, Count, and the read-write properties Gruppe and
' hatBenutzerErweiterungen.
#Region "InfoTexte"
<Runtime.InteropServices.ComVisible(True)>
<Runtime.InteropServices.Guid("4842C745-F862-4A7F-9B15-FAC43FA2CCB9")>
<Runtime.InteropServices.InterfaceType(Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)>
Public Interface IBibInfoTxTexte
    Inherits IEnumerable
    <Runtime.InteropServices.DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <Runtime.InteropServices.DispId(1)>
    Sub Add(ByVal newInfoText As BibInfoTxText, ByVal newTitel As String)
    <Runtime.InteropServices.DispId(2)>
    ReadOnly Property Count As Integer
    Property Gruppe As Integer
    Property hatBenutzerErweiterungen As Boolean
End Interface
#End Region
