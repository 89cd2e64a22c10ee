Imports System.ComponentModel
Imports System.ServiceModel

Namespace WebInventory
    
    ''' <summary>
    ''' Request body for RestoActive. The data-contract namespace must match the service's, or the
    ''' server will not recognise the fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://Zaldatia.com/")>  _
    Public Class RestoActiveRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a Nothing Key is left out of the message entirely instead
        ''' of being sent as an empty element. The server then sees the field as absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        ''' <summary>
        ''' Order fixes the element sequence as Key, then Resto. Changing either Order value changes
        ''' the wire format the server expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Key As String, ByVal Resto As String)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
        End Sub
    End Class
    
    ''' <summary>
    ''' Message wrapper for the RestoActive reply. It holds no data of its own and only names and
    ''' carries the body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RestoActiveResponse
        
        ''' <summary>
        ''' With IsWrapped false, this member's Name is the outer element of the reply. It must stay
        ''' RestoActiveResponse in the service namespace, or the reply body will not bind to Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RestoActiveResponse", Namespace:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As RestoActiveResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RestoActiveResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the single Boolean result of RestoActive.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://Zaldatia.com/")>  _
    Public Class RestoActiveResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue is left at its default here, so False is always written. A reply that
        ''' omits this element still reads as False, so a missing result cannot be told apart from a
        ''' negative one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public RestoActiveResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal RestoActiveResult As Boolean)
            MyBase.New
            Me.RestoActiveResult = RestoActiveResult
        End Sub
    End Class
    
    ''' <summary>
    ''' A proxy for the inventory web service. Each operation has a message-contract overload and a
    ''' flat-argument overload that builds the request body and returns only the result field. Being
    ''' a ClientBase, it should be closed or aborted when done.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class InventorySoapClient
        Inherits System.ServiceModel.ClientBase(Of InfoRecorder.WebInventory.InventorySoap)
        Implements InfoRecorder.WebInventory.InventorySoap
        
        ''' <summary>
        ''' With no endpoint name, ClientBase uses the single endpoint in the configuration file for
        ''' InventorySoap. It throws if there are none or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint entry in the configuration file for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The string address replaces the configured address, while binding and behaviours still
        ''' come from the named endpoint.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client with no configuration file at all. The caller supplies both binding
        ''' and address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Marked Advanced so that IntelliSense prefers the flat-argument overload below. This
        ''' overload takes and returns the raw message contracts, and it is the one the interface
        ''' dispatches to.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushLocation(ByVal request As InfoRecorder.WebInventory.PushLocationRequest) As InfoRecorder.WebInventory.PushLocationResponse Implements InfoRecorder.WebInventory.InventorySoap.PushLocation
            ' Channel opens on first use. After a communication error the channel faults, and
            ' every later call on this client instance fails. A new client has to be created
            ' instead of retrying on this one.
            Return MyBase.Channel.PushLocation(request)
        End Function
        
        ''' <summary>
        ''' Locations are sent per site, with no Cycle argument, unlike item lists, counts and
        ''' travel paths.
        ''' </summary>
        Public Function PushLocation(ByVal Key As String, ByVal Resto As String, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushLocationRequest = New InfoRecorder.WebInventory.PushLocationRequest()
            inValue.Body = New InfoRecorder.WebInventory.PushLocationRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Filedata = Filedata
            ' The call goes through the contract interface, so the message-contract overload above
            ' sends the request. Every convenience overload follows this same pattern.
            Dim retVal As InfoRecorder.WebInventory.PushLocationResponse = CType(Me,InventorySoap).PushLocation(inValue)
            ' Body is read with no Nothing check. If the reply deserializes without a body
            ' element, this line throws NullReferenceException instead of returning False. The
            ' same holds for every convenience overload below.
            Return retVal.Body.PushLocationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushWrin(ByVal request As InfoRecorder.WebInventory.PushWrinRequest) As InfoRecorder.WebInventory.PushWrinResponse Implements InfoRecorder.WebInventory.InventorySoap.PushWrin
            Return MyBase.Channel.PushWrin(request)
        End Function
        
        ''' <summary>
        ''' Cycle selects which cycle's list is replaced, and it is sent as-is with no range check.
        ''' </summary>
        Public Function PushWrin(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushWrinRequest = New InfoRecorder.WebInventory.PushWrinRequest()
            inValue.Body = New InfoRecorder.WebInventory.PushWrinRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            inValue.Body.Filedata = Filedata
            Dim retVal As InfoRecorder.WebInventory.PushWrinResponse = CType(Me,InventorySoap).PushWrin(inValue)
            Return retVal.Body.PushWrinResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushInventory(ByVal request As InfoRecorder.WebInventory.PushInventoryRequest) As InfoRecorder.WebInventory.PushInventoryResponse Implements InfoRecorder.WebInventory.InventorySoap.PushInventory
            Return MyBase.Channel.PushInventory(request)
        End Function
        
        Public Function PushInventory(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushInventoryRequest = New InfoRecorder.WebInventory.PushInventoryRequest()
            inValue.Body = New InfoRecorder.WebInventory.PushInventoryRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            inValue.Body.Filedata = Filedata
            Dim retVal As InfoRecorder.WebInventory.PushInventoryResponse = CType(Me,InventorySoap).PushInventory(inValue)
            Return retVal.Body.PushInventoryResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushTravelPath(ByVal request As InfoRecorder.WebInventory.PushTravelPathRequest) As InfoRecorder.WebInventory.PushTravelPathResponse Implements InfoRecorder.WebInventory.InventorySoap.PushTravelPath
            Return MyBase.Channel.PushTravelPath(request)
        End Function
        
        Public Function PushTravelPath(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushTravelPathRequest = New InfoRecorder.WebInventory.PushTravelPathRequest()
            inValue.Body = New InfoRecorder.WebInventory.PushTravelPathRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            inValue.Body.Filedata = Filedata
            Dim retVal As InfoRecorder.WebInventory.PushTravelPathResponse = CType(Me,InventorySoap).PushTravelPath(inValue)
            Return retVal.Body.PushTravelPathResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLocation(ByVal request As InfoRecorder.WebInventory.GetLocationRequest) As InfoRecorder.WebInventory.GetLocationResponse Implements InfoRecorder.WebInventory.InventorySoap.GetLocation
            Return MyBase.Channel.GetLocation(request)
        End Function
        
        ''' <summary>
        ''' Returns whatever ArrayOfString the reply holds. Callers should allow for Nothing when
        ''' the server sends no result element.
        ''' </summary>
        Public Function GetLocation(ByVal Key As String, ByVal Resto As String) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetLocationRequest = New InfoRecorder.WebInventory.GetLocationRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetLocationRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            Dim retVal As InfoRecorder.WebInventory.GetLocationResponse = CType(Me,InventorySoap).GetLocation(inValue)
            Return retVal.Body.GetLocationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetWrin(ByVal request As InfoRecorder.WebInventory.GetWrinRequest) As InfoRecorder.WebInventory.GetWrinResponse Implements InfoRecorder.WebInventory.InventorySoap.GetWrin
            Return MyBase.Channel.GetWrin(request)
        End Function
        
        Public Function GetWrin(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetWrinRequest = New InfoRecorder.WebInventory.GetWrinRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetWrinRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            Dim retVal As InfoRecorder.WebInventory.GetWrinResponse = CType(Me,InventorySoap).GetWrin(inValue)
            Return retVal.Body.GetWrinResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetInventory(ByVal request As InfoRecorder.WebInventory.GetInventoryRequest) As InfoRecorder.WebInventory.GetInventoryResponse Implements InfoRecorder.WebInventory.InventorySoap.GetInventory
            Return MyBase.Channel.GetInventory(request)
        End Function
        
        Public Function GetInventory(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetInventoryRequest = New InfoRecorder.WebInventory.GetInventoryRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetInventoryRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            Dim retVal As InfoRecorder.WebInventory.GetInventoryResponse = CType(Me,InventorySoap).GetInventory(inValue)
            Return retVal.Body.GetInventoryResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTravelPath(ByVal request As InfoRecorder.WebInventory.GetTravelPathRequest) As InfoRecorder.WebInventory.GetTravelPathResponse Implements InfoRecorder.WebInventory.InventorySoap.GetTravelPath
            Return MyBase.Channel.GetTravelPath(request)
        End Function
        
        Public Function GetTravelPath(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetTravelPathRequest = New InfoRecorder.WebInventory.GetTravelPathRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetTravelPathRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            Dim retVal As InfoRecorder.WebInventory.GetTravelPathResponse = CType(Me,InventorySoap).GetTravelPath(inValue)
            Return retVal.Body.GetTravelPathResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLocationLastModify(ByVal request As InfoRecorder.WebInventory.GetLocationLastModifyRequest) As InfoRecorder.WebInventory.GetLocationLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetLocationLastModify
            Return MyBase.Channel.GetLocationLastModify(request)
        End Function
        
        ''' <summary>
        ''' Date is a value type, so a missing result comes back as Date.MinValue rather than
        ''' Nothing. Comparisons against a local timestamp should allow for that.
        ''' </summary>
        Public Function GetLocationLastModify(ByVal Key As String, ByVal Resto As String) As Date
            Dim inValue As InfoRecorder.WebInventory.GetLocationLastModifyRequest = New InfoRecorder.WebInventory.GetLocationLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetLocationLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            Dim retVal As InfoRecorder.WebInventory.GetLocationLastModifyResponse = CType(Me,InventorySoap).GetLocationLastModify(inValue)
            Return retVal.Body.GetLocationLastModifyResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetWrinLastModify(ByVal request As InfoRecorder.WebInventory.GetWrinLastModifyRequest) As InfoRecorder.WebInventory.GetWrinLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetWrinLastModify
            Return MyBase.Channel.GetWrinLastModify(request)
        End Function
        
        Public Function GetWrinLastModify(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As Date
            Dim inValue As InfoRecorder.WebInventory.GetWrinLastModifyRequest = New InfoRecorder.WebInventory.GetWrinLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetWrinLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            Dim retVal As InfoRecorder.WebInventory.GetWrinLastModifyResponse = CType(Me,InventorySoap).GetWrinLastModify(inValue)
            Return retVal.Body.GetWrinLastModifyResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetInventoryLastModify(ByVal request As InfoRecorder.WebInventory.GetInventoryLastModifyRequest) As InfoRecorder.WebInventory.GetInventoryLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetInventoryLastModify
            Return MyBase.Channel.GetInventoryLastModify(request)
        End Function
        
        Public Function GetInventoryLastModify(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As Date
            Dim inValue As InfoRecorder.WebInventory.GetInventoryLastModifyRequest = New InfoRecorder.WebInventory.GetInventoryLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetInventoryLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            Dim retVal As InfoRecorder.WebInventory.GetInventoryLastModifyResponse = CType(Me,InventorySoap).GetInventoryLastModify(inValue)
            Return retVal.Body.GetInventoryLastModifyResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTravelPathLastModify(ByVal request As InfoRecorder.WebInventory.GetTravelPathLastModifyRequest) As InfoRecorder.WebInventory.GetTravelPathLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetTravelPathLastModify
            Return MyBase.Channel.GetTravelPathLastModify(request)
        End Function
        
        Public Function GetTravelPathLastModify(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As Date
            Dim inValue As InfoRecorder.WebInventory.GetTravelPathLastModifyRequest = New InfoRecorder.WebInventory.GetTravelPathLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetTravelPathLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            Dim retVal As InfoRecorder.WebInventory.GetTravelPathLastModifyResponse = CType(Me,InventorySoap).GetTravelPathLastModify(inValue)
            Return retVal.Body.GetTravelPathLastModifyResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetKey(ByVal request As InfoRecorder.WebInventory.SetKeyRequest) As InfoRecorder.WebInventory.SetKeyResponse Implements InfoRecorder.WebInventory.InventorySoap.SetKey
            Return MyBase.Channel.SetKey(request)
        End Function
        
        ''' <summary>
        ''' Unlike every other call here, this one takes Resto first and Key last, with Validation
        ''' between them. Callers passing arguments by position must not copy the Key, Resto order
        ''' used by the other methods.
        ''' </summary>
        Public Function SetKey(ByVal Resto As String, ByVal Validation As String, ByVal Key As String) As Boolean
            Dim inValue As InfoRecorder.WebInventory.SetKeyRequest = New InfoRecorder.WebInventory.SetKeyRequest()
            inValue.Body = New InfoRecorder.WebInventory.SetKeyRequestBody()
            inValue.Body.Resto = Resto
            inValue.Body.Validation = Validation
            inValue.Body.Key = Key
            Dim retVal As InfoRecorder.WebInventory.SetKeyResponse = CType(Me,InventorySoap).SetKey(inValue)
            Return retVal.Body.SetKeyResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OkToProcess(ByVal request As InfoRecorder.WebInventory.OkToProcessRequest) As InfoRecorder.WebInventory.OkToProcessResponse Implements InfoRecorder.WebInventory.InventorySoap.OkToProcess
            Return MyBase.Channel.OkToProcess(request)
        End Function
        
        ''' <summary>
        ''' Returns only the Boolean from the server. Nothing here stops a push or get from being
        ''' called when the result is False, so callers must check it first.
        ''' </summary>
        Public Function OkToProcess(ByVal Key As String, ByVal Resto As String) As Boolean
            Dim inValue As InfoRecorder.WebInventory.OkToProcessRequest = New InfoRecorder.WebInventory.OkToProcessRequest()
            inValue.Body = New InfoRecorder.WebInventory.OkToProcessRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            Dim retVal As InfoRecorder.WebInventory.OkToProcessResponse = CType(Me,InventorySoap).OkToProcess(inValue)
            Return retVal.Body.OkToProcessResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RestoActive(ByVal request As InfoRecorder.WebInventory.RestoActiveRequest) As InfoRecorder.WebInventory.RestoActiveResponse Implements InfoRecorder.WebInventory.InventorySoap.RestoActive
            Return MyBase.Channel.RestoActive(request)
        End Function
        
        ''' <summary>
        ''' Same request shape as OkToProcess, Key then Resto, but a separate operation with its own
        ''' result.
        ''' </summary>
        Public Function RestoActive(ByVal Key As String, ByVal Resto As String) As Boolean
            Dim inValue As InfoRecorder.WebInventory.RestoActiveRequest = New InfoRecorder.WebInventory.RestoActiveRequest()
            inValue.Body = New InfoRecorder.WebInventory.RestoActiveRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            Dim retVal As InfoRecorder.WebInventory.RestoActiveResponse = CType(Me,InventorySoap).RestoActive(inValue)
            Return retVal.Body.RestoActiveResult
        End Function
    End Class
End Namespace
