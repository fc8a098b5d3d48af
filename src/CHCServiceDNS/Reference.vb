' Calls a SOAP service through a WCF ClientBase proxy and sends an authorization token with every
' operation except IsOnline. URLService, URLDedicateService and URLNewPositionService each return
' a string: the first takes the token and a service type, the second the token and a wallet ID,
' and the third only the token. NotifyServerNotAvailable sends the token and a string and gets
' back a Boolean. Every operation has a message form that forwards to the channel and an
' argument-based overload. That overload builds the request and body and calls the message form
' through the DNSSoap interface. Synchronous overloads return the unwrapped result, while
' asynchronous ones return the whole response task.
Namespace CHCServiceDNS

    ''' <summary>
    ''' Request body for URLNewPositionService, the one call here that sends only the token. It uses
    ''' the same LorvoZa data contract namespace as the currency client's body, and the serializer
    ''' writes its element under that namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="LorvoZa")>  _
    Public Class URLNewPositionServiceRequestBody

        ''' <summary>
        ''' EmitDefaultValue false drops the element when the token is Nothing, so the service then
        ''' receives no token element. An empty string is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationToken As String

        ''' <summary>
        ''' Leaves AuthorizationToken as Nothing, which by the rule above keeps it out of the
        ''' message until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal AuthorizationToken As String)
            MyBase.New
            Me.AuthorizationToken = AuthorizationToken
        End Sub
    End Class

    ''' <summary>
    ''' Proxy whose constructors pick configuration, an address or a binding and hand them to
    ''' ClientBase. Every call then goes out on the inherited Channel, so one instance serves all
    ''' the operations below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class DNSSoapClient
        Inherits System.ServiceModel.ClientBase(Of DNSSoap)
        Implements DNSSoap

        ''' <summary>
        ''' Reads the endpoint and binding from configuration for the DNSSoap contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Bypasses configuration: code supplies both the binding and the address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Message form of URLService. The argument overload with the same name reaches it through
        ''' a DNSSoap cast, and the two are told apart by their parameter lists.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function URLService(ByVal request As URLServiceRequest) As URLServiceResponse Implements DNSSoap.URLService
            Return MyBase.Channel.URLService(request)
        End Function

        ''' <summary>
        ''' Builds the request from the token and the service type, blocks until the call returns,
        ''' and returns only URLServiceResult as a string.
        ''' </summary>
        Public Function URLService(ByVal AuthorizationToken As String, ByVal ServiceType As String) As String
            Dim inValue As URLServiceRequest = New URLServiceRequest()
            inValue.Body = New URLServiceRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.ServiceType = ServiceType
            Dim retVal As URLServiceResponse = CType(Me,DNSSoap).URLService(inValue)
            Return retVal.Body.URLServiceResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function URLServiceAsync(ByVal request As URLServiceRequest) As System.Threading.Tasks.Task(Of URLServiceResponse) Implements DNSSoap.URLServiceAsync
            Return MyBase.Channel.URLServiceAsync(request)
        End Function

        ''' <summary>
        ''' Returns the response task unopened. After awaiting, callers read Body.URLServiceResult.
        ''' </summary>
        Public Function URLServiceAsync(ByVal AuthorizationToken As String, ByVal ServiceType As String) As System.Threading.Tasks.Task(Of URLServiceResponse)
            Dim inValue As URLServiceRequest = New URLServiceRequest()
            inValue.Body = New URLServiceRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.ServiceType = ServiceType
            Return CType(Me,DNSSoap).URLServiceAsync(inValue)
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function URLDedicateService(ByVal request As URLDedicateServiceRequest) As URLDedicateServiceResponse Implements DNSSoap.URLDedicateService
            Return MyBase.Channel.URLDedicateService(request)
        End Function

        ''' <summary>
        ''' Follows the same steps as URLService but puts the wallet ID where the service type went.
        ''' The string returned is URLDedicateServiceResult.
        ''' </summary>
        Public Function URLDedicateService(ByVal AuthorizationToken As String, ByVal WalletID As String) As String
            Dim inValue As URLDedicateServiceRequest = New URLDedicateServiceRequest()
            inValue.Body = New URLDedicateServiceRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.WalletID = WalletID
            Dim retVal As URLDedicateServiceResponse = CType(Me,DNSSoap).URLDedicateService(inValue)
            Return retVal.Body.URLDedicateServiceResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function URLDedicateServiceAsync(ByVal request As URLDedicateServiceRequest) As System.Threading.Tasks.Task(Of URLDedicateServiceResponse) Implements DNSSoap.URLDedicateServiceAsync
            Return MyBase.Channel.URLDedicateServiceAsync(request)
        End Function

        ''' <summary>
        ''' Async counterpart of the overload above; callers read Body.URLDedicateServiceResult once
        ''' the task completes.
        ''' </summary>
        Public Function URLDedicateServiceAsync(ByVal AuthorizationToken As String, ByVal WalletID As String) As System.Threading.Tasks.Task(Of URLDedicateServiceResponse)
            Dim inValue As URLDedicateServiceRequest = New URLDedicateServiceRequest()
            inValue.Body = New URLDedicateServiceRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.WalletID = WalletID
            Return CType(Me,DNSSoap).URLDedicateServiceAsync(inValue)
        End Function

        ''' <summary>
        ''' The prefixed name means URLNewPositionService on the class refers only to the token
        ''' overload. That overload reaches this method through the DNSSoap cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCServiceDNS_DNSSoap_URLNewPositionService(ByVal request As URLNewPositionServiceRequest) As URLNewPositionServiceResponse Implements DNSSoap.URLNewPositionService
            Return MyBase.Channel.URLNewPositionService(request)
        End Function

        ''' <summary>
        ''' Sends only the token, through the URLNewPositionServiceRequestBody defined above, whose
        ''' single field is left out of the message when the token is Nothing.
        ''' </summary>
        Public Function URLNewPositionService(ByVal AuthorizationToken As String) As String
            Dim inValue As URLNewPositionServiceRequest = New URLNewPositionServiceRequest()
            inValue.Body = New URLNewPositionServiceRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            Dim retVal As URLNewPositionServiceResponse = CType(Me,DNSSoap).URLNewPositionService(inValue)
            Return retVal.Body.URLNewPositionServiceResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCServiceDNS_DNSSoap_URLNewPositionServiceAsync(ByVal request As URLNewPositionServiceRequest) As System.Threading.Tasks.Task(Of URLNewPositionServiceResponse) Implements DNSSoap.URLNewPositionServiceAsync
            Return MyBase.Channel.URLNewPositionServiceAsync(request)
        End Function

        ''' <summary>
        ''' Async form of the above; after awaiting, callers read Body.URLNewPositionServiceResult.
        ''' </summary>
        Public Function URLNewPositionServiceAsync(ByVal AuthorizationToken As String) As System.Threading.Tasks.Task(Of URLNewPositionServiceResponse)
            Dim inValue As URLNewPositionServiceRequest = New URLNewPositionServiceRequest()
            inValue.Body = New URLNewPositionServiceRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            Return CType(Me,DNSSoap).URLNewPositionServiceAsync(inValue)
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function NotifyServerNotAvailable(ByVal request As NotifyServerNotAvailableRequest) As NotifyServerNotAvailableResponse Implements DNSSoap.NotifyServerNotAvailable
            Return MyBase.Channel.NotifyServerNotAvailable(request)
        End Function

        ''' <summary>
        ''' The URLService parameter here is a plain string, not the URLService method. It goes into
        ''' the body beside the token, and the Boolean result is taken from the response body.
        ''' </summary>
        Public Function NotifyServerNotAvailable(ByVal AuthorizationToken As String, ByVal URLService As String) As Boolean
            Dim inValue As NotifyServerNotAvailableRequest = New NotifyServerNotAvailableRequest()
            inValue.Body = New NotifyServerNotAvailableRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.URLService = URLService
            Dim retVal As NotifyServerNotAvailableResponse = CType(Me,DNSSoap).NotifyServerNotAvailable(inValue)
            Return retVal.Body.NotifyServerNotAvailableResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function NotifyServerNotAvailableAsync(ByVal request As NotifyServerNotAvailableRequest) As System.Threading.Tasks.Task(Of NotifyServerNotAvailableResponse) Implements DNSSoap.NotifyServerNotAvailableAsync
            Return MyBase.Channel.NotifyServerNotAvailableAsync(request)
        End Function

        ''' <summary>
        ''' Returns the full response task; the Boolean is in Body.NotifyServerNotAvailableResult.
        ''' </summary>
        Public Function NotifyServerNotAvailableAsync(ByVal AuthorizationToken As String, ByVal URLService As String) As System.Threading.Tasks.Task(Of NotifyServerNotAvailableResponse)
            Dim inValue As NotifyServerNotAvailableRequest = New NotifyServerNotAvailableRequest()
            inValue.Body = New NotifyServerNotAvailableRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.URLService = URLService
            Return CType(Me,DNSSoap).NotifyServerNotAvailableAsync(inValue)
        End Function

        ''' <summary>
        ''' Takes no token and builds no request message; the Boolean comes directly from the
        ''' channel call.
        ''' </summary>
        Public Function IsOnline() As Boolean Implements DNSSoap.IsOnline
            Return MyBase.Channel.IsOnline
        End Function

        ''' <summary>
        ''' Task-based form of IsOnline, which also sends no token.
        ''' </summary>
        Public Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean) Implements DNSSoap.IsOnlineAsync
            Return MyBase.Channel.IsOnlineAsync
        End Function
    End Class
End Namespace
