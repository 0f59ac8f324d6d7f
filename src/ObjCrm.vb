' Builds the XML documents that describe a home quote and an issued policy. RegistroCotizacion and
' RegistroPoliza each create a root element and append the elements returned by the other
' functions; the order of the Add arguments is the order of the children in the output. Seguro,
' Primas and Recibos each look up PolizaHogar by quote number through Selecciona and read Rows(0),
' so a matching row must exist, and building a policy runs three separate lookups. Dates use the
' dd/MM/yyyy pattern, where .NET replaces "/" with the current culture's date separator.
Imports Lanvora.obj

Public Class ObjCrm

#Region "Cotizacion"

    Public Function RegistroCotizacion(ByVal Obj As obj.CotizacionReg) As XElement
        ' NoPoliza is always empty at the quote stage; only NoCotizacion comes from Obj, and
        ' Seguro later uses the same number to find the stored product.
        Dim NuevoXmlCotizacion As XElement = <Cotizacion NoPoliza=<%= "" %> NoCotizacion=<%= Obj.NoCotizacion %>/>


        With NuevoXmlCotizacion
            ' The product text here is CASA HABITACION, while RegistroPoliza writes HOGAR; because
            ' Seguro queries the database, building a quote fails if no PolizaHogar row exists yet
            ' for this number.
            .Add(New XElement("Producto", "CASA HABITACION"),
                 New XElement("FechaInicial", Format(Obj.FechaInicio, "dd/MM/yyyy")),
                 Seguro(Obj.NoCotizacion),
                 Contacto(Obj),
                 Prima(Obj))
            Return NuevoXmlCotizacion
        End With
    End Function

    Public Function Seguro(NoCotizacion As String) As XElement
        ' Single quotes in the number are doubled so it stays inside the SQL string literal, e.g.
        ' 12'3 is sent as '12''3'.
        Dim cmd = "SELECT Producto FROM PolizaHogar WHERE NoCotizacion = '" & Replace(NoCotizacion, "'", "''") & "' "
        Dim dt = midryx.generico.Instancia.Selecciona(cmd, "AdmonConnectionString", False)
        ' The element keeps the Vehiculo layout with blank attributes; only Descripcion carries
        ' data, the Producto column of the first matching row, and CStr throws if that column is
        ' null.
        Dim NuevoXmlSeguro = <Vehiculo VehiculoID=<%= 0 %>
                                 VehiculoCode=<%= "" %>
                                 Marca=<%= "" %>
                                 Modelo=<%= "" %>
                                 Anio=<%= "" %>
                                 Descripcion=<%= CStr(dt.Rows(0)("Producto")) %>
                                 Tipo=<%= "" %>/>
        With NuevoXmlSeguro
            .Add(New XElement("Placas", ""),
                 New XElement("NoMotor", ""),
                 New XElement("NoSerie", ""))
            Return NuevoXmlSeguro
        End With
    End Function

    Public Function Contacto(ByVal Obj As obj.CotizacionReg) As XElement
        ' Genero is written under the attribute name Sexo, and CodPostal is taken from the quote
        ' itself, not from its Contacto.
        Return <Contacto Nombre=<%= Obj.Contacto.Nombre %>
                   Correo=<%= Obj.Contacto.Correo %>
                   Telefono=<%= Obj.Contacto.Telefono %>
                   Sexo=<%= Obj.Contacto.Genero %>
                   Edad=<%= Obj.Contacto.Edad %>
                   CodPostal=<%= Obj.CodPostal %>/>
    End Function

    Public Function Prima(ByVal obj As CotizacionReg) As XElement
        ' The whole premium is a single attribute here, unlike the nine child elements that Primas
        ' builds for a policy.
        Return <Primas Lanvora=<%= obj.Prima %>/>
    End Function

#End Region

#Region "Poliza"

    Public Function RegistroPoliza(ByVal Obj As obj.GetPoliza) As XElement
        ' TipoPlan stays empty; TipoPago carries FormaPago as passed in, which is separate from
        ' the FormaPago column that Recibos reads.
        Dim NuevoXmlPoliza As XElement = <Poliza NoPoliza=<%= Obj.NoPoliza %>
                                             NoCotizacion=<%= Obj.NoCotizacion %>
                                             TipoPlan=<%= "" %>
                                             TipoPago=<%= Obj.FormaPago %>/>

        With NuevoXmlPoliza
            ' Url is filled from Obj.Contacto. Seguro, Primas and Recibos receive only the quote
            ' number and read their values from the database, not from Obj.
            .Add(New XElement("Producto", "HOGAR"),
                 New XElement("FechaEmision", Format(Obj.FechaEmision, "dd/MM/yyyy")),
                 New XElement("FechaInicial", Format(Obj.FechaInicio, "dd/MM/yyyy")),
                 New XElement("FechaFinal", Format(Obj.Fechatermino, "dd/MM/yyyy")),
                 New XElement("Url", Obj.Contacto),
                 Aseguradora(Obj),
                 Seguro(Obj.NoCotizacion),
                 Asegurado(Obj),
                 Primas(Obj.NoCotizacion),
                 Recibos(Obj.NoCotizacion),
                 Otros(Obj.NoCotizacion))
            Return NuevoXmlPoliza
        End With
    End Function

    Public Function Aseguradora(ByVal Obj As obj.GetPoliza) As XElement
        ' Only Clave and Nombre come from Obj; NoAgente and SumaAsegurada are always empty.
        Return <Aseguradora Clave=<%= Obj.AseguradoraID %>
                   Nombre=<%= Obj.Aseguradora %>
                   NoAgente=<%= "" %>
                   SumaAsegurada=<%= "" %>/>
    End Function

    Public Function Asegurado(ByVal Obj As obj.GetPoliza) As XElement
        ' Apellidos joins both surnames with one space, so an empty ApMaterno leaves a trailing
        ' space: Ruiz plus an empty value gives "Ruiz ".
        Dim NuevoXmlAsegurado As XElement = <Asegurado Nombre=<%= Obj.Asegurado.Nombre %>
                                                Apellidos=<%= Obj.Asegurado.ApPaterno & " " & Obj.Asegurado.ApMaterno %>
                                                RazonSocial=<%= Obj.Asegurado.RazonSocial %>
                                                Nacimiento=<%= Format(Obj.Asegurado.FechaNacimiento, "dd/MM/yyyy") %>
                                                RFC=<%= Obj.Asegurado.RFC %>
                                                TipoRFC=<%= Obj.Asegurado.TipoPersona %>
                                                Sexo=<%= Obj.Asegurado.Sexo %>/>


        With NuevoXmlAsegurado
            ' Ciudad and Celular are always empty, and Municipio is written under the name
            ' Delegacion.
            .Add(New XElement("Calle", Obj.Asegurado.Direccion.Calle),
                 New XElement("NoExt", Obj.Asegurado.Direccion.NoExterior),
                 New XElement("NoInt", Obj.Asegurado.Direccion.NoInterior),
                 New XElement("Colonia", Obj.Asegurado.Direccion.Colonia),
                 New XElement("Delegacion", Obj.Asegurado.Direccion.Municipio),
                 New XElement("Ciudad", ""),
                 New XElement("Estado", Obj.Asegurado.Direccion.Estado),
                 New XElement("Telefono", Obj.Asegurado.Telefono),
                 New XElement("Celular", ""),
                 New XElement("Correo", Obj.Asegurado.Email),
                 New XElement("CodPostal", Obj.Asegurado.Direccion.CP))
            Return NuevoXmlAsegurado
        End With
    End Function

    Public Function Primas(ByVal NoCotizacion As String) As XElement
        ' Comision is a constant 0 selected in the query, so the Comision element always holds 0.
        Dim cmd = "SELECT PrimaNeta, Recargo, Derecho, Descuento, TotalPagar, PrimerPago, SubPago, Impuesto, 0 As Comision FROM PolizaHogar WHERE NoCotizacion = '" & Replace(NoCotizacion, "'", "''") & "' "
        Dim dt = midryx.generico.Instancia.Selecciona(cmd, "AdmonConnectionString", False)

        ' ModoPago and Moneda are fixed texts, not read from the row.
        Dim xmlPrimas As XElement = <Primas ModoPago=<%= "Cargo en línea" %>
                                        Moneda=<%= "MXN" %>/>

        ' Every value comes from the first row only; TotalPagar is written as PrimaTotal and
        ' SubPago as Subsecuente.
        Dim PrimaNeta As New XElement("PrimaNeta", dt.Rows(0)("PrimaNeta"))
        Dim Recargo As New XElement("Recargo", dt.Rows(0)("Recargo"))
        Dim Derechos As New XElement("Derecho", dt.Rows(0)("Derecho"))
        Dim Descuento As New XElement("Descuento", dt.Rows(0)("Descuento"))
        Dim PrimaTotal As New XElement("PrimaTotal", dt.Rows(0)("TotalPagar"))
        Dim PrimerPago As New XElement("PrimerPago", dt.Rows(0)("PrimerPago"))
        Dim Subsecuente As New XElement("Subsecuente", dt.Rows(0)("SubPago"))
        Dim Impuesto As New XElement("Impuesto", dt.Rows(0)("Impuesto"))
        Dim Comision As New XElement("Comision", dt.Rows(0)("Comision"))

        With xmlPrimas
            .Add(PrimaNeta, Recargo, Derechos, Descuento, PrimaTotal, PrimerPago, Subsecuente, Impuesto, Comision)
            Return xmlPrimas
        End With
    End Function

    Public Function Otros(ByVal NoCotizacion As String) As XElement
        ' Returns an ApoderadoLegal element whose six children are always empty.
        Dim xmlOtros = New XElement("ApoderadoLegal")
        xmlOtros.Add(New XElement("Profesion", ""),
                     New XElement("Entidad", ""),
                     New XElement("FolioMercantil", ""),
                     New XElement("Giro", ""),
                     New XElement("Identificacion", ""),
                     New XElement("NoIdentificacion", ""))
        Return xmlOtros
    End Function

    Public Function Recibos(ByVal NoCotizacion As String) As XElement
        ' Row, Fecha_Final, TotalPagar and Status match the columns that Recibo reads; this
        ' function itself uses only FormaPago, PrimerPago, SubPago and Fecha_Expedicion of the
        ' first row.
        Dim cmd = "SELECT ROW_NUMBER() OVER(ORDER BY Recibo) AS Row, Fecha_Final, TotalPagar, 1 As Status, FormaPago, PrimerPago, SubPago, Fecha_Expedicion FROM PolizaHogar WHERE (NoCotizacion = '" & Replace(NoCotizacion, "'", "''") & "') ORDER BY Recibo ASC "
        Dim dt = midryx.generico.Instancia.Selecciona(cmd, "AdmonConnectionString", False)

        Dim ListaPago As Integer = 0
        Dim MesesServicio As Integer = 1

        ' FormaPago sets the receipt count and the months between receipts, whose product is 12 in
        ' every case. Any other text leaves ListaPago at 0, so the loop does not run and an empty
        ' Recibos element is returned.
        Select Case dt.Rows(0)("FormaPago").ToString
            Case "ANUAL", "CONTADO"
                ListaPago = 1
                MesesServicio = 12
            Case "SEMESTRAL"
                ListaPago = 2
                MesesServicio = 6
            Case "TRIMESTRAL"
                ListaPago = 4
                MesesServicio = 3
            Case "MENSUAL"
                ListaPago = 12
                MesesServicio = 1
        End Select

        Dim Xml As New XElement("Recibos", "")

        Dim FechaExpedicion As Date
        Dim FechaPago As Date

        ' The date is parsed from its string form, so the text must be readable as a date under
        ' the current culture.
        FechaExpedicion = CDate(dt.Rows(0)("Fecha_Expedicion").ToString)

        ' Receipt 1 falls on the issue date, charges PrimerPago and has Status 1; later receipts
        ' charge SubPago with Status 0. For TRIMESTRAL the four receipts fall 0, 3, 6 and 9 months
        ' after issue, each counted from the issue date, so a month-end clamp (the 31st plus one
        ' month gives the 30th or earlier) does not carry into later receipts.
        For i = 1 To ListaPago
            Xml.Add(New XElement("Recibo",
                                 New XAttribute("No", i),
                                 New XAttribute("Importe", dt.Rows(0)(If(i = 1, "PrimerPago", "SubPago")).ToString),
                                 New XAttribute("FechaPago", Format(If(i = 1, FechaExpedicion, FechaPago), "dd/MM/yyyy")),
                                 New XAttribute("Status", If(i = 1, 1, 0))))
            ' Set after the Add so the next pass dates its receipt from this i. FechaPago is not
            ' read on the first pass.
            FechaPago = FechaExpedicion.AddMonths(MesesServicio * i)
        Next

        Return Xml
    End Function

    ''' <summary>
    ''' Builds one Recibo per row of a table shaped like the Recibos query, taking the number from
    ''' Row and the amount from TotalPagar, so each row shows the full total rather than a first or
    ''' subsequent payment.
    ''' </summary>
    Public Function Recibo(ByVal Obj As DataTable) As XElement()

        Return (From i As DataRow In Obj.Rows
                Select New XElement("Recibo",
                                    New XAttribute("No", i("Row")),
                                    New XAttribute("Importe", UCase(i("TotalPagar"))),
                                    New XAttribute("FechaPago", Format(i("Fecha_Final"), "dd/MM/yyyy")),
                                    New XAttribute("Status", i("Status")))).ToArray()


    End Function

#End Region

End Class
