Option Strict On
Option Explicit On


Namespace wsLanvora
    
    ''' <summary>
    ''' The service matches this class by the contract name StructUser and the EntityStructs
    ''' namespace, not by the VB class or namespace names. The class can be renamed locally, but
    ''' those two strings must stay exactly as the service publishes them. DebuggerStepThrough makes
    ''' the debugger step over these accessors when stepping.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="StructUser", [Namespace]:="http://schemas.datacontract.org/2004/07/EntityStructs"),  _
     System.SerializableAttribute()>  _
    Public Class StructUser
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The NonSerialized attribute keeps this field out of the formatter-based serialization
        ''' that Serializable enables. Unknown elements survive only on the data contract path,
        ''' through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The attributes are on the properties, not on these fields. The data contract serializer
        ''' therefore reads and writes each value through its property, and fills it in through the
        ''' setter.
        ''' </summary>
        Private dValorDescuentoField As Decimal
        
        ''' <summary>
        ''' Like every Decimal member, this field is 0 on a new instance, so a request built without
        ''' assigning it carries 0 for this element rather than leaving it out.
        ''' </summary>
        Private dderechoReembolsableField As Decimal
        
        ''' <summary>
        ''' Decimal keeps base-10 digits exactly, so an amount such as 0.1 stored here stays 0.1 and
        ''' does not pick up the binary rounding a Double would add.
        ''' </summary>
        Private dgastosField As Decimal
        
        ''' <summary>
        ''' Each coverage's Min and Max sums are separate fields. Nothing in this class requires a
        ''' Min to be less than or equal to its Max, or either to be non-negative.
        ''' </summary>
        Private dsaMaxAsaltoEnCajeroField As Decimal
        
        ''' <summary>
        ''' The Max and Min fields are declared in the same order as their properties. That order
        ''' also matches the ordinal sequence the serializer writes, so reading them top to bottom
        ''' follows the wire order.
        ''' </summary>
        Private dsaMaxCristalesContenidosField As Decimal
        
        Private dsaMaxCristalesEdificioField As Decimal
        
        Private dsaMaxEquipoElectronicoElectrodomesticoField As Decimal
        
        ''' <summary>
        ''' Each coverage bound has its own Decimal field, with no array or collection behind them,
        ''' so code that walks all the bounds must name every property in turn.
        ''' </summary>
        Private dsaMaxGastosExtraordinariosField As Decimal
        
        Private dsaMaxIncendioRayoTodoRiesgoContenidosField As Decimal
        
        ''' <summary>
        ''' IncendioRayoTodoRiesgoContenidos sorts ahead of IncendioRayoTodoRiesgoEdificio because
        ''' the names agree until 'C' (0x43) meets 'E' (0x45). The CristalesContenidos and
        ''' CristalesEdificio pair is ordered the same way.
        ''' </summary>
        Private dsaMaxIncendioRayoTodoRiesgoEdificioField As Decimal
        
        Private dsaMaxObjetosPersonalesField As Decimal
        
        Private dsaMaxPerdidaRentasField As Decimal
        
        ''' <summary>
        ''' RemocionEscombros is written before ResponsabilidadCivilFamiliar because, after the
        ''' shared 'Re', 'm' (0x6D) is lower than 's' (0x73). ResponsabilidadCivilFamiliar in turn
        ''' precedes the Robo members, since 'e' is lower than 'o'.
        ''' </summary>
        Private dsaMaxRemocionEscombrosField As Decimal
        
        Private dsaMaxResponsabilidadCivilFamiliarField As Decimal
        
        ''' <summary>
        ''' The numbered Robo fields sort before RoboArticulosTransito because the digit '1' (0x31)
        ''' is lower than the uppercase 'A' (0x41). Robo1, Robo2 and Robo3 then follow the order of
        ''' their digits.
        ''' </summary>
        Private dsaMaxRobo1Field As Decimal
        
        Private dsaMaxRobo2Field As Decimal
        
        Private dsaMaxRobo3Field As Decimal
        
        Private dsaMaxRoboArticulosTransitoField As Decimal
        
        Private dsaMaxRoboDineroValoresField As Decimal
        
        ''' <summary>
        ''' Every dsaMin member follows every dsaMax member on the wire, because after 'dsaM' the
        ''' letter 'a' (0x61) sorts before 'i' (0x69). Within the Min group the coverage names fall
        ''' in the same sequence as in the Max group.
        ''' </summary>
        Private dsaMinAsaltoEnCajeroField As Decimal
        
        Private dsaMinCristalesContenidosField As Decimal
        
        Private dsaMinCristalesEdificioField As Decimal
        
        Private dsaMinEquipoElectronicoElectrodomesticoField As Decimal
        
        Private dsaMinGastosExtraordinariosField As Decimal
        
        Private dsaMinIncendioRayoTodoRiesgoContenidosField As Decimal
        
        Private dsaMinIncendioRayoTodoRiesgoEdificioField As Decimal
        
        Private dsaMinObjetosPersonalesField As Decimal
        
        Private dsaMinPerdidaRentasField As Decimal
        
        Private dsaMinRemocionEscombrosField As Decimal
        
        Private dsaMinResponsabilidadCivilFamiliarField As Decimal
        
        Private dsaMinRobo1Field As Decimal
        
        Private dsaMinRobo2Field As Decimal
        
        Private dsaMinRobo3Field As Decimal
        
        Private dsaMinRoboArticulosTransitoField As Decimal
        
        Private dsaMinRoboDineroValoresField As Decimal
        
        ''' <summary>
        ''' Both dvalor fields come after all dsa fields because their second characters, 'v' (0x76)
        ''' against 's' (0x73), decide the order. dvalorMaximoInmueble precedes dvalorMinimoInmueble
        ''' since 'a' sorts before 'i'.
        ''' </summary>
        Private dvalorMaximoInmuebleField As Decimal
        
        Private dvalorMinimoInmuebleField As Decimal
        
        ''' <summary>
        ''' Integer members are 0 on a fresh instance. Every member is always written, so an unset
        ''' value reaches the service as 0 and is never left out.
        ''' </summary>
        Private iAgrupadorField As Integer
        
        ''' <summary>
        ''' iAgrupador is a prefix of iAgrupadorPolizaId. In ordinal order a string sorts ahead of
        ''' any longer string that begins with it, so iAgrupador is written first.
        ''' </summary>
        Private iAgrupadorPolizaIdField As Integer
        
        Private iClaveAgenteField As Integer
        
        ''' <summary>
        ''' iCodigoNegocio precedes iCotizaEmite because, after the shared 'iCo', 'd' (0x64) is
        ''' lower than 't' (0x74).
        ''' </summary>
        Private iCodigoNegocioField As Integer
        
        Private iCotizaEmiteField As Integer
        
        ''' <summary>
        ''' iDescuentoVariable is an Integer while dValorDescuento is a Decimal. They are separate
        ''' members, and no code here connects their values.
        ''' </summary>
        Private iDescuentoVariableField As Integer
        
        Private iIvaVariableField As Integer
        
        Private iPlanIdField As Integer
        
        Private iSucursalNumField As Integer
        
        ''' <summary>
        ''' This field is declared As String, unlike the Integer members around it. It follows the
        ''' String rules below, including the reference comparison in its setter.
        ''' </summary>
        Private iUsuarioCreadorField As String
        
        ''' <summary>
        ''' As an Integer this accepts anything from -2,147,483,648 to 2,147,483,647. No member of
        ''' the class rejects negative values, here or in the other Integer members.
        ''' </summary>
        Private ianiosAntiguedadField As Integer
        
        Private idiasEmisionFuturaField As Integer
        
        Private idiasPagoPrimerReciboField As Integer
        
        Private idiasRetroactividadField As Integer
        
        Private iempresaIDField As Integer
        
        ''' <summary>
        ''' The field is a full Integer, so the setter stores and sends any value it is given, not
        ''' only 0 or 1.
        ''' </summary>
        Private iforzar3CoberturaRoboAdicionalField As Integer
        
        Private inumeroPlanField As Integer
        
        ''' <summary>
        ''' String members start as Nothing. With IsRequired and the default EmitDefaultValue, a
        ''' Nothing value is still written, as an element marked nil rather than left out.
        ''' </summary>
        Private sCercaniaRioPresaField As String
        
        ''' <summary>
        ''' This class does not trim, check or limit the length of any String member. The text is
        ''' stored and sent exactly as assigned.
        ''' </summary>
        Private sConductoPagoField As String
        
        Private sMonedaField As String
        
        Private sNombreUsuarioField As String
        
        Private sTipoCercaniaMarField As String
        
        ''' <summary>
        ''' sTipoConstruccion and sTipoContratante agree through 'sTipoCon', and 's' (0x73) before
        ''' 't' (0x74) puts sTipoConstruccion first. sTipoCercaniaMar precedes both because 'e' is
        ''' lower than 'o'.
        ''' </summary>
        Private sTipoConstruccionField As String
        
        Private sTipoContratanteField As String
        
        ''' <summary>
        ''' sTipoUsoVivienda precedes sTipoVivienda because, after 'sTipo', 'U' (0x55) is lower than
        ''' 'V' (0x56).
        ''' </summary>
        Private sTipoUsoViviendaField As String
        
        Private sTipoViviendaField As String
        
        ''' <summary>
        ''' sUsuarioID is written before sUsuarioPadre because 'I' (0x49) is lower than 'P' (0x50).
        ''' </summary>
        Private sUsuarioIDField As String
        
        Private sUsuarioPadreField As String
        
        Private sformasPagoField As String
        
        ''' <summary>
        ''' BrowsableAttribute(false) hides ExtensionData from property grids and from data-bound
        ''' grids that honour the attribute, so it does not appear as an editable column beside the
        ''' contract members.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' This holds elements received from the service that this contract does not
                ' declare. They are written back unchanged when the same instance is sent again,
                ' so members the service adds are not lost on a round trip through this client.
                Return Me.extensionDataField
            End Get
            Set
                ' Assigning a new object or Nothing discards any unknown elements captured
                ' earlier. Copying settings into a fresh StructUser does not carry them unless
                ' this property is copied too. This setter raises no PropertyChanged.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes deserialization fail with a SerializationException when a reply lacks
        ''' this element. No Order is given, so members go on the wire in ordinal order of their
        ''' names, with uppercase before lowercase. Renaming a property changes both its element
        ''' name and its position in that sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dValorDescuento() As Decimal
            Get
                ' The getter returns the stored field unchanged. Callers and the serializer
                ' therefore see the value with the scale of the last assignment that passed the
                ' guard below.
                Return Me.dValorDescuentoField
            End Get
            Set
                ' Decimal.Equals compares numeric value only, so 1.0 and 1.00 count as equal.
                ' Setting 1.00 over 1.0 keeps the old scale and raises no event. The same guard
                ' stops a repeated assignment of an unchanged value from refreshing bound forms.
                If (Me.dValorDescuentoField.Equals(value) <> true) Then
                    ' The incoming value replaces the old one with its own scale. For example,
                    ' with 3.00 stored, assigning 2.5 stores 2.5, which then reads back as 2.5
                    ' rather than 2.50.
                    Me.dValorDescuentoField = value
                    ' The event is raised after the field is updated, so a handler that reads
                    ' dValorDescuento already sees the new value.
                    Me.RaisePropertyChanged("dValorDescuento")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This member sorts after dValorDescuento because 'V' (0x56) comes before 'd' (0x64) in
        ''' ordinal comparison. That is why the members are not in case-insensitive alphabetical
        ''' order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dderechoReembolsable() As Decimal
            Get
                ' Until a different value is accepted this returns 0, which cannot be told apart
                ' from a value someone set to 0 on purpose.
                Return Me.dderechoReembolsableField
            End Get
            Set
                ' Worked case: with 0 stored, assigning 125.5 raises one event. Assigning 125.50
                ' next raises none because the values are equal, and assigning 0 afterwards raises
                ' a second event.
                If (Me.dderechoReembolsableField.Equals(value) <> true) Then
                    Me.dderechoReembolsableField = value
                    ' The name is a plain string that the compiler does not check against the
                    ' property. It must match dderechoReembolsable exactly, case included, for
                    ' listeners that look up the changed property by name.
                    Me.RaisePropertyChanged("dderechoReembolsable")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' If IsRequired were turned off, a reply lacking this element would no longer fail. The
        ''' field would simply keep whatever it held, which is 0 on a freshly deserialized instance.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dgastos() As Decimal
            Get
                ' Under Option Strict On, a Double cannot be assigned here without an explicit
                ' CDec, because Double to Decimal is a narrowing conversion.
                Return Me.dgastosField
            End Get
            Set
                ' This comparison is the only test of whether a change happened. Code that assigns
                ' an unchanged value and expects a refresh gets no event from this setter.
                If (Me.dgastosField.Equals(value) <> true) Then
                    Me.dgastosField = value
                    ' Because the call sits inside the If block, listeners receive exactly one
                    ' event for each accepted change and none for repeated assignments.
                    Me.RaisePropertyChanged("dgastos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This is the upper bound for this coverage. It is paired with dsaMinAsaltoEnCajero by
        ''' name only; no code links the two values.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxAsaltoEnCajero() As Decimal
            Get
                ' Reading a property has no side effects, so a bound control or the serializer can
                ' call this getter any number of times without raising PropertyChanged.
                Return Me.dsaMaxAsaltoEnCajeroField
            End Get
            Set
                ' A PropertyChanged handler may itself assign another property of this object.
                ' That assignment raises its own event before this setter returns, so
                ' notifications can nest.
                If (Me.dsaMaxAsaltoEnCajeroField.Equals(value) <> true) Then
                    Me.dsaMaxAsaltoEnCajeroField = value
                    Me.RaisePropertyChanged("dsaMaxAsaltoEnCajero")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxCristalesContenidos() As Decimal
            Get
                Return Me.dsaMaxCristalesContenidosField
            End Get
            Set
                ' Handlers receive this instance as the sender, so one handler attached to several
                ' StructUser objects can tell them apart by that argument.
                If (Me.dsaMaxCristalesContenidosField.Equals(value) <> true) Then
                    Me.dsaMaxCristalesContenidosField = value
                    Me.RaisePropertyChanged("dsaMaxCristalesContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxCristalesEdificio() As Decimal
            Get
                Return Me.dsaMaxCristalesEdificioField
            End Get
            Set
                ' Assigning equal numbers to the Max and the Min property of one coverage still
                ' raises two events, one under each property name, because each setter compares
                ' only against its own field.
                If (Me.dsaMaxCristalesEdificioField.Equals(value) <> true) Then
                    Me.dsaMaxCristalesEdificioField = value
                    Me.RaisePropertyChanged("dsaMaxCristalesEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxEquipoElectronicoElectrodomestico() As Decimal
            Get
                Return Me.dsaMaxEquipoElectronicoElectrodomesticoField
            End Get
            Set
                ' A Decimal holds 28 to 29 significant digits and magnitudes up to
                ' 79,228,162,514,264,337,593,543,950,335. Any value in that range is accepted here
                ' unchanged.
                If (Me.dsaMaxEquipoElectronicoElectrodomesticoField.Equals(value) <> true) Then
                    Me.dsaMaxEquipoElectronicoElectrodomesticoField = value
                    Me.RaisePropertyChanged("dsaMaxEquipoElectronicoElectrodomestico")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxGastosExtraordinarios() As Decimal
            Get
                Return Me.dsaMaxGastosExtraordinariosField
            End Get
            Set
                ' Setting several coverage bounds in a row raises one event for each changed
                ' property, in the order the assignments run. The class offers no way to suspend
                ' or batch notifications.
                If (Me.dsaMaxGastosExtraordinariosField.Equals(value) <> true) Then
                    Me.dsaMaxGastosExtraordinariosField = value
                    Me.RaisePropertyChanged("dsaMaxGastosExtraordinarios")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxIncendioRayoTodoRiesgoContenidos() As Decimal
            Get
                Return Me.dsaMaxIncendioRayoTodoRiesgoContenidosField
            End Get
            Set
                ' The serializer writes Decimal members as xs:decimal text, so the value travels
                ' as a base-10 number.
                If (Me.dsaMaxIncendioRayoTodoRiesgoContenidosField.Equals(value) <> true) Then
                    Me.dsaMaxIncendioRayoTodoRiesgoContenidosField = value
                    Me.RaisePropertyChanged("dsaMaxIncendioRayoTodoRiesgoContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxIncendioRayoTodoRiesgoEdificio() As Decimal
            Get
                Return Me.dsaMaxIncendioRayoTodoRiesgoEdificioField
            End Get
            Set
                ' PropertyChanged handlers are invoked in the order they were subscribed, and each
                ' finishes before the next one starts.
                If (Me.dsaMaxIncendioRayoTodoRiesgoEdificioField.Equals(value) <> true) Then
                    Me.dsaMaxIncendioRayoTodoRiesgoEdificioField = value
                    Me.RaisePropertyChanged("dsaMaxIncendioRayoTodoRiesgoEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxObjetosPersonales() As Decimal
            Get
                Return Me.dsaMaxObjetosPersonalesField
            End Get
            Set
                ' A handler that reads this property gets the new value. Reading any other
                ' property from inside the handler returns that property's current value.
                If (Me.dsaMaxObjetosPersonalesField.Equals(value) <> true) Then
                    Me.dsaMaxObjetosPersonalesField = value
                    Me.RaisePropertyChanged("dsaMaxObjetosPersonales")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxPerdidaRentas() As Decimal
            Get
                Return Me.dsaMaxPerdidaRentasField
            End Get
            Set
                ' Neither the getter nor the setter formats the amount. Display formatting such as
                ' thousands separators belongs to whatever control shows it.
                If (Me.dsaMaxPerdidaRentasField.Equals(value) <> true) Then
                    Me.dsaMaxPerdidaRentasField = value
                    Me.RaisePropertyChanged("dsaMaxPerdidaRentas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxRemocionEscombros() As Decimal
            Get
                Return Me.dsaMaxRemocionEscombrosField
            End Get
            Set
                If (Me.dsaMaxRemocionEscombrosField.Equals(value) <> true) Then
                    Me.dsaMaxRemocionEscombrosField = value
                    Me.RaisePropertyChanged("dsaMaxRemocionEscombros")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxResponsabilidadCivilFamiliar() As Decimal
            Get
                Return Me.dsaMaxResponsabilidadCivilFamiliarField
            End Get
            Set
                ' A handler that assigns this same property back to its previous value triggers a
                ' second, nested event under the same name, because the guard sees a real
                ' difference.
                If (Me.dsaMaxResponsabilidadCivilFamiliarField.Equals(value) <> true) Then
                    Me.dsaMaxResponsabilidadCivilFamiliarField = value
                    Me.RaisePropertyChanged("dsaMaxResponsabilidadCivilFamiliar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxRobo1() As Decimal
            Get
                Return Me.dsaMaxRobo1Field
            End Get
            Set
                ' Worked case: with 0 stored, assigning 1000, then 1000.00, then 1000 again leaves
                ' the field at 1000 and raises one event in total, because only the first
                ' assignment differs in value.
                If (Me.dsaMaxRobo1Field.Equals(value) <> true) Then
                    Me.dsaMaxRobo1Field = value
                    Me.RaisePropertyChanged("dsaMaxRobo1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxRobo2() As Decimal
            Get
                Return Me.dsaMaxRobo2Field
            End Get
            Set
                ' Decimal.Equals agrees with the = operator for Decimal, so either comparison
                ' treats 7.10 and 7.1 as the same amount.
                If (Me.dsaMaxRobo2Field.Equals(value) <> true) Then
                    Me.dsaMaxRobo2Field = value
                    Me.RaisePropertyChanged("dsaMaxRobo2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxRobo3() As Decimal
            Get
                Return Me.dsaMaxRobo3Field
            End Get
            Set
                If (Me.dsaMaxRobo3Field.Equals(value) <> true) Then
                    Me.dsaMaxRobo3Field = value
                    Me.RaisePropertyChanged("dsaMaxRobo3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxRoboArticulosTransito() As Decimal
            Get
                Return Me.dsaMaxRoboArticulosTransitoField
            End Get
            Set
                ' Each setter compares only its own field, so a change here raises nothing under
                ' the names of Robo1, Robo2 or Robo3.
                If (Me.dsaMaxRoboArticulosTransitoField.Equals(value) <> true) Then
                    Me.dsaMaxRoboArticulosTransitoField = value
                    Me.RaisePropertyChanged("dsaMaxRoboArticulosTransito")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMaxRoboDineroValores() As Decimal
            Get
                Return Me.dsaMaxRoboDineroValoresField
            End Get
            Set
                If (Me.dsaMaxRoboDineroValoresField.Equals(value) <> true) Then
                    Me.dsaMaxRoboDineroValoresField = value
                    Me.RaisePropertyChanged("dsaMaxRoboDineroValores")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The dsaMin members mirror the dsaMax members one for one: sixteen coverages, each with a
        ''' Min and a Max property. Adding a coverage means adding both, under names that keep the
        ''' pairing visible.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinAsaltoEnCajero() As Decimal
            Get
                Return Me.dsaMinAsaltoEnCajeroField
            End Get
            Set
                ' When a Max bound is assigned before its Min bound, listeners see the Max event
                ' first. The class imposes no order on these assignments.
                If (Me.dsaMinAsaltoEnCajeroField.Equals(value) <> true) Then
                    Me.dsaMinAsaltoEnCajeroField = value
                    Me.RaisePropertyChanged("dsaMinAsaltoEnCajero")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinCristalesContenidos() As Decimal
            Get
                Return Me.dsaMinCristalesContenidosField
            End Get
            Set
                ' Assigning 0 to a Min bound on a fresh instance raises nothing. A form that waits
                ' for an event before showing the bound will not refresh for an explicit 0.
                If (Me.dsaMinCristalesContenidosField.Equals(value) <> true) Then
                    Me.dsaMinCristalesContenidosField = value
                    Me.RaisePropertyChanged("dsaMinCristalesContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinCristalesEdificio() As Decimal
            Get
                Return Me.dsaMinCristalesEdificioField
            End Get
            Set
                ' Any rounding must happen before assignment, because the setter stores every
                ' decimal place it receives. For example, 12.345678 stays 12.345678.
                If (Me.dsaMinCristalesEdificioField.Equals(value) <> true) Then
                    Me.dsaMinCristalesEdificioField = value
                    Me.RaisePropertyChanged("dsaMinCristalesEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinEquipoElectronicoElectrodomestico() As Decimal
            Get
                Return Me.dsaMinEquipoElectronicoElectrodomesticoField
            End Get
            Set
                ' Decimal has no NaN or infinity, so every value that reaches this setter is a
                ' finite number the guard can compare directly.
                If (Me.dsaMinEquipoElectronicoElectrodomesticoField.Equals(value) <> true) Then
                    Me.dsaMinEquipoElectronicoElectrodomesticoField = value
                    Me.RaisePropertyChanged("dsaMinEquipoElectronicoElectrodomestico")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinGastosExtraordinarios() As Decimal
            Get
                Return Me.dsaMinGastosExtraordinariosField
            End Get
            Set
                ' An Integer assigned here widens to Decimal without loss. For example, 2500 is
                ' stored with scale 0 and later compares equal to 2500.00.
                If (Me.dsaMinGastosExtraordinariosField.Equals(value) <> true) Then
                    Me.dsaMinGastosExtraordinariosField = value
                    Me.RaisePropertyChanged("dsaMinGastosExtraordinarios")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinIncendioRayoTodoRiesgoContenidos() As Decimal
            Get
                Return Me.dsaMinIncendioRayoTodoRiesgoContenidosField
            End Get
            Set
                If (Me.dsaMinIncendioRayoTodoRiesgoContenidosField.Equals(value) <> true) Then
                    Me.dsaMinIncendioRayoTodoRiesgoContenidosField = value
                    Me.RaisePropertyChanged("dsaMinIncendioRayoTodoRiesgoContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinIncendioRayoTodoRiesgoEdificio() As Decimal
            Get
                Return Me.dsaMinIncendioRayoTodoRiesgoEdificioField
            End Get
            Set
                ' The Contenidos and Edificio variants of a coverage are separate properties, so
                ' updating one raises an event only under its own name.
                If (Me.dsaMinIncendioRayoTodoRiesgoEdificioField.Equals(value) <> true) Then
                    Me.dsaMinIncendioRayoTodoRiesgoEdificioField = value
                    Me.RaisePropertyChanged("dsaMinIncendioRayoTodoRiesgoEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinObjetosPersonales() As Decimal
            Get
                Return Me.dsaMinObjetosPersonalesField
            End Get
            Set
                If (Me.dsaMinObjetosPersonalesField.Equals(value) <> true) Then
                    Me.dsaMinObjetosPersonalesField = value
                    Me.RaisePropertyChanged("dsaMinObjetosPersonales")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinPerdidaRentas() As Decimal
            Get
                Return Me.dsaMinPerdidaRentasField
            End Get
            Set
                ' Listeners that need the old value must keep their own copy of it, because the
                ' field is already overwritten when the event arrives.
                If (Me.dsaMinPerdidaRentasField.Equals(value) <> true) Then
                    Me.dsaMinPerdidaRentasField = value
                    Me.RaisePropertyChanged("dsaMinPerdidaRentas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinRemocionEscombros() As Decimal
            Get
                Return Me.dsaMinRemocionEscombrosField
            End Get
            Set
                If (Me.dsaMinRemocionEscombrosField.Equals(value) <> true) Then
                    Me.dsaMinRemocionEscombrosField = value
                    Me.RaisePropertyChanged("dsaMinRemocionEscombros")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinResponsabilidadCivilFamiliar() As Decimal
            Get
                Return Me.dsaMinResponsabilidadCivilFamiliarField
            End Get
            Set
                ' The field is written before any handler runs, so a handler cannot stop the new
                ' value from being stored. It can only assign another value afterwards.
                If (Me.dsaMinResponsabilidadCivilFamiliarField.Equals(value) <> true) Then
                    Me.dsaMinResponsabilidadCivilFamiliarField = value
                    Me.RaisePropertyChanged("dsaMinResponsabilidadCivilFamiliar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinRobo1() As Decimal
            Get
                Return Me.dsaMinRobo1Field
            End Get
            Set
                If (Me.dsaMinRobo1Field.Equals(value) <> true) Then
                    Me.dsaMinRobo1Field = value
                    Me.RaisePropertyChanged("dsaMinRobo1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinRobo2() As Decimal
            Get
                Return Me.dsaMinRobo2Field
            End Get
            Set
                ' Robo2 sorts between Robo1 and Robo3 by its digit, because '2' (0x32) falls
                ' between '1' (0x31) and '3' (0x33).
                If (Me.dsaMinRobo2Field.Equals(value) <> true) Then
                    Me.dsaMinRobo2Field = value
                    Me.RaisePropertyChanged("dsaMinRobo2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinRobo3() As Decimal
            Get
                Return Me.dsaMinRobo3Field
            End Get
            Set
                If (Me.dsaMinRobo3Field.Equals(value) <> true) Then
                    Me.dsaMinRobo3Field = value
                    Me.RaisePropertyChanged("dsaMinRobo3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinRoboArticulosTransito() As Decimal
            Get
                Return Me.dsaMinRoboArticulosTransitoField
            End Get
            Set
                If (Me.dsaMinRoboArticulosTransitoField.Equals(value) <> true) Then
                    Me.dsaMinRoboArticulosTransitoField = value
                    Me.RaisePropertyChanged("dsaMinRoboArticulosTransito")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dsaMinRoboDineroValores() As Decimal
            Get
                Return Me.dsaMinRoboDineroValoresField
            End Get
            Set
                ' A Min or Max member takes its wire position from its name alone, not from where
                ' it is declared in this file.
                If (Me.dsaMinRoboDineroValoresField.Equals(value) <> true) Then
                    Me.dsaMinRoboDineroValoresField = value
                    Me.RaisePropertyChanged("dsaMinRoboDineroValores")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' These dwelling value bounds are kept apart from the coverage bounds. As with those, no
        ''' check ties dvalorMinimoInmueble to this maximum.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dvalorMaximoInmueble() As Decimal
            Get
                ' Converting this value to a Double with CDbl can lose digits beyond about 15 to
                ' 17 significant figures, because Double holds less precision than Decimal.
                Return Me.dvalorMaximoInmuebleField
            End Get
            Set
                If (Me.dvalorMaximoInmuebleField.Equals(value) <> true) Then
                    Me.dvalorMaximoInmuebleField = value
                    Me.RaisePropertyChanged("dvalorMaximoInmueble")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property dvalorMinimoInmueble() As Decimal
            Get
                Return Me.dvalorMinimoInmuebleField
            End Get
            Set
                If (Me.dvalorMinimoInmuebleField.Equals(value) <> true) Then
                    Me.dvalorMinimoInmuebleField = value
                    Me.RaisePropertyChanged("dvalorMinimoInmueble")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Integer.Equals is plain value comparison. A value of 0 received on a fresh instance
        ''' matches the default and raises no event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iAgrupador() As Integer
            Get
                ' On the wire this member is an xs:int element that holds the number as decimal
                ' digits.
                Return Me.iAgrupadorField
            End Get
            Set
                ' Worked case: with 0 stored, assigning 5 raises one event, assigning 5 again
                ' raises none, and assigning 0 raises another, for two events in all.
                If (Me.iAgrupadorField.Equals(value) <> true) Then
                    Me.iAgrupadorField = value
                    Me.RaisePropertyChanged("iAgrupador")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iAgrupadorPolizaId() As Integer
            Get
                Return Me.iAgrupadorPolizaIdField
            End Get
            Set
                ' Under Option Strict On, a Long must be converted with CInt before it is assigned
                ' here. CInt of a value above 2,147,483,647 throws OverflowException before this
                ' setter is reached.
                If (Me.iAgrupadorPolizaIdField.Equals(value) <> true) Then
                    Me.iAgrupadorPolizaIdField = value
                    Me.RaisePropertyChanged("iAgrupadorPolizaId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iClaveAgente() As Integer
            Get
                Return Me.iClaveAgenteField
            End Get
            Set
                ' CInt rounds half to even, so a Double of 2.5 becomes 2 and 3.5 becomes 4 before
                ' this setter sees it. The setter itself never rounds.
                If (Me.iClaveAgenteField.Equals(value) <> true) Then
                    Me.iClaveAgenteField = value
                    Me.RaisePropertyChanged("iClaveAgente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iCodigoNegocio() As Integer
            Get
                Return Me.iCodigoNegocioField
            End Get
            Set
                If (Me.iCodigoNegocioField.Equals(value) <> true) Then
                    Me.iCodigoNegocioField = value
                    Me.RaisePropertyChanged("iCodigoNegocio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iCotizaEmite() As Integer
            Get
                Return Me.iCotizaEmiteField
            End Get
            Set
                ' The property is Integer rather than Boolean, and Option Strict On forbids the
                ' implicit conversion, so a condition on it must compare explicitly, for example
                ' against 0.
                If (Me.iCotizaEmiteField.Equals(value) <> true) Then
                    Me.iCotizaEmiteField = value
                    Me.RaisePropertyChanged("iCotizaEmite")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iDescuentoVariable() As Integer
            Get
                Return Me.iDescuentoVariableField
            End Get
            Set
                If (Me.iDescuentoVariableField.Equals(value) <> true) Then
                    Me.iDescuentoVariableField = value
                    Me.RaisePropertyChanged("iDescuentoVariable")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iIvaVariable() As Integer
            Get
                Return Me.iIvaVariableField
            End Get
            Set
                If (Me.iIvaVariableField.Equals(value) <> true) Then
                    Me.iIvaVariableField = value
                    Me.RaisePropertyChanged("iIvaVariable")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iPlanId() As Integer
            Get
                Return Me.iPlanIdField
            End Get
            Set
                ' iPlanId and inumeroPlan are separate Integer members that sort far apart: the
                ' uppercase 'P' places iPlanId among the early i members, and the lowercase 'n'
                ' puts inumeroPlan last.
                If (Me.iPlanIdField.Equals(value) <> true) Then
                    Me.iPlanIdField = value
                    Me.RaisePropertyChanged("iPlanId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iSucursalNum() As Integer
            Get
                Return Me.iSucursalNumField
            End Get
            Set
                ' iSucursalNum is the last Integer in the uppercase group. iUsuarioCreador, a
                ' String, follows it on the wire.
                If (Me.iSucursalNumField.Equals(value) <> true) Then
                    Me.iSucursalNumField = value
                    Me.RaisePropertyChanged("iSucursalNum")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iUsuarioCreador() As String
            Get
                ' A reply that carries this element as nil passes Nothing to the setter, which
                ' leaves the field Nothing and raises no event when it already held Nothing.
                Return Me.iUsuarioCreadorField
            End Get
            Set
                ' Strings are compared by reference, not by text. Assigning an equal string held
                ' in a different instance stores it and raises the event, while assigning Nothing
                ' over Nothing raises nothing. Code that treats every notification as a real
                ' change must allow for these extra events.
                If (Object.ReferenceEquals(Me.iUsuarioCreadorField, value) <> true) Then
                    ' Under Option Strict On, Integer to String is a narrowing conversion, so a
                    ' numeric value must be converted, for example with CStr or ToString, before
                    ' it can be stored here.
                    Me.iUsuarioCreadorField = value
                    Me.RaisePropertyChanged("iUsuarioCreador")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ianiosAntiguedad sorts after iUsuarioCreador on the wire because lowercase 'a' comes
        ''' after every uppercase letter in ordinal order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ianiosAntiguedad() As Integer
            Get
                Return Me.ianiosAntiguedadField
            End Get
            Set
                ' Unlike the String setters, this guard compares values, so assigning a freshly
                ' computed 7 over a stored 7 raises nothing.
                If (Me.ianiosAntiguedadField.Equals(value) <> true) Then
                    Me.ianiosAntiguedadField = value
                    Me.RaisePropertyChanged("ianiosAntiguedad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property idiasEmisionFutura() As Integer
            Get
                Return Me.idiasEmisionFuturaField
            End Get
            Set
                If (Me.idiasEmisionFuturaField.Equals(value) <> true) Then
                    Me.idiasEmisionFuturaField = value
                    Me.RaisePropertyChanged("idiasEmisionFutura")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property idiasPagoPrimerRecibo() As Integer
            Get
                Return Me.idiasPagoPrimerReciboField
            End Get
            Set
                If (Me.idiasPagoPrimerReciboField.Equals(value) <> true) Then
                    Me.idiasPagoPrimerReciboField = value
                    Me.RaisePropertyChanged("idiasPagoPrimerRecibo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property idiasRetroactividad() As Integer
            Get
                Return Me.idiasRetroactividadField
            End Get
            Set
                ' Worked case: with 10 stored, assigning -10 is a change and raises one event, and
                ' the sign is kept as given.
                If (Me.idiasRetroactividadField.Equals(value) <> true) Then
                    Me.idiasRetroactividadField = value
                    Me.RaisePropertyChanged("idiasRetroactividad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iempresaID() As Integer
            Get
                Return Me.iempresaIDField
            End Get
            Set
                ' The serializer uses the name iempresaID with exactly this casing. The lowercase
                ' 'e' places it after the idias members and before iforzar3CoberturaRoboAdicional.
                If (Me.iempresaIDField.Equals(value) <> true) Then
                    Me.iempresaIDField = value
                    Me.RaisePropertyChanged("iempresaID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property iforzar3CoberturaRoboAdicional() As Integer
            Get
                Return Me.iforzar3CoberturaRoboAdicionalField
            End Get
            Set
                If (Me.iforzar3CoberturaRoboAdicionalField.Equals(value) <> true) Then
                    Me.iforzar3CoberturaRoboAdicionalField = value
                    Me.RaisePropertyChanged("iforzar3CoberturaRoboAdicional")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property inumeroPlan() As Integer
            Get
                Return Me.inumeroPlanField
            End Get
            Set
                ' inumeroPlan is the last Integer on the wire. The s members follow it, starting
                ' with sCercaniaRioPresa.
                If (Me.inumeroPlanField.Equals(value) <> true) Then
                    Me.inumeroPlanField = value
                    Me.RaisePropertyChanged("inumeroPlan")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Every String setter from here on uses the same reference comparison as iUsuarioCreador.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sCercaniaRioPresa() As String
            Get
                Return Me.sCercaniaRioPresaField
            End Get
            Set
                ' VB's = operator treats Nothing and an empty string as equal, but ReferenceEquals
                ' sees them as different, so switching between the two raises an event each time.
                If (Object.ReferenceEquals(Me.sCercaniaRioPresaField, value) <> true) Then
                    Me.sCercaniaRioPresaField = value
                    Me.RaisePropertyChanged("sCercaniaRioPresa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sConductoPago() As String
            Get
                Return Me.sConductoPagoField
            End Get
            Set
                ' Assigning the same string literal twice raises one event, because identical
                ' literals share one interned instance.
                If (Object.ReferenceEquals(Me.sConductoPagoField, value) <> true) Then
                    Me.sConductoPagoField = value
                    Me.RaisePropertyChanged("sConductoPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sMoneda() As String
            Get
                Return Me.sMonedaField
            End Get
            Set
                ' Text built at run time from non-constant, non-empty parts is a new instance, so
                ' assigning it raises an event even when its text matches what is stored.
                If (Object.ReferenceEquals(Me.sMonedaField, value) <> true) Then
                    Me.sMonedaField = value
                    Me.RaisePropertyChanged("sMoneda")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sNombreUsuario() As String
            Get
                Return Me.sNombreUsuarioField
            End Get
            Set
                ' Strings are immutable, so copying this value into another StructUser shares the
                ' instance without letting a later change in one object show up in the other.
                If (Object.ReferenceEquals(Me.sNombreUsuarioField, value) <> true) Then
                    Me.sNombreUsuarioField = value
                    Me.RaisePropertyChanged("sNombreUsuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sTipoCercaniaMar() As String
            Get
                Return Me.sTipoCercaniaMarField
            End Get
            Set
                ' If the value assigned here is the very instance already stored, for example one
                ' copied out of this property earlier, the references match and no event is
                ' raised.
                If (Object.ReferenceEquals(Me.sTipoCercaniaMarField, value) <> true) Then
                    Me.sTipoCercaniaMarField = value
                    Me.RaisePropertyChanged("sTipoCercaniaMar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sTipoConstruccion() As String
            Get
                Return Me.sTipoConstruccionField
            End Get
            Set
                ' A String received from the service is the instance the deserializer created, so
                ' reading it and assigning it straight back raises no event.
                If (Object.ReferenceEquals(Me.sTipoConstruccionField, value) <> true) Then
                    Me.sTipoConstruccionField = value
                    Me.RaisePropertyChanged("sTipoConstruccion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sTipoContratante() As String
            Get
                Return Me.sTipoContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sTipoContratanteField, value) <> true) Then
                    Me.sTipoContratanteField = value
                    Me.RaisePropertyChanged("sTipoContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sTipoUsoVivienda() As String
            Get
                Return Me.sTipoUsoViviendaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sTipoUsoViviendaField, value) <> true) Then
                    Me.sTipoUsoViviendaField = value
                    Me.RaisePropertyChanged("sTipoUsoVivienda")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sTipoVivienda() As String
            Get
                Return Me.sTipoViviendaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sTipoViviendaField, value) <> true) Then
                    Me.sTipoViviendaField = value
                    Me.RaisePropertyChanged("sTipoVivienda")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sUsuarioID() As String
            Get
                Return Me.sUsuarioIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sUsuarioIDField, value) <> true) Then
                    Me.sUsuarioIDField = value
                    Me.RaisePropertyChanged("sUsuarioID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sUsuarioPadre() As String
            Get
                Return Me.sUsuarioPadreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sUsuarioPadreField, value) <> true) Then
                    Me.sUsuarioPadreField = value
                    Me.RaisePropertyChanged("sUsuarioPadre")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' sformasPago comes last on the wire because its lowercase 'f' sorts after the uppercase
        ''' second letters of the other s members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property sformasPago() As String
            Get
                Return Me.sformasPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.sformasPagoField, value) <> true) Then
                    Me.sformasPagoField = value
                    ' This literal identifies the member to listeners and must be updated whenever
                    ' the property is renamed, just like every other name passed to
                    ' RaisePropertyChanged.
                    Me.RaisePropertyChanged("sformasPago")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This instance holds a reference to each subscriber's handler. A bound form therefore
        ''' stays reachable for as long as this record is, until it unsubscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The method is Protected so a derived class can raise notifications for members it adds.
        ''' RaiseEvent does nothing when no handler is attached, so an instance filled by the
        ''' serializer raises to no one. Handlers run synchronously on the thread that called the
        ''' setter. An exception from a handler propagates out of the setter after the field has
        ''' already changed. If this object is updated off the UI thread, bound controls are touched
        ''' from that thread.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each call creates new event arguments that carry only the property name. Listeners
            ' must read the current value back through the property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
