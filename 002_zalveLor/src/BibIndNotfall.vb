' Holds one Notfall record whose Friend fields BibIndNotfaelle fills directly while loading. The
' constructor is Friend, and only Guid has a setter; every other property returns the loaded value
' read-only.
Option Explicit On

Imports System.Runtime.InteropServices

<ComClass(BibIndNotfall.ClassId, BibIndNotfall.InterfaceId, BibIndNotfall.EventsId)> _
    Public Class BibIndNotfall

    Public Const ClassId As String = "3B093D91-19E8-466B-B23D-3DEFD665D9B6"
    Public Const InterfaceId As String = "35BEDD9C-8DCC-4504-972B-9A3DCC1D0492"
    Public Const EventsId As String = "075E94E5-AE91-42EE-8BBC-E4A04D6184F3"

    Friend _legacyId As Integer
    Friend _guid As String
    Friend _notfallNumber As Integer
    Friend _immunprophylaxeFlag As Boolean
    Friend _bezeichnungText As String
    Friend _impfungenText As String
    Friend _impfIdList As Integer()
    Friend _zusatzinfoText As String

    Friend Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' rowId and NotafallNr both return _notfallNumber, the value BibIndNotfaelle formats with
    ''' tIndex as the collection key, so the two always agree with that key.
    ''' </summary>
    Public ReadOnly Property rowId() As Integer
        Get
            rowId = _notfallNumber
        End Get
    End Property

    Public Property Guid() As String
        Get
            Guid = _guid
        End Get
        Set(ByVal value As String)
            _guid = value
        End Set
    End Property

    Public ReadOnly Property NotafallNr() As Integer
        Get
            NotafallNr = _notfallNumber
        End Get
    End Property

    Public ReadOnly Property Immunprophylaxe() As Boolean
        Get
            Immunprophylaxe = _immunprophylaxeFlag
        End Get
    End Property

    Public ReadOnly Property Bezeichnung() As String
        Get
            Bezeichnung = _bezeichnungText
        End Get
    End Property

    Public ReadOnly Property Impfungen() As String
        Get
            Impfungen = _impfungenText
        End Get
    End Property

    Public ReadOnly Property Zusatzinfo() As String
        Get
            Zusatzinfo = _zusatzinfoText
        End Get
    End Property

    ''' <summary>
    ''' Returns the stored array itself, as parsed from the Impfungen text at load, so changes a
    ''' caller makes to its elements show in this record.
    ''' </summary>
    Public ReadOnly Property ImpfIds() As Integer()
        Get
            ImpfIds = _impfIdList
        End Get
    End Property

End Class
