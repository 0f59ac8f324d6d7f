' Looks up a home-insurance quote in the PolizaHogar table, maps its row into request objects and
' registers the quote or the issued policy with two CRM SOAP services. RegistrandoCotizacion feeds
' RegistroCotizacion, and RegistrandoPoliza feeds RegistroPoliza, which also calls Archivos to
' attach the policy documents found on disk. Both Registro methods share one sequence: they build
' the XML, save it under Func._FileTar and reload it, send it, save the response, check its Error
' element and write a PolizaLog entry. All callers reach the class through the lazily created
' shared instance.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports System.Xml.Linq
Imports System.ServiceModel.Channels
Imports System.Xml
Imports System.Web
Imports midryx

Public Class Interfaze

    ''' <summary>
    ''' Created on the first call to Instancia and returned by every later call.
    ''' </summary>
    Private Shared _instancia As Interfaze

    ''' <summary>
    ''' Protected so that outside code gets the object from Instancia rather than with New. Derived
    ''' classes can still construct it.
    ''' </summary>
    Protected Sub New()

    End Sub
    Public Shared Function Instancia() As Interfaze
        If _instancia Is Nothing Then
            _instancia = New Interfaze()
        End If
        Return _instancia
    End Function

    ''' <summary>
    ''' Reads the quote's contact and premium columns and hands the first row to RegistroCotizacion.
    ''' The User argument becomes the contact's name, while Req.User comes from the App column.
    ''' </summary>
    Public Function RegistrandoCotizacion(ByVal CotizacionID As String, ByVal User As String) As String

        Dim sbSQL As New StringBuilder

        sbSQL.AppendLine("Select ")
        sbSQL.AppendLine("CP, Fecha_Inicial, App, ")
        sbSQL.AppendLine("Telefono, Correo, Sexo, TotalPagar ")
        sbSQL.AppendLine("From PolizaHogar ")
        ' Doubling single quotes keeps the id inside the SQL literal, so O'Neil becomes 'O''Neil'.
        sbSQL.AppendLine("Where (NoCotizacion = '" & Replace(CotizacionID, "'", "''") & "')")

        Dim _Tabla As DataTable = midryx.generico.Instancia.Selecciona(sbSQL.ToString, "AdmonConnectionString", False)
        ' An unknown quote stops here, with no CRM call and no log entry.
        If _Tabla.Rows.Count = 0 Then Return "Err: No existe la cotización " & CotizacionID
        ' Edad is always sent as "0". Only datos(0) is used, so extra rows with the same quote
        ' number are ignored.
        Dim datos = From fila In _Tabla
               Select New obj.CotizacionReg With {.NoCotizacion = CotizacionID,
                                                  .CodPostal = fila.Item("CP"),
                                                  .User = fila.Item("App"),
                                                  .FechaInicio = fila.Item("Fecha_Inicial"),
                                                  .Prima = CDec(fila.Item("TotalPagar")),
                                                  .Contacto = New obj.Contacto With {.Nombre = User,
                                                                                     .Correo = fila.Item("Correo"),
                                                                                     .Edad = "0",
                                                                                     .Genero = fila.Item("Sexo"),
                                                                                     .Telefono = fila.Item("Telefono")
                                                                                    }
                                                 }
        Return RegistroCotizacion(datos(0))
    End Function

    ''' <summary>
    ''' Sends a quote to the CrmOT service. The result is the error text on failure and an empty
    ''' string when the response reports no error.
    ''' </summary>
    Public Function RegistroCotizacion(ByVal Req As obj.CotizacionReg) As String

        Dim _Cfg As New Configuracion
        ' An empty CRM URL turns registration off: the method returns an empty string without
        ' calling the service or writing a log.
        If _Cfg.urlCrm = "" Then Return ""

        ' The endpoint is the configured base URL plus /CrmOT.asmx, and the binding is built from
        ' the same URL and 300.
        Dim cli As New wsCRM.CrmOTSoapClient(Func.Bindings(_Cfg.urlCrm, 300), Func.EndPoint(_Cfg.urlCrm & "/CrmOT.asmx"))
        Dim Respuesta As String = ""
        Try

            Dim crm As New ObjCrm

            Dim xreq As XElement = crm.RegistroCotizacion(Req)

            ' The request is written to disk before the call and read back, so the saved file
            ' matches what is sent. LoadOptions.None does not preserve insignificant whitespace,
            ' and EliminarSaltosLinea then replaces line breaks with spaces.
            xreq.Save(Func._FileTar & "RegistroCotizacionReq-" & Req.NoCotizacion & ".xml")
            xreq = XElement.Load(Func._FileTar & "RegistroCotizacionReq-" & Req.NoCotizacion & ".xml", LoadOptions.None)

            ' The Inicio and Fin records bracket the remote call. When the call throws, only
            ' Inicio is recorded before the catch.
            Func.OnErrorX(6, 5, 14, Req.NoCotizacion, "Inicio", "", True)

            Dim st As String = cli.RegCotizacion(Req.User, Req.NoCotizacion, Func.EliminarSaltosLinea(xreq.ToString, " "), Nothing)

            Func.OnErrorX(6, 5, 14, Req.NoCotizacion, "Fin", "", True)

            ' A reply that is not XML throws here and is reported through the catch block.
            Dim xmlResp As XDocument = XDocument.Parse(st)
            xmlResp.Save(Func._FileTar & "RegistroCotizacionResp-" & Req.NoCotizacion & ".xml")

            Dim eError As XElement = xmlResp.Root.Elements("Error").FirstOrDefault
            Dim sError As String = eError.Value.ToString()

            ' Non-empty text in the Error element marks a rejection. Otherwise the Registrado
            ' attribute of Registro is read.
            If sError <> "" Then
                Respuesta = Func.OnErrorX(4, 2, 14, Req.NoCotizacion, sError, "", False)
            Else
                eError = xmlResp.Root.Elements("Registro").FirstOrDefault
                Dim Registro As String = eError.Attribute("Registrado")
            End If

        Catch ex As Exception
            ' Any exception becomes "Err: " followed by the text that OnErrorX returns, so callers
            ' can detect failures by that prefix.
            Respuesta = "Err: " & Func.OnErrorX(4, 2, 14, Req.NoCotizacion, ex.Message, "", False)
        End Try

        ' The log entry is written after the Try block whether the call succeeded or failed. It
        ' records Respuesta, which is empty on success.
        Dim _PolizaLog As New ObjLog With {.No = Req.NoCotizacion, ._Aseguradora = 14, ._Evento = 6, ._Tipo = 1, ._Mensaje = Respuesta}
        PolizaLog.Instancia.Log(_PolizaLog, "")

        Return Respuesta

    End Function

    ''' <summary>
    ''' Builds the full policy request from one PolizaHogar row. The table is projected twice: first
    ''' into the insured client, then into the policy that embeds Asegurados(0). Contacto is left
    ''' empty and marital status is fixed as not provided.
    ''' </summary>
    Public Function RegistrandoPoliza(ByVal CotizacionID As String, ByVal User As String) As String

        Dim sbSQL As New StringBuilder

        sbSQL.AppendLine("Select ")
        sbSQL.AppendLine("ApellidoM, ApellidoP, Calle, Colonia, CP, Correo, Estado, Nacimiento, Municipio, NoExt, NoInt, Nombre, RazonSoc, RFC, Telefono, TipoRFC, ")
        sbSQL.AppendLine("Sexo, ")
        sbSQL.AppendLine("Fecha_Final, Fecha_Inicial, Producto, ProductoCodigo, ")
        ' Comision is selected as the constant 0 and not read from the table.
        sbSQL.AppendLine("Derecho, FormaPago, Impuesto, PrimaNeta, TotalPagar, TipoPago, TipoPlan, App, Moneda, 0 as Comision, Descuento, Recargo, SubPago, SumaAsegurada, PrimerPago, ")
        sbSQL.AppendLine("Recibo, ")
        sbSQL.AppendLine("Aseguradora, AseguradoraID, NoPoliza, Fecha_Expedicion")
        sbSQL.AppendLine("From PolizaHogar ")
        sbSQL.AppendLine("Where (NoCotizacion = '" & Replace(CotizacionID, "'", "''") & "')")

        Dim _Tabla As DataTable = midryx.generico.Instancia.Selecciona(sbSQL.ToString, "AdmonConnectionString", False)
        If _Tabla.Rows.Count = 0 Then Return "Err: No existe la cotización " & CotizacionID
        Dim Asegurados = From fila In _Tabla
                             Select New obj.Cliente With {
                             .ApMaterno = fila.Item("ApellidoM"),
                             .ApPaterno = fila.Item("ApellidoP"),
                             .Direccion = New obj.Direccion With {
                                 .Calle = fila.Item("Calle"),
                                 .Colonia = fila.Item("Colonia"),
                                 .CP = fila.Item("CP"),
                                 .Estado = fila.Item("Estado"),
                                   .Municipio = fila.Item("Municipio"),
                                 .NoExterior = fila.Item("NoExt"),
                                 .NoInterior = fila.Item("NoInt")
                             },
                            .Email = fila.Item("Correo"),
                            .FechaNacimiento = fila.Item("Nacimiento"),
                            .Nombre = fila.Item("Nombre"),
                            .RazonSocial = fila.Item("RazonSoc"),
                            .RFC = fila.Item("RFC"),
                            .Telefono = fila.Item("Telefono"),
                            .TipoPersona = fila.Item("TipoRFC"),
                            .EdoCivil = obj.EdoCivil.NoProporcionado,
                            .Sexo = fila.Item("Sexo")
                        }
        Dim datos = From fila In _Tabla
               Select New obj.GetPoliza With {.Aseguradora = fila.Item("Aseguradora"),
                   .AseguradoraID = fila.Item("AseguradoraID"),
                    .NoCotizacion = CotizacionID,
                    .NoPoliza = fila.Item("NoPoliza"),
                    .FechaEmision = fila.Item("Fecha_Expedicion"),
                    .Contacto = "",
                    .FechaInicio = fila.Item("Fecha_Inicial"),
                    .Fechatermino = fila.Item("Fecha_Final"),
                    .FormaPago = fila.Item("FormaPago"),
                    .User = User,
                         .Asegurado = Asegurados(0)
                        }

        ' As with quotes, only the first matching row is sent.
        Return RegistroPoliza(datos(0))
    End Function

    ''' <summary>
    ''' Follows the same flow as RegistroCotizacion but against CrmPol.asmx, and it passes the
    ''' document bundle from Archivos.
    ''' </summary>
    Public Function RegistroPoliza(ByVal req As obj.GetPoliza) As String

        Dim _Cfg As New Configuracion
        If _Cfg.urlCrm = "" Then Return ""

        Dim cli As New wsCRMp.CrmPolSoapClient(Func.Bindings(_Cfg.urlCrm, 300), Func.EndPoint(_Cfg.urlCrm & "/CrmPol.asmx"))
        Dim Respuesta As String = ""
        Try

            Dim crm As New ObjCrm
            Dim xreq As XElement = crm.RegistroPoliza(req)
            xreq.Save(Func._FileTar & "RegistroPolizaReq-" & req.NoCotizacion & ".xml")
            xreq = XElement.Load(Func._FileTar & "RegistroPolizaReq-" & req.NoCotizacion & ".xml", LoadOptions.None)

            Func.OnErrorX(6, 5, 14, req.NoCotizacion, "Inicio", "", True)

            ' Archivos runs before the remote call, so the document files are read from disk
            ' first.
            Dim st As String = cli.RegPoliza(req.User, req.NoCotizacion, Func.EliminarSaltosLinea(xreq.ToString, " "), Archivos(req))

            Func.OnErrorX(6, 5, 14, req.NoCotizacion, "Fin", "", True)

            Dim xmlResp As XDocument = XDocument.Parse(st)
            xmlResp.Save(Func._FileTar & "RegistroPolizaResp-" & req.NoCotizacion & ".xml")

            Dim eError As XElement = xmlResp.Root.Elements("Error").FirstOrDefault
            Dim sError As String = eError.Value.ToString()

            If sError <> "" Then
                ' The outcome is logged with the same event and insurer codes that quote
                ' registration uses.
                Respuesta = Func.OnErrorX(4, 2, 14, req.NoCotizacion, sError, "", False)
            Else
                eError = xmlResp.Root.Elements("Registro").FirstOrDefault
                Dim Registro As String = eError.Attribute("Registrado")
            End If

        Catch ex As Exception
            Respuesta = "Err: " & Func.OnErrorX(4, 2, 14, req.NoCotizacion, ex.Message, "", False)
        End Try

        Dim _PolizaLog As New ObjLog With {.No = req.NoCotizacion, ._Aseguradora = 14, ._Evento = 6, ._Tipo = 1, ._Mensaje = Respuesta}
        PolizaLog.Instancia.Log(_PolizaLog, "")

        Return Respuesta


    End Function

    ''' <summary>
    ''' Collects the policy PDFs from the Polizas folder of the web application. Each file whose
    ''' name contains a keyword fills the matching slot.
    ''' </summary>
    Public Function Archivos(ByVal poliza As obj.GetPoliza) As wsCRMp.ObjArchivo
        Dim Caratula As wsCRMp.ArchivoClass = Nothing
        Dim Recibo As wsCRMp.ArchivoClass = Nothing
        Dim Detalle As wsCRMp.ArchivoClass = Nothing
        Dim Acuse As wsCRMp.ArchivoClass = Nothing

        Try
            Dim Ruta As String = System.Web.HttpContext.Current.Server.MapPath("Polizas/")
            ' The folder name is P014 followed by the policy number left-padded with zeros to 20
            ' characters. For example, 12345 gives P01400000000000000012345.
            Dim RutaEmisor As String = "P014" & poliza.NoPoliza.PadLeft(20, "0"c)
            Dim RutaDestino As New DirectoryInfo(Ruta & RutaEmisor & "/")
            ' Name matching is a case-sensitive substring test. If several files contain the same
            ' keyword, the last one listed wins. A name containing two keywords fills both slots.
            For Each fil As FileInfo In RutaDestino.GetFiles()
                If fil.Name.Contains("Caratula") Then
                    Caratula = New wsCRMp.ArchivoClass With {._File = Func.GetFile(Ruta & RutaEmisor & "/" & fil.Name), ._Size = fil.Length, ._Name = fil.Name, ._Tipo = "POLIZA"}
                End If
                If fil.Name.Contains("Recibos") Then
                    Recibo = New wsCRMp.ArchivoClass With {._File = Func.GetFile(Ruta & RutaEmisor & "/" & fil.Name), ._Size = fil.Length, ._Name = fil.Name, ._Tipo = "RECIBO"}
                End If
                If fil.Name.Contains("Detalle") Then
                    Detalle = New wsCRMp.ArchivoClass With {._File = Func.GetFile(Ruta & RutaEmisor & "/" & fil.Name), ._Size = fil.Length, ._Name = fil.Name, ._Tipo = "DETALLE"}
                End If
                If fil.Name.Contains("Acuse") Then
                    Acuse = New wsCRMp.ArchivoClass With {._File = Func.GetFile(Ruta & RutaEmisor & "/" & fil.Name), ._Size = fil.Length, ._Name = fil.Name, ._Tipo = "ACUSE"}
                End If
            Next
        Catch ex As Exception
        End Try

        ' Detalle is sent as CerIndividual and Acuse as CerRC. The bundle is keyed by the quote
        ' number, not the policy number.
        Return New wsCRMp.ObjArchivo With {.No = poliza.NoCotizacion, .Poliza = Caratula, .Recibo = Recibo, .CerIndividual = Detalle, .CerRC = Acuse}

    End Function

End Class
