' Defines the data contract for one pending operation exchanged with the account service. Each
' property setter stores its value and raises PropertyChanged only when the value actually
' changes, so a bound UI refreshes only on real edits. The contract attributes control the XML
' form: required members must be present when reading, and optional strings left as Nothing are
' left out when writing. Members the contract does not know are kept in ExtensionData, so they
' survive a read-then-write round trip.
Namespace CHCServiceAccount
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PendingOperation", [Namespace]:="LorvoZa")>  _
    Public Class PendingOperation
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds unknown contract members for round-tripping; marked NonSerialized so binary
        ''' serialization of the [Serializable] class skips it.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream that lacks this field. It then
        ''' stays Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OperationIDField As String
        
        ''' <summary>
        ''' Not OptionalField: the Type, Mode, Date and RequireUserAction fields must be present in
        ''' a binary stream, matching their IsRequired contract members.
        ''' </summary>
        Private TypeField As EnumOperationType
        
        Private ModeField As EnumOperationMode
        
        Private DateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AmountField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersusOtherField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DetailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RelativeNoteField As String
        
        Private RequireUserActionField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StoreAuthenticityCodeField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no Order, like Type, so the data contract serializer writes these two first, in
        ''' alphabetical order, before the members numbered 2 to 9. EmitDefaultValue false omits the
        ''' element when the value is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property OperationID() As String
            Get
                Return Me.OperationIDField
            End Get
            Set
                ' Strings are compared by reference. Assigning a different instance with the same
                ' text still stores it and raises the event.
                If (Object.ReferenceEquals(Me.OperationIDField, value) <> true) Then
                    Me.OperationIDField = value
                    Me.RaisePropertyChanged("OperationID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes deserialization fail when the element is missing. It is always written,
        ''' even when it holds the enum's default value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property [Type]() As EnumOperationType
            Get
                Return Me.TypeField
            End Get
            Set
                ' Value types use Equals, so setting the same enum value again raises no event.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property Mode() As EnumOperationMode
            Get
                Return Me.ModeField
            End Get
            Set
                If (Me.ModeField.Equals(value) <> true) Then
                    Me.ModeField = value
                    Me.RaisePropertyChanged("Mode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Compared with Date.Equals, which compares only the ticks, so two equal instants with
        ''' different Kind count as unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property [Date]() As Date
            Get
                Return Me.DateField
            End Get
            Set
                If (Me.DateField.Equals(value) <> true) Then
                    Me.DateField = value
                    Me.RaisePropertyChanged("Date")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The amount is carried as text and is never parsed here. Any numeric format is the
        ''' caller's concern.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property Amount() As String
            Get
                Return Me.AmountField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AmountField, value) <> true) Then
                    Me.AmountField = value
                    Me.RaisePropertyChanged("Amount")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property VersusOther() As String
            Get
                Return Me.VersusOtherField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VersusOtherField, value) <> true) Then
                    Me.VersusOtherField = value
                    Me.RaisePropertyChanged("VersusOther")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property Detail() As String
            Get
                Return Me.DetailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DetailField, value) <> true) Then
                    Me.DetailField = value
                    Me.RaisePropertyChanged("Detail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Property RelativeNote() As String
            Get
                Return Me.RelativeNoteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RelativeNoteField, value) <> true) Then
                    Me.RelativeNoteField = value
                    Me.RaisePropertyChanged("RelativeNote")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required Boolean: False is still written, unlike the optional strings.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=8)>  _
        Public Property RequireUserAction() As Boolean
            Get
                Return Me.RequireUserActionField
            End Get
            Set
                If (Me.RequireUserActionField.Equals(value) <> true) Then
                    Me.RequireUserActionField = value
                    Me.RaisePropertyChanged("RequireUserAction")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Last in contract order (9). It is omitted from the output when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public Property StoreAuthenticityCode() As String
            Get
                Return Me.StoreAuthenticityCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StoreAuthenticityCodeField, value) <> true) Then
                    Me.StoreAuthenticityCodeField = value
                    Me.RaisePropertyChanged("StoreAuthenticityCode")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Used by every setter after the field is updated, so handlers reading the property see
        ''' the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
