' Stand-in for the CRM's quote (CrmOT.asmx, RegCotizacion) and policy (CrmPol.asmx, RegPoliza)
' registration services: checks what it is sent and keeps what it registered while it runs.
Imports System.Xml.Serialization

Public Module Crm

    Private ReadOnly Registrados As New Dictionary(Of String, String)
    Private ReadOnly LectorArchivos As New XmlSerializer(GetType(Lanvora.wsCRMp.ObjArchivo), New XmlRootAttribute("File") With {.Namespace = Tempuri.NamespaceName})

    Public Function Atiende(op As XElement) As XElement
        SyncLock Registrados
            Select Case op.Name.LocalName
                Case "RegCotizacion" : Return Resultado(op, Registro(Registra(op, "Cotizacion")))
                Case "RegPoliza" : Return Resultado(op, Registro(Registra(op, "Poliza")))
            End Select
            Return Nothing
        End SyncLock
    End Function

    Private Function Registro(motivo As String) As String
        Return New XElement("Respuesta", New XElement("Error", motivo), New XElement("Registro", New XAttribute("Registrado", motivo = ""))).ToString()
    End Function

    ''' <summary>Registers a quote or policy document; returns why it was refused, or "".</summary>
    Private Function Registra(op As XElement, raiz As String) As String
        Dim noCotizacion = Texto(op, "NoCotizacion")
        Dim documento As XElement
        Try
            documento = XElement.Parse(Texto(op, "Xml"))
        Catch ex As Xml.XmlException
            Return "El Xml no es válido: " & ex.Message
        End Try
        If documento.Name.LocalName <> raiz Then Return "Se esperaba un documento " & raiz
        If CStr(documento.Attribute("NoCotizacion")) <> noCotizacion Then Return "El documento no es de la cotización " & noCotizacion
        If raiz = "Poliza" AndAlso String.IsNullOrWhiteSpace(CStr(documento.Attribute("NoPoliza"))) Then Return "La póliza no tiene número"
        Dim llave = raiz & ":" & noCotizacion
        If Registrados.ContainsKey(llave) Then Return raiz & " " & noCotizacion & " ya está registrada"

        Dim archivos As New List(Of String)
        Dim elementoArchivos = op.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "File" AndAlso e.HasElements)
        If elementoArchivos IsNot Nothing Then
            Dim lista = CType(LectorArchivos.Deserialize(New IO.StringReader(elementoArchivos.ToString())), Lanvora.wsCRMp.ObjArchivo)
            For Each archivo In {lista.Poliza, lista.Recibo, lista.ReciboSub, lista.CerIndividual, lista.CerRC, lista.Derechos, lista.Otro}
                If archivo Is Nothing Then Continue For
                Dim bytes = If(archivo._File, Array.Empty(Of Byte)()).Length
                If bytes <> archivo._Size Then Return "El archivo " & archivo._Name & " dice medir " & archivo._Size & " bytes y mide " & bytes
                archivos.Add(archivo._Tipo & ":" & archivo._Name & "(" & bytes & ")")
            Next
        End If
        Registrados(llave) = String.Join(", ", archivos)
        Console.WriteLine("CRM registró " & llave & " de " & Texto(op, "User") & "; archivos: " & Registrados(llave))
        Return ""
    End Function

End Module
