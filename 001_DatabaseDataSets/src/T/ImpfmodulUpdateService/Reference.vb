' Client-side proxy and message data for a SOAP update service, built on the WCF ClientBase
' infrastructure. UpdateInfoSoapClient exposes two calls: each public wrapper packs its single
' argument into a request object, sends it through the channel, and unwraps the single result from
' the response object. VersionsInfo is the data sent to getVersionInfo, and VersionsInfo1 is what
' comes back. Both carry the same data contract name and namespace, so they map to the same XML.
' Both raise PropertyChanged from their setters so bound UI can follow value changes.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace T.ImpfmodulUpdateService
    
    ''' <summary>
    ''' Proxy for the UpdateInfoSoap contract. ClientBase owns the channel, and every operation
    ''' reaches the service through MyBase.Channel, so the instance must still be usable (not closed
    ''' or faulted) when a call is made.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class UpdateInfoSoapClient
        Inherits System.ServiceModel.ClientBase(Of ImpfmodulUpdateService.UpdateInfoSoap)
        Implements ImpfmodulUpdateService.UpdateInfoSoap
        
        ''' <summary>
        ''' Takes the endpoint from the application configuration; ClientBase throws at construction
        ''' if no single matching endpoint for this contract can be found.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration when several exist for the same
        ''' contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding and behaviours of the named configuration endpoint but replaces its
        ''' address with the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code, with no configuration file involved, from an
        ''' explicit binding and address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit implementation of the contract method, hidden from IntelliSense. It hands the
        ''' full request message to the channel proxy unchanged; the public getVersionInfo wrapper
        ''' below is the intended entry point.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ImpfmodulUpdateService_UpdateInfoSoap_getVersionInfo(ByVal request As ImpfmodulUpdateService.getVersionInfoRequest) As ImpfmodulUpdateService.getVersionInfoResponse Implements ImpfmodulUpdateService.UpdateInfoSoap.getVersionInfo
            Return MyBase.Channel.getVersionInfo(request)
        End Function
        
        ''' <summary>
        ''' Convenience overload taking only the payload. Its flow is: wrap cl in a new
        ''' getVersionInfoRequest, send it, and return the response's getVersionInfoResult.
        ''' Communication errors and service faults surface as exceptions from the channel call, not
        ''' as a Nothing result.
        ''' </summary>
        Public Function getVersionInfo(ByVal cl As ImpfmodulUpdateService.VersionsInfo) As ImpfmodulUpdateService.VersionsInfo1
            Dim inValue As ImpfmodulUpdateService.getVersionInfoRequest = New ImpfmodulUpdateService.getVersionInfoRequest()
            ' The version request carries cl as a direct member, unlike the update request below,
            ' which needs a Body object first.
            inValue.cl = cl
            ' The cast to the interface is needed because the implementing method is named
            ' differently and is not public under the contract name. Going through the interface
            ' routes the call to the explicit implementation and from there to the channel.
            Dim retVal As ImpfmodulUpdateService.getVersionInfoResponse = CType(Me,ImpfmodulUpdateService.UpdateInfoSoap).getVersionInfo(inValue)
            Return retVal.getVersionInfoResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ImpfmodulUpdateService_UpdateInfoSoap_getUpdateInfo(ByVal request As ImpfmodulUpdateService.getUpdateInfoRequest) As ImpfmodulUpdateService.getUpdateInfoResponse Implements ImpfmodulUpdateService.UpdateInfoSoap.getUpdateInfo
            Return MyBase.Channel.getUpdateInfo(request)
        End Function
        
        ''' <summary>
        ''' Same pattern as getVersionInfo: wrap the AnfrageInfo payload, send it, and return the
        ''' UpdateInfos result from the response.
        ''' </summary>
        Public Function getUpdateInfo(ByVal cl As ImpfmodulUpdateService.AnfrageInfo) As ImpfmodulUpdateService.UpdateInfos
            Dim inValue As ImpfmodulUpdateService.getUpdateInfoRequest = New ImpfmodulUpdateService.getUpdateInfoRequest()
            ' The Body must be created before cl is assigned; without it the next line would
            ' dereference Nothing and throw.
            inValue.Body = New ImpfmodulUpdateService.getUpdateInfoRequestBody()
            inValue.Body.cl = cl
            Dim retVal As ImpfmodulUpdateService.getUpdateInfoResponse = CType(Me,ImpfmodulUpdateService.UpdateInfoSoap).getUpdateInfo(inValue)
            ' The result is read from the response Body, mirroring how the request was built.
            Return retVal.Body.getUpdateInfoResult
        End Function
    End Class
End Namespace

Namespace T.ImpfmodulUpdateService
    
    ''' <summary>
    ''' Payload sent to getVersionInfo. The strings are optional on the wire, while Major, Minor,
    ''' Revision and Size are required. Each setter raises PropertyChanged only when it detects a
    ''' change.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="VersionsInfo", [Namespace]:="http://www.evleren.net/"),  _
     System.SerializableAttribute()>  _
    Public Class VersionsInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements the contract does not know, so they survive a deserialize/serialize
        ''' round trip. It is marked NonSerialized so that binary serialization, enabled by the
        ''' Serializable attribute, skips it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of older data succeed when this field is
        ''' absent. Only the string fields are marked this way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProgrammField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionField As String
        
        ''' <summary>
        ''' The integer fields have no OptionalField mark. This matches their IsRequired data
        ''' members, which must appear in the XML.
        ''' </summary>
        Private MajorField As Integer
        
        Private MinorField As Integer
        
        Private RevisionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateUrlField As String
        
        Private SizeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private newActionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateInfoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HashField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Programm and Version have no Order. The data contract serializer writes such members
        ''' first, alphabetically, before the ordered members starting at Major. With
        ''' EmitDefaultValue false, a Nothing value is left out of the XML entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Programm() As String
            Get
                Return Me.ProgrammField
            End Get
            Set
                ' Strings are compared by reference, not by content. Assigning a different
                ' instance with the same text still stores it and raises PropertyChanged, while
                ' assigning the same instance does nothing.
                If (Object.ReferenceEquals(Me.ProgrammField, value) <> true) Then
                    Me.ProgrammField = value
                    Me.RaisePropertyChanged("Programm")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Version() As String
            Get
                Return Me.VersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VersionField, value) <> true) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("Version")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired means deserialization fails if the Major element is missing. Because
        ''' EmitDefaultValue is left at its default, a value of 0 is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property Major() As Integer
            Get
                Return Me.MajorField
            End Get
            Set
                ' Integers are compared by value. For example, if Major is 3, setting 3 raises no
                ' event, while setting 4 stores it and raises "Major".
                If (Me.MajorField.Equals(value) <> true) Then
                    Me.MajorField = value
                    Me.RaisePropertyChanged("Major")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property Minor() As Integer
            Get
                Return Me.MinorField
            End Get
            Set
                If (Me.MinorField.Equals(value) <> true) Then
                    Me.MinorField = value
                    Me.RaisePropertyChanged("Minor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
        Public Property Revision() As Integer
            Get
                Return Me.RevisionField
            End Get
            Set
                If (Me.RevisionField.Equals(value) <> true) Then
                    Me.RevisionField = value
                    Me.RaisePropertyChanged("Revision")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' UpdateUrl is written fifth in order, after Revision, and only when it is not Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5, EmitDefaultValue:=false)>  _
        Public Property UpdateUrl() As String
            Get
                Return Me.UpdateUrlField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UpdateUrlField, value) <> true) Then
                    Me.UpdateUrlField = value
                    Me.RaisePropertyChanged("UpdateUrl")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Size sits between two optional strings in the element order but, like the version
        ''' numbers, must always be present.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
        Public Property Size() As Integer
            Get
                Return Me.SizeField
            End Get
            Set
                If (Me.SizeField.Equals(value) <> true) Then
                    Me.SizeField = value
                    Me.RaisePropertyChanged("Size")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7, EmitDefaultValue:=false)>  _
        Public Property newAction() As String
            Get
                Return Me.newActionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.newActionField, value) <> true) Then
                    Me.newActionField = value
                    Me.RaisePropertyChanged("newAction")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8, EmitDefaultValue:=false)>  _
        Public Property UpdateInfo() As String
            Get
                Return Me.UpdateInfoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UpdateInfoField, value) <> true) Then
                    Me.UpdateInfoField = value
                    Me.RaisePropertyChanged("UpdateInfo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Hash is last in element order. Like the other optional strings, it is omitted when
        ''' Nothing, and an empty string is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9, EmitDefaultValue:=false)>  _
        Public Property Hash() As String
            Get
                Return Me.HashField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HashField, value) <> true) Then
                    Me.HashField = value
                    Me.RaisePropertyChanged("Hash")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners receive the property name passed to RaisePropertyChanged. The names in the
        ''' setters are string literals, so renaming a property requires updating its literal too.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters work the same with or
        ''' without listeners. Handlers run synchronously on the thread that called the setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace

Namespace T.ImpfmodulUpdateService
    
    ''' <summary>
    ''' Result type of getVersionInfo. It has the same members, attributes and data contract name
    ''' and namespace as VersionsInfo, so both read and write identical XML. Code that wants to send
    ''' back what it received must copy the values between the two types, because neither converts
    ''' to the other.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="VersionsInfo", [Namespace]:="http://www.evleren.net/"),  _
     System.SerializableAttribute()>  _
    Public Class VersionsInfo1
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stores elements the client does not know from the service's response. If the object is
        ''' later serialized again, those elements are written back out.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProgrammField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionField As String
        
        Private MajorField As Integer
        
        Private MinorField As Integer
        
        Private RevisionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateUrlField As String
        
        Private SizeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private newActionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UpdateInfoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HashField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A response without a Programm element leaves this property as Nothing rather than an
        ''' empty string.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Programm() As String
            Get
                Return Me.ProgrammField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ProgrammField, value) <> true) Then
                    Me.ProgrammField = value
                    Me.RaisePropertyChanged("Programm")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property Version() As String
            Get
                Return Me.VersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VersionField, value) <> true) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("Version")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A response lacking Major, Minor, Revision or Size fails deserialization instead of
        ''' yielding 0. A present 0 arrives as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property Major() As Integer
            Get
                Return Me.MajorField
            End Get
            Set
                ' Same value-comparison rule as in VersionsInfo. Deserialization sets the backing
                ' fields directly, so no PropertyChanged events are raised while a response is
                ' read.
                If (Me.MajorField.Equals(value) <> true) Then
                    Me.MajorField = value
                    Me.RaisePropertyChanged("Major")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property Minor() As Integer
            Get
                Return Me.MinorField
            End Get
            Set
                If (Me.MinorField.Equals(value) <> true) Then
                    Me.MinorField = value
                    Me.RaisePropertyChanged("Minor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
        Public Property Revision() As Integer
            Get
                Return Me.RevisionField
            End Get
            Set
                If (Me.RevisionField.Equals(value) <> true) Then
                    Me.RevisionField = value
                    Me.RaisePropertyChanged("Revision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5, EmitDefaultValue:=false)>  _
        Public Property UpdateUrl() As String
            Get
                Return Me.UpdateUrlField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UpdateUrlField, value) <> true) Then
                    Me.UpdateUrlField = value
                    Me.RaisePropertyChanged("UpdateUrl")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Size is an Integer, so any value the service sends must fit in a 32-bit signed range or
        ''' deserialization fails.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
        Public Property Size() As Integer
            Get
                Return Me.SizeField
            End Get
            Set
                If (Me.SizeField.Equals(value) <> true) Then
                    Me.SizeField = value
                    Me.RaisePropertyChanged("Size")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7, EmitDefaultValue:=false)>  _
        Public Property newAction() As String
            Get
                Return Me.newActionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.newActionField, value) <> true) Then
                    Me.newActionField = value
                    Me.RaisePropertyChanged("newAction")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8, EmitDefaultValue:=false)>  _
        Public Property UpdateInfo() As String
            Get
                Return Me.UpdateInfoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UpdateInfoField, value) <> true) Then
                    Me.UpdateInfoField = value
                    Me.RaisePropertyChanged("UpdateInfo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Hash is read as a plain string. Nothing here checks or interprets its contents.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9, EmitDefaultValue:=false)>  _
        Public Property Hash() As String
            Get
                Return Me.HashField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HashField, value) <> true) Then
                    Me.HashField = value
                    Me.RaisePropertyChanged("Hash")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a subclass can raise notifications for its own computed properties using
        ''' the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
