Imports System.IO
Imports System.Xml.Serialization


<Runtime.InteropServices.ComVisible(False)> _
Public Class LocalInfo
    Friend _localId As String
    Friend _localFileName As String
    Friend _localPath As String
    Friend _localVersion As Integer
    ''' <summary>
    ''' Stored as Integer, so a size above Integer.MaxValue bytes cannot be held.
    ''' </summary>
    Friend _localSize As Integer
    Friend _localDate As Date
    Friend _localMd5 As String
    Friend _localComment As String
    Public Property Id() As String
        Get
            Return _localId
        End Get
        Set(ByVal Value As String)
            _localId = Value
        End Set
    End Property
    Public Property filename() As String
        Get
            Return _localFileName
        End Get
        Set(ByVal Value As String)
            _localFileName = Value
        End Set
    End Property
    Public Property path() As String
        Get
            Return _localPath
        End Get
        Set(ByVal Value As String)
            _localPath = Value
        End Set
    End Property
    Public Property Version() As Integer
        Get
            Return _localVersion
        End Get
        Set(ByVal Value As Integer)
            _localVersion = Value
        End Set
    End Property
    Public Property Size() As Integer
        Get
            Return _localSize
        End Get
        Set(ByVal Value As Integer)
            _localSize = Value
        End Set
    End Property
    Public Property Datum() As Date
        Get
            Return _localDate
        End Get
        Set(ByVal Value As Date)
            _localDate = Value
        End Set
    End Property
    Public Property MD5Hash() As String
        Get
            Return _localMd5
        End Get
        Set(ByVal Value As String)
            _localMd5 = Value
        End Set
    End Property
    Public Property Kommentar() As String
        Get
            Return _localComment
        End Get
        Set(ByVal Value As String)
            _localComment = Value
        End Set
    End Property

End Class


<Runtime.InteropServices.ComVisible(False)> _
Public Class LocalInfos
    Inherits Collections.Generic.List(Of LocalInfo)

    ''' <summary>
    ''' Linear scan that returns the first match, or Nothing. Only the stored name is lowercased, so
    ''' name must already be lowercase. For example, "Readme.txt" never matches a stored
    ''' "readme.txt", while "readme.txt" does. A record with a null filename throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Function FindByFileName(ByVal name As String) As LocalInfo
        For i As Integer = 0 To Count - 1
            If Item(i).filename.ToLower = name Then Return Item(i)
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Exact, case-sensitive comparison that returns the first record with that Id, or Nothing.
    ''' </summary>
    Friend Function FindById(ByVal name As String) As LocalInfo
        For i As Integer = 0 To Count - 1
            If Item(i).Id = name Then Return Item(i)
        Next
        Return Nothing
    End Function

    Friend Sub Save(ByVal name As String)
        ' The StreamWriter creates the file or overwrites an existing one, and writes the whole
        ' list.
        Dim myXmlSerialize As New XmlSerializer(GetType(LocalInfos))
        Dim myWriter As New StreamWriter(name)
        myXmlSerialize.Serialize(myWriter, Me)
        myWriter.Flush()
        myWriter.Close()
    End Sub

    Friend Shared Function Load(ByVal name As String) As LocalInfos
        Dim myXmlSerialize As New XmlSerializer(GetType(LocalInfos))
        ' The StreamReader is opened before the Try, so a missing file throws
        ' FileNotFoundException there. Once opened, the Finally closes the reader even when
        ' Deserialize fails on malformed XML.
        Dim myReader As New StreamReader(name)

        Try
            Return DirectCast(myXmlSerialize.Deserialize(myReader), LocalInfos)
        Finally
            myReader.Close()
        End Try

    End Function

End Class
