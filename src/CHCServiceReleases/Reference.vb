Option Strict On
Option Explicit On


Namespace CHCServiceReleases
    
    ''' <summary>
    ''' ConfigurationName is the contract name a configured endpoint must carry for the
    ''' configuration-reading constructors. Namespace qualifies every action and body element of
    ''' this service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="LorvoZa", ConfigurationName:="CHCServiceReleases.ReleasesSoap")>  _
    Public Interface ReleasesSoap

        ''' <summary>
        ''' Action is the SOAP action the server matches the operation by. ReplyAction "*" accepts a
        ''' reply with any action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetReleases", ReplyAction:="*")>  _
        Function GetReleases(ByVal request As LorvoZa.CHCServiceReleases.GetReleasesRequest) As LorvoZa.CHCServiceReleases.GetReleasesResponse

        ''' <summary>
        ''' Shares the Action of GetReleases, so both forms reach one server operation. Failures
        ''' come out through the Task.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetReleases", ReplyAction:="*")>  _
        Function GetReleasesAsync(ByVal request As LorvoZa.CHCServiceReleases.GetReleasesRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceReleases.GetReleasesResponse)

        ''' <summary>
        ''' Has no message contract, so WCF wraps the call in an element named after the operation
        ''' and reads the Boolean from the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnline() As Boolean

        ''' <summary>
        ''' Same Action as IsOnline; the Task yields the Boolean once the reply arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean)
    End Interface

    ''' <summary>
    ''' Unwrapped, so the single Body member forms the whole SOAP body and names the operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetReleasesRequest

        ''' <summary>
        ''' Written as one GetReleases element in the contract namespace, holding the members of
        ''' GetReleasesRequestBody.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetReleases", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceReleases.GetReleasesRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetReleasesRequestBody

        ''' <summary>
        ''' The only request member. A code of Nothing is left out of the body, while an empty
        ''' string is still sent as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationCode As String
    End Class

    ''' <summary>
    ''' The reply mirrors the request: it is unwrapped and has a single body element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetReleasesResponse

        ''' <summary>
        ''' The reply's body element is expected under this name and namespace to be read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetReleasesResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As LorvoZa.CHCServiceReleases.GetReleasesResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetReleasesResponseBody

        ''' <summary>
        ''' If the reply has no result element, this stays Nothing, and the one-argument GetReleases
        ''' returns that Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetReleasesResult As LorvoZa.CHCServiceReleases.ResponseReleases
    End Class

    ''' <summary>
    ''' ReleaseMinimum is the oldest release the network still accepts, as "major.minor.build".
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseReleases", [Namespace]:="LorvoZa")>  _
    Public Class ResponseReleases

        ''' <summary>
        ''' If the reply lacks this element, ReleaseMinimum stays Nothing, so a caller comparing
        ''' versions meets either Nothing or text.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ReleaseMinimum As String
    End Class

    ''' <summary>
    ''' Proxy for the releases service, built like the other clients: the program passes the binding
    ''' and the address it got from the DNS service.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ReleasesSoapClient
        Inherits System.ServiceModel.ClientBase(Of LorvoZa.CHCServiceReleases.ReleasesSoap)
        Implements LorvoZa.CHCServiceReleases.ReleasesSoap

        ''' <summary>
        ''' Takes the endpoint for this contract from the application configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Picks the configured endpoint with this name.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Uses the named configured endpoint but replaces its address with this URI text.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration entry, because the binding and the address come from the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Implemented under a prefixed name, so on the class GetReleases is only the one-argument
        ''' form. The message-level call is reachable only through the ReleasesSoap interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceReleases_ReleasesSoap_GetReleases(ByVal request As LorvoZa.CHCServiceReleases.GetReleasesRequest) As LorvoZa.CHCServiceReleases.GetReleasesResponse Implements LorvoZa.CHCServiceReleases.ReleasesSoap.GetReleases
            ' Blocks until the reply or a fault arrives. ClientBase opens a client that was not
            ' opened yet on its first call.
            Return MyBase.Channel.GetReleases(request)
        End Function

        Public Function GetReleases(ByVal AuthorizationCode As String) As LorvoZa.CHCServiceReleases.ResponseReleases
            ' Each call builds a fresh request, so calls share no message state.
            Dim inValue As LorvoZa.CHCServiceReleases.GetReleasesRequest = New LorvoZa.CHCServiceReleases.GetReleasesRequest()
            inValue.Body = New LorvoZa.CHCServiceReleases.GetReleasesRequestBody()
            inValue.Body.AuthorizationCode = AuthorizationCode
            ' The cast to ReleasesSoap is how this method reaches the message-level
            ' implementation, which the class exposes only under its prefixed name.
            Dim retVal As LorvoZa.CHCServiceReleases.GetReleasesResponse = CType(Me,LorvoZa.CHCServiceReleases.ReleasesSoap).GetReleases(inValue)
            ' Unwraps the reply to its result. For example, a reply whose ReleaseMinimum is
            ' "1.2.3" returns a ResponseReleases holding "1.2.3".
            Return retVal.Body.GetReleasesResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function CHCServiceReleases_ReleasesSoap_GetReleasesAsync(ByVal request As LorvoZa.CHCServiceReleases.GetReleasesRequest) As System.Threading.Tasks.Task(Of LorvoZa.CHCServiceReleases.GetReleasesResponse) Implements LorvoZa.CHCServiceReleases.ReleasesSoap.GetReleasesAsync
            ' Starts the call without blocking. Network errors come out through the Task.
            Return MyBase.Channel.GetReleasesAsync(request)
        End Function

        ''' <summary>
        ''' An unreachable service raises a communication exception instead of returning False.
        ''' </summary>
        Public Function IsOnline() As Boolean Implements LorvoZa.CHCServiceReleases.ReleasesSoap.IsOnline
            ' Each call is a full round trip to the service, and no result is kept between calls.
            Return MyBase.Channel.IsOnline
        End Function

        Public Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean) Implements LorvoZa.CHCServiceReleases.ReleasesSoap.IsOnlineAsync
            ' The Task faults on an unreachable service where the synchronous call would throw.
            Return MyBase.Channel.IsOnlineAsync
        End Function
    End Class
End Namespace
