' Inputs and read-backs shared by the tests.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute above runs the tests one at a time, because they share the database,
''' Cotizador.Instancia, HttpContext.Current and the payment approval switch.
''' </summary>
Public Module Entradas

    Public Function Producto(Optional formaPago As String = "Semestral") As Producto
        ' This is a fixed product with one premium row and Semestral by default. Its first and
        ' later payment amounts, 2300.25 and 2050.25, reappear in the receipt test.
        Return New Producto With {
            .Producto = "Producto de Hogar", .ClaveProducto = "1", .Cotizacion = "5001", .FormaPago = formaPago,
            .FechaTarifa = New Date(2026, 12, 15),
            .Primas = New List(Of Prima) From {New Prima With {.primaTotal = 4350.5D, .primaNeta = 3500D, .derecho = 250D,
                .importeImpuesto = 600.5D, .importePrimerPago = 2300.25D, .importePagoSubsecuente = 2050.25D}},
            .Paquete = New CotizaReq With {.CodigoPostal = "06700", .Moneda = Moneda.MXN, .FormaPagoID = FormaPagoID.Semestral,
                .MetodoPagoID = MetodoPagoID.Visa, .AnioConstruccion = 2005, .AmpararTerremoto = True}}
    End Function

    Public Function Asegurado(Optional noInterior As String = "4") As Cliente
        Return New Cliente With {
            .TipoPersona = "F", .RFC = "LOPJ800101AB1", .Nombre = "Juan", .ApPaterno = "Lopez", .ApMaterno = "Perez",
            .FechaNacimiento = New Date(1980, 1, 1), .Telefono = "5551234567", .Email = "juan@example.com", .RazonSocial = "",
            .EdoCivil = EdoCivil.Casado, .Sexo = "M",
            .Direccion = New Direccion With {.Calle = "Insurgentes", .NoExterior = "120", .NoInterior = noInterior, .CP = "06700",
                .CodColonia = 1, .CodMunicipio = 15, .CodEstado = 9, .Colonia = "Roma Norte", .Municipio = "Cuauhtemoc", .Estado = "Ciudad de Mexico"}}
    End Function

    ''' <summary>A package quoted by the insurer's stand-in, as GetPaquete and GetCotizar give it to the site.</summary>
    Public Function Cotizado(Optional codigoPostal As String = "06700", Optional paquete As Integer = 1) As Producto
        Dim resp As String = ""
        ' Fetches the package XML and quotes it for the given postcode on the quarterly plan.
        Dim req As New CotizaReq With {.dsPaquete = Cotizador.Instancia.GetPaquete("T", paquete, resp), .CodigoPostal = codigoPostal,
            .FormaPagoID = FormaPagoID.Trimestral, .MetodoPagoID = MetodoPagoID.Visa, .AnioConstruccion = 2010, .AmpararTerremoto = True, .Tipo = 1}
        ' Only the first quoted product is returned, and indexing fails if GetCotizar returns
        ' Nothing.
        Return Cotizador.Instancia.GetCotizar("T", req, resp)(0)
    End Function

    ''' <summary>The issue request of a quoted product for the test insured.</summary>
    Public Function EmisionDe(producto As Producto, Optional asegurado As Cliente = Nothing) As EmiteReq
        ' Uses a fresh insured by default, then overwrites its CP with the quoted postcode so the
        ' issue passes the postcode check. The same object serves as insured and contractor, so
        ' changing one changes both.
        asegurado = If(asegurado, Entradas.Asegurado(noInterior:="4"))
        asegurado.Direccion.CP = producto.Paquete.CodigoPostal
        Return New EmiteReq With {.Cotizacion = producto.Cotizacion, .fechaTarifa = producto.FechaTarifa, .Asegurado = asegurado, .Contratante = asegurado,
            .Cobranza = New Cobranza With {.Titular = "Juan Lopez", .Conducto = MetodoPagoID.Efectivo, .FormaPago = FormaPagoID.Trimestral}}
    End Function

    Public Function FilaDe(noCotizacion As String) As DataRow
        ' Rows(0) throws when no row matches the key, so the quote must already be registered.
        Dim tabla = midryx.generico.Instancia.Selecciona("SELECT * FROM PolizaHogar WHERE NoCotizacion = '" & noCotizacion & "'", "AdmonConnectionString", False)
        Return tabla.Rows(0)
    End Function

End Module
