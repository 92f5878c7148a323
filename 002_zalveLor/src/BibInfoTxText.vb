' Describes one info text entry, which is either loaded from an EntryRow by the Friend constructor
' or built in memory by init as a user Vorlage. The two paths differ in IsUserVorlage and in
' BibId: init sets BibId to 0, so IsErweiterung reports true. FormatFlags packs three layout
' switches that the FF_ properties read.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices


<ComClass(BibInfoTxText.ClassId, BibInfoTxText.InterfaceId, BibInfoTxText.EventsId)> _
Public Class BibInfoTxText
	
	Public Const ClassId As String = "2AB13D4E-1890-4555-979E-D6A9C1D46548"
	Public Const InterfaceId As String = "CDB81651-A3E2-401A-BB63-B51744CAA453"
	Public Const EventsId As String = "DCA7DA71-45BD-4927-9F70-C60EB9874FCA"

  Friend _bibNumber As Integer
	Friend _gruppeNumber As Integer
  Friend _sequenceNumber As Integer
	Friend _textArt As Integer
  Friend _titel As String
	Friend _vorlagenNumber As Integer
  Friend _version As Integer
	Friend _datum As Date
  Friend _formatFlags As Integer
  Friend _isUserVorlage As Boolean

	''' <summary>
	''' Leaves every field at its default until init is called.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

  ''' <summary>
  ''' An entry of the text database, as BibInfoTxTexte loads them.
  ''' </summary>
  Friend Sub New(ByVal u As TextDataset.EntryRow)
    MyBase.New()
    ' Columns are read by position: 0 Vorlage number, 1 BibId, 2 format flags, 3 sequence, 4
    ' group, 5 TextArt, 6 version, 8 title.
    _vorlagenNumber = Queries.TableQuery.IntOf(u(0))
    _bibNumber = Queries.TableQuery.IntOf(u(1))
    _formatFlags = Queries.TableQuery.IntOf(u(2))
    _sequenceNumber = Queries.TableQuery.IntOf(u(3))
    _gruppeNumber = Queries.TableQuery.IntOf(u(4))
    _textArt = Queries.TableQuery.IntOf(u(5))
    _version = Queries.TableQuery.IntOf(u(6))
    ' A null date column leaves _datum at the default Date value instead of failing in CDate.
    If Not IsDBNull(u(7)) Then _datum = CDate(u(7))
    _titel = Queries.TableQuery.TextOf(u(8))
    _isUserVorlage = False
  End Sub
	
  ''' <summary>
  ''' Sets the entry up as a user Vorlage: BibId, sequence, TextArt and version become 0, and the
  ''' date becomes today's date without a time. Calling it on a loaded entry overwrites every field.
  ''' </summary>
  Public Sub init(ByVal nG As Integer, ByVal nT As String, ByVal nV As Integer, ByVal nF As Integer)
    Try
      _bibNumber = 0
      _gruppeNumber = nG
      _sequenceNumber = 0
      _textArt = 0
      _titel = nT
      _vorlagenNumber = nV
      _version = 0
      _datum = Now.Date
      _formatFlags = nF
      _isUserVorlage = True
    Catch exc As Exception

    End Try
  End Sub

  Public ReadOnly Property BibId() As Integer
    Get
      BibId = _bibNumber
    End Get
  End Property
  Public ReadOnly Property Gruppe() As Integer
    Get
      Gruppe = _gruppeNumber
    End Get
  End Property
  Public ReadOnly Property SequenceNumber() As Integer
    Get
      SequenceNumber = _sequenceNumber
    End Get
  End Property
  Public ReadOnly Property TextArt() As Integer
    Get
      TextArt = _textArt
    End Get
  End Property
  Public ReadOnly Property Titel() As String
    Get
      Titel = _titel
    End Get
  End Property
  Public ReadOnly Property IsUserVorlage() As Boolean
    Get
      IsUserVorlage = _isUserVorlage
    End Get
  End Property
  ''' <summary>
  ''' True whenever BibId is 0. That covers every entry set up by init and any database row whose
  ''' BibId column holds 0.
  ''' </summary>
  Public ReadOnly Property IsErweiterung() As Boolean
    Get
      IsErweiterung = (_bibNumber = 0)
    End Get
  End Property
  Public ReadOnly Property VorlagenId() As Integer
    Get
      VorlagenId = _vorlagenNumber
    End Get
  End Property
  Public Property Version() As Integer
    Get
      Version = _version
    End Get
    Set(ByVal Value As Integer)
      _version = Value
    End Set
  End Property
  Public Property Datum() As Date
    Get
      Datum = _datum
    End Get
    Set(ByVal Value As Date)
      _datum = Value
    End Set
  End Property
  Public ReadOnly Property FormatFlags() As Integer
    Get
      FormatFlags = _formatFlags
    End Get
  End Property
  ''' <summary>
  ''' These three properties test single bits. With FormatFlags 5, FF_OhneTitel (5 And 1) and
  ''' FF_OhneHeaderFooter (5 And 4) are true, while FF_NeueSeite (5 And 2 = 0) is false.
  ''' </summary>
  Public ReadOnly Property FF_OhneTitel() As Boolean
    Get
      FF_OhneTitel = (_formatFlags And &H1) <> 0
    End Get
  End Property
  Public ReadOnly Property FF_NeueSeite() As Boolean
    Get
      FF_NeueSeite = (_formatFlags And &H2) <> 0
    End Get
  End Property
  Public ReadOnly Property FF_OhneHeaderFooter() As Boolean
    Get
      FF_OhneHeaderFooter = (_formatFlags And &H4) <> 0
    End Get
  End Property

End Class
