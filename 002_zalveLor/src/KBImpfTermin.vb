' Holds one vaccination appointment as a COM-visible record. init fills every field in one call,
' and the properties read and write those same fields one at a time with no checks. ToString
' flattens part of the record into a tab-separated line, which KBImpfTermine writes to its log
' when an add fails.
Option Strict On

''' <summary>
''' The ComClass attribute exposes the class to COM under the three GUIDs below, and COM clients
''' find the class and its interfaces by these identities.
''' </summary>
<Microsoft.VisualBasic.ComClass(KBImpfTermin.ClassId, KBImpfTermin.InterfaceId, KBImpfTermin.EventsId)>
Public Class KBImpfTermin
  Public Const ClassId As String = "D6041C67-BA54-4486-85D4-EE00E1BD76DD"
  Public Const InterfaceId As String = "68049F27-46E5-4B04-96F6-8F22893E261D"
  Public Const EventsId As String = "52BEA4B5-236C-45D4-A8A7-862BCFF28CAE"


  'implementation
  Friend _rowKey As Integer
  ''' <summary>
  ''' These fields are Friend, so code in the same assembly can set them directly and skip the
  ''' properties; the properties only pass values through, so both routes give the same result.
  ''' </summary>
  Friend _patientId As Integer
  Friend _vaccinationDate As Date
  Friend _vaccinationSequence As Integer
  Friend _vaccineId As Integer
  Friend _vaccineStockId As Integer
  Friend _vaccinationSiteId As Integer
  Friend _inOwnPractice As Boolean
  Friend _noteId As Integer
  Friend _storageId As Integer
  Friend _batchNumber As String
  Friend _staffName As String

  ''' <summary>
  ''' Sets every field in one call and resets the row key to -1, so a record filled through init
  ''' reports rowID -1 until rowID is assigned. The two strings are ByRef but only read, and since
  ''' strings are immutable, later changes to the caller's variables do not reach this record.
  ''' </summary>
  Public Sub init(p_PatID As Integer, p_Datum As Date, p_ImpfFolge As Integer,
                  p_ImpfID As Integer,
                  p_ImpfstoffID As Integer,
                  p_Impfstelle As Integer,
                  p_in_eigener_Praxis As Boolean,
                  p_NotizID As Integer,
                  p_Lager_VKH As Integer,
                  ByRef p_Charge As String,
                  ByRef p_Personal As String)
    _rowKey = -1
    _patientId = p_PatID
    _vaccinationDate = p_Datum
    _vaccinationSequence = p_ImpfFolge
    _vaccineId = p_ImpfID
    _vaccineStockId = p_ImpfstoffID
    _vaccinationSiteId = p_Impfstelle
    _inOwnPractice = p_in_eigener_Praxis
    _noteId = p_NotizID
    _storageId = p_Lager_VKH
    _batchNumber = p_Charge
    _staffName = p_Personal

  End Sub

  Public Property rowID() As Integer
    Get
      Return _rowKey
    End Get
    Set(Value As Integer)
      _rowKey = Value
    End Set
  End Property

  Public Property PatientenID() As Integer
    Get
      Return _patientId
    End Get
    Set(Value As Integer)
      _patientId = Value
    End Set
  End Property

  Public Property impfDatum() As Date
    Get
      Return _vaccinationDate
    End Get
    Set(Value As Date)
      _vaccinationDate = Value
    End Set
  End Property

  Public Property Impffolge() As Integer
    Get
      Return _vaccinationSequence
    End Get
    Set(Value As Integer)
      _vaccinationSequence = Value
    End Set
  End Property

  Public Property ImpfID() As Integer
    Get
      Return _vaccineId
    End Get
    Set(Value As Integer)
      _vaccineId = Value
    End Set

  End Property

  Public Property ImpfstoffID() As Integer
    Get
      Return _vaccineStockId
    End Get
    Set(Value As Integer)
      _vaccineStockId = Value
    End Set
  End Property
  Public Property Impfstelle() As Integer
    Get
      Return _vaccinationSiteId
    End Get
    Set(Value As Integer)
      _vaccinationSiteId = Value
    End Set
  End Property
  Public Property in_eigener_Praxis() As Boolean
    Get
      Return _inOwnPractice
    End Get
    Set(Value As Boolean)
      _inOwnPractice = Value
    End Set
  End Property
  Public Property NotizID() As Integer
    Get
      Return _noteId
    End Get
    Set(Value As Integer)
      _noteId = Value
    End Set

  End Property

  Public Property Lager_VKH() As Integer
    Get
      Return _storageId
    End Get
    Set(Value As Integer)
      _storageId = Value
    End Set
  End Property

  Public Property Charge() As String
    Get
      Return _batchNumber
    End Get
    Set(Value As String)
      _batchNumber = Value
    End Set

  End Property

  Public Property Personal() As String
    Get
      Return _staffName
    End Get
    Set(Value As String)
      _staffName = Value
    End Set
  End Property

  ''' <summary>
  ''' Writes date, patient, vaccine, vaccine stock, own-practice flag, storage, batch and staff,
  ''' each followed by a tab, so the line ends in a tab; row key, sequence, site and note are left
  ''' out. The date uses the current culture's short date form and the flag prints as True or False.
  ''' A Nothing batch or staff name appends nothing, which leaves two tabs side by side.
  ''' </summary>
  Public Overrides Function ToString() As String

    Dim tmpBuilder = New System.Text.StringBuilder
    tmpBuilder.Append(_vaccinationDate.ToShortDateString)
    tmpBuilder.Append(vbTab)
    tmpBuilder.Append(_patientId.ToString)
    tmpBuilder.Append(vbTab)
    tmpBuilder.Append(_vaccineId.ToString)
    tmpBuilder.Append(vbTab)
    tmpBuilder.Append(_vaccineStockId.ToString)
    tmpBuilder.Append(vbTab)
    tmpBuilder.Append(_inOwnPractice.ToString)
    tmpBuilder.Append(vbTab)
    tmpBuilder.Append(_storageId.ToString)
    tmpBuilder.Append(vbTab)
    tmpBuilder.Append(_batchNumber)
    tmpBuilder.Append(vbTab)
    tmpBuilder.Append(_staffName)
    tmpBuilder.Append(vbTab)

    Return tmpBuilder.ToString
  End Function
End Class
