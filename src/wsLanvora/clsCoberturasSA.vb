' Carries a set of Byte, Integer and Decimal values between this program and a data-contract web
' service, and DataContractSerializer reads and writes them under the contract name and namespace
' declared on the class. Every property reads and writes its own private backing field. Each
' setter compares the incoming value with the stored one and, only when they differ, stores it and
' calls RaisePropertyChanged with the property's name, which raises PropertyChanged for any
' listeners. Elements the class doesn't declare are kept in ExtensionData when a message is read
' and written back when it is sent, so a round trip keeps them. No member reads or changes
' another, so properties may be set in any order.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace wsLanvora
    
    ''' <summary>
    ''' The DataContract Name and Namespace fix the XML element name and namespace that the
    ''' serializer writes and expects, so changing either stops incoming messages from matching this
    ''' type. DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' Serializable also lets the formatters that use that attribute store the instance field by
    ''' field.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsCoberturasSA", [Namespace]:="http://schemas.datacontract.org/2004/07/EOL.HogarFlex.datHogarFlex"),  _
     System.SerializableAttribute()>  _
    Public Class clsCoberturasSA
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of BinaryFormatter or SoapFormatter streams.
        ''' It has no effect on DataContractSerializer, which reaches this field through the
        ''' ExtensionData property instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a Serializable-style stream that lacks this field load without error,
        ''' which leaves the field at zero, and every backing field below carries the same
        ''' attribute. As a Byte it holds 0 through 255, and nothing in the class narrows that range
        ''' further.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararAsaltoEnCajeroField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararCristalesContenidosField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararCristalesEdificioField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararEquipoElectronicoElectrodomesticoField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararGastosExtraordinariosField As Byte
        
        ''' <summary>
        ''' Unlike most Byte fields here, this one has no Decimal pSa field with the same suffix.
        ''' The same is true of pAmpararRCEstudiantesField and pAmpararTerremotoField.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararHidrometeorologicoField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararIncendioRayoTodoRiesgoContenidosField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararIncendioRayoTodoRiesgoEdificioField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararObjetosPersonalesField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararPerdidaRentasField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararRCEstudiantesField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararRemocionEscombrosField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararResponsabilidadCivilFamiliarField As Byte
        
        ''' <summary>
        ''' The three numbered Robo fields are separate values, and the class keeps no link between
        ''' them or with their pSaRobo counterparts.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararRobo1Field As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararRobo2Field As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararRobo3Field As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararRoboArticulosTransitoField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararRoboDineroValoresField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pAmpararTerremotoField As Byte
        
        ''' <summary>
        ''' This is an Int32 rather than a Byte, so a value such as 300 fits here but would overflow
        ''' if converted into any of the Byte members above.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pDeducibleCristalesIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pDeducibleRoboIDField As Integer
        
        ''' <summary>
        ''' Decimal keeps exact base-10 digits and their scale, so 1500.50 is held as exactly
        ''' 1500.50 with no binary rounding. The field starts at zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaAsaltoEnCajeroField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaCristalesContenidosField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaCristalesEdificioField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaEquipoElectronicoElectrodomesticoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaGastosExtraordinariosField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaIncendioRayoTodoRiesgoContenidosField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaIncendioRayoTodoRiesgoEdificioField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaObjetosPersonalesField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaPerdidaRentasField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaRemocionEscombrosField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaResponsabilidadCivilFamiliarField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaRobo1Field As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaRobo2Field As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaRobo3Field As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaRoboArticulosTransitoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSaRoboDineroValoresField As Decimal
        
        ''' <summary>
        ''' ExtensionData is Nothing on a new instance. DataContractSerializer fills it with any
        ''' elements it reads but cannot map to a member and writes them back when the object is
        ''' serialized again. Browsable(false) hides it from property grids, and unlike the other
        ''' setters this one has no change check and raises no PropertyChanged.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember without a Name uses the property name pAmpararAsaltoEnCajero as the element
        ''' name, so renaming the property changes the wire format. An incoming element under the
        ''' old name would then land in ExtensionData and leave this value at 0. With no Order set,
        ''' members are written in alphabetical order and read expecting that order, and an element
        ''' out of sequence is not matched to its member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararAsaltoEnCajero() As Byte
            Get
                Return Me.pAmpararAsaltoEnCajeroField
            End Get
            Set
                ' Byte.Equals compares numeric values. Assigning 1 when the field already holds 1
                ' skips both the store and the event, while assigning 1 over 0 stores it and
                ' raises exactly one PropertyChanged. The <> true test is just a negation of the
                ' Boolean result.
                If (Me.pAmpararAsaltoEnCajeroField.Equals(value) <> true) Then
                    Me.pAmpararAsaltoEnCajeroField = value
                    ' This literal must match the property name exactly, because listeners look
                    ' the property up by this string. A typo, or a rename that misses it, leaves
                    ' them holding the old value.
                    Me.RaisePropertyChanged("pAmpararAsaltoEnCajero")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararCristalesContenidos() As Byte
            Get
                Return Me.pAmpararCristalesContenidosField
            End Get
            Set
                ' DataContractSerializer fills data members by calling these setters. It runs no
                ' constructor and returns the object only after reading, so no listener can be
                ' attached yet and the event raised here during reading reaches nobody.
                If (Me.pAmpararCristalesContenidosField.Equals(value) <> true) Then
                    Me.pAmpararCristalesContenidosField = value
                    Me.RaisePropertyChanged("pAmpararCristalesContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararCristalesEdificio() As Byte
            Get
                Return Me.pAmpararCristalesEdificioField
            End Get
            Set
                ' Under Option Strict, assigning an Integer to this Byte property needs an
                ' explicit conversion. CByte(300) throws OverflowException before the setter runs,
                ' so the setter never receives an out-of-range value.
                If (Me.pAmpararCristalesEdificioField.Equals(value) <> true) Then
                    Me.pAmpararCristalesEdificioField = value
                    Me.RaisePropertyChanged("pAmpararCristalesEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararEquipoElectronicoElectrodomestico() As Byte
            Get
                Return Me.pAmpararEquipoElectronicoElectrodomesticoField
            End Get
            Set
                ' The backing field is the only state. Reading the property never raises an event,
                ' and only a change made through this setter does.
                If (Me.pAmpararEquipoElectronicoElectrodomesticoField.Equals(value) <> true) Then
                    Me.pAmpararEquipoElectronicoElectrodomesticoField = value
                    Me.RaisePropertyChanged("pAmpararEquipoElectronicoElectrodomestico")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EmitDefaultValue is left at its default, so a zero is still written as an element and
        ''' the receiver sees 0 whether or not it was ever set. IsRequired is left false, so a
        ''' message that omits the element leaves the field at 0 without an error.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararGastosExtraordinarios() As Byte
            Get
                Return Me.pAmpararGastosExtraordinariosField
            End Get
            Set
                If (Me.pAmpararGastosExtraordinariosField.Equals(value) <> true) Then
                    Me.pAmpararGastosExtraordinariosField = value
                    Me.RaisePropertyChanged("pAmpararGastosExtraordinarios")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararHidrometeorologico() As Byte
            Get
                Return Me.pAmpararHidrometeorologicoField
            End Get
            Set
                If (Me.pAmpararHidrometeorologicoField.Equals(value) <> true) Then
                    Me.pAmpararHidrometeorologicoField = value
                    Me.RaisePropertyChanged("pAmpararHidrometeorologico")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararIncendioRayoTodoRiesgoContenidos() As Byte
            Get
                Return Me.pAmpararIncendioRayoTodoRiesgoContenidosField
            End Get
            Set
                ' Setting several properties raises one event per property that actually changed,
                ' in the order the caller sets them. Assigning three new values raises three
                ' events, and reassigning the same three again raises none.
                If (Me.pAmpararIncendioRayoTodoRiesgoContenidosField.Equals(value) <> true) Then
                    Me.pAmpararIncendioRayoTodoRiesgoContenidosField = value
                    Me.RaisePropertyChanged("pAmpararIncendioRayoTodoRiesgoContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararIncendioRayoTodoRiesgoEdificio() As Byte
            Get
                Return Me.pAmpararIncendioRayoTodoRiesgoEdificioField
            End Get
            Set
                If (Me.pAmpararIncendioRayoTodoRiesgoEdificioField.Equals(value) <> true) Then
                    Me.pAmpararIncendioRayoTodoRiesgoEdificioField = value
                    Me.RaisePropertyChanged("pAmpararIncendioRayoTodoRiesgoEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararObjetosPersonales() As Byte
            Get
                ' The getter returns the backing field directly with no conversion or
                ' substitution, so a value never set reads as 0.
                Return Me.pAmpararObjetosPersonalesField
            End Get
            Set
                If (Me.pAmpararObjetosPersonalesField.Equals(value) <> true) Then
                    Me.pAmpararObjetosPersonalesField = value
                    Me.RaisePropertyChanged("pAmpararObjetosPersonales")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararPerdidaRentas() As Byte
            Get
                Return Me.pAmpararPerdidaRentasField
            End Get
            Set
                If (Me.pAmpararPerdidaRentasField.Equals(value) <> true) Then
                    Me.pAmpararPerdidaRentasField = value
                    Me.RaisePropertyChanged("pAmpararPerdidaRentas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararRCEstudiantes() As Byte
            Get
                Return Me.pAmpararRCEstudiantesField
            End Get
            Set
                If (Me.pAmpararRCEstudiantesField.Equals(value) <> true) Then
                    Me.pAmpararRCEstudiantesField = value
                    Me.RaisePropertyChanged("pAmpararRCEstudiantes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararRemocionEscombros() As Byte
            Get
                Return Me.pAmpararRemocionEscombrosField
            End Get
            Set
                If (Me.pAmpararRemocionEscombrosField.Equals(value) <> true) Then
                    Me.pAmpararRemocionEscombrosField = value
                    Me.RaisePropertyChanged("pAmpararRemocionEscombros")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararResponsabilidadCivilFamiliar() As Byte
            Get
                Return Me.pAmpararResponsabilidadCivilFamiliarField
            End Get
            Set
                ' Each setter fires its event only after the new value is stored, so a handler
                ' that reads the property back sees the updated value.
                If (Me.pAmpararResponsabilidadCivilFamiliarField.Equals(value) <> true) Then
                    Me.pAmpararResponsabilidadCivilFamiliarField = value
                    Me.RaisePropertyChanged("pAmpararResponsabilidadCivilFamiliar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararRobo1() As Byte
            Get
                Return Me.pAmpararRobo1Field
            End Get
            Set
                ' Robo1, Robo2 and Robo3 each have their own field, comparison and event name.
                ' Copying one block to add another means changing all three names inside it.
                If (Me.pAmpararRobo1Field.Equals(value) <> true) Then
                    Me.pAmpararRobo1Field = value
                    Me.RaisePropertyChanged("pAmpararRobo1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararRobo2() As Byte
            Get
                Return Me.pAmpararRobo2Field
            End Get
            Set
                If (Me.pAmpararRobo2Field.Equals(value) <> true) Then
                    Me.pAmpararRobo2Field = value
                    Me.RaisePropertyChanged("pAmpararRobo2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararRobo3() As Byte
            Get
                Return Me.pAmpararRobo3Field
            End Get
            Set
                If (Me.pAmpararRobo3Field.Equals(value) <> true) Then
                    Me.pAmpararRobo3Field = value
                    Me.RaisePropertyChanged("pAmpararRobo3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararRoboArticulosTransito() As Byte
            Get
                Return Me.pAmpararRoboArticulosTransitoField
            End Get
            Set
                If (Me.pAmpararRoboArticulosTransitoField.Equals(value) <> true) Then
                    Me.pAmpararRoboArticulosTransitoField = value
                    Me.RaisePropertyChanged("pAmpararRoboArticulosTransito")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararRoboDineroValores() As Byte
            Get
                Return Me.pAmpararRoboDineroValoresField
            End Get
            Set
                If (Me.pAmpararRoboDineroValoresField.Equals(value) <> true) Then
                    Me.pAmpararRoboDineroValoresField = value
                    Me.RaisePropertyChanged("pAmpararRoboDineroValores")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' pAmpararTerremoto sorts last among the Byte members, so its element is written just
        ''' before pDeducibleCristalesID.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pAmpararTerremoto() As Byte
            Get
                Return Me.pAmpararTerremotoField
            End Get
            Set
                If (Me.pAmpararTerremotoField.Equals(value) <> true) Then
                    Me.pAmpararTerremotoField = value
                    Me.RaisePropertyChanged("pAmpararTerremoto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores any Int32 as received and checks it against nothing, so 0 (the
        ''' default) and negative numbers are kept like any other value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pDeducibleCristalesID() As Integer
            Get
                Return Me.pDeducibleCristalesIDField
            End Get
            Set
                If (Me.pDeducibleCristalesIDField.Equals(value) <> true) Then
                    Me.pDeducibleCristalesIDField = value
                    Me.RaisePropertyChanged("pDeducibleCristalesID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pDeducibleRoboID() As Integer
            Get
                Return Me.pDeducibleRoboIDField
            End Get
            Set
                ' Integer.Equals compares values, so reassigning the current number is a no-op.
                ' Changing it from 0 to 5 raises one PropertyChanged for pDeducibleRoboID.
                If (Me.pDeducibleRoboIDField.Equals(value) <> true) Then
                    Me.pDeducibleRoboIDField = value
                    Me.RaisePropertyChanged("pDeducibleRoboID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The Decimal properties are independent of the Byte ones. Setting pAmpararAsaltoEnCajero
        ''' to 0 leaves pSaAsaltoEnCajero unchanged, and the reverse is also true.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaAsaltoEnCajero() As Decimal
            Get
                Return Me.pSaAsaltoEnCajeroField
            End Get
            Set
                ' Decimal.Equals compares value and ignores scale. If the field holds 100.0 and
                ' 100.00 is assigned, the two are equal, so the field keeps 100.0 with its single
                ' decimal place and no event is raised.
                If (Me.pSaAsaltoEnCajeroField.Equals(value) <> true) Then
                    Me.pSaAsaltoEnCajeroField = value
                    Me.RaisePropertyChanged("pSaAsaltoEnCajero")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaCristalesContenidos() As Decimal
            Get
                Return Me.pSaCristalesContenidosField
            End Get
            Set
                If (Me.pSaCristalesContenidosField.Equals(value) <> true) Then
                    Me.pSaCristalesContenidosField = value
                    Me.RaisePropertyChanged("pSaCristalesContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaCristalesEdificio() As Decimal
            Get
                Return Me.pSaCristalesEdificioField
            End Get
            Set
                If (Me.pSaCristalesEdificioField.Equals(value) <> true) Then
                    Me.pSaCristalesEdificioField = value
                    Me.RaisePropertyChanged("pSaCristalesEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaEquipoElectronicoElectrodomestico() As Decimal
            Get
                Return Me.pSaEquipoElectronicoElectrodomesticoField
            End Get
            Set
                If (Me.pSaEquipoElectronicoElectrodomesticoField.Equals(value) <> true) Then
                    Me.pSaEquipoElectronicoElectrodomesticoField = value
                    Me.RaisePropertyChanged("pSaEquipoElectronicoElectrodomestico")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaGastosExtraordinarios() As Decimal
            Get
                Return Me.pSaGastosExtraordinariosField
            End Get
            Set
                ' Converting into this property from a Double with CDec throws OverflowException
                ' when the number lies outside the Decimal range, before the setter is reached.
                If (Me.pSaGastosExtraordinariosField.Equals(value) <> true) Then
                    Me.pSaGastosExtraordinariosField = value
                    Me.RaisePropertyChanged("pSaGastosExtraordinarios")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaIncendioRayoTodoRiesgoContenidos() As Decimal
            Get
                Return Me.pSaIncendioRayoTodoRiesgoContenidosField
            End Get
            Set
                If (Me.pSaIncendioRayoTodoRiesgoContenidosField.Equals(value) <> true) Then
                    Me.pSaIncendioRayoTodoRiesgoContenidosField = value
                    Me.RaisePropertyChanged("pSaIncendioRayoTodoRiesgoContenidos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaIncendioRayoTodoRiesgoEdificio() As Decimal
            Get
                Return Me.pSaIncendioRayoTodoRiesgoEdificioField
            End Get
            Set
                If (Me.pSaIncendioRayoTodoRiesgoEdificioField.Equals(value) <> true) Then
                    Me.pSaIncendioRayoTodoRiesgoEdificioField = value
                    Me.RaisePropertyChanged("pSaIncendioRayoTodoRiesgoEdificio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaObjetosPersonales() As Decimal
            Get
                Return Me.pSaObjetosPersonalesField
            End Get
            Set
                ' No Decimal setter rounds, clamps or checks the sign. A negative amount such as
                ' -10 is stored and sent unchanged.
                If (Me.pSaObjetosPersonalesField.Equals(value) <> true) Then
                    Me.pSaObjetosPersonalesField = value
                    Me.RaisePropertyChanged("pSaObjetosPersonales")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaPerdidaRentas() As Decimal
            Get
                Return Me.pSaPerdidaRentasField
            End Get
            Set
                If (Me.pSaPerdidaRentasField.Equals(value) <> true) Then
                    Me.pSaPerdidaRentasField = value
                    Me.RaisePropertyChanged("pSaPerdidaRentas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaRemocionEscombros() As Decimal
            Get
                Return Me.pSaRemocionEscombrosField
            End Get
            Set
                If (Me.pSaRemocionEscombrosField.Equals(value) <> true) Then
                    Me.pSaRemocionEscombrosField = value
                    Me.RaisePropertyChanged("pSaRemocionEscombros")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaResponsabilidadCivilFamiliar() As Decimal
            Get
                Return Me.pSaResponsabilidadCivilFamiliarField
            End Get
            Set
                If (Me.pSaResponsabilidadCivilFamiliarField.Equals(value) <> true) Then
                    Me.pSaResponsabilidadCivilFamiliarField = value
                    Me.RaisePropertyChanged("pSaResponsabilidadCivilFamiliar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaRobo1() As Decimal
            Get
                Return Me.pSaRobo1Field
            End Get
            Set
                ' The three pSaRobo values are compared and stored independently, so changing
                ' pSaRobo1 raises an event only for pSaRobo1.
                If (Me.pSaRobo1Field.Equals(value) <> true) Then
                    Me.pSaRobo1Field = value
                    Me.RaisePropertyChanged("pSaRobo1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaRobo2() As Decimal
            Get
                Return Me.pSaRobo2Field
            End Get
            Set
                If (Me.pSaRobo2Field.Equals(value) <> true) Then
                    Me.pSaRobo2Field = value
                    Me.RaisePropertyChanged("pSaRobo2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaRobo3() As Decimal
            Get
                Return Me.pSaRobo3Field
            End Get
            Set
                If (Me.pSaRobo3Field.Equals(value) <> true) Then
                    Me.pSaRobo3Field = value
                    Me.RaisePropertyChanged("pSaRobo3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaRoboArticulosTransito() As Decimal
            Get
                Return Me.pSaRoboArticulosTransitoField
            End Get
            Set
                If (Me.pSaRoboArticulosTransitoField.Equals(value) <> true) Then
                    Me.pSaRoboArticulosTransitoField = value
                    Me.RaisePropertyChanged("pSaRoboArticulosTransito")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSaRoboDineroValores() As Decimal
            Get
                Return Me.pSaRoboDineroValoresField
            End Get
            Set
                ' pSaRoboDineroValores sorts last of all the data members, so it is the final
                ' element written in each serialized instance.
                If (Me.pSaRoboDineroValoresField.Equals(value) <> true) Then
                    Me.pSaRoboDineroValoresField = value
                    Me.RaisePropertyChanged("pSaRoboDineroValores")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' RaiseEvent with no subscribers does nothing, so the setters work whether or not anyone
        ''' is listening. Handlers run on the caller's thread before the setter returns.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is Protected so that a derived class can raise notifications for its own members.
        ''' It forwards the name unchanged and does not check it against the property list, so any
        ''' string passed in reaches listeners as is.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Me is passed as the sender, so a handler can tell which instance changed when
            ' several share one handler.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
