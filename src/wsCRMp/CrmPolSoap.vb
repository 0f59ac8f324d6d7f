Option Strict On
Option Explicit On


Namespace wsCRMp
    
    ''' <summary>
    ''' Declares a SOAP service contract whose single operation sends a user, a NoCotizacion string,
    ''' an XML string and an ObjArchivo value, and returns a string. It has the same shape as the
    ''' wsCRM contract but its own namespace, ConfigurationName and Action, so each contract binds
    ''' to a separate endpoint entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsCRMp.CrmPolSoap")>  _
    Public Interface CrmPolSoap
        
        ''' <summary>
        ''' Messages and faults go through XmlSerializer, and the wildcard ReplyAction lets a reply
        ''' with any action through.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegPoliza", ReplyAction:="*")>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegPoliza(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As String
        
        ''' <summary>
        ''' Shares RegPoliza's Action, so both map to one service operation; change the two Action
        ''' strings together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegPoliza", ReplyAction:="*")>  _
        Function RegPolizaAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As System.Threading.Tasks.Task(Of String)
    End Interface
    
End Namespace
