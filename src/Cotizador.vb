Imports System.ServiceModel
Imports System.Text
Imports System.Net.Mail
Imports midryx
Imports Lanvora.obj
''' <summary>
''' Singleton facade over the remote home-insurance SOAP service and the payment service. Each
''' public method builds its own client, logs the request and response under a key made from a
''' prefix and the quote number, and reports failure through the ByRef resp argument plus an empty,
''' Nothing or False return. The PolizaHogar row created by RegistraCotizacion is then updated by
''' the other steps: the insert writes Status 0, GetCobro sets Status 1 and GetEmitir sets Status 2.
''' </summary>
Public Class Cotizador
    ''' <summary>
    ''' Created once per instance and, because the instance is a singleton, shared by every call. It
    ''' supplies the service URLs, the credentials, the company key and the grouping value used
    ''' below.
    ''' </summary>
    Dim cfig As Configuracion = New Configuracion()

#Region "Singleton"
    ''' <summary>
    ''' Holds the single instance that Instancia creates on first use and returns on every later
    ''' call.
    ''' </summary>
    Private Shared _instancia As Cotizador
    ''' <summary>
    ''' Protected so outside code obtains the object through Instancia and not with New.
    ''' </summary>
    Protected Sub New()

    End Sub
    ''' <summary>
    ''' Returns the shared instance and creates it on the first call. It also forces TLS 1.2 on
    ''' every call, before any client is built from the instance.
    ''' </summary>
    Public Shared Function Instancia() As Cotizador
        ' SecurityProtocol is a process-wide setting, so this affects every HTTP connection the
        ' application opens after it, not only the ones made by this class.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        If _instancia Is Nothing Then

            _instancia = New Cotizador
        End If
        Return _instancia
    End Function

#End Region

#Region "Webservice"

    ''' <summary>
    ''' Fetches the package data for package number Req as a raw XML string. Req = 0 short-circuits
    ''' to "x" without calling the service; GetCotizar treats a dsPaquete of "x" as the signal to
    ''' return placeholder coverages. On a service error it returns "" and puts the message in resp.
    ''' </summary>
    Public Function GetPaquete(NoCotizacion As String, Req As Integer, ByRef resp As String) As String
        If Req = 0 Then
            Return "x"
        End If
        ' The client is built before the Try, so a malformed configured URL throws from EndPoint
        ' straight to the caller instead of being reported through resp.
        Dim Servicio As New wsLanvora.IwsHogarFlexClient(Bindings(), EndPoint(cfig.url))

        ' The binding uses TransportWithMessageCredential, so these credentials travel inside the
        ' SOAP message over the HTTPS transport.
        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Logs.Instancia.Log("PaqueteReq-" & NoCotizacion, Req.ToString)
            ' Every argument except Req comes from configuration. The two fixed zero arguments and
            ' the grouping value, converted with CStr, keep this lookup bound to the configured
            ' company and user.
            Dim xml As String = Servicio.wsBuscaDatos(cfig.claveEmpresa, cfig.Usuario, Req, 0, "0", CStr(cfig.Agrupador))
            Logs.Instancia.Log("PaqueteResp-" & NoCotizacion, xml)
            Return xml
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("PaqueteErr-" & NoCotizacion, resp)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Prices one package and returns a single-product list. In the placeholder case the product
    ''' carries coverage names only. Otherwise the service response is read as a DataSet: table 0
    ''' row 0 holds the result flag, the premiums and the quote id, and table 1 holds one row per
    ''' coverage, which Cober condenses. Failures return Nothing with resp set.
    ''' </summary>
    Public Function GetCotizar(NoCotizacion As String, Req As CotizaReq, ByRef resp As String) As List(Of Producto)
        ' Created before the branch so both paths return the same product key "1" and name.
        Dim oProducto As Producto = New Producto With {.ClaveProducto = "1", .Producto = "Producto de Hogar"}
        ' Placeholder path, matched against the "x" that GetPaquete returns for Req = 0. Every
        ' coverage has a zero sum, and Primas and Cotizacion stay unset, so this product cannot go
        ' through RegistraCotizacion, which reads Primas(0).
        If Req.dsPaquete = "x" Then
            Dim lstCobertura As New List(Of Cobertura)
            lstCobertura.Add(New Cobertura("Remoción de escombros", 0D))
            lstCobertura.Add(New Cobertura("Gastos extraordinarios", 0D))
            lstCobertura.Add(New Cobertura("Pérdida de rentas", 0D))
            lstCobertura.Add(New Cobertura("Responsabilidad civil", 0D))
            lstCobertura.Add(New Cobertura("Cristales", 0))
            lstCobertura.Add(New Cobertura("Equipo electrónico y/o electrodoméstico ", 0))
            lstCobertura.Add(New Cobertura("Robo con violencia y/o asalto", 0))

            lstCobertura.Add(New Cobertura("Servicios adicionales", 0D))
            oProducto.Coberturas = lstCobertura
            Dim lstPro As New List(Of Producto)
            lstPro.Add(oProducto)
            Return lstPro
        End If
        Dim Servicio As New wsLanvora.IwsHogarFlexClient(Bindings(), EndPoint(cfig.url))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Logs.Instancia.LogXML("CotizacionReq-" & NoCotizacion, Req)
            ' Arguments are positional and must match the service signature. The credentials are
            ' passed explicitly here as well as on the client.
            Dim res As String = Servicio.wsCotizarAgentePaquete(cfig.Usuario, cfig.Password, Req.CodigoPostal, Req.Moneda, Req.FormaPagoID, Req.MetodoPagoID, Req.AnioConstruccion, Req.AmpararTerremoto, Req.AmpararHidrometeorologico, Req.dsPaquete)
            Logs.Instancia.Log("CotizacionRes-" & NoCotizacion, res)
            ' A malformed XML reply throws inside ReadXml and lands in the Catch below.
            Dim ds As DataSet = convertToDataSet(res)
            ' An empty or unrecognised reply produces a DataSet with no tables, and that case is
            ' reported as missing package configuration.
            If ds.Tables.Count = 0 Then
                resp = "No se tienen configurados los paquetes"
                Return Nothing
            End If
            ' VB compares the string to 0 numerically, so "0" means success and any other number
            ' sends errMsg back. A non-numeric value throws InvalidCastException, which the Catch
            ' reports.
            If ds.Tables(0).Rows(0)("resultado").ToString = 0 Then
            Else
                resp = ds.Tables(0).Rows(0)("errMsg").ToString
                Return Nothing


            End If

            oProducto.Primas = New List(Of Prima)
            ' Each value goes through ToString and then CDec, which parses with the current
            ' culture. A missing or empty column throws and is reported by the Catch. The discount
            ' is always 0 here.
            oProducto.Primas.Add(New Prima() With {.primaTotal = CDec(ds.Tables(0).Rows(0)("primaTotal").ToString), .derecho = CDec(ds.Tables(0).Rows(0)("derecho").ToString), .importeImpuesto = CDec(ds.Tables(0).Rows(0)("importeImpuesto").ToString), .importePagoSubsecuente = CDec(ds.Tables(0).Rows(0)("importePagoSubsecuente").ToString), .importePrimerPago = CDec(ds.Tables(0).Rows(0)("importePrimerPago").ToString), .importeRecargo = CDec(ds.Tables(0).Rows(0)("importeRecargo").ToString), .primaNeta = CDec(ds.Tables(0).Rows(0)("primaNeta").ToString), .porcentajeImpuesto = CDec(ds.Tables(0).Rows(0)("porcentajeImpuesto").ToString), .porcentajeRecargo = CDec(ds.Tables(0).Rows(0)("porcentajeRecargo").ToString), .descuento = 0})
            Dim lstTable As New List(Of Table)

            ' The loop reads table 1, so a reply that holds only table 0 raises an index exception
            ' that the Catch reports.
            If ds.Tables.Count > 0 Then
                For I As Integer = 0 To ds.Tables(1).Rows.Count - 1
                    ' Copies each coverage row as strings, in the constructor's argument order,
                    ' into the flat Table records that Cober groups.
                    lstTable.Add(New Table(ds.Tables(1).Rows(I)("seccionID").ToString, ds.Tables(1).Rows(I)("seccion").ToString, ds.Tables(1).Rows(I)("cobSumaAsegurada").ToString, ds.Tables(1).Rows(I)("cobPrimaNeta").ToString, ds.Tables(1).Rows(I)("coberturaID").ToString, ds.Tables(1).Rows(I)("descripcionCobertura").ToString, ds.Tables(1).Rows(I)("descripcionDeducible").ToString))
                Next

            End If

            ' Coverage selection depends on the earthquake flag and on Req.Tipo; see Cober.
            oProducto.Coberturas = Cober(lstTable, Req.AmpararTerremoto, Req.Tipo)
            Dim lstpro As New List(Of Producto)

            ' The remote quote id kept here is written later by RegistraCotizacion as PrePoliza.
            oProducto.Cotizacion = ds.Tables(0).Rows(0)("cotizacion").ToString
            oProducto.FormaPago = Req.FormaPagoID.ToString
            oProducto.Paquete = Req
            ' Today becomes the rate date. RegistraCotizacion and the emission calls start the
            ' one-year term from it.
            oProducto.FechaTarifa = Today
            lstpro.Add(oProducto)
            Return lstpro

        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("CotizacionErr-" & NoCotizacion, resp)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Turns coverage rows into display coverages. Each block filters by seccionID, and usually by
    ''' coberturaID as well, adds up cobSumaAsegurada, appends an entry only when the total is
    ''' nonzero, and then resets suma for the next block, so the order of the blocks sets the
    ''' display order. A Nothing list returns Nothing. An empty list yields only the fixed entries:
    ''' earthquake if Terre is set, Cerraduras unless Tipo is 2, and always Asistencia Loyalty.
    ''' </summary>
    Public Function Cober(_Table As List(Of Table), Terre As Boolean, Tipo As Integer) As List(Of Cobertura)
        If IsNothing(_Table) Then
            Return Nothing
        End If
        Dim lstCober As New List(Of Cobertura)
        Dim temp As New List(Of Table)

        Dim suma As Decimal = 0
        ' Tipo 3 skips this block and Tipo 2 skips the section 2 block below; any other Tipo
        ' includes both. For example, two rows in section 1 with coverage 61 and sums of 100000
        ' and 50000 give "Incendio Edificio" with 150000.
        If Tipo <> 3 Then 'Contenidos
            temp = _Table.FindAll(Function(p) p.seccionID = 1 And p.coberturaID = 61)

            For i As Integer = 0 To temp.Count - 1
                suma += temp(i).cobSumaAsegurada
            Next
            If suma <> 0 Then
                lstCober.Add(New Cobertura("Incendio Edificio", suma))
            End If
            suma = 0
        End If
        If Tipo <> 2 Then 'Estructura
            temp = _Table.FindAll(Function(p) p.seccionID = 2 And p.coberturaID = 68)
            For i As Integer = 0 To temp.Count - 1
                suma += temp(i).cobSumaAsegurada
            Next

            If suma <> 0 Then
                lstCober.Add(New Cobertura("Incendio Contenidos", suma))
            End If
            suma = 0
        End If
        If Terre Then
            ' Added with a zero sum whenever Terre is set, whatever the rows contain, and placed
            ' right after the fire entries.
            lstCober.Add(New Cobertura("Ampara Terremoto y Riesgos hidrometeorologicos", 0D))
        End If
        'remoccion
        temp = _Table.FindAll(Function(p) p.seccionID = 3 And p.coberturaID = 45)
        ' Section 3 with coverage 45 is summed for every Tipo.
        For i As Integer = 0 To temp.Count - 1
            suma += temp(i).cobSumaAsegurada
        Next
        If suma <> 0 Then
            lstCober.Add(New Cobertura("Remoción de escombros", suma))
        End If
        suma = 0
        'remoccion

        'gastos
        temp = _Table.FindAll(Function(p) p.seccionID = 4 And p.coberturaID = 53)
        ' Section 4 with coverage 53 is summed for every Tipo.
        For i As Integer = 0 To temp.Count - 1
            suma += temp(i).cobSumaAsegurada
        Next
        If suma <> 0 Then
            lstCober.Add(New Cobertura("Gastos extraordinarios", suma))
        End If
        suma = 0
        'gastos

        'Pérdida de rentas
        If Tipo = 2 Then
            ' Only Tipo 2 includes lost rents, from section 5 with coverage 841.
            temp = _Table.FindAll(Function(p) p.seccionID = 5 And p.coberturaID = 841)
            For i As Integer = 0 To temp.Count - 1
                suma += temp(i).cobSumaAsegurada
            Next

            If suma <> 0 Then
                lstCober.Add(New Cobertura("Pérdida de rentas", suma))
            End If
            suma = 0
        End If
        'Pérdida de rentas

        'Responsabilidad civil
        temp = _Table.FindAll(Function(p) p.seccionID = 6 And p.coberturaID = 186)
        ' Section 6 with coverage 186 is summed for every Tipo.
        For i As Integer = 0 To temp.Count - 1

            suma += temp(i).cobSumaAsegurada
        Next
        If suma <> 0 Then
            lstCober.Add(New Cobertura("Responsabilidad civil privada y familiar", suma))
        End If
        suma = 0
        'Responsabilidad civil

        'Cristales
        temp = _Table.FindAll(Function(p) p.seccionID = 7)
        ' This block and the section 8 block below match on section alone, so every coverage id in
        ' the section adds to the same total.
        For i As Integer = 0 To temp.Count - 1
            suma += temp(i).cobSumaAsegurada
        Next
        If suma <> 0 Then
            lstCober.Add(New Cobertura("Cristales", suma))
        End If
        suma = 0
        'Cristales
        If Tipo <> 2 Then
            'equipo
            temp = _Table.FindAll(Function(p) p.seccionID = 8)
            ' Tipo 2 skips equipment and the three section 9 blocks that follow.
            For i As Integer = 0 To temp.Count - 1
                suma += temp(i).cobSumaAsegurada
            Next
            If suma <> 0 Then
                lstCober.Add(New Cobertura("Equipo electrónico y/o electrodoméstico ", suma))
            End If
            suma = 0
        End If

        'equipo
        If Tipo <> 2 Then
            'Articulos 
            temp = _Table.FindAll(Function(p) p.seccionID = 9 And p.coberturaID = 173)
            ' Section 9 is split three ways, into coverage ids 173, 836 and 838. Rows in section 9
            ' with any other coverage id are not shown.
            For i As Integer = 0 To temp.Count - 1
                suma += temp(i).cobSumaAsegurada
            Next

            If suma <> 0 Then
                lstCober.Add(New Cobertura("Robo menaje de casa y articulos valiosos", suma))
            End If
            suma = 0
        End If
        'Articulos 

        If Tipo <> 2 Then
            'Articulos 
            temp = _Table.FindAll(Function(p) p.seccionID = 9 And p.coberturaID = 836)
            For i As Integer = 0 To temp.Count - 1
                suma += temp(i).cobSumaAsegurada
            Next
            If suma <> 0 Then
                lstCober.Add(New Cobertura("Articulos en transito", suma))
            End If
            suma = 0
        End If
        'Articulos 

        If Tipo <> 2 Then
            'Articulos 
            temp = _Table.FindAll(Function(p) p.seccionID = 9 And p.coberturaID = 838)
            For i As Integer = 0 To temp.Count - 1
                suma += temp(i).cobSumaAsegurada
            Next
            If suma <> 0 Then
                lstCober.Add(New Cobertura("Dinero y valores", suma))
            End If

            suma = 0
        End If

        If Tipo <> 2 Then
            ' Fixed entries with zero sums go last. Cerraduras is skipped for Tipo 2, and
            ' Asistencia Loyalty is always added.
            lstCober.Add(New Cobertura("Cerraduras", 0D))
        End If
        lstCober.Add(New Cobertura("Asistencia Loyalty", 0D))
        Return lstCober
    End Function


    ''' <summary>
    ''' Asks the service to generate the policy documents for remote quote Cot in currency mon,
    ''' stores the returned string as UrlPDF on the row with this NoCotizacion, and returns it. If
    ''' the database update throws, the Catch returns "" even though the service call succeeded.
    ''' </summary>
    Public Function GetImprimir(NoCotizacion As String, Cot As Integer, mon As Moneda, ByRef resp As String) As String
        Dim Servicio As New wsLanvora.IwsHogarFlexClient(Bindings(), EndPoint(cfig.url))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Logs.Instancia.Log("ImpresionReq-" & NoCotizacion, Cot.ToString)
            Dim res As String = Servicio.wsGeneraPolizasZip(Cot, mon, cfig.Usuario)
            Logs.Instancia.Log("ImpresionRes-" & NoCotizacion, res)
            ' Esc doubles single quotes so that each value stays inside its quoted literal.
            generico.Instancia.Actualiza("UPDATE PolizaHogar SET UrlPDF = '" & Esc(res) & "' WHERE (NoCotizacion = '" & Esc(NoCotizacion) & "')", "AdmonConnectionString", False)
            Return res

        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("ImpresionErr-" & NoCotizacion, resp)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Inserts the local record for a priced product and returns a newly generated key. That key is
    ''' the NoCotizacion that every later update matches on. req must come from GetCotizar's priced
    ''' path, because Primas(0) and Paquete are read. On any exception it returns "" with resp set.
    ''' </summary>
    Public Function RegistraCotizacion(ByVal user As String, req As Producto, ByRef resp As String) As String
        Dim llave As String = Func.CodSecCNum("Hogar")
        ' The term runs one year from the rate date; AddYears moves a 29 February start to 28
        ' February.
        Dim fechaFinal As DateTime = req.FechaTarifa.AddYears(1)
        Try
            Logs.Instancia.Log("CotizaReq" & llave, req.ToString)
            Dim qry As New StringBuilder
            qry.AppendLine("INSERT INTO PolizaHogar")
            qry.AppendLine("(Status, NoCotizacion, AseguradoraID, Aseguradora, Fecha_Expedicion, Fecha_Inicial, Fecha_Final, ProductoCodigo, Producto, App,")
            qry.AppendLine("Moneda, PrimaNeta, Derecho, Descuento, Recargo, SumaAsegurada, Impuesto, TotalPagar,")
            qry.AppendLine("PrimerPago, SubPago, Referencia, TipoPlan, TipoPago, FormaPago,")
            qry.AppendLine("PrePoliza, ValorID, AnioConstruccion, CP, FormaPagoID, MetodoPagoID, Terremoto, Hidrometeorologico)")
            qry.AppendLine("VALUES(")
            ' Dates are written as yyyyMMdd strings. Status starts at 0, and the insurer id and
            ' name are fixed literals.
            qry.AppendLine("0, '" & llave & "',  14, 'LANVORA', '" & Format(Today, "yyyyMMdd") & "', '" & Format(req.FechaTarifa, "yyyyMMdd") & "', '" & Format(fechaFinal, "yyyyMMdd") & "', '" & Esc(req.ClaveProducto) & "', '" & Esc(req.Producto) & "', '" & Esc(user) & "',")
            ' Numbers are appended unquoted through CStr. SumaAsegurada is always 0, and only the
            ' first Prima is stored.
            qry.AppendLine("'" & req.Paquete.Moneda.ToString & "', " & CStr(req.Primas(0).primaNeta) & ", " & CStr(req.Primas(0).derecho) & ", " & CStr(req.Primas(0).descuento) & ", " & CStr(req.Primas(0).importeRecargo) & ", 0, " & CStr(req.Primas(0).importeImpuesto) & ", " & CStr(req.Primas(0).primaTotal) & ",")
            ' Referencia, TipoPlan and TipoPago are stored as empty strings here; GetCobro fills
            ' Referencia later.
            qry.AppendLine(CStr(req.Primas(0).importePrimerPago) & ", " & CStr(req.Primas(0).importePagoSubsecuente) & ", '" & "" & "', '" & "" & "', '" & "" & "', '" & Esc(req.FormaPago.ToString) & "',")
            ' The two Boolean flags concatenate as "True" or "False" and end up as TRUE or FALSE
            ' after the ToUpper below.
            qry.AppendLine("'" & Esc(req.Cotizacion) & "', " & CStr(req.ValorID) & ", " & CStr(req.Paquete.AnioConstruccion) & ", '" & Esc(req.Paquete.CodigoPostal) & "', " & CStr(req.Paquete.FormaPagoID) & ", " & CStr(req.Paquete.MetodoPagoID) & ", '" & req.Paquete.AmpararTerremoto & "', '" & req.Paquete.AmpararHidrometeorologico & "')")

            ' The whole statement is uppercased, so stored names, the user and every other text
            ' value are saved in uppercase.
            generico.Instancia.Inserta(qry.ToString.ToUpper, "AdmonConnectionString", False)
            ' On success the generated SQL itself is logged as the response.
            Logs.Instancia.Log("CotizaRes" & llave, qry.ToString)
            Return llave
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("CotizaErr" & llave, resp)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Writes the insured person's personal data and address onto the existing row and returns
    ''' NoCotizacion; on failure it returns "" with resp set. The statement is uppercased, as in
    ''' RegistraCotizacion.
    ''' </summary>
    Public Function RegistraEmision(NoCotizacion As String, req As Datos, ByRef resp As String) As String
        Try
            Logs.Instancia.LogXML("EmiteReq" & NoCotizacion, req)

            Dim qry As New StringBuilder
            qry.AppendLine("UPDATE PolizaHogar SET")
            ' The birth date uses yyyyMMdd, and EdoCivil is stored as its integer value.
            qry.AppendLine("Sexo = '" & Esc(req.Asegurado.Sexo) & "', TipoRFC = '" & Esc(req.Asegurado.TipoPersona) & "', RFC = '" & Esc(req.Asegurado.RFC) & "', Nacimiento = '" & Format(req.Asegurado.FechaNacimiento, "yyyyMMdd") & "', Nombre = '" & Esc(req.Asegurado.Nombre) & "', ApellidoP = '" & Esc(req.Asegurado.ApPaterno) & "', ApellidoM = '" & Esc(req.Asegurado.ApMaterno) & "', RazonSoc = '" & Esc(req.Asegurado.RazonSocial) & "', EdoCivil = '" & CInt(req.Asegurado.EdoCivil) & "',")
            qry.AppendLine("Telefono = '" & Esc(req.Asegurado.Telefono) & "', Correo = '" & Esc(req.Asegurado.Email) & "',")
            qry.AppendLine("Calle = '" & Esc(req.Asegurado.Direccion.Calle) & "', NoInt = '" & Esc(req.Asegurado.Direccion.NoInterior) & "', NoExt = '" & Esc(req.Asegurado.Direccion.NoExterior) & "', Colonia = '" & Esc(req.Asegurado.Direccion.Colonia) & "', Municipio = '" & Esc(req.Asegurado.Direccion.Municipio) & "', Estado = '" & Esc(req.Asegurado.Direccion.Estado) & "',")
            ' The numeric address codes go through CStr, without Esc, and are written inside
            ' quotes.
            qry.AppendLine("CodColonia = '" & CStr(req.Asegurado.Direccion.CodColonia) & "', CodMunicipio = '" & CStr(req.Asegurado.Direccion.CodMunicipio) & "', CodEstado = '" & CStr(req.Asegurado.Direccion.CodEstado) & "' ")
            qry.AppendLine("WHERE (NoCotizacion = '" & Esc(NoCotizacion) & "')")


            generico.Instancia.Actualiza(qry.ToString.ToUpper, "AdmonConnectionString", False)
            Logs.Instancia.Log("EmiteRes" & NoCotizacion, qry.ToString)
            Return NoCotizacion
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("EmiteErr" & NoCotizacion, resp)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Looks up the places for a postal code. The service returns XML, and each Table element in it
    ''' becomes one CP built from cod_estado, estado, cod_colonia, colonia and cod_postal. A missing
    ''' child element gives Nothing for that field because of FirstOrDefault.
    ''' </summary>
    Public Function GetCP(CodPostal As String, ByRef resp As String) As List(Of CP)
        Dim Servicio As New wsLanvora.IwsHogarFlexClient(Bindings(), EndPoint(cfig.url))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Logs.Instancia.Log("cpReq-" & CodPostal, CodPostal)
            ' The lookup type 113 is fixed, and the postal code goes in the string argument.
            Dim xml As String = Servicio.wsBuscaDatos(113, cfig.Usuario, 0, 0, CodPostal, "")
            Logs.Instancia.Log("cpResp-" & CodPostal, xml)
            Dim root As Xml.Linq.XDocument = System.Xml.Linq.XDocument.Parse(xml)
            ' Descendants matches by local name without a namespace, so only unqualified Table
            ' elements are found.
            Dim temps As List(Of Xml.Linq.XElement) = root.Root.Descendants("Table").ToList()
            ' A reply with no rows is reported as a failure and returns Nothing, not an empty
            ' list.
            If temps.Count = 0 Then

                resp = "No se tienen obtener el CP"
                Return Nothing

            End If
            Dim lstCPs As New List(Of CP)
            For i As Integer = 0 To temps.Count - 1
                lstCPs.Add(New CP((From xe As Xml.Linq.XElement In temps(i).Elements("cod_estado") Select CStr(xe)).FirstOrDefault(), (From xe As Xml.Linq.XElement In temps(i).Elements("estado") Select CStr(xe)).FirstOrDefault(), (From xe As Xml.Linq.XElement In temps(i).Elements("cod_colonia") Select CStr(xe)).FirstOrDefault(), (From xe As Xml.Linq.XElement In temps(i).Elements("colonia") Select CStr(xe)).FirstOrDefault(), (From xe As Xml.Linq.XElement In temps(i).Elements("cod_postal") Select CStr(xe)).FirstOrDefault()))
            Next
            Return lstCPs
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("cpErr-" & CodPostal, resp)
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Issues the policy. It copies the contractor, insured and billing data into the emission
    ''' object, calls the service, and on success records the policy number, key and document path
    ''' on the local row with Status 2. Its payload must stay in step with ValidaEmision, which
    ''' builds the same object.
    ''' </summary>
    Public Function GetEmitir(NoCotizacion As String, Req As EmiteReq, ByRef resp As String) As SetPoliza
        Dim Servicio As New wsLanvora.IwsHogarFlexClient(Bindings(), EndPoint(cfig.url))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Dim Generales As New wsLanvora.clsDatosEmision
            Generales.pBeneficiarioPreferente = ""
            Generales.pApellidoMaternoContratante = Req.Contratante.ApMaterno
            Generales.pApellidoPaternoContratante = Req.Contratante.ApPaterno
            Generales.pNombreContratante = Req.Contratante.Nombre
            Generales.pCalleContratante = Req.Contratante.Direccion.Calle
            Generales.pCodigoPostalContratante = Req.Contratante.Direccion.CP
            Generales.pFechaNacimientoContratante = Req.Contratante.FechaNacimiento
            Generales.pNumeroExteriorContratante = Req.Contratante.Direccion.NoExterior
            ' Val reads leading digits only, so "12B" becomes 12 and "" or "A" becomes 0, before
            ' CInt.
            Generales.pNumeroInteriorContratante = CInt(Val(Req.Contratante.Direccion.NoInterior))
            Generales.pCodigoColoniaContratante = Req.Contratante.Direccion.CodColonia
            Generales.pCodigoEstadoContratante = Req.Contratante.Direccion.CodEstado
            Generales.pEmailContratante = Req.Contratante.Email
            Generales.pEstadoCivilContratante = CInt(Req.Contratante.EdoCivil)
            Generales.pNextelContratante = ""
            Generales.pRfcContratante = Req.Contratante.RFC
            Generales.pSexoContratante = Req.Contratante.Sexo
            Generales.pTelefonoCasaContratante = Req.Contratante.Telefono
            Generales.pTelefonoOficinaContratante = ""
            Generales.pTipoPersonaContratante = Req.Contratante.TipoPersona
            Generales.pCodigoColoniaAsegurado = Req.Asegurado.Direccion.CodColonia
            Generales.pCodigoEstadoAsegurado = Req.Asegurado.Direccion.CodEstado
            Generales.pEmail = Req.Asegurado.Email
            Generales.pEstadoCivil = CInt(Req.Asegurado.EdoCivil)
            Generales.pNextel = ""
            Generales.pRfc = Req.Asegurado.RFC
            Generales.pSexo = Req.Asegurado.Sexo
            Generales.pTelefonoCasa = Req.Asegurado.Telefono
            Generales.pTelefonoOficina = ""
            Generales.pTipoPersona = Req.Asegurado.TipoPersona
            ' The validity dates match the one-year term that RegistraCotizacion wrote.
            Generales.pFecFinVig = Req.fechaTarifa.AddYears(1)
            Generales.pFecIniVig = Req.fechaTarifa
            ' The receipt number and account number are sent empty or zero; the bank code, holder
            ' and expiry come from Cobranza.
            Generales.pNumeroRecibo = 0
            Generales.pTitularCuenta = Req.Cobranza.Titular
            Generales.pCodigoBanco = CStr(Req.Cobranza.banco)
            Generales.pFechaVencimiento = Req.Cobranza.Vencimiento
            Generales.pNumeroCuenta = ""
            Generales.pNumeroInterior = CInt(Val(Req.Asegurado.Direccion.NoInterior))


            Logs.Instancia.LogXML("EmisionReq-" & NoCotizacion, Req)
            ' Arguments are positional and must keep the service's order. Ramo fills two
            ' positions, and the run of 1s and the trailing False are fixed values.
            Dim res As String = Servicio.wsEmitirPolizaAgenteArt140(Req.Cotizacion, Req.Asegurado.Nombre, Req.Asegurado.ApPaterno, Req.Asegurado.ApMaterno, Req.Asegurado.FechaNacimiento, Req.Asegurado.Direccion.Calle, Req.Asegurado.Direccion.NoExterior, cfig.Usuario, Req.Cobranza.FormaPago, Req.Cobranza.Conducto, Req.Asegurado.Direccion.CP, Req.fechaTarifa, Generales, Pais, Nacionalidad, "", tpoIdentificacion, "", Ramo, "", "", Ramo, tpoCompania, "", 1, 1, 1, 1, 1, 1, 1, False)
            Logs.Instancia.Log("EmisionRes-" & NoCotizacion, res)
            Dim ds As DataSet = convertToDataSet(res)
            If ds.Tables.Count = 0 Then
                resp = "No se pudo emitir"
                Return Nothing
            End If
            ' A policy number that compares as zero means rejection, and errTdc carries the
            ' reason.
            If ds.Tables(0).Rows(0)("numeroPoliza").ToString = 0 Then
                resp = ds.Tables(0).Rows(0)("errTdc").ToString
                Return Nothing
            End If
            ' Table 0 row 0 must contain numeroPoliza, Clave and RutaPolizasZip; a missing column
            ' throws and the Catch reports it.
            Dim poliza As New SetPoliza With {.numeroPoliza = ds.Tables(0).Rows(0)("numeroPoliza").ToString, .Clave = ds.Tables(0).Rows(0)("Clave").ToString, .RutaPolizasZip = ds.Tables(0).Rows(0)("RutaPolizasZip").ToString}
            Dim qry As New StringBuilder
            qry.AppendLine("UPDATE PolizaHogar SET")
            qry.AppendLine("NoPoliza = '" & Esc(poliza.numeroPoliza) & "', Status = 2,")
            qry.AppendLine("Clave = '" & Esc(poliza.Clave) & "', UrlPDF = '" & Esc(poliza.RutaPolizasZip) & "' ")
            qry.AppendLine("WHERE (NoCotizacion = '" & Esc(NoCotizacion) & "')")


            ' Unlike the other inserts and updates, this statement is not uppercased, so the
            ' returned values are stored as received.
            generico.Instancia.Actualiza(qry.ToString, "AdmonConnectionString", False)
            Return poliza
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("EmisionErr-" & NoCotizacion, resp)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Runs the service's validation of the same emission data without issuing the policy or
    ''' writing to the database. It returns True only when table 0 reports resultado 0.
    ''' </summary>
    Public Function ValidaEmision(NoCotizacion As String, Req As EmiteReq, ByRef resp As String) As Boolean
        Dim Servicio As New wsLanvora.IwsHogarFlexClient(Bindings(), EndPoint(cfig.url))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Dim Generales As New wsLanvora.clsDatosEmision
            Generales.pBeneficiarioPreferente = ""
            Generales.pApellidoMaternoContratante = Req.Contratante.ApMaterno
            Generales.pApellidoPaternoContratante = Req.Contratante.ApPaterno
            Generales.pNombreContratante = Req.Contratante.Nombre
            Generales.pCalleContratante = Req.Contratante.Direccion.Calle
            Generales.pCodigoPostalContratante = Req.Contratante.Direccion.CP
            Generales.pFechaNacimientoContratante = Req.Contratante.FechaNacimiento
            Generales.pNumeroExteriorContratante = Req.Contratante.Direccion.NoExterior
            Generales.pNumeroInteriorContratante = CInt(Val(Req.Contratante.Direccion.NoInterior))
            Generales.pCodigoColoniaContratante = Req.Contratante.Direccion.CodColonia
            Generales.pCodigoEstadoContratante = Req.Contratante.Direccion.CodEstado
            Generales.pEmailContratante = Req.Contratante.Email
            Generales.pEstadoCivilContratante = CInt(Req.Contratante.EdoCivil)
            Generales.pNextelContratante = ""
            Generales.pRfcContratante = Req.Contratante.RFC
            Generales.pSexoContratante = Req.Contratante.Sexo
            Generales.pTelefonoCasaContratante = Req.Contratante.Telefono
            Generales.pTelefonoOficinaContratante = ""
            Generales.pTipoPersonaContratante = Req.Contratante.TipoPersona
            Generales.pCodigoColoniaAsegurado = Req.Asegurado.Direccion.CodColonia
            Generales.pCodigoEstadoAsegurado = Req.Asegurado.Direccion.CodEstado
            Generales.pEmail = Req.Asegurado.Email
            Generales.pEstadoCivil = CInt(Req.Asegurado.EdoCivil)
            Generales.pNextel = ""
            Generales.pRfc = Req.Asegurado.RFC
            Generales.pSexo = Req.Asegurado.Sexo
            Generales.pTelefonoCasa = Req.Asegurado.Telefono
            Generales.pTelefonoOficina = ""
            Generales.pTipoPersona = Req.Asegurado.TipoPersona
            Generales.pFecFinVig = Req.fechaTarifa.AddYears(1)
            Generales.pFecIniVig = Req.fechaTarifa
            Generales.pNumeroRecibo = 0
            Generales.pTitularCuenta = Req.Cobranza.Titular
            Generales.pCodigoBanco = CStr(Req.Cobranza.banco)
            Generales.pFechaVencimiento = Req.Cobranza.Vencimiento
            Generales.pNumeroCuenta = ""
            Generales.pNumeroInterior = CInt(Val(Req.Asegurado.Direccion.NoInterior))

            Logs.Instancia.LogXML("ValEmisionReq-" & NoCotizacion, Req)

            ' Same positional arguments as the emission call, minus the final Boolean.
            Dim res As String = Servicio.wsValidarPolizaAgenteArt140(Req.Cotizacion, Req.Asegurado.Nombre, Req.Asegurado.ApPaterno, Req.Asegurado.ApMaterno, Req.Asegurado.FechaNacimiento, Req.Asegurado.Direccion.Calle, Req.Asegurado.Direccion.NoExterior, cfig.Usuario, Req.Cobranza.FormaPago, Req.Cobranza.Conducto, Req.Asegurado.Direccion.CP, Req.fechaTarifa, Generales, Pais, Nacionalidad, "", tpoIdentificacion, "", Ramo, "", "", Ramo, tpoCompania, "", 1, 1, 1, 1, 1, 1, 1)
            Logs.Instancia.Log("ValEmisionRes-" & NoCotizacion, res)
            Dim ds As DataSet = convertToDataSet(res)
            If ds.Tables.Count = 0 Then
                resp = "No se pudo emitir"
                Return False
            End If
            ' Compared numerically, as in GetCotizar: any value other than 0 returns errMsg.
            If ds.Tables(0).Rows(0)("resultado").ToString = 0 Then
            Else
                resp = ds.Tables(0).Rows(0)("errMsg").ToString
                Return False
            End If
            Return True
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("ValEmisionErr-" & NoCotizacion, resp)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Asks the payment service to analyse a card number sent with plazo 2 and every other field
    ''' zero. It returns True when error is 0; otherwise error_Message goes to resp and it returns
    ''' False.
    ''' </summary>
    Public Function ValidaCobro1(NoCotizacion As String, tarjeta As String, ByRef resp As String) As Boolean
        Dim Servicio As New wsPay.PaymentClient(Bindings(), EndPoint(cfig.urlPay))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try

            Dim Tar As New wsPay.TarjetaEntity With {._idPlazo = 2, ._cuenta = tarjeta, ._conductoPago = 0, ._idBanco = 0, ._titular = 0, ._CCS = 0, ._anioExpiracion = 0, ._mesExpiracion = 0}

            ' Right keeps only the last four digits in the log; a string shorter than four
            ' characters is logged whole.
            Logs.Instancia.Log("ValCobroReq-" & NoCotizacion, "****" & Right(tarjeta, 4))
            Dim res As wsPay.AnalizaTarjetaEntity = Servicio.AnalizaTarjetaBancaria(Tar)
            Logs.Instancia.LogXML("ValCobroRes-" & NoCotizacion, res)

            If res.error = 0 Then
                Dim tipocuenta As Integer = res.tarjeta._conductoPago
                Dim idbanco As Integer = CInt(res.tarjeta._idBanco)
                Dim numero As String = res.tarjeta._cuenta
            Else
                resp = res.error_Message
                Return False
            End If

            Return True
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("ValCobroErr-" & NoCotizacion, resp)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the basic card checks on the full card data with plazo 1. With errorCode 0 the result
    ''' is isValid, so a clean reply can still return False while resp stays unchanged.
    ''' </summary>
    Public Function ValidaCobro(NoCotizacion As String, req As Cobranza, ByRef resp As String) As Boolean
        Dim Servicio As New wsPay.PaymentClient(Bindings(), EndPoint(cfig.urlPay))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try

            Dim Tar As New wsPay.TarjetaEntity With {._idPlazo = 1, ._cuenta = req.noTarjeta, ._conductoPago = req.Conducto, ._idBanco = req.banco, ._titular = 0, ._CCS = req.cvv, ._anioExpiracion = req.Anio, ._mesExpiracion = req.Mes}

            Logs.Instancia.Log("ValCobroReq-" & NoCotizacion, "****" & Right(req.noTarjeta, 4))

            Dim res As wsPay.ValidaResultEntity = Servicio.ValidacionesBasicasTarjeta(Tar)
            Logs.Instancia.LogXML("ValCobroRes-" & NoCotizacion, res)

            If res.errorCode = 0 Then
            Else
                resp = res.errorDescription
                Return False
            End If

            Return res.isValid
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("ValCobroErr-" & NoCotizacion, resp)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Checks whether recurring charges are allowed on a card number, sent with plazo 2 and the
    ''' other fields zero. Results are read as in ValidaCobro.
    ''' </summary>
    Public Function ValidaCargos(NoCotizacion As String, tarjeta As String, ByRef resp As String) As Boolean
        Dim Servicio As New wsPay.PaymentClient(Bindings(), EndPoint(cfig.urlPay))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Dim Tar As New wsPay.TarjetaEntity With {._idPlazo = 2, ._cuenta = tarjeta, ._conductoPago = 0, ._idBanco = 0, ._titular = 0, ._CCS = 0, ._anioExpiracion = 0, ._mesExpiracion = 0}

            Logs.Instancia.Log("ValCargosReq-" & NoCotizacion, "****" & Right(tarjeta, 4))


            Dim res As wsPay.ValidaResultEntity = Servicio.ValidaCargoRecurrente(Tar)
            Logs.Instancia.LogXML("ValCargosRes-" & NoCotizacion, res)
            If res.errorCode = 0 Then
            Else
                resp = res.errorDescription
                Return False
            End If

            Return res.isValid
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("ValCargosErr-" & NoCotizacion, resp)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Submits the actual charge. When ResultType is 1 it builds a Pago from the result's detail
    ''' block, stores the payment data on the row with Status 1, and returns the Pago; otherwise
    ''' resp gets the description. Only the last four card digits are stored.
    ''' </summary>
    Public Function GetCobro(NoCotizacion As String, req As Cobranza, ByRef resp As String) As Pago
        Dim Servicio As New wsPay.PaymentClient(Bindings(), EndPoint(cfig.urlPay))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            ' The currency is sent as the enum name, and the card holder is included only in this
            ' call, not in the validation calls.
            Dim Payment As New wsPay.SubmitPaymentEntity With {.Username = cfig.Usuario, .currency = req.Moneda.ToString, .monto = req.Monto, .referencia = req.Referencia, .tarjeta = New wsPay.TarjetaEntity With {._idPlazo = 1, ._cuenta = req.noTarjeta, ._conductoPago = req.Conducto, ._idBanco = req.banco, ._titular = req.Titular, ._CCS = req.cvv, ._anioExpiracion = req.Anio, ._mesExpiracion = req.Mes}}


            Logs.Instancia.Log("CobroReq-" & NoCotizacion, "****" & Right(req.noTarjeta, 4))
            Dim res As wsPay.PaymentResultEntity = Servicio.SubmitPayment(Payment)
            Logs.Instancia.LogXML("CobroRes-" & NoCotizacion, res)
            If res.result.ResultType = 1 Then
                Dim cobro As New Pago With {.amount = CDec(res.santanderPaymentResult.amount), .Autorizacion = res.santanderPaymentResult.auth, .Operacion = res.santanderPaymentResult.foliocpagos, .RefPago = res.santanderPaymentResult.reference, .cc_name = res.santanderPaymentResult.cc_name, .cc_number = res.santanderPaymentResult.cc_number, .cc_type = res.santanderPaymentResult.cc_type}


                Dim qry As New StringBuilder
                qry.AppendLine("UPDATE PolizaHogar SET")
                ' MetodoPagoID is overwritten with the payment conduit, which replaces the value
                ' inserted at quote time.
                qry.AppendLine("Status = 1, MetodoPagoID = '" & CInt(req.Conducto) & "', NoTarjeta = '" & Esc("****" & Right(req.noTarjeta, 4)) & "',")
                ' Titular must not be Nothing: ToUpper would throw after the charge was submitted,
                ' and the Catch would then return Nothing.
                qry.AppendLine("Vigencia = '" & Esc(req.Vencimiento) & "', Titular = '" & Esc(req.Titular.ToUpper) & "', BancoID = '" & CStr(req.banco) & "',")
                qry.AppendLine("Referencia = '" & Esc(req.Referencia) & "', Recibo = '" & Esc(req.Recibo) & "', ")
                qry.AppendLine("RefPago = '" & Esc(cobro.RefPago) & "', Autorizacion = '" & Esc(cobro.Autorizacion) & "', Operacion = '" & Esc(cobro.Operacion) & "', ")
                qry.AppendLine("cc_name = '" & Esc(cobro.cc_name) & "', cc_number = '" & Esc(cobro.cc_number) & "', cc_type = '" & Esc(cobro.cc_type) & "', amount = " & CStr(cobro.amount) & " ")
                qry.AppendLine("WHERE (NoCotizacion = '" & Esc(NoCotizacion) & "')")


                generico.Instancia.Actualiza(qry.ToString, "AdmonConnectionString", False)
                Return cobro
            Else
                resp = res.result.Description
                Return Nothing
            End If

        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("CobroErr-" & NoCotizacion, resp)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Requests a payment reference for remote quote Cotizacion. An importe that compares as 0
    ''' means failure, and in that case the referencia column holds the message. Otherwise it
    ''' returns the reference, amount and receipt number.
    ''' </summary>
    Public Function GetReferencia(NoCotizacion As String, Cotizacion As Integer, ByRef resp As String) As ReferenciaPago
        Dim Servicio As New wsLanvora.IwsHogarFlexClient(Bindings(), EndPoint(cfig.url))

        Servicio.ClientCredentials.UserName.UserName = cfig.Usuario
        Servicio.ClientCredentials.UserName.Password = cfig.Password
        Try
            Logs.Instancia.Log("ReferenciaReq-" & NoCotizacion, Cotizacion.ToString)

            Dim res As String = Servicio.wsGeneraReferenciaPago(Cotizacion, cfig.Usuario)
            Logs.Instancia.LogXML("ReferenciaRes-" & NoCotizacion, res)
            Dim ds As DataSet = convertToDataSet(res)
            If ds.Tables.Count = 0 Then
                resp = "No se pudo obtener la referencia de pago"
                Return Nothing
            End If
            If ds.Tables(0).Rows(0)("importe").ToString = 0 Then
                resp = ds.Tables(0).Rows(0)("referencia").ToString
                Return Nothing
            End If
            ' importe is parsed with CDec in the current culture.
            Dim referencia As New ReferenciaPago With {.referencia = ds.Tables(0).Rows(0)("referencia").ToString, .importe = CDec(ds.Tables(0).Rows(0)("importe").ToString), .numeroRecibo = ds.Tables(0).Rows(0)("numeroRecibo").ToString}

            Return referencia
        Catch ex As Exception
            resp = ex.Message
            Logs.Instancia.Log("ReferenciaErr-" & NoCotizacion, resp)
            Return Nothing
        End Try
    End Function

#End Region

#Region "utils"

    ''' <summary>
    ''' Decodes a base64 document, writes it to the Polizas folder resolved against the current web
    ''' request, and returns the physical path. Invalid base64, or a call made outside a request,
    ''' throws and is reported by the outer Catch. FileMode.Create overwrites an existing file of
    ''' the same name.
    ''' </summary>
    Public Function GetUrlPDFPoliza(FileName As String, DocumentBody As String, ByRef resp As String) As String
        Try
            Dim archivo As System.IO.FileStream = Nothing
            Dim bytes As Byte() = Convert.FromBase64String(DocumentBody)
            Dim Path As String = System.Web.HttpContext.Current.Server.MapPath("Polizas\" & FileName)
            Try
                archivo = New System.IO.FileStream(Path, System.IO.FileMode.Create)
                archivo.Write(bytes, 0, bytes.Length)
                archivo.Close()
            Catch ex As Exception
                resp = ex.Message
                Return ""
            End Try
            Return Path
        Catch ex As Exception
            resp = ex.Message
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds an HTML mail to the address in pol.Poliza, with four documents written to disk
    ''' through GetUrlPDFPoliza. It returns "" when the mail is sent and an error message otherwise.
    ''' </summary>
    Public Function EnviaPoliza(NoCotizacion As String, Optional asuntoEMail As String = "Contratación de Póliza de Mascota", Optional displayNameEMail As String = "Selravik", Optional bodyEMail As String = "") As String
        Dim resp As String = ""
        Dim pol As Object
        Dim EMailDestino As String = pol.Poliza
        If pol Is Nothing Then
            Return resp
        End If
        Dim mailMessage As New MailMessage()
        mailMessage.From = New MailAddress(General.smtp_from, displayNameEMail, System.Text.Encoding.UTF8)
        mailMessage.[To].Add(New MailAddress(EMailDestino))
        mailMessage.Subject = asuntoEMail
        mailMessage.SubjectEncoding = System.Text.Encoding.UTF8
        mailMessage.Body = bodyEMail + bodyDefaultEMail(pol)
        Try
            ' On failure GetUrlPDFPoliza returns "" with resp set, and building an Attachment from
            ' "" then throws. The Catch keeps the first message already in resp.
            mailMessage.Attachments.Add(New Attachment(GetUrlPDFPoliza(pol.CaratulaNombre, pol.Caratula, resp)))
            mailMessage.Attachments.Add(New Attachment(GetUrlPDFPoliza(pol.ReciboNombre, pol.Recibo, resp)))
            mailMessage.Attachments.Add(New Attachment(GetUrlPDFPoliza(pol.AvisoCobroNombre, pol.AvisoCobro, resp)))
            mailMessage.Attachments.Add(New Attachment(GetUrlPDFPoliza(pol.CondicionesGeneralesNombre, pol.CondicionesGenerales, resp)))
        Catch ex As Exception
            If resp = "" Then resp = ex.Message
        End Try
        mailMessage.IsBodyHtml = True
        mailMessage.Priority = MailPriority.Normal
        ' Nothing is sent if any attachment failed.
        If resp <> "" Then
            Return resp
        End If
        Try
            ' SMTP host, port, SSL and credentials all come from General, and Send blocks until
            ' the server answers.
            Dim sc As New SmtpClient()
            sc.Credentials = New System.Net.NetworkCredential(General.smtp_user, General.smtp_pass)
            sc.Host = General.smtp_host
            sc.Port = General.smtp_port
            sc.EnableSsl = General.smtp_ssl
            sc.Send(mailMessage)
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string, so the mail body is bodyEMail alone.
    ''' </summary>
    Protected Function bodyDefaultEMail(docs As Object) As String
        Dim body As String = ""


        Return body
    End Function

    ''' <summary>
    ''' Builds the binding used for both the insurance and the payment clients. Seg seconds becomes
    ''' the send timeout, so the default 300 gives five minutes. Message size limits are raised to
    ''' Integer.MaxValue so large document replies are accepted. TransportWithMessageCredential
    ''' requires an HTTPS endpoint.
    ''' </summary>
    Public Function Bindings(Optional Seg As Integer = 300) As BasicHttpBinding
        Dim _time As New TimeSpan(0, 0, Seg)
        Dim _binding As New BasicHttpBinding
        _binding.Name = "BasicHttpBinding_IwsHogarFlex"
        _binding.SendTimeout = _time
        _binding.MaxBufferPoolSize = Integer.MaxValue
        _binding.MaxReceivedMessageSize = Integer.MaxValue
        _binding.Security.Mode = BasicHttpSecurityMode.TransportWithMessageCredential
        Return _binding

    End Function

    ''' <summary>
    ''' New Uri throws UriFormatException on a malformed or relative URL, and an empty header array
    ''' adds no address headers.
    ''' </summary>
    Public Function EndPoint(ByVal iUrl As String) As EndpointAddress
        ' Get the correct endpoint
        Return New EndpointAddress(New Uri(iUrl), New System.ServiceModel.Channels.AddressHeader() {})
    End Function

    ''' <summary>
    ''' Loads a service XML reply into a DataSet. ReadXml infers the schema, so repeated elements
    ''' under the root become tables, and callers read the first row of table 0. XmlResolver is set
    ''' to Nothing so that external resources referenced by the XML are not fetched.
    ''' </summary>
    Public Function convertToDataSet(toDataSet As String) As System.Data.DataSet
        Dim dataSet As New DataSet
        Dim xml As New Xml.XmlTextReader(New System.IO.StringReader(toDataSet))
        xml.XmlResolver = Nothing
        dataSet.ReadXml(xml)
        Return dataSet
    End Function

    Public Function convertToArray(str As String) As Object
        Dim returnArray As Array = Nothing
        Dim xml As New Xml.XmlTextReader(New System.IO.StringReader(str))
        Return returnArray
    End Function

    ''' <summary>
    ''' Prepares a string for a quoted SQL literal. Nothing becomes "", and each single quote is
    ''' doubled, so O'Neil becomes O''Neil. Every text value concatenated into the PolizaHogar
    ''' statements goes through it.
    ''' </summary>
    Private Function Esc(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("'", "''")
    End Function

#End Region


End Class
