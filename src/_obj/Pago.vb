' Data-only classes: one holds a payment's authorization, operation, reference, card fields and
' amount; another holds mail-sending fields.
Namespace obj
Public Class Pago
    Public Property Autorizacion As String
    Public Property Operacion As String
    Public Property RefPago As String
    Public Property cc_name As String
    Public Property cc_number As String
    Public Property cc_type As String
    Public Property amount As Decimal
End Class
End Namespace

Namespace obj
Public Class DatosEnvioCorreo
    ''' <summary>
    ''' Typed Object, so any value fits and readers must cast it.
    ''' </summary>
    Public Property acceso As Object
    Public Property folioPoliza As Integer
    Public Property tipoCorreo As Integer
End Class
End Namespace
