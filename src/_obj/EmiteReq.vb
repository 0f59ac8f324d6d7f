' Bundles the Cotizacion string, rate date, insured and contracting Cliente records, and payment
' details into one request.
Namespace obj
Public Class EmiteReq
    Public Property Cotizacion As String
    Public Property fechaTarifa As Date
    Public Property Asegurado As Cliente
    Public Property Contratante As Cliente
    Public Property Cobranza As Cobranza
End Class

End Namespace
