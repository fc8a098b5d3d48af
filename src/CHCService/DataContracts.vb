Namespace CHCService
    
    ''' <summary>
    ''' What a new wallet is created with. UseClusterCoin carries the address of the Cluster Coin
    ''' that recharges it and ClusterCoinKEY that coin's key. The access key is not part of it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DataNewWalletParameter", [Namespace]:="LorvoZa")>  _
    Public Class DataNewWalletParameter

        ''' <summary>
        ''' Order fixes where each element sits in the message: AdminKEY is written first and
        ''' ClusterCoinKEY last, whatever the declaration order or the alphabetical order of the
        ''' field names would give.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AdminKEY As String

        ''' <summary>
        ''' EmitDefaultValue false drops a member that is Nothing from the message altogether, while
        ''' an empty string is still written as an empty element, so the two reach the service
        ''' differently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public AuthorizationToken As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public ConsolidateKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public QuestionRecovery As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public WordRecovery As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public UseClusterCoin As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public ClusterCoinKEY As String
    End Class

    ''' <summary>
    ''' None of these members is marked as required, so any element the reply leaves out simply
    ''' stays Nothing here instead of raising an error while the reply is read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DataNewWalletCreated", [Namespace]:="LorvoZa")>  _
    Public Class DataNewWalletCreated

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Identity As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Certificate As String

        ''' <summary>
        ''' With no Name given, each field's own name is its element name, so renaming
        ''' AuthenticityProtocol, or any other field here, changes which element is read from the
        ''' reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public AuthenticityProtocol As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public SecureToken As String
    End Class
End Namespace
