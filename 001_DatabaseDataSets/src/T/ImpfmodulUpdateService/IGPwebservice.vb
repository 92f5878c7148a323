Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization


Namespace T.ImpfmodulUpdateService

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="AnfrageInfo", [Namespace]:="http://www.service-a.example/"), _
     System.SerializableAttribute()> _
    Partial Public Class AnfrageInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Left out of binary serialization; the data-contract serializer fills it through
        ''' ExtensionData instead.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets binary deserialization of a stream that lacks this field succeed,
        ''' leaving the field as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ProgrammField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VersionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VersionBibField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private HashField As String

        ''' <summary>
        ''' Unknown elements in a received message are stored here and written back on the next
        ''' serialization, so members added by the service survive a round trip.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                ' The serializer calls this setter during deserialization; ordinary code has no
                ' reason to assign it.
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' No Name is given, so the element name on the wire is the property name itself, and
        ''' renaming the property breaks the contract. EmitDefaultValue False leaves the element out
        ''' entirely when the value is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property Programm() As String
            Get
                Return Me.ProgrammField
            End Get
            Set(value As String)
                ' ReferenceEquals compares instances, not text: an equal but distinct string still
                ' raises PropertyChanged, and only the identical instance is skipped.
                If Not Object.ReferenceEquals(Me.ProgrammField, value) Then
                    Me.ProgrammField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Version travels as plain text, so no numeric comparison happens here; the service
        ''' receives exactly the string that was set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property Version() As String
            Get
                Return Me.VersionField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.VersionField, value) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Leaving VersionBib as Nothing removes it from the request, in the same way as the other
        ''' string members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property VersionBib() As String
            Get
                Return Me.VersionBibField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.VersionBibField, value) Then
                    Me.VersionBibField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Members without Order are written first, in alphabetical order, and ordered members
        ''' follow, so the wire order is Programm, Version, VersionBib, Hash.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=3)> _
        Public Property Hash() As String
            Get
                Return Me.HashField
            End Get
            Set(value As String)
                ' Because of the reference check, setting Hash twice to the same instance raises
                ' the event only once.
                If Not Object.ReferenceEquals(Me.HashField, value) Then
                    Me.HashField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so the setters work without
        ''' subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so derived classes can raise the event as well; every setter passes the same
        ''' name argument.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class getUpdateInfoRequest

        ''' <summary>
        ''' IsWrapped is False, so this member becomes the body's direct child, named getUpdateInfo
        ''' in the namespace given on the attribute.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="getUpdateInfo", [Namespace]:="http://www.service-a.example/", Order:=0)> _
        Public Body As getUpdateInfoRequestBody

        '''<remarks/>
        Public Sub New()
            ' The parameterless constructor leaves Body as Nothing until it is assigned.
            MyBase.New()
        End Sub

        '''<remarks/>
        Public Sub New(ByVal Body As getUpdateInfoRequestBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.service-a.example/")>  _
    Partial Public Class getUpdateInfoRequestBody

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing cl is left out of the request body rather than
        ''' sent as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)> _
        Public cl As AnfrageInfo

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        Public Sub New(ByVal cl As AnfrageInfo)
            MyBase.New()
            Me.cl = cl
        End Sub
    End Class

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class getUpdateInfoResponse

        ''' <summary>
        ''' The response mirrors the request: it is unwrapped, with getUpdateInfoResponse as the
        ''' body's only element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="getUpdateInfoResponse", [Namespace]:="http://www.service-a.example/", Order:=0)> _
        Public Body As getUpdateInfoResponseBody

        '''<remarks/>
        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        Public Sub New(ByVal Body As getUpdateInfoResponseBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.service-a.example/")>  _
    Partial Public Class getUpdateInfoResponseBody

        ''' <summary>
        ''' Carries the UpdateInfos record; when the element is absent the field stays Nothing, so
        ''' callers must check it before reading.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)> _
        Public getUpdateInfoResult as UpdateInfos

        '''<remarks/>
        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        Public Sub New(ByVal getUpdateInfoResult As UpdateInfos)
            MyBase.New()
            Me.getUpdateInfoResult = getUpdateInfoResult
        End Sub
    End Class

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getVersionInfo", WrapperNamespace:="http://www.service-b.example/", IsWrapped:=true)>  _
    Public Partial Class getVersionInfoRequest

        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.service-b.example/", Order:=0)>  _
        Public cl As VersionsInfo

        '''<remarks/>
        Public Sub New()
            ' This message is wrapped, so cl sits inside a getVersionInfo element, and the
            ' request's wrapper and member use a different namespace from the response below.
            MyBase.New()
        End Sub

        '''<remarks/>
        Public Sub New(ByVal cl As VersionsInfo)
            MyBase.New()
            Me.cl = cl
        End Sub
    End Class

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getVersionInfoResponse", WrapperNamespace:="http://www.service-a.example/", IsWrapped:=true)>  _
    Public Partial Class getVersionInfoResponse

        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://www.service-a.example/", Order:=0)>  _
        Public getVersionInfoResult As VersionsInfo1

        '''<remarks/>
        Public Sub New()
            ' The response wrapper and its member use the same namespace as the update-info
            ' messages, not the one used by the version request.
            MyBase.New()
        End Sub

        '''<remarks/>
        Public Sub New(ByVal getVersionInfoResult As VersionsInfo1)
            MyBase.New()
            Me.getVersionInfoResult = getVersionInfoResult
        End Sub
    End Class

    ''' <remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="UpdateInfos", [Namespace]:="http://www.service-a.example/"), _
     System.SerializableAttribute()> _
    Partial Public Class UpdateInfos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' As in AnfrageInfo, only the data-contract serializer fills this field.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' The string fields are OptionalField; the value-type fields below carry no such
        ''' attribute.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ProgrammField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VersionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VersionPatchField As String

        ''' <summary>
        ''' Size, PatchSize, the two dates and the two action codes are value types marked
        ''' IsRequired on their properties, so a response missing any of them fails to deserialize.
        ''' </summary>
        Private SizeField As Integer

        Private PatchSizeField As Integer

        ''' <summary>
        ''' A Date field holds Date.MinValue until it is set.
        ''' </summary>
        Private RelaseDateField As Date

        Private PatchDateField As Date

        ''' <summary>
        ''' The remaining string fields come in pairs, each main member with a Patch counterpart,
        ''' such as UpdateUrl and PatchUrl or Info and PatchInfo.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private UpdateUrlField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PatchUrlField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private newActionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NewPatchActionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private FileNameField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PatchFilenameField As String

        Private AktionField As Integer

        Private PatchAktionField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private InfoField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PatchInfoField As String

        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Unordered members come first in alphabetical order, so the wire order is Programm,
        ''' Version, VersionPatch, then Size at 3 and so on through PatchInfo at 16.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property Programm() As String
            Get
                Return Me.ProgrammField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.ProgrammField, value) Then
                    Me.ProgrammField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property Version() As String
            Get
                Return Me.VersionField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.VersionField, value) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property VersionPatch() As String
            Get
                Return Me.VersionPatchField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.VersionPatchField, value) Then
                    Me.VersionPatchField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' IsRequired True means the element must appear in every message, even when it is 0, and
        ''' deserialization throws if it is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=3)> _
        Public Property Size() As Integer
            Get
                Return Me.SizeField
            End Get
            Set(value As Integer)
                ' Integer.Equals compares values, so reassigning the current number raises no
                ' event, unlike a fresh string instance in the string setters.
                If Not Me.SizeField.Equals(value) Then
                    Me.SizeField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=4)> _
        Public Property PatchSize() As Integer
            Get
                Return Me.PatchSizeField
            End Get
            Set(value As Integer)
                ' PatchSize follows Size at Order 4 and, like Size, is sent even when it is 0.
                If Not Me.PatchSizeField.Equals(value) Then
                    Me.PatchSizeField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=5)> _
        Public Property RelaseDate() As Date
            Get
                Return Me.RelaseDateField
            End Get
            Set(value As Date)
                ' DateTime.Equals compares ticks only, so a value that differs from the current
                ' one only in Kind raises no event.
                If Not Me.RelaseDateField.Equals(value) Then
                    Me.RelaseDateField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=6)> _
        Public Property PatchDate() As Date
            Get
                Return Me.PatchDateField
            End Get
            Set(value As Date)
                If Not Me.PatchDateField.Equals(value) Then
                    Me.PatchDateField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' From Order 7 on, the URL, action, file-name and info members follow the required value
        ''' members on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=7)> _
        Public Property UpdateUrl() As String
            Get
                Return Me.UpdateUrlField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.UpdateUrlField, value) Then
                    Me.UpdateUrlField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=8)> _
        Public Property PatchUrl() As String
            Get
                Return Me.PatchUrlField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.PatchUrlField, value) Then
                    Me.PatchUrlField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The lowercase first letter appears on the wire as is, because the element name comes
        ''' from the property name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=9)> _
        Public Property newAction() As String
            Get
                Return Me.newActionField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.newActionField, value) Then
                    Me.newActionField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=10)> _
        Public Property NewPatchAction() As String
            Get
                Return Me.NewPatchActionField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.NewPatchActionField, value) Then
                    Me.NewPatchActionField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=11)> _
        Public Property FileName() As String
            Get
                Return Me.FileNameField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.FileNameField, value) Then
                    Me.FileNameField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=12)> _
        Public Property PatchFilename() As String
            Get
                Return Me.PatchFilenameField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.PatchFilenameField, value) Then
                    Me.PatchFilenameField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Aktion is a required Integer, so it is always sent, while newAction is an optional
        ''' string that is dropped when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=13)> _
        Public Property Aktion() As Integer
            Get
                Return Me.AktionField
            End Get
            Set(value As Integer)
                If Not Me.AktionField.Equals(value) Then
                    Me.AktionField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=True, Order:=14)> _
        Public Property PatchAktion() As Integer
            Get
                Return Me.PatchAktionField
            End Get
            Set(value As Integer)
                If Not Me.PatchAktionField.Equals(value) Then
                    Me.PatchAktionField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Orders 15 and 16 close the sequence; a new member needs an Order above 16 to be appended
        ''' without moving the existing ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=15)> _
        Public Property Info() As String
            Get
                Return Me.InfoField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.InfoField, value) Then
                    Me.InfoField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=16)> _
        Public Property PatchInfo() As String
            Get
                Return Me.PatchInfoField
            End Get
            Set(value As String)
                If Not Object.ReferenceEquals(Me.PatchInfoField, value) Then
                    Me.PatchInfoField = value
                    Me.RaisePropertyChanged("")
                End If
            End Set
        End Property

        ''' <summary>
        ''' One event serves all members, and every setter passes the same name argument, so
        ''' handlers cannot tell from the args which property changed and must reread the values
        ''' they need.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
