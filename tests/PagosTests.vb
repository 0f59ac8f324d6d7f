' The card jobs, against the payment stand-in (stubs/Servicios) and the database.
Public Class PagosTests

    ''' <summary>
    ''' Builds a one-off card payment of 1250.5 MXN. Vencimiento is built as mes/anio, so passing
    ''' anio "2020" makes the card expired.
    ''' </summary>
    Private Shared Function Tarjeta(numero As String, cvv As String, conducto As MetodoPagoID, Optional anio As String = "2030", Optional mes As String = "6") As Cobranza
        Return New Cobranza With {.Titular = "Juan Lopez", .noTarjeta = numero, .cvv = cvv, .Conducto = conducto, .banco = 12, .Anio = anio, .Mes = mes,
            .Vencimiento = mes & "/" & anio, .FormaPago = FormaPagoID.Contado, .Monto = 1250.5D, .Moneda = Moneda.MXN, .Referencia = "REF-1", .Recibo = "1"}
    End Function

    ''' <summary>The control request only tests make: whether the stand-in approves charges.</summary>
    Private Shared Sub Aprobar(valor As Boolean)
        ' Because the path starts with a slash, it replaces any path in urlPay and is resolved
        ' against the host's root.
        Dim url = New Uri(New Uri(System.Configuration.ConfigurationManager.AppSettings("urlPay")), "/control/cobro?aprobar=" & valor.ToString().ToLowerInvariant())
        Using cliente As New Net.Http.HttpClient()
            ' Result blocks until the reply arrives, and EnsureSuccessStatusCode throws on a
            ' failed reply, so a switch that did not take stops the test.
            cliente.PostAsync(url, Nothing).Result.EnsureSuccessStatusCode()
        End Using
    End Sub

    <Fact>
    Public Sub ValidaCobro1_AceptaUnaTarjetaValida()
        Dim resp As String = ""
        Assert.True(Cotizador.Instancia.ValidaCobro1("T", "4111111111111111", resp))
        Assert.Equal("", resp)
    End Sub

    <Fact>
    Public Sub ValidaCobro_AceptaUnaTarjetaVigente()
        Dim resp As String = ""
        Assert.True(Cotizador.Instancia.ValidaCobro("T", Tarjeta("378282246310005", "1234", MetodoPagoID.Amex), resp))
        Assert.Equal("", resp)
    End Sub

    <Fact>
    Public Sub ValidaCargos_AceptaUnaTarjetaDeCredito()
        Dim resp As String = ""
        Assert.True(Cotizador.Instancia.ValidaCargos("T", "5555555555554444", resp))
    End Sub

    <Fact>
    Public Sub GetCobro_ComoEsta_EsDeclinado()
        Dim resp As String = ""
        ' With approval off, this charge is declined and resp carries the bank's message.
        Assert.Null(Cotizador.Instancia.GetCobro("T", Tarjeta("4111111111111111", "123", MetodoPagoID.Visa), resp))
        Assert.Equal("Cargo declinado por el banco emisor", resp)
    End Sub

    <Fact>
    Public Sub GetCobro_Aprobado_GuardaElPago()
        Dim resp As String = ""
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", Producto(), resp)
        ' Approval is switched on only here and switched off again in Finally, so later tests
        ' still see declines even if an assertion fails.
        Aprobar(True)
        Try
            Dim pago = Cotizador.Instancia.GetCobro(llave, Tarjeta("5555555555554444", "321", MetodoPagoID.MasterCard), resp)

            Assert.Equal(1250.5D, pago.amount)
            ' The reply masks the number down to its last four digits behind twelve asterisks,
            ' while the row keeps four asterisks. The holder is stored uppercased, and Status
            ' becomes 1.
            Assert.Equal("************4444", pago.cc_number)
            Dim fila = FilaDe(llave)
            Assert.Equal(1, CInt(fila("Status")))
            Assert.Equal(pago.Autorizacion, CStr(fila("Autorizacion")))
            Assert.Equal(pago.Operacion, CStr(fila("Operacion")))
            Assert.Equal("JUAN LOPEZ", CStr(fila("Titular")))
            Assert.Equal("****4444", CStr(fila("NoTarjeta")))
            Assert.IsType(Of DBNull)(fila("Codigo"))
            Assert.Equal(1250.5D, CDec(fila("amount")))

            ' An expired card is refused even while approval is on.
            Assert.Null(Cotizador.Instancia.GetCobro(llave, Tarjeta("5555555555554444", "321", MetodoPagoID.MasterCard, anio:="2020"), resp))
            Assert.Equal("La tarjeta está vencida", resp)
        Finally
            Aprobar(False)
        End Try
    End Sub

    <Theory>
    <InlineData("4111111111111112", "123", MetodoPagoID.Visa, "2030", "El número de tarjeta no es válido")>
    <InlineData("4111111111111111", "123", MetodoPagoID.Visa, "2020", "La tarjeta está vencida")>
    <InlineData("378282246310005", "123", MetodoPagoID.Amex, "2030", "El código de seguridad no es válido")>
    <InlineData("4111111111111111", "123", MetodoPagoID.MasterCard, "2030", "La marca de la tarjeta no corresponde al conducto de pago")>
    Public Sub ValidaCobro_TarjetaQueNoPasa_DevuelveFalsoYElMotivo(numero As String, cvv As String, conducto As MetodoPagoID, anio As String, motivo As String)
        Dim resp As String = ""
        ' Each row changes one thing from a card that passes: the last digit, an old year, a
        ' three-digit code on Amex, or a Visa number declared as MasterCard.
        Assert.False(Cotizador.Instancia.ValidaCobro("T", Tarjeta(numero, cvv, conducto, anio), resp))
        Assert.Equal(motivo, resp)
    End Sub

    <Fact>
    Public Sub ValidaCobro1YValidaCargos_TarjetaQueNoSirve_DevuelvenFalsoYElMotivo()
        Dim resp As String = ""
        ' ValidaCobro1 rejects a bad number. ValidaCargos also refuses a number that is not a
        ' credit card, since recurring charges need one.
        Assert.False(Cotizador.Instancia.ValidaCobro1("T", "5555555555554445", resp))
        Assert.Equal("El número de tarjeta no es válido", resp)
        Assert.False(Cotizador.Instancia.ValidaCargos("T", "4000000000000002", resp))
        Assert.Equal("Solo las tarjetas de crédito aceptan cargos recurrentes", resp)
    End Sub

End Class
