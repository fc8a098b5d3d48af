Option Strict On
Option Explicit On


Namespace CHCServiceCurrencies
    
    ''' <summary>
    ''' ConfigurationName ties this contract to endpoint entries under that exact name. The IsOnline
    ''' action string is identical to the one in the other service contracts, so which service
    ''' answers depends only on the endpoint address the client is configured with.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="LorvoZa", ConfigurationName:="CHCServiceCurrencies.CurrenciesSoap")>  _
    Public Interface CurrenciesSoap

        ''' <summary>
        ''' Each synchronous method and its Async twin share one Action, so WCF treats them as a
        ''' single operation. The Task version only changes how the caller waits for the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetAllCurrencies", ReplyAction:="*")>  _
        Function GetAllCurrencies(ByVal request As GetAllCurrenciesRequest) As GetAllCurrenciesResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetAllCurrencies", ReplyAction:="*")>  _
        Function GetAllCurrenciesAsync(ByVal request As GetAllCurrenciesRequest) As System.Threading.Tasks.Task(Of GetAllCurrenciesResponse)

        ''' <summary>
        ''' GetCurrencyValue has the same message-contract shape: a request wrapper holding a body,
        ''' and a response wrapper whose body holds one Currency.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetCurrencyValue", ReplyAction:="*")>  _
        Function GetCurrencyValue(ByVal request As GetCurrencyValueRequest) As GetCurrencyValueResponse

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/GetCurrencyValue", ReplyAction:="*")>  _
        Function GetCurrencyValueAsync(ByVal request As GetCurrencyValueRequest) As System.Threading.Tasks.Task(Of GetCurrencyValueResponse)

        ''' <summary>
        ''' IsOnline has no message contract, so the Boolean comes back in an element that WCF names
        ''' after the operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnline() As Boolean

        <System.ServiceModel.OperationContractAttribute(Action:="LorvoZa/IsOnline", ReplyAction:="*")>  _
        Function IsOnlineAsync() As System.Threading.Tasks.Task(Of Boolean)
    End Interface

    ''' <summary>
    ''' This is an unwrapped message contract. The Body member's Name, GetAllCurrencies, becomes the
    ''' element directly inside the SOAP body, in the LorvoZa namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetAllCurrenciesRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAllCurrencies", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As GetAllCurrenciesRequestBody
    End Class

    ''' <summary>
    ''' The response is unwrapped too. Its only body element is GetAllCurrenciesResponse, and the
    ''' currency array sits in that element's child.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetAllCurrenciesResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetAllCurrenciesResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As GetAllCurrenciesResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetAllCurrenciesResponseBody

        ''' <summary>
        ''' Because of EmitDefaultValue false, a reply that omits GetAllCurrenciesResult
        ''' deserializes to Nothing, not to an empty array. Callers must test for Nothing before
        ''' iterating or reading Length.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetAllCurrenciesResult As Currency()
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrencyValueRequest

        ''' <summary>
        ''' The body element name GetCurrencyValue matches the operation name, which the unwrapped
        ''' layout relies on to tell the server which operation is being called.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrencyValue", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As GetCurrencyValueRequestBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetCurrencyValueResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetCurrencyValueResponse", [Namespace]:="LorvoZa", Order:=0)>  _
        Public Body As GetCurrencyValueResponseBody
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="LorvoZa")>  _
    Public Class GetCurrencyValueResponseBody

        ''' <summary>
        ''' The same holds for a single currency. If the server omits GetCurrencyValueResult, the
        ''' field stays Nothing, and reading ShortName, Symbol or EquivalentCHCS through it throws a
        ''' NullReferenceException.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public GetCurrencyValueResult As Currency
    End Class
End Namespace
