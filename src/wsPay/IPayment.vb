Option Strict On
Option Explicit On


Namespace wsPay
    
    ''' <summary>
    ''' Declares a SOAP service contract for payment work: reading settings for a user, charging a
    ''' card from loose parameters, submitting payment entities, and checking or analysing card
    ''' entities. Every operation has a blocking method and a Task-returning twin with identical
    ''' Action and ReplyAction, so both reach the same service operation and their signatures must
    ''' change together. Replies carry explicit ReplyAction strings rather than a wildcard. With no
    ''' XmlSerializerFormat, the contract uses WCF's default data contract serialization. The
    ''' ConfigurationName links the contract to an endpoint entry in configuration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsPay.IPayment")>  _
    Public Interface IPayment
        
        ''' <summary>
        ''' Only this operation passes wrapper request and response types; the others send plain
        ''' parameters or entities.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/Validar_Tarjeta", ReplyAction:="http://tempuri.org/IPayment/Validar_TarjetaResponse")>  _
        Function Validar_Tarjeta(ByVal request As Lanvora.wsPay.Validar_TarjetaRequest) As Lanvora.wsPay.Validar_TarjetaResponse
        
        ''' <summary>
        ''' This is the Task form of Validar_Tarjeta and takes and returns the same wrapper types,
        ''' so changing a wrapper type changes the messages of both forms at once.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/Validar_Tarjeta", ReplyAction:="http://tempuri.org/IPayment/Validar_TarjetaResponse")>  _
        Function Validar_TarjetaAsync(ByVal request As Lanvora.wsPay.Validar_TarjetaRequest) As System.Threading.Tasks.Task(Of Lanvora.wsPay.Validar_TarjetaResponse)
        
        ''' <summary>
        ''' Parameter names become element names in the request body, so renaming usuario,
        ''' conducPago or PrimerPago changes what the service receives even though positional
        ''' callers still compile.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/Obtener_Parametros", ReplyAction:="http://tempuri.org/IPayment/Obtener_ParametrosResponse")>  _
        Function Obtener_Parametros(ByVal usuario As String, ByVal conducPago As String, ByVal PrimerPago As Boolean) As Lanvora.wsPay.UserSettingsEntity
        
        ''' <summary>
        ''' This is the async twin of Obtener_Parametros, and its parameter names and order must
        ''' stay identical to the blocking form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/Obtener_Parametros", ReplyAction:="http://tempuri.org/IPayment/Obtener_ParametrosResponse")>  _
        Function Obtener_ParametrosAsync(ByVal usuario As String, ByVal conducPago As String, ByVal PrimerPago As Boolean) As System.Threading.Tasks.Task(Of Lanvora.wsPay.UserSettingsEntity)
        
        ''' <summary>
        ''' Card details travel as separate parameters. Expiry month and year are integers and the
        ''' amount is a Double, so fractional amounts carry floating-point rounding.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/pagar", ReplyAction:="http://tempuri.org/IPayment/pagarResponse")>  _
        Function pagar(ByVal currency As String, ByVal tipoTarjeta As Integer, ByVal nombreTitular As String, ByVal numeroTarjeta As String, ByVal mes As Integer, ByVal año As Integer, ByVal codigoSeguridad As String, ByVal monto As Double, ByVal referencia As String) As Lanvora.wsPay.ResultEntity
        
        ''' <summary>
        ''' This mirrors pagar's nine parameters in the same order. Because both methods use the
        ''' pagar Action, names and order must match for the service to read either request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/pagar", ReplyAction:="http://tempuri.org/IPayment/pagarResponse")>  _
        Function pagarAsync(ByVal currency As String, ByVal tipoTarjeta As Integer, ByVal nombreTitular As String, ByVal numeroTarjeta As String, ByVal mes As Integer, ByVal año As Integer, ByVal codigoSeguridad As String, ByVal monto As Double, ByVal referencia As String) As System.Threading.Tasks.Task(Of Lanvora.wsPay.ResultEntity)
        
        ''' <summary>
        ''' SubmitPayment and RealizarPago take and return the same types but use distinct Actions,
        ''' so the service routes them to different operations. Calling one in place of the other
        ''' still compiles but runs a different service operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/SubmitPayment", ReplyAction:="http://tempuri.org/IPayment/SubmitPaymentResponse")>  _
        Function SubmitPayment(ByVal subPayment As SubmitPaymentEntity) As PaymentResultEntity
        
        ''' <summary>
        ''' This is the Task form of SubmitPayment. Keep its Action pointing at SubmitPayment, not
        ''' RealizarPago, even though the two share their types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/SubmitPayment", ReplyAction:="http://tempuri.org/IPayment/SubmitPaymentResponse")>  _
        Function SubmitPaymentAsync(ByVal subPayment As SubmitPaymentEntity) As System.Threading.Tasks.Task(Of PaymentResultEntity)
        
        ''' <summary>
        ''' AnalizaTarjetaBancaria, ValidacionesBasicasTarjeta and ValidaCargoRecurrente all take a
        ''' TarjetaEntity. Only the last two share the ValidaResultEntity result type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/AnalizaTarjetaBancaria", ReplyAction:="http://tempuri.org/IPayment/AnalizaTarjetaBancariaResponse")>  _
        Function AnalizaTarjetaBancaria(ByVal entTarjeta As TarjetaEntity) As AnalizaTarjetaEntity
        
        ''' <summary>
        ''' This is the Task form of AnalizaTarjetaBancaria, using the same Action and ReplyAction
        ''' pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/AnalizaTarjetaBancaria", ReplyAction:="http://tempuri.org/IPayment/AnalizaTarjetaBancariaResponse")>  _
        Function AnalizaTarjetaBancariaAsync(ByVal entTarjeta As TarjetaEntity) As System.Threading.Tasks.Task(Of AnalizaTarjetaEntity)
        
        ''' <summary>
        ''' Changes to TarjetaEntity alter the requests of all three card operations at once, since
        ''' each sends the whole entity.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/ValidacionesBasicasTarjeta", ReplyAction:="http://tempuri.org/IPayment/ValidacionesBasicasTarjetaResponse")>  _
        Function ValidacionesBasicasTarjeta(ByVal entTarjeta As TarjetaEntity) As ValidaResultEntity
        
        ''' <summary>
        ''' This is the Task form of ValidacionesBasicasTarjeta. Its Action and ReplyAction both
        ''' name ValidacionesBasicasTarjeta and must keep doing so.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/ValidacionesBasicasTarjeta", ReplyAction:="http://tempuri.org/IPayment/ValidacionesBasicasTarjetaResponse")>  _
        Function ValidacionesBasicasTarjetaAsync(ByVal entTarjeta As TarjetaEntity) As System.Threading.Tasks.Task(Of ValidaResultEntity)
        
        ''' <summary>
        ''' Same signature as ValidacionesBasicasTarjeta; only the Action tells the two operations
        ''' apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/ValidaCargoRecurrente", ReplyAction:="http://tempuri.org/IPayment/ValidaCargoRecurrenteResponse")>  _
        Function ValidaCargoRecurrente(ByVal entTarjeta As TarjetaEntity) As ValidaResultEntity
        
        ''' <summary>
        ''' This is the Task form of ValidaCargoRecurrente, using the same Action pair as the
        ''' blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/ValidaCargoRecurrente", ReplyAction:="http://tempuri.org/IPayment/ValidaCargoRecurrenteResponse")>  _
        Function ValidaCargoRecurrenteAsync(ByVal entTarjeta As TarjetaEntity) As System.Threading.Tasks.Task(Of ValidaResultEntity)
        
        ''' <summary>
        ''' This is a blocking call to the RealizarPago operation: the calling thread waits until
        ''' the PaymentResultEntity arrives or the call throws.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/RealizarPago", ReplyAction:="http://tempuri.org/IPayment/RealizarPagoResponse")>  _
        Function RealizarPago(ByVal subPayment As SubmitPaymentEntity) As PaymentResultEntity
        
        ''' <summary>
        ''' Returns a Task that completes with the PaymentResultEntity, so callers can await
        ''' RealizarPago without holding a thread.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPayment/RealizarPago", ReplyAction:="http://tempuri.org/IPayment/RealizarPagoResponse")>  _
        Function RealizarPagoAsync(ByVal subPayment As SubmitPaymentEntity) As System.Threading.Tasks.Task(Of PaymentResultEntity)
    End Interface
    
End Namespace
