Option Strict On
Option Explicit On


Namespace wsLanvora
    
    ''' <summary>
    ''' Search kind of wsCargaEstadosRiesgosHidrometiorologicos. Nothing calls that operation, so
    ''' no member of the service's type is known here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="BusquedaEstados", [Namespace]:="http://schemas.datacontract.org/2004/07/EOL.HogarFlex.datHogarFlex")>  _
    Public Class BusquedaEstados
    End Class
End Namespace
