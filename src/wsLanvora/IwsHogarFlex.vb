' Declares, as a WCF service contract, the SOAP operations a client proxy can invoke on a remote
' service, so that a ChannelFactory or ClientBase proxy can turn each method call into a request
' message and each reply into a return value. Every operation is declared twice: once as a
' blocking method and once as a Task-returning twin with the identical Action and ReplyAction, so
' WCF treats the pair as one wire operation and the caller only chooses the calling style. Most
' replies come back as a single String whose inner format the contract leaves to the service; the
' rest return Integer, Boolean or nothing. The contract holds no state and enforces no order of
' calls.
Option Strict On
Option Explicit On


Namespace wsLanvora
    
    ''' <summary>
    ''' GeneratedCodeAttribute marks this interface as produced by System.ServiceModel tooling, so
    ''' regenerating the service reference rewrites it and hand edits are lost. ConfigurationName
    ''' must match the contract attribute of a client endpoint in the application configuration, or
    ''' a config-driven proxy cannot find its binding and address. No Namespace is set, so request
    ''' and reply elements use WCF's default tempuri.org namespace, which is also the prefix of
    ''' every Action string below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsLanvora.IwsHogarFlex")>  _
    Public Interface IwsHogarFlex
        
        ''' <summary>
        ''' The request body holds only the empty operation wrapper, and the String reply is the
        ''' whole result. The blocking form holds the calling thread until a reply or fault arrives.
        ''' A SOAP fault surfaces as FaultException, while transport failures surface as
        ''' CommunicationException or TimeoutException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenErrMsg", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenErrMsgResponse")>  _
        Function wsObtenErrMsg() As String
        
        ''' <summary>
        ''' WCF recognises the Async suffix with a Task return as the task-based twin of
        ''' wsObtenErrMsg, and the shared Action confirms it, so the service receives identical
        ''' messages. The Task completes with the same String, and faults are rethrown when the Task
        ''' is awaited rather than at the call itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenErrMsg", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenErrMsgResponse")>  _
        Function wsObtenErrMsgAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The reply is a bare xs:boolean. With no inputs, nothing in the request lets the service
        ''' tell which earlier call the answer refers to; any such pairing depends on the binding or
        ''' session, not on this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsHayError", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsHayErrorResponse")>  _
        Function wsHayError() As Boolean
        
        ''' <summary>
        ''' This resolves to the same Boolean as wsHayError. Awaiting it frees the calling thread,
        ''' but the binding's SendTimeout still bounds how long the reply may take.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsHayError", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsHayErrorResponse")>  _
        Function wsHayErrorAsync() As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' Parameters travel as child elements named exactly as declared, such as intTipo and
        ''' strUsuarioID. Renaming a parameter here therefore changes the wire name, and the service
        ''' stops binding it, even though VB callers still compile. The two Integer slots and two
        ''' String slots carry no meaning of their own in the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsBuscaDatos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsBuscaDatosResponse")>  _
        Function wsBuscaDatos(ByVal intTipo As Integer, ByVal strUsuarioID As String, ByVal intValor1 As Integer, ByVal intValor2 As Integer, ByVal strCadena1 As String, ByVal strCadena2 As String) As String
        
        ''' <summary>
        ''' The parameter list must stay identical to wsBuscaDatos. The two methods describe one
        ''' operation, and WCF rejects a pair whose signatures disagree when it loads the contract
        ''' description, which happens before any call is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsBuscaDatos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsBuscaDatosResponse")>  _
        Function wsBuscaDatosAsync(ByVal intTipo As Integer, ByVal strUsuarioID As String, ByVal intValor1 As Integer, ByVal intValor2 As Integer, ByVal strCadena1 As String, ByVal strCadena2 As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The select, where and order-by fragments are sent as three separate Strings alongside
        ''' the user id, and the result returns as one String. A Nothing argument is serialised as a
        ''' nil element, which the service can tell apart from an empty string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEjecutaConsulta", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEjecutaConsultaResponse")>  _
        Function wsEjecutaConsulta(ByVal strSelect As String, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strUsuarioId As String) As String
        
        ''' <summary>
        ''' This uses the same four Strings in the same order as wsEjecutaConsulta. Because XML
        ''' element order follows declaration order, reordering parameters in only one of the two
        ''' methods breaks the pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEjecutaConsulta", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEjecutaConsultaResponse")>  _
        Function wsEjecutaConsultaAsync(ByVal strSelect As String, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strUsuarioId As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The Integer reply is the only result. dteFechaNacimiento is a Date value type, so it can
        ''' never be Nothing; an unset Date goes out as DateTime.MinValue, the year-1 date, rather
        ''' than being omitted. intTipoMov leads the list and intDirectorioID closes it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsMovDirectorio", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsMovDirectorioResponse")>  _
        Function wsMovDirectorio(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal strTipoPersona As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal strNombre As String, ByVal strNombreCompleto As String, ByVal strRfc As String, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal dteFechaNacimiento As Date, ByVal strTelefonoOficina As String, ByVal strTelefonoCasa As String, ByVal strNextel As String, ByVal strEmail As String, ByVal intDirectorioID As Integer) As Integer
        
        ''' <summary>
        ''' Task(Of Integer) completes with the same Integer as wsMovDirectorio. The sixteen
        ''' arguments must be passed in the same order as the blocking form.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsMovDirectorio", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsMovDirectorioResponse")>  _
        Function wsMovDirectorioAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal strTipoPersona As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal strNombre As String, ByVal strNombreCompleto As String, ByVal strRfc As String, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal dteFechaNacimiento As Date, ByVal strTelefonoOficina As String, ByVal strTelefonoCasa As String, ByVal strNextel As String, ByVal strEmail As String, ByVal intDirectorioID As Integer) As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' bitCondominio is a Byte and is serialised as xs:unsignedByte, so any value from 0 to 255
        ''' is accepted on the wire. intNumeroInterior must be an Integer, while strNumeroExterior
        ''' is free text. The postal-code element is named strCodigPostal exactly as declared.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsMovDireccion", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsMovDireccionResponse")>  _
        Function wsMovDireccion(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal intDireccionID As Integer, ByVal intDirectorioID As Integer, ByVal intTipoDireccion As Integer, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intCodigoEstado As Integer, ByVal intCodigoColonia As Integer, ByVal strCodigPostal As String, ByVal bitCondominio As Byte) As Integer
        
        ''' <summary>
        ''' The twin of wsMovDireccion keeps the Byte type for bitCondominio. Changing it to Boolean
        ''' in only one of the two methods would make the pair's signatures disagree.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsMovDireccion", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsMovDireccionResponse")>  _
        Function wsMovDireccionAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal intDireccionID As Integer, ByVal intDirectorioID As Integer, ByVal intTipoDireccion As Integer, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intCodigoEstado As Integer, ByVal intCodigoColonia As Integer, ByVal strCodigPostal As String, ByVal bitCondominio As Byte) As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' Only the document id and user id are sent. Everything about the payment comes back
        ''' packed into one String, which the caller must parse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenDatosPagoEnLinea", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenDatosPagoEnLineaResponse")>  _
        Function wsObtenDatosPagoEnLinea(ByVal intDocumentoID As Integer, ByVal strUsuarioId As String) As String
        
        ''' <summary>
        ''' This resolves to the String that wsObtenDatosPagoEnLinea returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenDatosPagoEnLinea", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenDatosPagoEnLineaResponse")>  _
        Function wsObtenDatosPagoEnLineaAsync(ByVal intDocumentoID As Integer, ByVal strUsuarioId As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The list has three groups: first the insured person with street fields, then a mirrored
        ''' block whose names end in Contratante and which also carries postal code, state code and
        ''' colonia code, and finally payment and validity data. fechaVencimiento is a String while
        ''' the other dates are Date, so its text format is whatever the service parses. Many
        ''' adjacent String parameters mean two swapped arguments still compile, so named arguments
        ''' are the safer way to call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirPoliza", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaResponse")>  _
        Function wsEmitirPoliza(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As String
        
        ''' <summary>
        ''' This takes exactly the parameter list of wsEmitirPoliza and resolves to its String. Any
        ''' parameter added to one method has to be added at the same position in the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirPoliza", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaResponse")>  _
        Function wsEmitirPolizaAsync(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' A few scalar fields travel flat, and the rest of the issuing data arrives as one
        ''' clsDatosEmision object. That type must be serialisable under a name and namespace the
        ''' service also uses; otherwise its members deserialise to defaults without an error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgente", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgenteResponse")>  _
        Function wsEmitirPolizaAgente(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As clsDatosEmision) As String
        
        ''' <summary>
        ''' The Task resolves to the same String as wsEmitirPolizaAgente. The clsDatosEmision
        ''' argument is serialised when the message is written, before the call returns its Task.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgente", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgenteResponse")>  _
        Function wsEmitirPolizaAgenteAsync(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As clsDatosEmision) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' dteFechaEmision is serialised according to its DateTime Kind: a Local value carries an
        ''' offset, a Utc value ends in Z, and an Unspecified value has neither. The same calendar
        ''' date can therefore reach the service differently depending on how it was built. The
        ''' reply is an Integer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirEndosoB", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirEndosoBResponse")>  _
        Function wsEmitirEndosoB(ByVal intDocumentoID As Integer, ByVal strDatoCorregido As String, ByVal strAseguradoContratante As String, ByVal strInformacionCorrecta As String, ByVal dteFechaEmision As Date, ByVal strUsuarioId As String) As Integer
        
        ''' <summary>
        ''' This awaits the same Integer as wsEmitirEndosoB, with the parameters in the same order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirEndosoB", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirEndosoBResponse")>  _
        Function wsEmitirEndosoBAsync(ByVal intDocumentoID As Integer, ByVal strDatoCorregido As String, ByVal strAseguradoContratante As String, ByVal strInformacionCorrecta As String, ByVal dteFechaEmision As Date, ByVal strUsuarioId As String) As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' The parameters run in this order: movement type, user, document id, discount and
        ''' validity dates; then name and address; then catalogue ids; then Byte flags for
        ''' protections; then building data; then coverages. Each amparar Byte is followed by its sa
        ''' Decimal, except ampararTerremoto, ampararHidrometeorologico and ampararRCEstudiantes,
        ''' which carry only the flag. Deductible ids, sucursal, ejecutivo and Id_IVA close the
        ''' list. Decimal amounts travel as xs:decimal, so they are not rounded the way floating
        ''' point would be.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizar", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarResponse")>  _
        Function wsCotizar(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer) As String
        
        ''' <summary>
        ''' This has the same long positional list as wsCotizar. With so many Byte and Decimal
        ''' neighbours, a call that shifts one argument by a position still type-checks, so named
        ''' arguments are the practical guard.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizar", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarResponse")>  _
        Function wsCotizarAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' sUsuario and sPassword are ordinary body parameters here. Auto-insurance is a Boolean in
        ''' this operation but an Integer id in wsCotizar. Protections and sums insured are grouped
        ''' into clsMedidasSeguridad and clsCoberturasSA instead of being flat. paqueteID is an
        ''' Integer here.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizarAgente", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarAgenteResponse")>  _
        Function wsCotizarAgente(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iTipoConstruccionID As Integer, ByVal iCercaniaRioPresaID As Integer, ByVal iCercaniaMarID As Integer, ByVal bSeguroAutoLanvoraId As Boolean, ByVal sNumeroSeguroAuto As String, ByVal iAnioConstruccion As Integer, ByVal dValorInmueble As Decimal, ByVal iIva As Integer, ByVal dDescuento As Decimal, ByVal paqueteID As Integer, ByVal agrupadorID As Integer, ByVal objMedSeguridad As clsMedidasSeguridad, ByVal objCoberturasSA As clsCoberturasSA) As String
        
        ''' <summary>
        ''' This takes the same nineteen arguments as wsCotizarAgente. Both complex objects are
        ''' serialised into the request, and the Task yields the String reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizarAgente", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarAgenteResponse")>  _
        Function wsCotizarAgenteAsync(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iTipoConstruccionID As Integer, ByVal iCercaniaRioPresaID As Integer, ByVal iCercaniaMarID As Integer, ByVal bSeguroAutoLanvoraId As Boolean, ByVal sNumeroSeguroAuto As String, ByVal iAnioConstruccion As Integer, ByVal dValorInmueble As Decimal, ByVal iIva As Integer, ByVal dDescuento As Decimal, ByVal paqueteID As Integer, ByVal agrupadorID As Integer, ByVal objMedSeguridad As clsMedidasSeguridad, ByVal objCoberturasSA As clsCoberturasSA) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The earthquake and hydrometeorological choices are Booleans here, not Bytes as in
        ''' wsCotizar. dsPaquete is a single String whose structure this contract does not describe,
        ''' so the caller and the service must agree on its format.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizarAgentePaquete", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarAgentePaqueteResponse")>  _
        Function wsCotizarAgentePaquete(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iAnioConstruccion As Integer, ByVal bAmpararTerremoto As Boolean, ByVal bAmpararHidrometeorologico As Boolean, ByVal dsPaquete As String) As String
        
        ''' <summary>
        ''' This sends the same ten values as wsCotizarAgentePaquete and resolves to its String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizarAgentePaquete", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarAgentePaqueteResponse")>  _
        Function wsCotizarAgentePaqueteAsync(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iAnioConstruccion As Integer, ByVal bAmpararTerremoto As Boolean, ByVal bAmpararHidrometeorologico As Boolean, ByVal dsPaquete As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The parameter list repeats wsCotizar in the same order and appends paqueteID and
        ''' agrupadorID. paqueteID is a String here but an Integer in wsCotizarAgente, so a caller
        ''' feeding one operation from the other's data must convert it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizarP", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarPResponse")>  _
        Function wsCotizarP(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer, ByVal paqueteID As String, ByVal agrupadorID As Integer) As String
        
        ''' <summary>
        ''' The twin of wsCotizarP must keep paqueteID as a String and agrupadorID as the final
        ''' parameter for the pair to stay consistent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCotizarP", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCotizarPResponse")>  _
        Function wsCotizarPAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer, ByVal paqueteID As String, ByVal agrupadorID As Integer) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' intTipo and intregistroID are sent with the user id, and the element name keeps the
        ''' lowercase r exactly as declared. The Integer reply is the only sign of what happened,
        ''' because this contract declares no fault contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEliminarRegistro", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEliminarRegistroResponse")>  _
        Function wsEliminarRegistro(ByVal intTipo As Integer, ByVal intregistroID As Integer, ByVal strUsuarioID As String) As Integer
        
        ''' <summary>
        ''' This resolves to the Integer from wsEliminarRegistro. An unexpected server error still
        ''' arrives as an untyped FaultException when the Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEliminarRegistro", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEliminarRegistroResponse")>  _
        Function wsEliminarRegistroAsync(ByVal intTipo As Integer, ByVal intregistroID As Integer, ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' The document id and user id yield a Boolean. Because the Action string is compared
        ''' literally, the operation name must keep its exact letters and casing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsIntegraSISE", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsIntegraSISEResponse")>  _
        Function wsIntegraSISE(ByVal idDocumento As Integer, ByVal strUsuarioID As String) As Boolean
        
        ''' <summary>
        ''' This awaits the same Boolean as wsIntegraSISE.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsIntegraSISE", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsIntegraSISEResponse")>  _
        Function wsIntegraSISEAsync(ByVal idDocumento As Integer, ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' Only the document id is sent; unlike most neighbouring operations, there is no user id.
        ''' The outcome returns as a String, so callers parse it rather than test a flag.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsValidaDiasRetroactividad", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsValidaDiasRetroactividadResponse")>  _
        Function wsValidaDiasRetroactividad(ByVal intDocumentoID As Integer) As String
        
        ''' <summary>
        ''' This resolves to the String that wsValidaDiasRetroactividad returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsValidaDiasRetroactividad", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsValidaDiasRetroactividadResponse")>  _
        Function wsValidaDiasRetroactividadAsync(ByVal intDocumentoID As Integer) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' All three dates are Strings, so their format is fixed by what the service parses, not by
        ''' xs:dateTime. The lowercase f in the operation name is part of the Action and must be
        ''' matched exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsValidafechaEmisionEnVigencia", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsValidafechaEmisionEnVigenciaResponse")>  _
        Function wsValidafechaEmisionEnVigencia(ByVal strFEmision As String, ByVal strFVigenciaIni As String, ByVal strFVigenciaFin As String) As Boolean
        
        ''' <summary>
        ''' This passes the same three date Strings and resolves to the Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsValidafechaEmisionEnVigencia", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsValidafechaEmisionEnVigenciaResponse")>  _
        Function wsValidafechaEmisionEnVigenciaAsync(ByVal strFEmision As String, ByVal strFVigenciaIni As String, ByVal strFVigenciaFin As String) As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' arrParams is a single String, so any list of values must be packed into it by the
        ''' caller. A large String reply is capped by the binding's MaxReceivedMessageSize and
        ''' reader quotas, and a reply over the limit fails on the client as a
        ''' CommunicationException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraReportePDF", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraReportePDFResponse")>  _
        Function wsGeneraReportePDF(ByVal arrParams As String, ByVal strUsuarioID As String) As String
        
        ''' <summary>
        ''' The Task form does not relax the size quotas; an oversized reply still fails when the
        ''' Task is awaited.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraReportePDF", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraReportePDFResponse")>  _
        Function wsGeneraReportePDFAsync(ByVal arrParams As String, ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The parameter list matches wsEmitirPoliza in both content and order. The Action is
        ''' distinct, so the service treats this as a separate operation despite the identical
        ''' arguments.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirIntegrarPoliza", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirIntegrarPolizaResponse")>  _
        Function wsEmitirIntegrarPoliza(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As String
        
        ''' <summary>
        ''' This repeats the wsEmitirIntegrarPoliza list and resolves to its String. Named arguments
        ''' protect against swapping the paired insured and Contratante fields.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirIntegrarPoliza", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirIntegrarPolizaResponse")>  _
        Function wsEmitirIntegrarPolizaAsync(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Only the user id is sent, and the reply is one String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerCondicionesGrals", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerCondicionesGralsResponse")>  _
        Function wsObtenerCondicionesGrals(ByVal strUsuarioID As String) As String
        
        ''' <summary>
        ''' This resolves to the same String as wsObtenerCondicionesGrals.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerCondicionesGrals", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerCondicionesGralsResponse")>  _
        Function wsObtenerCondicionesGralsAsync(ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The user id goes out, and a String comes back that the caller has to interpret.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerUsuarioConLimites", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerUsuarioConLimitesResponse")>  _
        Function wsObtenerUsuarioConLimites(ByVal strUsuarioID As String) As String
        
        ''' <summary>
        ''' This awaits the String from wsObtenerUsuarioConLimites.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerUsuarioConLimites", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerUsuarioConLimitesResponse")>  _
        Function wsObtenerUsuarioConLimitesAsync(ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Nothing in the request selects a subset, so every caller sends an identical message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerGrupo", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerGrupoResponse")>  _
        Function wsObtenerGrupo() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerGrupo.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerGrupo", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerGrupoResponse")>  _
        Function wsObtenerGrupoAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' A Sub here is still request-reply because IsOneWay is not set. The caller waits for an
        ''' empty reply, and service faults still reach it. Limites is one String. The misspelled
        ''' word Gupos is part of the Action and must stay exactly as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsSetLimitesGupos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsSetLimitesGuposResponse")>  _
        Sub wsSetLimitesGupos(ByVal Id_Grupo As Integer, ByVal DescripcionGrupo As String, ByVal Limites As String)
        
        ''' <summary>
        ''' The non-generic Task completes when the empty reply arrives and carries no value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsSetLimitesGupos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsSetLimitesGuposResponse")>  _
        Function wsSetLimitesGuposAsync(ByVal Id_Grupo As Integer, ByVal DescripcionGrupo As String, ByVal Limites As String) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' The group arrives in an element named Grupo, while the setter names it Id_Grupo. Each
        ''' name must match its own operation on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerLimitesGupos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerLimitesGuposResponse")>  _
        Function wsObtenerLimitesGupos(ByVal Grupo As Integer) As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerLimitesGupos.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerLimitesGupos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerLimitesGuposResponse")>  _
        Function wsObtenerLimitesGuposAsync(ByVal Grupo As Integer) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' StructUser is serialised whole into the request and must be known under the same data
        ''' contract name on both sides. Being a Sub without IsOneWay, the call still waits for the
        ''' empty reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuario", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuarioResponse")>  _
        Sub wsSetConfiguraUsuario(ByVal Usuario As StructUser)
        
        ''' <summary>
        ''' The Task completes with no value once the service acknowledges the StructUser request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuario", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuarioResponse")>  _
        Function wsSetConfiguraUsuarioAsync(ByVal Usuario As StructUser) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' A parameterless request yields one String. Like every blocking call here, it is bounded
        ''' by the binding's SendTimeout, which defaults to one minute on the standard bindings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerSucursales", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerSucursalesResponse")>  _
        Function wsObtenerSucursales() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerSucursales.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerSucursales", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerSucursalesResponse")>  _
        Function wsObtenerSucursalesAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' aintPais is an Integer. aobjTipoBusqueda is a BusquedaEstados value, which is serialised
        ''' by its contract name, so both sides must define that type compatibly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCargaEstadosRiesgosHidrometiorologicos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCargaEstadosRiesgosHidrometiorologicosResponse")>  _
        Function wsCargaEstadosRiesgosHidrometiorologicos(ByVal aintPais As Integer, ByVal aobjTipoBusqueda As BusquedaEstados) As String
        
        ''' <summary>
        ''' This sends the same country and search type and resolves to the String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsCargaEstadosRiesgosHidrometiorologicos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsCargaEstadosRiesgosHidrometiorologicosResponse")>  _
        Function wsCargaEstadosRiesgosHidrometiorologicosAsync(ByVal aintPais As Integer, ByVal aobjTipoBusqueda As BusquedaEstados) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The state list travels as one String, so its encoding is agreed outside this contract.
        ''' Being a Sub without IsOneWay, it still waits for an empty reply. Its counterpart for
        ''' unblocking, in contrast, returns a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsBloquearEstadosRiesgosHidrometiorologicos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsBloquearEstadosRiesgosHidrometiorologicosResponse")>  _
        Sub wsBloquearEstadosRiesgosHidrometiorologicos(ByVal aobjListaEstados As String)
        
        ''' <summary>
        ''' The non-generic Task completes with no value when the request has been acknowledged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsBloquearEstadosRiesgosHidrometiorologicos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsBloquearEstadosRiesgosHidrometiorologicosResponse")>  _
        Function wsBloquearEstadosRiesgosHidrometiorologicosAsync(ByVal aobjListaEstados As String) As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' This takes the same single-String list as the blocking counterpart but returns a String.
        ''' Callers can therefore inspect a result here, whereas they cannot after blocking.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsDesbloquearEstadosRiesgosHidrometiorologicos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsDesbloquearEstadosRiesgosHidrometiorologicosResponse")>  _
        Function wsDesbloquearEstadosRiesgosHidrometiorologicos(ByVal aobjListaEstados As String) As String
        
        ''' <summary>
        ''' This resolves to the String from wsDesbloquearEstadosRiesgosHidrometiorologicos.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsDesbloquearEstadosRiesgosHidrometiorologicos", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsDesbloquearEstadosRiesgosHidrometiorologicosResponse")>  _
        Function wsDesbloquearEstadosRiesgosHidrometiorologicosAsync(ByVal aobjListaEstados As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' This is a parameterless catalogue request with a String reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerPaises", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerPaisesResponse")>  _
        Function wsObtenerPaises() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerPaises.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerPaises", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerPaisesResponse")>  _
        Function wsObtenerPaisesAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The request is parameterless and the reply is a single String. Each catalogue has its
        ''' own Action, so adding another one means declaring a new pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerNacionalidades", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerNacionalidadesResponse")>  _
        Function wsObtenerNacionalidades() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerNacionalidades.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerNacionalidades", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerNacionalidadesResponse")>  _
        Function wsObtenerNacionalidadesAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' No arguments are sent, and the String reply is the only data returned.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerTipoIdentificacion", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerTipoIdentificacionResponse")>  _
        Function wsObtenerTipoIdentificacion() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerTipoIdentificacion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerTipoIdentificacion", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerTipoIdentificacionResponse")>  _
        Function wsObtenerTipoIdentificacionAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The request is parameterless and returns a single String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerOcupacion", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerOcupacionResponse")>  _
        Function wsObtenerOcupacion() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerOcupacion.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerOcupacion", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerOcupacionResponse")>  _
        Function wsObtenerOcupacionAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' No arguments are sent, and the reply is one String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerTiposCompanias", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerTiposCompaniasResponse")>  _
        Function wsObtenerTiposCompanias() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerTiposCompanias.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerTiposCompanias", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerTiposCompaniasResponse")>  _
        Function wsObtenerTiposCompaniasAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The request is parameterless, and the String reply is parsed by the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerTGiroNegocio", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerTGiroNegocioResponse")>  _
        Function wsObtenerTGiroNegocio() As String
        
        ''' <summary>
        ''' This resolves to the String from wsObtenerTGiroNegocio.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerTGiroNegocio", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerTGiroNegocioResponse")>  _
        Function wsObtenerTGiroNegocioAsync() As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Parameter names begin with an underscore, and those underscores are part of the XML
        ''' element names. Yes/no answers such as _esAltoPerfil are Integers here rather than Bytes
        ''' or Booleans. The operation name starts with a lowercase a, and the Action keeps that
        ''' casing exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsactualizarActiculo140", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsactualizarActiculo140Response")>  _
        Function wsactualizarActiculo140(ByVal _numeroDocumento As Integer, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As Boolean
        
        ''' <summary>
        ''' This passes the same nineteen arguments in order and resolves to the Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsactualizarActiculo140", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsactualizarActiculo140Response")>  _
        Function wsactualizarActiculo140Async(ByVal _numeroDocumento As Integer, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' The document id and cod_forma_pago go out, and a Boolean reports the outcome.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsActualizarFormaPago", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsActualizarFormaPagoResponse")>  _
        Function wsActualizarFormaPago(ByVal iDocumentoId As Integer, ByVal cod_forma_pago As Integer) As Boolean
        
        ''' <summary>
        ''' This resolves to the Boolean from wsActualizarFormaPago.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsActualizarFormaPago", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsActualizarFormaPagoResponse")>  _
        Function wsActualizarFormaPagoAsync(ByVal iDocumentoId As Integer, ByVal cod_forma_pago As Integer) As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' The list is wsEmitirPolizaAgente's parameters, then the underscore-prefixed block from
        ''' wsactualizarActiculo140 without its document number, because iDocumentoId already leads
        ''' the list, then the Boolean _offsetCobro at the end.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgenteArt140", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgenteArt140Response")>  _
        Function wsEmitirPolizaAgenteArt140(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer, ByVal _offsetCobro As Boolean) As String
        
        ''' <summary>
        ''' This keeps _offsetCobro as the last argument, matching wsEmitirPolizaAgenteArt140, and
        ''' resolves to its String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgenteArt140", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsEmitirPolizaAgenteArt140Response")>  _
        Function wsEmitirPolizaAgenteArt140Async(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer, ByVal _offsetCobro As Boolean) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The parameters are exactly those of wsEmitirPolizaAgenteArt140 without the trailing
        ''' _offsetCobro. The same prepared values can therefore be sent to both operations, with
        ''' the outcome returned as a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsValidarPolizaAgenteArt140", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsValidarPolizaAgenteArt140Response")>  _
        Function wsValidarPolizaAgenteArt140(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As String
        
        ''' <summary>
        ''' This resolves to the String from wsValidarPolizaAgenteArt140.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsValidarPolizaAgenteArt140", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsValidarPolizaAgenteArt140Response")>  _
        Function wsValidarPolizaAgenteArt140Async(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' IDCotizacion and IdUsuario use a different casing from the other operations. XML element
        ''' names are case-sensitive, so these exact spellings are what the service binds.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraReferenciaPago", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraReferenciaPagoResponse")>  _
        Function wsGeneraReferenciaPago(ByVal IDCotizacion As Integer, ByVal IdUsuario As String) As String
        
        ''' <summary>
        ''' This resolves to the String from wsGeneraReferenciaPago.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraReferenciaPago", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraReferenciaPagoResponse")>  _
        Function wsGeneraReferenciaPagoAsync(ByVal IDCotizacion As Integer, ByVal IdUsuario As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The document id and usuario are sent. A large String reply is subject to the same
        ''' message-size quota as the other report operations.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraCotizacionPDF", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraCotizacionPDFResponse")>  _
        Function wsGeneraCotizacionPDF(ByVal documentoId As Integer, ByVal usuario As String) As String
        
        ''' <summary>
        ''' This resolves to the String from wsGeneraCotizacionPDF.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraCotizacionPDF", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraCotizacionPDFResponse")>  _
        Function wsGeneraCotizacionPDFAsync(ByVal documentoId As Integer, ByVal usuario As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' tipoMoneda travels between the document id and usuario. Moving it in only this method or
        ''' only its twin would break the pair.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZip", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZipResponse")>  _
        Function wsGeneraPolizasZip(ByVal documentoId As Integer, ByVal tipoMoneda As Integer, ByVal usuario As String) As String
        
        ''' <summary>
        ''' This resolves to the String from wsGeneraPolizasZip.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZip", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZipResponse")>  _
        Function wsGeneraPolizasZipAsync(ByVal documentoId As Integer, ByVal tipoMoneda As Integer, ByVal usuario As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' parametros is a single String, so any set of documents must be encoded into it by the
        ''' caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZipAllPdf", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZipAllPdfResponse")>  _
        Function wsGeneraPolizasZipAllPdf(ByVal parametros As String, ByVal usuario As String) As String
        
        ''' <summary>
        ''' This resolves to the String from wsGeneraPolizasZipAllPdf.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZipAllPdf", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsGeneraPolizasZipAllPdfResponse")>  _
        Function wsGeneraPolizasZipAllPdfAsync(ByVal parametros As String, ByVal usuario As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Unlike wsSetConfiguraUsuario, which takes a StructUser and returns nothing, this
        ''' operation takes rules as a String plus the creating user and returns a String. The two
        ''' are separate operations with distinct Actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuarios", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuariosResponse")>  _
        Function wsSetConfiguraUsuarios(ByVal reglas As String, ByVal usuarioCreador As String) As String
        
        ''' <summary>
        ''' This resolves to the String from wsSetConfiguraUsuarios.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuarios", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsSetConfiguraUsuariosResponse")>  _
        Function wsSetConfiguraUsuariosAsync(ByVal reglas As String, ByVal usuarioCreador As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The Integer tipo is the only input, and the matching methods come back as one String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerMetodosPago", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerMetodosPagoResponse")>  _
        Function wsObtenerMetodosPago(ByVal tipo As Integer) As String
        
        ''' <summary>
        ''' This sends the same tipo and resolves to the String from wsObtenerMetodosPago.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IwsHogarFlex/wsObtenerMetodosPago", ReplyAction:="http://tempuri.org/IwsHogarFlex/wsObtenerMetodosPagoResponse")>  _
        Function wsObtenerMetodosPagoAsync(ByVal tipo As Integer) As System.Threading.Tasks.Task(Of String)
        
    End Interface
    
End Namespace
