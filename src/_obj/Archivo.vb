' Plain data holders for a document, where Archivos wraps exactly one Archivo under RESULTADO.
Namespace obj
Public Class Archivos
    Public Property RESULTADO As Archivo
End Class

Public Class Archivo
    Public Property URL_DOCUMENTO As String
    Public Property NOMBRE_DOCUMENTO As String
    Public Property EXTENSION_NARCHIVO As String
End Class
End Namespace
