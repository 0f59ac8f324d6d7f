' Stand-in for the card payment SOAP service (wsPay.IPayment), the operations Cotizador calls. It is
' a billing service: a charge is declined unless a test's own control call has set it to approve.
Imports System.Runtime.Serialization
Imports System.Text.Json
Imports Lanvora.wsPay

Public Module Pagos

    Public Class Banco
        Public Property Prefijo As String
        Public Property Banco As Integer
        Public Property Tipo As String
    End Class

    Private ReadOnly Bancos As List(Of Banco) = JsonSerializer.Deserialize(Of List(Of Banco))(
        IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "bancos.json")), New JsonSerializerOptions With {.PropertyNameCaseInsensitive = True})

    ''' <summary>Set only by the control request that tests make; nothing else approves a charge.</summary>
    Public Property Aprobar As Boolean
    Private UltimoFolio As Integer = 880000

    Public Function Atiende(op As XElement) As XElement
        SyncLock Bancos
            Select Case op.Name.LocalName
                Case "AnalizaTarjetaBancaria" : Return Respuesta(op, Analiza(Lee(Of TarjetaEntity)(op, "entTarjeta")))
                Case "ValidacionesBasicasTarjeta" : Return Respuesta(op, Resultado(ErrorBasico(Lee(Of TarjetaEntity)(op, "entTarjeta"))))
                Case "ValidaCargoRecurrente" : Return Respuesta(op, Resultado(ErrorRecurrente(Lee(Of TarjetaEntity)(op, "entTarjeta"))))
                Case "SubmitPayment" : Return Respuesta(op, Cobra(Lee(Of SubmitPaymentEntity)(op, "subPayment")))
            End Select
            Return Nothing
        End SyncLock
    End Function

    Private Function Lee(Of T)(op As XElement, parametro As String) As T
        Dim elemento = op.Element(Tempuri + parametro)
        Return CType(New DataContractSerializer(GetType(T), parametro, Tempuri.NamespaceName).ReadObject(elemento.CreateReader()), T)
    End Function

    ''' <summary>opResponse/opResult, the result written by DataContractSerializer.</summary>
    Private Function Respuesta(op As XElement, valor As Object) As XElement
        Dim nombre = op.Name.LocalName
        Dim resultado As New XDocument
        Using escritor = resultado.CreateWriter()
            Call New DataContractSerializer(valor.GetType(), nombre & "Result", Tempuri.NamespaceName).WriteObject(escritor, valor)
        End Using
        Return New XElement(Tempuri + (nombre & "Response"), resultado.Root)
    End Function

    Public Function MarcaDe(cuenta As String) As Integer
        If cuenta Like "4*" AndAlso {13, 16, 19}.Contains(cuenta.Length) Then Return MetodoPagoID.Visa
        If cuenta.Length = 16 AndAlso (cuenta Like "5[1-5]*" OrElse (CInt(cuenta.Substring(0, 4)) >= 2221 AndAlso CInt(cuenta.Substring(0, 4)) <= 2720)) Then Return MetodoPagoID.MasterCard
        If cuenta.Length = 15 AndAlso (cuenta Like "34*" OrElse cuenta Like "37*") Then Return MetodoPagoID.Amex
        Return 0
    End Function

    Public Function LuhnValido(cuenta As String) As Boolean
        Return cuenta.Length > 1 AndAlso cuenta.All(AddressOf Char.IsDigit) AndAlso DigitoLuhn(cuenta.Substring(0, cuenta.Length - 1)) = CInt(CStr(cuenta.Last()))
    End Function

    Private Function BancoDe(cuenta As String) As Banco
        Return Bancos.FirstOrDefault(Function(b) cuenta.StartsWith(b.Prefijo))
    End Function

    Private Function Analiza(tarjeta As TarjetaEntity) As AnalizaTarjetaEntity
        Dim cuenta = If(tarjeta._cuenta, "")
        If Not LuhnValido(cuenta) Then Return New AnalizaTarjetaEntity With {.error = 1, .error_Message = "El número de tarjeta no es válido", .tarjeta = tarjeta}
        Dim banco = BancoDe(cuenta)
        tarjeta._conductoPago = MarcaDe(cuenta)
        tarjeta._idBanco = If(banco Is Nothing, "0", CStr(banco.Banco))
        Return New AnalizaTarjetaEntity With {.error = 0, .error_Message = "", .tarjeta = tarjeta}
    End Function

    Private Function Resultado(mensaje As String) As ValidaResultEntity
        Return New ValidaResultEntity With {.isValid = mensaje = "", .errorCode = If(mensaje = "", 0, 1), .errorDescription = mensaje}
    End Function

    ''' <summary>The first basic check the card fails, or "".</summary>
    Private Function ErrorBasico(tarjeta As TarjetaEntity) As String
        Dim cuenta = If(tarjeta._cuenta, "")
        If Not LuhnValido(cuenta) Then Return "El número de tarjeta no es válido"
        If tarjeta._mesExpiracion < 1 OrElse tarjeta._mesExpiracion > 12 Then Return "El mes de vencimiento no es válido"
        Dim anio = If(tarjeta._anioExpiracion < 100, 2000 + tarjeta._anioExpiracion, tarjeta._anioExpiracion)
        If New Date(anio, tarjeta._mesExpiracion, 1).AddMonths(1) <= Today Then Return "La tarjeta está vencida"
        Dim marca = MarcaDe(cuenta)
        If If(tarjeta._CCS, "").Length <> If(marca = MetodoPagoID.Amex, 4, 3) OrElse Not tarjeta._CCS.All(AddressOf Char.IsDigit) Then Return "El código de seguridad no es válido"
        If marca <> tarjeta._conductoPago Then Return "La marca de la tarjeta no corresponde al conducto de pago"
        Return ""
    End Function

    Private Function ErrorRecurrente(tarjeta As TarjetaEntity) As String
        Dim cuenta = If(tarjeta._cuenta, "")
        If Not LuhnValido(cuenta) Then Return "El número de tarjeta no es válido"
        If MarcaDe(cuenta) = 0 Then Return "La marca de la tarjeta no acepta cargos recurrentes"
        Dim banco = BancoDe(cuenta)
        If banco IsNot Nothing AndAlso banco.Tipo <> "credito" Then Return "Solo las tarjetas de crédito aceptan cargos recurrentes"
        Return ""
    End Function

    Private Function Cobra(pago As SubmitPaymentEntity) As PaymentResultEntity
        Dim tarjeta = pago.tarjeta
        Dim motivo = If(Aprobar, ErrorBasico(tarjeta), "Cargo declinado por el banco emisor")
        If motivo <> "" Then
            Return New PaymentResultEntity With {.cod_forma_pago = tarjeta._conductoPago, .result = New ResultEntity With {.ResultType = 2, .Description = motivo, .Name = "DECLINADA"}}
        End If
        UltimoFolio += 1
        ' The authorization code comes from the folio here, not from a card issuer as on a real
        ' network. For example, the first folio 880001 gives 880001 × 7919 mod 1000000 = 727919,
        ' written as six digits, and the same codes come back on every run.
        Dim autorizacion = (CLng(UltimoFolio) * 7919 Mod 1000000).ToString("D6")
        Return New PaymentResultEntity With {
            .cod_forma_pago = tarjeta._conductoPago,
            .result = New ResultEntity With {.ResultType = 1, .Description = "Aprobada", .Name = "APROBADA", .ID = CStr(UltimoFolio), .Voucher = autorizacion},
            .santanderPaymentResult = New SantanderPaymentResultEntity With {
                .amount = pago.monto.ToString(Globalization.CultureInfo.InvariantCulture), .auth = autorizacion, .foliocpagos = CStr(UltimoFolio),
                .reference = pago.referencia, .cc_name = tarjeta._titular, .cc_number = New String("*"c, tarjeta._cuenta.Length - 4) & tarjeta._cuenta.Substring(tarjeta._cuenta.Length - 4),
                .cc_type = {"", "", "VISA", "MASTERCARD", "AMEX"}(MarcaDe(tarjeta._cuenta)), .date = Today.ToString("dd/MM/yyyy"), .time = Now.ToString("HH:mm:ss"),
                .approved = True, .friendly_response = "Aprobada"}}
    End Function

End Module
