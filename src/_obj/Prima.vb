' Prima holds a premium breakdown as Decimal amounts and percentages, including the first and
' subsequent payments, and Cobertura pairs a coverage name with its sum insured.
Namespace obj
Public Class Prima
    ''' <summary>
    ''' Nothing here derives or checks the total, and each amount is stored as given.
    ''' </summary>
    Public Property primaTotal As Decimal
    Public Property primaNeta As Decimal
    Public Property derecho As Decimal
    Public Property importeRecargo As Decimal
    Public Property importeImpuesto As Decimal
    Public Property porcentajeRecargo As Decimal
    Public Property porcentajeImpuesto As Decimal
    Public Property importePrimerPago As Decimal
    Public Property importePagoSubsecuente As Decimal
    Public Property descuento As Decimal
End Class

Public Class Cobertura
    Public Property nombre As String
    Public Property sumaAsegurada As Decimal

    ''' <summary>
    ''' Both values must be supplied, since this constructor removes the parameterless one.
    ''' </summary>
    Public Sub New(nombre As String, sumaAsegurada As Decimal)
        Me.nombre = nombre
        Me.sumaAsegurada = sumaAsegurada
    End Sub
End Class

End Namespace
