' Declares the SOAP contract that a WCF client uses to call a remote service. It has fifteen
' operations, and each takes one request object and returns one response object of its own type.
' The ServiceModel runtime builds a proxy from these attributes, so callers invoke ordinary
' functions while each call travels as a SOAP message sent with the listed action. The operations
' cover four record kinds through Push, Get and last-modified queries, plus three single
' operations. No state is held here, and any required call order rests with the caller and the
' service.
Imports System.ServiceModel

Namespace WebInventory
    
    ''' <summary>
    ''' The XML namespace must match the service's, or request and reply bodies will not bind. The
    ''' configuration name is the key an endpoint entry in the app configuration uses to select this
    ''' contract.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute(Namespace:="http://Zaldatia.com/", ConfigurationName:="WebInventory.InventorySoap"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Interface InventorySoap
        
        ''' <summary>
        ''' Action is sent as the SOAP action and must equal the server's string for this operation.
        ''' ReplyAction "*" lets the reply carry any action without it being checked.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/PushLocation", ReplyAction:="*")>  _
        Function PushLocation(ByVal request As InfoRecorder.WebInventory.PushLocationRequest) As InfoRecorder.WebInventory.PushLocationResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/PushWrin", ReplyAction:="*")>  _
        Function PushWrin(ByVal request As InfoRecorder.WebInventory.PushWrinRequest) As InfoRecorder.WebInventory.PushWrinResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/PushInventory", ReplyAction:="*")>  _
        Function PushInventory(ByVal request As InfoRecorder.WebInventory.PushInventoryRequest) As InfoRecorder.WebInventory.PushInventoryResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/PushTravelPath", ReplyAction:="*")>  _
        Function PushTravelPath(ByVal request As InfoRecorder.WebInventory.PushTravelPathRequest) As InfoRecorder.WebInventory.PushTravelPathResponse
        
        ''' <summary>
        ''' Each Get operation matches the Push operation of the same record kind, but uses its own
        ''' request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetLocation", ReplyAction:="*")>  _
        Function GetLocation(ByVal request As InfoRecorder.WebInventory.GetLocationRequest) As InfoRecorder.WebInventory.GetLocationResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetWrin", ReplyAction:="*")>  _
        Function GetWrin(ByVal request As InfoRecorder.WebInventory.GetWrinRequest) As InfoRecorder.WebInventory.GetWrinResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetInventory", ReplyAction:="*")>  _
        Function GetInventory(ByVal request As InfoRecorder.WebInventory.GetInventoryRequest) As InfoRecorder.WebInventory.GetInventoryResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetTravelPath", ReplyAction:="*")>  _
        Function GetTravelPath(ByVal request As InfoRecorder.WebInventory.GetTravelPathRequest) As InfoRecorder.WebInventory.GetTravelPathResponse
        
        ''' <summary>
        ''' The LastModify operations cover the same four record kinds as Get and Push, again with
        ''' one request type and one response type each.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetLocationLastModify", ReplyAction:="*")>  _
        Function GetLocationLastModify(ByVal request As InfoRecorder.WebInventory.GetLocationLastModifyRequest) As InfoRecorder.WebInventory.GetLocationLastModifyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetWrinLastModify", ReplyAction:="*")>  _
        Function GetWrinLastModify(ByVal request As InfoRecorder.WebInventory.GetWrinLastModifyRequest) As InfoRecorder.WebInventory.GetWrinLastModifyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetInventoryLastModify", ReplyAction:="*")>  _
        Function GetInventoryLastModify(ByVal request As InfoRecorder.WebInventory.GetInventoryLastModifyRequest) As InfoRecorder.WebInventory.GetInventoryLastModifyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/GetTravelPathLastModify", ReplyAction:="*")>  _
        Function GetTravelPathLastModify(ByVal request As InfoRecorder.WebInventory.GetTravelPathLastModifyRequest) As InfoRecorder.WebInventory.GetTravelPathLastModifyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/SetKey", ReplyAction:="*")>  _
        Function SetKey(ByVal request As InfoRecorder.WebInventory.SetKeyRequest) As InfoRecorder.WebInventory.SetKeyResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/OkToProcess", ReplyAction:="*")>  _
        Function OkToProcess(ByVal request As InfoRecorder.WebInventory.OkToProcessRequest) As InfoRecorder.WebInventory.OkToProcessResponse
        
        ''' <summary>
        ''' Like the two operations above it, this one has no Push or Get counterpart in the
        ''' contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://Zaldatia.com/RestoActive", ReplyAction:="*")>  _
        Function RestoActive(ByVal request As InfoRecorder.WebInventory.RestoActiveRequest) As InfoRecorder.WebInventory.RestoActiveResponse
    End Interface
    
End Namespace
