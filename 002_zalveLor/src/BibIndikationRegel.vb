' Holds one rule row, read-only once BibIndikationRegeln has set its Friend fields during loading.
Option Strict Off
Option Explicit On


<ComClass(BibIndikationRegel.ClassId, BibIndikationRegel.InterfaceId, BibIndikationRegel.EventsId)>
Public Class BibIndikationRegel
	
	Public Const ClassId As String = "48CCCA51-C4A9-4F14-99DF-D8E5685F72AB"
	Public Const InterfaceId As String = "7B63ECD4-D5F8-40CB-B342-83FF909E1611"
	Public Const EventsId As String = "26225437-5547-4BE2-BAAB-38FC25138379"
	
	Friend _regelRowKey As Integer
	Friend _regelId As Integer
	Friend _indikationId As Integer
	Friend _lfdNumber As Integer
  Friend _impfungId As Integer
  Friend _title As String
  Friend _textInfo As String

  Friend Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' RowId comes from column 0, while the collection keys rules by Id from column 4. Integer
  ''' lookups in BibIndikationRegeln therefore go by Id, not by RowId.
  ''' </summary>
  Public ReadOnly Property RowId() As Integer
    Get
      RowId = _regelRowKey
    End Get
  End Property

  Public ReadOnly Property Id() As Integer
    Get
      Id = _regelId
    End Get
  End Property

  Public ReadOnly Property IndikationId() As Integer
    Get
      IndikationId = _indikationId
    End Get
  End Property

  ''' <summary>
  ''' LfdNr comes from column 3. The collection does not sort by it, so enumeration order follows
  ''' the Id keys instead.
  ''' </summary>
  Public ReadOnly Property LfdNr() As Integer
    Get
      LfdNr = _lfdNumber
    End Get
	End Property

  Public ReadOnly Property ImpfungId() As Integer
    Get
      ImpfungId = _impfungId
    End Get
  End Property

  Public ReadOnly Property Titel() As String
    Get
      Titel = _title
    End Get
  End Property

  Public ReadOnly Property TextInfo() As String
    Get
      TextInfo = _textInfo
    End Get
  End Property

End Class
