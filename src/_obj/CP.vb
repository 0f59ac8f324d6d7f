' Holds one postal-code record that pairs a state and a neighbourhood, each as a code plus a name,
' all stored as strings.
Namespace obj
Public Class CP
    Public Property cod_estado As String
    Public Property estado As String

    Public Property cod_colonia As String
    Public Property colonia As String
    Public Property cod_postal As String

    ''' <summary>
    ''' All five arguments are strings taken in declaration order, so swapped arguments still
    ''' compile but misfile the data.
    ''' </summary>
    Public Sub New(cod_estado As String, estado As String, cod_colonia As String, colonia As String, cod_postal As String)
        Me.cod_estado = cod_estado
        Me.estado = estado
        Me.cod_colonia = cod_colonia
        Me.colonia = colonia
        Me.cod_postal = cod_postal
    End Sub
End Class
End Namespace
