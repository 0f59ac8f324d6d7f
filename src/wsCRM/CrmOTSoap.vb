Option Strict On
Option Explicit On


Namespace wsCRM
    
    ''' <summary>
    ''' Declares a SOAP service contract with one operation that sends a user, a number string, an
    ''' XML string and an ObjArchivo value, and returns a string. The ConfigurationName links the
    ''' contract to an endpoint entry in the application configuration, so renaming it means
    ''' changing that entry too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsCRM.CrmOTSoap")>  _
    Public Interface CrmOTSoap
        
        ''' <summary>
        ''' The ReplyAction "*" accepts a reply with any action. XmlSerializerFormat serializes both
        ''' messages and faults with XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCotizacion", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegCotizacion(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As String
        
        ''' <summary>
        ''' Shares RegCotizacion's Action, so both map to one service operation; change the two
        ''' Action strings together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCotizacion", ReplyAction:="*")>  _
        Function RegCotizacionAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
