' Carries the details of one charge: card holder, number, expiry and security code as strings,
' plus method, form of payment, amount, currency, period and receipt.
Namespace obj
Public Class Cobranza
    Public Property Titular As String
    Public Property noTarjeta As String
    Public Property Vencimiento As String
    Public Property cvv As String
    Public Property Conducto As MetodoPagoID
    Public Property banco As Integer
    Public Property FormaPago As FormaPagoID
    ''' <summary>
    ''' Decimal keeps the amount exact in base ten.
    ''' </summary>
    Public Property Monto As Decimal
    Public Property Moneda As Moneda
    Public Property Referencia As String
    Public Property Anio As String
    Public Property Mes As String
    Public Property Recibo As String
End Class

End Namespace
