' Defines a client for a service with fifteen operations, each carried as a request message and a
' response message class. Each message class wraps exactly one body class, and the body's public
' fields are the XML elements sent or read. InventorySoapClient is the entry point. Its
' plain-parameter methods build a request and its body from their arguments, pass it through the
' InventorySoap interface method to the ClientBase channel, then unwrap the single result field
' from the response body. Lists travel as ArrayOfString, last-modified values as Date, and every
' other outcome as Boolean. The only state kept between calls is the channel owned by each client
' instance.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.ServiceModel


Namespace WebInventory
    
    ''' <summary>
    ''' The service's list of strings, each item an element named "string".
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="ArrayOfString", [Namespace]:="http://Zaldatia.com/", ItemName:="string")>  _
    Public Class ArrayOfString
        Inherits System.Collections.Generic.List(Of String)
    End Class
    
    ''' <summary>
    ''' Request message for PushLocation. IsWrapped false means the message adds no wrapper element
    ''' of its own, so the Body field goes straight into the message body as the element named by
    ''' its MessageBodyMember. Every request and response class in this file uses this same
    ''' single-field pattern, differing only in the element name and the body type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushLocationRequest
        
        ''' <summary>
        ''' The service matches the element on this name and namespace. Renaming the field changes
        ''' nothing on the wire, but changing Name or Namespace stops the service from recognising
        ''' the element. Order 0 only places this single body part.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushLocation", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushLocationRequestBody
        
        ''' <summary>
        ''' Leaves Body as Nothing. The client's plain PushLocation uses this constructor and
        ''' assigns a new body on the very next line.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body reference as is, with no null check, so a Nothing argument gives a
        ''' request whose Body is Nothing.
        ''' </summary>
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushLocationRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Contents of the PushLocation element. The DataMember Order values fix the element sequence
    ''' as Key, Resto, Filedata, and the data contract serializer writes and expects elements in
    ''' that sequence. Reordering the Order values, or changing a member name, changes the wire
    ''' format the service sees.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushLocationRequestBody
        
        ''' <summary>
        ''' With EmitDefaultValue false, a Key of Nothing is left out of the message instead of
        ''' being sent as a nil element. An empty string is not the default and is still sent as an
        ''' empty Key element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        ''' <summary>
        ''' Same omission rule as Key: Resto as Nothing produces no element at all, while any
        ''' non-Nothing string, including an empty one, is written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Written as a Filedata element with one string child per list item, in list order. A list
        ''' of three entries gives three string children. An empty list still sends an empty
        ''' Filedata element, while Nothing, through EmitDefaultValue false, omits the element
        ''' entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Filedata As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the fields in the same sequence as their Order values. Filedata keeps a
        ''' reference to the caller's list rather than a new list, so items added to that list
        ''' before the message is serialized are included.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Filedata = Filedata
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to PushLocation. The reply's body element must be named PushLocationResponse, the
    ''' operation name followed by Response, in the service namespace for it to bind to Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushLocationResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushLocationResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushLocationResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushLocationResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the single Boolean outcome of PushLocation, read from inside the PushLocationResponse
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushLocationResponseBody
        
        ''' <summary>
        ''' This field has no EmitDefaultValue setting, so False is written like True on
        ''' serialization. On reading, a reply that lacks this element leaves the field at False, so
        ''' a missing result and a negative result look the same to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public PushLocationResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal PushLocationResult As Boolean)
            MyBase.New
            Me.PushLocationResult = PushLocationResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for PushWrin, built exactly like PushLocationRequest but bound to the
    ''' PushWrin body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushWrinRequest
        
        ''' <summary>
        ''' The element name PushWrin must match the operation's body element on the service side. A
        ''' typo here yields a message the service cannot bind.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushWrin", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushWrinRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushWrinRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Body for PushWrin. Compared with PushLocationRequestBody it inserts Cycle at Order 2, which
    ''' moves Filedata to Order 3, so the wire sequence is Key, Resto, Cycle, Filedata.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushWrinRequestBody
        
        ''' <summary>
        ''' Omitted from the message when Nothing, exactly as in the other request bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Integer without EmitDefaultValue false, so Cycle is always written. A Cycle of 0 goes
        ''' out as an element containing 0, unlike the string fields, which vanish when Nothing. Any
        ''' Integer value, negative ones included, is sent unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        ''' <summary>
        ''' List encoding matches PushLocationRequestBody.Filedata: one string child per item, an
        ''' empty element for an empty list, no element for Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Filedata As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter order mirrors the wire order Key, Resto, Cycle, Filedata. Filedata is
        ''' stored by reference, as in the PushLocation body.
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
    ''' Response to PushWrin, read from the PushWrinResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushWrinResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushWrinResponse", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushWrinResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushWrinResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the Boolean outcome of PushWrin.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushWrinResponseBody
        
        ''' <summary>
        ''' Always written when serialized. If the reply omits it, it stays False, which PushWrin
        ''' then returns.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public PushWrinResult As Boolean
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal PushWrinResult As Boolean)
            MyBase.New
            Me.PushWrinResult = PushWrinResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for PushInventory, bound to the PushInventory body element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushInventoryRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PushInventory", [Namespace]:="http://Zaldatia.com/", Order:=0)>  _
        Public Body As InfoRecorder.WebInventory.PushInventoryRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As InfoRecorder.WebInventory.PushInventoryRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same fields and the same Order sequence as PushWrinRequestBody: Key, Resto, Cycle, Filedata.
    ''' Only the enclosing element differs, so the two bodies produce the same inner XML for the
    ''' same values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushInventoryRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Cycle is always sent, so a zero value still reaches the service as 0 rather than being
        ''' left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        ''' <summary>
        ''' Nothing omits Filedata; an empty list sends it with no string children.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Filedata As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments map one to one onto the fields, in wire order.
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
    ''' Response to PushInventory, bound to the PushInventoryResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PushInventoryResponse
        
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
    ''' Boolean outcome of PushInventory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushInventoryResponseBody
        
        ''' <summary>
        ''' A missing element leaves this False on reading.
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
    ''' Request message for PushTravelPath, bound to the PushTravelPath element.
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
    
    ''' <summary>
    ''' Same four-field layout as the PushWrin and PushInventory bodies, with Cycle at Order 2 and
    ''' Filedata last.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushTravelPathRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Always emitted, including 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        ''' <summary>
        ''' One string child per item, or no element when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Filedata As InfoRecorder.WebInventory.ArrayOfString
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills the fields in wire order. The list is kept by reference, not copied.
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
    ''' Response to PushTravelPath, read from the PushTravelPathResponse element.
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
    
    ''' <summary>
    ''' Boolean outcome of PushTravelPath.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class PushTravelPathResponseBody
        
        ''' <summary>
        ''' Defaults to False when the reply omits the element.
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
    ''' Request message for GetLocation, bound to the GetLocation element.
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
    
    ''' <summary>
    ''' GetLocation sends only Key and Resto. Unlike the Wrin, Inventory and TravelPath reads, it
    ''' takes no Cycle, matching PushLocation, which also has none.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetLocationRequestBody
        
        ''' <summary>
        ''' Left out of the message when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Both arguments are stored as given, with no checks.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetLocation, bound to the GetLocationResponse element.
    ''' </summary>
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
    ''' Carries the list returned by GetLocation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetLocationResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue false lets the service omit this element. On reading, the field then
        ''' stays Nothing, so GetLocation returns Nothing, not an empty list, and callers must test
        ''' for Nothing before iterating. A present but childless element reads as an empty list.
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
    ''' Request message for GetWrin, bound to the GetWrin element.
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
    
    ''' <summary>
    ''' Key, Resto and Cycle in that wire order, with no list part, since this operation only reads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetWrinRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Sent even when 0, so the service always receives a Cycle value for this read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters map directly onto the three fields in wire order.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetWrin, bound to the GetWrinResponse element.
    ''' </summary>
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
    ''' Holds the list returned by GetWrin.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetWrinResponseBody
        
        ''' <summary>
        ''' Nothing when the reply omits the element, an empty list when the element has no string
        ''' children. Each string child becomes one list item, in document order.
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
    ''' Request message for GetInventory, bound to the GetInventory element.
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
    
    ''' <summary>
    ''' Same Key, Resto, Cycle layout as GetWrinRequestBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Always written, so 0 is sent explicitly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the arguments as given.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetInventory, bound to the GetInventoryResponse element.
    ''' </summary>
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
    ''' Holds the list returned by GetInventory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryResponseBody
        
        ''' <summary>
        ''' An absent element leaves this Nothing, which GetInventory passes straight to its caller.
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
    ''' Request message for GetTravelPath, bound to the GetTravelPath element.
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
    
    ''' <summary>
    ''' Key, Resto, Cycle in wire order, matching the other Cycle-based reads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Always written, zero included.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fields are set in wire order from the arguments.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetTravelPath, bound to the GetTravelPathResponse element.
    ''' </summary>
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
    ''' Holds the list returned by GetTravelPath.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathResponseBody
        
        ''' <summary>
        ''' Nothing when the service leaves the element out, so the caller cannot assume a list
        ''' object is returned.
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
    ''' Request message for GetLocationLastModify, bound to the GetLocationLastModify element.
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
    ''' Key and Resto only, the same inputs as GetLocation.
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
        
        ''' <summary>
        ''' Stores both strings as given.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetLocationLastModify, bound to the GetLocationLastModifyResponse element.
    ''' </summary>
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
    ''' Holds a single Date value for GetLocationLastModify.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetLocationLastModifyResponseBody
        
        ''' <summary>
        ''' Date is a value type with no EmitDefaultValue false, so it is always written. If the
        ''' reply omits it, the field stays at Date's default, midnight on 1 January of year 1, and
        ''' GetLocationLastModify returns that value unchanged. That value sorts before any real
        ''' timestamp.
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
    ''' Request message for GetWrinLastModify, bound to the GetWrinLastModify element.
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
    
    ''' <summary>
    ''' Same Key, Resto, Cycle layout as GetWrinRequestBody, so both calls can be made with the same
    ''' three arguments.
    ''' </summary>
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
        
        ''' <summary>
        ''' Stores the arguments in wire order.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetWrinLastModify, bound to the GetWrinLastModifyResponse element.
    ''' </summary>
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
    ''' Holds a single Date value for GetWrinLastModify.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetWrinLastModifyResponseBody
        
        ''' <summary>
        ''' Falls back to Date's default, year 1, when the element is missing on reading. Its
        ''' DateTimeKind follows whatever zone marker the text carries.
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
    ''' Request message for GetInventoryLastModify, bound to the GetInventoryLastModify element.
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
    
    ''' <summary>
    ''' Key, Resto, Cycle, laid out like GetInventoryRequestBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryLastModifyRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Always emitted, so 0 is sent as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fields are taken from the arguments as given.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetInventoryLastModify, bound to the GetInventoryLastModifyResponse element.
    ''' </summary>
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
    ''' Holds a single Date value for GetInventoryLastModify.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetInventoryLastModifyResponseBody
        
        ''' <summary>
        ''' Absent in the reply means the year-1 default is returned to the caller.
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
    ''' Request message for GetTravelPathLastModify, bound to the GetTravelPathLastModify element.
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
    
    ''' <summary>
    ''' Key, Resto, Cycle, laid out like GetTravelPathRequestBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathLastModifyRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Always written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Cycle As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments stored in wire order.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
            Me.Cycle = Cycle
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to GetTravelPathLastModify, bound to the GetTravelPathLastModifyResponse element.
    ''' </summary>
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
    ''' Holds a single Date value for GetTravelPathLastModify.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class GetTravelPathLastModifyResponseBody
        
        ''' <summary>
        ''' Left at Date's default, year 1, when the element is missing.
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
    ''' Request message for SetKey, bound to the SetKey element.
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
    ''' Unlike every other request body here, Key comes last. The wire order is Resto, Validation,
    ''' Key, following the Order values, so aligning these fields with the Key-first bodies would
    ''' change what the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class SetKeyRequestBody
        
        ''' <summary>
        ''' Resto is first in this body, at Order 0. It is omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Resto As String
        
        ''' <summary>
        ''' Validation exists only in this body. Like the other strings, it is dropped from the
        ''' message when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Validation As String
        
        ''' <summary>
        ''' Key sits at Order 2 here, after Validation.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Key As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters run Resto, Validation, Key. All three are String, so passing them in the
        ''' Key-first order used elsewhere still compiles but fills the wrong fields.
        ''' </summary>
        Public Sub New(ByVal Resto As String, ByVal Validation As String, ByVal Key As String)
            MyBase.New
            Me.Resto = Resto
            Me.Validation = Validation
            Me.Key = Key
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to SetKey, bound to the SetKeyResponse element.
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
    ''' Boolean outcome of SetKey.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class SetKeyResponseBody
        
        ''' <summary>
        ''' Reads as False if the reply leaves it out.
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
    ''' Request message for OkToProcess, bound to the OkToProcess element.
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
    ''' Only Key and Resto, in that order.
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
        ''' Stores both strings without checks.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to OkToProcess, bound to the OkToProcessResponse element.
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
    ''' Boolean answer of OkToProcess.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://Zaldatia.com/")>  _
    Public Class OkToProcessResponseBody
        
        ''' <summary>
        ''' A missing element yields False, the same value as a negative answer.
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
    ''' Request message for RestoActive. Its body and response classes sit in the second
    ''' WebInventory block below, which Visual Basic merges into the same namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RestoActiveRequest
        
        ''' <summary>
        ''' Binds to the RestoActive element, so the body class must keep matching that operation.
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

Namespace WebInventory
    
    ''' <summary>
    ''' Same Key, Resto shape as OkToProcessRequestBody, serialized inside the RestoActive element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://Zaldatia.com/")>  _
    Public Class RestoActiveRequestBody
        
        ''' <summary>
        ''' Left out when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Key As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Resto As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the arguments as given.
        ''' </summary>
        Public Sub New(ByVal Key As String, ByVal Resto As String)
            MyBase.New
            Me.Key = Key
            Me.Resto = Resto
        End Sub
    End Class
    
    ''' <summary>
    ''' Response to RestoActive, bound to the RestoActiveResponse element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RestoActiveResponse
        
        ''' <summary>
        ''' The body type is named without the InfoRecorder.WebInventory prefix and resolves within
        ''' this namespace to the same class the qualified form names.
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
    ''' Boolean answer of RestoActive.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://Zaldatia.com/")>  _
    Public Class RestoActiveResponseBody
        
        ''' <summary>
        ''' Stays False when the reply omits it.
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
    ''' The client proxy. ClientBase supplies configuration lookup, opening and closing, and the
    ''' channel, and this class implements InventorySoap by forwarding each message to that channel.
    ''' Each instance owns one channel. Once a call leaves it faulted, later calls on the same
    ''' instance fail, so a new client instance is needed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class InventorySoapClient
        Inherits System.ServiceModel.ClientBase(Of InfoRecorder.WebInventory.InventorySoap)
        Implements InfoRecorder.WebInventory.InventorySoap
        
        ''' <summary>
        ''' Uses the endpoint configured for the InventorySoap contract in the application
        ''' configuration. If none or more than one such endpoint exists, construction throws
        ''' InvalidOperationException.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the configured endpoint whose name equals endpointConfigurationName, for use when
        ''' several endpoints exist for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named endpoint but sends to remoteAddress
        ''' instead of the configured address. The string must parse as a valid URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but takes an EndpointAddress, which can also carry identity
        ''' and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file: the binding and address come entirely from the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Message-level PushLocation, hidden from the default IntelliSense list by EditorBrowsable
        ''' Advanced. It forwards the whole request to the channel, and ClientBase opens the client
        ''' on first use if it was not opened explicitly.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushLocation(ByVal request As InfoRecorder.WebInventory.PushLocationRequest) As InfoRecorder.WebInventory.PushLocationResponse Implements InfoRecorder.WebInventory.InventorySoap.PushLocation
            ' Timeouts, communication failures and service faults raise exceptions from this call,
            ' which pass up unchanged to the plain overload.
            Return MyBase.Channel.PushLocation(request)
        End Function
        
        ''' <summary>
        ''' Plain form of PushLocation: builds the request and body, sends it through the interface
        ''' method above, and unwraps the Boolean. For example, PushLocation(k, r, list of two
        ''' strings) sends Key k, Resto r and two string children, and returns True only when the
        ''' reply carries PushLocationResult true.
        ''' </summary>
        Public Function PushLocation(ByVal Key As String, ByVal Resto As String, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushLocationRequest = New InfoRecorder.WebInventory.PushLocationRequest()
            ' The parameterless request constructor leaves Body as Nothing, so a new body must
            ' exist before its fields can be set.
            inValue.Body = New InfoRecorder.WebInventory.PushLocationRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Filedata = Filedata
            ' The CType routes the call through the InventorySoap interface member, which is the
            ' message-level PushLocation above, and from there onto the channel.
            Dim retVal As InfoRecorder.WebInventory.PushLocationResponse = CType(Me,InventorySoap).PushLocation(inValue)
            ' Body is read without a Nothing check, so a response lacking a body raises
            ' NullReferenceException here instead of returning False.
            Return retVal.Body.PushLocationResult
        End Function
        
        ''' <summary>
        ''' Message-level PushWrin, forwarding the request to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushWrin(ByVal request As InfoRecorder.WebInventory.PushWrinRequest) As InfoRecorder.WebInventory.PushWrinResponse Implements InfoRecorder.WebInventory.InventorySoap.PushWrin
            Return MyBase.Channel.PushWrin(request)
        End Function
        
        ''' <summary>
        ''' Plain form of PushWrin: the same steps as PushLocation with Cycle added. PushWrin(k, r,
        ''' 0, Nothing) sends Key, Resto and a Cycle of 0, but no Filedata element, because a
        ''' Nothing list is omitted.
        ''' </summary>
        Public Function PushWrin(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushWrinRequest = New InfoRecorder.WebInventory.PushWrinRequest()
            inValue.Body = New InfoRecorder.WebInventory.PushWrinRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            inValue.Body.Filedata = Filedata
            ' Sent through the interface so the message-level method performs the channel call.
            Dim retVal As InfoRecorder.WebInventory.PushWrinResponse = CType(Me,InventorySoap).PushWrin(inValue)
            ' Unwraps the Boolean. Body is not checked for Nothing first.
            Return retVal.Body.PushWrinResult
        End Function
        
        ''' <summary>
        ''' Message-level PushInventory, passed directly to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushInventory(ByVal request As InfoRecorder.WebInventory.PushInventoryRequest) As InfoRecorder.WebInventory.PushInventoryResponse Implements InfoRecorder.WebInventory.InventorySoap.PushInventory
            Return MyBase.Channel.PushInventory(request)
        End Function
        
        ''' <summary>
        ''' Plain form of PushInventory: fills Key, Resto, Cycle and Filedata into a new body, sends
        ''' it, and returns the service's Boolean, False also when the result element is absent.
        ''' </summary>
        Public Function PushInventory(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushInventoryRequest = New InfoRecorder.WebInventory.PushInventoryRequest()
            inValue.Body = New InfoRecorder.WebInventory.PushInventoryRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            inValue.Body.Filedata = Filedata
            ' The channel call happens inside the interface method. Exceptions from it propagate
            ' to the caller of this overload.
            Dim retVal As InfoRecorder.WebInventory.PushInventoryResponse = CType(Me,InventorySoap).PushInventory(inValue)
            Return retVal.Body.PushInventoryResult
        End Function
        
        ''' <summary>
        ''' Message-level PushTravelPath, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function PushTravelPath(ByVal request As InfoRecorder.WebInventory.PushTravelPathRequest) As InfoRecorder.WebInventory.PushTravelPathResponse Implements InfoRecorder.WebInventory.InventorySoap.PushTravelPath
            Return MyBase.Channel.PushTravelPath(request)
        End Function
        
        ''' <summary>
        ''' Plain form of PushTravelPath, with the same four inputs and Boolean result as PushWrin
        ''' and PushInventory, but bound to the PushTravelPath operation.
        ''' </summary>
        Public Function PushTravelPath(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As InfoRecorder.WebInventory.ArrayOfString) As Boolean
            Dim inValue As InfoRecorder.WebInventory.PushTravelPathRequest = New InfoRecorder.WebInventory.PushTravelPathRequest()
            inValue.Body = New InfoRecorder.WebInventory.PushTravelPathRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            inValue.Body.Filedata = Filedata
            ' Goes through the interface member, which hands the request to the channel.
            Dim retVal As InfoRecorder.WebInventory.PushTravelPathResponse = CType(Me,InventorySoap).PushTravelPath(inValue)
            Return retVal.Body.PushTravelPathResult
        End Function
        
        ''' <summary>
        ''' Message-level GetLocation, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLocation(ByVal request As InfoRecorder.WebInventory.GetLocationRequest) As InfoRecorder.WebInventory.GetLocationResponse Implements InfoRecorder.WebInventory.InventorySoap.GetLocation
            Return MyBase.Channel.GetLocation(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetLocation: sends Key and Resto, and returns the list from the response
        ''' body. The result is Nothing when the service omits it, and an empty list when the
        ''' element is present with no items.
        ''' </summary>
        Public Function GetLocation(ByVal Key As String, ByVal Resto As String) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetLocationRequest = New InfoRecorder.WebInventory.GetLocationRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetLocationRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            ' The request travels through the interface member to the channel. Failures surface
            ' here as exceptions.
            Dim retVal As InfoRecorder.WebInventory.GetLocationResponse = CType(Me,InventorySoap).GetLocation(inValue)
            ' Returns the deserialized list object itself, without copying or a Nothing check.
            Return retVal.Body.GetLocationResult
        End Function
        
        ''' <summary>
        ''' Message-level GetWrin, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetWrin(ByVal request As InfoRecorder.WebInventory.GetWrinRequest) As InfoRecorder.WebInventory.GetWrinResponse Implements InfoRecorder.WebInventory.InventorySoap.GetWrin
            Return MyBase.Channel.GetWrin(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetWrin: sends Key, Resto and Cycle, always including Cycle even when it
        ''' is 0, and returns the list, which may be Nothing.
        ''' </summary>
        Public Function GetWrin(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetWrinRequest = New InfoRecorder.WebInventory.GetWrinRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetWrinRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            ' Routed through the interface member, so the message-level GetWrin performs the
            ' channel call.
            Dim retVal As InfoRecorder.WebInventory.GetWrinResponse = CType(Me,InventorySoap).GetWrin(inValue)
            Return retVal.Body.GetWrinResult
        End Function
        
        ''' <summary>
        ''' Message-level GetInventory, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetInventory(ByVal request As InfoRecorder.WebInventory.GetInventoryRequest) As InfoRecorder.WebInventory.GetInventoryResponse Implements InfoRecorder.WebInventory.InventorySoap.GetInventory
            Return MyBase.Channel.GetInventory(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetInventory: same inputs as GetWrin. It returns the inventory list, or
        ''' Nothing when the reply carries no result element.
        ''' </summary>
        Public Function GetInventory(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetInventoryRequest = New InfoRecorder.WebInventory.GetInventoryRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetInventoryRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            ' Sent through the interface member to the channel.
            Dim retVal As InfoRecorder.WebInventory.GetInventoryResponse = CType(Me,InventorySoap).GetInventory(inValue)
            Return retVal.Body.GetInventoryResult
        End Function
        
        ''' <summary>
        ''' Message-level GetTravelPath, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTravelPath(ByVal request As InfoRecorder.WebInventory.GetTravelPathRequest) As InfoRecorder.WebInventory.GetTravelPathResponse Implements InfoRecorder.WebInventory.InventorySoap.GetTravelPath
            Return MyBase.Channel.GetTravelPath(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetTravelPath: sends Key, Resto and Cycle, and returns the list from the
        ''' reply, which callers must check for Nothing.
        ''' </summary>
        Public Function GetTravelPath(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As InfoRecorder.WebInventory.ArrayOfString
            Dim inValue As InfoRecorder.WebInventory.GetTravelPathRequest = New InfoRecorder.WebInventory.GetTravelPathRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetTravelPathRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            ' Routed through the interface member to the channel.
            Dim retVal As InfoRecorder.WebInventory.GetTravelPathResponse = CType(Me,InventorySoap).GetTravelPath(inValue)
            Return retVal.Body.GetTravelPathResult
        End Function
        
        ''' <summary>
        ''' Message-level GetLocationLastModify, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetLocationLastModify(ByVal request As InfoRecorder.WebInventory.GetLocationLastModifyRequest) As InfoRecorder.WebInventory.GetLocationLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetLocationLastModify
            Return MyBase.Channel.GetLocationLastModify(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetLocationLastModify: sends Key and Resto and returns the Date from the
        ''' reply. A missing result comes back as the year-1 default rather than as an error.
        ''' </summary>
        Public Function GetLocationLastModify(ByVal Key As String, ByVal Resto As String) As Date
            Dim inValue As InfoRecorder.WebInventory.GetLocationLastModifyRequest = New InfoRecorder.WebInventory.GetLocationLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetLocationLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            ' The channel call happens in the interface member. Exceptions pass through unchanged.
            Dim retVal As InfoRecorder.WebInventory.GetLocationLastModifyResponse = CType(Me,InventorySoap).GetLocationLastModify(inValue)
            Return retVal.Body.GetLocationLastModifyResult
        End Function
        
        ''' <summary>
        ''' Message-level GetWrinLastModify, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetWrinLastModify(ByVal request As InfoRecorder.WebInventory.GetWrinLastModifyRequest) As InfoRecorder.WebInventory.GetWrinLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetWrinLastModify
            Return MyBase.Channel.GetWrinLastModify(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetWrinLastModify: sends Key, Resto and Cycle, and returns the reply's
        ''' Date unchanged, including its DateTimeKind.
        ''' </summary>
        Public Function GetWrinLastModify(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As Date
            Dim inValue As InfoRecorder.WebInventory.GetWrinLastModifyRequest = New InfoRecorder.WebInventory.GetWrinLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetWrinLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            ' Routed through the interface member to the channel.
            Dim retVal As InfoRecorder.WebInventory.GetWrinLastModifyResponse = CType(Me,InventorySoap).GetWrinLastModify(inValue)
            Return retVal.Body.GetWrinLastModifyResult
        End Function
        
        ''' <summary>
        ''' Message-level GetInventoryLastModify, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetInventoryLastModify(ByVal request As InfoRecorder.WebInventory.GetInventoryLastModifyRequest) As InfoRecorder.WebInventory.GetInventoryLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetInventoryLastModify
            Return MyBase.Channel.GetInventoryLastModify(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetInventoryLastModify. It takes the same three inputs as GetInventory and
        ''' returns a Date, or the year-1 default when the reply has none.
        ''' </summary>
        Public Function GetInventoryLastModify(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As Date
            Dim inValue As InfoRecorder.WebInventory.GetInventoryLastModifyRequest = New InfoRecorder.WebInventory.GetInventoryLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetInventoryLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            ' Sent through the interface member to the channel.
            Dim retVal As InfoRecorder.WebInventory.GetInventoryLastModifyResponse = CType(Me,InventorySoap).GetInventoryLastModify(inValue)
            Return retVal.Body.GetInventoryLastModifyResult
        End Function
        
        ''' <summary>
        ''' Message-level GetTravelPathLastModify, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetTravelPathLastModify(ByVal request As InfoRecorder.WebInventory.GetTravelPathLastModifyRequest) As InfoRecorder.WebInventory.GetTravelPathLastModifyResponse Implements InfoRecorder.WebInventory.InventorySoap.GetTravelPathLastModify
            Return MyBase.Channel.GetTravelPathLastModify(request)
        End Function
        
        ''' <summary>
        ''' Plain form of GetTravelPathLastModify: sends Key, Resto and Cycle, and returns the Date
        ''' from the response body.
        ''' </summary>
        Public Function GetTravelPathLastModify(ByVal Key As String, ByVal Resto As String, ByVal Cycle As Integer) As Date
            Dim inValue As InfoRecorder.WebInventory.GetTravelPathLastModifyRequest = New InfoRecorder.WebInventory.GetTravelPathLastModifyRequest()
            inValue.Body = New InfoRecorder.WebInventory.GetTravelPathLastModifyRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            inValue.Body.Cycle = Cycle
            ' Routed through the interface member to the channel.
            Dim retVal As InfoRecorder.WebInventory.GetTravelPathLastModifyResponse = CType(Me,InventorySoap).GetTravelPathLastModify(inValue)
            Return retVal.Body.GetTravelPathLastModifyResult
        End Function
        
        ''' <summary>
        ''' Message-level SetKey, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function SetKey(ByVal request As InfoRecorder.WebInventory.SetKeyRequest) As InfoRecorder.WebInventory.SetKeyResponse Implements InfoRecorder.WebInventory.InventorySoap.SetKey
            Return MyBase.Channel.SetKey(request)
        End Function
        
        ''' <summary>
        ''' Plain form of SetKey. Arguments are assigned to fields by name, so each reaches its own
        ''' field, and the body then writes them in its own order: Resto, Validation, Key. The
        ''' parameter list itself starts with Resto, not Key, unlike every other plain method here.
        ''' </summary>
        Public Function SetKey(ByVal Resto As String, ByVal Validation As String, ByVal Key As String) As Boolean
            Dim inValue As InfoRecorder.WebInventory.SetKeyRequest = New InfoRecorder.WebInventory.SetKeyRequest()
            inValue.Body = New InfoRecorder.WebInventory.SetKeyRequestBody()
            inValue.Body.Resto = Resto
            inValue.Body.Validation = Validation
            inValue.Body.Key = Key
            ' The request travels through the interface member to the channel, and the Boolean
            ' returned reflects the service's SetKeyResult.
            Dim retVal As InfoRecorder.WebInventory.SetKeyResponse = CType(Me,InventorySoap).SetKey(inValue)
            Return retVal.Body.SetKeyResult
        End Function
        
        ''' <summary>
        ''' Message-level OkToProcess, forwarded to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function OkToProcess(ByVal request As InfoRecorder.WebInventory.OkToProcessRequest) As InfoRecorder.WebInventory.OkToProcessResponse Implements InfoRecorder.WebInventory.InventorySoap.OkToProcess
            Return MyBase.Channel.OkToProcess(request)
        End Function
        
        ''' <summary>
        ''' Plain form of OkToProcess: sends Key and Resto and returns the service's Boolean. An
        ''' absent result also reads as False, so False alone cannot tell a refusal from an empty
        ''' reply.
        ''' </summary>
        Public Function OkToProcess(ByVal Key As String, ByVal Resto As String) As Boolean
            Dim inValue As InfoRecorder.WebInventory.OkToProcessRequest = New InfoRecorder.WebInventory.OkToProcessRequest()
            inValue.Body = New InfoRecorder.WebInventory.OkToProcessRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            ' Routed through the interface member to the channel.
            Dim retVal As InfoRecorder.WebInventory.OkToProcessResponse = CType(Me,InventorySoap).OkToProcess(inValue)
            Return retVal.Body.OkToProcessResult
        End Function
        
        ''' <summary>
        ''' Message-level RestoActive, forwarded to the channel like every other message-level
        ''' method in this class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RestoActive(ByVal request As InfoRecorder.WebInventory.RestoActiveRequest) As InfoRecorder.WebInventory.RestoActiveResponse Implements InfoRecorder.WebInventory.InventorySoap.RestoActive
            Return MyBase.Channel.RestoActive(request)
        End Function
        
        ''' <summary>
        ''' Plain form of RestoActive: sends Key and Resto, and returns True only when the reply's
        ''' RestoActiveResult is true. As with the other plain methods, a response without a body
        ''' raises NullReferenceException on the final line.
        ''' </summary>
        Public Function RestoActive(ByVal Key As String, ByVal Resto As String) As Boolean
            Dim inValue As InfoRecorder.WebInventory.RestoActiveRequest = New InfoRecorder.WebInventory.RestoActiveRequest()
            inValue.Body = New InfoRecorder.WebInventory.RestoActiveRequestBody()
            inValue.Body.Key = Key
            inValue.Body.Resto = Resto
            ' The call goes through the interface member, which performs the channel call.
            Dim retVal As InfoRecorder.WebInventory.RestoActiveResponse = CType(Me,InventorySoap).RestoActive(inValue)
            Return retVal.Body.RestoActiveResult
        End Function
    End Class
End Namespace
