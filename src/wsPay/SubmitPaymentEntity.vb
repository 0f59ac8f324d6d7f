' Defines the data-contract types exchanged with a payment service. A request,
' SubmitPaymentEntity, nests a card-details object, TarjetaEntity, and a result,
' PaymentResultEntity, nests a ResultEntity plus two further response objects made of strings and
' flags. Every class follows the same pattern: a private backing field behind each DataMember
' property, and setters that store the new value and then raise PropertyChanged only when the new
' value is a different reference, or a different value for value types. Each class also has an
' ExtensionData slot that keeps unrecognised XML elements, so a received object can be serialized
' again without losing them. The serializer walks the nested properties to build or read the whole
' message graph.
Namespace wsPay
    
    ''' <summary>
    ''' Name and Namespace on DataContract fix the element name and XML namespace the serializer
    ''' writes and expects, so editing either string breaks matching with the other end even if
    ''' nothing else changes. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' Serializable also opts the private fields into formatter-based serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SubmitPaymentEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Payment.Entities"),  _
     System.SerializableAttribute()>  _
    Public Class SubmitPaymentEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements the serializer read but could not map to any member, so writing the
        ''' object out again reproduces them. NonSerialized keeps this field out of the formatter
        ''' path that Serializable enables. The data-contract path reaches it through the
        ''' ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter read a stream that lacks this field, leaving it at its
        ''' default instead of failing, and the same holds for each field marked this way below.
        ''' Under Serializable, the private field names such as UsernameField are the names the
        ''' formatter stores, so renaming a field changes that format.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsernameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private currencyField As String
        
        ''' <summary>
        ''' As a Decimal, monto defaults to 0 when the incoming message omits it, so a zero amount
        ''' and a missing one look the same to callers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private montoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private referenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tarjetaField As TarjetaEntity
        
        ''' <summary>
        ''' Browsable(false) hides this property from designer property grids. It is not a
        ''' DataMember, because the serializer handles it through IExtensibleDataObject rather than
        ''' as a message element.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' The setter raises no PropertyChanged, unlike the data properties, so watchers
                ' are not told when the serializer fills or a caller replaces the extension data.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order given, DataContractSerializer writes members in ordinal name order, and
        ''' uppercase letters sort before lowercase ones. The element order on the wire is therefore
        ''' Username, currency, monto, referencia, tarjeta, whatever order the properties are
        ''' declared in.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Username() As String
            Get
                Return Me.UsernameField
            End Get
            Set
                ' Change detection uses reference identity, not string content. Assigning a new
                ' String instance with the same text as the current one still raises
                ' PropertyChanged, while assigning the same instance, or Nothing when the field is
                ' already Nothing, raises nothing.
                If (Object.ReferenceEquals(Me.UsernameField, value) <> true) Then
                    ' The field is written before the event is raised so that handlers reading
                    ' Username inside their callback see the new value.
                    Me.UsernameField = value
                    Me.RaisePropertyChanged("Username")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                ' The serializer fills members through these setters when reading a message, but
                ' on a freshly created object no handler is attached yet, so those assignments
                ' notify nobody.
                If (Object.ReferenceEquals(Me.currencyField, value) <> true) Then
                    Me.currencyField = value
                    Me.RaisePropertyChanged("currency")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property monto() As Decimal
            Get
                Return Me.montoField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With monto at 1.0,
                ' assigning 1.00 counts as equal, so the field keeps 1.0 and no event fires; code
                ' that formats from the stored scale will still see one decimal place.
                If (Me.montoField.Equals(value) <> true) Then
                    Me.montoField = value
                    Me.RaisePropertyChanged("monto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.referenciaField, value) <> true) Then
                    Me.referenciaField = value
                    Me.RaisePropertyChanged("referencia")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the caller's object reference, so later changes made through that
        ''' reference show up in this request. Changing a property on the held TarjetaEntity raises
        ''' that object's PropertyChanged, not this one's, because only replacing the whole tarjeta
        ''' raises the event here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tarjeta() As TarjetaEntity
            Get
                Return Me.tarjetaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.tarjetaField, value) <> true) Then
                    Me.tarjetaField = value
                    Me.RaisePropertyChanged("tarjeta")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Implemented for INotifyPropertyChanged so binding code can watch these properties. The
        ''' event arguments carry only the property name, not the old or new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed. The
        ''' name passed must match the property name exactly for a binding to refresh the right
        ''' member, and Protected access lets a derived class raise the event for its own
        ''' properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the other classes here, every data member of this class is required. Deserializing a
    ''' message that lacks any of these elements fails with a SerializationException instead of
    ''' leaving a default value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TarjetaEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Payment.Entities"),  _
     System.SerializableAttribute()>  _
    Public Class TarjetaEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' These backing fields carry no OptionalField attribute, so formatter deserialization of a
        ''' stream that lacks one of them fails rather than leaving a default.
        ''' </summary>
        Private _CCSField As String
        
        Private _anioExpiracionField As Integer
        
        Private _conductoPagoField As Integer
        
        Private _cuentaField As String
        
        Private _idBancoField As String
        
        Private _idPlazoField As Integer
        
        Private _mesExpiracionField As Integer
        
        Private _titularField As String
        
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
        ''' IsRequired makes the serializer reject an incoming message that omits _CCS. On output
        ''' the element is still written when the value is Nothing, because EmitDefaultValue keeps
        ''' its default. In ordinal order "_CCS" sorts before "_anioExpiracion" since 'C' precedes
        ''' 'a', so the wire order is _CCS, _anioExpiracion, _conductoPago, _cuenta, _idBanco,
        ''' _idPlazo, _mesExpiracion, _titular.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _CCS() As String
            Get
                Return Me._CCSField
            End Get
            Set
                If (Object.ReferenceEquals(Me._CCSField, value) <> true) Then
                    Me._CCSField = value
                    Me.RaisePropertyChanged("_CCS")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' For an Integer the required check only ensures the element is present. A message
        ''' carrying 0 passes, and no range is placed on the value here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _anioExpiracion() As Integer
            Get
                Return Me._anioExpiracionField
            End Get
            Set
                ' Integer.Equals compares values, so assigning the current number again raises no
                ' event.
                If (Me._anioExpiracionField.Equals(value) <> true) Then
                    Me._anioExpiracionField = value
                    Me.RaisePropertyChanged("_anioExpiracion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted; the class does not check this value against other members such
        ''' as _idPlazo.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _conductoPago() As Integer
            Get
                Return Me._conductoPagoField
            End Get
            Set
                If (Me._conductoPagoField.Equals(value) <> true) Then
                    Me._conductoPagoField = value
                    Me.RaisePropertyChanged("_conductoPago")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a String, so leading zeros and whatever separators the caller supplies are sent
        ''' exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _cuenta() As String
            Get
                Return Me._cuentaField
            End Get
            Set
                If (Object.ReferenceEquals(Me._cuentaField, value) <> true) Then
                    Me._cuentaField = value
                    Me.RaisePropertyChanged("_cuenta")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other String members, this can be Nothing on the .NET side even though the
        ''' member is required; IsRequired concerns the element's presence in a message, not the
        ''' value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _idBanco() As String
            Get
                Return Me._idBancoField
            End Get
            Set
                If (Object.ReferenceEquals(Me._idBancoField, value) <> true) Then
                    Me._idBancoField = value
                    Me.RaisePropertyChanged("_idBanco")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of the other members; setting it raises PropertyChanged for
        ''' _idPlazo only.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _idPlazo() As Integer
            Get
                Return Me._idPlazoField
            End Get
            Set
                If (Me._idPlazoField.Equals(value) <> true) Then
                    Me._idPlazoField = value
                    Me.RaisePropertyChanged("_idPlazo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No range is enforced: any Integer, 0 or 13 included, is stored and raises
        ''' PropertyChanged when it differs from the current value. Nothing here checks it together
        ''' with _anioExpiracion.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _mesExpiracion() As Integer
            Get
                Return Me._mesExpiracionField
            End Get
            Set
                If (Me._mesExpiracionField.Equals(value) <> true) Then
                    Me._mesExpiracionField = value
                    Me.RaisePropertyChanged("_mesExpiracion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Change detection is by reference, as with the other String members, so equal text in a
        ''' new instance still raises the event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property _titular() As String
            Get
                Return Me._titularField
            End Get
            Set
                If (Object.ReferenceEquals(Me._titularField, value) <> true) Then
                    Me._titularField = value
                    Me.RaisePropertyChanged("_titular")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per changed property, so setting all eight members with new values produces
        ''' eight separate notifications.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The string passed in each setter carries the leading underscore, matching the property
        ''' names as declared.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every member here is optional, so any nested object may be Nothing and cod_forma_pago may be
    ''' 0 when its element is absent. Callers need to check each nested object before reading
    ''' through it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaymentResultEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Payment.Entities"),  _
     System.SerializableAttribute()>  _
    Public Class PaymentResultEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private amexTransactionResponseField As AmexTransactionResponseEntity
        
        ''' <summary>
        ''' As an Integer, cod_forma_pago defaults to 0 when the message omits it, so 0 cannot be
        ''' told apart from a missing value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cod_forma_pagoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private resultField As ResultEntity
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private santanderPaymentResultField As SantanderPaymentResultEntity
        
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
        ''' Setting this property replaces the whole nested object, and the event is raised only for
        ''' that replacement, not for changes later made inside the nested object.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property amexTransactionResponse() As AmexTransactionResponseEntity
            Get
                Return Me.amexTransactionResponseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.amexTransactionResponseField, value) <> true) Then
                    Me.amexTransactionResponseField = value
                    Me.RaisePropertyChanged("amexTransactionResponse")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter compares with Integer.Equals, so assigning the current code again raises no
        ''' event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property cod_forma_pago() As Integer
            Get
                Return Me.cod_forma_pagoField
            End Get
            Set
                If (Me.cod_forma_pagoField.Equals(value) <> true) Then
                    Me.cod_forma_pagoField = value
                    Me.RaisePropertyChanged("cod_forma_pago")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ResultEntity is not defined in this file; this class only holds a reference to it and
        ''' passes it through serialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property result() As ResultEntity
            Get
                Return Me.resultField
            End Get
            Set
                If (Object.ReferenceEquals(Me.resultField, value) <> true) Then
                    Me.resultField = value
                    Me.RaisePropertyChanged("result")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other nested members, the value may be Nothing when the response did not
        ''' include it, and the setter stores the given reference without copying it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property santanderPaymentResult() As SantanderPaymentResultEntity
            Get
                Return Me.santanderPaymentResultField
            End Get
            Set
                If (Object.ReferenceEquals(Me.santanderPaymentResultField, value) <> true) Then
                    Me.santanderPaymentResultField = value
                    Me.RaisePropertyChanged("santanderPaymentResult")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only assignments to the four data properties raise this event; assigning ExtensionData
        ''' does not.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a transaction response made of strings plus a Success flag. Codes such as
    ''' ResponseCode and CscResultCode are kept as text, so any comparison against them is a string
    ''' comparison and no numeric parsing happens here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AmexTransactionResponseEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Payment.Entities"),  _
     System.SerializableAttribute()>  _
    Public Class AmexTransactionResponseEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AcqResponseCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthorizeIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BatchNoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CardTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CscResultCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CscResultCodeDescField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErrorMessageField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReceiptNoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseCodeDescField As String
        
        ''' <summary>
        ''' Defaults to False, so a response that omits the Success element reads as unsuccessful
        ''' rather than as unknown.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SuccessField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TransactionNoField As String
        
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
        ''' In ordinal order a shorter name sorts before a longer one that begins with it, so
        ''' CscResultCode precedes CscResultCodeDesc. The wire order therefore matches the
        ''' declaration order here: AcqResponseCode through TransactionNo.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AcqResponseCode() As String
            Get
                Return Me.AcqResponseCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AcqResponseCodeField, value) <> true) Then
                    Me.AcqResponseCodeField = value
                    Me.RaisePropertyChanged("AcqResponseCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthorizeID() As String
            Get
                Return Me.AuthorizeIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthorizeIDField, value) <> true) Then
                    Me.AuthorizeIDField = value
                    Me.RaisePropertyChanged("AuthorizeID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BatchNo() As String
            Get
                Return Me.BatchNoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BatchNoField, value) <> true) Then
                    Me.BatchNoField = value
                    Me.RaisePropertyChanged("BatchNo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CardType() As String
            Get
                Return Me.CardTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CardTypeField, value) <> true) Then
                    Me.CardTypeField = value
                    Me.RaisePropertyChanged("CardType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CscResultCode() As String
            Get
                Return Me.CscResultCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CscResultCodeField, value) <> true) Then
                    Me.CscResultCodeField = value
                    Me.RaisePropertyChanged("CscResultCode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Held separately from CscResultCode; setting one does not update the other, so the two
        ''' can disagree if a caller changes only one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CscResultCodeDesc() As String
            Get
                Return Me.CscResultCodeDescField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CscResultCodeDescField, value) <> true) Then
                    Me.CscResultCodeDescField = value
                    Me.RaisePropertyChanged("CscResultCodeDesc")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' May be Nothing even when Success is False, since each member is filled only if its
        ''' element is present in the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ErrorMessage() As String
            Get
                Return Me.ErrorMessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErrorMessageField, value) <> true) Then
                    Me.ErrorMessageField = value
                    Me.RaisePropertyChanged("ErrorMessage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ReceiptNo() As String
            Get
                Return Me.ReceiptNoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReceiptNoField, value) <> true) Then
                    Me.ReceiptNoField = value
                    Me.RaisePropertyChanged("ReceiptNo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with ResponseCodeDesc in the same way as the CSC fields, and each raises its own
        ''' notification.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseCode() As String
            Get
                Return Me.ResponseCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResponseCodeField, value) <> true) Then
                    Me.ResponseCodeField = value
                    Me.RaisePropertyChanged("ResponseCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseCodeDesc() As String
            Get
                Return Me.ResponseCodeDescField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResponseCodeDescField, value) <> true) Then
                    Me.ResponseCodeDescField = value
                    Me.RaisePropertyChanged("ResponseCodeDesc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Success() As Boolean
            Get
                Return Me.SuccessField
            End Get
            Set
                ' Boolean.Equals compares values, so assigning False when the flag is already
                ' False raises no event.
                If (Me.SuccessField.Equals(value) <> true) Then
                    Me.SuccessField = value
                    Me.RaisePropertyChanged("Success")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Compared by reference in the setter, like every String member of this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TransactionNo() As String
            Get
                Return Me.TransactionNoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TransactionNoField, value) <> true) Then
                    Me.TransactionNoField = value
                    Me.RaisePropertyChanged("TransactionNo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' All members are strings except approved. Here amount is text, unlike the Decimal monto on
    ''' the request, so any arithmetic on it needs explicit parsing by the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SantanderPaymentResultEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Payment.Entities"),  _
     System.SerializableAttribute()>  _
    Public Class SantanderPaymentResultEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private amountField As String
        
        ''' <summary>
        ''' Defaults to False, so an omitted approved element reads as not approved.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private approvedField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private authField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cc_nameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cc_numberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cc_typeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private foliocpagosField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private friendly_responseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private referenceField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private timeField As String
        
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
        ''' Ordinal ordering puts the members on the wire as amount, approved, auth, cc_name,
        ''' cc_number, cc_type, date, foliocpagos, friendly_response, reference, time. That order
        ''' matches the declaration order here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property amount() As String
            Get
                Return Me.amountField
            End Get
            Set
                If (Object.ReferenceEquals(Me.amountField, value) <> true) Then
                    Me.amountField = value
                    Me.RaisePropertyChanged("amount")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property approved() As Boolean
            Get
                Return Me.approvedField
            End Get
            Set
                ' Boolean.Equals compares values, so only an actual flip between True and False
                ' raises the event.
                If (Me.approvedField.Equals(value) <> true) Then
                    Me.approvedField = value
                    Me.RaisePropertyChanged("approved")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property auth() As String
            Get
                Return Me.authField
            End Get
            Set
                If (Object.ReferenceEquals(Me.authField, value) <> true) Then
                    Me.authField = value
                    Me.RaisePropertyChanged("auth")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property cc_name() As String
            Get
                Return Me.cc_nameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.cc_nameField, value) <> true) Then
                    Me.cc_nameField = value
                    Me.RaisePropertyChanged("cc_name")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as text exactly as received, with no formatting or checks applied by this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property cc_number() As String
            Get
                Return Me.cc_numberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.cc_numberField, value) <> true) Then
                    Me.cc_numberField = value
                    Me.RaisePropertyChanged("cc_number")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property cc_type() As String
            Get
                Return Me.cc_typeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.cc_typeField, value) <> true) Then
                    Me.cc_typeField = value
                    Me.RaisePropertyChanged("cc_type")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets around date are needed because Date is a Visual Basic keyword, and they are
        ''' not part of the name. Both the wire element and the string passed to
        ''' RaisePropertyChanged are plain date.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property [date]() As String
            Get
                Return Me.dateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.dateField, value) <> true) Then
                    Me.dateField = value
                    Me.RaisePropertyChanged("date")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like each String member, this is left Nothing when the element is absent from the
        ''' response.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property foliocpagos() As String
            Get
                Return Me.foliocpagosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.foliocpagosField, value) <> true) Then
                    Me.foliocpagosField = value
                    Me.RaisePropertyChanged("foliocpagos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property friendly_response() As String
            Get
                Return Me.friendly_responseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.friendly_responseField, value) <> true) Then
                    Me.friendly_responseField = value
                    Me.RaisePropertyChanged("friendly_response")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the string reference it is given, and change detection uses reference
        ''' identity, as with the other text members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property reference() As String
            Get
                Return Me.referenceField
            End Get
            Set
                If (Object.ReferenceEquals(Me.referenceField, value) <> true) Then
                    Me.referenceField = value
                    Me.RaisePropertyChanged("reference")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a separate String from date, and this class does not combine or parse the two.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property time() As String
            Get
                Return Me.timeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.timeField, value) <> true) Then
                    Me.timeField = value
                    Me.RaisePropertyChanged("time")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised for each of the eleven data properties when its value changes; ExtensionData
        ''' assignments raise nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical to the helper in the other classes; each class declares its own copy because
        ''' none inherits from another.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
