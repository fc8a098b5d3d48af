' Wraps a SOAP currency service in a WCF ClientBase proxy, with one request body type defined
' here. Each operation has a message form that takes a request object and an overload that takes
' plain arguments. The overload builds the request and its body, then calls the message form
' through the CurrenciesSoap interface, and that form forwards to the channel. Synchronous
' overloads return only the result from the response body, while asynchronous ones return the
' whole response task. IsOnline and IsOnlineAsync send no request message and call the channel
' directly.
Namespace CHCServiceCurrencies

    ''' <summary>
    ''' Request body for GetCurrencyValue. Element names, their order and the "LorvoZa"
    ''' namespace all come from these attributes, so renaming or reordering the fields changes the
    ''' message the service receives.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="LorvoZa")>  _
    Public Class GetCurrencyValueRequestBody

        ''' <summary>
        ''' Brackets are needed because Date is a Visual Basic keyword. Order 0 writes it first, and
        ''' without EmitDefaultValue set to false it is always written, so an unset value is sent as
        ''' Date's default instead of being left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public [Date] As Date

        ''' <summary>
        ''' EmitDefaultValue false leaves a Nothing value out of the message. An empty string is
        ''' still sent. Order 1 places it after Date.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ShortName As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public AuthorizationToken As String

        ''' <summary>
        ''' Leaves all three fields at their defaults, so the caller must fill them before sending.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal [Date] As Date, ByVal ShortName As String, ByVal AuthorizationToken As String)
            MyBase.New
            Me.Date = [Date]
            Me.ShortName = ShortName
            Me.AuthorizationToken = AuthorizationToken
        End Sub
    End Class

    ''' <summary>
    ''' Client proxy for the currency service. The constructors only choose where the endpoint and
    ''' binding come from and pass them to ClientBase, which owns the channel that every call below
    ''' uses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CurrenciesSoapClient
        Inherits System.ServiceModel.ClientBase(Of CurrenciesSoap)
        Implements CurrenciesSoap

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

        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The interface member is exposed under a prefixed name, so GetAllCurrencies on the class
        ''' refers only to the token overload. That overload reaches this method by casting Me to
        ''' CurrenciesSoap.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCServiceCurrencies_CurrenciesSoap_GetAllCurrencies(ByVal request As GetAllCurrenciesRequest) As GetAllCurrenciesResponse Implements CurrenciesSoap.GetAllCurrencies
            Return MyBase.Channel.GetAllCurrencies(request)
        End Function

        ''' <summary>
        ''' Puts the token into a new request body and blocks until the call returns. Only
        ''' GetAllCurrenciesResult is returned, so anything else in the response is dropped.
        ''' </summary>
        Public Function GetAllCurrencies(ByVal AuthorizationToken As String) As Currency()
            Dim inValue As GetAllCurrenciesRequest = New GetAllCurrenciesRequest()
            inValue.Body = New GetAllCurrenciesRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            Dim retVal As GetAllCurrenciesResponse = CType(Me,CurrenciesSoap).GetAllCurrencies(inValue)
            Return retVal.Body.GetAllCurrenciesResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCServiceCurrencies_CurrenciesSoap_GetAllCurrenciesAsync(ByVal request As GetAllCurrenciesRequest) As System.Threading.Tasks.Task(Of GetAllCurrenciesResponse) Implements CurrenciesSoap.GetAllCurrenciesAsync
            Return MyBase.Channel.GetAllCurrenciesAsync(request)
        End Function

        ''' <summary>
        ''' Unlike the synchronous overload, this returns the whole response task. After awaiting,
        ''' callers read Body.GetAllCurrenciesResult themselves.
        ''' </summary>
        Public Function GetAllCurrenciesAsync(ByVal AuthorizationToken As String) As System.Threading.Tasks.Task(Of GetAllCurrenciesResponse)
            Dim inValue As GetAllCurrenciesRequest = New GetAllCurrenciesRequest()
            inValue.Body = New GetAllCurrenciesRequestBody()
            inValue.Body.AuthorizationToken = AuthorizationToken
            Return CType(Me,CurrenciesSoap).GetAllCurrenciesAsync(inValue)
        End Function

        ''' <summary>
        ''' This interface member keeps its own name and sits beside the argument-based
        ''' GetCurrencyValue as an overload. The two are told apart by their parameter lists.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCurrencyValue(ByVal request As GetCurrencyValueRequest) As GetCurrencyValueResponse Implements CurrenciesSoap.GetCurrencyValue
            Return MyBase.Channel.GetCurrencyValue(request)
        End Function

        ''' <summary>
        ''' Copies the three arguments into a new body in their serialized order. It then calls the
        ''' message form through the interface and returns GetCurrencyValueResult.
        ''' </summary>
        Public Function GetCurrencyValue(ByVal [Date] As Date, ByVal ShortName As String, ByVal AuthorizationToken As String) As Currency
            Dim inValue As GetCurrencyValueRequest = New GetCurrencyValueRequest()
            inValue.Body = New GetCurrencyValueRequestBody()
            inValue.Body.Date = [Date]
            inValue.Body.ShortName = ShortName
            inValue.Body.AuthorizationToken = AuthorizationToken
            Dim retVal As GetCurrencyValueResponse = CType(Me,CurrenciesSoap).GetCurrencyValue(inValue)
            Return retVal.Body.GetCurrencyValueResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GetCurrencyValueAsync(ByVal request As GetCurrencyValueRequest) As System.Threading.Tasks.Task(Of GetCurrencyValueResponse) Implements CurrenciesSoap.GetCurrencyValueAsync
            Return MyBase.Channel.GetCurrencyValueAsync(request)
        End Function

        ''' <summary>
        ''' Fills the body the same way as the synchronous overload but returns the response task
        ''' unopened.
        ''' </summary>
        Public Function GetCurrencyValueAsync(ByVal [Date] As Date, ByVal ShortName As String, ByVal AuthorizationToken As String) As System.Threading.Tasks.Task(Of GetCurrencyValueResponse)
            Dim inValue As GetCurrencyValueRequest = New GetCurrencyValueRequest()
            inValue.Body = New GetCurrencyValueRequestBody()
            inValue.Body.Date = [Date]
            inValue.Body.ShortName = ShortName
            inValue.Body.AuthorizationToken = AuthorizationToken
            Return CType(Me,CurrenciesSoap).GetCurrencyValueAsync(inValue)
        End Function

        ''' <summary>
        ''' No request message is built; the Boolean comes straight from the channel.
        ''' </summary>
        Public Function IsOnline() As Boolean Implements CurrenciesSoap.IsOnline
            Return MyBase.Channel.IsOnline
        End Function

        Public Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean) Implements CurrenciesSoap.IsOnlineAsync
            Return MyBase.Channel.IsOnlineAsync
        End Function
    End Class
End Namespace
