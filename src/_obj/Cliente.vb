' Describes one person or entity with identity, contact, birth date, marital status and a nested
' Direccion, with TipoPersona and Sexo held as free text.
Namespace obj
Public Class Cliente
    Public Property TipoPersona As String
    Public Property RFC As String
    Public Property Nombre As String
    Public Property ApPaterno As String
    Public Property ApMaterno As String
    ''' <summary>
    ''' Date is a value type, so an unset birth date reads as its default value rather than Nothing.
    ''' </summary>
    Public Property FechaNacimiento As Date
    Public Property Telefono As String
    Public Property Email As String
    Public Property RazonSocial As String
    Public Property EdoCivil As EdoCivil
    Public Property Sexo As String
    Public Property Direccion As Direccion
End Class
End Namespace
