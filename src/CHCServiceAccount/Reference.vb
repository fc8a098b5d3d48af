' Declares two WCF request bodies that the service client serializes and sends. One carries an
' authorization code, wallet address, key and two earlier balance values; the other carries only
' the first three fields. Each class has an empty constructor and one that sets every field.
Namespace CHCServiceAccount
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class RecoveryLastOperationRequestBody
        
        ''' <summary>
        ''' Order fixes where each element appears in the serialized body. Because EmitDefaultValue
        ''' is false, a field left as Nothing writes no element at all, not an empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String
        
        ''' <summary>
        ''' The balances are held as strings, so no numeric check or formatting happens here and the
        ''' text is sent exactly as assigned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public OldBalanceAvailable As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public OldBalanceLocked As String
        
        ''' <summary>
        ''' Leaves all five fields as Nothing, so nothing is written for a field until it is set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the same order as the Order values 0 to 4.
        ''' </summary>
        Public Sub New(ByVal AuthorizationCode As String, ByVal WalletAddress As String, ByVal SecureKEY As String, ByVal OldBalanceAvailable As String, ByVal OldBalanceLocked As String)
            MyBase.New
            Me.AuthorizationCode = AuthorizationCode
            Me.WalletAddress = WalletAddress
            Me.SecureKEY = SecureKEY
            Me.OldBalanceAvailable = OldBalanceAvailable
            Me.OldBalanceLocked = OldBalanceLocked
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class GetRecoveryAnswerRequestBody
        
        ''' <summary>
        ''' Uses the same first three members, in the same order and namespace, as
        ''' RecoveryLastOperationRequestBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets all three fields, so each one is emitted unless its argument is Nothing.
        ''' </summary>
        Public Sub New(ByVal AuthorizationCode As String, ByVal WalletAddress As String, ByVal SecureKEY As String)
            MyBase.New
            Me.AuthorizationCode = AuthorizationCode
            Me.WalletAddress = WalletAddress
            Me.SecureKEY = SecureKEY
        End Sub
    End Class
    
End Namespace
