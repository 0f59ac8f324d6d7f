' Stand-in for the SOAP services the library calls (the insurer, payments, the CRM), which can't be
' had here: one small HTTPS program on 127.0.0.1 that answers those calls and only those.
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Hosting
Imports Microsoft.Extensions.Configuration

Module Program

    Public Configuracion As IConfiguration

    Sub Main(args As String())
        Dim builder = WebApplication.CreateBuilder(args)
        Configuracion = builder.Configuration
        Dim certificado = CreaCertificado(Configuracion("CertificadoPem"))
        builder.WebHost.ConfigureKestrel(Sub(o) o.Listen(IPAddress.Loopback, CInt(Configuracion("Puerto")), Sub(l) l.UseHttps(certificado)))
        Dim app = builder.Build()
        app.Run(AddressOf Atiende)
        app.Run()
    End Sub

    ''' <summary>A new self-signed certificate for 127.0.0.1, written as PEM where the clients look for it.</summary>
    Private Function CreaCertificado(rutaPem As String) As X509Certificate2
        Using llave = RSA.Create(2048)
            Dim solicitud As New CertificateRequest("CN=127.0.0.1", llave, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
            Dim nombres As New SubjectAlternativeNameBuilder()
            nombres.AddIpAddress(IPAddress.Loopback)
            solicitud.CertificateExtensions.Add(nombres.Build())
            solicitud.CertificateExtensions.Add(New X509BasicConstraintsExtension(True, False, 0, True))
            Dim cert = solicitud.CreateSelfSigned(DateTimeOffset.Now.AddDays(-1), DateTimeOffset.Now.AddYears(1))
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(rutaPem)))
            IO.File.WriteAllText(rutaPem, cert.ExportCertificatePem())
            Return X509CertificateLoader.LoadPkcs12(cert.Export(X509ContentType.Pfx), Nothing)
        End Using
    End Function

    Private Async Function Atiende(ctx As HttpContext) As Task
        If ctx.Request.Path.Value = "/control/cobro" Then
            ' Only tests make this request: it sets whether SubmitPayment approves.
            Pagos.Aprobar = ctx.Request.Query("aprobar") = "true"
            Return
        End If
        Dim sobre = Await XDocument.LoadAsync(ctx.Request.Body, LoadOptions.None, ctx.RequestAborted)
        ' The operation is taken from the body's first element and SOAPAction is never read; WCF
        ' and ASMX services route by that header by default.
        Dim operacion = Soap.Operacion(sobre)
        Dim respuesta As XElement
        Dim ruta = ctx.Request.Path.Value.ToLowerInvariant()
        Select Case ruta
            Case "/wshogarflex.svc", "/payment.svc"
                If Not Soap.CredencialesValidas(sobre) Then
                    Await Soap.Falla(ctx, "Usuario o contraseña inválidos")
                    Return
                End If
                respuesta = If(ruta = "/payment.svc", Pagos.Atiende(operacion), Aseguradora.Atiende(operacion))
            Case "/crmot.asmx", "/crmpol.asmx"
                respuesta = Crm.Atiende(operacion)
            Case Else
                respuesta = Nothing
        End Select
        ' An unknown operation on a known path gets an empty 404 here, while WCF and ASMX answer
        ' it with a SOAP fault.
        If respuesta Is Nothing Then
            ctx.Response.StatusCode = 404
            Return
        End If
        Await Soap.Responde(ctx, respuesta, Not ruta.EndsWith(".asmx"))
    End Function

End Module
