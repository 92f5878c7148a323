' Loads travel countries with their vaccination-recommendation and yellow-fever data and answers
' lookups and recommendation queries for COM clients. BibReiselaender's constructor reads every
' country row and optionally keeps only the requested LandIds. It stores BibReiseland objects in a
' SortedList keyed by lower-cased name, so enumeration and positional Item access follow
' alphabetical order. CollectRecommendations and ReiselaenderIDs walk that list and build LandId
' strings joined by separators. BibReiseland holds one country's data, with its Friend fields
' filled right after construction; BibReiseziel holds one destination whose country name
' BibReiseziele sets through SetLandname.
Imports System.Runtime.InteropServices

<Guid("DE000E42-FC4B-4174-99B8-30B0F53846D2"),
 ClassInterface(ClassInterfaceType.None),
 ComDefaultInterface(GetType(IBibReiselaender)),
 ComVisible(True),
 ComSourceInterfaces(GetType(IBibReiselaenderEvents))>
Public Class BibReiselaender
    Implements IBibReiselaender

    Public Const ClassId As String = "DE000E42-FC4B-4174-99B8-30B0F53846D2"
    Public Const InterfaceId As String = "28FD13F2-192E-46E3-963A-2BE89239E4E8"
    Public Const EventsId As String = "5F485E6B-B6DF-422B-9FA4-2AACB26731D3"

    Friend Countries As SortedList(Of String, BibReiseland)


    ''' <summary>
    ''' The countries whose LandId is in the list newLaenderIds; an empty list loads all of them.
    ''' </summary>
    Friend Sub New(ByVal cn As String, ByVal newLaenderIds As String)
        Countries = New SortedList(Of String, BibReiseland)
        Dim ids As Integer() = ScheduleHelper.ParseIntList(newLaenderIds)
        Using laenderdb As New Queries.CountryQuery(cn)
            For Each row As DataRow In laenderdb.GetCountries().Rows
                Dim land As New BibReiseland(Queries.TableQuery.IntOf(row(1)), Queries.TableQuery.TextOf(row(4)), Queries.TableQuery.IntOf(row(6)))
                ' An empty ids array disables the filter; otherwise a row is dropped when its
                ' LandId is not listed. The check comes after the three constructor columns are
                ' read but before any other field is filled.
                If ids.Length > 0 AndAlso Array.IndexOf(ids, land.LandId) < 0 Then Continue For
                land.GuidText = Queries.TableQuery.TextOf(row(2))
                land.Iso3Code = Queries.TableQuery.TextOf(row(3))
                land.EnglishName = Queries.TableQuery.TextOf(row(5))
                land.StandardRecommendations = ScheduleHelper.ParseIntList(Queries.TableQuery.TextOf(row(8)))
                land.OutdoorRecommendations = ScheduleHelper.ParseIntList(Queries.TableQuery.TextOf(row(9)))
                land.LongTermRecommendations = ScheduleHelper.ParseIntList(Queries.TableQuery.TextOf(row(10)))
                land.InfectionList = ScheduleHelper.ParseIntList(Queries.TableQuery.TextOf(row(11)))
                land.MalariaResistance = Queries.TableQuery.IntOf(row(12))
                land.MalariaPathogen = Queries.TableQuery.TextOf(row(13))
                land.YellowFeverRisk = Queries.TableQuery.FlagOf(row(14))
                land.YellowFeverRequired = Queries.TableQuery.IntOf(row(15))
                land.YellowFeverTransit = Queries.TableQuery.IntOf(row(16))
                land.YellowFeverValidity = Queries.TableQuery.IntOf(row(17))
                land.YellowFeverText = Queries.TableQuery.TextOf(row(19))
                ' The lower-cased name is the key, so two rows whose names match when case is
                ' ignored make Add throw. IndexOf(Name) and Item lower-case their input to match.
                Countries.Add(land.Name.ToLower, land)
            Next
        End Using
    End Sub


    Public Function IndexOf(Name As String) As Integer
        ' Returns the alphabetical position, or -1 from IndexOfKey when the name is absent.
        Return Countries.IndexOfKey(Name.ToLower)
    End Function
    ''' <summary>
    ''' Scans linearly for the LandId and returns that country's alphabetical position, which can be
    ''' passed to Item as an Integer. -2 means no country has this LandId, distinct from the -1 of
    ''' the name overload.
    ''' </summary>
    Public Function IndexOf(Id As Integer) As Integer
        Dim e As BibReiseland
        For Each e In Countries.Values
            If e.LandId = Id Then Return Countries.IndexOfKey(e.Name.ToLower)
        Next

        Return -2
    End Function

    Public ReadOnly Property Count As Integer Implements IBibReiselaender.Count
        Get
            Return Countries.Count
        End Get
    End Property
    ''' <summary>
    ''' Yields BibReiseland objects, as GetEnumerator1 does.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibReiselaender.GetEnumerator
        Return Countries.Values.GetEnumerator
    End Function
    Public ReadOnly Property Item(key) As zalveLor.BibReiseland
        Get
            Dim keyType As Type
            Dim StrName As String
            Dim e As BibReiseland

            ' A Nothing key makes GetType throw here.
            keyType = key.GetType

            If keyType Is GetType(String) Then
                StrName = key

                ' A 36-character string is first compared case-sensitively with each Guid. If none
                ' matches, it falls through to a name lookup, which throws when the lower-cased
                ' text is not a key.
                If StrName.Length = 36 Then
                    For Each e In Countries.Values
                        If String.Compare(e.Guid, StrName) = 0 Then Return e
                    Next
                End If
                Return Countries.Item(StrName.ToLower)
            End If

            ' An Integer is a position in the alphabetical list, not a LandId, and an out-of-range
            ' value throws. Every other key type, Short included, gives Nothing.
            If keyType Is GetType(Integer) Then
                Return Countries.Values(key)
            End If

            Return Nothing
        End Get
    End Property
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Countries. _
            Values.GetEnumerator
    End Function

    ''' <summary>
    ''' With id 15 the method gathers yellow-fever data. LG lists each transit country as LandId,
    ''' separator 530 and transit value, and KF receives the smallest required value among those
    ''' countries. LE lists countries with risk or transit 1. For any other id, MK picks a
    ''' recommendation array and LE lists every LandId whose array contains id. NR is True exactly
    ''' when LE is non-empty.
    ''' </summary>
    Public Sub CollectRecommendations(id As Integer, MK As Integer, ByRef NR As Boolean, ByRef LE As String, ByRef LG As String, ByRef KF As String) Implements IBibReiselaender.CollectRecommendations
        Dim mTx As New System.Text.StringBuilder
        Dim nTx As New System.Text.StringBuilder
        ' 999 acts as "none found": KF is replaced only if some transit country has a smaller
        ' required value.
        Dim minRequired As Integer = 999
        Dim kfL As New List(Of Integer)

        Dim m_EmpfehlID As Integer()
        Dim l As BibReiseland
        Dim x As Integer

        NR = False
        LE = ""
        LG = ""
        KF = Global.ResourceStrings.GetResourceString(529)

        For Each l In Countries.Values
            With l

                ' Example: country 4 has transit 2 and required 10, and country 7 has risk set and
                ' transit 0. Country 4 goes to mTx, and country 7 goes to nTx. The result is LE
                ' "7", NR True and KF "10".
                If id = 15 Then
                    Try
                        If .GF_Transit > 0 Then
                            mTx.Append(.LandId.ToString)
                            mTx.Append(Global.ResourceStrings.GetResourceString(530))
                            mTx.Append(.GF_Transit.ToString)
                            mTx.Append(Global.ResourceStrings.GetResourceString(417))
                            If .GF_erforderlich < minRequired Then minRequired = .GF_erforderlich

                        End If

                        If .GF_Risiko OrElse .GF_Transit = 1 Then
                            nTx.Append(.LandId.ToString)
                            nTx.Append(Global.ResourceStrings.GetResourceString(417))
                        End If
                    Catch ex As Exception
                        ' A failure for one country is logged and the loop continues with the
                        ' next.
                        ScheduleHelper.WriteLog(Global.ResourceStrings.GetResourceString(531) & ex.Message)
                    End Try

                    ' Skips recommendation matching, so for id 15 the MK arrays are never read.
                    GoTo nextLand
                End If

                ' 1 selects standard, 2 outdoor, and any other value long-term recommendations.
                Select Case MK
                    Case 1
                        m_EmpfehlID = .EmpfehlungStandard
                    Case 2
                        m_EmpfehlID = .EmpfehlungOutdoor
                    Case Else
                        m_EmpfehlID = .EmpfehlungLangzeit
                End Select

                If m_EmpfehlID.Length > 0 Then
                    For x = 0 To m_EmpfehlID.Length - 1
                        ' A country whose array lists id twice adds its LandId twice.
                        If m_EmpfehlID(x) = id Then
                            nTx.Append(.LandId.ToString)
                            nTx.Append(Global.ResourceStrings.GetResourceString(417))
                        End If
                    Next
                End If
nextLand:
            End With
        Next

        If id = 15 Then
            If mTx.Length > 0 Then
                ' Each entry ends with the resource-417 separator; the last character is cut off
                ' before returning.
                LG = mTx.ToString(0, mTx.Length - 1)
            End If

            If minRequired < 999 Then KF = minRequired.ToString

        End If

        If nTx.Length > 0 Then
            LE = nTx.ToString(0, nTx.Length - 1)
            NR = True
        Else
            LE = ""
            NR = False
        End If
    End Sub

    ''' <summary>
    ''' Joins the LandIds of all loaded countries in alphabetical-name order with the resource-417
    ''' separator. It returns "" when no country is loaded.
    ''' </summary>
    Public ReadOnly Property ReiselaenderIDs As String Implements IBibReiselaender.ReiselaenderIDs
        Get
            Dim nTx As New System.Text.StringBuilder
            Dim land As BibReiseland
            For Each land In Countries.Values
                nTx.Append(land.LandId.ToString)
                nTx.Append(Global.ResourceStrings.GetResourceString(417))
            Next
            ' Checked first because ToString(0, -1) would throw on an empty builder.
            If nTx.Length = 0 Then Return ""
            Return nTx.ToString(0, nTx.Length - 1)
        End Get
    End Property
End Class

<ComClass(BibReiseland.ClassId, BibReiseland.InterfaceId, BibReiseland.EventsId)>
Public Class BibReiseland
    Implements IComparable(Of BibReiseland)

    Public Const ClassId As String = "ac9a2e4f-2c62-4d38-9887-b534dc55abdf"
    Public Const InterfaceId As String = "8dfad57a-7964-4ff9-82e6-30813fa6eb7f"
    Public Const EventsId As String = "04b1a67c-2aa9-4540-af20-16af13610ce0"

    ''' <summary>
    ''' These Friend fields back the public properties below, which read and write them without
    ''' checks. BibReiselaender fills them directly after the constructor.
    ''' </summary>
    Friend LandNumber As Integer = 0
    Friend GuidText As String
    Friend CountryName As String = ""
    Friend RegionNumber As Integer = 0
    Friend Iso3Code As String = ""
    Friend EnglishName As String = ""
    Friend StandardRecommendations As Integer()
    Friend OutdoorRecommendations As Integer()
    Friend LongTermRecommendations As Integer()
    Friend InfectionList As Integer()
    Friend MalariaResistance As Integer
    Friend MalariaPathogen As String
    Friend YellowFeverRisk As Boolean
    Friend YellowFeverRequired As Int32
    Friend YellowFeverTransit As Int32
    Friend YellowFeverValidity As Int32
    Friend YellowFeverText As String

    ''' <summary>
    ''' Private, so instances exist only through the Friend constructor that sets id, name and
    ''' region.
    ''' </summary>
    Private Sub New()

    End Sub
    Friend Sub New(p_LandId As Int32, p_Name As String, p_RegionId As Int32)
        MyBase.New()
        LandNumber = p_LandId
        CountryName = p_Name
        RegionNumber = p_RegionId
    End Sub

    Public ReadOnly Property LandId As Integer
        Get
            Return LandNumber
        End Get
    End Property
    ''' <summary>
    ''' UUID - without evaluation - allow null
    ''' </summary>
    Public Property Guid As String
        Get
            Return GuidText
        End Get
        Set(value As String)
            GuidText = value
        End Set
    End Property
    Public Property ISO3 As String
        Get
            Return Iso3Code
        End Get
        Set(value As String)
            Iso3Code = value
        End Set
    End Property
    Public ReadOnly Property Name As String
        Get
            Return CountryName
        End Get
    End Property
    Public Property EN_Name As String
        Get
            Return EnglishName
        End Get
        Set(value As String)
            EnglishName = value
        End Set
    End Property

    Public ReadOnly Property RegionId As Integer
        Get
            Return RegionNumber
        End Get
    End Property

    Public Property EmpfehlungStandard As Integer()
        Get
            Return StandardRecommendations
        End Get
        Set(value As Integer())
            StandardRecommendations = value
        End Set
    End Property
    Public Property EmpfehlungOutdoor As Integer()
        Get
            Return OutdoorRecommendations
        End Get
        Set(value As Integer())
            OutdoorRecommendations = value
        End Set
    End Property
    Public Property EmpfehlungLangzeit As Integer()
        Get
            Return LongTermRecommendations
        End Get
        Set(value As Integer())
            LongTermRecommendations = value
        End Set
    End Property
    Public Property Infektionen As Integer()
        Get
            Return InfectionList
        End Get
        Set(value As Integer())
            InfectionList = value
        End Set
    End Property
    Public Property MalariaResistenz As Integer
        Get
            Return MalariaResistance
        End Get
        Set(value As Integer)
            MalariaResistance = value
        End Set
    End Property
    Public Property MalariaErreger As String
        Get
            Return MalariaPathogen
        End Get
        Set(value As String)
            MalariaPathogen = value
        End Set
    End Property

    Public Property GF_Risiko As Boolean
        Get
            Return Me.YellowFeverRisk
        End Get
        Set(value As Boolean)
            Me.YellowFeverRisk = value
        End Set
    End Property
    Public Property GF_erforderlich As Int32
        Get
            Return Me.YellowFeverRequired
        End Get
        Set(value As Int32)
            Me.YellowFeverRequired = value
        End Set
    End Property
    Public Property GF_Transit As Int32
        Get
            Return Me.YellowFeverTransit
        End Get
        Set(value As Int32)
            Me.YellowFeverTransit = value
        End Set
    End Property
    Public Property GF_gueltig As Int32
        Get
            Return Me.YellowFeverValidity
        End Get
        Set(value As Int32)
            Me.YellowFeverValidity = value
        End Set
    End Property
    Public Property GF_Text As String
        Get
            Return Me.YellowFeverText
        End Get
        Set(value As String)
            Me.YellowFeverText = value
        End Set
    End Property


    <ComVisible(False)> _
    Friend Function CompareTo(other As BibReiseland) As Int32 Implements System.IComparable(Of BibReiseland).CompareTo
        ' Orders by LandId, although BibReiselaender keeps countries sorted by name; passing
        ' Nothing throws.
        Return LandNumber.CompareTo(other.LandId)
    End Function

    ''' <summary>
    ''' Looks up this country's Landesinformation text by LandNumber and disposes the collection
    ''' after the call.
    ''' </summary>
    Public Function getLandesInfo() As String
        Using lcI As New Queries.cILandInfoCollection
            Return lcI.GetText(Queries.cILandInfoIDs.Landesinformation, LandNumber)
        End Using
    End Function


    Public Function getImpfempfehlungen() As String
        ' Returns the same resource text for every country and does not read its recommendation
        ' arrays.
        Return Global.ResourceStrings.GetResourceString(527)
    End Function

End Class

<ComClass(BibReiseziel.ClassId, BibReiseziel.InterfaceId, BibReiseziel.EventsId)>
Public Class BibReiseziel
    Implements IComparable(Of BibReiseziel)

    Public Const ClassId As String = "A206BDA8-4C0A-44A4-8E13-7A9CDBC8BD90"
    Public Const InterfaceId As String = "5A5B40CB-4D38-4C21-A738-593335FF9F60"
    Public Const EventsId As String = "FCFFE1EE-E476-4DF0-949D-ECE6DEF181C5"

    ''' <summary>
    ''' Set by the BibReiseziele constructor from columns 0, 1, 2 and 4; CountryName comes later
    ''' through SetLandname.
    ''' </summary>
    Friend RecordId As Int32
    Friend CountryId As Int32
    Friend CountryName As String
    Friend CityName As String
    Friend RegionCode As Int32

    Public ReadOnly Property Id As Integer
        Get
            Return RecordId
        End Get
    End Property
    Public ReadOnly Property LandId As Integer
        Get
            Return CountryId
        End Get
    End Property
    Public ReadOnly Property Landname As String
        Get
            Return CountryName
        End Get
    End Property
    Friend Sub SetLandname(p_Name As String)
        CountryName = p_Name
    End Sub
    Public ReadOnly Property Name As String
        Get
            Return CityName
        End Get
    End Property
    Public ReadOnly Property Weltregion As String
        Get
            ' Resolves the stored region code to its text at each read.
            Return TextLookup.GetMessage(RegionCode)
        End Get
    End Property


    Public Function CompareTo(other As BibReiseziel) As Integer Implements System.IComparable(Of BibReiseziel).CompareTo
        ' Orders destinations by city name with case ignored via ToLower; a Nothing CityName or
        ' other throws.
        Return CityName.ToLower.CompareTo(other.Name.ToLower)
    End Function
End Class
