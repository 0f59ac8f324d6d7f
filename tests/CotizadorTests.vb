''' <summary>
''' Checks how quotes and their issue data are saved to the PolizaHogar table, and how Cober turns a
''' package's coverage rows into named coverages with their sums. RegistraCotizacion must run first,
''' because it returns the row key that RegistraEmision and FilaDe then use. When the product has no
''' premiums, it returns an empty key and puts the error in resp instead. Cober is given the shared
''' Tabla rows with a flag and a number, and the tests read its result as a dictionary keyed by
''' coverage name.
''' </summary>
Public Class CotizadorTests

    <Fact>
    Public Sub RegistraCotizacion_GuardaElProductoCotizado()
        Dim resp As String = ""
        ' Cotizado quotes with the quarterly plan, which is why the row holds Trimestral. The
        ' product name is stored uppercased, and the end date is one year after today.
        Dim producto = Cotizado("44100")
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", producto, resp)

        Assert.Equal("", resp)
        Dim fila = FilaDe(llave)
        Assert.Equal("PRODUCTO DE HOGAR", CStr(fila("Producto")))
        Assert.Equal(producto.Cotizacion, CStr(fila("PrePoliza")))
        Assert.Equal(producto.Primas(0).primaTotal, CDec(fila("TotalPagar")))
        Assert.Equal("44100", CStr(fila("CP")))
        Assert.Equal(CInt(FormaPagoID.Trimestral), CInt(fila("FormaPagoID")))
        Assert.Equal(Today.AddYears(1), CDate(fila("Fecha_Final")))
        ' Each call inserts a new row, so registering the same product twice gives two different
        ' keys.
        Assert.NotEqual(llave, Cotizador.Instancia.RegistraCotizacion("agente1", producto, resp))
    End Sub

    <Fact>
    Public Sub RegistraEmision_GuardaAseguradoYDireccion()
        Dim resp As String = ""
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", Producto(), resp)

        ' On success RegistraEmision returns the key it was given, and the insured's text fields
        ' are stored uppercased.
        Dim res = Cotizador.Instancia.RegistraEmision(llave, New Datos With {.Asegurado = Asegurado()}, resp)

        Assert.Equal(llave, res)
        Dim fila = FilaDe(llave)
        Assert.Equal("JUAN", CStr(fila("Nombre")))
        Assert.Equal("INSURGENTES", CStr(fila("Calle")))
        Assert.Equal(New Date(1980, 1, 1), CDate(fila("Nacimiento")))
        Assert.Equal(CInt(EdoCivil.Casado), CInt(fila("EdoCivil")))
    End Sub

    <Fact>
    Public Sub RegistraCotizacion_SinPrimas_DevuelveElError()
        Dim resp As String = ""
        Dim sinPrimas = Producto()
        sinPrimas.Primas = New List(Of Prima)

        ' With an empty premium list the returned key is "" and resp holds the error.
        Assert.Equal("", Cotizador.Instancia.RegistraCotizacion("agente1", sinPrimas, resp))
        Assert.NotEqual("", resp)
    End Sub

    ''' <summary>
    ''' Two rows share type 7, and Cober adds their sums together: 10000 + 5000 = 15000 for
    ''' Cristales.
    ''' </summary>
    Private Shared ReadOnly Tabla As New List(Of Table) From {
        New Table(1, "Edificio", 1000000D, 0D, 61, "Incendio", ""),
        New Table(2, "Contenidos", 300000D, 0D, 68, "Incendio", ""),
        New Table(3, "Remocion", 50000D, 0D, 45, "", ""),
        New Table(5, "Rentas", 20000D, 0D, 841, "", ""),
        New Table(7, "Cristales", 10000D, 0D, 1, "", ""),
        New Table(7, "Cristales", 5000D, 0D, 2, "", ""),
        New Table(8, "Equipo", 40000D, 0D, 90, "", ""),
        New Table(9, "Robo", 60000D, 0D, 173, "", "")}

    <Fact>
    Public Sub Cober_AplicaLasReglasPorTipo()
        ' With the flag False, building coverages such as Incendio Edificio and Pérdida de rentas
        ' are kept and contents coverages are left out.
        Dim estructura = Cotizador.Instancia.Cober(Tabla, False, 2).ToDictionary(Function(c) c.nombre, Function(c) c.sumaAsegurada)
        Assert.Equal(1000000D, estructura("Incendio Edificio"))
        Assert.False(estructura.ContainsKey("Incendio Contenidos"))
        Assert.Equal(20000D, estructura("Pérdida de rentas"))
        Assert.Equal(15000D, estructura("Cristales"))
        ' The expected name ends in a space, because dictionary lookups must match the coverage
        ' name exactly.
        Assert.False(estructura.ContainsKey("Equipo electrónico y/o electrodoméstico "))
        Assert.False(estructura.ContainsKey("Cerraduras"))
        Assert.False(estructura.ContainsKey("Ampara Terremoto y Riesgos hidrometeorologicos"))

        ' With the flag True the choice reverses. Contents, equipment and theft appear, along with
        ' Cerraduras and the earthquake cover.
        Dim contenidos = Cotizador.Instancia.Cober(Tabla, True, 3).ToDictionary(Function(c) c.nombre, Function(c) c.sumaAsegurada)
        Assert.False(contenidos.ContainsKey("Incendio Edificio"))
        Assert.Equal(300000D, contenidos("Incendio Contenidos"))
        Assert.False(contenidos.ContainsKey("Pérdida de rentas"))
        Assert.Equal(40000D, contenidos("Equipo electrónico y/o electrodoméstico "))
        Assert.Equal(60000D, contenidos("Robo menaje de casa y articulos valiosos"))
        Assert.True(contenidos.ContainsKey("Cerraduras"))
        Assert.True(contenidos.ContainsKey("Ampara Terremoto y Riesgos hidrometeorologicos"))
        ' Asistencia Loyalty is expected as the last entry of the contents list.
        Assert.Equal("Asistencia Loyalty", Cotizador.Instancia.Cober(Tabla, True, 3).Last().nombre)
    End Sub

End Class
