' Stand-in for the ASP.NET host API (System.Web.HttpContext and Server.MapPath), which .NET lacks.
' Whoever plays the web host sets HttpContext.Current; it stays Nothing outside a request.
Namespace System.Web

    Public Class HttpContext
        Public Shared Property Current As HttpContext
        Public ReadOnly Property Server As HttpServerUtility

        Public Sub New(raiz As String)
            Server = New HttpServerUtility(raiz)
        End Sub
    End Class

    Public Class HttpServerUtility
        Private ReadOnly _raiz As String

        Public Sub New(raiz As String)
            _raiz = raiz
        End Sub

        ''' <summary>
        ''' Maps a virtual path, written with "/" or "\", onto the host's root folder; a trailing
        ''' separator is kept.
        ''' </summary>
        Public Function MapPath(ruta As String) As String
            Dim relativa As String = ruta.Replace("\"c, "/"c).TrimStart("~"c).TrimStart("/"c)
            Return IO.Path.Combine(_raiz, relativa.Replace("/"c, IO.Path.DirectorySeparatorChar))
        End Function
    End Class

End Namespace
