' Declares the dual, COM-visible interface of BibDiagnosen, with a COM enumerator at DispId -4,
' Count at DispId 2, and the read-only text LstVollstaendigICD10.
#Region "Interfaces"
#Region "Diagnosen"
<Runtime.InteropServices.ComVisible(True)>
<Runtime.InteropServices.Guid("9883C48C-E807-4D1B-A1F9-02D62D9E29F2")>
<Runtime.InteropServices.InterfaceType(Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)>
Public Interface IBibDiagnosen
    Inherits System.Collections.IEnumerable

    <Runtime.InteropServices.DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator

    <Runtime.InteropServices.DispId(2)>
    ReadOnly Property Count As Integer

    ReadOnly Property LstVollstaendigICD10 As String
End Interface
#End Region
#End Region
