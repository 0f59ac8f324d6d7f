' Holds the inputs of a quote request: package, postal code, currency, payment form and method,
' construction year, two coverage flags and an integer Tipo.
Namespace obj
Public Class CotizaReq
    Public Property dsPaquete As String
    Public Property CodigoPostal As String
    Public Property Moneda As Moneda
    Public Property FormaPagoID As FormaPagoID
    Public Property MetodoPagoID As MetodoPagoID
    Public Property AnioConstruccion As Integer
    Public Property AmpararTerremoto As Boolean
    Public Property AmpararHidrometeorologico As Boolean
    Public Property Tipo As Integer
End Class
End Namespace
