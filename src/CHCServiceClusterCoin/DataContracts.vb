Option Strict On
Option Explicit On


Namespace CHCServiceClusterCoin
    
    ''' <summary>
    ''' Members are written as child elements in Order 0 to 3. The sequence AuthorizationToken,
    ''' ClusterCoinAddress, ClusterCoinKEY, WalletAddress is therefore part of the wire format, and
    ''' renumbering the members changes the XML the server receives.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AcquireClusterCoinToWalletData", [Namespace]:="LorvoZa")>  _
    Public Class AcquireClusterCoinToWalletData

        ''' <summary>
        ''' Every string member here has EmitDefaultValue false. A member left as Nothing is left
        ''' out of the message instead of being sent as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationToken As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public ClusterCoinAddress As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public ClusterCoinKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public WalletAddress As String
    End Class

    ''' <summary>
    ''' ResultOperation tells whether the coin was found with that key; AcquireConsolidate
    ''' whether its amount was credited to the wallet.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResultAcquireClusterCoin", [Namespace]:="LorvoZa")>  _
    Public Class ResultAcquireClusterCoin

        ''' <summary>
        ''' IsRequired true makes deserialization fail when the reply lacks this element, so a False
        ''' here always came from the server and never from a missing element. AcquireConsolidate
        ''' follows the same rule.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=0)>  _
        Public ResultOperation As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public AcquireConsolidate As Boolean
    End Class
End Namespace
