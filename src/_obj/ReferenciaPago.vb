' Holds a payment reference, its amount and a receipt number, without logic.
Namespace obj
Public Class ReferenciaPago
    Public Property referencia As String
    Public Property importe As Decimal
    Public Property numeroRecibo As String
End Class
End Namespace
