' Declares the dual COM interface of BibImpfempfehlungen. Besides enumeration and Count, it can
' remove an entry by string key, add an entry built from eight values, sort, and add user entries
' passed as one string. Source and hatBenutzerEintraege are read-write properties.
Imports System.Runtime.InteropServices
#Region "Interface Impfempfehlungen"
<Runtime.InteropServices.ComVisible(True)>
<Runtime.InteropServices.Guid("6DE2579D-72F7-4D15-950B-AF2B5BA60356")>
<Runtime.InteropServices.InterfaceType(Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)>
Public Interface IBibImpfempfehlungen
    Inherits IEnumerable

    <DispId(-4)>
    Overloads Function GetEnumerator() As IEnumerator
    <DispId(2)>
    ReadOnly Property Count As Integer

    <DispId(3)>
    Sub Remove(ByVal key As String)
    Property Source As Integer
    Property hatBenutzerEintraege As Boolean
    Sub sort()
    Function Add(ByVal newID As Integer, ByVal newHerkunft As Integer, ByVal newImpfleistungs_Art As Bibglobal.Impfleistung_Art, ByVal newgueltig As Integer, ByVal newabAlter As Integer, ByVal newbisAlter As Integer, ByVal newNachholalter As Integer, ByVal newRezept_Art As Integer) As BibImpfempfehlung

    Function addBenutzereintraege(ByVal newBenutzerEintrag As String) As String

End Interface
#End Region
