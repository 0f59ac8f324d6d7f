' Declares two WCF data contracts read and written by DataContractSerializer: UserSettingsEntity
' and ResultEntity. UserSettingsEntity is a value type with six strings and two flags, and
' ResultEntity is a class of four strings and an integer. Both keep unrecognized incoming elements
' in ExtensionData so they survive a round trip. Both raise PropertyChanged only when a setter
' sees a difference, comparing strings by reference and Boolean or Integer values by value. Every
' member of UserSettingsEntity is required on the wire, while every member of ResultEntity is
' optional. The contract names and namespaces in the attributes must match the remote side's for
' elements to map onto these members.
Option Strict On
Option Explicit On


Namespace wsPay
    
    <System.Runtime.Serialization.DataContractAttribute(Name:="UserSettingsEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Pay"& _ 
        "ment"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Structure UserSettingsEntity
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements the serializer received but has no member for, so a value that is read
        ''' and sent back keeps them. NonSerialized keeps this field out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' No DataMember sets an Order, so DataContractSerializer writes members in ordinal
        ''' alphabetical order: banks, banks_msi, banksplazo_msi, conducPago, conduits,
        ''' enforceFirstPayment, ixeAgent, username. This matches the declaration order because '_'
        ''' sorts before 'p' and 'c' before 'i'. Renaming a member can move it.
        ''' </summary>
        Private banksField As String
        
        Private banks_msiField As String
        
        Private banksplazo_msiField As String
        
        Private conducPagoField As String
        
        Private conduitsField As String
        
        ''' <summary>
        ''' Boolean fields start as False. Because the contract marks them required, they are always
        ''' written, so a value built with New sends False for both flags.
        ''' </summary>
        Private enforceFirstPaymentField As Boolean
        
        Private ixeAgentField As Boolean
        
        Private usernameField As String
        
        ''' <summary>
        ''' Not a data member, and its setter raises no event. The serializer assigns it directly.
        ''' </summary>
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
        ''' Because of IsRequired, deserialization throws when the incoming message lacks this
        ''' element. On output the element is written even when the string is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property banks() As String
            Get
                Return Me.banksField
            End Get
            Set
                ' ReferenceEquals compares instances, not text. Assigning Nothing over Nothing
                ' raises nothing, but a different String object with the same characters still
                ' replaces the field and raises the event.
                If (Object.ReferenceEquals(Me.banksField, value) <> true) Then
                    Me.banksField = value
                    Me.RaisePropertyChanged("banks")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property banks_msi() As String
            Get
                Return Me.banks_msiField
            End Get
            Set
                If (Object.ReferenceEquals(Me.banks_msiField, value) <> true) Then
                    Me.banks_msiField = value
                    Me.RaisePropertyChanged("banks_msi")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property banksplazo_msi() As String
            Get
                Return Me.banksplazo_msiField
            End Get
            Set
                If (Object.ReferenceEquals(Me.banksplazo_msiField, value) <> true) Then
                    Me.banksplazo_msiField = value
                    Me.RaisePropertyChanged("banksplazo_msi")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property conducPago() As String
            Get
                Return Me.conducPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.conducPagoField, value) <> true) Then
                    Me.conducPagoField = value
                    Me.RaisePropertyChanged("conducPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property conduits() As String
            Get
                Return Me.conduitsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.conduitsField, value) <> true) Then
                    Me.conduitsField = value
                    Me.RaisePropertyChanged("conduits")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property enforceFirstPayment() As Boolean
            Get
                Return Me.enforceFirstPaymentField
            End Get
            Set
                ' Booleans compare by value, so setting True when the field is already True
                ' changes nothing and raises no event.
                If (Me.enforceFirstPaymentField.Equals(value) <> true) Then
                    Me.enforceFirstPaymentField = value
                    Me.RaisePropertyChanged("enforceFirstPayment")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ixeAgent() As Boolean
            Get
                Return Me.ixeAgentField
            End Get
            Set
                If (Me.ixeAgentField.Equals(value) <> true) Then
                    Me.ixeAgentField = value
                    Me.RaisePropertyChanged("ixeAgent")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                ' Follows the same reference rule: clearing username to Nothing raises the event
                ' once, and clearing it again does not.
                If (Object.ReferenceEquals(Me.usernameField, value) <> true) Then
                    Me.usernameField = value
                    Me.RaisePropertyChanged("username")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' UserSettingsEntity is a Structure, so assigning it to another variable copies its fields
        ''' and its current handler list. Property changes and later subscriptions on one copy do
        ''' not reach the other.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Public here, unlike ResultEntity's Protected version, so outside code can raise a notice
        ''' for any name. The local snapshot prevents a null reference if the last handler is
        ''' removed between the test and the call.
        ''' </summary>
        Public Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Structure
    
    <System.Runtime.Serialization.DataContractAttribute(Name:="ResultEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Paym"& _ 
        "ent.Entities"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ResultEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Serves the same round-trip purpose as in UserSettingsEntity: unknown elements from a
        ''' received result are kept here.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of data that lacks this field succeed, leaving
        ''' the field at its default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        ''' <summary>
        ''' An absent ResultType deserializes as 0, which cannot be told apart from a 0 that was
        ''' actually sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultTypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VoucherField As String
        
        ''' <summary>
        ''' Its setter raises no PropertyChanged. Assigning Nothing discards any retained unknown
        ''' elements, so they are not written on the next serialization.
        ''' </summary>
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
        ''' Without IsRequired, a missing element is accepted and leaves the property at Nothing.
        ''' Members are written in the alphabetical order Description, ID, Name, ResultType,
        ''' Voucher, which matches the declarations.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                ' A reference comparison, so the same text in a new String instance still counts
                ' as a change and notifies.
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID() As String
            Get
                Return Me.IDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDField, value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResultType() As Integer
            Get
                Return Me.ResultTypeField
            End Get
            Set
                ' A value comparison on Integer. Assigning 5 when 5 is stored does nothing, while
                ' assigning 6 stores it and raises "ResultType".
                If (Me.ResultTypeField.Equals(value) <> true) Then
                    Me.ResultTypeField = value
                    Me.RaisePropertyChanged("ResultType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Voucher() As String
            Get
                Return Me.VoucherField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VoucherField, value) <> true) Then
                    Me.VoucherField = value
                    Me.RaisePropertyChanged("Voucher")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ResultEntity is a class, so every holder of a reference shares one set of fields and one
        ''' handler list.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this type and derived types can raise the event. The local copy of
        ''' the handler list keeps a concurrent unsubscribe from causing a null reference.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
