' Carries a product's name and key, its Prima and Cobertura lists, the CotizaReq it was quoted
' with, a quote number, payment form and rate date.
Namespace obj
Public Class Producto
    Public Property Producto As String
    Public Property ClaveProducto As String
    Public Property Primas As List(Of Prima)
    Public Property Coberturas As List(Of Cobertura)
    Public Property ValorID As Integer
    Public Property Paquete As CotizaReq
    Public Property Cotizacion As String
    Public Property FormaPago As String
    Public Property FechaTarifa As Date
End Class
End Namespace
