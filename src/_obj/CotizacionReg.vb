' Two property bags with no logic: one groups a quote number, user, insurer, payment form, policy
' dates, contact and insured client, the other a quote's start date, contact, postal code and
' premium.
Namespace obj
Public Class GetPoliza
    Public Property NoCotizacion As String
    Public Property User As String
    Public Property AseguradoraID As Integer
    Public Property Aseguradora As String
    Public Property NoPoliza As String
    Public Property FormaPago As String
    Public Property FechaEmision As Date
    Public Property FechaInicio As Date
    Public Property Fechatermino As Date
    Public Property Contacto As String
    ''' <summary>
    ''' Class-typed properties like this stay Nothing until a caller assigns them.
    ''' </summary>
    Public Property Asegurado As Cliente
End Class

Public Class CotizacionReg
    Public Property NoCotizacion As String
    Public Property FechaInicio As Date
    Public Property Contacto As Contacto
    Public Property CodPostal As String
    Public Property User As String
    Public Property Prima As Decimal
End Class
End Namespace
