Namespace CHCServiceDNS
    
    ''' <summary>
    ''' Contract of the address service. The URL operations answer absolute service addresses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="LorvoZa", ConfigurationName:="CHCServiceDNS.DNSSoap")>  _
    Public Interface DNSSoap

        ''' <summary>
        ''' URLService sends a token and a service type and gets a single string back in
        ''' URLServiceResult. The Async method below shares its Action, so both reach the same SOAP
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/URLService", ReplyAction:="*")>  _
        Function URLService(ByVal request As URLServiceRequest) As URLServiceResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/URLService", ReplyAction:="*")>  _
        Function URLServiceAsync(ByVal request As URLServiceRequest) As System.Threading.Tasks.Task(Of URLServiceResponse)

        ''' <summary>
        ''' URLDedicateService uses the same token-plus-key pattern, but its lookup key is a
        ''' WalletID rather than a service type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/URLDedicateService", ReplyAction:="*")>  _
        Function URLDedicateService(ByVal request As URLDedicateServiceRequest) As URLDedicateServiceResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/URLDedicateService", ReplyAction:="*")>  _
        Function URLDedicateServiceAsync(ByVal request As URLDedicateServiceRequest) As System.Threading.Tasks.Task(Of URLDedicateServiceResponse)

        ''' <summary>
        ''' URLNewPositionService has its own request and response wrappers. Like the other URL
        ''' operations, its reply comes back as one string field.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/URLNewPositionService", ReplyAction:="*")>  _
        Function URLNewPositionService(ByVal request As URLNewPositionServiceRequest) As URLNewPositionServiceResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/URLNewPositionService", ReplyAction:="*")>  _
        Function URLNewPositionServiceAsync(ByVal request As URLNewPositionServiceRequest) As System.Threading.Tasks.Task(Of URLNewPositionServiceResponse)

        ''' <summary>
        ''' NotifyServerNotAvailable sends a token together with a URL string, and the answer comes
        ''' back as a Boolean in NotifyServerNotAvailableResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/NotifyServerNotAvailable", ReplyAction:="*")>  _
        Function NotifyServerNotAvailable(ByVal request As NotifyServerNotAvailableRequest) As NotifyServerNotAvailableResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/NotifyServerNotAvailable", ReplyAction:="*")>  _
        Function NotifyServerNotAvailableAsync(ByVal request As NotifyServerNotAvailableRequest) As System.Threading.Tasks.Task(Of NotifyServerNotAvailableResponse)

        ''' <summary>
        ''' IsOnline is the only operation here without message contracts, so WCF wraps its empty
        ''' request and Boolean reply in elements named after the operation in the LorvoZa
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnline() As Boolean

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean)
    End Interface

    ''' <summary>
    ''' Because IsWrapped is false, the Body member is the whole SOAP body. Its Name, URLService, is
    ''' the element the server uses to identify the operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class URLServiceRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="URLService", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As URLServiceRequestBody
    End Class

    ''' <summary>
    ''' Order 0 and 1 place AuthorizationToken before ServiceType on the wire. Any member left
    ''' Nothing is dropped: setting only ServiceType, for example, yields a URLService element whose
    ''' single child is ServiceType.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class URLServiceRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationToken As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ServiceType As String
    End Class

    ''' <summary>
    ''' The reply is unwrapped in the same way, so its body element is URLServiceResponse and the
    ''' result string is that element's child.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class URLServiceResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="URLServiceResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As URLServiceResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class URLServiceResponseBody

        ''' <summary>
        ''' With EmitDefaultValue false, a reply that lacks this element leaves URLServiceResult as
        ''' Nothing. Check it before using it as an address.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public URLServiceResult As String
    End Class

    ''' <summary>
    ''' The body element name, URLDedicateService, selects the operation on the server.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class URLDedicateServiceRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="URLDedicateService", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As URLDedicateServiceRequestBody
    End Class

    ''' <summary>
    ''' This body has the same layout as URLServiceRequestBody, except that WalletID replaces
    ''' ServiceType and is sent at Order 1, after the token.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class URLDedicateServiceRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationToken As String

        ''' <summary>
        ''' A WalletID left as Nothing is omitted, so the server then receives only the token inside
        ''' the URLDedicateService element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletID As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class URLDedicateServiceResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="URLDedicateServiceResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As URLDedicateServiceResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class URLDedicateServiceResponseBody

        ''' <summary>
        ''' As with the other URL results, an omitted element leaves this string as Nothing rather
        ''' than empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public URLDedicateServiceResult As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class URLNewPositionServiceRequest

        ''' <summary>
        ''' The body element name, URLNewPositionService, identifies the operation, because the
        ''' unwrapped contract adds no wrapper of its own.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="URLNewPositionService", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As URLNewPositionServiceRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class URLNewPositionServiceResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="URLNewPositionServiceResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As URLNewPositionServiceResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class URLNewPositionServiceResponseBody

        ''' <summary>
        ''' Callers must handle Nothing here as well, since the server may omit the element and
        ''' EmitDefaultValue false allows that.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public URLNewPositionServiceResult As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NotifyServerNotAvailableRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="NotifyServerNotAvailable", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As NotifyServerNotAvailableRequestBody
    End Class

    ''' <summary>
    ''' The token comes first at Order 0 and the URL second at Order 1. Either one is left out of
    ''' the message when it is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class NotifyServerNotAvailableRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationToken As String

        ''' <summary>
        ''' This field's element name, URLService, is the same as the operation name URLService. It
        ''' sits inside the NotifyServerNotAvailable element, though, so it is a plain string value,
        ''' not a call.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public URLService As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class NotifyServerNotAvailableResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="NotifyServerNotAvailableResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As NotifyServerNotAvailableResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class NotifyServerNotAvailableResponseBody

        ''' <summary>
        ''' This member has neither EmitDefaultValue false nor IsRequired. False is therefore always
        ''' written when sending, and a reply that lacks the element also deserializes to False, so
        ''' a False result cannot tell a negative answer from a missing one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public NotifyServerNotAvailableResult As Boolean
    End Class
End Namespace
