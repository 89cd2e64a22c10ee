Option Strict On
Option Explicit On


Namespace WebInventory
    
    ''' <summary>
    ''' Response message of the PushInventory operation. IsWrapped:=false means no extra wrapper
    ''' element is added, so the single Body member is itself the SOAP body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushInventoryResponse
        
        ''' <summary>
        ''' Name and Namespace must equal the element the service writes for this response. With
        ''' either changed, the incoming element no longer matches and Body is left as Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushInventoryResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushInventoryResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushInventoryResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the PushInventory reply. Its namespace must match the service's, or
    ''' members are not matched on read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushInventoryResponseBody
        
        ''' <summary>
        ''' This member has no EmitDefaultValue:=false, so False is always written. On read, a
        ''' missing element also leaves False, so False alone cannot tell a refused push from an
        ''' empty reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public PushInventoryResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal PushInventoryResult As Boolean)
            MyBase.New
            Me.PushInventoryResult = PushInventoryResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for PushTravelPath. Body is serialized as the PushTravelPath element, so
    ''' that element name is the operation's identity on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushTravelPathRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushTravelPath", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushTravelPathRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushTravelPathRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushTravelPathRequestBody
        
        ''' <summary>
        ''' EmitDefaultValue:=false drops the element when Key is Nothing. An empty string is not
        ''' the default and is still written, so Nothing and "" reach the service differently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Integer members keep the default EmitDefaultValue, so Cycle is written even when it is
        ''' 0. The service always receives a cycle number.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        ''' <summary>
        ''' When Filedata is Nothing, no element is written at all, which is not the same as sending
        ''' an ArrayOfString with no entries.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Filedata As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the same Key, Resto, Cycle, Filedata sequence as the Order values, so
        ''' positional calls line up with the element order.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
            Me.Filedata = Filedata
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to PushTravelPath. Its single Body member carries the Boolean result element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushTravelPathResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushTravelPathResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushTravelPathResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushTravelPathResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushTravelPathResponseBody
        
        ''' <summary>
        ''' Always written, including False. A reply with the element absent also yields False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public PushTravelPathResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal PushTravelPathResult As Boolean)
            MyBase.New
            Me.PushTravelPathResult = PushTravelPathResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for GetLocation. Unlike the item-code, inventory and travel-path requests, it
    ''' carries only Key and Resto, with no Cycle.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLocationRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLocation", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetLocationRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetLocationRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetLocationRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Both strings are omitted from the message when passed as Nothing, because of
        ''' EmitDefaultValue:=false on each member.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLocationResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLocationResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetLocationResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetLocationResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetLocation reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetLocationResponseBody
        
        ''' <summary>
        ''' Because of EmitDefaultValue:=false, a reply without this element leaves
        ''' GetLocationResult as Nothing. Callers must check for Nothing before reading entries.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetLocationResult As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetLocationResult As InfoRecorder.WebInventory.ArrayOfString)
            MyBase.New
            Me.GetLocationResult = GetLocationResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for GetWrin. Wire name is GetWrin; the name is kept as it stands because the service
    ''' matches on it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetWrinRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWrin", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetWrinRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetWrinRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetWrinRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Sent even when 0, as there is no EmitDefaultValue:=false here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order Key, Resto, Cycle matches Order 0, 1, 2.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetWrinResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWrinResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetWrinResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetWrinResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetWrin reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetWrinResponseBody
        
        ''' <summary>
        ''' Nothing when the reply has no element. Check for Nothing before use.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetWrinResult As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetWrinResult As InfoRecorder.WebInventory.ArrayOfString)
            MyBase.New
            Me.GetWrinResult = GetWrinResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for GetInventory. Same Key, Resto, Cycle shape as the GetWrin and GetTravelPath
    ''' requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetInventoryRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetInventory", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetInventoryRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetInventoryRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Always sent, so 0 is a real value to the service, not "unset".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetInventoryResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetInventoryResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetInventoryResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetInventoryResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetInventory reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryResponseBody
        
        ''' <summary>
        ''' May be Nothing when the service returns no element. Test it before enumerating.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetInventoryResult As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetInventoryResult As InfoRecorder.WebInventory.ArrayOfString)
            MyBase.New
            Me.GetInventoryResult = GetInventoryResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for GetTravelPath, with the Key, Resto, Cycle body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTravelPathRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTravelPath", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetTravelPathRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetTravelPathRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTravelPathResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTravelPathResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetTravelPathResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetTravelPathResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetTravelPath reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathResponseBody
        
        ''' <summary>
        ''' Nothing when absent from the reply, since EmitDefaultValue:=false lets the sender omit
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetTravelPathResult As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetTravelPathResult As InfoRecorder.WebInventory.ArrayOfString)
            MyBase.New
            Me.GetTravelPathResult = GetTravelPathResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for the location list's last-change date. Like GetLocation, it has no Cycle member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLocationLastModifyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLocationLastModify", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetLocationLastModifyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetLocationLastModifyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetLocationLastModify request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetLocationLastModifyRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLocationLastModifyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLocationLastModifyResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetLocationLastModifyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetLocationLastModifyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetLocationLastModify reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetLocationLastModifyResponseBody
        
        ''' <summary>
        ''' Date is a value type. When the element is missing, the field keeps Date.MinValue, which
        ''' compares earlier than any real change date.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetLocationLastModifyResult As Date
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetLocationLastModifyResult As Date)
            MyBase.New
            Me.GetLocationLastModifyResult = GetLocationLastModifyResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for the item-code list's last-change date for one cycle.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetWrinLastModifyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWrinLastModify", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetWrinLastModifyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetWrinLastModifyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetWrinLastModifyRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Written even when 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetWrinLastModifyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetWrinLastModifyResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetWrinLastModifyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetWrinLastModifyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetWrinLastModify reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetWrinLastModifyResponseBody
        
        ''' <summary>
        ''' Date.MinValue when absent from the reply, so a missing date reads as "older than
        ''' everything".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetWrinLastModifyResult As Date
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetWrinLastModifyResult As Date)
            MyBase.New
            Me.GetWrinLastModifyResult = GetWrinLastModifyResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for the inventory's last-change date for one cycle.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetInventoryLastModifyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetInventoryLastModify", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetInventoryLastModifyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetInventoryLastModifyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryLastModifyRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetInventoryLastModifyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetInventoryLastModifyResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetInventoryLastModifyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetInventoryLastModifyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetInventoryLastModify reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryLastModifyResponseBody
        
        ''' <summary>
        ''' Keeps Date.MinValue if the service sends no element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetInventoryLastModifyResult As Date
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetInventoryLastModifyResult As Date)
            MyBase.New
            Me.GetInventoryLastModifyResult = GetInventoryLastModifyResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for the travel path's last-change date for one cycle.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTravelPathLastModifyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTravelPathLastModify", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetTravelPathLastModifyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetTravelPathLastModifyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathLastModifyRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetTravelPathLastModifyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetTravelPathLastModifyResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.GetTravelPathLastModifyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.GetTravelPathLastModifyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the GetTravelPathLastModify reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathLastModifyResponseBody
        
        ''' <summary>
        ''' Date.MinValue when missing. Compare against stored dates with that in mind.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetTravelPathLastModifyResult As Date
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal GetTravelPathLastModifyResult As Date)
            MyBase.New
            Me.GetTravelPathLastModifyResult = GetTravelPathLastModifyResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for SetKey, which registers a site key.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetKeyRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetKey", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.SetKeyRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.SetKeyRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the SetKey request. Its member order differs from every other request
    ''' here: Resto comes first and Key last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class SetKeyRequestBody
        
        ''' <summary>
        ''' Order 0 is Resto here, not Key. The element sequence Resto, Validation, Key must match
        ''' what the service expects, so reordering the Order values breaks reading.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Omitted when Nothing, like the other strings, so leaving Validation unset sends no
        ''' element rather than an empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Validation As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Key As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order is Resto, Validation, Key. A positional call written in the Key-first
        ''' style of the other requests would swap the values without any compile error, since all
        ''' three are String.
        ''' </summary>
        Public Sub New(ByVal Resto As String, ByVal Validation As String, ByVal Key As String)
            MyBase.New
            Me.Resto = Resto
            Me.Validation = Validation
            Me.Key = Key
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to SetKey.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetKeyResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetKeyResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.SetKeyResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.SetKeyResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the SetKey reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class SetKeyResponseBody
        
        ''' <summary>
        ''' Always written. A missing element also reads as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SetKeyResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal SetKeyResult As Boolean)
            MyBase.New
            Me.SetKeyResult = SetKeyResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for OkToProcess. The reply says whether the site may process.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class OkToProcessRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="OkToProcess", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.OkToProcessRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.OkToProcessRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the OkToProcess request. It carries only Key and Resto.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class OkToProcessRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passing Nothing for either argument drops that element from the message entirely.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to OkToProcess.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class OkToProcessResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="OkToProcessResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.OkToProcessResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.OkToProcessResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the OkToProcess reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class OkToProcessResponseBody
        
        ''' <summary>
        ''' Defaults to False when the element is missing, so an incomplete reply reads the same as
        ''' a refusal.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public OkToProcessResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal OkToProcessResult As Boolean)
            MyBase.New
            Me.OkToProcessResult = OkToProcessResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for RestoActive, which asks whether a site is active. As with the other message
    ''' contracts, IsWrapped:=false puts Body directly in the SOAP body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RestoActiveRequest
        
        ''' <summary>
        ''' The RestoActive name and the namespace must match the service's operation element
        ''' exactly.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RestoActive", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.RestoActiveRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.RestoActiveRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
End Namespace
