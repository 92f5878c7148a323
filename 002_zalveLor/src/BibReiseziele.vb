' Builds a read-only, in-memory set of travel destinations from the database and exposes it to COM
' clients. The constructor reads every destination row and looks up each country name in a newly
' loaded BibReiselaender. It then files each destination in a SortedList under its record id,
' formatted as text. Item, Count and both enumerators only read that list afterwards.
Imports System.Runtime.InteropServices

<ComDefaultInterface(GetType(IBibReiseziele)),
 ComSourceInterfaces(GetType(IBibReisezieleEvents)),
 Guid("81A0AA03-7FBB-4DEE-9C1C-FAEF7E81C94B"),
 ComVisible(True),
 ClassInterface(ClassInterfaceType.None)> _
Public Class BibReiseziele
    Implements IBibReiseziele

    Public Const ClassId As String = "81A0AA03-7FBB-4DEE-9C1C-FAEF7E81C94B"
    Public Const InterfaceId As String = "A982357D-57AE-4C23-80EB-F5E40F9161FE"
    Public Const EventsId As String = "4CDECFD4-3F7D-43C6-8116-B7D6D2FAA75E"

    Friend Destinations As SortedList(Of String, BibReiseziel)


    ''' <summary>
    ''' Each destination gets the name of its country from the countries of the same database.
    ''' </summary>
    Friend Sub New(ByVal cn As String)
        Destinations = New SortedList(Of String, BibReiseziel)
        Dim laender As New BibReiselaender(cn, "")
        Using dbR As New Queries.TableQuery(cn)
            For Each row As DataRow In dbR.Fill(New BibDataset.ReisezieleDataTable).Rows
                Dim ziel As New BibReiseziel
                ziel.RecordId = Queries.TableQuery.IntOf(row(0))
                ziel.CountryId = Queries.TableQuery.IntOf(row(1))
                ziel.RegionCode = Queries.TableQuery.IntOf(row(2))
                ziel.CityName = Queries.TableQuery.TextOf(row(4))
                ' Every loaded country is scanned for each destination, so the last match sets the
                ' name; with no match, Landname stays Nothing.
                For Each land As BibReiseland In laender.Countries.Values
                    If land.LandId = ziel.CountryId Then ziel.SetLandname(land.Name)
                Next
                ' The key uses the resource-491 format string, which Item also applies to integer
                ' keys, so both produce the same text. The list is ordered by that text rather
                ' than numerically, and a repeated record id makes Add throw.
                Destinations.Add(ziel.Id.ToString(Global.ResourceStrings.GetResourceString(491)), ziel)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A String key is used as given and an Integer or Short key is formatted first. Any other type
    ''' yields Nothing, and a key not in the list makes the SortedList indexer throw.
    ''' </summary>
    Public ReadOnly Property Item(key) As BibReiseziel
        Get
            Dim filterTw As Type = key.GetType

            If filterTw Is GetType(String) Then Return Destinations(key.ToString)

            If filterTw Is GetType(Integer) OrElse filterTw Is GetType(Short) Then
                Return Destinations(CInt(key).ToString(Global.ResourceStrings.GetResourceString(491)))
            End If

            Return Nothing
        End Get

    End Property

    Public ReadOnly Property Count As Integer Implements IBibReiseziele.Count
        Get
            Return Destinations.Count
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibReiseziele.GetEnumerator
        Return Destinations.Values.GetEnumerator
    End Function
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Destinations. _
            Values.GetEnumerator
    End Function
End Class
