' Holds a policy number, a key and a zip path, without behavior.
Namespace obj
Public Class SetPoliza
    Public Property numeroPoliza As String
    Public Property Clave As String
    Public Property RutaPolizasZip As String
End Class
End Namespace
