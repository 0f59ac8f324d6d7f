' Holds the client-side contracts and proxy for a remote payment service reached through WCF. Two
' data-contract classes carry card-analysis and validation results back from the service and
' notify listeners whenever a property setter stores a new value. Two message-contract classes
' define the wrapped request and response bodies of the card-validation operation. PaymentClient
' hands each call to the channel that ClientBase builds for the IPayment contract; its one
' convenience overload builds a request object, sends it through the interface and unpacks the
' response.
Namespace wsPay
    
    ''' <summary>
    ''' The DataContract name and namespace fix the element names this type maps to in messages, so
    ''' renaming the class keeps the message format, but editing these attribute values stops it
    ''' matching what the service sends; Serializable additionally permits formatter-based
    ''' serialization of the same fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AnalizaTarjetaEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Payment.Entities"),  _
     System.Serializable()>  _
    Public Class AnalizaTarjetaEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps formatter-based serialization away from this field, while
        ''' data-contract serialization fills it through ExtensionData, so elements the service
        ''' sends that this class does not declare survive a receive-and-resend round trip.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter deserialization accept a stream that lacks this field,
        ''' leaving it at its default of 0 instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private errorField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private error_MessageField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tarjetaField As TarjetaEntity
        
        ''' <summary>
        ''' Hidden from property grids; it is plumbing for the serializer, not data for callers to
        ''' edit.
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
        ''' The brackets escape the VB keyword Error; the data member and the change notification
        ''' both keep the plain name "error".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property [error]() As Integer
            Get
                Return Me.errorField
            End Get
            Set
                ' Value comparison: assigning 5 over 5 stores nothing and raises no event, while 5
                ' over 0 stores it and raises "error".
                If (Me.errorField.Equals(value) <> true) Then
                    Me.errorField = value
                    Me.RaisePropertyChanged("error")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property error_Message() As String
            Get
                Return Me.error_MessageField
            End Get
            Set
                ' Strings are compared by reference, not by text, so assigning a different
                ' instance with the same characters still stores it and raises the event; only the
                ' same instance, or Nothing over Nothing, is skipped.
                If (Object.ReferenceEquals(Me.error_MessageField, value) <> true) Then
                    Me.error_MessageField = value
                    Me.RaisePropertyChanged("error_Message")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property tarjeta() As TarjetaEntity
            Get
                Return Me.tarjetaField
            End Get
            Set
                ' Same reference rule as error_Message: replacing the card object with an equal
                ' but distinct instance still raises "tarjeta".
                If (Object.ReferenceEquals(Me.tarjetaField, value) <> true) Then
                    Me.tarjetaField = value
                    Me.RaisePropertyChanged("tarjeta")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters may call this
        ''' unconditionally; the string must match the property name exactly or bindings listening
        ''' for that property will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same pattern as AnalizaTarjetaEntity, holding the result returned by
    ''' ValidacionesBasicasTarjeta and ValidaCargoRecurrente below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ValidaResultEntity", [Namespace]:="http://schemas.datacontract.org/2004/07/LANVORA.Business.Payment.Entities"),  _
     System.Serializable()>  _
    Public Class ValidaResultEntity
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from formatter serialization for the same reason as in AnalizaTarjetaEntity.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private errorCodeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private errorDescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isValidField As Boolean
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property errorCode() As Integer
            Get
                Return Me.errorCodeField
            End Get
            Set
                ' A fresh instance starts at 0, so assigning 0 raises no notification.
                If (Me.errorCodeField.Equals(value) <> true) Then
                    Me.errorCodeField = value
                    Me.RaisePropertyChanged("errorCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property errorDescription() As String
            Get
                Return Me.errorDescriptionField
            End Get
            Set
                ' Reference comparison again: an equal but separate string still counts as a
                ' change.
                If (Object.ReferenceEquals(Me.errorDescriptionField, value) <> true) Then
                    Me.errorDescriptionField = value
                    Me.RaisePropertyChanged("errorDescription")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isValid() As Boolean
            Get
                Return Me.isValidField
            End Get
            Set
                ' The field defaults to False, so setting isValid to False on a new instance
                ' stores nothing and raises no event.
                If (Me.isValidField.Equals(value) <> true) Then
                    Me.isValidField = value
                    Me.RaisePropertyChanged("isValid")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped puts the five members inside one element named Validar_Tarjeta, and Order fixes
    ''' their sequence 0 through 4; the field names become element names, so renaming a field such
    ''' as condiut or reordering members changes the message the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Validar_Tarjeta", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Validar_TarjetaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public condiut As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public bankId As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=2)>  _
        Public account As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=3)>  _
        Public expirationYear As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=4)>  _
        Public expirationMonth As Integer
        
        ''' <summary>
        ''' Used by the convenience Validar_Tarjeta overload, which then fills the five fields one
        ''' at a time.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets all five body members in one call, in the same order as their Order values.
        ''' </summary>
        Public Sub New(ByVal condiut As Integer, ByVal bankId As String, ByVal account As String, ByVal expirationYear As Integer, ByVal expirationMonth As Integer)
            MyBase.New
            Me.condiut = condiut
            Me.bankId = bankId
            Me.account = account
            Me.expirationYear = expirationYear
            Me.expirationMonth = expirationMonth
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply body holds a Boolean result at order 0 and an error text at order 1, both unpacked
    ''' by the convenience overload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Validar_TarjetaResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Validar_TarjetaResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public Validar_TarjetaResult As Boolean
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=1)>  _
        Public errorResult As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Validar_TarjetaResult As Boolean, ByVal errorResult As String)
            MyBase.New
            Me.Validar_TarjetaResult = Validar_TarjetaResult
            Me.errorResult = errorResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Each method delegates to MyBase.Channel, the proxy ClientBase creates for IPayment, so
    ''' service faults and communication errors surface from these calls as exceptions, unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class PaymentClient
        Inherits System.ServiceModel.ClientBase(Of Lanvora.wsPay.IPayment)
        Implements Lanvora.wsPay.IPayment
        
        ''' <summary>
        ''' ClientBase reads the IPayment endpoint from the application configuration and throws if
        ''' none, or more than one unnamed one, is found.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Supplies binding and address in code, bypassing the configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Marked Advanced to hide it from IntelliSense by default; it is the interface
        ''' implementation that the convenience overload reaches through its cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function Validar_Tarjeta(ByVal request As Lanvora.wsPay.Validar_TarjetaRequest) As Lanvora.wsPay.Validar_TarjetaResponse Implements Lanvora.wsPay.IPayment.Validar_Tarjeta
            Return MyBase.Channel.Validar_Tarjeta(request)
        End Function
        
        ''' <summary>
        ''' Packs the five arguments into a Validar_TarjetaRequest, sends it, copies the reply's
        ''' error text into errorResult and returns the Boolean; for example, a reply of True with
        ''' text "x" returns True and leaves errorResult as "x", while a call that throws leaves
        ''' errorResult at whatever the caller passed in.
        ''' </summary>
        Public Function Validar_Tarjeta(ByVal condiut As Integer, ByVal bankId As String, ByVal account As String, ByVal expirationYear As Integer, ByVal expirationMonth As Integer, ByRef errorResult As String) As Boolean
            Dim inValue As Lanvora.wsPay.Validar_TarjetaRequest = New Lanvora.wsPay.Validar_TarjetaRequest()
            inValue.condiut = condiut
            inValue.bankId = bankId
            inValue.account = account
            inValue.expirationYear = expirationYear
            inValue.expirationMonth = expirationMonth
            ' The cast to IPayment selects the single-parameter request overload, since both
            ' overloads share a name but only that one implements the interface member.
            Dim retVal As Lanvora.wsPay.Validar_TarjetaResponse = CType(Me,Lanvora.wsPay.IPayment).Validar_Tarjeta(inValue)
            ' Assigned before returning, so the caller always sees the service's text, which may
            ' be Nothing.
            errorResult = retVal.errorResult
            Return retVal.Validar_TarjetaResult
        End Function
        
        ''' <summary>
        ''' Returns the channel's task directly; there is no convenience form here, so async callers
        ''' unpack Validar_TarjetaResponse themselves.
        ''' </summary>
        Public Function Validar_TarjetaAsync(ByVal request As Lanvora.wsPay.Validar_TarjetaRequest) As System.Threading.Tasks.Task(Of Lanvora.wsPay.Validar_TarjetaResponse) Implements Lanvora.wsPay.IPayment.Validar_TarjetaAsync
            Return MyBase.Channel.Validar_TarjetaAsync(request)
        End Function
        
        ''' <summary>
        ''' Forwards the three arguments unchanged and returns the service's settings object as
        ''' received.
        ''' </summary>
        Public Function Obtener_Parametros(ByVal usuario As String, ByVal conducPago As String, ByVal PrimerPago As Boolean) As Lanvora.wsPay.UserSettingsEntity Implements Lanvora.wsPay.IPayment.Obtener_Parametros
            Return MyBase.Channel.Obtener_Parametros(usuario, conducPago, PrimerPago)
        End Function
        
        Public Function Obtener_ParametrosAsync(ByVal usuario As String, ByVal conducPago As String, ByVal PrimerPago As Boolean) As System.Threading.Tasks.Task(Of Lanvora.wsPay.UserSettingsEntity) Implements Lanvora.wsPay.IPayment.Obtener_ParametrosAsync
            Return MyBase.Channel.Obtener_ParametrosAsync(usuario, conducPago, PrimerPago)
        End Function
        
        ''' <summary>
        ''' The nine arguments are forwarded positionally, so their order must stay identical to the
        ''' IPayment declaration; card number and security code pass through with no transformation
        ''' in the proxy.
        ''' </summary>
        Public Function pagar(ByVal currency As String, ByVal tipoTarjeta As Integer, ByVal nombreTitular As String, ByVal numeroTarjeta As String, ByVal mes As Integer, ByVal año As Integer, ByVal codigoSeguridad As String, ByVal monto As Double, ByVal referencia As String) As Lanvora.wsPay.ResultEntity Implements Lanvora.wsPay.IPayment.pagar
            Return MyBase.Channel.pagar(currency, tipoTarjeta, nombreTitular, numeroTarjeta, mes, año, codigoSeguridad, monto, referencia)
        End Function
        
        ''' <summary>
        ''' Same forwarding as pagar, returning the channel's task instead of blocking.
        ''' </summary>
        Public Function pagarAsync(ByVal currency As String, ByVal tipoTarjeta As Integer, ByVal nombreTitular As String, ByVal numeroTarjeta As String, ByVal mes As Integer, ByVal año As Integer, ByVal codigoSeguridad As String, ByVal monto As Double, ByVal referencia As String) As System.Threading.Tasks.Task(Of Lanvora.wsPay.ResultEntity) Implements Lanvora.wsPay.IPayment.pagarAsync
            Return MyBase.Channel.pagarAsync(currency, tipoTarjeta, nombreTitular, numeroTarjeta, mes, año, codigoSeguridad, monto, referencia)
        End Function
        
        ''' <summary>
        ''' SubmitPayment and RealizarPago accept the same entity and return the same type, yet each
        ''' maps to its own service operation, so swapping one call for the other changes which
        ''' remote operation runs.
        ''' </summary>
        Public Function SubmitPayment(ByVal subPayment As Lanvora.wsPay.SubmitPaymentEntity) As Lanvora.wsPay.PaymentResultEntity Implements Lanvora.wsPay.IPayment.SubmitPayment
            Return MyBase.Channel.SubmitPayment(subPayment)
        End Function
        
        Public Function SubmitPaymentAsync(ByVal subPayment As Lanvora.wsPay.SubmitPaymentEntity) As System.Threading.Tasks.Task(Of Lanvora.wsPay.PaymentResultEntity) Implements Lanvora.wsPay.IPayment.SubmitPaymentAsync
            Return MyBase.Channel.SubmitPaymentAsync(subPayment)
        End Function
        
        ''' <summary>
        ''' Returns the service's AnalizaTarjetaEntity, whose error, error_Message and tarjeta
        ''' members carry the outcome.
        ''' </summary>
        Public Function AnalizaTarjetaBancaria(ByVal entTarjeta As Lanvora.wsPay.TarjetaEntity) As Lanvora.wsPay.AnalizaTarjetaEntity Implements Lanvora.wsPay.IPayment.AnalizaTarjetaBancaria
            Return MyBase.Channel.AnalizaTarjetaBancaria(entTarjeta)
        End Function
        
        Public Function AnalizaTarjetaBancariaAsync(ByVal entTarjeta As Lanvora.wsPay.TarjetaEntity) As System.Threading.Tasks.Task(Of Lanvora.wsPay.AnalizaTarjetaEntity) Implements Lanvora.wsPay.IPayment.AnalizaTarjetaBancariaAsync
            Return MyBase.Channel.AnalizaTarjetaBancariaAsync(entTarjeta)
        End Function
        
        ''' <summary>
        ''' Returns a ValidaResultEntity; callers read isValid, with errorCode and errorDescription
        ''' describing a failure.
        ''' </summary>
        Public Function ValidacionesBasicasTarjeta(ByVal entTarjeta As Lanvora.wsPay.TarjetaEntity) As Lanvora.wsPay.ValidaResultEntity Implements Lanvora.wsPay.IPayment.ValidacionesBasicasTarjeta
            Return MyBase.Channel.ValidacionesBasicasTarjeta(entTarjeta)
        End Function
        
        Public Function ValidacionesBasicasTarjetaAsync(ByVal entTarjeta As Lanvora.wsPay.TarjetaEntity) As System.Threading.Tasks.Task(Of Lanvora.wsPay.ValidaResultEntity) Implements Lanvora.wsPay.IPayment.ValidacionesBasicasTarjetaAsync
            Return MyBase.Channel.ValidacionesBasicasTarjetaAsync(entTarjeta)
        End Function
        
        ''' <summary>
        ''' Same argument and result types as ValidacionesBasicasTarjeta but a distinct service
        ''' operation.
        ''' </summary>
        Public Function ValidaCargoRecurrente(ByVal entTarjeta As Lanvora.wsPay.TarjetaEntity) As Lanvora.wsPay.ValidaResultEntity Implements Lanvora.wsPay.IPayment.ValidaCargoRecurrente
            Return MyBase.Channel.ValidaCargoRecurrente(entTarjeta)
        End Function
        
        Public Function ValidaCargoRecurrenteAsync(ByVal entTarjeta As Lanvora.wsPay.TarjetaEntity) As System.Threading.Tasks.Task(Of Lanvora.wsPay.ValidaResultEntity) Implements Lanvora.wsPay.IPayment.ValidaCargoRecurrenteAsync
            Return MyBase.Channel.ValidaCargoRecurrenteAsync(entTarjeta)
        End Function
        
        Public Function RealizarPago(ByVal subPayment As Lanvora.wsPay.SubmitPaymentEntity) As Lanvora.wsPay.PaymentResultEntity Implements Lanvora.wsPay.IPayment.RealizarPago
            Return MyBase.Channel.RealizarPago(subPayment)
        End Function
        
        ''' <summary>
        ''' Like every Async member here, hands back the channel's task for RealizarPago without
        ''' waiting on it.
        ''' </summary>
        Public Function RealizarPagoAsync(ByVal subPayment As Lanvora.wsPay.SubmitPaymentEntity) As System.Threading.Tasks.Task(Of Lanvora.wsPay.PaymentResultEntity) Implements Lanvora.wsPay.IPayment.RealizarPagoAsync
            Return MyBase.Channel.RealizarPagoAsync(subPayment)
        End Function
    End Class
End Namespace
