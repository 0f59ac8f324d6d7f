' Stand-in for the insurer's SOAP service (IwsHogarFlex), the operations Cotizador calls: answers
' computed from the request and the catalogue in catalogo.json; quotes and policies kept while it runs.
Imports System.Text.Json

Public Module Aseguradora

    Public Class Colonia
        Public Property Cod As String
        Public Property Nombre As String
    End Class

    Public Class CodigoPostal
        Public Property Cp As String
        Public Property CodEstado As String
        Public Property Estado As String
        Public Property Colonias As List(Of Colonia)
    End Class

    Public Class CoberturaPaquete
        Public Property SeccionID As Integer
        Public Property Seccion As String
        Public Property CoberturaID As Integer
        Public Property DescripcionCobertura As String
        Public Property DescripcionDeducible As String
        Public Property SumaAsegurada As Decimal
    End Class

    Public Class Paquete
        Public Property Id As Integer
        Public Property Agrupador As String
        Public Property Coberturas As List(Of CoberturaPaquete)
    End Class

    Public Class Catalogo
        Public Property CodigosPostales As List(Of CodigoPostal)
        Public Property TasasPorMil As Dictionary(Of String, Decimal)
        Public Property Paquetes As List(Of Paquete)
    End Class

    Private Class Cotizacion
        Public Property Cp As String
        Public Property PrimerPago As Decimal
        Public Property Poliza As String
        Public Property Impresion As String
    End Class

    Private ReadOnly Datos As Catalogo = JsonSerializer.Deserialize(Of Catalogo)(
        IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "catalogo.json")), New JsonSerializerOptions With {.PropertyNameCaseInsensitive = True})
    Private ReadOnly Cotizaciones As New Dictionary(Of Integer, Cotizacion)
    Private ReadOnly Bloqueo As New Object
    Private UltimaCotizacion As Integer = 70000
    Private UltimaPoliza As Integer = 5100000

    ' Surcharge and number of payments by FormaPagoID.
    Private ReadOnly Recargos As New Dictionary(Of Integer, (Porcentaje As Decimal, Pagos As Integer)) From {
        {FormaPagoID.Contado, (0D, 1)}, {FormaPagoID.Semestral, (3D, 2)}, {FormaPagoID.Trimestral, (5D, 4)}, {FormaPagoID.Mensual, (7D, 12)}}
    Private Const Derecho As Decimal = 250D
    Private Const Impuesto As Decimal = 16D

    Public Function Atiende(op As XElement) As XElement
        SyncLock Bloqueo
            Select Case op.Name.LocalName
                Case "wsBuscaDatos" : Return Resultado(op, BuscaDatos(op))
                Case "wsCotizarAgentePaquete" : Return Resultado(op, Cotiza(op))
                Case "wsValidarPolizaAgenteArt140" : Return Resultado(op, Valida(op))
                Case "wsEmitirPolizaAgenteArt140" : Return Resultado(op, Emite(op))
                Case "wsGeneraReferenciaPago" : Return Resultado(op, Referencia(op))
                Case "wsGeneraPolizasZip" : Return Resultado(op, Impresion(op))
            End Select
            Return Nothing
        End SyncLock
    End Function

    ''' <summary>A DataSet as XML: one element a row, named after its table, one child a column.</summary>
    Private Function DataSetXml(ParamArray tablas() As (Nombre As String, Filas As IEnumerable(Of Dictionary(Of String, Object)))) As String
        Return New XElement("NewDataSet",
            From t In tablas, fila In t.Filas
            Select New XElement(t.Nombre, From c In fila Select New XElement(c.Key, c.Value))).ToString()
    End Function

    Private Function Fila(ParamArray columnas() As (String, Object)) As Dictionary(Of String, Object)
        Return columnas.ToDictionary(Function(c) c.Item1, Function(c) c.Item2)
    End Function

    Private Function BuscaDatos(op As XElement) As String
        Dim tipo = Entero(op, "intTipo")
        If tipo = 113 Then
            Dim cp = Datos.CodigosPostales.FirstOrDefault(Function(c) c.Cp = Texto(op, "strCadena1"))
            Dim colonias = If(cp Is Nothing, New List(Of Colonia), cp.Colonias)
            Return DataSetXml(("Table", From c In colonias Select Fila(("cod_estado", cp.CodEstado), ("estado", cp.Estado), ("cod_colonia", c.Cod), ("colonia", c.Nombre), ("cod_postal", cp.Cp))))
        End If
        Dim paquete = Datos.Paquetes.FirstOrDefault(Function(p) tipo = CInt(Configuracion("ClaveEmpresa")) AndAlso p.Id = Entero(op, "intValor1") AndAlso p.Agrupador = Texto(op, "strCadena2"))
        Dim coberturas = If(paquete Is Nothing, New List(Of CoberturaPaquete), paquete.Coberturas)
        Return DataSetXml(("Table", From c In coberturas Select Fila(("seccionID", c.SeccionID), ("seccion", c.Seccion), ("coberturaID", c.CoberturaID),
            ("descripcionCobertura", c.DescripcionCobertura), ("descripcionDeducible", c.DescripcionDeducible), ("cobSumaAsegurada", c.SumaAsegurada))))
    End Function

    Private Function Falla(columna As String, mensaje As String) As String
        Return DataSetXml(("Table", {Fila(("resultado", 1), (columna, mensaje))}))
    End Function

    Private Function Cotiza(op As XElement) As String
        Dim cp = Texto(op, "sCodigoPostal")
        If Not Datos.CodigosPostales.Any(Function(c) c.Cp = cp) Then Return Falla("errMsg", "Código postal " & cp & " no encontrado")
        Dim formaPago = Entero(op, "iFormaPagoID")
        If Not Recargos.ContainsKey(formaPago) Then Return Falla("errMsg", "Forma de pago " & formaPago & " no válida")
        Dim coberturas = (From t In XElement.Parse(If(Texto(op, "dsPaquete"), "<NewDataSet/>")).Elements("Table")
                          Select New CoberturaPaquete With {.SeccionID = CInt(t.Element("seccionID")), .Seccion = CStr(t.Element("seccion")),
                              .CoberturaID = CInt(t.Element("coberturaID")), .DescripcionCobertura = CStr(t.Element("descripcionCobertura")),
                              .DescripcionDeducible = CStr(t.Element("descripcionDeducible")), .SumaAsegurada = CDec(t.Element("cobSumaAsegurada"))}).ToList()
        If coberturas.Count = 0 Then Return Falla("errMsg", "El paquete no tiene coberturas")
        Dim bienes = coberturas.Where(Function(c) c.SeccionID <= 2).Sum(Function(c) c.SumaAsegurada)
        If CBool(Texto(op, "bAmpararTerremoto")) Then
            coberturas.Add(New CoberturaPaquete With {.SeccionID = 10, .Seccion = "Terremoto", .CoberturaID = 1, .DescripcionCobertura = "Terremoto y erupcion volcanica", .DescripcionDeducible = "2% de la suma asegurada", .SumaAsegurada = bienes})
        End If
        If CBool(Texto(op, "bAmpararHidrometeorologico")) Then
            coberturas.Add(New CoberturaPaquete With {.SeccionID = 11, .Seccion = "Hidrometeorologicos", .CoberturaID = 2, .DescripcionCobertura = "Riesgos hidrometeorologicos", .DescripcionDeducible = "1% de la suma asegurada", .SumaAsegurada = bienes})
        End If

        Dim primas = coberturas.Select(Function(c) Math.Round(c.SumaAsegurada * Datos.TasasPorMil(CStr(c.SeccionID)) / 1000D, 2)).ToList()
        Dim primaNeta = primas.Sum()
        Dim forma = Recargos(formaPago)
        Dim recargo = Math.Round(primaNeta * forma.Porcentaje / 100D, 2)
        Dim iva = Math.Round((primaNeta + recargo + Derecho) * Impuesto / 100D, 2)
        Dim total = primaNeta + recargo + Derecho + iva
        Dim subsecuente = Math.Round((total - Derecho) / forma.Pagos, 2)
        Dim primerPago = total - subsecuente * (forma.Pagos - 1)

        UltimaCotizacion += 1
        Cotizaciones(UltimaCotizacion) = New Cotizacion With {.Cp = cp, .PrimerPago = primerPago}
        Return DataSetXml(
            ("Table", {Fila(("resultado", 0), ("errMsg", ""), ("primaNeta", primaNeta), ("derecho", Derecho), ("importeRecargo", recargo), ("porcentajeRecargo", forma.Porcentaje),
                ("importeImpuesto", iva), ("porcentajeImpuesto", Impuesto), ("primaTotal", total), ("importePrimerPago", primerPago), ("importePagoSubsecuente", subsecuente), ("cotizacion", UltimaCotizacion))}),
            ("Table1", coberturas.Select(Function(c, i) Fila(("seccionID", c.SeccionID), ("seccion", c.Seccion), ("cobSumaAsegurada", c.SumaAsegurada), ("cobPrimaNeta", primas(i)),
                ("coberturaID", c.CoberturaID), ("descripcionCobertura", c.DescripcionCobertura), ("descripcionDeducible", c.DescripcionDeducible)))))
    End Function

    ''' <summary>What is wrong with the issue data of a quote, or "" when it is complete and fits it.</summary>
    Private Function Revisa(op As XElement) As String
        Dim cotizacion As Cotizacion = Nothing
        If Not Cotizaciones.TryGetValue(Entero(op, "iDocumentoId"), cotizacion) Then Return "La cotización " & Texto(op, "iDocumentoId") & " no existe"
        For Each campo In {"sNombreRS", "sApellidoPaterno", "sCalle", "sNumeroExterior"}
            If String.IsNullOrWhiteSpace(Texto(op, campo)) Then Return "Falta el dato " & campo
        Next
        If Texto(op, "sCPAseg") <> cotizacion.Cp Then Return "El código postal " & Texto(op, "sCPAseg") & " no es el de la cotización"
        Dim nacimiento = Xml.XmlConvert.ToDateTime(Texto(op, "dFechaNacimiento"), Xml.XmlDateTimeSerializationMode.Unspecified)
        Dim edad = Today.Year - nacimiento.Year - If(nacimiento.AddYears(Today.Year - nacimiento.Year) > Today, 1, 0)
        If edad < 18 OrElse edad > 99 Then Return "La edad del asegurado (" & edad & ") no es asegurable"
        Return ""
    End Function

    Private Function Valida(op As XElement) As String
        Dim errorEmision = Revisa(op)
        Return DataSetXml(("Table", {Fila(("resultado", If(errorEmision = "", 0, 1)), ("errMsg", errorEmision))}))
    End Function

    Private Function Emite(op As XElement) As String
        Dim errorEmision = Revisa(op)
        If errorEmision = "" AndAlso Cotizaciones(Entero(op, "iDocumentoId")).Poliza IsNot Nothing Then errorEmision = "La cotización ya fue emitida"
        If errorEmision <> "" Then Return DataSetXml(("Table", {Fila(("numeroPoliza", 0), ("errTdc", errorEmision))}))
        Dim cotizacion = Cotizaciones(Entero(op, "iDocumentoId"))
        UltimaPoliza += 1
        cotizacion.Poliza = CStr(UltimaPoliza)
        cotizacion.Impresion = "Polizas/P014" & cotizacion.Poliza.PadLeft(20, "0"c) & ".zip"
        Return DataSetXml(("Table", {Fila(("numeroPoliza", cotizacion.Poliza), ("errTdc", ""), ("Clave", "HF" & cotizacion.Poliza), ("RutaPolizasZip", cotizacion.Impresion))}))
    End Function

    ''' <summary>Cash payment reference: company, quote and a Luhn check digit; the amount is the first payment.</summary>
    Private Function Referencia(op As XElement) As String
        Dim numero = Entero(op, "IDCotizacion")
        Dim cotizacion As Cotizacion = Nothing
        If Not Cotizaciones.TryGetValue(numero, cotizacion) Then
            Return DataSetXml(("Table", {Fila(("referencia", "La cotización " & numero & " no existe"), ("importe", 0), ("numeroRecibo", ""))}))
        End If
        Dim cuerpo = "014" & numero.ToString("D10")
        Return DataSetXml(("Table", {Fila(("referencia", cuerpo & DigitoLuhn(cuerpo)), ("importe", cotizacion.PrimerPago), ("numeroRecibo", numero & "-1"))}))
    End Function

    Public Function DigitoLuhn(cuerpo As String) As Integer
        Dim suma = 0
        For i = 0 To cuerpo.Length - 1
            Dim d = CInt(CStr(cuerpo(cuerpo.Length - 1 - i)))
            If i Mod 2 = 0 Then d = If(d * 2 > 9, d * 2 - 9, d * 2)
            suma += d
        Next
        Return (10 - suma Mod 10) Mod 10
    End Function

    ''' <summary>Print path of an issued policy (a plain stand-in of the renderer: it renders nothing).</summary>
    Private Function Impresion(op As XElement) As String
        Dim cotizacion As Cotizacion = Nothing
        If Cotizaciones.TryGetValue(Entero(op, "documentoId"), cotizacion) AndAlso cotizacion.Impresion IsNot Nothing Then Return cotizacion.Impresion
        Return ""
    End Function

End Module
