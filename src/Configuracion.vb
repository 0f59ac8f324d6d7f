''' <summary>
''' The library's settings, read from appSettings of the host's config file.
''' </summary>
Public Class Configuracion
    Public ReadOnly Property url As String = Valor("url")
    Public ReadOnly Property urlPay As String = Valor("urlPay")
    Public ReadOnly Property urlCrm As String = Valor("urlCrm")
    Public ReadOnly Property Usuario As String = Valor("Usuario")
    Public ReadOnly Property Password As String = Valor("Password")
    ''' <summary>
    ''' A missing key yields "", and CInt("") throws, so claveEmpresa and Agrupador must be present
    ''' and numeric.
    ''' </summary>
    Public ReadOnly Property claveEmpresa As Integer = CInt(Valor("claveEmpresa"))
    Public ReadOnly Property Agrupador As Integer = CInt(Valor("Agrupador"))

    Private Shared Function Valor(nombre As String) As String
        ' A missing key gives "" rather than Nothing.
        Return If(System.Configuration.ConfigurationManager.AppSettings(nombre), "")
    End Function
End Class
