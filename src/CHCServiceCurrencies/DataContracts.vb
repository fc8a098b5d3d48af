Option Strict On
Option Explicit On


Namespace CHCServiceCurrencies
    
    ''' <summary>
    ''' EquivalentCHCS is how many CHCS one unit of the currency is worth, so the rate from CHCS
    ''' is 1 / EquivalentCHCS.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Currency", [Namespace]:="LorvoZa")>  _
    Public Class Currency

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ShortName As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Symbol As String

        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public EquivalentCHCS As Decimal
    End Class
End Namespace
