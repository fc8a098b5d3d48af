' Client-side proxy for a SOAP wallet service, built on WCF's ClientBase. The body classes are
' data contracts whose fields become ordered XML elements in the "LorvoZa" namespace.
' WalletSoapClient exposes each wrapped operation in two forms: an interface implementation that
' passes a whole request message straight to the base channel, and a convenience overload that
' builds the request message and body from plain arguments, calls the interface form, and reads
' the result from the response body. The async convenience overloads return the whole response
' task without unwrapping it, while IsOnline and IsOnlineAsync go straight to the channel and have
' no wrapped form.
Imports System.Runtime.Serialization

Namespace CHCService
    
    ''' <summary>
    ''' Response payload for CreateNew, holding both the created-wallet result and the parameter
    ''' object the service sends back, which CreateNew writes back into the caller's variable.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="LorvoZa")>  _
    Public Class CreateNewResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue false leaves this element out of the XML when the field is Nothing, and
        ''' Order 0 places it before Request in the serialized body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CreateNewResult As CHCService.DataNewWalletCreated
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Request As CHCService.DataNewWalletParameter
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Fills both fields in one step, so the two serialized elements can be set without
        ''' separate assignments.
        ''' </summary>
        Public Sub New(ByVal CreateNewResult As CHCService.DataNewWalletCreated, ByVal Request As CHCService.DataNewWalletParameter)
            MyBase.New
            Me.CreateNewResult = CreateNewResult
            Me.Request = Request
        End Sub
    End Class
    
    ''' <summary>
    ''' Request payload for RoolbackCreation, carrying five strings that are serialized in the order
    ''' Identity, AuthorizationToken, AdminKey, ConsolidateKey, SecureToken (Order 0 through 4).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="LorvoZa")>  _
    Public Class RoolbackCreationRequestBody
        
        ''' <summary>
        ''' Any of these string fields left as Nothing is omitted from the message because
        ''' EmitDefaultValue is false, so the service receives no element for it rather than an
        ''' empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Identity As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public AuthorizationToken As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public AdminKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public ConsolidateKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public SecureToken As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Identity As String, ByVal AuthorizationToken As String, ByVal AdminKey As String, ByVal ConsolidateKey As String, ByVal SecureToken As String)
            MyBase.New
            Me.Identity = Identity
            Me.AuthorizationToken = AuthorizationToken
            Me.AdminKey = AdminKey
            Me.ConsolidateKey = ConsolidateKey
            Me.SecureToken = SecureToken
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WalletSoapClient
        Inherits System.ServiceModel.ClientBase(Of LorvoZa.CHCService.WalletSoap)
        Implements LorvoZa.CHCService.WalletSoap
        
        ''' <summary>
        ''' Uses the default client endpoint from the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named configuration entry but sends to the
        ''' given address instead of the configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration entry, because the binding and address are both supplied in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The different name keeps the message-level interface member apart from the public
        ''' CreateNew overload that takes a DataNewWalletParameter.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCService_WalletSoap_CreateNew(ByVal request As CHCService.CreateNewRequest) As CHCService.CreateNewResponse Implements CHCService.WalletSoap.CreateNew
            Return MyBase.Channel.CreateNew(request)
        End Function
        
        ''' <summary>
        ''' Request is ByRef: after the call it is replaced by the Request the service returns in
        ''' the response body. If the response leaves that element out, deserialization leaves the
        ''' field at Nothing, and the caller's variable becomes Nothing.
        ''' </summary>
        Public Function CreateNew(ByRef Request As CHCService.DataNewWalletParameter) As CHCService.DataNewWalletCreated
            Dim inValue As CHCService.CreateNewRequest = New CHCService.CreateNewRequest()
            inValue.Body = New CHCService.CreateNewRequestBody()
            inValue.Body.Request = Request
            ' Casting to the interface sends the call to CHCService_WalletSoap_CreateNew. A direct
            ' call to CreateNew by name would resolve to this convenience method instead, because
            ' the types do not match.
            Dim retVal As CHCService.CreateNewResponse = CType(Me,CHCService.WalletSoap).CreateNew(inValue)
            Request = retVal.Body.Request
            Return retVal.Body.CreateNewResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCService_WalletSoap_CreateNewAsync(ByVal request As CHCService.CreateNewRequest) As System.Threading.Tasks.Task(Of CHCService.CreateNewResponse) Implements CHCService.WalletSoap.CreateNewAsync
            Return MyBase.Channel.CreateNewAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous form, Request is ByVal and the returned task yields the whole
        ''' response. The caller must read Body.CreateNewResult and, if needed, Body.Request from
        ''' the completed task.
        ''' </summary>
        Public Function CreateNewAsync(ByVal Request As CHCService.DataNewWalletParameter) As System.Threading.Tasks.Task(Of CHCService.CreateNewResponse)
            Dim inValue As CHCService.CreateNewRequest = New CHCService.CreateNewRequest()
            inValue.Body = New CHCService.CreateNewRequestBody()
            inValue.Body.Request = Request
            Return CType(Me,CHCService.WalletSoap).CreateNewAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Exist(ByVal request As CHCService.ExistRequest) As CHCService.ExistResponse Implements CHCService.WalletSoap.Exist
            Return MyBase.Channel.Exist(request)
        End Function
        
        ''' <summary>
        ''' Wraps the two strings into an ExistRequest body and returns only the Boolean ExistResult
        ''' from the response body.
        ''' </summary>
        Public Function Exist(ByVal Identity As String, ByVal AuthorizationToken As String) As Boolean
            Dim inValue As CHCService.ExistRequest = New CHCService.ExistRequest()
            inValue.Body = New CHCService.ExistRequestBody()
            inValue.Body.Identity = Identity
            inValue.Body.AuthorizationToken = AuthorizationToken
            Dim retVal As CHCService.ExistResponse = CType(Me,CHCService.WalletSoap).Exist(inValue)
            Return retVal.Body.ExistResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ExistAsync(ByVal request As CHCService.ExistRequest) As System.Threading.Tasks.Task(Of CHCService.ExistResponse) Implements CHCService.WalletSoap.ExistAsync
            Return MyBase.Channel.ExistAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same request as the synchronous Exist. The task yields the full
        ''' ExistResponse, so the caller reads Body.ExistResult after awaiting it.
        ''' </summary>
        Public Function ExistAsync(ByVal Identity As String, ByVal AuthorizationToken As String) As System.Threading.Tasks.Task(Of CHCService.ExistResponse)
            Dim inValue As CHCService.ExistRequest = New CHCService.ExistRequest()
            inValue.Body = New CHCService.ExistRequestBody()
            inValue.Body.Identity = Identity
            inValue.Body.AuthorizationToken = AuthorizationToken
            Return CType(Me,CHCService.WalletSoap).ExistAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RoolbackCreation(ByVal request As CHCService.RoolbackCreationRequest) As CHCService.RoolbackCreationResponse Implements CHCService.WalletSoap.RoolbackCreation
            Return MyBase.Channel.RoolbackCreation(request)
        End Function
        
        ''' <summary>
        ''' Copies all five arguments into a new body in the same order they are serialized, sends
        ''' it through the interface member, and returns the Boolean RoolbackCreationResult.
        ''' </summary>
        Public Function RoolbackCreation(ByVal Identity As String, ByVal AuthorizationToken As String, ByVal AdminKey As String, ByVal ConsolidateKey As String, ByVal SecureToken As String) As Boolean
            Dim inValue As CHCService.RoolbackCreationRequest = New CHCService.RoolbackCreationRequest()
            inValue.Body = New CHCService.RoolbackCreationRequestBody()
            inValue.Body.Identity = Identity
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.AdminKey = AdminKey
            inValue.Body.ConsolidateKey = ConsolidateKey
            inValue.Body.SecureToken = SecureToken
            Dim retVal As CHCService.RoolbackCreationResponse = CType(Me,CHCService.WalletSoap).RoolbackCreation(inValue)
            Return retVal.Body.RoolbackCreationResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function RoolbackCreationAsync(ByVal request As CHCService.RoolbackCreationRequest) As System.Threading.Tasks.Task(Of CHCService.RoolbackCreationResponse) Implements CHCService.WalletSoap.RoolbackCreationAsync
            Return MyBase.Channel.RoolbackCreationAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the same five-field body as the synchronous form. The Boolean has to be read from
        ''' the response body of the completed task.
        ''' </summary>
        Public Function RoolbackCreationAsync(ByVal Identity As String, ByVal AuthorizationToken As String, ByVal AdminKey As String, ByVal ConsolidateKey As String, ByVal SecureToken As String) As System.Threading.Tasks.Task(Of CHCService.RoolbackCreationResponse)
            Dim inValue As CHCService.RoolbackCreationRequest = New CHCService.RoolbackCreationRequest()
            inValue.Body = New CHCService.RoolbackCreationRequestBody()
            inValue.Body.Identity = Identity
            inValue.Body.AuthorizationToken = AuthorizationToken
            inValue.Body.AdminKey = AdminKey
            inValue.Body.ConsolidateKey = ConsolidateKey
            inValue.Body.SecureToken = SecureToken
            Return CType(Me,CHCService.WalletSoap).RoolbackCreationAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Has no request or response wrapper, so the interface method returns a plain Boolean and
        ''' no separate convenience overload is needed.
        ''' </summary>
        Public Function IsOnline() As Boolean Implements CHCService.WalletSoap.IsOnline
            Return MyBase.Channel.IsOnline()
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task(Of Boolean) directly, with no message body to unwrap.
        ''' </summary>
        Public Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean) Implements CHCService.WalletSoap.IsOnlineAsync
            Return MyBase.Channel.IsOnlineAsync()
        End Function
    End Class
End Namespace
