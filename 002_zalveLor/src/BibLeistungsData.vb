Option Explicit On

Imports System.Runtime.InteropServices

''' <summary>
''' Settable billing record for a vaccination service. None of the setters check their values.
''' </summary>
<ComClass(BibLeistungsData.ClassId, BibLeistungsData.InterfaceId, BibLeistungsData.EventsId)> _
Public Class BibLeistungsData
	
	''' <summary>
	''' The three GUID strings feed the ComClass attribute as the class, interface and events
	''' identifiers COM clients register against, so changing one breaks existing registrations.
	''' </summary>
	Public Const ClassId As String = "6222C9E3-E942-4300-986E-D50C68FCC490"
  Public Const InterfaceId As String = "8D00C1FF-632D-46BE-A415-58306C7A9DFD"
  Public Const EventsId As String = "7CD62EE3-2143-43C7-974B-EF32D180F512"

  ''' <summary>
  ''' These fields are Friend, so code elsewhere in the assembly can write them directly, bypassing
  ''' the properties; as Integers they start at 0.
  ''' </summary>
  Friend _ik As Integer
  Friend _kv As Integer
  Friend _impfId As Integer
  ''' <summary>
  ''' Nothing until set.
  ''' </summary>
  Friend _altersGrp As String
  ''' <summary>
  ''' Starts False, so hatDialyseSchema reads False until a caller sets it.
  ''' </summary>
  Friend _dialyseSchemaFlag As Boolean
  ''' <summary>
  ''' Stays unbekannt until a caller sets Leistungsart.
  ''' </summary>
  Friend _leistungsart As Bibglobal.Impfleistung_Art = Bibglobal.Impfleistung_Art.unbekannt
  ''' <summary>
  ''' IS_Herkunft and GO both read 0 until set.
  ''' </summary>
  Friend _isHerkunft As Integer = 0
  Friend _goValue As Integer = 0

  ''' <summary>
  ''' ComClass needs a public parameterless constructor so COM clients can create the object.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Each getter returns its value by assigning to the property name, the older VB form of Return.
  ''' </summary>
  Public Property IK() As Integer
    Get
      IK = _ik
    End Get
    Set(ByVal Value As Integer)
      _ik = Value
    End Set
  End Property

  Public Property KV() As Integer
    Get
      KV = _kv
    End Get
    Set(ByVal Value As Integer)
      _kv = Value
    End Set
  End Property
  Public Property ImpfID() As Integer
    Get
      ImpfID = _impfId
    End Get
    Set(ByVal Value As Integer)
      _impfId = Value
    End Set
  End Property
  Public Property AltersGrp() As String
    Get
      AltersGrp = _altersGrp
    End Get
    Set(ByVal Value As String)
      _altersGrp = Value
    End Set
  End Property
  Public Property hatDialyseSchema() As Boolean
    Get
      hatDialyseSchema = _dialyseSchemaFlag
    End Get
    Set(ByVal Value As Boolean)
      _dialyseSchemaFlag = Value
    End Set
  End Property

  Public Property Leistungsart() As Bibglobal.Impfleistung_Art
    Get
      Leistungsart = _leistungsart
    End Get
    Set(value As Bibglobal.Impfleistung_Art)
      _leistungsart = value
    End Set
  End Property

  Public Property IS_Herkunft() As Integer
    Get
      IS_Herkunft = _isHerkunft
    End Get
    Set(value As Integer)
      _isHerkunft = value
    End Set
  End Property
  ''' <summary>
  ''' GO and IS_Herkunft hold plain Integers with no range kept by this class.
  ''' </summary>
  Public Property GO() As Integer
    Get
      GO = _goValue
    End Get
    Set(value As Integer)
      _goValue = value
    End Set
  End Property

  End Class
