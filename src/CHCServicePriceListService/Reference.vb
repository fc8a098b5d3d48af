Option Strict On
Option Explicit On


Namespace CHCServicePriceListService
    
    ''' <summary>
    ''' ConfigurationName is the contract name an endpoint in the configuration file must carry to
    ''' be found by the constructors that read configuration. Namespace qualifies the actions and
    ''' body elements of every operation below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="LorvoZa", ConfigurationName:="CHCServicePriceListService.PriceListServicesSoap")>  _
    Public Interface PriceListServicesSoap

        ''' <summary>
        ''' Action is the SOAP action sent with the request, and the server matches the operation by
        ''' it. ReplyAction "*" accepts a reply with any action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetServicePrice", ReplyAction:="*")>  _
        Function GetServicePrice(ByVal request As LorvoZa.CHCServicePriceListService.GetServicePriceRequest) As LorvoZa.CHCServicePriceListService.GetServicePriceResponse

        ''' <summary>
        ''' Shares the Action of GetServicePrice, so both forms reach the same server operation. The
        ''' Task completes with the same response message, and a network failure comes out of the
        ''' Task instead of being thrown by the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetServicePrice", ReplyAction:="*")>  _
        Function GetServicePriceAsync(ByVal request As LorvoZa.CHCServicePriceListService.GetServicePriceRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServicePriceListService.GetServicePriceResponse)

        ''' <summary>
        ''' Has no message contract, so WCF wraps the call itself in an element named after the
        ''' operation and reads the Boolean from the reply's result element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnline() As Boolean

        ''' <summary>
        ''' Same Action as IsOnline; the Task yields the Boolean once the reply arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean)
    End Interface

    ''' <summary>
    ''' With IsWrapped false no outer element is added, so the single Body member forms the whole
    ''' SOAP body. Its element name therefore carries the operation name the server expects.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetServicePriceRequest

        ''' <summary>
        ''' Written as one GetServicePrice element in the contract namespace, whose children are the
        ''' members of GetServicePriceRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetServicePrice", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServicePriceListService.GetServicePriceRequestBody
    End Class

    ''' <summary>
    ''' Members are written in their Order values, 0 to 2, and that fixes the element sequence
    ''' inside GetServicePrice.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetServicePriceRequestBody

        ''' <summary>
        ''' Has no EmitDefaultValue:=false, so a Date left unset is sent as Date.MinValue instead of
        ''' being left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public [Date] As Date

        ''' <summary>
        ''' With EmitDefaultValue:=false, a ServiceName of Nothing is left out of the message. An
        ''' empty string is not the default value, so it is still sent, as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ServiceName As String

        ''' <summary>
        ''' Comes after ServiceName in the body. A token of Nothing is left out in the same way.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public AuthorizationToken As String
    End Class

    ''' <summary>
    ''' The reply mirrors the request: it is unwrapped and has a single body element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetServicePriceResponse

        ''' <summary>
        ''' The reply's body element is expected under this name and namespace to be read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetServicePriceResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServicePriceListService.GetServicePriceResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetServicePriceResponseBody

        ''' <summary>
        ''' If the reply has no result element, this member stays Nothing, and the three-argument
        ''' GetServicePrice returns that Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetServicePriceResult As LorvoZa.CHCServicePriceListService.ResponseServicePrice
    End Class

    ''' <summary>
    ''' The price of the service in whole CHCS, as text like the other amounts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseServicePrice", [Namespace]:="LorvoZa")>  _
    Public Class ResponseServicePrice

        ''' <summary>
        ''' If the reply lacks this element, EquivalentCHCS stays Nothing, so a caller reading the
        ''' amount meets either Nothing or text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public EquivalentCHCS As String
    End Class

    ''' <summary>
    ''' Proxy for the price list service, built like the other clients: the program passes the
    ''' binding and the address it got from the DNS service.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class PriceListServicesSoapClient
        Inherits System.ServiceModel.ClientBase(Of LorvoZa.CHCServicePriceListService.PriceListServicesSoap)
        Implements LorvoZa.CHCServicePriceListService.PriceListServicesSoap

        ''' <summary>
        ''' Takes the endpoint for this contract from the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Picks the configured endpoint with this name.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Uses the named configured endpoint but replaces its address with this URI text.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration entry, because the binding and the address come wholly from the
        ''' caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetServicePrice(ByVal request As LorvoZa.CHCServicePriceListService.GetServicePriceRequest) As LorvoZa.CHCServicePriceListService.GetServicePriceResponse Implements LorvoZa.CHCServicePriceListService.PriceListServicesSoap.GetServicePrice
            ' Sends the full request message and blocks until the reply or a fault arrives.
            ' ClientBase opens a client that was not opened yet on its first call.
            Return MyBase.Channel.GetServicePrice(request)
        End Function

        ''' <summary>
        ''' Date is always sent, since a Date is never Nothing. ServiceName names the priced service
        ''' (the create-wallet wizard asks for "CreateWallet").
        ''' </summary>
        Public Function GetServicePrice(ByVal [Date] As Date, ByVal ServiceName As String, ByVal AuthorizationToken As String) As LorvoZa.CHCServicePriceListService.ResponseServicePrice
            ' Each call builds a fresh request, so calls share no message state.
            Dim inValue As LorvoZa.CHCServicePriceListService.GetServicePriceRequest = New LorvoZa.CHCServicePriceListService.GetServicePriceRequest()
            inValue.Body = New LorvoZa.CHCServicePriceListService.GetServicePriceRequestBody()
            inValue.Body.Date = [Date]
            inValue.Body.ServiceName = ServiceName
            inValue.Body.AuthorizationToken = AuthorizationToken
            ' The cast routes the call to the message-level interface method rather than back into
            ' this three-argument overload.
            Dim retVal As LorvoZa.CHCServicePriceListService.GetServicePriceResponse = CType(Me,LorvoZa.CHCServicePriceListService.PriceListServicesSoap).GetServicePrice(inValue)
            ' Unwraps the reply to its result alone. For example, a reply whose EquivalentCHCS is
            ' "5" returns a ResponseServicePrice holding "5".
            Return retVal.Body.GetServicePriceResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetServicePriceAsync(ByVal request As LorvoZa.CHCServicePriceListService.GetServicePriceRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServicePriceListService.GetServicePriceResponse) Implements LorvoZa.CHCServicePriceListService.PriceListServicesSoap.GetServicePriceAsync
            ' Starts the call without blocking. Errors from the network come out through the
            ' returned Task.
            Return MyBase.Channel.GetServicePriceAsync(request)
        End Function

        ''' <summary>
        ''' An unreachable service raises a communication exception instead of returning False.
        ''' </summary>
        Public Function IsOnline() As Boolean Implements LorvoZa.CHCServicePriceListService.PriceListServicesSoap.IsOnline
            ' Each call is a full round trip to the service, and no result is kept between calls.
            Return MyBase.Channel.IsOnline
        End Function

        Public Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean) Implements LorvoZa.CHCServicePriceListService.PriceListServicesSoap.IsOnlineAsync
            ' The Task faults on an unreachable service where the synchronous call would throw.
            Return MyBase.Channel.IsOnlineAsync
        End Function
    End Class
End Namespace
