Imports System.Runtime.InteropServices

'-------------------
<ComClass(BibFirma.ClassId, BibFirma.InterfaceId, BibFirma.EventsId)> _
Public Class BibFirma
    '++V1.14.10.b02
    Implements IComparable(Of BibFirma)
    ''' <summary>
    ''' These GUIDs are passed to ComClass and fix the COM identity of BibFirma and its interfaces,
    ''' so registered clients depend on them.
    ''' </summary>
    Public Const ClassId As String = "4CE6749B-A101-401D-8FC8-81AE9E476528"
    Public Const InterfaceId As String = "F957A30B-F98F-42CB-B7E4-4CE46EED6E33"
    Public Const EventsId As String = "486E1B0D-2F56-4F0F-8D72-4D132190C69E"
    '
    Friend Sub New()
        '
    End Sub

    ''' <summary>
    ''' BibFirmen fills these Friend fields while loading. Callers outside the assembly can only
    ''' read them through the properties.
    ''' </summary>
    Friend FirmaNummer As Integer
    Public ReadOnly Property FirmaId() As Integer
        Get
            FirmaId = FirmaNummer
        End Get
    End Property

    Friend KurzNameText As String
    Public ReadOnly Property KurzName() As String
        Get
            KurzName = KurzNameText
        End Get
    End Property

    Friend NameText As String
    Public ReadOnly Property Name() As String
        Get
            Name = NameText
        End Get
    End Property

    Friend AdresseText As String
    Public ReadOnly Property Adresse() As String
        Get
            Adresse = AdresseText
        End Get
    End Property

    Friend LandText As String
    Public ReadOnly Property Land() As String
        Get
            Land = LandText
        End Get
    End Property

    Friend PlzText As String
    Public ReadOnly Property PLZ() As String
        Get
            PLZ = PlzText
        End Get
    End Property

    Friend OrtText As String
    Public ReadOnly Property Ort() As String
        Get
            Ort = OrtText
        End Get
    End Property

    Friend TelefonText As String
    Public ReadOnly Property Telefon() As String
        Get
            Telefon = TelefonText
        End Get
    End Property

    Friend HotlineText As String
    Public ReadOnly Property Hotline() As String
        Get
            Hotline = HotlineText
        End Get
    End Property

    Friend EMailText As String
    Public ReadOnly Property EMail() As String
        Get
            EMail = EMailText
        End Get
    End Property

    Friend WwwText As String
    Public ReadOnly Property WWW() As String
        Get
            WWW = WwwText
        End Get
    End Property

    ''' <summary>
    ''' These are read from table columns 1 and 2 but have no public property, so COM callers never
    ''' see them, and CompareTo ignores them.
    ''' </summary>
    Friend SortRank As Integer
    Friend SortGroup As Integer

    ''' <summary>
    ''' Kept out of COM; only .NET callers use this comparison.
    ''' </summary>
    <ComVisible(False)> _
    Public Function CompareTo(ByVal other As BibFirma) As Integer Implements System.IComparable(Of BibFirma).CompareTo
        ' Compares by FirmaNummer alone, so a sorted List(Of BibFirma) is in id order, while
        ' BibFirmen keeps key order. A Nothing argument throws.
        Return Me.FirmaNummer.CompareTo(other.FirmaId)
    End Function

End Class

''
<ComVisible(True)> _
<ClassInterface(ClassInterfaceType.None)> _
<ComSourceInterfaces(GetType(IBibFirmenEvents))> _
<ComDefaultInterface(GetType(IBibFirmen))> _
<Guid(BibFirmen.ClassId)> _
Public Class BibFirmen
    Implements IBibFirmen
#Region "GUIDs"
    ''' <summary>
    ''' The Guid attribute on BibFirmen reads ClassId, and the default and source interfaces are
    ''' named by type in the attributes.
    ''' </summary>
    Public Const ClassId As String = "2C8B12B4-91C9-4A89-99BD-7272E569D137"
    Public Const InterfaceId As String = "98CB869E-9A0B-4A48-B703-8B9D69888EEB"
    Public Const EventsId As String = "3D02BA47-16CA-40D1-8734-6EE56BAC1548"
#End Region
    ''   
    Friend Firmen As SortedList(Of String, BibFirma)
    '
    Friend Sub New(ByVal cn As String)
        ' The list is keyed by lower-cased company name, so enumeration runs in name order.
        Firmen = New SortedList(Of String, BibFirma)
        Using dbF As New Queries.TableQuery(cn)
            ' The column indexes below must match the layout of FirmenDataTable, and columns 3 to
            ' 6 are not read.
            For Each row As DataRow In dbF.Fill(New BibDataset.FirmenDataTable).Rows
                Dim myFirma As New BibFirma
                myFirma.FirmaNummer = Queries.TableQuery.IntOf(row(0))
                myFirma.SortRank = Queries.TableQuery.IntOf(row(1))
                myFirma.SortGroup = Queries.TableQuery.IntOf(row(2))
                myFirma.KurzNameText = Queries.TableQuery.TextOf(row(7))
                myFirma.NameText = Queries.TableQuery.TextOf(row(8))
                myFirma.AdresseText = Queries.TableQuery.TextOf(row(9))
                myFirma.LandText = Queries.TableQuery.TextOf(row(10))
                ' Two names that are equal after ToLower make Add throw ArgumentException, which
                ' stops loading.
                Firmen.Add(myFirma.Name.ToLower, myFirma)
            Next
        End Using
    End Sub
    '
    Public Function IndexOf(ByVal Name As String) As Integer
        ' Keys are lower case, so the name match ignores case. A Nothing name throws.
        Return Firmen.IndexOfKey(Name.ToLower)
    End Function
    '
    Public Function IndexOf(ByVal Id As Integer) As Integer
        ' Linear scan by id. Returns -2 when no id matches, unlike the -1 that IndexOfKey gives
        ' for a missing key.
        For Each myFirma As BibFirma In Firmen.Values
            ' The first company in name order that has the id wins. Its position is then found
            ' again through its name key.
            If myFirma.FirmaId = Id Then
                Return Firmen.IndexOfKey(myFirma.Name.ToLower)
            End If
        Next
        Return -2
    End Function
    '    
    Public ReadOnly Property Count() As Integer Implements IBibFirmen.Count
        Get
            Count = Firmen.Count
        End Get
    End Property
    '
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements IBibFirmen.GetEnumerator
        ' Values are yielded in sorted lower-case name order.
        Return Firmen.Values.GetEnumerator
    End Function

    Default Overloads Public ReadOnly Property Item(ByVal key As Object) As BibFirma
        '
        Get
            '
            Try
                ' A Nothing key throws here, and the catch below turns that into a Nothing result.
                Dim type As System.Type = key.GetType
                If type = GetType(System.String) Then
                    ' Any failed lookup, a Nothing key, or a key other than String, Int32 or Int16
                    ' returns Nothing instead of throwing.
                    Return Firmen(key.ToString.ToLower)
                ElseIf type = GetType(System.Int32) Or type = GetType(System.Int16) Then
                    ' For an unknown id, IndexOf gives -2, and Values(-2) throws
                    ' ArgumentOutOfRangeException, which is caught so the result is Nothing. Int16
                    ' keys widen through CInt, and Int64 keys match no branch.
                    Return Firmen.Values(IndexOf(CInt(key)))
                End If
            Catch ex As Exception
            End Try
            Return Nothing
        End Get
        '
    End Property

    '
    Public Function GetEnumerator1() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Yields the BibFirma values, like GetEnumerator.
        GetEnumerator1 = Firmen.Values.GetEnumerator
    End Function
    '
End Class
