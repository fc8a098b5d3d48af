Option Strict On
Option Explicit On


Namespace CHCServiceAccount
    
    ''' <summary>
    ''' Contract of the account service. Every Action is "LorvoZa/" plus the operation name, which is
    ''' the SOAPAction header the service dispatches on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="LorvoZa", ConfigurationName:="CHCServiceAccount.AccountSoap")>  _
    Public Interface AccountSoap

        ''' <summary>
        ''' The request is a message contract, so WCF puts its body member straight into the SOAP
        ''' Body instead of wrapping the argument in another element; the reply carries the pending
        ''' operations as an array inside its Body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetPendingOperations", ReplyAction:="*")>  _
        Function GetPendingOperations(ByVal request As LorvoZa.CHCServiceAccount.GetPendingOperationsRequest) As LorvoZa.CHCServiceAccount.GetPendingOperationsResponse

        ''' <summary>
        ''' The Task form posts the same GetPendingOperations message; only the way the caller waits
        ''' for the reply differs, so both members must keep the same Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetPendingOperations", ReplyAction:="*")>  _
        Function GetPendingOperationsAsync(ByVal request As LorvoZa.CHCServiceAccount.GetPendingOperationsRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetPendingOperationsResponse)

        ''' <summary>
        ''' Sends one RequestCheckIntegrity inside the CheckIntegrity element, and the reply's Body
        ''' holds only a Boolean, which reads as False both on a refusal and when the reply omits
        ''' the result.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/CheckIntegrity", ReplyAction:="*")>  _
        Function CheckIntegrity(ByVal request As LorvoZa.CHCServiceAccount.CheckIntegrityRequest) As LorvoZa.CHCServiceAccount.CheckIntegrityResponse

        ''' <summary>
        ''' The Task yields the whole CheckIntegrityResponse; the Boolean is reached through
        ''' Body.CheckIntegrityResult once the Task completes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/CheckIntegrity", ReplyAction:="*")>  _
        Function CheckIntegrityAsync(ByVal request As LorvoZa.CHCServiceAccount.CheckIntegrityRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.CheckIntegrityResponse)

        ''' <summary>
        ''' Unlike the Boolean operations, the answer is a ResponseConfirmOperation object, which is
        ''' Nothing when the reply holds no ConfirmOperationResult element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/ConfirmOperation", ReplyAction:="*")>  _
        Function ConfirmOperation(ByVal request As LorvoZa.CHCServiceAccount.ConfirmOperationRequest) As LorvoZa.CHCServiceAccount.ConfirmOperationResponse

        ''' <summary>
        ''' After the Task completes, Body.ConfirmOperationResult can still be Nothing, the same as
        ''' with the blocking call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/ConfirmOperation", ReplyAction:="*")>  _
        Function ConfirmOperationAsync(ByVal request As LorvoZa.CHCServiceAccount.ConfirmOperationRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ConfirmOperationResponse)

        ''' <summary>
        ''' Sends its two strings directly in the body, AuthorizationCode first and WalletAddress
        ''' second, and answers with a Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/CompleteTrascription", ReplyAction:="*")>  _
        Function CompleteTrascription(ByVal request As LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest) As LorvoZa.CHCServiceAccount.CompleteTrascriptionResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/CompleteTrascription", ReplyAction:="*")>  _
        Function CompleteTrascriptionAsync(ByVal request As LorvoZa.CHCServiceAccount.CompleteTrascriptionRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.CompleteTrascriptionResponse)

        ''' <summary>
        ''' The reply is a BalanceResponse object; a reply without it leaves the result Nothing, so
        ''' a caller has to test it before reading any balance from it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RecoveryLastOperation", ReplyAction:="*")>  _
        Function RecoveryLastOperation(ByVal request As LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest) As LorvoZa.CHCServiceAccount.RecoveryLastOperationResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RecoveryLastOperation", ReplyAction:="*")>  _
        Function RecoveryLastOperationAsync(ByVal request As LorvoZa.CHCServiceAccount.RecoveryLastOperationRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RecoveryLastOperationResponse)

        ''' <summary>
        ''' Carries a RequestTransferFund and answers only whether it succeeded, as a Boolean that
        ''' the service writes even when False.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/TransferToWallet", ReplyAction:="*")>  _
        Function TransferToWallet(ByVal request As LorvoZa.CHCServiceAccount.TransferToWalletRequest) As LorvoZa.CHCServiceAccount.TransferToWalletResponse

        ''' <summary>
        ''' The Task gives the full TransferToWalletResponse, so the outcome is read from
        ''' Body.TransferToWalletResult after awaiting it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/TransferToWallet", ReplyAction:="*")>  _
        Function TransferToWalletAsync(ByVal request As LorvoZa.CHCServiceAccount.TransferToWalletRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.TransferToWalletResponse)

        ''' <summary>
        ''' The CheckAuthorizationRequest sent here is wrapped in a Request element under Authorize,
        ''' the same shape as CheckIntegrity and TransferToWallet use.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/Authorize", ReplyAction:="*")>  _
        Function Authorize(ByVal request As LorvoZa.CHCServiceAccount.AuthorizeRequest) As LorvoZa.CHCServiceAccount.AuthorizeResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/Authorize", ReplyAction:="*")>  _
        Function AuthorizeAsync(ByVal request As LorvoZa.CHCServiceAccount.AuthorizeRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.AuthorizeResponse)

        ''' <summary>
        ''' RemoveWalet in the Action and in the body element names is what the service matches;
        ''' renaming the .NET member alone leaves the wire unchanged, while editing these strings
        ''' changes it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RemoveWalet", ReplyAction:="*")>  _
        Function RemoveWalet(ByVal request As LorvoZa.CHCServiceAccount.RemoveWaletRequest) As LorvoZa.CHCServiceAccount.RemoveWaletResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RemoveWalet", ReplyAction:="*")>  _
        Function RemoveWaletAsync(ByVal request As LorvoZa.CHCServiceAccount.RemoveWaletRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RemoveWaletResponse)

        ''' <summary>
        ''' Shares Action LorvoZa/Exist, element names and field Order with the wallet contract's
        ''' Exist; which service answers depends only on the address the client was built for.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/Exist", ReplyAction:="*")>  _
        Function Exist(ByVal request As LorvoZa.CHCServiceAccount.ExistRequest) As LorvoZa.CHCServiceAccount.ExistResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/Exist", ReplyAction:="*")>  _
        Function ExistAsync(ByVal request As LorvoZa.CHCServiceAccount.ExistRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ExistResponse)

        ''' <summary>
        ''' Sends a ChangePasswordRequest data object inside the ChangePassword element and answers
        ''' with a Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/ChangePassword", ReplyAction:="*")>  _
        Function ChangePassword(ByVal request As LorvoZa.CHCServiceAccount.ChangePasswordRequest1) As LorvoZa.CHCServiceAccount.ChangePasswordResponse

        ''' <summary>
        ''' Takes the same ChangePasswordRequest1 wrapper as the blocking call; the Boolean is at
        ''' Body.ChangePasswordResult.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/ChangePassword", ReplyAction:="*")>  _
        Function ChangePasswordAsync(ByVal request As LorvoZa.CHCServiceAccount.ChangePasswordRequest1) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.ChangePasswordResponse)

        ''' <summary>
        ''' The answer is a single string; Nothing means the reply had no GetRecoveryAnswerResult
        ''' element, while an element present but empty reads as an empty string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetRecoveryAnswer", ReplyAction:="*")>  _
        Function GetRecoveryAnswer(ByVal request As LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest) As LorvoZa.CHCServiceAccount.GetRecoveryAnswerResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetRecoveryAnswer", ReplyAction:="*")>  _
        Function GetRecoveryAnswerAsync(ByVal request As LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetRecoveryAnswerResponse)

        ''' <summary>
        ''' Its reply holds two members, the Boolean result and a RecoveryPasswordRequest returned
        ''' by the service, read in that Order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RecoveryPassword", ReplyAction:="*")>  _
        Function RecoveryPassword(ByVal request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1) As LorvoZa.CHCServiceAccount.RecoveryPasswordResponse

        ''' <summary>
        ''' After awaiting, both Body.RecoveryPasswordResult and Body.Request are available from the
        ''' one response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RecoveryPassword", ReplyAction:="*")>  _
        Function RecoveryPasswordAsync(ByVal request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.RecoveryPasswordResponse)

        ''' <summary>
        ''' Sends AuthorizationCode and WalletAddress and answers with a ResponseDateLast object,
        ''' Nothing when the reply omits it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetLastDate", ReplyAction:="*")>  _
        Function GetLastDate(ByVal request As LorvoZa.CHCServiceAccount.GetLastDateRequest) As LorvoZa.CHCServiceAccount.GetLastDateResponse

        ''' <summary>
        ''' The date object is reached through Body.GetLastDateResult once the Task completes, and
        ''' may be Nothing there as well.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetLastDate", ReplyAction:="*")>  _
        Function GetLastDateAsync(ByVal request As LorvoZa.CHCServiceAccount.GetLastDateRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceAccount.GetLastDateResponse)

        ''' <summary>
        ''' For a newly built account client, ConnectService calls this before handing the client
        ''' out; False or an exception there makes ConnectService return Nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnline() As Boolean

        ''' <summary>
        ''' ConnectService calls the blocking IsOnline, not this form, so its check holds the
        ''' calling thread until the service answers or the call fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean)
    End Interface

    ''' <summary>
    ''' With IsWrapped false no element named after this class is added, so the Body member's
    ''' element is the whole content of the SOAP Body; EditorBrowsable Advanced only hides these
    ''' message classes from default IntelliSense lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPendingOperationsRequest

        ''' <summary>
        ''' Name and Namespace here, not the class name, decide the element the service reads the
        ''' parameters from: GetPendingOperations in namespace LorvoZa.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPendingOperations", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.GetPendingOperationsRequestBody
    End Class

    ''' <summary>
    ''' As a data contract in LorvoZa, its members become child elements of GetPendingOperations,
    ''' written in ascending Order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetPendingOperationsRequestBody

        ''' <summary>
        ''' Order 0 puts WalletAddress before AuthorizationToken; sorted by name alone,
        ''' AuthorizationToken would come first, since A precedes W.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public WalletAddress As String

        ''' <summary>
        ''' Nothing leaves the element out of the request, while an empty string is still sent as an
        ''' empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public AuthorizationToken As String
    End Class

    ''' <summary>
    ''' The reply mirrors the request: one unwrapped body member, named after the operation with
    ''' Response added.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPendingOperationsResponse

        ''' <summary>
        ''' The reply's body element is read under the name GetPendingOperationsResponse in the
        ''' LorvoZa namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPendingOperationsResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.GetPendingOperationsResponseBody
    End Class

    ''' <summary>
    ''' The result is an array: one PendingOperation element per item inside
    ''' GetPendingOperationsResult.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetPendingOperationsResponseBody

        ''' <summary>
        ''' A reply without this element leaves the array Nothing, while an empty element gives an
        ''' array of length zero, so Nothing and no pending operations are separate results;
        ''' fnGetClient raises MaxReceivedMessageSize to Integer.MaxValue, so a long array is not
        ''' refused at the default limit of 65536 bytes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetPendingOperationsResult As LorvoZa.CHCServiceAccount.PendingOperation()
    End Class

    ''' <summary>
    ''' Same unwrapped layout as GetPendingOperationsRequest, but its body carries one object
    ''' instead of loose fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CheckIntegrityRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckIntegrity", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.CheckIntegrityRequestBody
    End Class

    ''' <summary>
    ''' Unlike GetPendingOperations, the fields travel one level deeper: CheckIntegrity holds a
    ''' single Request element, and the RequestCheckIntegrity members sit inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class CheckIntegrityRequestBody

        ''' <summary>
        ''' Left Nothing, the Request element is not written at all and the service receives an
        ''' empty CheckIntegrity element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceAccount.RequestCheckIntegrity
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CheckIntegrityResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CheckIntegrityResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.CheckIntegrityResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class CheckIntegrityResponseBody

        ''' <summary>
        ''' No EmitDefaultValue false here, so the service's False is written out; a reply that
        ''' lacks the element also reads as False, the Boolean default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public CheckIntegrityResult As Boolean
    End Class

    ''' <summary>
    ''' Its body sends one RequestConfirmOperation, and the matching reply comes back as an object,
    ''' not a Boolean.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ConfirmOperationRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ConfirmOperation", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.ConfirmOperationRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ConfirmOperationRequestBody

        ''' <summary>
        ''' Carries the RequestConfirmOperation object; like the other Request members it is omitted
        ''' when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceAccount.RequestConfirmOperation
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ConfirmOperationResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ConfirmOperationResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.ConfirmOperationResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ConfirmOperationResponseBody

        ''' <summary>
        ''' A reference type with EmitDefaultValue false: when the reply leaves it out,
        ''' ConfirmOperationResult stays Nothing rather than becoming an empty object.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ConfirmOperationResult As LorvoZa.CHCServiceAccount.ResponseConfirmOperation
    End Class

    ''' <summary>
    ''' Like GetPendingOperations, GetLastDate and Exist, this request sends plain strings rather
    ''' than a Request object.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CompleteTrascriptionRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CompleteTrascription", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.CompleteTrascriptionRequestBody
    End Class

    ''' <summary>
    ''' Unlike the Request-wrapping bodies, this one holds its two strings directly inside the
    ''' CompleteTrascription element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class CompleteTrascriptionRequestBody

        ''' <summary>
        ''' Here AuthorizationCode is Order 0 and WalletAddress Order 1, the reverse of
        ''' GetPendingOperationsRequestBody's WalletAddress then AuthorizationToken, so each body's
        ''' Order has to be kept as its own.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CompleteTrascriptionResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CompleteTrascriptionResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.CompleteTrascriptionResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class CompleteTrascriptionResponseBody

        ''' <summary>
        ''' Written even when False; a missing element reads as False too.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public CompleteTrascriptionResult As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecoveryLastOperationRequest

        ''' <summary>
        ''' Only a Body member is declared, so the operation's parameters are whatever
        ''' RecoveryLastOperationRequestBody carries, under the element RecoveryLastOperation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecoveryLastOperation", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.RecoveryLastOperationRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecoveryLastOperationResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecoveryLastOperationResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.RecoveryLastOperationResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class RecoveryLastOperationResponseBody

        ''' <summary>
        ''' Nothing when the reply omits the BalanceResponse, since EmitDefaultValue false also lets
        ''' the service leave out a Nothing result.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public RecoveryLastOperationResult As LorvoZa.CHCServiceAccount.BalanceResponse
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TransferToWalletRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TransferToWallet", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.TransferToWalletRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class TransferToWalletRequestBody

        ''' <summary>
        ''' The transfer's details travel as one RequestTransferFund inside a Request element of
        ''' TransferToWallet.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceAccount.RequestTransferFund
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class TransferToWalletResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="TransferToWalletResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.TransferToWalletResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class TransferToWalletResponseBody

        ''' <summary>
        ''' The only answer TransferToWallet gives; False here comes both from an explicit False and
        ''' from a reply without the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public TransferToWalletResult As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class AuthorizeRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Authorize", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.AuthorizeRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class AuthorizeRequestBody

        ''' <summary>
        ''' The wire shows this CheckAuthorizationRequest as a Request element inside Authorize,
        ''' since the member name, not the type name, sets the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceAccount.CheckAuthorizationRequest
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class AuthorizeResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="AuthorizeResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.AuthorizeResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class AuthorizeResponseBody

        ''' <summary>
        ''' AuthorizeResult defaults to False, so a reply that says nothing about it reads the same
        ''' as a refusal.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public AuthorizeResult As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RemoveWaletRequest

        ''' <summary>
        ''' The element must stay RemoveWalet, spelled as the Action spells it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RemoveWalet", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.RemoveWaletRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class RemoveWaletRequestBody

        ''' <summary>
        ''' Sends a RequestDeleteWallet object; Nothing drops the Request element from RemoveWalet.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceAccount.RequestDeleteWallet
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RemoveWaletResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RemoveWaletResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.RemoveWaletResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class RemoveWaletResponseBody

        ''' <summary>
        ''' Boolean written even when False, and read as False when absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public RemoveWaletResult As Boolean
    End Class

    ''' <summary>
    ''' The same message as CHCService.ExistRequest, element name, namespace and field Order
    ''' included; only the .NET namespace and the address posted to differ.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ExistRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Exist", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.ExistRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ExistRequestBody

        ''' <summary>
        ''' Identity comes before AuthorizationToken by Order; sorted by name they would be
        ''' reversed.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Identity As String

        ''' <summary>
        ''' Not written when Nothing, so a missing token and an empty one reach the service
        ''' differently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public AuthorizationToken As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ExistResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ExistResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.ExistResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ExistResponseBody

        ''' <summary>
        ''' Written even when False; a reply without it leaves the default False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ExistResult As Boolean
    End Class

    ''' <summary>
    ''' The 1 only avoids a clash with the ChangePasswordRequest data class. On the wire the body
    ''' element is still ChangePassword.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ChangePasswordRequest1

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ChangePassword", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.ChangePasswordRequest1Body
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ChangePasswordRequest1Body

        ''' <summary>
        ''' The whole ChangePasswordRequest data object travels as a single Request child; left
        ''' Nothing, that child is not sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceAccount.ChangePasswordRequest
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ChangePasswordResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ChangePasswordResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.ChangePasswordResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ChangePasswordResponseBody

        ''' <summary>
        ''' False either when the service refuses or when the reply omits the element, since the
        ''' member is not required.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ChangePasswordResult As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetRecoveryAnswerRequest

        ''' <summary>
        ''' The service reads the parameters from the GetRecoveryAnswer element in namespace
        ''' LorvoZa.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecoveryAnswer", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.GetRecoveryAnswerRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetRecoveryAnswerResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetRecoveryAnswerResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.GetRecoveryAnswerResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetRecoveryAnswerResponseBody

        ''' <summary>
        ''' Nothing when the element is absent and an empty string when it is present but empty;
        ''' EmitDefaultValue false lets the service drop a Nothing answer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetRecoveryAnswerResult As String
    End Class

    ''' <summary>
    ''' Named with a 1 for the same reason as ChangePasswordRequest1: RecoveryPasswordRequest is the
    ''' data class carried in its body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecoveryPasswordRequest1

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecoveryPassword", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest1Body
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class RecoveryPasswordRequest1Body

        ''' <summary>
        ''' Left Nothing, the RecoveryPassword element goes out with no Request child.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RecoveryPasswordResponse

        ''' <summary>
        ''' Unlike the other replies, its body holds two members, read in Order from the
        ''' RecoveryPasswordResponse element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RecoveryPasswordResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.RecoveryPasswordResponseBody
    End Class

    ''' <summary>
    ''' Request is the ByRef argument sent back by the service, after the result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class RecoveryPasswordResponseBody

        ''' <summary>
        ''' Order 0 puts the Boolean before the returned Request; it is written even when False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public RecoveryPasswordResult As Boolean

        ''' <summary>
        ''' A separate object read from the reply, Nothing when the service does not send it back.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Request As LorvoZa.CHCServiceAccount.RecoveryPasswordRequest
    End Class

    ''' <summary>
    ''' GetLastDate takes the same two strings as CompleteTrascription, in the same Order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLastDateRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastDate", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.GetLastDateRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetLastDateRequestBody

        ''' <summary>
        ''' AuthorizationCode leads here as in CompleteTrascriptionRequestBody, not WalletAddress as
        ''' in GetPendingOperationsRequestBody.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public WalletAddress As String
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetLastDateResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetLastDateResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceAccount.GetLastDateResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetLastDateResponseBody

        ''' <summary>
        ''' A ResponseDateLast object, Nothing when the reply carries no GetLastDateResult element,
        ''' so a caller tests it before reading a date.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetLastDateResult As LorvoZa.CHCServiceAccount.ResponseDateLast
    End Class
End Namespace
