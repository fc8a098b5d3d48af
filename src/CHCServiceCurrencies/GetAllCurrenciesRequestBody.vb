' Defines the serializable body of a request for all currencies, carrying only an authorization
' token set through the constructor or the public field.
Option Strict On
Option Explicit On


Namespace CHCServiceCurrencies
    
    ''' <summary>
    ''' Body of the currency-list request, serialized under the LorvoZa data contract namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="LorvoZa")>  _
    Public Class GetAllCurrenciesRequestBody
        
        ''' <summary>
        ''' Because EmitDefaultValue is false, a token left as Nothing is omitted from the
        ''' serialized body instead of being written as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public AuthorizationToken As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal AuthorizationToken As String)
            MyBase.New
            ' Me is required here because the parameter has the same name as the field.
            Me.AuthorizationToken = AuthorizationToken
        End Sub
    End Class
    
End Namespace
