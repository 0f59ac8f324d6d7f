Namespace obj
''' <summary>
''' Who asked for a quote, as the CRM registers it.
''' </summary>
Public Class Contacto
    Public Property Nombre As String
    Public Property Correo As String
    Public Property Edad As String
    Public Property Genero As String
    Public Property Telefono As String
End Class
End Namespace
