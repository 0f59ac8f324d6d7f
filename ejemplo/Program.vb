''' <summary>
''' Plays the web site's part: sets the host context, runs one function of Cotizador.Instancia or
''' Interfaze.Instancia on the given arguments (plain values, or @file.json for an object) and
''' prints what came back.
''' Use: ejemplo Clase Funcion [argumentos...]
''' </summary>
Module Program

    Private ReadOnly Opciones As New JsonSerializerOptions With {.PropertyNameCaseInsensitive = True, .WriteIndented = True, .Encoder = Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}

    Function Main(args As String()) As Integer
        ' At least a class and a function name are needed. Otherwise the usage text goes to stderr
        ' and the exit code is 2.
        If args.Length < 2 Then
            Console.Error.WriteLine("Use: ejemplo Cotizador|Interfaze Funcion [argumento | @archivo.json]...")
            Return 2
        End If
        System.Web.HttpContext.Current = New System.Web.HttpContext(AppContext.BaseDirectory)
        IO.Directory.CreateDirectory(IO.Path.Combine(AppContext.BaseDirectory, "Polizas"))

        ' Any first argument other than exactly "Interfaze" selects Cotizador. CObj gives both
        ' branches of If the common type Object.
        Dim instancia As Object = If(args(0) = "Interfaze", CObj(Lanvora.Interfaze.Instancia), Lanvora.Cotizador.Instancia)
        ' The name must match exactly, and only one method may carry it.
        Dim metodo As MethodInfo = instancia.GetType().GetMethod(args(1))
        Dim valores As New List(Of Object)
        Dim siguiente As Integer = 2
        ' Parameters are filled in order. A ByRef one gets "" and uses no argument. Otherwise the
        ' next argument is used, or the parameter's default once the arguments run out. Example:
        ' f(a, ByRef r, b) with "X f 1 2" gives a=1, r="", b=2.
        For Each parametro In metodo.GetParameters()
            If parametro.ParameterType.IsByRef Then
                valores.Add("")
            ElseIf siguiente < args.Length Then
                valores.Add(Valor(args(siguiente), parametro.ParameterType))
                siguiente += 1
            Else
                valores.Add(parametro.DefaultValue)
            End If
        Next

        ' The array is kept because Invoke writes ByRef outputs back into it, and the loop below
        ' prints those.
        Dim argumentos = valores.ToArray()
        Dim resultado = metodo.Invoke(instancia, argumentos)
        Console.WriteLine(JsonSerializer.Serialize(resultado, Opciones))
        For i = 0 To argumentos.Length - 1
            If metodo.GetParameters()(i).ParameterType.IsByRef Then
                Console.WriteLine("resp: " & CStr(argumentos(i)))
            End If
        Next
        Return 0
    End Function

    Private Function Valor(texto As String, tipo As Type) As Object
        ' "@datos.json" reads the file named after the @ and deserializes it into the parameter's
        ' type.
        If texto.StartsWith("@") Then
            Return JsonSerializer.Deserialize(IO.File.ReadAllText(texto.Substring(1)), tipo, Opciones)
        End If
        If tipo.IsEnum Then
            Return [Enum].Parse(tipo, texto)
        End If
        ' Invariant culture makes "1.5" parse the same on any locale.
        Return Convert.ChangeType(texto, tipo, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
