' Replacement of the maker's data library: runs the caller's SQL on PostgreSQL through Npgsql,
' with the connection string of the given name from the host's config file.
Imports Npgsql

Namespace midryx

    Public Class generico
        Private Shared _instancia As generico

        Public Shared Function Instancia() As generico
            If _instancia Is Nothing Then
                _instancia = New generico
            End If
            Return _instancia
        End Function

        Private Shared Function Conexion(nombreConexion As String) As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings(nombreConexion).ConnectionString)
            con.Open()
            Return con
        End Function

        ''' <summary>The command with its values as positional parameters ($1, $2...).</summary>
        Private Shared Function Comando(sql As String, con As NpgsqlConnection, valores() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, con)
            For Each valor In valores
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = valor})
            Next
            Return cmd
        End Function

        Friend Function Ejecuta(sql As String, nombreConexion As String, ParamArray valores() As Object) As Integer
            Using con = Conexion(nombreConexion), cmd = Comando(sql, con, valores)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Friend Function Escalar(sql As String, nombreConexion As String, ParamArray valores() As Object) As Object
            Using con = Conexion(nombreConexion), cmd = Comando(sql, con, valores)
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>Runs a query and returns its rows.</summary>
        Public Function Selecciona(sql As String, nombreConexion As String, transaccion As Boolean) As DataTable
            Using con = Conexion(nombreConexion), cmd As New NpgsqlCommand(sql, con), lector = cmd.ExecuteReader()
                ' Dates come back as Date, as the callers read them, not as DateOnly.
                Dim tabla As New DataTable
                For i = 0 To lector.FieldCount - 1
                    Dim tipo = lector.GetFieldType(i)
                    tabla.Columns.Add(lector.GetName(i), If(tipo Is GetType(DateOnly), GetType(Date), tipo))
                Next
                While lector.Read()
                    Dim valores(lector.FieldCount - 1) As Object
                    lector.GetValues(valores)
                    For i = 0 To valores.Length - 1
                        If TypeOf valores(i) Is DateOnly Then valores(i) = CType(valores(i), DateOnly).ToDateTime(TimeOnly.MinValue)
                    Next
                    tabla.Rows.Add(valores)
                End While
                Return tabla
            End Using
        End Function

        ''' <summary>Runs an UPDATE and returns the rows it touched.</summary>
        Public Function Actualiza(sql As String, nombreConexion As String, transaccion As Boolean) As Integer
            Return Ejecuta(sql, nombreConexion)
        End Function

        ''' <summary>Runs an INSERT and returns the rows it added.</summary>
        Public Function Inserta(sql As String, nombreConexion As String, transaccion As Boolean) As Integer
            Return Ejecuta(sql, nombreConexion)
        End Function
    End Class

End Namespace
