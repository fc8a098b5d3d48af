Namespace CHCService
    
    ''' <summary>
    ''' Contract of the wallet service ("privatewallet"). Each operation has a blocking member and a
    ''' Task member with the same Action, so WCF treats the pair as one operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="LorvoZa", ConfigurationName:="CHCService.WalletSoap")>  _
    Public Interface WalletSoap

        ''' <summary>
        ''' The Action goes out as the SOAPAction header the service routes on, and ReplyAction "*"
        ''' sets no fixed action the reply must carry. A client of this contract asked for with no
        ''' wallet ID is built for the server found by SearchAndUseServerForNewPosition, and
        ''' SetWalletID then ties the new wallet's ID to that same server.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/CreateNew", ReplyAction:="*")>  _
        Function CreateNew(ByVal request As CHCService.CreateNewRequest) As CHCService.CreateNewResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/CreateNew", ReplyAction:="*")>  _
        Function CreateNewAsync(ByVal request As CHCService.CreateNewRequest) As System.Threading.Tasks.Task(Of CHCService.CreateNewResponse)

        ''' <summary>
        ''' The account contract has an Exist with this same Action and body layout; the calls stay
        ''' apart only because each client posts to its own address, which for a given wallet ID is
        ''' the wallet's server, trailing slashes trimmed, followed by /privatewallet.asmx or
        ''' /account.asmx.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/Exist", ReplyAction:="*")>  _
        Function Exist(ByVal request As CHCService.ExistRequest) As CHCService.ExistResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/Exist", ReplyAction:="*")>  _
        Function ExistAsync(ByVal request As CHCService.ExistRequest) As System.Threading.Tasks.Task(Of CHCService.ExistResponse)

        ''' <summary>
        ''' The service matches the Action text and the body element names, so these strings must
        ''' stay exactly as spelled here even if the .NET member itself is renamed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RoolbackCreation", ReplyAction:="*")>  _
        Function RoolbackCreation(ByVal request As CHCService.RoolbackCreationRequest) As CHCService.RoolbackCreationResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/RoolbackCreation", ReplyAction:="*")>  _
        Function RoolbackCreationAsync(ByVal request As CHCService.RoolbackCreationRequest) As System.Threading.Tasks.Task(Of CHCService.RoolbackCreationResponse)

        ''' <summary>
        ''' Takes and returns no message contract, so the Boolean is a plain operation result.
        ''' WebServiceEngines.ConnectService calls it on each client it has just built, and when it
        ''' answers False or throws, drops that client and reports its address to the DNS service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnline() As Boolean

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean)
    End Interface

    ''' <summary>
    ''' IsWrapped:=false leaves the body as the only child of the SOAP Body. Its element is
    ''' named after the operation, not after this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CreateNewRequest

        ''' <summary>
        ''' This name and the LorvoZa namespace make up the element placed directly under the SOAP
        ''' Body; changing either changes the element the service receives.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CreateNew", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As CHCService.CreateNewRequestBody
    End Class

    ''' <summary>
    ''' Being a data contract, its one member is written as a Request child inside the CreateNew
    ''' element, also in the LorvoZa namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class CreateNewRequestBody

        ''' <summary>
        ''' Left Nothing, the Request element is not written and the service receives an empty
        ''' CreateNew element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Request As CHCService.DataNewWalletParameter
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class CreateNewResponse

        ''' <summary>
        ''' The reply's body element is read under the name CreateNewResponse in the LorvoZa
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="CreateNewResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As CHCService.CreateNewResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ExistRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="Exist", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As CHCService.ExistRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ExistRequestBody

        ''' <summary>
        ''' Order keeps Identity ahead of AuthorizationToken; without it the serializer sorts
        ''' members by name, and AuthorizationToken would be written first.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Identity As String

        ''' <summary>
        ''' Like Identity, left out of the message when Nothing, though an empty string is still
        ''' sent as an empty element.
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
        Public Body As CHCService.ExistResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class ExistResponseBody

        ''' <summary>
        ''' ExistResult is written even when False, and no member is required, so a reply lacking
        ''' the element also reads as False; False alone does not tell the two cases apart.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public ExistResult As Boolean
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RoolbackCreationRequest

        ''' <summary>
        ''' The request element carries the operation name RoolbackCreation, spelled exactly as the
        ''' Action spells it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RoolbackCreation", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As CHCService.RoolbackCreationRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class RoolbackCreationResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RoolbackCreationResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As CHCService.RoolbackCreationResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class RoolbackCreationResponseBody

        ''' <summary>
        ''' Like ExistResult, this Boolean stays False when the reply holds no element for it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public RoolbackCreationResult As Boolean
    End Class
End Namespace
