' The jobs that call the insurer's service, against its stand-in (stubs/Servicios) and the database.
Public Class AseguradoraTests

    <Fact>
    Public Sub GetCP_DevuelveLasColonias()
        Dim resp As String = ""
        ' GetCP returns the colonias of the postcode as objects, and the test compares their
        ' colonia names in order. Every colonia of 64000 must carry cod_estado 19.
        Dim colonias = Cotizador.Instancia.GetCP("64000", resp)

        Assert.Equal({"MONTERREY CENTRO", "OBISPADO"}, colonias.Select(Function(c) c.colonia))
        Assert.All(colonias, Sub(c) Assert.Equal("19", c.cod_estado))
    End Sub

    <Fact>
    Public Sub GetPaquete_DevuelveLasCoberturasDelPaquete()
        Dim resp As String = ""
        ' GetPaquete returns the package as XML text in which each coverage is a Table element, so
        ' package 2 must hold five of them, one with coberturaID 841.
        Dim paquete = XElement.Parse(Cotizador.Instancia.GetPaquete("T", 2, resp))

        Assert.Equal(5, paquete.Elements("Table").Count())
        Assert.Contains(paquete.Elements("Table"), Function(t) CStr(t.Element("coberturaID")) = "841")
        ' Package 0 gives back the plain text "x" rather than XML, so passing that result to
        ' XElement.Parse would throw.
        Assert.Equal("x", Cotizador.Instancia.GetPaquete("T", 0, resp))
    End Sub

    <Fact>
    Public Sub GetCotizar_DevuelvePrimasYCoberturas()
        Dim producto = Cotizado("06700", 1)

        Dim prima = producto.Primas(0)
        ' The total is the sum of net premium, surcharge, fee and tax. Cotizado uses the quarterly
        ' plan, so the total also equals one first payment plus three later ones.
        Assert.Equal(prima.primaNeta + prima.importeRecargo + prima.derecho + prima.importeImpuesto, prima.primaTotal)
        Assert.Equal(prima.primaTotal, prima.importePrimerPago + 3 * prima.importePagoSubsecuente)
        Assert.Equal(1500000D, producto.Coberturas.First(Function(c) c.nombre = "Incendio Edificio").sumaAsegurada)
        Assert.NotEmpty(producto.Cotizacion)
        Assert.Equal("06700", producto.Paquete.CodigoPostal)
    End Sub

    <Fact>
    Public Sub ValidaEmision_AceptaDatosCompletos()
        Dim resp As String = ""
        Assert.True(Cotizador.Instancia.ValidaEmision("T", EmisionDe(Cotizado()), resp))
        Assert.Equal("", resp)
        Assert.True(Cotizador.Instancia.ValidaEmision("T", EmisionDe(Cotizado(), Asegurado(noInterior:="4B")), resp))
        Assert.Equal("", resp)
    End Sub

    <Fact>
    Public Sub GetEmitir_GuardaPolizaClaveYRuta()
        Dim resp As String = ""
        Dim producto = Cotizado("64000", 2)
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", producto, resp)

        ' An empty interior number must not block issue.
        Dim poliza = Cotizador.Instancia.GetEmitir(llave, EmisionDe(producto, Asegurado(noInterior:="")), resp)

        ' The policy number, key and zip path returned by GetEmitir must all land in the quote's
        ' row, and Status must become 2.
        Dim fila = FilaDe(llave)
        Assert.Equal(poliza.numeroPoliza, CStr(fila("NoPoliza")))
        Assert.Equal(poliza.Clave, CStr(fila("Clave")))
        Assert.Equal(poliza.RutaPolizasZip, CStr(fila("UrlPDF")))
        Assert.Equal(2, CInt(fila("Status")))
    End Sub

    <Fact>
    Public Sub GetImprimir_GuardaLaRutaDeLaPoliza()
        Dim resp As String = ""
        Dim producto = Cotizado()
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", producto, resp)
        Dim poliza = Cotizador.Instancia.GetEmitir(llave, EmisionDe(producto), resp)

        ' The quote number is text on the product, so CInt needs it to be numeric. The path that
        ' comes back must contain the policy number and must replace UrlPDF in the row.
        Dim ruta = Cotizador.Instancia.GetImprimir(llave, CInt(producto.Cotizacion), Moneda.MXN, resp)

        Assert.Contains(poliza.numeroPoliza, ruta)
        Assert.Equal(ruta, CStr(FilaDe(llave)("UrlPDF")))
    End Sub

    <Fact>
    Public Sub GetReferencia_DevuelveReferenciaEImporteDelPrimerPago()
        Dim resp As String = ""
        Dim producto = Cotizado()

        Dim referencia = Cotizador.Instancia.GetReferencia("T", CInt(producto.Cotizacion), resp)

        ' The reference charges the first payment, not the policy total.
        Assert.Equal(producto.Primas(0).importePrimerPago, referencia.importe)
        Assert.Contains(producto.Cotizacion, referencia.referencia)
    End Sub

    <Fact>
    Public Sub GetCotizar_ErrorDeLaAseguradora_LoDevuelveEnResp()
        Dim resp As String = ""
        Dim paquete = Cotizador.Instancia.GetPaquete("T", 1, resp)

        ' Insurer errors come back as Nothing with the reason in resp. An unknown postcode is
        ' named in the message, and an empty NewDataSet package gets a fixed text.
        Assert.Null(Cotizador.Instancia.GetCotizar("T", New CotizaReq With {.dsPaquete = paquete, .CodigoPostal = "99999", .FormaPagoID = FormaPagoID.Contado, .MetodoPagoID = MetodoPagoID.Visa}, resp))
        Assert.Contains("99999", resp)
        Assert.Null(Cotizador.Instancia.GetCotizar("T", New CotizaReq With {.dsPaquete = "<NewDataSet />", .CodigoPostal = "06700", .FormaPagoID = FormaPagoID.Contado, .MetodoPagoID = MetodoPagoID.Visa}, resp))
        Assert.Equal("El paquete no tiene coberturas", resp)
    End Sub

    <Fact>
    Public Sub ValidaEmision_DatosQueNoSirven_DevuelveFalsoYElMotivo()
        Dim resp As String = ""
        Dim emision = EmisionDe(Cotizado())
        ' Changing only the address CP after EmisionDe makes it disagree with the quoted postcode,
        ' so validation fails and names the bad CP.
        emision.Asegurado.Direccion.CP = "44100"
        Assert.False(Cotizador.Instancia.ValidaEmision("T", emision, resp))
        Assert.Contains("44100", resp)
    End Sub

    <Fact>
    Public Sub GetEmitir_RechazoDeLaAseguradora_NoGuardaPoliza()
        Dim resp As String = ""
        Dim producto = Cotizado()
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", producto, resp)
        ' The first issue succeeds. A second key registered for the same product is then refused
        ' because its quote number was already issued, and that key's row keeps NoPoliza as
        ' DBNull.
        Cotizador.Instancia.GetEmitir(llave, EmisionDe(producto), resp)
        Dim otra = Cotizador.Instancia.RegistraCotizacion("agente1", producto, resp)

        Assert.Null(Cotizador.Instancia.GetEmitir(otra, EmisionDe(producto), resp))
        Assert.Equal("La cotización ya fue emitida", resp)
        Assert.IsType(Of DBNull)(FilaDe(otra)("NoPoliza"))
    End Sub

    <Fact>
    Public Sub GetReferencia_CotizacionDesconocida_DevuelveElMensaje()
        Dim resp As String = ""
        Assert.Null(Cotizador.Instancia.GetReferencia("T", 12345, resp))
        ' An unknown quote number yields Nothing, and the message repeats the number.
        Assert.Equal("La cotización 12345 no existe", resp)
    End Sub

End Class
