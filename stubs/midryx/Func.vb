' Replacement of the maker's utility functions (midryx.Func), the members the library calls.
Imports System.IO
Imports System.ServiceModel

Namespace midryx

    Public Class Func

        ''' <summary>A SOAP 1.1 binding with the given timeout: transport security on https, none on http.</summary>
        Public Shared Function Bindings(url As String, segundos As Integer) As BasicHttpBinding
            Dim modo = If(url.StartsWith("https", StringComparison.OrdinalIgnoreCase), BasicHttpSecurityMode.Transport, BasicHttpSecurityMode.None)
            Dim binding As New BasicHttpBinding(modo)
            binding.SendTimeout = TimeSpan.FromSeconds(segundos)
            binding.MaxReceivedMessageSize = Integer.MaxValue
            Return binding
        End Function

        Public Shared Function EndPoint(url As String) As EndpointAddress
            Return New EndpointAddress(url)
        End Function

        ''' <summary>Folder from the setting RutaFileTar where CRM requests and replies are saved.</summary>
        Public Shared ReadOnly Property _FileTar As String
            Get
                Dim ruta = Path.GetFullPath(ConfigurationManager.AppSettings("RutaFileTar"), AppContext.BaseDirectory)
                Directory.CreateDirectory(ruta)
                Return Path.TrimEndingDirectorySeparator(ruta) & Path.DirectorySeparatorChar
            End Get
        End Property

        ''' <summary>Logs an event of a policy and returns its message.</summary>
        Public Shared Function OnErrorX(evento As Integer, tipo As Integer, aseguradora As Integer, no As String, mensaje As String, extra As String, informativo As Boolean) As String
            Logs.Instancia.Log("Evento-" & no, String.Join(" | ", evento, tipo, aseguradora, If(informativo, "info", "error"), mensaje, extra))
            Return mensaje
        End Function

        Public Shared Function EliminarSaltosLinea(texto As String, reemplazo As String) As String
            Return texto.Replace(vbCrLf, reemplazo).Replace(vbCr, reemplazo).Replace(vbLf, reemplazo)
        End Function

        Public Shared Function GetFile(ruta As String) As Byte()
            Return File.ReadAllBytes(ruta)
        End Function

        ''' <summary>
        ''' Next key for a product, counted in the database so keys never repeat: the product's
        ''' name upper-cased, then the number, letters and digits only.
        ''' </summary>
        Public Shared Function CodSecCNum(producto As String) As String
            Dim numero = generico.Instancia.Escalar("INSERT INTO midryx_consecutivo (producto, ultimo) VALUES ($1, 1) " &
                "ON CONFLICT (producto) DO UPDATE SET ultimo = midryx_consecutivo.ultimo + 1 RETURNING ultimo",
                "AdmonConnectionString", producto)
            Return producto.ToUpperInvariant() & CInt(numero).ToString("D6")
        End Function

    End Class

End Namespace
