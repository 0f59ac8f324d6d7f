' Replacement of the maker's log writer (midryx.Logs): one file a call, in the folder of the
' setting RutaLogs.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml

Namespace midryx

    Public Class Logs
        Private Shared _instancia As Logs

        Public Shared Function Instancia() As Logs
            If _instancia Is Nothing Then
                _instancia = New Logs
            End If
            Return _instancia
        End Function

        Private Function Archivo(nombre As String) As String
            Dim carpeta = Path.GetFullPath(ConfigurationManager.AppSettings("RutaLogs"), AppContext.BaseDirectory)
            Directory.CreateDirectory(carpeta)
            Return Path.Combine(carpeta, Now.ToString("yyyyMMddHHmmssfff") & "-" & nombre & ".log")
        End Function

        Public Sub Log(nombre As String, texto As String)
            File.WriteAllText(Archivo(nombre), texto)
        End Sub

        ''' <summary>Writes the object as XML: DataContractSerializer takes plain classes and data contracts alike.</summary>
        Public Sub LogXML(nombre As String, objeto As Object)
            Using escritor = XmlWriter.Create(Archivo(nombre), New XmlWriterSettings With {.Indent = True})
                Call New DataContractSerializer(objeto.GetType()).WriteObject(escritor, objeto)
            End Using
        End Sub
    End Class

End Namespace
