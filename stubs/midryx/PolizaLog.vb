' Replacement of the maker's policy event log (midryx.PolizaLog): one row a call in the table
' midryx_polizalog (midryx.sql).
Namespace midryx

    Public Class ObjLog
        Public Property No As String
        Public Property _Aseguradora As Integer
        Public Property _Evento As Integer
        Public Property _Tipo As Integer
        Public Property _Mensaje As String
    End Class

    Public Class PolizaLog
        Private Shared _instancia As PolizaLog

        Public Shared Function Instancia() As PolizaLog
            If _instancia Is Nothing Then
                _instancia = New PolizaLog
            End If
            Return _instancia
        End Function

        Public Sub Log(registro As ObjLog, texto As String)
            generico.Instancia.Ejecuta("INSERT INTO midryx_polizalog (no, aseguradora, evento, tipo, mensaje, texto) VALUES ($1, $2, $3, $4, $5, $6)",
                "AdmonConnectionString", registro.No, registro._Aseguradora, registro._Evento, registro._Tipo, If(registro._Mensaje, ""), If(texto, ""))
        End Sub
    End Class

End Namespace
