' Stand-in services: SOAP 1.1 envelopes, WS-Security header and faults.
Imports System.Xml

Public Module Soap

    Public ReadOnly Sobre As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Public ReadOnly Tempuri As XNamespace = "http://tempuri.org/"
    Private ReadOnly Wsse As XNamespace = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"
    Private ReadOnly Wsu As XNamespace = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-utility-1.0.xsd"

    ''' <summary>The operation element, the first child of the body.</summary>
    Public Function Operacion(documento As XDocument) As XElement
        Return documento.Root.Element(Sobre + "Body").Elements().First()
    End Function

    ''' <summary>The user name token the client sends, checked against this service's settings.</summary>
    Public Function CredencialesValidas(documento As XDocument) As Boolean
        ' The token's password type, nonce and creation time are ignored and only the texts are
        ' compared. A digest password, which the WS-Security username token profile allows,
        ' therefore does not match here.
        Dim token = documento.Descendants(Wsse + "UsernameToken").FirstOrDefault()
        Return token IsNot Nothing AndAlso
            CStr(token.Element(Wsse + "Username")) = Configuracion("Usuario") AndAlso
            CStr(token.Element(Wsse + "Password")) = Configuracion("Password")
    End Function

    Public Function Texto(operacion As XElement, nombre As String) As String
        Return CStr(operacion.Elements().FirstOrDefault(Function(e) e.Name.LocalName = nombre))
    End Function

    Public Function Entero(operacion As XElement, nombre As String) As Integer
        Return XmlConvert.ToInt32(Texto(operacion, nombre))
    End Function

    ''' <summary>The reply of an operation that returns a string: opResponse/opResult.</summary>
    Public Function Resultado(operacion As XElement, valor As String) As XElement
        Dim nombre = operacion.Name.LocalName
        Return New XElement(Tempuri + (nombre & "Response"), New XElement(Tempuri + (nombre & "Result"), valor))
    End Function

    ''' <summary>Writes the reply; with seguridad it carries the timestamp the WS-Security client asks for.</summary>
    Public Async Function Responde(ctx As HttpContext, cuerpo As XElement, seguridad As Boolean) As Task
        Dim encabezado As New XElement(Sobre + "Header")
        If seguridad Then
            encabezado.Add(New XElement(Wsse + "Security", New XAttribute(Sobre + "mustUnderstand", "1"),
                New XElement(Wsu + "Timestamp", New XAttribute(Wsu + "Id", "_0"),
                    New XElement(Wsu + "Created", XmlConvert.ToString(Date.UtcNow, "yyyy-MM-ddTHH:mm:ss.fffZ")),
                    New XElement(Wsu + "Expires", XmlConvert.ToString(Date.UtcNow.AddMinutes(5), "yyyy-MM-ddTHH:mm:ss.fffZ")))))
        End If
        Await Escribe(ctx, New XElement(Sobre + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Sobre), New XAttribute(XNamespace.Xmlns + "u", Wsu), encabezado, New XElement(Sobre + "Body", cuerpo)))
    End Function

    Public Async Function Falla(ctx As HttpContext, mensaje As String) As Task
        ctx.Response.StatusCode = 500
        ' Every fault carries faultcode Client, whatever its cause, although SOAP 1.1 keeps Server
        ' for faults the receiver itself causes.
        Await Escribe(ctx, New XElement(Sobre + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Sobre),
            New XElement(Sobre + "Body", New XElement(Sobre + "Fault", New XElement("faultcode", "s:Client"), New XElement("faultstring", mensaje)))))
    End Function

    Private Async Function Escribe(ctx As HttpContext, envelope As XElement) As Task
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        Await ctx.Response.WriteAsync(envelope.ToString(SaveOptions.DisableFormatting))
    End Function

End Module
