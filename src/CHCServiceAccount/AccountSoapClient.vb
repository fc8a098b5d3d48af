Option Strict On
Option Explicit On


Namespace CHCServiceAccount
    
    ''' <summary>
    ''' Proxy for the AccountSoap contract. Each operation has an interface method that takes the
    ''' wrapped request message, plus a public overload that builds that message from plain
    ''' arguments. In WCF, after a communication error the client can enter the Faulted state, and
    ''' it then has to be replaced rather than reused.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class AccountSoapClient
        Inherits System.ServiceModel.ClientBase(Of LorvoZa.CHCServiceAccount.AccountSoap)
        Implements LorvoZa.CHCServiceAccount.AccountSoap
        
        ''' <summary>
        ''' Uses the endpoint configured for the AccountSoap contract. Construction fails when the
        ''' configuration has no such endpoint or has more than one.
        ''' </summary>
        Public Sub New()
            ' No message is sent here. The base class only prepares the channel factory from
            ' configuration. The channel opens on the first operation call, or earlier if the
            ' caller calls Open, so a wrong address or binding shows up at that first call and not
            ' at construction.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name must match an endpoint name in the application configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Because the name picks one configured endpoint, two clients built with different
            ' names can point this same contract at different services or bindings from one
            ' configuration file.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The address replaces the configured one, while the binding and behaviors still come from
        ''' the named endpoint.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' The base class turns the string into an EndpointAddress, so it has to be a
            ' well-formed absolute URI. A malformed address fails here, before any operation is
            ' tried.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but the address is given as an EndpointAddress, which can also
        ''' carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file, because the caller supplies both the binding and the
        ''' address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Nothing is read from configuration in this form, so the binding has to agree with
            ' the service on transport, encoding and SOAP version. A mismatch only appears when
            ' the first call is made.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from IntelliSense. It passes the message contract straight to the channel, and
        ''' the public overloads reach it through the cast to AccountSoap.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetPendingOperations(ByVal request As LorvoZa.CHCServiceAccount.GetPendingOperationsRequest) As LorvoZa.CHCServiceAccount.GetPendingOperationsResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.GetPendingOperations
            ' Every operation on this instance goes through the one MyBase.Channel, so they all
            ' share its state. Once any call faults the channel, later calls on the same instance
            ' fail too, whichever operation they use.
            Return MyBase.Channel.GetPendingOperations(request)
        End Function
        
        ''' <summary>
        ''' The two strings are wrapped in a request message and sent synchronously, and the array
        ''' is unwrapped from the reply. The calling thread blocks until the reply arrives or the
        ''' call fails.
        ''' </summary>
        Public Function GetPendingOperations(ByVal WalletAddress As String, ByVal AuthorizationToken As String) As LorvoZa.CHCServiceAccount.PendingOperation()
            Dim inValue As LorvoZa.CHCServiceAccount.GetPendingOperationsRequest = New LorvoZa.CHCServiceAccount.GetPendingOperationsRequest()
            ' Body is assigned first because every field below is written through it.
            inValue.Body = New LorvoZa.CHCServiceAccount.GetPendingOperationsRequestBody()
            ' For example, GetPendingOperations("W1", "T1") sends Body.WalletAddress = "W1" and
            ' Body.AuthorizationToken = "T1". Neither string is checked here, so empty strings or
            ' Nothing go into the message as given.
            inValue.Body.WalletAddress = WalletAddress
            inValue.Body.AuthorizationToken = AuthorizationToken
            ' The cast routes the call through the AccountSoap implementation, which is the only
            ' member that touches the channel.
            Dim retVal As LorvoZa.CHCServiceAccount.GetPendingOperationsResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).GetPendingOperations(inValue)
            ' Only the result field of the body is handed back and the response wrapper is
            ' dropped. That is why the synchronous overloads can return plain payload types while
            ' the asynchronous ones return messages.
            Return retVal.Body.GetPendingOperationsResult
        End Function
        
        ''' <summary>
        ''' The task comes straight from the channel with nothing awaited in between. A fault
        ''' reported by the service therefore appears when the task is awaited or its Result is
        ''' read, not when this method returns.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetPendingOperationsAsync(ByVal request As LorvoZa.CHCServiceAccount.GetPendingOperationsRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetPendingOperationsResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.GetPendingOperationsAsync
            Return MyBase.Channel.GetPendingOperationsAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, the task yields the whole response message, so the
        ''' caller reads Body.GetPendingOperationsResult itself. The other asynchronous overloads
        ''' follow the same rule.
        ''' </summary>
        Public Function GetPendingOperationsAsync(ByVal WalletAddress As String, ByVal AuthorizationToken As String) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetPendingOperationsResponse)
            ' The whole message is built before the channel is asked for a task, so the arguments
            ' are read at call time. Reassigning the caller's variables afterwards cannot change
            ' what is sent.
            Dim inValue As LorvoZa.CHCServiceAccount.GetPendingOperationsRequest = New LorvoZa.CHCServiceAccount.GetPendingOperationsRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.GetPendingOperationsRequestBody()
            inValue.Body.WalletAddress = WalletAddress
            inValue.Body.AuthorizationToken = AuthorizationToken
            ' No continuation is attached. Timeouts and failures come only from the channel and
            ' its binding settings, and this method adds no handling of its own.
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).GetPendingOperationsAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The interface member is implemented under a prefixed name so that the public
        ''' CheckIntegrity can take the payload type instead of the message. It stays reachable
        ''' through AccountSoap.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_CheckIntegrity(ByVal request As LorvoZa.CHCServiceAccount.CheckIntegrityRequest) As LorvoZa.CHCServiceAccount.CheckIntegrityResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.CheckIntegrity
            ' The Implements clause, not the method name, binds this method to
            ' AccountSoap.CheckIntegrity. The prefixed name can therefore differ without changing
            ' which operation the channel sends.
            Return MyBase.Channel.CheckIntegrity(request)
        End Function
        
        ''' <summary>
        ''' True or False is the service's answer. A transport or service failure is thrown as an
        ''' exception, never returned as False.
        ''' </summary>
        Public Function CheckIntegrity(ByVal Request As LorvoZa.CHCServiceAccount.RequestCheckIntegrity) As Boolean
            ' For example, CheckIntegrity(r) builds a CheckIntegrityRequest with Body.Request = r,
            ' sends it, and returns Body.CheckIntegrityResult from the reply. No field of r is
            ' checked or changed before it is sent.
            Dim inValue As LorvoZa.CHCServiceAccount.CheckIntegrityRequest = New LorvoZa.CHCServiceAccount.CheckIntegrityRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.CheckIntegrityRequestBody()
            inValue.Body.Request = Request
            ' The cast makes the call go through the prefixed implementation above. Calling
            ' MyBase.Channel here directly would skip that single point where the channel is used.
            Dim retVal As LorvoZa.CHCServiceAccount.CheckIntegrityResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).CheckIntegrity(inValue)
            Return retVal.Body.CheckIntegrityResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_CheckIntegrityAsync(ByVal request As LorvoZa.CHCServiceAccount.CheckIntegrityRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.CheckIntegrityResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.CheckIntegrityAsync
            ' This has the same shape as the synchronous pair: the prefixed member only forwards
            ' to the channel, and only the public overload below builds the wrapper message.
            Return MyBase.Channel.CheckIntegrityAsync(request)
        End Function
        
        Public Function CheckIntegrityAsync(ByVal Request As LorvoZa.CHCServiceAccount.RequestCheckIntegrity) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.CheckIntegrityResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.CheckIntegrityRequest = New LorvoZa.CHCServiceAccount.CheckIntegrityRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.CheckIntegrityRequestBody()
            ' The payload is the only field set on the body, and the wrapper adds nothing around
            ' it.
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).CheckIntegrityAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_ConfirmOperation(ByVal request As LorvoZa.CHCServiceAccount.ConfirmOperationRequest) As LorvoZa.CHCServiceAccount.ConfirmOperationResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.ConfirmOperation
            ' This forwards the wrapper unchanged. Building the message is left entirely to the
            ' public ConfirmOperation overload.
            Return MyBase.Channel.ConfirmOperation(request)
        End Function
        
        ''' <summary>
        ''' The result is a ResponseConfirmOperation object rather than a Boolean, so the caller
        ''' inspects its contents to learn the outcome.
        ''' </summary>
        Public Function ConfirmOperation(ByVal Request As LorvoZa.CHCServiceAccount.RequestConfirmOperation) As LorvoZa.CHCServiceAccount.ResponseConfirmOperation
            ' For example, ConfirmOperation(r) places r in Body.Request and returns
            ' Body.ConfirmOperationResult. This method reads none of the result's fields, so
            ' judging the outcome is left to the caller.
            Dim inValue As LorvoZa.CHCServiceAccount.ConfirmOperationRequest = New LorvoZa.CHCServiceAccount.ConfirmOperationRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.ConfirmOperationRequestBody()
            inValue.Body.Request = Request
            Dim retVal As LorvoZa.CHCServiceAccount.ConfirmOperationResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).ConfirmOperation(inValue)
            Return retVal.Body.ConfirmOperationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_ConfirmOperationAsync(ByVal request As LorvoZa.CHCServiceAccount.ConfirmOperationRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ConfirmOperationResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.ConfirmOperationAsync
            ' This is reached only through the AccountSoap cast in ConfirmOperationAsync below, or
            ' by a caller that already holds a ConfirmOperationRequest.
            Return MyBase.Channel.ConfirmOperationAsync(request)
        End Function
        
        Public Function ConfirmOperationAsync(ByVal Request As LorvoZa.CHCServiceAccount.RequestConfirmOperation) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ConfirmOperationResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.ConfirmOperationRequest = New LorvoZa.CHCServiceAccount.ConfirmOperationRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.ConfirmOperationRequestBody()
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).ConfirmOperationAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Operations whose public overload takes plain strings, like this one, keep the operation
        ''' name on their interface member. Those whose public overload takes one payload object use
        ''' the prefixed name. The two groups differ only in naming, not in how they reach the
        ''' channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CompleteTrascription(ByVal request As LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest) As LorvoZa.CHCServiceAccount.CompleteTrascriptionResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.CompleteTrascription
            Return MyBase.Channel.CompleteTrascription(request)
        End Function
        
        ''' <summary>
        ''' AuthorizationCode comes before WalletAddress here, the reverse of GetPendingOperations.
        ''' Both are strings, so swapping them still compiles.
        ''' </summary>
        Public Function CompleteTrascription(ByVal AuthorizationCode As String, ByVal WalletAddress As String) As Boolean
            ' For example, CompleteTrascription("A1", "W1") sets Body.AuthorizationCode = "A1" and
            ' Body.WalletAddress = "W1". A caller who passes ("W1", "A1") sends the wallet address
            ' as the code.
            Dim inValue As LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest = New LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.CompleteTrascriptionRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            Dim retVal As LorvoZa.CHCServiceAccount.CompleteTrascriptionResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).CompleteTrascription(inValue)
            ' The Boolean is taken unchanged from Body.CompleteTrascriptionResult in the reply.
            Return retVal.Body.CompleteTrascriptionResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CompleteTrascriptionAsync(ByVal request As LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.CompleteTrascriptionResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.CompleteTrascriptionAsync
            Return MyBase.Channel.CompleteTrascriptionAsync(request)
        End Function
        
        ''' <summary>
        ''' The asynchronous form keeps the same order, AuthorizationCode first and then
        ''' WalletAddress, as the synchronous one.
        ''' </summary>
        Public Function CompleteTrascriptionAsync(ByVal AuthorizationCode As String, ByVal WalletAddress As String) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.CompleteTrascriptionResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest = New LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.CompleteTrascriptionRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).CompleteTrascriptionAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RecoveryLastOperation(ByVal request As LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest) As LorvoZa.CHCServiceAccount.RecoveryLastOperationResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.RecoveryLastOperation
            ' This forwards the five-field request message to the channel exactly as the public
            ' overload built it.
            Return MyBase.Channel.RecoveryLastOperation(request)
        End Function
        
        ''' <summary>
        ''' Both old balances travel as strings, and nothing here parses or checks them. Their
        ''' format is whatever the caller supplies.
        ''' </summary>
        Public Function RecoveryLastOperation(ByVal AuthorizationCode As String, ByVal WalletAddress As String, ByVal SecureKEY As String, ByVal OldBalanceAvailable As String, ByVal OldBalanceLocked As String) As LorvoZa.CHCServiceAccount.BalanceResponse
            ' The five strings are assigned to the body in a fixed order: code, wallet, SecureKEY,
            ' then the available and the locked balance. For example, ("A", "W", "K", "10", "2")
            ' sets OldBalanceAvailable = "10" and OldBalanceLocked = "2". Swapping the last two
            ' still compiles and sends them reversed.
            Dim inValue As LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest = New LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.RecoveryLastOperationRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            inValue.Body.SecureKEY = SecureKEY
            inValue.Body.OldBalanceAvailable = OldBalanceAvailable
            inValue.Body.OldBalanceLocked = OldBalanceLocked
            Dim retVal As LorvoZa.CHCServiceAccount.RecoveryLastOperationResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).RecoveryLastOperation(inValue)
            ' The return type is BalanceResponse, not a type named after the operation, so code
            ' that handles this result works with BalanceResponse's own members.
            Return retVal.Body.RecoveryLastOperationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function RecoveryLastOperationAsync(ByVal request As LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RecoveryLastOperationResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.RecoveryLastOperationAsync
            ' Awaiting this task gives RecoveryLastOperationResponse, and the BalanceResponse is
            ' then found at Body.RecoveryLastOperationResult.
            Return MyBase.Channel.RecoveryLastOperationAsync(request)
        End Function
        
        ''' <summary>
        ''' Same argument order as the synchronous form, with AuthorizationCode first and the two
        ''' old balances last.
        ''' </summary>
        Public Function RecoveryLastOperationAsync(ByVal AuthorizationCode As String, ByVal WalletAddress As String, ByVal SecureKEY As String, ByVal OldBalanceAvailable As String, ByVal OldBalanceLocked As String) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RecoveryLastOperationResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest = New LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.RecoveryLastOperationRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            inValue.Body.SecureKEY = SecureKEY
            inValue.Body.OldBalanceAvailable = OldBalanceAvailable
            inValue.Body.OldBalanceLocked = OldBalanceLocked
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).RecoveryLastOperationAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_TransferToWallet(ByVal request As LorvoZa.CHCServiceAccount.TransferToWalletRequest) As LorvoZa.CHCServiceAccount.TransferToWalletResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.TransferToWallet
            ' This forwards the TransferToWallet message. The public overload below is the only
            ' place in this class that builds one.
            Return MyBase.Channel.TransferToWallet(request)
        End Function
        
        ''' <summary>
        ''' Only the payload is passed in. A new wrapper message is built on every call, so nothing
        ''' is kept between calls.
        ''' </summary>
        Public Function TransferToWallet(ByVal Request As LorvoZa.CHCServiceAccount.RequestTransferFund) As Boolean
            ' For example, TransferToWallet(r) sends Body.Request = r and returns
            ' Body.TransferToWalletResult. A False is the service's reply, while a call that never
            ' gets a reply raises an exception, so the caller has two separate cases to handle.
            Dim inValue As LorvoZa.CHCServiceAccount.TransferToWalletRequest = New LorvoZa.CHCServiceAccount.TransferToWalletRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.TransferToWalletRequestBody()
            inValue.Body.Request = Request
            Dim retVal As LorvoZa.CHCServiceAccount.TransferToWalletResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).TransferToWallet(inValue)
            Return retVal.Body.TransferToWalletResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_TransferToWalletAsync(ByVal request As LorvoZa.CHCServiceAccount.TransferToWalletRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.TransferToWalletResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.TransferToWalletAsync
            ' As with the other asynchronous members, the channel's task is returned as it is, and
            ' any fault surfaces when it is awaited.
            Return MyBase.Channel.TransferToWalletAsync(request)
        End Function
        
        Public Function TransferToWalletAsync(ByVal Request As LorvoZa.CHCServiceAccount.RequestTransferFund) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.TransferToWalletResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.TransferToWalletRequest = New LorvoZa.CHCServiceAccount.TransferToWalletRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.TransferToWalletRequestBody()
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).TransferToWalletAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The wrapper is AuthorizeRequest, while its payload type is CheckAuthorizationRequest.
        ''' The two names do not follow one another, so they are easy to mix up when building
        ''' requests by hand.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_Authorize(ByVal request As LorvoZa.CHCServiceAccount.AuthorizeRequest) As LorvoZa.CHCServiceAccount.AuthorizeResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.Authorize
            Return MyBase.Channel.Authorize(request)
        End Function
        
        ''' <summary>
        ''' For example, Authorize(p) wraps p as Body.Request and returns Body.AuthorizeResult.
        ''' </summary>
        Public Function Authorize(ByVal Request As LorvoZa.CHCServiceAccount.CheckAuthorizationRequest) As Boolean
            Dim inValue As LorvoZa.CHCServiceAccount.AuthorizeRequest = New LorvoZa.CHCServiceAccount.AuthorizeRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.AuthorizeRequestBody()
            inValue.Body.Request = Request
            Dim retVal As LorvoZa.CHCServiceAccount.AuthorizeResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).Authorize(inValue)
            Return retVal.Body.AuthorizeResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_AuthorizeAsync(ByVal request As LorvoZa.CHCServiceAccount.AuthorizeRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.AuthorizeResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.AuthorizeAsync
            Return MyBase.Channel.AuthorizeAsync(request)
        End Function
        
        ''' <summary>
        ''' The task yields the whole AuthorizeResponse, and the Boolean sits at
        ''' Body.AuthorizeResult.
        ''' </summary>
        Public Function AuthorizeAsync(ByVal Request As LorvoZa.CHCServiceAccount.CheckAuthorizationRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.AuthorizeResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.AuthorizeRequest = New LorvoZa.CHCServiceAccount.AuthorizeRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.AuthorizeRequestBody()
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).AuthorizeAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The Implements clause names AccountSoap.RemoveWalet with that spelling, so this member
        ''' is tied to the interface member of exactly that name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_RemoveWalet(ByVal request As LorvoZa.CHCServiceAccount.RemoveWaletRequest) As LorvoZa.CHCServiceAccount.RemoveWaletResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.RemoveWalet
            Return MyBase.Channel.RemoveWalet(request)
        End Function
        
        ''' <summary>
        ''' The payload type is RequestDeleteWallet. It is wrapped as Body.Request, and the Boolean
        ''' comes back from Body.RemoveWaletResult.
        ''' </summary>
        Public Function RemoveWalet(ByVal Request As LorvoZa.CHCServiceAccount.RequestDeleteWallet) As Boolean
            Dim inValue As LorvoZa.CHCServiceAccount.RemoveWaletRequest = New LorvoZa.CHCServiceAccount.RemoveWaletRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.RemoveWaletRequestBody()
            inValue.Body.Request = Request
            Dim retVal As LorvoZa.CHCServiceAccount.RemoveWaletResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).RemoveWalet(inValue)
            Return retVal.Body.RemoveWaletResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_RemoveWaletAsync(ByVal request As LorvoZa.CHCServiceAccount.RemoveWaletRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RemoveWaletResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.RemoveWaletAsync
            Return MyBase.Channel.RemoveWaletAsync(request)
        End Function
        
        ''' <summary>
        ''' This builds the same wrapper as the synchronous form but returns the RemoveWaletResponse
        ''' task without unwrapping it.
        ''' </summary>
        Public Function RemoveWaletAsync(ByVal Request As LorvoZa.CHCServiceAccount.RequestDeleteWallet) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RemoveWaletResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.RemoveWaletRequest = New LorvoZa.CHCServiceAccount.RemoveWaletRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.RemoveWaletRequestBody()
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).RemoveWaletAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Exist keeps its operation name on the interface member because its public overload takes
        ''' two strings rather than a payload object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Exist(ByVal request As LorvoZa.CHCServiceAccount.ExistRequest) As LorvoZa.CHCServiceAccount.ExistResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.Exist
            Return MyBase.Channel.Exist(request)
        End Function
        
        ''' <summary>
        ''' Identity comes before AuthorizationToken. Both are strings, so swapping them still
        ''' compiles.
        ''' </summary>
        Public Function Exist(ByVal Identity As String, ByVal AuthorizationToken As String) As Boolean
            ' For example, Exist("id1", "T1") sends Body.Identity = "id1" and
            ' Body.AuthorizationToken = "T1", and returns Body.ExistResult.
            Dim inValue As LorvoZa.CHCServiceAccount.ExistRequest = New LorvoZa.CHCServiceAccount.ExistRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.ExistRequestBody()
            inValue.Body.Identity = Identity
            inValue.Body.AuthorizationToken = AuthorizationToken
            Dim retVal As LorvoZa.CHCServiceAccount.ExistResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).Exist(inValue)
            Return retVal.Body.ExistResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function ExistAsync(ByVal request As LorvoZa.CHCServiceAccount.ExistRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ExistResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.ExistAsync
            Return MyBase.Channel.ExistAsync(request)
        End Function
        
        ''' <summary>
        ''' The arguments are in the same order as in the synchronous Exist, so both forms fill the
        ''' body the same way.
        ''' </summary>
        Public Function ExistAsync(ByVal Identity As String, ByVal AuthorizationToken As String) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ExistResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.ExistRequest = New LorvoZa.CHCServiceAccount.ExistRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.ExistRequestBody()
            inValue.Body.Identity = Identity
            inValue.Body.AuthorizationToken = AuthorizationToken
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).ExistAsync(inValue)
        End Function
        
        ''' <summary>
        ''' ChangePasswordRequest is already the payload type, so the wrapper message carries the
        ''' suffix 1, and the compiler rejects passing one where the other is expected.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_ChangePassword(ByVal request As LorvoZa.CHCServiceAccount.ChangePasswordRequest1) As LorvoZa.CHCServiceAccount.ChangePasswordResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.ChangePassword
            Return MyBase.Channel.ChangePassword(request)
        End Function
        
        ''' <summary>
        ''' For example, ChangePassword(p) puts p into a new ChangePasswordRequest1 as Body.Request
        ''' and returns Body.ChangePasswordResult from the ChangePasswordResponse.
        ''' </summary>
        Public Function ChangePassword(ByVal Request As LorvoZa.CHCServiceAccount.ChangePasswordRequest) As Boolean
            ' The wrapper is ChangePasswordRequest1, while the caller's ChangePasswordRequest
            ' travels inside it as Body.Request.
            Dim inValue As LorvoZa.CHCServiceAccount.ChangePasswordRequest1 = New LorvoZa.CHCServiceAccount.ChangePasswordRequest1()
            inValue.Body = New LorvoZa.CHCServiceAccount.ChangePasswordRequest1Body()
            inValue.Body.Request = Request
            Dim retVal As LorvoZa.CHCServiceAccount.ChangePasswordResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).ChangePassword(inValue)
            Return retVal.Body.ChangePasswordResult
        End Function
        
        ''' <summary>
        ''' This takes the ChangePasswordRequest1 wrapper, not the ChangePasswordRequest payload.
        ''' Only the public overload below accepts the payload type.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_ChangePasswordAsync(ByVal request As LorvoZa.CHCServiceAccount.ChangePasswordRequest1) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ChangePasswordResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.ChangePasswordAsync
            Return MyBase.Channel.ChangePasswordAsync(request)
        End Function
        
        Public Function ChangePasswordAsync(ByVal Request As LorvoZa.CHCServiceAccount.ChangePasswordRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ChangePasswordResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.ChangePasswordRequest1 = New LorvoZa.CHCServiceAccount.ChangePasswordRequest1()
            inValue.Body = New LorvoZa.CHCServiceAccount.ChangePasswordRequest1Body()
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).ChangePasswordAsync(inValue)
        End Function
        
        ''' <summary>
        ''' GetRecoveryAnswer keeps its operation name because its public overload takes three
        ''' strings, not a payload object.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetRecoveryAnswer(ByVal request As LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest) As LorvoZa.CHCServiceAccount.GetRecoveryAnswerResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.GetRecoveryAnswer
            Return MyBase.Channel.GetRecoveryAnswer(request)
        End Function
        
        ''' <summary>
        ''' The answer comes back as a plain String, taken from the response body unchanged.
        ''' </summary>
        Public Function GetRecoveryAnswer(ByVal AuthorizationCode As String, ByVal WalletAddress As String, ByVal SecureKEY As String) As String
            ' The three strings are assigned in order: AuthorizationCode, WalletAddress, then
            ' SecureKEY. For example, GetRecoveryAnswer("A", "W", "K") sets those three fields and
            ' returns Body.GetRecoveryAnswerResult.
            Dim inValue As LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest = New LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            inValue.Body.SecureKEY = SecureKEY
            Dim retVal As LorvoZa.CHCServiceAccount.GetRecoveryAnswerResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).GetRecoveryAnswer(inValue)
            Return retVal.Body.GetRecoveryAnswerResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetRecoveryAnswerAsync(ByVal request As LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetRecoveryAnswerResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.GetRecoveryAnswerAsync
            Return MyBase.Channel.GetRecoveryAnswerAsync(request)
        End Function
        
        ''' <summary>
        ''' This uses the same three-string order as the synchronous form. The task yields the
        ''' response message and not the answer string.
        ''' </summary>
        Public Function GetRecoveryAnswerAsync(ByVal AuthorizationCode As String, ByVal WalletAddress As String, ByVal SecureKEY As String) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetRecoveryAnswerResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest = New LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            inValue.Body.SecureKEY = SecureKEY
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).GetRecoveryAnswerAsync(inValue)
        End Function
        
        ''' <summary>
        ''' As with ChangePassword, the wrapper message carries the suffix 1, and the payload type
        ''' RecoveryPasswordRequest travels inside it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_RecoveryPassword(ByVal request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1) As LorvoZa.CHCServiceAccount.RecoveryPasswordResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.RecoveryPassword
            Return MyBase.Channel.RecoveryPassword(request)
        End Function
        
        ''' <summary>
        ''' Request is ByRef, so after the call the caller's variable no longer holds the object it
        ''' passed. It holds the Request that the service sends back in the response.
        ''' </summary>
        Public Function RecoveryPassword(ByRef Request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest) As Boolean
            Dim inValue As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1 = New LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1()
            inValue.Body = New LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1Body()
            ' The caller's object is placed in the message as is, before the call overwrites the
            ' caller's variable.
            inValue.Body.Request = Request
            ' If this call throws, the assignment below never runs, so the caller's variable keeps
            ' the object it passed in.
            Dim retVal As LorvoZa.CHCServiceAccount.RecoveryPasswordResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).RecoveryPassword(inValue)
            ' Whatever the response body holds overwrites the caller's variable, and that includes
            ' Nothing.
            Request = retVal.Body.Request
            ' The Boolean is read after the caller's variable has been updated, and both values
            ' come from the same response body.
            Return retVal.Body.RecoveryPasswordResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceAccount_AccountSoap_RecoveryPasswordAsync(ByVal request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RecoveryPasswordResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.RecoveryPasswordAsync
            ' This forwards the wrapper only. Copying Body.Request back to a caller is done only
            ' by the synchronous overload.
            Return MyBase.Channel.RecoveryPasswordAsync(request)
        End Function
        
        ''' <summary>
        ''' Request is taken by value here, so the caller's variable is never updated. The Request
        ''' sent back by the service is available only as Body.Request on the response the task
        ''' yields.
        ''' </summary>
        Public Function RecoveryPasswordAsync(ByVal Request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RecoveryPasswordResponse)
            ' The wrapper is built exactly as in the synchronous form, and only the handling of
            ' the returned Request differs.
            Dim inValue As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1 = New LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1()
            inValue.Body = New LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1Body()
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).RecoveryPasswordAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetLastDate(ByVal request As LorvoZa.CHCServiceAccount.GetLastDateRequest) As LorvoZa.CHCServiceAccount.GetLastDateResponse Implements LorvoZa.CHCServiceAccount.AccountSoap.GetLastDate
            ' This forwards the two-field GetLastDate message unchanged to the channel.
            Return MyBase.Channel.GetLastDate(request)
        End Function
        
        ''' <summary>
        ''' Returns the ResponseDateLast object from the response body, not a DateTime.
        ''' </summary>
        Public Function GetLastDate(ByVal AuthorizationCode As String, ByVal WalletAddress As String) As LorvoZa.CHCServiceAccount.ResponseDateLast
            ' For example, GetLastDate("A", "W") sets Body.AuthorizationCode = "A" and
            ' Body.WalletAddress = "W", and returns Body.GetLastDateResult as the service sent it.
            Dim inValue As LorvoZa.CHCServiceAccount.GetLastDateRequest = New LorvoZa.CHCServiceAccount.GetLastDateRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.GetLastDateRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            Dim retVal As LorvoZa.CHCServiceAccount.GetLastDateResponse = CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).GetLastDate(inValue)
            Return retVal.Body.GetLastDateResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function GetLastDateAsync(ByVal request As LorvoZa.CHCServiceAccount.GetLastDateRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetLastDateResponse) Implements LorvoZa.CHCServiceAccount.AccountSoap.GetLastDateAsync
            Return MyBase.Channel.GetLastDateAsync(request)
        End Function
        
        ''' <summary>
        ''' The order is AuthorizationCode then WalletAddress, as in the synchronous form, and the
        ''' task yields GetLastDateResponse.
        ''' </summary>
        Public Function GetLastDateAsync(ByVal AuthorizationCode As String, ByVal WalletAddress As String) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetLastDateResponse)
            Dim inValue As LorvoZa.CHCServiceAccount.GetLastDateRequest = New LorvoZa.CHCServiceAccount.GetLastDateRequest()
            inValue.Body = New LorvoZa.CHCServiceAccount.GetLastDateRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            inValue.Body.WalletAddress = WalletAddress
            Return CType(Me,LorvoZa.CHCServiceAccount.AccountSoap).GetLastDateAsync(inValue)
        End Function
        
        ''' <summary>
        ''' IsOnline has no wrapper message, so it has no separate public overload. The single
        ''' method implements the interface and forwards straight to the channel.
        ''' </summary>
        Public Function IsOnline() As Boolean Implements LorvoZa.CHCServiceAccount.AccountSoap.IsOnline
            ' IsOnline goes through the shared channel like every other operation. If the service
            ' cannot be reached or the channel has faulted, the call throws rather than returning
            ' False, so an availability probe gets an exception in that case.
            Return MyBase.Channel.IsOnline
        End Function
        
        ''' <summary>
        ''' This task yields the Boolean itself, not a response message, unlike the other
        ''' asynchronous methods.
        ''' </summary>
        Public Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean) Implements LorvoZa.CHCServiceAccount.AccountSoap.IsOnlineAsync
            ' As with IsOnline, a service that cannot be reached ends in a faulted task rather
            ' than a False result. The fault only shows when the task is awaited.
            Return MyBase.Channel.IsOnlineAsync
        End Function
    End Class
End Namespace
