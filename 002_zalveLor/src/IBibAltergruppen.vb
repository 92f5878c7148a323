' Declares the dual COM interface of BibAltergruppen: a COM enumerator at DispId -4, Count, and
' GetListeAlterGruppen.
Imports System.Runtime.InteropServices
<Guid("281B1DAA-4C05-430C-BC27-CF64BB8EA681")>
<InterfaceType(ComInterfaceType.InterfaceIsDual)>
<ComVisible(True)>
Public Interface IBibAltergruppen
    Inherits IEnumerable
    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer
    Function GetListeAlterGruppen(ByVal AlterCodiert As Integer) As String
End Interface
