' Acts as a WCF client for a SOAP service that turns a cluster-coin acquisition request into a
' wallet result and reports whether the service is online. Callers pass
' AcquireClusterCoinToWalletData to ClusterCoinToWallet or its async form. These wrap it in a
' ClusterCoinToWalletRequest body and call the interface implementations, which forward to the
' ClientBase channel. The synchronous form writes the service's echoed Request back into the
' caller's variable, while the async form returns the whole response wrapper.
Option Strict On
Option Explicit On


Namespace CHCServiceClusterCoin
    
    ''' <summary>
    ''' Carries the service's reply. Order puts the result before the echoed request when
    ''' serialized, and EmitDefaultValue false leaves out any member that is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="LorvoZa")>  _
    Public Class ClusterCoinToWalletResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ClusterCoinToWalletResult As ResultAcquireClusterCoin
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Request As AcquireClusterCoinToWalletData
        
        ''' <summary>
        ''' Leaves both members Nothing, so a body built this way serializes with neither element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ClusterCoinToWalletResult As ResultAcquireClusterCoin, ByVal Request As AcquireClusterCoinToWalletData)
            MyBase.New
            Me.ClusterCoinToWalletResult = ClusterCoinToWalletResult
            Me.Request = Request
        End Sub
    End Class
    
    ''' <summary>
    ''' The constructors only pick how the channel finds its endpoint: from configuration by name,
    ''' optionally overriding the address, or from an explicit binding and address.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ClusterCoinSoapClient
        Inherits System.ServiceModel.ClientBase(Of LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap)
        Implements LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap
        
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
        ''' Hidden from normal IntelliSense so callers use the unwrapped overload. It passes the
        ''' message wrapper unchanged to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCServiceClusterCoin_ClusterCoinSoap_ClusterCoinToWallet(ByVal request As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest) As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletResponse Implements LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap.ClusterCoinToWallet
            Return MyBase.Channel.ClusterCoinToWallet(request)
        End Function
        
        ''' <summary>
        ''' Request is ByRef: after the call the caller's variable holds the Request the service
        ''' sent back, not the object passed in. It is Nothing if the reply omitted that element.
        ''' </summary>
        Public Function ClusterCoinToWallet(ByRef Request As LorvoZa.CHCServiceClusterCoin.AcquireClusterCoinToWalletData) As LorvoZa.CHCServiceClusterCoin.ResultAcquireClusterCoin
            Dim inValue As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest = New LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest()
            inValue.Body = New LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequestBody()
            inValue.Body.Request = Request
            ' Calls through the interface so the request goes through the wrapper method above,
            ' and from there to the channel.
            Dim retVal As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletResponse = CType(Me,LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap).ClusterCoinToWallet(inValue)
            Request = retVal.Body.Request
            Return retVal.Body.ClusterCoinToWalletResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function CHCServiceClusterCoin_ClusterCoinSoap_ClusterCoinToWalletAsync(ByVal request As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletResponse) Implements LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap.ClusterCoinToWalletAsync
            Return MyBase.Channel.ClusterCoinToWalletAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous overload, Request is ByVal and nothing is copied back. Callers
        ''' read the echoed request from Body of the awaited response.
        ''' </summary>
        Public Function ClusterCoinToWalletAsync(ByVal Request As LorvoZa.CHCServiceClusterCoin.AcquireClusterCoinToWalletData) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletResponse)
            Dim inValue As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest = New LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest()
            inValue.Body = New LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequestBody()
            inValue.Body.Request = Request
            Return CType(Me,LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap).ClusterCoinToWalletAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Sends the call straight to the channel with no wrapper, so it goes to the remote
        ''' service.
        ''' </summary>
        Public Function IsOnline() As Boolean Implements LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap.IsOnline
            Return MyBase.Channel.IsOnline
        End Function
        
        Public Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean) Implements LorvoZa.CHCServiceClusterCoin.ClusterCoinSoap.IsOnlineAsync
            Return MyBase.Channel.IsOnlineAsync
        End Function
    End Class
End Namespace
