' Forwards each operation of the IwsHogarFlex service contract over a WCF channel: every method
' passes its arguments unchanged and in the same order to MyBase.Channel, then returns whatever
' the channel returns. Control flows from the caller, through one of these methods, into the
' channel that ClientBase builds from the endpoint chosen at construction, and out to the remote
' service; the reply or a thrown exception comes back along the same path. The class declares no
' fields, so the only state its methods share is the base class's channel and its communication
' state. Each operation comes as a blocking method plus an Async twin that returns a Task of the
' same result type. The first call on an instance opens the channel if the caller has not opened
' it already.
Option Strict On
Option Explicit On


Namespace wsLanvora
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line forwarders rather than into
    ''' them, so a break on the caller is the place to inspect arguments and replies. Inheriting
    ''' ClientBase(Of IwsHogarFlex) supplies Channel, Open, Close, Abort and State. Because each
    ''' member below has an Implements clause, the compiler requires its signature to match the
    ''' contract member exactly. A parameter added to or reordered in the contract must therefore
    ''' change here in two places: the declaration and the forwarded call.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class IwsHogarFlexClient
        Inherits System.ServiceModel.ClientBase(Of Lanvora.wsLanvora.IwsHogarFlex)
        Implements Lanvora.wsLanvora.IwsHogarFlex
        
        ''' <summary>
        ''' Reads the single client endpoint for this contract from the application configuration.
        ''' It throws InvalidOperationException at construction when the config has no endpoint for
        ''' the contract or has more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Builds the client from a binding and an address given in code, so no configuration
        ''' section is read. The binding fixes the transport, the encoding, the timeouts and the
        ''' maximum message sizes. Those limits apply to every request below, including the very
        ''' long argument lists of the quoting and issuing operations, and to every reply String. If
        ''' either argument is Nothing, the base constructor throws ArgumentNullException.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' ClientBase stores this binding and address as its endpoint. The channel itself is
            ' not created until a method below first reads MyBase.Channel.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Takes no arguments. Because this class keeps no fields, any link between this reply and
        ''' an earlier call can come only from the service or the channel, not from anything stored
        ''' here.
        ''' </summary>
        Public Function wsObtenErrMsg() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenErrMsg
            ' Reading MyBase.Channel creates the channel on first use. The call then blocks until
            ' the reply arrives; if the binding's send timeout elapses first, a TimeoutException
            ' is thrown instead of a String being returned.
            Return MyBase.Channel.wsObtenErrMsg
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task without awaiting it, so a failure during the exchange
        ''' surfaces when the caller awaits the task or reads its Result. Returning from this method
        ''' does not mean the call succeeded.
        ''' </summary>
        Public Function wsObtenErrMsgAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenErrMsgAsync
            Return MyBase.Channel.wsObtenErrMsgAsync
        End Function
        
        ''' <summary>
        ''' Returns only a Boolean, so getting the matching text takes a second round trip through
        ''' wsObtenErrMsg. On an instance shared by several threads, another call can run between
        ''' those two requests.
        ''' </summary>
        Public Function wsHayError() As Boolean Implements Lanvora.wsLanvora.IwsHogarFlex.wsHayError
            Return MyBase.Channel.wsHayError
        End Function
        
        ''' <summary>
        ''' The Boolean is the task's Result. A communication failure surfaces when the task is
        ''' awaited, not as a False.
        ''' </summary>
        Public Function wsHayErrorAsync() As System.Threading.Tasks.Task(Of Boolean) Implements Lanvora.wsLanvora.IwsHogarFlex.wsHayErrorAsync
            Return MyBase.Channel.wsHayErrorAsync
        End Function
        
        ''' <summary>
        ''' Sends all six values exactly as given, null strings included; this method does not check
        ''' or interpret intTipo, intValor1, intValor2, strCadena1 or strCadena2. The reply is a
        ''' single String that this client does not parse, so its layout for each intTipo must be
        ''' known to the caller.
        ''' </summary>
        Public Function wsBuscaDatos(ByVal intTipo As Integer, ByVal strUsuarioID As String, ByVal intValor1 As Integer, ByVal intValor2 As Integer, ByVal strCadena1 As String, ByVal strCadena2 As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsBuscaDatos
            Return MyBase.Channel.wsBuscaDatos(intTipo, strUsuarioID, intValor1, intValor2, strCadena1, strCadena2)
        End Function
        
        ''' <summary>
        ''' Same six arguments in the same order as wsBuscaDatos. The reply String arrives as the
        ''' task's Result.
        ''' </summary>
        Public Function wsBuscaDatosAsync(ByVal intTipo As Integer, ByVal strUsuarioID As String, ByVal intValor1 As Integer, ByVal intValor2 As Integer, ByVal strCadena1 As String, ByVal strCadena2 As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsBuscaDatosAsync
            Return MyBase.Channel.wsBuscaDatosAsync(intTipo, strUsuarioID, intValor1, intValor2, strCadena1, strCadena2)
        End Function
        
        ''' <summary>
        ''' Takes the select, where and order-by texts as three separate Strings plus the user ID.
        ''' This method does not join, quote or check any of them, and it returns the reply as one
        ''' String.
        ''' </summary>
        Public Function wsEjecutaConsulta(ByVal strSelect As String, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strUsuarioId As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsEjecutaConsulta
            Return MyBase.Channel.wsEjecutaConsulta(strSelect, strWhere, strOrderBy, strUsuarioId)
        End Function
        
        ''' <summary>
        ''' Same four Strings in the same order; swapping strWhere and strOrderBy still compiles
        ''' because both are Strings.
        ''' </summary>
        Public Function wsEjecutaConsultaAsync(ByVal strSelect As String, ByVal strWhere As String, ByVal strOrderBy As String, ByVal strUsuarioId As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsEjecutaConsultaAsync
            Return MyBase.Channel.wsEjecutaConsultaAsync(strSelect, strWhere, strOrderBy, strUsuarioId)
        End Function
        
        ''' <summary>
        ''' Takes sixteen arguments, with intTipoMov first and intDirectorioID last. Telephones go
        ''' office first, then home (strTelefonoOficina, strTelefonoCasa), the reverse of the order
        ''' in wsEmitirPoliza. Both are Strings, so swapping them compiles and sends each number to
        ''' the other field. dteFechaNacimiento is a Date, which cannot be Nothing, so an unset
        ''' birth date is sent as Date.MinValue. The Integer result is returned exactly as the
        ''' service gives it.
        ''' </summary>
        Public Function wsMovDirectorio(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal strTipoPersona As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal strNombre As String, ByVal strNombreCompleto As String, ByVal strRfc As String, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal dteFechaNacimiento As Date, ByVal strTelefonoOficina As String, ByVal strTelefonoCasa As String, ByVal strNextel As String, ByVal strEmail As String, ByVal intDirectorioID As Integer) As Integer Implements Lanvora.wsLanvora.IwsHogarFlex.wsMovDirectorio
            Return MyBase.Channel.wsMovDirectorio(intTipoMov, strUsuarioID, strTipoPersona, strApellidoPaterno, strApellidoMaterno, strNombre, strNombreCompleto, strRfc, strSexo, intEstadoCivil, dteFechaNacimiento, strTelefonoOficina, strTelefonoCasa, strNextel, strEmail, intDirectorioID)
        End Function
        
        ''' <summary>
        ''' Same sixteen arguments in the same order as wsMovDirectorio, including the
        ''' office-then-home telephone order. The Integer result is the task's Result.
        ''' </summary>
        Public Function wsMovDirectorioAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal strTipoPersona As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal strNombre As String, ByVal strNombreCompleto As String, ByVal strRfc As String, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal dteFechaNacimiento As Date, ByVal strTelefonoOficina As String, ByVal strTelefonoCasa As String, ByVal strNextel As String, ByVal strEmail As String, ByVal intDirectorioID As Integer) As System.Threading.Tasks.Task(Of Integer) Implements Lanvora.wsLanvora.IwsHogarFlex.wsMovDirectorioAsync
            Return MyBase.Channel.wsMovDirectorioAsync(intTipoMov, strUsuarioID, strTipoPersona, strApellidoPaterno, strApellidoMaterno, strNombre, strNombreCompleto, strRfc, strSexo, intEstadoCivil, dteFechaNacimiento, strTelefonoOficina, strTelefonoCasa, strNextel, strEmail, intDirectorioID)
        End Function
        
        ''' <summary>
        ''' Takes twelve arguments: intDireccionID third and intDirectorioID fourth, both Integers,
        ''' so swapping them compiles without warning. strNumeroExterior is a String but
        ''' intNumeroInterior is an Integer, so an interior number containing letters cannot be sent
        ''' through this method. bitCondominio is a Byte (0 to 255). Under Option Strict a caller
        ''' must narrow with CByte, which throws OverflowException before this method runs; for
        ''' example, CByte(300) fails.
        ''' </summary>
        Public Function wsMovDireccion(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal intDireccionID As Integer, ByVal intDirectorioID As Integer, ByVal intTipoDireccion As Integer, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intCodigoEstado As Integer, ByVal intCodigoColonia As Integer, ByVal strCodigPostal As String, ByVal bitCondominio As Byte) As Integer Implements Lanvora.wsLanvora.IwsHogarFlex.wsMovDireccion
            Return MyBase.Channel.wsMovDireccion(intTipoMov, strUsuarioID, intDireccionID, intDirectorioID, intTipoDireccion, strCalle, strNumeroExterior, intNumeroInterior, intCodigoEstado, intCodigoColonia, strCodigPostal, bitCondominio)
        End Function
        
        ''' <summary>
        ''' Same twelve arguments as wsMovDireccion, including the Byte bitCondominio and the
        ''' strCodigPostal parameter name as it stands.
        ''' </summary>
        Public Function wsMovDireccionAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal intDireccionID As Integer, ByVal intDirectorioID As Integer, ByVal intTipoDireccion As Integer, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intCodigoEstado As Integer, ByVal intCodigoColonia As Integer, ByVal strCodigPostal As String, ByVal bitCondominio As Byte) As System.Threading.Tasks.Task(Of Integer) Implements Lanvora.wsLanvora.IwsHogarFlex.wsMovDireccionAsync
            Return MyBase.Channel.wsMovDireccionAsync(intTipoMov, strUsuarioID, intDireccionID, intDirectorioID, intTipoDireccion, strCalle, strNumeroExterior, intNumeroInterior, intCodigoEstado, intCodigoColonia, strCodigPostal, bitCondominio)
        End Function
        
        ''' <summary>
        ''' Takes a document ID and the user ID. The reply is one String, returned unparsed.
        ''' </summary>
        Public Function wsObtenDatosPagoEnLinea(ByVal intDocumentoID As Integer, ByVal strUsuarioId As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenDatosPagoEnLinea
            Return MyBase.Channel.wsObtenDatosPagoEnLinea(intDocumentoID, strUsuarioId)
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenDatosPagoEnLinea; the reply String is the task's Result.
        ''' </summary>
        Public Function wsObtenDatosPagoEnLineaAsync(ByVal intDocumentoID As Integer, ByVal strUsuarioId As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenDatosPagoEnLineaAsync
            Return MyBase.Channel.wsObtenDatosPagoEnLineaAsync(intDocumentoID, strUsuarioId)
        End Function
        
        ''' <summary>
        ''' Takes forty-four arguments in blocks: 1 is the document ID; 2–6 are beneficiary and bank
        ''' data, with fechaVencimiento a String rather than a Date; 7–9 are the insured's street,
        ''' exterior and interior numbers; 10 is the receipt number; 11–22 are the insured person's
        ''' data; 23–34 are the contractor's person data; 35–40 are the contractor's address; 41–44
        ''' are conductopago, strUsuEmisor and the two coverage dates. The contractor block carries
        ''' a postal code, state and colonia, but the insured block has none of these.
        ''' </summary>
        Public Function wsEmitirPoliza(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirPoliza
            ' Passes the forty-four values in declaration order. Adjacent parameters of the same
            ' type, such as the three surnames, the two telephones or the two coverage dates,
            ' would compile just as well if swapped, so this order must match the contract member
            ' exactly.
            Return MyBase.Channel.wsEmitirPoliza(intDocumentoID, strBeneficiarioPreferente, strCodigoBanco, strNumeroCuenta, fechaVencimiento, strTitularCuenta, strCalle, strNumeroExterior, intNumeroInterior, intNumeroRecibo, strTipoPersona, strNombre, strApellidoPaterno, strApellidoMaterno, fechaNacimiento, strSexo, intEstadoCivil, strTelefonoCasa, strTelefonoOficina, strNextel, strEmail, strRfc, strTipoPersonaContratante, strNombreContratante, strApellidoPaternoContratante, strApellidoMaternoContratante, fechaNacimientoContratante, strSexoContratante, intEstadoCivilContratante, strTelefonoCasaContratante, strTelefonoOficinaContratante, strNextelContratante, strEmailContratante, strRfcContratante, strCalleContratante, strNumeroExteriorContratante, intNumeroInteriorContratante, strCodigoPostalContratante, intCodigoEstadoContratante, intCodigoColoniaContratante, conductopago, strUsuEmisor, fecIniVig, fecFinVig)
        End Function
        
        ''' <summary>
        ''' Same forty-four arguments as wsEmitirPoliza. The returned String is the task's Result,
        ''' and a failure shows up only when the task is awaited.
        ''' </summary>
        Public Function wsEmitirPolizaAsync(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirPolizaAsync
            ' Mirrors the synchronous forwarding order. Any change to one list must be made to the
            ' other, and to wsEmitirIntegrarPoliza and its twin.
            Return MyBase.Channel.wsEmitirPolizaAsync(intDocumentoID, strBeneficiarioPreferente, strCodigoBanco, strNumeroCuenta, fechaVencimiento, strTitularCuenta, strCalle, strNumeroExterior, intNumeroInterior, intNumeroRecibo, strTipoPersona, strNombre, strApellidoPaterno, strApellidoMaterno, fechaNacimiento, strSexo, intEstadoCivil, strTelefonoCasa, strTelefonoOficina, strNextel, strEmail, strRfc, strTipoPersonaContratante, strNombreContratante, strApellidoPaternoContratante, strApellidoMaternoContratante, fechaNacimientoContratante, strSexoContratante, intEstadoCivilContratante, strTelefonoCasaContratante, strTelefonoOficinaContratante, strNextelContratante, strEmailContratante, strRfcContratante, strCalleContratante, strNumeroExteriorContratante, intNumeroInteriorContratante, strCodigoPostalContratante, intCodigoEstadoContratante, intCodigoColoniaContratante, conductopago, strUsuEmisor, fecIniVig, fecFinVig)
        End Function
        
        ''' <summary>
        ''' Takes thirteen arguments: name, business name or both, two surnames, birth date, street
        ''' and exterior number, the issuing user, the payment form and payment conduit as Integers,
        ''' the insured's postal code, the start of coverage, and objDatosEmision. There is no
        ''' end-of-coverage date and no contractor block here, so anything beyond these values can
        ''' reach the service only inside objDatosEmision, which is serialized into the request.
        ''' </summary>
        Public Function wsEmitirPolizaAgente(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As Lanvora.wsLanvora.clsDatosEmision) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirPolizaAgente
            Return MyBase.Channel.wsEmitirPolizaAgente(iDocumentoId, sNombreRS, sApellidoPaterno, sApellidoMaterno, dFechaNacimiento, sCalle, sNumeroExterior, sUsuarioEmisor, iFormaPago, iConductoPago, sCPAseg, dFecIniVig, objDatosEmision)
        End Function
        
        ''' <summary>
        ''' Same thirteen arguments as wsEmitirPolizaAgente; the String reply is the task's Result.
        ''' </summary>
        Public Function wsEmitirPolizaAgenteAsync(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As Lanvora.wsLanvora.clsDatosEmision) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirPolizaAgenteAsync
            Return MyBase.Channel.wsEmitirPolizaAgenteAsync(iDocumentoId, sNombreRS, sApellidoPaterno, sApellidoMaterno, dFechaNacimiento, sCalle, sNumeroExterior, sUsuarioEmisor, iFormaPago, iConductoPago, sCPAseg, dFecIniVig, objDatosEmision)
        End Function
        
        ''' <summary>
        ''' Takes six arguments ending with the user ID. strDatoCorregido, strAseguradoContratante
        ''' and strInformacionCorrecta are free Strings that the client does not validate, and
        ''' dteFechaEmision is a Date. The Integer reply is returned unchanged, so what each value
        ''' means is left to the caller.
        ''' </summary>
        Public Function wsEmitirEndosoB(ByVal intDocumentoID As Integer, ByVal strDatoCorregido As String, ByVal strAseguradoContratante As String, ByVal strInformacionCorrecta As String, ByVal dteFechaEmision As Date, ByVal strUsuarioId As String) As Integer Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirEndosoB
            Return MyBase.Channel.wsEmitirEndosoB(intDocumentoID, strDatoCorregido, strAseguradoContratante, strInformacionCorrecta, dteFechaEmision, strUsuarioId)
        End Function
        
        ''' <summary>
        ''' Same six arguments as wsEmitirEndosoB; the Integer is the task's Result.
        ''' </summary>
        Public Function wsEmitirEndosoBAsync(ByVal intDocumentoID As Integer, ByVal strDatoCorregido As String, ByVal strAseguradoContratante As String, ByVal strInformacionCorrecta As String, ByVal dteFechaEmision As Date, ByVal strUsuarioId As String) As System.Threading.Tasks.Task(Of Integer) Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirEndosoBAsync
            Return MyBase.Channel.wsEmitirEndosoBAsync(intDocumentoID, strDatoCorregido, strAseguradoContratante, strInformacionCorrecta, dteFechaEmision, strUsuarioId)
        End Function
        
        ''' <summary>
        ''' Takes eighty-two arguments in one request. 1–6 are the movement type, user ID, document
        ''' ID, discount and two coverage dates. 7–15 are the contractor's name and address. 16–26
        ''' are the IDs for currency, payment form, payment method, contractor, dwelling,
        ''' construction, use and the four location items. 27–28 are seguroAutoDalneroID and
        ''' numeroSeguroAuto. 29–37 are nine Byte safety flags, five for robbery and four for fire.
        ''' 38–42 are floors, basements, floors insured, year built and property value. 43–77 are
        ''' the coverages. 78–82 are the two deductible IDs, sucursal, ejecutivo and Id_IVA.
        ''' </summary>
        Public Function wsCotizar(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizar
            ' Most coverages arrive as a Byte amparar flag followed by a Decimal sa amount of the
            ' same name: ampararRobo2 is argument 63 and saRobo2 is 64. ampararTerremoto,
            ' ampararHidrometeorologico and ampararRCEstudiantes have no amount beside them.
            ' Swapping two flags, or two amounts, compiles unnoticed, so edits to this list must
            ' keep each pair together.
            Return MyBase.Channel.wsCotizar(intTipoMov, strUsuarioID, documentoID, porcentajeDescuento, fechaInicioVigencia, fechaFinVigencia, nombre, apellidoPaterno, apellidoMaterno, calle, numeroExterior, numeroInterior, codigoPostal, codigoEstado, codigoColonia, monedaID, formaPagoID, metodoPagoID, tipoContratanteID, tipoViviendaID, tipoConstruccionID, usoID, cercaniaRioPresaID, cercaniaMarID, colindantesSinFincarID, proteccionesMetalicasID, seguroAutoDalneroID, numeroSeguroAuto, roboGuardia24horas, roboAlarmaCentral, roboAlarmaLocal, roboCircuitoTV, roboVideoportero, incendioExtinguidores, incendioDetectoresHumo, incendioAlarmaCentral, incendioAlarmaLocal, pisos, sotanos, pisosAsegurados, anioConstruccion, valorInmueble, ampararIncendioRayoTodoRiesgoEdificio, saIncendioRayoTodoRiesgoEdificio, ampararIncendioRayoTodoRiesgoContenidos, saIncendioRayoTodoRiesgoContenidos, ampararRemocionEscombros, saRemocionEscombros, ampararGastosExtraordinarios, saGastosExtraordinarios, ampararResponsabilidadCivilFamiliar, saResponsabilidadCivilFamiliar, ampararTerremoto, ampararHidrometeorologico, ampararCristalesEdificio, saCristalesEdificio, ampararCristalesContenidos, saCristalesContenidos, ampararEquipoElectronicoElectrodomestico, saEquipoElectronicoElectrodomestico, ampararRobo1, saRobo1, ampararRobo2, saRobo2, ampararRobo3, saRobo3, ampararRoboArticulosTransito, saRoboArticulosTransito, ampararAsaltoEnCajero, saAsaltoEnCajero, ampararRoboDineroValores, saRoboDineroValores, ampararObjetosPersonales, saObjetosPersonales, ampararPerdidaRentas, saPerdidaRentas, ampararRCEstudiantes, deducibleCristalesID, deducibleRoboID, sucursal, ejecutivo, Id_IVA)
        End Function
        
        ''' <summary>
        ''' Same eighty-two arguments as wsCotizar. pisosAsegurados is a String while pisos and
        ''' sotanos are Integers, so this client does not check the floors to insure against the
        ''' floor count. The quote String is the task's Result.
        ''' </summary>
        Public Function wsCotizarAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizarAsync
            ' Forwards in the same order as the synchronous call. The Byte flags and Decimal
            ' amounts keep their types end to end, so no conversion happens here.
            Return MyBase.Channel.wsCotizarAsync(intTipoMov, strUsuarioID, documentoID, porcentajeDescuento, fechaInicioVigencia, fechaFinVigencia, nombre, apellidoPaterno, apellidoMaterno, calle, numeroExterior, numeroInterior, codigoPostal, codigoEstado, codigoColonia, monedaID, formaPagoID, metodoPagoID, tipoContratanteID, tipoViviendaID, tipoConstruccionID, usoID, cercaniaRioPresaID, cercaniaMarID, colindantesSinFincarID, proteccionesMetalicasID, seguroAutoDalneroID, numeroSeguroAuto, roboGuardia24horas, roboAlarmaCentral, roboAlarmaLocal, roboCircuitoTV, roboVideoportero, incendioExtinguidores, incendioDetectoresHumo, incendioAlarmaCentral, incendioAlarmaLocal, pisos, sotanos, pisosAsegurados, anioConstruccion, valorInmueble, ampararIncendioRayoTodoRiesgoEdificio, saIncendioRayoTodoRiesgoEdificio, ampararIncendioRayoTodoRiesgoContenidos, saIncendioRayoTodoRiesgoContenidos, ampararRemocionEscombros, saRemocionEscombros, ampararGastosExtraordinarios, saGastosExtraordinarios, ampararResponsabilidadCivilFamiliar, saResponsabilidadCivilFamiliar, ampararTerremoto, ampararHidrometeorologico, ampararCristalesEdificio, saCristalesEdificio, ampararCristalesContenidos, saCristalesContenidos, ampararEquipoElectronicoElectrodomestico, saEquipoElectronicoElectrodomestico, ampararRobo1, saRobo1, ampararRobo2, saRobo2, ampararRobo3, saRobo3, ampararRoboArticulosTransito, saRoboArticulosTransito, ampararAsaltoEnCajero, saAsaltoEnCajero, ampararRoboDineroValores, saRoboDineroValores, ampararObjetosPersonales, saObjetosPersonales, ampararPerdidaRentas, saPerdidaRentas, ampararRCEstudiantes, deducibleCristalesID, deducibleRoboID, sucursal, ejecutivo, Id_IVA)
        End Function
        
        ''' <summary>
        ''' Nineteen arguments. The user name and password are the first two, safety measures travel
        ''' in objMedSeguridad, and covered sums in objCoberturasSA. The auto-insurance flag is a
        ''' Boolean here, where wsCotizar takes the Integer seguroAutoDalneroID. paqueteID is an
        ''' Integer here but a String in wsCotizarP.
        ''' </summary>
        Public Function wsCotizarAgente(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iTipoConstruccionID As Integer, ByVal iCercaniaRioPresaID As Integer, ByVal iCercaniaMarID As Integer, ByVal bSeguroAutoLanvoraId As Boolean, ByVal sNumeroSeguroAuto As String, ByVal iAnioConstruccion As Integer, ByVal dValorInmueble As Decimal, ByVal iIva As Integer, ByVal dDescuento As Decimal, ByVal paqueteID As Integer, ByVal agrupadorID As Integer, ByVal objMedSeguridad As Lanvora.wsLanvora.clsMedidasSeguridad, ByVal objCoberturasSA As Lanvora.wsLanvora.clsCoberturasSA) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizarAgente
            ' Sends all nineteen values in one request, with objMedSeguridad and objCoberturasSA
            ' serialized into it. This class has no separate sign-in operation: the user and
            ' password travel with each wsCotizarAgente and wsCotizarAgentePaquete request, so a
            ' rejected pair can show up only in the reply String or as an exception.
            Return MyBase.Channel.wsCotizarAgente(sUsuario, sPassword, sCodigoPostal, iIdMoneda, iFormaPagoID, iMetodoPagoID, iTipoConstruccionID, iCercaniaRioPresaID, iCercaniaMarID, bSeguroAutoLanvoraId, sNumeroSeguroAuto, iAnioConstruccion, dValorInmueble, iIva, dDescuento, paqueteID, agrupadorID, objMedSeguridad, objCoberturasSA)
        End Function
        
        ''' <summary>
        ''' Same nineteen arguments as wsCotizarAgente, with the two helper objects last. The quote
        ''' String is the task's Result, and a failed exchange surfaces when the task is awaited.
        ''' </summary>
        Public Function wsCotizarAgenteAsync(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iTipoConstruccionID As Integer, ByVal iCercaniaRioPresaID As Integer, ByVal iCercaniaMarID As Integer, ByVal bSeguroAutoLanvoraId As Boolean, ByVal sNumeroSeguroAuto As String, ByVal iAnioConstruccion As Integer, ByVal dValorInmueble As Decimal, ByVal iIva As Integer, ByVal dDescuento As Decimal, ByVal paqueteID As Integer, ByVal agrupadorID As Integer, ByVal objMedSeguridad As Lanvora.wsLanvora.clsMedidasSeguridad, ByVal objCoberturasSA As Lanvora.wsLanvora.clsCoberturasSA) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizarAgenteAsync
            Return MyBase.Channel.wsCotizarAgenteAsync(sUsuario, sPassword, sCodigoPostal, iIdMoneda, iFormaPagoID, iMetodoPagoID, iTipoConstruccionID, iCercaniaRioPresaID, iCercaniaMarID, bSeguroAutoLanvoraId, sNumeroSeguroAuto, iAnioConstruccion, dValorInmueble, iIva, dDescuento, paqueteID, agrupadorID, objMedSeguridad, objCoberturasSA)
        End Function
        
        ''' <summary>
        ''' Takes ten arguments. The first seven (user, password, postal code, currency, payment
        ''' form, payment method, construction year) also appear in wsCotizarAgente. The terremoto
        ''' and hidrometeorologico flags are Booleans here, whereas wsCotizar takes them as Bytes.
        ''' There is no property value, discount or IVA parameter, so inputs like these can reach
        ''' the service only inside the dsPaquete String.
        ''' </summary>
        Public Function wsCotizarAgentePaquete(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iAnioConstruccion As Integer, ByVal bAmpararTerremoto As Boolean, ByVal bAmpararHidrometeorologico As Boolean, ByVal dsPaquete As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizarAgentePaquete
            Return MyBase.Channel.wsCotizarAgentePaquete(sUsuario, sPassword, sCodigoPostal, iIdMoneda, iFormaPagoID, iMetodoPagoID, iAnioConstruccion, bAmpararTerremoto, bAmpararHidrometeorologico, dsPaquete)
        End Function
        
        ''' <summary>
        ''' Same ten arguments as wsCotizarAgentePaquete; the reply String is the task's Result.
        ''' </summary>
        Public Function wsCotizarAgentePaqueteAsync(ByVal sUsuario As String, ByVal sPassword As String, ByVal sCodigoPostal As String, ByVal iIdMoneda As Integer, ByVal iFormaPagoID As Integer, ByVal iMetodoPagoID As Integer, ByVal iAnioConstruccion As Integer, ByVal bAmpararTerremoto As Boolean, ByVal bAmpararHidrometeorologico As Boolean, ByVal dsPaquete As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizarAgentePaqueteAsync
            Return MyBase.Channel.wsCotizarAgentePaqueteAsync(sUsuario, sPassword, sCodigoPostal, iIdMoneda, iFormaPagoID, iMetodoPagoID, iAnioConstruccion, bAmpararTerremoto, bAmpararHidrometeorologico, dsPaquete)
        End Function
        
        ''' <summary>
        ''' Takes eighty-four arguments: the eighty-two of wsCotizar in the same order and types,
        ''' then paqueteID and the Integer agrupadorID. Because the two extras come last, a caller
        ''' that already builds a wsCotizar argument list can reuse it by appending these two
        ''' values.
        ''' </summary>
        Public Function wsCotizarP(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer, ByVal paqueteID As String, ByVal agrupadorID As Integer) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizarP
            ' The last two forwarded values are paqueteID and agrupadorID. Everything before them
            ' lines up position for position with the wsCotizar forwarding call.
            Return MyBase.Channel.wsCotizarP(intTipoMov, strUsuarioID, documentoID, porcentajeDescuento, fechaInicioVigencia, fechaFinVigencia, nombre, apellidoPaterno, apellidoMaterno, calle, numeroExterior, numeroInterior, codigoPostal, codigoEstado, codigoColonia, monedaID, formaPagoID, metodoPagoID, tipoContratanteID, tipoViviendaID, tipoConstruccionID, usoID, cercaniaRioPresaID, cercaniaMarID, colindantesSinFincarID, proteccionesMetalicasID, seguroAutoDalneroID, numeroSeguroAuto, roboGuardia24horas, roboAlarmaCentral, roboAlarmaLocal, roboCircuitoTV, roboVideoportero, incendioExtinguidores, incendioDetectoresHumo, incendioAlarmaCentral, incendioAlarmaLocal, pisos, sotanos, pisosAsegurados, anioConstruccion, valorInmueble, ampararIncendioRayoTodoRiesgoEdificio, saIncendioRayoTodoRiesgoEdificio, ampararIncendioRayoTodoRiesgoContenidos, saIncendioRayoTodoRiesgoContenidos, ampararRemocionEscombros, saRemocionEscombros, ampararGastosExtraordinarios, saGastosExtraordinarios, ampararResponsabilidadCivilFamiliar, saResponsabilidadCivilFamiliar, ampararTerremoto, ampararHidrometeorologico, ampararCristalesEdificio, saCristalesEdificio, ampararCristalesContenidos, saCristalesContenidos, ampararEquipoElectronicoElectrodomestico, saEquipoElectronicoElectrodomestico, ampararRobo1, saRobo1, ampararRobo2, saRobo2, ampararRobo3, saRobo3, ampararRoboArticulosTransito, saRoboArticulosTransito, ampararAsaltoEnCajero, saAsaltoEnCajero, ampararRoboDineroValores, saRoboDineroValores, ampararObjetosPersonales, saObjetosPersonales, ampararPerdidaRentas, saPerdidaRentas, ampararRCEstudiantes, deducibleCristalesID, deducibleRoboID, sucursal, ejecutivo, Id_IVA, paqueteID, agrupadorID)
        End Function
        
        ''' <summary>
        ''' Same eighty-four arguments as wsCotizarP; the quote String is the task's Result.
        ''' </summary>
        Public Function wsCotizarPAsync(ByVal intTipoMov As Integer, ByVal strUsuarioID As String, ByVal documentoID As Integer, ByVal porcentajeDescuento As Decimal, ByVal fechaInicioVigencia As Date, ByVal fechaFinVigencia As Date, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal calle As String, ByVal numeroExterior As String, ByVal numeroInterior As Integer, ByVal codigoPostal As String, ByVal codigoEstado As Integer, ByVal codigoColonia As Integer, ByVal monedaID As Integer, ByVal formaPagoID As Integer, ByVal metodoPagoID As Integer, ByVal tipoContratanteID As Integer, ByVal tipoViviendaID As Integer, ByVal tipoConstruccionID As Integer, ByVal usoID As Integer, ByVal cercaniaRioPresaID As Integer, ByVal cercaniaMarID As Integer, ByVal colindantesSinFincarID As Integer, ByVal proteccionesMetalicasID As Integer, ByVal seguroAutoDalneroID As Integer, ByVal numeroSeguroAuto As String, ByVal roboGuardia24horas As Byte, ByVal roboAlarmaCentral As Byte, ByVal roboAlarmaLocal As Byte, ByVal roboCircuitoTV As Byte, ByVal roboVideoportero As Byte, ByVal incendioExtinguidores As Byte, ByVal incendioDetectoresHumo As Byte, ByVal incendioAlarmaCentral As Byte, ByVal incendioAlarmaLocal As Byte, ByVal pisos As Integer, ByVal sotanos As Integer, ByVal pisosAsegurados As String, ByVal anioConstruccion As Integer, ByVal valorInmueble As Decimal, ByVal ampararIncendioRayoTodoRiesgoEdificio As Byte, ByVal saIncendioRayoTodoRiesgoEdificio As Decimal, ByVal ampararIncendioRayoTodoRiesgoContenidos As Byte, ByVal saIncendioRayoTodoRiesgoContenidos As Decimal, ByVal ampararRemocionEscombros As Byte, ByVal saRemocionEscombros As Decimal, ByVal ampararGastosExtraordinarios As Byte, ByVal saGastosExtraordinarios As Decimal, ByVal ampararResponsabilidadCivilFamiliar As Byte, ByVal saResponsabilidadCivilFamiliar As Decimal, ByVal ampararTerremoto As Byte, ByVal ampararHidrometeorologico As Byte, ByVal ampararCristalesEdificio As Byte, ByVal saCristalesEdificio As Decimal, ByVal ampararCristalesContenidos As Byte, ByVal saCristalesContenidos As Decimal, ByVal ampararEquipoElectronicoElectrodomestico As Byte, ByVal saEquipoElectronicoElectrodomestico As Decimal, ByVal ampararRobo1 As Byte, ByVal saRobo1 As Decimal, ByVal ampararRobo2 As Byte, ByVal saRobo2 As Decimal, ByVal ampararRobo3 As Byte, ByVal saRobo3 As Decimal, ByVal ampararRoboArticulosTransito As Byte, ByVal saRoboArticulosTransito As Decimal, ByVal ampararAsaltoEnCajero As Byte, ByVal saAsaltoEnCajero As Decimal, ByVal ampararRoboDineroValores As Byte, ByVal saRoboDineroValores As Decimal, ByVal ampararObjetosPersonales As Byte, ByVal saObjetosPersonales As Decimal, ByVal ampararPerdidaRentas As Byte, ByVal saPerdidaRentas As Decimal, ByVal ampararRCEstudiantes As Byte, ByVal deducibleCristalesID As Integer, ByVal deducibleRoboID As Integer, ByVal sucursal As String, ByVal ejecutivo As String, ByVal Id_IVA As Integer, ByVal paqueteID As String, ByVal agrupadorID As Integer) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsCotizarPAsync
            Return MyBase.Channel.wsCotizarPAsync(intTipoMov, strUsuarioID, documentoID, porcentajeDescuento, fechaInicioVigencia, fechaFinVigencia, nombre, apellidoPaterno, apellidoMaterno, calle, numeroExterior, numeroInterior, codigoPostal, codigoEstado, codigoColonia, monedaID, formaPagoID, metodoPagoID, tipoContratanteID, tipoViviendaID, tipoConstruccionID, usoID, cercaniaRioPresaID, cercaniaMarID, colindantesSinFincarID, proteccionesMetalicasID, seguroAutoDalneroID, numeroSeguroAuto, roboGuardia24horas, roboAlarmaCentral, roboAlarmaLocal, roboCircuitoTV, roboVideoportero, incendioExtinguidores, incendioDetectoresHumo, incendioAlarmaCentral, incendioAlarmaLocal, pisos, sotanos, pisosAsegurados, anioConstruccion, valorInmueble, ampararIncendioRayoTodoRiesgoEdificio, saIncendioRayoTodoRiesgoEdificio, ampararIncendioRayoTodoRiesgoContenidos, saIncendioRayoTodoRiesgoContenidos, ampararRemocionEscombros, saRemocionEscombros, ampararGastosExtraordinarios, saGastosExtraordinarios, ampararResponsabilidadCivilFamiliar, saResponsabilidadCivilFamiliar, ampararTerremoto, ampararHidrometeorologico, ampararCristalesEdificio, saCristalesEdificio, ampararCristalesContenidos, saCristalesContenidos, ampararEquipoElectronicoElectrodomestico, saEquipoElectronicoElectrodomestico, ampararRobo1, saRobo1, ampararRobo2, saRobo2, ampararRobo3, saRobo3, ampararRoboArticulosTransito, saRoboArticulosTransito, ampararAsaltoEnCajero, saAsaltoEnCajero, ampararRoboDineroValores, saRoboDineroValores, ampararObjetosPersonales, saObjetosPersonales, ampararPerdidaRentas, saPerdidaRentas, ampararRCEstudiantes, deducibleCristalesID, deducibleRoboID, sucursal, ejecutivo, Id_IVA, paqueteID, agrupadorID)
        End Function
        
        ''' <summary>
        ''' Takes intTipo, the record ID and the user ID. This client does not check which kind of
        ''' record intTipo names, and it returns the Integer reply as is, leaving its meaning to the
        ''' caller.
        ''' </summary>
        Public Function wsEliminarRegistro(ByVal intTipo As Integer, ByVal intregistroID As Integer, ByVal strUsuarioID As String) As Integer Implements Lanvora.wsLanvora.IwsHogarFlex.wsEliminarRegistro
            Return MyBase.Channel.wsEliminarRegistro(intTipo, intregistroID, strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Same three arguments as wsEliminarRegistro; the Integer is the task's Result.
        ''' </summary>
        Public Function wsEliminarRegistroAsync(ByVal intTipo As Integer, ByVal intregistroID As Integer, ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of Integer) Implements Lanvora.wsLanvora.IwsHogarFlex.wsEliminarRegistroAsync
            Return MyBase.Channel.wsEliminarRegistroAsync(intTipo, intregistroID, strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Returns only a Boolean for the given document ID, so a False carries no reason.
        ''' wsHayError and wsObtenErrMsg are separate calls and take no document ID.
        ''' </summary>
        Public Function wsIntegraSISE(ByVal idDocumento As Integer, ByVal strUsuarioID As String) As Boolean Implements Lanvora.wsLanvora.IwsHogarFlex.wsIntegraSISE
            Return MyBase.Channel.wsIntegraSISE(idDocumento, strUsuarioID)
        End Function
        
        ''' <summary>
        ''' The Boolean is the task's Result. A communication failure surfaces as an exception when
        ''' the task is awaited, not as False.
        ''' </summary>
        Public Function wsIntegraSISEAsync(ByVal idDocumento As Integer, ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of Boolean) Implements Lanvora.wsLanvora.IwsHogarFlex.wsIntegraSISEAsync
            Return MyBase.Channel.wsIntegraSISEAsync(idDocumento, strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Takes only a document ID and returns a String rather than a Boolean, so whatever outcome
        ''' the service reports arrives as text for the caller to read.
        ''' </summary>
        Public Function wsValidaDiasRetroactividad(ByVal intDocumentoID As Integer) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsValidaDiasRetroactividad
            Return MyBase.Channel.wsValidaDiasRetroactividad(intDocumentoID)
        End Function
        
        ''' <summary>
        ''' Async twin of wsValidaDiasRetroactividad; the String is the task's Result.
        ''' </summary>
        Public Function wsValidaDiasRetroactividadAsync(ByVal intDocumentoID As Integer) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsValidaDiasRetroactividadAsync
            Return MyBase.Channel.wsValidaDiasRetroactividadAsync(intDocumentoID)
        End Function
        
        ''' <summary>
        ''' All three dates are Strings, unlike the Date parameters of most operations here, and
        ''' this method does no parsing or format conversion. A caller that passes Date.ToString()
        ''' output gets the current thread culture's format, so the same day can be sent differently
        ''' under es-MX and en-US.
        ''' </summary>
        Public Function wsValidafechaEmisionEnVigencia(ByVal strFEmision As String, ByVal strFVigenciaIni As String, ByVal strFVigenciaFin As String) As Boolean Implements Lanvora.wsLanvora.IwsHogarFlex.wsValidafechaEmisionEnVigencia
            Return MyBase.Channel.wsValidafechaEmisionEnVigencia(strFEmision, strFVigenciaIni, strFVigenciaFin)
        End Function
        
        ''' <summary>
        ''' Same three Strings as wsValidafechaEmisionEnVigencia; the Boolean is the task's Result.
        ''' </summary>
        Public Function wsValidafechaEmisionEnVigenciaAsync(ByVal strFEmision As String, ByVal strFVigenciaIni As String, ByVal strFVigenciaFin As String) As System.Threading.Tasks.Task(Of Boolean) Implements Lanvora.wsLanvora.IwsHogarFlex.wsValidafechaEmisionEnVigenciaAsync
            Return MyBase.Channel.wsValidafechaEmisionEnVigenciaAsync(strFEmision, strFVigenciaIni, strFVigenciaFin)
        End Function
        
        ''' <summary>
        ''' arrParams is declared as one String, not an array, so the caller must pack any set of
        ''' parameters into it. The reply String is returned without any decoding.
        ''' </summary>
        Public Function wsGeneraReportePDF(ByVal arrParams As String, ByVal strUsuarioID As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraReportePDF
            Return MyBase.Channel.wsGeneraReportePDF(arrParams, strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Same two Strings as wsGeneraReportePDF; the reply String is the task's Result.
        ''' </summary>
        Public Function wsGeneraReportePDFAsync(ByVal arrParams As String, ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraReportePDFAsync
            Return MyBase.Channel.wsGeneraReportePDFAsync(arrParams, strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Takes the same forty-four arguments, in the same order and with the same types, as
        ''' wsEmitirPoliza, so a caller can switch between the two by changing only the method name.
        ''' It also returns one String.
        ''' </summary>
        Public Function wsEmitirIntegrarPoliza(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirIntegrarPoliza
            ' Forwards in the same order as the wsEmitirPoliza call. Both lists must stay in step
            ' with their contract members.
            Return MyBase.Channel.wsEmitirIntegrarPoliza(intDocumentoID, strBeneficiarioPreferente, strCodigoBanco, strNumeroCuenta, fechaVencimiento, strTitularCuenta, strCalle, strNumeroExterior, intNumeroInterior, intNumeroRecibo, strTipoPersona, strNombre, strApellidoPaterno, strApellidoMaterno, fechaNacimiento, strSexo, intEstadoCivil, strTelefonoCasa, strTelefonoOficina, strNextel, strEmail, strRfc, strTipoPersonaContratante, strNombreContratante, strApellidoPaternoContratante, strApellidoMaternoContratante, fechaNacimientoContratante, strSexoContratante, intEstadoCivilContratante, strTelefonoCasaContratante, strTelefonoOficinaContratante, strNextelContratante, strEmailContratante, strRfcContratante, strCalleContratante, strNumeroExteriorContratante, intNumeroInteriorContratante, strCodigoPostalContratante, intCodigoEstadoContratante, intCodigoColoniaContratante, conductopago, strUsuEmisor, fecIniVig, fecFinVig)
        End Function
        
        ''' <summary>
        ''' Same forty-four arguments as wsEmitirIntegrarPoliza; the String is the task's Result.
        ''' </summary>
        Public Function wsEmitirIntegrarPolizaAsync(ByVal intDocumentoID As Integer, ByVal strBeneficiarioPreferente As String, ByVal strCodigoBanco As String, ByVal strNumeroCuenta As String, ByVal fechaVencimiento As String, ByVal strTitularCuenta As String, ByVal strCalle As String, ByVal strNumeroExterior As String, ByVal intNumeroInterior As Integer, ByVal intNumeroRecibo As Integer, ByVal strTipoPersona As String, ByVal strNombre As String, ByVal strApellidoPaterno As String, ByVal strApellidoMaterno As String, ByVal fechaNacimiento As Date, ByVal strSexo As String, ByVal intEstadoCivil As Integer, ByVal strTelefonoCasa As String, ByVal strTelefonoOficina As String, ByVal strNextel As String, ByVal strEmail As String, ByVal strRfc As String, ByVal strTipoPersonaContratante As String, ByVal strNombreContratante As String, ByVal strApellidoPaternoContratante As String, ByVal strApellidoMaternoContratante As String, ByVal fechaNacimientoContratante As Date, ByVal strSexoContratante As String, ByVal intEstadoCivilContratante As Integer, ByVal strTelefonoCasaContratante As String, ByVal strTelefonoOficinaContratante As String, ByVal strNextelContratante As String, ByVal strEmailContratante As String, ByVal strRfcContratante As String, ByVal strCalleContratante As String, ByVal strNumeroExteriorContratante As String, ByVal intNumeroInteriorContratante As Integer, ByVal strCodigoPostalContratante As String, ByVal intCodigoEstadoContratante As Integer, ByVal intCodigoColoniaContratante As Integer, ByVal conductopago As Integer, ByVal strUsuEmisor As String, ByVal fecIniVig As Date, ByVal fecFinVig As Date) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirIntegrarPolizaAsync
            Return MyBase.Channel.wsEmitirIntegrarPolizaAsync(intDocumentoID, strBeneficiarioPreferente, strCodigoBanco, strNumeroCuenta, fechaVencimiento, strTitularCuenta, strCalle, strNumeroExterior, intNumeroInterior, intNumeroRecibo, strTipoPersona, strNombre, strApellidoPaterno, strApellidoMaterno, fechaNacimiento, strSexo, intEstadoCivil, strTelefonoCasa, strTelefonoOficina, strNextel, strEmail, strRfc, strTipoPersonaContratante, strNombreContratante, strApellidoPaternoContratante, strApellidoMaternoContratante, fechaNacimientoContratante, strSexoContratante, intEstadoCivilContratante, strTelefonoCasaContratante, strTelefonoOficinaContratante, strNextelContratante, strEmailContratante, strRfcContratante, strCalleContratante, strNumeroExteriorContratante, intNumeroInteriorContratante, strCodigoPostalContratante, intCodigoEstadoContratante, intCodigoColoniaContratante, conductopago, strUsuEmisor, fecIniVig, fecFinVig)
        End Function
        
        ''' <summary>
        ''' Takes only the user ID and returns one String.
        ''' </summary>
        Public Function wsObtenerCondicionesGrals(ByVal strUsuarioID As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerCondicionesGrals
            Return MyBase.Channel.wsObtenerCondicionesGrals(strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerCondicionesGrals; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerCondicionesGralsAsync(ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerCondicionesGralsAsync
            Return MyBase.Channel.wsObtenerCondicionesGralsAsync(strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Keyed by the String user ID, whereas wsObtenerLimitesGupos is keyed by an Integer group
        ''' number. The reply is one String.
        ''' </summary>
        Public Function wsObtenerUsuarioConLimites(ByVal strUsuarioID As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerUsuarioConLimites
            Return MyBase.Channel.wsObtenerUsuarioConLimites(strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerUsuarioConLimites; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerUsuarioConLimitesAsync(ByVal strUsuarioID As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerUsuarioConLimitesAsync
            Return MyBase.Channel.wsObtenerUsuarioConLimitesAsync(strUsuarioID)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and keeps nothing in this class, so each call is a fresh round trip
        ''' that returns the whole reply.
        ''' </summary>
        Public Function wsObtenerGrupo() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerGrupo
            Return MyBase.Channel.wsObtenerGrupo()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerGrupo; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerGrupoAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerGrupoAsync
            Return MyBase.Channel.wsObtenerGrupoAsync()
        End Function
        
        ''' <summary>
        ''' A Sub, so the synchronous form returns nothing and success shows only as the absence of
        ''' an exception. Limites is one String, so any structure inside it is up to the caller.
        ''' </summary>
        Public Sub wsSetLimitesGupos(ByVal Id_Grupo As Integer, ByVal DescripcionGrupo As String, ByVal Limites As String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsSetLimitesGupos
            MyBase.Channel.wsSetLimitesGupos(Id_Grupo, DescripcionGrupo, Limites)
        End Sub
        
        ''' <summary>
        ''' Returns a plain Task rather than Task(Of T), because the operation has no result.
        ''' Awaiting it is the only way to learn whether the call failed.
        ''' </summary>
        Public Function wsSetLimitesGuposAsync(ByVal Id_Grupo As Integer, ByVal DescripcionGrupo As String, ByVal Limites As String) As System.Threading.Tasks.Task Implements Lanvora.wsLanvora.IwsHogarFlex.wsSetLimitesGuposAsync
            Return MyBase.Channel.wsSetLimitesGuposAsync(Id_Grupo, DescripcionGrupo, Limites)
        End Function
        
        ''' <summary>
        ''' Takes an Integer group number and returns one String.
        ''' </summary>
        Public Function wsObtenerLimitesGupos(ByVal Grupo As Integer) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerLimitesGupos
            Return MyBase.Channel.wsObtenerLimitesGupos(Grupo)
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerLimitesGupos; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerLimitesGuposAsync(ByVal Grupo As Integer) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerLimitesGuposAsync
            Return MyBase.Channel.wsObtenerLimitesGuposAsync(Grupo)
        End Function
        
        ''' <summary>
        ''' Sends one StructUser value, serialized into the request, and returns nothing.
        ''' wsSetConfiguraUsuarios, by contrast, takes reglas as a String plus the creating user and
        ''' returns a String.
        ''' </summary>
        Public Sub wsSetConfiguraUsuario(ByVal Usuario As Lanvora.wsLanvora.StructUser) Implements Lanvora.wsLanvora.IwsHogarFlex.wsSetConfiguraUsuario
            MyBase.Channel.wsSetConfiguraUsuario(Usuario)
        End Sub
        
        ''' <summary>
        ''' Returns a plain Task with no result. A failure surfaces only when the task is awaited.
        ''' </summary>
        Public Function wsSetConfiguraUsuarioAsync(ByVal Usuario As Lanvora.wsLanvora.StructUser) As System.Threading.Tasks.Task Implements Lanvora.wsLanvora.IwsHogarFlex.wsSetConfiguraUsuarioAsync
            Return MyBase.Channel.wsSetConfiguraUsuarioAsync(Usuario)
        End Function
        
        ''' <summary>
        ''' Takes no arguments. Nothing is cached here, so a caller that needs the reply repeatedly
        ''' should keep the String itself.
        ''' </summary>
        Public Function wsObtenerSucursales() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerSucursales
            Return MyBase.Channel.wsObtenerSucursales()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerSucursales; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerSucursalesAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerSucursalesAsync
            Return MyBase.Channel.wsObtenerSucursalesAsync()
        End Function
        
        ''' <summary>
        ''' Takes an Integer country number and a BusquedaEstados value, which is serialized with
        ''' it. The reply is one String.
        ''' </summary>
        Public Function wsCargaEstadosRiesgosHidrometiorologicos(ByVal aintPais As Integer, ByVal aobjTipoBusqueda As Lanvora.wsLanvora.BusquedaEstados) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsCargaEstadosRiesgosHidrometiorologicos
            Return MyBase.Channel.wsCargaEstadosRiesgosHidrometiorologicos(aintPais, aobjTipoBusqueda)
        End Function
        
        ''' <summary>
        ''' Same two arguments as wsCargaEstadosRiesgosHidrometiorologicos; the String is the task's
        ''' Result.
        ''' </summary>
        Public Function wsCargaEstadosRiesgosHidrometiorologicosAsync(ByVal aintPais As Integer, ByVal aobjTipoBusqueda As Lanvora.wsLanvora.BusquedaEstados) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsCargaEstadosRiesgosHidrometiorologicosAsync
            Return MyBase.Channel.wsCargaEstadosRiesgosHidrometiorologicosAsync(aintPais, aobjTipoBusqueda)
        End Function
        
        ''' <summary>
        ''' aobjListaEstados is declared as a String, so the caller must flatten any list into text
        ''' before calling. This operation returns nothing, while
        ''' wsDesbloquearEstadosRiesgosHidrometiorologicos returns a String, so only an exception
        ''' reports a failed request here.
        ''' </summary>
        Public Sub wsBloquearEstadosRiesgosHidrometiorologicos(ByVal aobjListaEstados As String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsBloquearEstadosRiesgosHidrometiorologicos
            MyBase.Channel.wsBloquearEstadosRiesgosHidrometiorologicos(aobjListaEstados)
        End Sub
        
        ''' <summary>
        ''' Returns a plain Task with no result; awaiting it is the only way to learn of a failure.
        ''' </summary>
        Public Function wsBloquearEstadosRiesgosHidrometiorologicosAsync(ByVal aobjListaEstados As String) As System.Threading.Tasks.Task Implements Lanvora.wsLanvora.IwsHogarFlex.wsBloquearEstadosRiesgosHidrometiorologicosAsync
            Return MyBase.Channel.wsBloquearEstadosRiesgosHidrometiorologicosAsync(aobjListaEstados)
        End Function
        
        ''' <summary>
        ''' Takes the same String list parameter as the blocking operation but returns a String
        ''' reply, which is passed back unchanged.
        ''' </summary>
        Public Function wsDesbloquearEstadosRiesgosHidrometiorologicos(ByVal aobjListaEstados As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsDesbloquearEstadosRiesgosHidrometiorologicos
            Return MyBase.Channel.wsDesbloquearEstadosRiesgosHidrometiorologicos(aobjListaEstados)
        End Function
        
        ''' <summary>
        ''' Async twin of wsDesbloquearEstadosRiesgosHidrometiorologicos; the String is the task's
        ''' Result.
        ''' </summary>
        Public Function wsDesbloquearEstadosRiesgosHidrometiorologicosAsync(ByVal aobjListaEstados As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsDesbloquearEstadosRiesgosHidrometiorologicosAsync
            Return MyBase.Channel.wsDesbloquearEstadosRiesgosHidrometiorologicosAsync(aobjListaEstados)
        End Function
        
        ''' <summary>
        ''' Takes no arguments. Each call is a full round trip, since this class caches nothing.
        ''' </summary>
        Public Function wsObtenerPaises() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerPaises
            Return MyBase.Channel.wsObtenerPaises()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerPaises; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerPaisesAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerPaisesAsync
            Return MyBase.Channel.wsObtenerPaisesAsync()
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one String, fetched again on every call.
        ''' </summary>
        Public Function wsObtenerNacionalidades() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerNacionalidades
            Return MyBase.Channel.wsObtenerNacionalidades()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerNacionalidades; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerNacionalidadesAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerNacionalidadesAsync
            Return MyBase.Channel.wsObtenerNacionalidadesAsync()
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one String, fetched again on every call.
        ''' </summary>
        Public Function wsObtenerTipoIdentificacion() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerTipoIdentificacion
            Return MyBase.Channel.wsObtenerTipoIdentificacion()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerTipoIdentificacion; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerTipoIdentificacionAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerTipoIdentificacionAsync
            Return MyBase.Channel.wsObtenerTipoIdentificacionAsync()
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one String, fetched again on every call.
        ''' </summary>
        Public Function wsObtenerOcupacion() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerOcupacion
            Return MyBase.Channel.wsObtenerOcupacion()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerOcupacion; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerOcupacionAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerOcupacionAsync
            Return MyBase.Channel.wsObtenerOcupacionAsync()
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one String, fetched again on every call.
        ''' </summary>
        Public Function wsObtenerTiposCompanias() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerTiposCompanias
            Return MyBase.Channel.wsObtenerTiposCompanias()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerTiposCompanias; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerTiposCompaniasAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerTiposCompaniasAsync
            Return MyBase.Channel.wsObtenerTiposCompaniasAsync()
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns one String, fetched again on every call.
        ''' </summary>
        Public Function wsObtenerTGiroNegocio() As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerTGiroNegocio
            Return MyBase.Channel.wsObtenerTGiroNegocio()
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerTGiroNegocio; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerTGiroNegocioAsync() As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerTGiroNegocioAsync
            Return MyBase.Channel.wsObtenerTGiroNegocioAsync()
        End Function
        
        ''' <summary>
        ''' Takes nineteen arguments: _numeroDocumento, then the same eighteen values, in the same
        ''' order, that wsEmitirPolizaAgenteArt140 and wsValidarPolizaAgenteArt140 take after
        ''' objDatosEmision. The _es..., _gastar..., _actua... and _anios... items are Integers, not
        ''' Booleans, so this client does not restrict them to any range. The reply is a Boolean.
        ''' </summary>
        Public Function wsactualizarActiculo140(ByVal _numeroDocumento As Integer, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As Boolean Implements Lanvora.wsLanvora.IwsHogarFlex.wsactualizarActiculo140
            Return MyBase.Channel.wsactualizarActiculo140(_numeroDocumento, _paisID, _nacionalidadID, _CURPContratante, _cod_tipo_ident, _numeroIdentificacionContratante, _cod_ramo, _numeroFolioActaConstitutiva, _representanteLegalContratante, _cod_ramoPF, _TipoCompaniaID, _numeroCertificadoFirmaElectronicaContratante, _gastar2500EnSeguros, _actuaEnBenficioPropio, _esAltoPerfil, _esAltoPerfilConyuge, _aniosAltoPerfil, _aniosAltoPerfilConyuge, _esInformacionVerdadera)
        End Function
        
        ''' <summary>
        ''' Same nineteen arguments as wsactualizarActiculo140; the Boolean is the task's Result.
        ''' </summary>
        Public Function wsactualizarActiculo140Async(ByVal _numeroDocumento As Integer, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As System.Threading.Tasks.Task(Of Boolean) Implements Lanvora.wsLanvora.IwsHogarFlex.wsactualizarActiculo140Async
            Return MyBase.Channel.wsactualizarActiculo140Async(_numeroDocumento, _paisID, _nacionalidadID, _CURPContratante, _cod_tipo_ident, _numeroIdentificacionContratante, _cod_ramo, _numeroFolioActaConstitutiva, _representanteLegalContratante, _cod_ramoPF, _TipoCompaniaID, _numeroCertificadoFirmaElectronicaContratante, _gastar2500EnSeguros, _actuaEnBenficioPropio, _esAltoPerfil, _esAltoPerfilConyuge, _aniosAltoPerfil, _aniosAltoPerfilConyuge, _esInformacionVerdadera)
        End Function
        
        ''' <summary>
        ''' Takes two Integers, the document ID and cod_forma_pago, and returns a Boolean. The agent
        ''' issue methods carry the payment form as iFormaPago, also an Integer.
        ''' </summary>
        Public Function wsActualizarFormaPago(ByVal iDocumentoId As Integer, ByVal cod_forma_pago As Integer) As Boolean Implements Lanvora.wsLanvora.IwsHogarFlex.wsActualizarFormaPago
            Return MyBase.Channel.wsActualizarFormaPago(iDocumentoId, cod_forma_pago)
        End Function
        
        ''' <summary>
        ''' Async twin of wsActualizarFormaPago; the Boolean is the task's Result.
        ''' </summary>
        Public Function wsActualizarFormaPagoAsync(ByVal iDocumentoId As Integer, ByVal cod_forma_pago As Integer) As System.Threading.Tasks.Task(Of Boolean) Implements Lanvora.wsLanvora.IwsHogarFlex.wsActualizarFormaPagoAsync
            Return MyBase.Channel.wsActualizarFormaPagoAsync(iDocumentoId, cod_forma_pago)
        End Function
        
        ''' <summary>
        ''' Takes thirty-two arguments: the thirteen of wsEmitirPolizaAgente in the same order, then
        ''' the eighteen items from _paisID to _esInformacionVerdadera, then _offsetCobro as a
        ''' Boolean. Integers and Strings alternate among items 14 to 31, so a one-place shift there
        ''' often fails to compile. Swapping two adjacent Integers, such as _esAltoPerfil and
        ''' _esAltoPerfilConyuge, still compiles.
        ''' </summary>
        Public Function wsEmitirPolizaAgenteArt140(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As Lanvora.wsLanvora.clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer, ByVal _offsetCobro As Boolean) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirPolizaAgenteArt140
            ' Forwards the thirty-two values in declaration order, with _offsetCobro last,
            ' matching the contract member position for position.
            Return MyBase.Channel.wsEmitirPolizaAgenteArt140(iDocumentoId, sNombreRS, sApellidoPaterno, sApellidoMaterno, dFechaNacimiento, sCalle, sNumeroExterior, sUsuarioEmisor, iFormaPago, iConductoPago, sCPAseg, dFecIniVig, objDatosEmision, _paisID, _nacionalidadID, _CURPContratante, _cod_tipo_ident, _numeroIdentificacionContratante, _cod_ramo, _numeroFolioActaConstitutiva, _representanteLegalContratante, _cod_ramoPF, _TipoCompaniaID, _numeroCertificadoFirmaElectronicaContratante, _gastar2500EnSeguros, _actuaEnBenficioPropio, _esAltoPerfil, _esAltoPerfilConyuge, _aniosAltoPerfil, _aniosAltoPerfilConyuge, _esInformacionVerdadera, _offsetCobro)
        End Function
        
        ''' <summary>
        ''' Same thirty-two arguments as wsEmitirPolizaAgenteArt140; the String is the task's
        ''' Result.
        ''' </summary>
        Public Function wsEmitirPolizaAgenteArt140Async(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As Lanvora.wsLanvora.clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer, ByVal _offsetCobro As Boolean) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsEmitirPolizaAgenteArt140Async
            Return MyBase.Channel.wsEmitirPolizaAgenteArt140Async(iDocumentoId, sNombreRS, sApellidoPaterno, sApellidoMaterno, dFechaNacimiento, sCalle, sNumeroExterior, sUsuarioEmisor, iFormaPago, iConductoPago, sCPAseg, dFecIniVig, objDatosEmision, _paisID, _nacionalidadID, _CURPContratante, _cod_tipo_ident, _numeroIdentificacionContratante, _cod_ramo, _numeroFolioActaConstitutiva, _representanteLegalContratante, _cod_ramoPF, _TipoCompaniaID, _numeroCertificadoFirmaElectronicaContratante, _gastar2500EnSeguros, _actuaEnBenficioPropio, _esAltoPerfil, _esAltoPerfilConyuge, _aniosAltoPerfil, _aniosAltoPerfilConyuge, _esInformacionVerdadera, _offsetCobro)
        End Function
        
        ''' <summary>
        ''' Takes thirty-one arguments, matching wsEmitirPolizaAgenteArt140 in order and type but
        ''' without the final _offsetCobro. The same argument list can therefore be sent here and,
        ''' with _offsetCobro appended, to the issuing method. The reply String is returned as is.
        ''' </summary>
        Public Function wsValidarPolizaAgenteArt140(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As Lanvora.wsLanvora.clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsValidarPolizaAgenteArt140
            Return MyBase.Channel.wsValidarPolizaAgenteArt140(iDocumentoId, sNombreRS, sApellidoPaterno, sApellidoMaterno, dFechaNacimiento, sCalle, sNumeroExterior, sUsuarioEmisor, iFormaPago, iConductoPago, sCPAseg, dFecIniVig, objDatosEmision, _paisID, _nacionalidadID, _CURPContratante, _cod_tipo_ident, _numeroIdentificacionContratante, _cod_ramo, _numeroFolioActaConstitutiva, _representanteLegalContratante, _cod_ramoPF, _TipoCompaniaID, _numeroCertificadoFirmaElectronicaContratante, _gastar2500EnSeguros, _actuaEnBenficioPropio, _esAltoPerfil, _esAltoPerfilConyuge, _aniosAltoPerfil, _aniosAltoPerfilConyuge, _esInformacionVerdadera)
        End Function
        
        ''' <summary>
        ''' Same thirty-one arguments as wsValidarPolizaAgenteArt140; the String is the task's
        ''' Result.
        ''' </summary>
        Public Function wsValidarPolizaAgenteArt140Async(ByVal iDocumentoId As Integer, ByVal sNombreRS As String, ByVal sApellidoPaterno As String, ByVal sApellidoMaterno As String, ByVal dFechaNacimiento As Date, ByVal sCalle As String, ByVal sNumeroExterior As String, ByVal sUsuarioEmisor As String, ByVal iFormaPago As Integer, ByVal iConductoPago As Integer, ByVal sCPAseg As String, ByVal dFecIniVig As Date, ByVal objDatosEmision As Lanvora.wsLanvora.clsDatosEmision, ByVal _paisID As Integer, ByVal _nacionalidadID As Integer, ByVal _CURPContratante As String, ByVal _cod_tipo_ident As Integer, ByVal _numeroIdentificacionContratante As String, ByVal _cod_ramo As Integer, ByVal _numeroFolioActaConstitutiva As String, ByVal _representanteLegalContratante As String, ByVal _cod_ramoPF As Integer, ByVal _TipoCompaniaID As Integer, ByVal _numeroCertificadoFirmaElectronicaContratante As String, ByVal _gastar2500EnSeguros As Integer, ByVal _actuaEnBenficioPropio As Integer, ByVal _esAltoPerfil As Integer, ByVal _esAltoPerfilConyuge As Integer, ByVal _aniosAltoPerfil As Integer, ByVal _aniosAltoPerfilConyuge As Integer, ByVal _esInformacionVerdadera As Integer) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsValidarPolizaAgenteArt140Async
            Return MyBase.Channel.wsValidarPolizaAgenteArt140Async(iDocumentoId, sNombreRS, sApellidoPaterno, sApellidoMaterno, dFechaNacimiento, sCalle, sNumeroExterior, sUsuarioEmisor, iFormaPago, iConductoPago, sCPAseg, dFecIniVig, objDatosEmision, _paisID, _nacionalidadID, _CURPContratante, _cod_tipo_ident, _numeroIdentificacionContratante, _cod_ramo, _numeroFolioActaConstitutiva, _representanteLegalContratante, _cod_ramoPF, _TipoCompaniaID, _numeroCertificadoFirmaElectronicaContratante, _gastar2500EnSeguros, _actuaEnBenficioPropio, _esAltoPerfil, _esAltoPerfilConyuge, _aniosAltoPerfil, _aniosAltoPerfilConyuge, _esInformacionVerdadera)
        End Function
        
        ''' <summary>
        ''' Takes an Integer IDCotizacion and a String IdUsuario and returns one String. The
        ''' differently cased parameter names matter only to callers who pass arguments by name.
        ''' </summary>
        Public Function wsGeneraReferenciaPago(ByVal IDCotizacion As Integer, ByVal IdUsuario As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraReferenciaPago
            Return MyBase.Channel.wsGeneraReferenciaPago(IDCotizacion, IdUsuario)
        End Function
        
        ''' <summary>
        ''' Async twin of wsGeneraReferenciaPago; the String is the task's Result.
        ''' </summary>
        Public Function wsGeneraReferenciaPagoAsync(ByVal IDCotizacion As Integer, ByVal IdUsuario As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraReferenciaPagoAsync
            Return MyBase.Channel.wsGeneraReferenciaPagoAsync(IDCotizacion, IdUsuario)
        End Function
        
        ''' <summary>
        ''' Takes a document ID and a user and returns a String rather than a byte array.
        ''' </summary>
        Public Function wsGeneraCotizacionPDF(ByVal documentoId As Integer, ByVal usuario As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraCotizacionPDF
            Return MyBase.Channel.wsGeneraCotizacionPDF(documentoId, usuario)
        End Function
        
        ''' <summary>
        ''' Async twin of wsGeneraCotizacionPDF; the String is the task's Result.
        ''' </summary>
        Public Function wsGeneraCotizacionPDFAsync(ByVal documentoId As Integer, ByVal usuario As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraCotizacionPDFAsync
            Return MyBase.Channel.wsGeneraCotizacionPDFAsync(documentoId, usuario)
        End Function
        
        ''' <summary>
        ''' Takes a document ID, an Integer tipoMoneda and the user, and returns a String. The
        ''' reply's size is bounded by the binding's maximum received message size, which comes from
        ''' configuration or from the Binding passed to the second constructor.
        ''' </summary>
        Public Function wsGeneraPolizasZip(ByVal documentoId As Integer, ByVal tipoMoneda As Integer, ByVal usuario As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraPolizasZip
            Return MyBase.Channel.wsGeneraPolizasZip(documentoId, tipoMoneda, usuario)
        End Function
        
        ''' <summary>
        ''' Async twin of wsGeneraPolizasZip, bound by the same message size limit; the String is
        ''' the task's Result.
        ''' </summary>
        Public Function wsGeneraPolizasZipAsync(ByVal documentoId As Integer, ByVal tipoMoneda As Integer, ByVal usuario As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraPolizasZipAsync
            Return MyBase.Channel.wsGeneraPolizasZipAsync(documentoId, tipoMoneda, usuario)
        End Function
        
        ''' <summary>
        ''' parametros packs every input into one String, unlike the separate document ID and
        ''' currency of wsGeneraPolizasZip. The reply is one String.
        ''' </summary>
        Public Function wsGeneraPolizasZipAllPdf(ByVal parametros As String, ByVal usuario As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraPolizasZipAllPdf
            Return MyBase.Channel.wsGeneraPolizasZipAllPdf(parametros, usuario)
        End Function
        
        ''' <summary>
        ''' Async twin of wsGeneraPolizasZipAllPdf; the String is the task's Result.
        ''' </summary>
        Public Function wsGeneraPolizasZipAllPdfAsync(ByVal parametros As String, ByVal usuario As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsGeneraPolizasZipAllPdfAsync
            Return MyBase.Channel.wsGeneraPolizasZipAllPdfAsync(parametros, usuario)
        End Function
        
        ''' <summary>
        ''' Takes the reglas String and the creating user, and returns a String, whereas
        ''' wsSetConfiguraUsuario takes a StructUser and returns nothing.
        ''' </summary>
        Public Function wsSetConfiguraUsuarios(ByVal reglas As String, ByVal usuarioCreador As String) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsSetConfiguraUsuarios
            Return MyBase.Channel.wsSetConfiguraUsuarios(reglas, usuarioCreador)
        End Function
        
        ''' <summary>
        ''' Async twin of wsSetConfiguraUsuarios; the String is the task's Result.
        ''' </summary>
        Public Function wsSetConfiguraUsuariosAsync(ByVal reglas As String, ByVal usuarioCreador As String) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsSetConfiguraUsuariosAsync
            Return MyBase.Channel.wsSetConfiguraUsuariosAsync(reglas, usuarioCreador)
        End Function
        
        ''' <summary>
        ''' Takes an Integer tipo, which this client passes through without checking, and returns
        ''' one String.
        ''' </summary>
        Public Function wsObtenerMetodosPago(ByVal tipo As Integer) As String Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerMetodosPago
            Return MyBase.Channel.wsObtenerMetodosPago(tipo)
        End Function
        
        ''' <summary>
        ''' Async twin of wsObtenerMetodosPago; the String is the task's Result.
        ''' </summary>
        Public Function wsObtenerMetodosPagoAsync(ByVal tipo As Integer) As System.Threading.Tasks.Task(Of String) Implements Lanvora.wsLanvora.IwsHogarFlex.wsObtenerMetodosPagoAsync
            Return MyBase.Channel.wsObtenerMetodosPagoAsync(tipo)
        End Function
    End Class
End Namespace
