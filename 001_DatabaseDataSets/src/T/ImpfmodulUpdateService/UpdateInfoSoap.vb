' Defines the client-side WCF contract for a SOAP update service with two request/response
' operations, one for version information and one for update information, each exchanging wrapped
' message types.
Namespace T.ImpfmodulUpdateService
    
    ''' <summary>
    ''' ConfigurationName is the contract name that endpoint configuration must reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://www.update-service.example/", ConfigurationName:="ImpfmodulUpdateService.UpdateInfoSoap")>  _
    Public Interface UpdateInfoSoap
        
        ''' <summary>
        ''' The Action string routes the request to its operation. ReplyAction "*" accepts any reply
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.version-service.example/getVersionInfo", ReplyAction:="*")>  _
        Function getVersionInfo(ByVal request As T.ImpfmodulUpdateService.getVersionInfoRequest) As T.ImpfmodulUpdateService.getVersionInfoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.update-service.example/getUpdateInfo", ReplyAction:="*")>  _
        Function getUpdateInfo(ByVal request As T.ImpfmodulUpdateService.getUpdateInfoRequest) As T.ImpfmodulUpdateService.getUpdateInfoResponse
    End Interface
    
End Namespace
