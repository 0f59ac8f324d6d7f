''' <summary>
''' Shared integer and string constants, available anywhere without qualification and holding no
''' logic.
''' </summary>
Public Module Custom

    Public Const Pais As Integer = 9
    Public Const Nacionalidad As Integer = 1
    Public Const tpoIdentificacion As Integer = 1
    Public Const Ramo As String = "70"
    Public Const tpoCompania As Integer = 1

End Module
