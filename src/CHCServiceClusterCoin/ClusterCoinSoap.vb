Option Strict On
Option Explicit On


Namespace CHCServiceClusterCoin
    
    ''' <summary>
    ''' Client-side contract for the coin service. The endpoint entry in the application
    ''' configuration must name this contract exactly as ConfigurationName gives it. LorvoZa is the
    ''' XML namespace of every message, so it must match the server's namespace character for
    ''' character.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="LorvoZa", ConfigurationName:="CHCServiceClusterCoin.ClusterCoinSoap")>  _
    Public Interface ClusterCoinSoap

        ''' <summary>
        ''' The synchronous method and its Task-returning twin carry the same Action, so WCF maps
        ''' both to one SOAP operation and either can be called on the proxy. ReplyAction "*" lets
        ''' the client accept the reply whatever action header it carries.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/ClusterCoinToWallet", ReplyAction:="*")>  _
        Function ClusterCoinToWallet(ByVal request As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest) As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/ClusterCoinToWallet", ReplyAction:="*")>  _
        Function ClusterCoinToWalletAsync(ByVal request As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletResponse)

        ''' <summary>
        ''' IsOnline uses no message contract, so WCF itself wraps the empty request and the Boolean
        ''' reply in elements named after the operation, in the contract namespace.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnline() As Boolean

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean)
    End Interface

    ''' <summary>
    ''' Because IsWrapped is false, WCF adds no wrapper element of its own. The Body member alone
    ''' becomes the SOAP body element, so its Name supplies the operation element the server looks
    ''' for.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ClusterCoinToWalletRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ClusterCoinToWallet", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ClusterCoinToWalletRequestBody

        ''' <summary>
        ''' EmitDefaultValue false drops the Request element when the field is Nothing. A request
        ''' sent without it still reaches the server, but as a ClusterCoinToWallet element with no
        ''' children.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceClusterCoin.AcquireClusterCoinToWalletData
    End Class

    ''' <summary>
    ''' The response is unwrapped as well: its single body element is named
    ''' ClusterCoinToWalletResponse, in the LorvoZa namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ClusterCoinToWalletResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ClusterCoinToWalletResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceClusterCoin.ClusterCoinToWalletResponseBody
    End Class
End Namespace
