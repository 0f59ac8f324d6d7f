' The CRM jobs and the policy's files, against the CRM stand-in (stubs/Servicios) and the database;
' the tests play the web host (HttpContext.Current).
Imports System.IO
Imports System.Web

Public Class CrmTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temporary site root. The constructor adds Polizas and points
    ''' HttpContext.Current at it, and Dispose clears the context and deletes the folder.
    ''' </summary>
    Private ReadOnly Raiz As String = Directory.CreateTempSubdirectory("sitio").FullName

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Raiz, "Polizas"))
        ' Code that asks the host for its root path resolves to this temporary folder, so written
        ' files stay inside it.
        HttpContext.Current = New HttpContext(Raiz)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        HttpContext.Current = Nothing
        Directory.Delete(Raiz, True)
    End Sub

    ''' <summary>A quote saved with its insured and issued; returns its key and policy number.</summary>
    Private Shared Function PolizaEmitida() As (Llave As String, Poliza As String)
        Dim resp As String = ""
        Dim producto = Cotizado()
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", producto, resp)
        Dim emision = EmisionDe(producto)
        Cotizador.Instancia.RegistraEmision(llave, New Datos With {.Asegurado = emision.Asegurado}, resp)
        ' The order is: register the quote, save the insured on its row, then issue. The tuple
        ' hands back the row key and the issued number.
        Return (llave, Cotizador.Instancia.GetEmitir(llave, emision, resp).numeroPoliza)
    End Function

    Private Function CarpetaDe(poliza As String) As String
        ' The folder name is P014 followed by the policy number left-padded with zeros to 20
        ' characters, so 777 becomes P014 plus 00000000000000000777. CreateDirectory also returns
        ' the folder when it already exists.
        Return Directory.CreateDirectory(Path.Combine(Raiz, "Polizas", "P014" & poliza.PadLeft(20, "0"c))).FullName
    End Function

    Private Shared Function Respuesta(nombre As String) As XElement
        ' The tests read back the XML saved under _FileTar, named by message kind plus key, to see
        ' what was sent to the CRM and what it answered.
        Return XElement.Load(midryx.Func._FileTar & nombre & ".xml")
    End Function

    <Fact>
    Public Sub GetUrlPDFPoliza_EscribeElDocumentoEnPolizas()
        Dim resp As String = ""
        ' The content arrives as Base64 and is written as raw bytes under Polizas with the given
        ' name. The full file path is returned.
        Dim ruta = Cotizador.Instancia.GetUrlPDFPoliza("Caratula.pdf", Convert.ToBase64String({1, 2, 3}), resp)

        Assert.Equal(Path.Combine(Raiz, "Polizas", "Caratula.pdf"), ruta)
        Assert.Equal(New Byte() {1, 2, 3}, File.ReadAllBytes(ruta))
    End Sub

    <Fact>
    Public Sub RegistrandoCotizacion_RegistraLaCotizacionEnElCrm()
        Dim resp As String = ""
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", Cotizado(), resp)

        ' An empty string means success. The saved request carries the key as NoCotizacion along
        ' with the contact's name, and the response marks Registrado as true.
        Assert.Equal("", Interfaze.Instancia.RegistrandoCotizacion(llave, "Luis Mora"))
        Dim solicitud = Respuesta("RegistroCotizacionReq-" & llave)
        Assert.Equal(llave, CStr(solicitud.Attribute("NoCotizacion")))
        Assert.Equal("Luis Mora", CStr(solicitud.Element("Contacto").Attribute("Nombre")))
        Assert.Equal("true", CStr(Respuesta("RegistroCotizacionResp-" & llave).Element("Registro").Attribute("Registrado")))
    End Sub

    <Fact>
    Public Sub RegistrandoPoliza_RegistraLaPolizaConSusArchivos()
        Dim emitida = PolizaEmitida()
        Dim carpeta = CarpetaDe(emitida.Poliza)
        For Each nombre In {"Caratula", "Recibos", "Detalle", "Acuse"}
            ' Files are named kind_policy.pdf inside the policy's padded folder.
            File.WriteAllText(Path.Combine(carpeta, nombre & "_" & emitida.Poliza & ".pdf"), "documento " & nombre)
        Next

        Assert.Equal("", Interfaze.Instancia.RegistrandoPoliza(emitida.Llave, "agente1"))
        Assert.Equal(emitida.Poliza, CStr(Respuesta("RegistroPolizaReq-" & emitida.Llave).Attribute("NoPoliza")))
        Assert.Equal("true", CStr(Respuesta("RegistroPolizaResp-" & emitida.Llave).Element("Registro").Attribute("Registrado")))
    End Sub

    <Fact>
    Public Sub RegistroCotizacion_RechazoYExcepcion()
        Dim resp As String = ""
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", Producto(), resp)
        Interfaze.Instancia.RegistrandoCotizacion(llave, "Juan Lopez")

        ' A second registration of the same key is refused with a message naming it. For an
        ' unknown quote, RegistroCotizacion returns text starting with "Err: ", and
        ' RegistrandoCotizacion names the missing number.
        Assert.Equal("Cotizacion " & llave & " ya está registrada", Interfaze.Instancia.RegistrandoCotizacion(llave, "Juan Lopez"))
        Dim desconocida As New CotizacionReg With {.NoCotizacion = "NOEXISTE", .Contacto = New Contacto}
        Assert.StartsWith("Err: ", Interfaze.Instancia.RegistroCotizacion(desconocida))
        Assert.Equal("Err: No existe la cotización NOEXISTE", Interfaze.Instancia.RegistrandoCotizacion("NOEXISTE", "Juan Lopez"))
    End Sub

    <Fact>
    Public Sub RegistroPoliza_RechazoYExcepcion()
        Dim resp As String = ""
        Dim llave = Cotizador.Instancia.RegistraCotizacion("agente1", Producto(), resp)
        Dim sinNumero As New GetPoliza With {.NoCotizacion = llave, .NoPoliza = "", .User = "agente1", .Asegurado = Asegurado()}

        ' An empty NoPoliza is refused with a fixed message, while an unknown quote gives an error
        ' with the "Err: " prefix.
        Assert.Equal("La póliza no tiene número", Interfaze.Instancia.RegistroPoliza(sinNumero))
        sinNumero.NoCotizacion = "NOEXISTE"
        Assert.StartsWith("Err: ", Interfaze.Instancia.RegistroPoliza(sinNumero))
        Assert.Equal("Err: No existe la cotización NOEXISTE", Interfaze.Instancia.RegistrandoPoliza("NOEXISTE", "agente1"))
    End Sub

    <Fact>
    Public Sub Archivos_CadaArchivoVaASuLugar()
        Dim carpeta = CarpetaDe("777")
        ' Otro.pdf matches none of the four kinds, and the four expected files must still be
        ' picked.
        For Each nombre In {"Caratula.pdf", "Recibos.pdf", "Detalle.pdf", "Acuse.pdf", "Otro.pdf"}
            File.WriteAllText(Path.Combine(carpeta, nombre), nombre)
        Next
        Dim poliza As New GetPoliza With {.NoCotizacion = "HOGAR777", .NoPoliza = "777"}

        Dim archivos = Interfaze.Instancia.Archivos(poliza)

        Assert.Equal("HOGAR777", archivos.No)
        ' _Size is a byte count: each file holds its own name, and "Caratula.pdf" is 12 ASCII
        ' bytes.
        Assert.Equal(("Caratula.pdf", "POLIZA", 12), (archivos.Poliza._Name, archivos.Poliza._Tipo, archivos.Poliza._Size))
        Assert.Equal(("Recibos.pdf", "RECIBO"), (archivos.Recibo._Name, archivos.Recibo._Tipo))
        Assert.Equal(("Detalle.pdf", "DETALLE"), (archivos.CerIndividual._Name, archivos.CerIndividual._Tipo))
        Assert.Equal(("Acuse.pdf", "ACUSE"), (archivos.CerRC._Name, archivos.CerRC._Tipo))
        Assert.Equal("Acuse.pdf", Text.Encoding.ASCII.GetString(archivos.CerRC._File))

        ' Without HttpContext.Current, Archivos still returns an object, but with no files
        ' attached.
        HttpContext.Current = Nothing
        Dim sinHost = Interfaze.Instancia.Archivos(poliza)
        Assert.Null(sinHost.Poliza)
        Assert.Null(sinHost.CerRC)
    End Sub

End Class
