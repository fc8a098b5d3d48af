Option Strict On
Option Explicit On


Namespace CHCServiceAccount
    
    ''' <summary>
    ''' Kind of a pending operation. Enums travel as the member name, so the service must use
    ''' these names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumOperationType", [Namespace]:="LorvoZa")>  _
    Public Enum EnumOperationType As Integer

        ''' <summary>
        ''' Each member has EnumMemberAttribute with no Value, so it is written as its own name. The
        ''' 0, 1 and 2 never appear on the wire, and renaming a member breaks the match with the
        ''' peer.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TransferSent = 0

        ''' <summary>
        ''' A value cast from an integer that has no declared member, such as CType(5,
        ''' EnumOperationType), has no name to write, so serializing it fails instead of sending the
        ''' number.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TransferReceived = 1

        ''' <summary>
        ''' A name that the reading side's enum lacks makes the whole message fail to read, so any
        ''' added member must exist on both sides before it is sent.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ClusterCoinAcquired = 2
    End Enum

    ''' <summary>
    ''' The contract Name and Namespace together set the XML type the peer expects. Changing either
    ''' one breaks the match, even when the member names stay the same.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="EnumOperationMode", [Namespace]:="LorvoZa")>  _
    Public Enum EnumOperationMode As Integer

        ''' <summary>
        ''' Debit is 0, which is the default of any field of this type. A field that is never
        ''' assigned still serializes as Debit.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Debit = 0

        ''' <summary>
        ''' Credit is written as the text Credit, so its numeric 1 could change without affecting
        ''' the wire.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Credit = 1
    End Enum

    ''' <summary>
    ''' Balances travel as strings, as the wallet file keeps them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RequestCheckIntegrity", [Namespace]:="LorvoZa")>  _
    Public Class RequestCheckIntegrity

        ''' <summary>
        ''' EmitDefaultValue:=false leaves the element out when the field is Nothing, and the reader
        ''' then sees Nothing. An empty string is not a default value, so it is still sent as an
        ''' empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        ''' <summary>
        ''' The contract gives the address no format or length rule; any string, empty included, is
        ''' carried as is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String

        ''' <summary>
        ''' The contract does not force the key to be present: a key left as Nothing is simply
        ''' absent from the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String

        ''' <summary>
        ''' Because the balance is a String, no numeric check happens here; a value such as 12.50
        ''' reaches the service exactly as typed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public BalanceAvailable As String

        ''' <summary>
        ''' Order:=4 puts this element last. DataContractSerializer expects elements in Order
        ''' sequence, so renumbering breaks exchange with a peer built on the old numbering.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public BalanceLocked As String
    End Class

    ''' <summary>
    ''' The balances are the ones the wallet holds before the operation is applied.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RequestConfirmOperation", [Namespace]:="LorvoZa")>  _
    Public Class RequestConfirmOperation

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String

        ''' <summary>
        ''' The identifier is kept as text, and nothing in this contract parses or checks its
        ''' format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public OperationID As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public BalanceAvailable As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public BalanceLocked As String

        ''' <summary>
        ''' IsRequired:=true makes False be written rather than omitted. A message without this
        ''' element fails to read instead of defaulting to False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=6)>  _
        Public RequireUserAction As Boolean
    End Class

    ''' <summary>
    ''' IsRequired:=true makes a response without ConfirmConsolidation fail instead of reading as
    ''' False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseConfirmOperation", [Namespace]:="LorvoZa")>  _
    Public Class ResponseConfirmOperation

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=0)>  _
        Public ConfirmConsolidation As Boolean

        ''' <summary>
        ''' Both new balances may be missing when the service leaves them as Nothing. A caller
        ''' should tell Nothing apart from a real value before it replaces the stored balances with
        ''' these.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public NewBalanceAvailable As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public NewBalanceLocked As String
    End Class

    ''' <summary>
    ''' Carries both wallet addresses, the amount, two keys and the current balances, all as
    ''' strings. Checking the amount's format and sign is left to whoever receives it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RequestTransferFund", [Namespace]:="LorvoZa")>  _
    Public Class RequestTransferFund

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletFrom As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public WalletTO As String

        ''' <summary>
        ''' A negative, empty or non-numeric amount passes through this contract unchanged, since it
        ''' is plain text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Amount As String

        ''' <summary>
        ''' ConvalidateKEY and SecureKEY are separate elements at Order 4 and 5. Swapping their
        ''' Order values swaps the sequence the reader expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public ConvalidateKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public SecureKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public CurrentBalanceAvailable As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public CurrentBalanceLocked As String
    End Class

    ''' <summary>
    ''' IsDispose True checks Key as the dispose key, False as the admin key.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="CheckAuthorizationRequest", [Namespace]:="LorvoZa")>  _
    Public Class CheckAuthorizationRequest

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String

        ''' <summary>
        ''' Being required, this flag is always present on the wire, so False here is an explicit
        ''' choice rather than a missing value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public IsDispose As Boolean

        ''' <summary>
        ''' A Key of Nothing leaves the element out. The receiver cannot tell that apart from a key
        ''' that was never set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Key As String
    End Class

    ''' <summary>
    ''' Unlike CheckAuthorizationRequest, this request has no IsDispose flag. It carries
    ''' AdministrationKEY and ConsolidateKEY as two separate elements, and neither is required on
    ''' the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RequestDeleteWallet", [Namespace]:="LorvoZa")>  _
    Public Class RequestDeleteWallet

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public AdministrationKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public ConsolidateKEY As String
    End Class

    ''' <summary>
    ''' Its first four elements match CheckAuthorizationRequest and RecoveryPasswordRequest in name
    ''' and Order; the three requests differ only from Order 4 onward.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ChangePasswordRequest", [Namespace]:="LorvoZa")>  _
    Public Class ChangePasswordRequest

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public IsDispose As Boolean

        ''' <summary>
        ''' OldPassword and NewPassword travel as plain strings in the message body. An empty
        ''' password is still sent, while Nothing is not sent at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public OldPassword As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public NewPassword As String
    End Class

    ''' <summary>
    ''' Answer takes the place that OldPassword has in ChangePasswordRequest, at Order 4. The two
    ''' requests have the same shape and differ only in their contract names.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RecoveryPasswordRequest", [Namespace]:="LorvoZa")>  _
    Public Class RecoveryPasswordRequest

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public SecureKEY As String

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public IsDispose As Boolean

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Answer As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public NewPassword As String
    End Class

    ''' <summary>
    ''' The dates come as text and are shown as they are.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseDateLast", [Namespace]:="LorvoZa")>  _
    Public Class ResponseDateLast

        ''' <summary>
        ''' Any of the three dates can be absent, and then reads as Nothing rather than an empty
        ''' string. Code that shows them gets Nothing to handle.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public CreationDate As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public LastAccess As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public LastUpdate As String
    End Class

    ''' <summary>
    ''' Empty balances mean the ledger still holds the old balances that were sent. They come as
    ''' empty elements: a balance left out reads as Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BalanceResponse", [Namespace]:="LorvoZa")>  _
    Public Class BalanceResponse

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public BalanceAvailable As String

        ''' <summary>
        ''' Each balance is read on its own, so one can be Nothing while the other holds a value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public BalanceLocked As String
    End Class
End Namespace
