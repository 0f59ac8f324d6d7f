' Postal address that keeps free-text parts and numeric codes for municipality, neighbourhood and
' state, with CP held as a string so leading zeros survive.
Namespace obj
Public Class Direccion
    Public Property NoInterior As String
    Public Property NoExterior As String
    Public Property Calle As String
    Public Property CP As String
    ''' <summary>
    ''' The Integer codes default to 0 when never assigned.
    ''' </summary>
    Public Property CodMunicipio As Integer
    Public Property CodColonia As Integer
    Public Property CodEstado As Integer
    Public Property Colonia As String
    Public Property Municipio As String
    Public Property Estado As String
End Class
End Namespace
