' UpdateInfo is a plain record of one update file's metadata, and UpdateInfos is a list of these
' records that is written to and read back from XML with XmlSerializer. The list can be saved to a
' file, loaded from a file, or loaded from an in-memory stream. All three use a serializer built
' for the same root type, so files written by SaveToFile load back with either loader. Equality,
' hashing and sort order of records depend on SourcePointer alone.
Imports System.IO,System.Xml, System.Xml.Serialization

''' <summary> Represents a file that belongs to an update </summary>
''' 
''' <remarks>It can be serialized with <see cref="XmlSerializer"/> for comfortably building a historyfile and comfortably reading from it.
''' </remarks>
<System.Runtime.InteropServices.ComVisible(False)> Public Class UpdateInfo
    Implements IEqualityComparer(Of UpdateInfo), IComparable(Of UpdateInfo)

    ''' <summary>
    ''' These Friend fields let code in the same assembly skip the properties. XmlSerializer writes
    ''' only the public read/write properties, so the XML element names come from the property names
    ''' and not from these fields.
    ''' </summary>
    Friend _id As String
    Friend _fileName As String
    Friend _minimumVersion As Int32
    Friend _maximumVersion As Int32
    Friend _updateCategory As Int32
    Friend _version As Int32
    Friend _size As Int32
    Friend _compressedSize As Int32
    Friend _fileDatum As Date
    Friend _md5Hash As String
    Friend _destinationPath As String
    ''' <summary>
    ''' This value is the only key used by Equals, GetHashCode and CompareTo. Two records with the
    ''' same value count as the same record, whatever else differs.
    ''' </summary>
    Friend _sourcePointer As Int32
    Friend _remove As Boolean
    Friend _execute As Boolean
    Friend _commandLine As String
    Friend _copy As Boolean
    Friend _link As Shortcutlink

    ''' <summary>Initializes a new instance of <see cref="UpdateInfo">UpdateInfo </see></summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Renaming any of these public properties changes its XML element name. Existing history files
    ''' would then no longer fill that property when they are deserialized.
    ''' </summary>
    Public Property Id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            _id = value
        End Set
    End Property

    Public Property filename() As String ''optional
        Get
            Return _fileName
        End Get
        Set(ByVal value As String)
            _fileName = value
        End Set
    End Property

    ''' <summary>
    ''' Unset Int32 and Boolean properties keep their defaults of 0 and False and are still written
    ''' to the XML. A stored 0 therefore cannot be told apart from a value that was never set.
    ''' </summary>
    Public Property minVersion() As Int32 ''optional
        Get
            Return _minimumVersion
        End Get
        Set(ByVal value As Int32)
            _minimumVersion = value
        End Set
    End Property

    Public Property maxVersion() As Int32 ''optional
        Get
            Return _maximumVersion
        End Get
        Set(ByVal value As Int32)
            _maximumVersion = value
        End Set
    End Property

    Public Property UpdateCategory() As Int32
        Get
            Return _updateCategory
        End Get
        Set(ByVal value As Int32)
            _updateCategory = value
        End Set
    End Property

    Public Property Version() As Int32 ''optional
        Get
            Return _version
        End Get
        Set(ByVal value As Int32)
            _version = value
        End Set
    End Property

    Public Property Size() As Int32 ''optional
        Get
            Return _size
        End Get
        Set(ByVal value As Int32)
            _size = value
        End Set
    End Property

    Public Property CompressedSize() As Int32 ''optional
        Get
            Return _compressedSize
        End Get
        Set(ByVal value As Int32)
            _compressedSize = value
        End Set
    End Property

    Public Property FileDatum() As Date ''optional
        Get
            Return _fileDatum
        End Get
        Set(ByVal value As Date)
            _fileDatum = value
        End Set
    End Property

    Public Property MD5hash() As String ''optional
        Get
            Return _md5Hash
        End Get
        Set(ByVal value As String)
            _md5Hash = value
        End Set
    End Property

    Public Property Destination() As String ''optional
        Get
            Return _destinationPath
        End Get
        Set(ByVal value As String)
            _destinationPath = value
        End Set
    End Property

    ''' <summary>Describes the position at the source</summary>
    ''' <value>Gets or sets the position</value>
    Public Property SourcePointer() As Int32
        Get
            Return _sourcePointer
        End Get
        Set(ByVal value As Int32)
            _sourcePointer = value
        End Set
    End Property

    Public Property remove() As Boolean
        Get
            Return _remove
        End Get
        Set(ByVal value As Boolean)
            _remove = value
        End Set
    End Property

    Public Property execute() As Boolean
        Get
            Return _execute
        End Get
        Set(ByVal value As Boolean)
            _execute = value
        End Set
    End Property

    Public Property cmdline() As String
        Get
            Return _commandLine
        End Get
        Set(ByVal value As String)
            _commandLine = value
        End Set
    End Property

    Public Property doCopy() As Boolean
        Get
            Return _copy
        End Get
        Set(ByVal value As Boolean)
            _copy = value
        End Set
    End Property

    ''' <summary>
    ''' Link stays Nothing unless it is assigned. When it is Nothing, XmlSerializer leaves out its
    ''' element, and loading such XML leaves Link as Nothing again.
    ''' </summary>
    Public Property Link() As Shortcutlink
        Get
            Return _link
        End Get
        Set(ByVal value As Shortcutlink)
            _link = value
        End Set
    End Property

    ''' <summary>Similar to <see cref="ShortcutTools.Shortcuts" /> it represents a WinXP/Vista/7/8 Shortcuts.   </summary>
    ''' <remarks>To create shortcuts you should us the Class in <see cref="ShortcutTools" /></remarks>
    <System.Runtime.InteropServices.ComVisible(False)> Public Class Shortcutlink
        ''' <summary>
        ''' These four strings hold a shortcut's data. They are serialized as child elements of the
        ''' Link element through the public properties below.
        ''' </summary>
        Friend _shortcutDestination As String
        Friend _shortcutName As String
        Friend _comment As String
        Friend _shortcutParameter As String

        Public Sub New()
        End Sub

        Public Property destination() As String
            Get
                Return _shortcutDestination
            End Get
            Set(ByVal value As String)
                _shortcutDestination = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return _shortcutName
            End Get
            Set(ByVal value As String)
                _shortcutName = value
            End Set
        End Property

        Public Property Kommentar() As String
            Get
                Return _comment
            End Get
            Set(ByVal value As String)
                _comment = value
            End Set
        End Property

        Public Property Parameter() As String
            Get
                Return _shortcutParameter
            End Get
            Set(ByVal value As String)
                _shortcutParameter = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Compares 2 updateInfo and compares the sourcepointers.
    ''' </summary>
    ''' <param name="x">first updateinfo.</param>
    ''' <param name="y">second updateinfo.</param>
    ''' <returns>true, if both are equal.</returns>
    Public Overloads Function Equals(ByVal x As UpdateInfo, ByVal y As UpdateInfo) As Boolean Implements System.Collections.Generic.IEqualityComparer(Of UpdateInfo).Equals
        ' Only the source positions are compared. For example, two records that both point at 512
        ' but have different file names are equal, so a HashSet or Distinct that uses this
        ' comparer keeps just one of them.
        Return (x.SourcePointer.Equals(y.SourcePointer))
    End Function

    Public Overloads Function GetHashCode(ByVal obj As UpdateInfo) As Integer Implements System.Collections.Generic.IEqualityComparer(Of UpdateInfo).GetHashCode
        ' The hash is the pointer itself, so a pointer of 512 hashes to 512. This keeps the hash
        ' consistent with Equals, because equal pointers always give equal hashes.
        Return obj.SourcePointer
    End Function

    ''' <summary>
    ''' Sorting a list of records orders them by ascending source position. For example, a record at
    ''' 300 sorts before one at 512, and records with equal pointers compare as 0.
    ''' </summary>
    Public Function CompareTo(ByVal other As UpdateInfo) As Integer Implements System.IComparable(Of UpdateInfo).CompareTo
        Return Me.SourcePointer.CompareTo(other.SourcePointer)
    End Function
End Class

''' <summary>
''' Represents a list of <see cref="UpdateInfo">UpdateInfos </see>.
''' </summary>
''' <remarks>It can be serialized with <see cref="XmlSerializer"/> for comfortably building a historyfile and comfortably reading from it.
''' </remarks>
<System.Runtime.InteropServices.ComVisible(False)> Public Class UpdateInfos
    Inherits List(Of UpdateInfo)
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Serializes the whole list, with every item, into the named file. The StreamWriter(path)
    ''' constructor replaces any existing file with that name.
    ''' </summary>
    Friend Sub SaveToFile(ByVal filename As String)
        Dim writer As StreamWriter
        Dim x As New XmlSerializer(GetType(UpdateInfos))
        writer = New StreamWriter(filename)
        x.Serialize(writer, Me)
        ' Closing flushes the buffered XML to disk; without it the file could end up incomplete.
        writer.Close()
    End Sub
    ''' <summary>
    ''' Reads a file written by SaveToFile and returns it as a new list. Any deserialization or file
    ''' error propagates to the caller.
    ''' </summary>
    Friend Shared Function LoadFromFile(ByVal filename As String) As UpdateInfos
        Dim reader As StreamReader
        Dim x As New XmlSerializer(GetType(UpdateInfos))
        reader = New StreamReader(filename)
        Try
            Return DirectCast(x.Deserialize(reader), UpdateInfos)
        Finally
            ' Finally closes the reader both when deserialization succeeds and when it throws.
            ' This releases the file handle in either case.
            reader.Close()
        End Try

    End Function

    ''' <summary>
    ''' Deserializes from the stream's current position, so the caller must rewind the stream before
    ''' calling if it was just written. The stream is not closed here and stays owned by the caller.
    ''' </summary>
    Friend Shared Function LoadFromStream(ByVal Memorystream As MemoryStream) As UpdateInfos
        Dim x As New XmlSerializer(GetType(UpdateInfos))

        Try
            ' Unlike LoadFromFile, this catches every exception, including malformed XML, and
            ' falls through to return Nothing. Callers must therefore check the result for Nothing
            ' instead of expecting an exception.
            Return DirectCast(x.Deserialize(Memorystream), UpdateInfos)
        Catch ex As Exception
        End Try
        Return Nothing
    End Function
End Class
