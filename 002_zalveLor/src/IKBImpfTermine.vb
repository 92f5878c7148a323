' Declares the dual COM interface for a collection of KBImpfTermin: a COM enumerator at DispId -4,
' Add at DispId 1 returning the item, Count at DispId 2, Sort, and a read-write MonoImpfId.
#Region "Interface ImpftermineKB"
<Runtime.InteropServices.InterfaceType(Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)>
<Runtime.InteropServices.Guid("2F5F3C6F-4D10-4E83-AC0E-12E74D8CF0A1")>
<Runtime.InteropServices.ComVisible(True)>
Public Interface IKBImpfTermine
	Inherits System.Collections.IEnumerable

#Region "Collection"
	<Runtime.InteropServices.DispId(-4)>
	Overloads Function GetEnumerator() As System.Collections.IEnumerator
	<Runtime.InteropServices.DispId(1)>
	Function Add(ByVal value As KBImpfTermin) As KBImpfTermin
	<Runtime.InteropServices.DispId(2)>
	ReadOnly Property Count As Integer
	Sub Sort()
	Property MonoImpfId As Integer
#End Region
End Interface
#End Region
