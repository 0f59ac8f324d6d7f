Option Strict On
Option Explicit On


Namespace wsLanvora
    
    ''' <summary>
    ''' Data contract for the policy-issue record. Name and Namespace must match the service's
    ''' contract exactly, or the service will not recognise the element. With no Order on any
    ''' DataMember, members are written in ordinal, case-sensitive name order. So pFecIniVig comes
    ''' before pFechaNacimientoContratante, because "I" sorts before "h". Renaming a property
    ''' changes both its element name and its position.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDatosEmision", [Namespace]:="http://schemas.datacontract.org/2004/07/EOL.HogarFlex.datHogarFlex"),  _
     System.SerializableAttribute()>  _
    Public Class clsDatosEmision
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of BinaryFormatter/SoapFormatter streams,
        ''' which the Serializable attribute allows. Unknown members survive a data-contract round
        ''' trip but are lost through those formatters.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a BinaryFormatter stream that lacks this field still deserialize. The
        ''' field then keeps its default (Nothing here, 0 for Integer, Date.MinValue for Date).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pApellidoMaternoContratanteField As String
        
        ''' <summary>
        ''' The data-contract serializer does not consult OptionalField. It goes by DataMember,
        ''' whose IsRequired stays false, so a message lacking this element deserializes with the
        ''' field left Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pApellidoPaternoContratanteField As String
        
        ''' <summary>
        ''' Backs pBeneficiarioPreferente, which is a single String. Neither class has a collection
        ''' member, so several names would have to be packed into this one text by the caller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pBeneficiarioPreferenteField As String
        
        ''' <summary>
        ''' Street text for the contracting party. The house numbers, postal code, colony and state
        ''' sit in separate members, each set on its own with no cross-check between them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pCalleContratanteField As String
        
        ''' <summary>
        ''' Kept as text, so a code such as "012" keeps its leading zero. As an Integer it would
        ''' become 12 and be sent as 12.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pCodigoBancoField As String
        
        ''' <summary>
        ''' Integer members can't be Nothing. An unset value and an explicit 0 look the same to the
        ''' service, since the default EmitDefaultValue writes the 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pCodigoColoniaAseguradoField As Integer
        
        ''' <summary>
        ''' Independent of pCodigoColoniaAsegurado. Setting one changes and notifies only itself, so
        ''' keeping the two sides in step is up to the caller.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pCodigoColoniaContratanteField As Integer
        
        ''' <summary>
        ''' On the Asegurado side this class carries only colony and state codes. Street, numbers
        ''' and postal code exist only in Contratante form, plus the unsuffixed pNumeroInterior.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pCodigoEstadoAseguradoField As Integer
        
        ''' <summary>
        ''' The state code is an Integer while the postal code next to it is a String, so filling
        ''' both from text input needs two different conversions.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pCodigoEstadoContratanteField As Integer
        
        ''' <summary>
        ''' As a String, "01000" stays five characters. Had this been an Integer, the same input
        ''' would be sent as 1000.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pCodigoPostalContratanteField As String
        
        ''' <summary>
        ''' Ordinal order writes pEmail directly before pEmailContratante, because a name that is a
        ''' prefix of another sorts first.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pEmailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pEmailContratanteField As String
        
        ''' <summary>
        ''' No enumeration limits this code. Any Integer, negatives included, is stored and sent as
        ''' is.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pEstadoCivilField As Integer
        
        ''' <summary>
        ''' Counterpart of pEstadoCivil for the contracting party. This class never compares the two
        ''' or copies one into the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pEstadoCivilContratanteField As Integer
        
        ''' <summary>
        ''' A Date that is never set stays Date.MinValue, and with the default EmitDefaultValue that
        ''' value is still serialized and sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pFecFinVigField As Date
        
        ''' <summary>
        ''' The data-contract serializer writes a Date in ISO 8601 form and lets its Kind pick the
        ''' suffix: Z for Utc, an offset for Local, nothing for Unspecified. The same clock time can
        ''' therefore reach the service with three different readings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pFecIniVigField As Date
        
        ''' <summary>
        ''' The whole Date is sent, including the time of day. A value built from Now carries hours
        ''' and minutes next to the birth date unless the caller takes its .Date first.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pFechaNacimientoContratanteField As Date
        
        ''' <summary>
        ''' Unlike pFecIniVig and pFecFinVig, this is a String. The serializer passes on whatever
        ''' text is set, with no date parsing or format check on this side.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pFechaVencimientoField As String
        
        ''' <summary>
        ''' Stored as text, like the other phone members, so separators and prefixes pass through
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNextelField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNextelContratanteField As String
        
        ''' <summary>
        ''' Holds the given name only. The surnames sit in the two pApellido members, which ordinal
        ''' order writes near the top of the message, well before this one.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNombreContratanteField As String
        
        ''' <summary>
        ''' As text this can hold more digits than a Long. A 20-digit account number stays exact
        ''' instead of overflowing a numeric conversion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNumeroCuentaField As String
        
        ''' <summary>
        ''' Ordinal order writes this member before pNumeroInterior, because "E" sorts before "I".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNumeroExteriorContratanteField As String
        
        ''' <summary>
        ''' The upper bound is Integer.MaxValue, 2147483647. Under Option Strict a Long source needs
        ''' CInt, which throws OverflowException past that bound before the setter runs.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNumeroInteriorField As Integer
        
        ''' <summary>
        ''' The contracting party's interior number is also an Integer, so a letter suffix such as
        ''' "B" can't be carried here either.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNumeroInteriorContratanteField As Integer
        
        ''' <summary>
        ''' The receipt number is an Integer with no range check, so zero or a negative value passes
        ''' through to the service.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pNumeroReciboField As Integer
        
        ''' <summary>
        ''' Text in pRfc is sent in the case it was given. "abc" and "ABC" are different values to
        ''' this class and on the wire.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pRfcField As String
        
        ''' <summary>
        ''' Independent of pRfc. Nothing here copies one into the other when both sides should carry
        ''' the same text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pRfcContratanteField As String
        
        ''' <summary>
        ''' A String rather than a Char or a numeric code, so its length and content are open. A
        ''' single letter and a whole word are both accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSexoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pSexoContratanteField As String
        
        ''' <summary>
        ''' The insured's phone members are separate from the Contratante ones. Filling one set
        ''' leaves the other Nothing, and Nothing is still sent, as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pTelefonoCasaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pTelefonoCasaContratanteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pTelefonoOficinaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pTelefonoOficinaContratanteField As String
        
        ''' <summary>
        ''' Free text, not a fixed set. Nothing here limits which values reach the service.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pTipoPersonaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pTipoPersonaContratanteField As String
        
        ''' <summary>
        ''' Not checked against pNombreContratante or the surnames. A holder name that differs from
        ''' the contracting party is stored and sent as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pTitularCuentaField As String
        
        ''' <summary>
        ''' Holds any elements the data-contract serializer reads but doesn't recognise, so they are
        ''' written back when this object is sent again. Browsable(false) only hides it from
        ''' property grids and designers.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Stays Nothing on a newly constructed object until a deserialization assigns it,
                ' so callers reading it must allow for Nothing.
                Return Me.extensionDataField
            End Get
            Set
                ' No change notification here, unlike the data members. Swapping extension data
                ' raises nothing.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No setter in this class validates content. Length, format and emptiness rules are left
        ''' to the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pApellidoMaternoContratante() As String
            Get
                ' Getters hand back the stored reference. String is immutable, so a caller holding
                ' it can't change the field except through the setter.
                Return Me.pApellidoMaternoContratanteField
            End Get
            Set
                ' ReferenceEquals compares string instances, not text. A different instance with
                ' the same text still counts as a change and raises PropertyChanged. Assigning
                ' Nothing over Nothing raises nothing. Every String setter in both classes follows
                ' this rule.
                If (Object.ReferenceEquals(Me.pApellidoMaternoContratanteField, value) <> true) Then
                    Me.pApellidoMaternoContratanteField = value
                    ' If a PropertyChanged handler throws, the exception surfaces from this
                    ' setter, but the field above already holds the new value.
                    Me.RaisePropertyChanged("pApellidoMaternoContratante")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Written second in the message, after pApellidoMaternoContratante, because "M" sorts
        ''' before "P".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pApellidoPaternoContratante() As String
            Get
                Return Me.pApellidoPaternoContratanteField
            End Get
            Set
                ' Assigning "" over Nothing raises once. It also changes the outgoing element from
                ' a nil element to an empty one.
                If (Object.ReferenceEquals(Me.pApellidoPaternoContratanteField, value) <> true) Then
                    Me.pApellidoPaternoContratanteField = value
                    Me.RaisePropertyChanged("pApellidoPaternoContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pBeneficiarioPreferente() As String
            Get
                Return Me.pBeneficiarioPreferenteField
            End Get
            Set
                ' A handler that assigns this property again from inside PropertyChanged compares
                ' against the already-updated field, so writing back the same instance ends
                ' without a second event.
                If (Object.ReferenceEquals(Me.pBeneficiarioPreferenteField, value) <> true) Then
                    Me.pBeneficiarioPreferenteField = value
                    Me.RaisePropertyChanged("pBeneficiarioPreferente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pCalleContratante() As String
            Get
                Return Me.pCalleContratanteField
            End Get
            Set
                ' Assigning Nothing over existing text raises. Because EmitDefaultValue stays
                ' true, the next send still writes the member, marked nil, instead of leaving it
                ' out.
                If (Object.ReferenceEquals(Me.pCalleContratanteField, value) <> true) Then
                    Me.pCalleContratanteField = value
                    Me.RaisePropertyChanged("pCalleContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pCodigoBanco() As String
            Get
                Return Me.pCodigoBancoField
            End Get
            Set
                ' Equal text in a freshly built String, such as one made by concatenation, is a
                ' new instance. It raises again even though the sent value does not change.
                If (Object.ReferenceEquals(Me.pCodigoBancoField, value) <> true) Then
                    Me.pCodigoBancoField = value
                    Me.RaisePropertyChanged("pCodigoBanco")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pCodigoColoniaAsegurado() As Integer
            Get
                Return Me.pCodigoColoniaAseguradoField
            End Get
            Set
                ' Value types compare with Equals, so reassigning the same number raises no
                ' notification. All Integer, Date, Byte and Decimal setters follow this rule.
                If (Me.pCodigoColoniaAseguradoField.Equals(value) <> true) Then
                    Me.pCodigoColoniaAseguradoField = value
                    Me.RaisePropertyChanged("pCodigoColoniaAsegurado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pCodigoColoniaContratante() As Integer
            Get
                Return Me.pCodigoColoniaContratanteField
            End Get
            Set
                ' On a fresh object the field is 0. Setting 0 raises nothing, setting 5 raises
                ' once, and setting 5 a second time raises nothing.
                If (Me.pCodigoColoniaContratanteField.Equals(value) <> true) Then
                    Me.pCodigoColoniaContratanteField = value
                    Me.RaisePropertyChanged("pCodigoColoniaContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pCodigoEstadoAsegurado() As Integer
            Get
                Return Me.pCodigoEstadoAseguradoField
            End Get
            Set
                If (Me.pCodigoEstadoAseguradoField.Equals(value) <> true) Then
                    ' Changing the insured's state code raises only for pCodigoEstadoAsegurado.
                    ' The Contratante state code keeps its old value and gets no event.
                    Me.pCodigoEstadoAseguradoField = value
                    Me.RaisePropertyChanged("pCodigoEstadoAsegurado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pCodigoEstadoContratante() As Integer
            Get
                Return Me.pCodigoEstadoContratanteField
            End Get
            Set
                If (Me.pCodigoEstadoContratanteField.Equals(value) <> true) Then
                    Me.pCodigoEstadoContratanteField = value
                    Me.RaisePropertyChanged("pCodigoEstadoContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pCodigoPostalContratante() As String
            Get
                Return Me.pCodigoPostalContratanteField
            End Get
            Set
                ' Assigning "01000" over "1000" raises, since both the text and the instance
                ' differ. The setter does no numeric comparison.
                If (Object.ReferenceEquals(Me.pCodigoPostalContratanteField, value) <> true) Then
                    Me.pCodigoPostalContratanteField = value
                    Me.RaisePropertyChanged("pCodigoPostalContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pEmail() As String
            Get
                Return Me.pEmailField
            End Get
            Set
                ' The address is stored untrimmed and in its given case, so " A@B " and "a@b" are
                ' different values here.
                If (Object.ReferenceEquals(Me.pEmailField, value) <> true) Then
                    Me.pEmailField = value
                    Me.RaisePropertyChanged("pEmail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pEmailContratante() As String
            Get
                Return Me.pEmailContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pEmailContratanteField, value) <> true) Then
                    Me.pEmailContratanteField = value
                    Me.RaisePropertyChanged("pEmailContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pEstadoCivil() As Integer
            Get
                Return Me.pEstadoCivilField
            End Get
            Set
                ' A value such as -1 is stored, raises PropertyChanged and is sent. Any range rule
                ' is left to the service.
                If (Me.pEstadoCivilField.Equals(value) <> true) Then
                    Me.pEstadoCivilField = value
                    Me.RaisePropertyChanged("pEstadoCivil")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pEstadoCivilContratante() As Integer
            Get
                Return Me.pEstadoCivilContratanteField
            End Get
            Set
                ' Both civil-status members start at 0 on a fresh object, so one left untouched is
                ' sent as 0 alongside the other's value.
                If (Me.pEstadoCivilContratanteField.Equals(value) <> true) Then
                    Me.pEstadoCivilContratanteField = value
                    Me.RaisePropertyChanged("pEstadoCivilContratante")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Neither setter compares pFecIniVig with pFecFinVig. Any pair of dates, in any order, is
        ''' stored and sent as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pFecFinVig() As Date
            Get
                ' Returns the value with the Kind it was first stored with, and the serializer
                ' reads that Kind when writing this member.
                Return Me.pFecFinVigField
            End Get
            Set
                ' DateTime.Equals compares ticks only. Setting a value that differs only in Kind
                ' (Local versus Utc) is treated as no change, so the field keeps the old Kind, and
                ' the old Kind decides how the value is serialized.
                If (Me.pFecFinVigField.Equals(value) <> true) Then
                    Me.pFecFinVigField = value
                    Me.RaisePropertyChanged("pFecFinVig")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pFecIniVig() As Date
            Get
                Return Me.pFecIniVigField
            End Get
            Set
                ' The same Kind rule applies as for pFecFinVig. A Local and a Utc value with equal
                ' ticks count as equal, so the earlier Kind remains and decides the suffix that is
                ' sent.
                If (Me.pFecIniVigField.Equals(value) <> true) Then
                    Me.pFecIniVigField = value
                    Me.RaisePropertyChanged("pFecIniVig")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pFechaNacimientoContratante() As Date
            Get
                Return Me.pFechaNacimientoContratanteField
            End Get
            Set
                ' On a fresh object this is Date.MinValue. Assigning Date.MinValue explicitly
                ' raises nothing, and the service receives the same text either way.
                If (Me.pFechaNacimientoContratanteField.Equals(value) <> true) Then
                    Me.pFechaNacimientoContratanteField = value
                    Me.RaisePropertyChanged("pFechaNacimientoContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pFechaVencimiento() As String
            Get
                Return Me.pFechaVencimientoField
            End Get
            Set
                ' The date text is compared by reference, like other strings. "" versus Nothing,
                ' or two spellings of the same day, each count as a change.
                If (Object.ReferenceEquals(Me.pFechaVencimientoField, value) <> true) Then
                    Me.pFechaVencimientoField = value
                    Me.RaisePropertyChanged("pFechaVencimiento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNextel() As String
            Get
                Return Me.pNextelField
            End Get
            Set
                ' Phone text is not normalized, so "55 1234" and "551234" are separate values, and
                ' swapping one for the other raises.
                If (Object.ReferenceEquals(Me.pNextelField, value) <> true) Then
                    Me.pNextelField = value
                    Me.RaisePropertyChanged("pNextel")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNextelContratante() As String
            Get
                Return Me.pNextelContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pNextelContratanteField, value) <> true) Then
                    Me.pNextelContratanteField = value
                    Me.RaisePropertyChanged("pNextelContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNombreContratante() As String
            Get
                Return Me.pNombreContratanteField
            End Get
            Set
                ' Setting this does not touch the surname members. A full name split into parts
                ' must be assigned to the three members one by one.
                If (Object.ReferenceEquals(Me.pNombreContratanteField, value) <> true) Then
                    Me.pNombreContratanteField = value
                    Me.RaisePropertyChanged("pNombreContratante")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Bank details are stored exactly as given. Surrounding spaces or separators are sent
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNumeroCuenta() As String
            Get
                Return Me.pNumeroCuentaField
            End Get
            Set
                ' Two separately built strings with the same digits are different instances, so
                ' re-entering an unchanged account number still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.pNumeroCuentaField, value) <> true) Then
                    Me.pNumeroCuentaField = value
                    Me.RaisePropertyChanged("pNumeroCuenta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNumeroExteriorContratante() As String
            Get
                Return Me.pNumeroExteriorContratanteField
            End Get
            Set
                ' Text such as "12-B" fits here, unlike the Integer interior members.
                If (Object.ReferenceEquals(Me.pNumeroExteriorContratanteField, value) <> true) Then
                    Me.pNumeroExteriorContratanteField = value
                    Me.RaisePropertyChanged("pNumeroExteriorContratante")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' pNumeroInterior is an Integer, while pNumeroExteriorContratante is a String. Non-numeric
        ''' text such as letters can only go into the String member, and an interior number of 0
        ''' can't be told apart from an unset one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNumeroInterior() As Integer
            Get
                Return Me.pNumeroInteriorField
            End Get
            Set
                ' On a fresh object the value is 0, so assigning 0 for a missing interior number
                ' raises nothing and sends 0.
                If (Me.pNumeroInteriorField.Equals(value) <> true) Then
                    Me.pNumeroInteriorField = value
                    Me.RaisePropertyChanged("pNumeroInterior")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNumeroInteriorContratante() As Integer
            Get
                Return Me.pNumeroInteriorContratanteField
            End Get
            Set
                If (Me.pNumeroInteriorContratanteField.Equals(value) <> true) Then
                    Me.pNumeroInteriorContratanteField = value
                    Me.RaisePropertyChanged("pNumeroInteriorContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pNumeroRecibo() As Integer
            Get
                Return Me.pNumeroReciboField
            End Get
            Set
                ' A receipt number above Integer.MaxValue can't be stored. A larger value fails in
                ' the caller's conversion, before this setter is reached.
                If (Me.pNumeroReciboField.Equals(value) <> true) Then
                    Me.pNumeroReciboField = value
                    Me.RaisePropertyChanged("pNumeroRecibo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pRfc() As String
            Get
                Return Me.pRfcField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pRfcField, value) <> true) Then
                    Me.pRfcField = value
                    Me.RaisePropertyChanged("pRfc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pRfcContratante() As String
            Get
                Return Me.pRfcContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pRfcContratanteField, value) <> true) Then
                    Me.pRfcContratanteField = value
                    Me.RaisePropertyChanged("pRfcContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSexo() As String
            Get
                Return Me.pSexoField
            End Get
            Set
                ' Setting this does not update pSexoContratante. The two are filled on their own.
                If (Object.ReferenceEquals(Me.pSexoField, value) <> true) Then
                    Me.pSexoField = value
                    Me.RaisePropertyChanged("pSexo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pSexoContratante() As String
            Get
                Return Me.pSexoContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pSexoContratanteField, value) <> true) Then
                    Me.pSexoContratanteField = value
                    Me.RaisePropertyChanged("pSexoContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pTelefonoCasa() As String
            Get
                Return Me.pTelefonoCasaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pTelefonoCasaField, value) <> true) Then
                    Me.pTelefonoCasaField = value
                    Me.RaisePropertyChanged("pTelefonoCasa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pTelefonoCasaContratante() As String
            Get
                Return Me.pTelefonoCasaContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pTelefonoCasaContratanteField, value) <> true) Then
                    Me.pTelefonoCasaContratanteField = value
                    Me.RaisePropertyChanged("pTelefonoCasaContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pTelefonoOficina() As String
            Get
                Return Me.pTelefonoOficinaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pTelefonoOficinaField, value) <> true) Then
                    Me.pTelefonoOficinaField = value
                    Me.RaisePropertyChanged("pTelefonoOficina")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pTelefonoOficinaContratante() As String
            Get
                Return Me.pTelefonoOficinaContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pTelefonoOficinaContratanteField, value) <> true) Then
                    Me.pTelefonoOficinaContratanteField = value
                    Me.RaisePropertyChanged("pTelefonoOficinaContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pTipoPersona() As String
            Get
                Return Me.pTipoPersonaField
            End Get
            Set
                ' Stores the text without matching it against a list, so whatever pTipoPersona
                ' holds is sent.
                If (Object.ReferenceEquals(Me.pTipoPersonaField, value) <> true) Then
                    Me.pTipoPersonaField = value
                    Me.RaisePropertyChanged("pTipoPersona")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pTipoPersonaContratante() As String
            Get
                Return Me.pTipoPersonaContratanteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.pTipoPersonaContratanteField, value) <> true) Then
                    Me.pTipoPersonaContratanteField = value
                    Me.RaisePropertyChanged("pTipoPersonaContratante")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pTitularCuenta() As String
            Get
                Return Me.pTitularCuentaField
            End Get
            Set
                ' The holder name is compared by reference, not case-insensitively, so a change of
                ' case alone raises.
                If (Object.ReferenceEquals(Me.pTitularCuentaField, value) <> true) Then
                    Me.pTitularCuentaField = value
                    Me.RaisePropertyChanged("pTitularCuenta")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Setters raise this synchronously on the calling thread, after the field is updated, so a
        ''' handler reading the property sees the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' propertyName must match the public property name exactly, because binding clients match
        ''' on that string. Raising with no handlers attached does nothing in Visual Basic, so no
        ''' null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built for each call. Handlers run in subscription
            ' order on this thread. An exception in one handler skips the later ones and
            ' propagates to the setter's caller.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the home's value and its fire and theft security measures. It shares the
    ''' namespace of clsDatosEmision and follows the same rules for naming, ordinal member order and
    ''' notifications.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsMedidasSeguridad", [Namespace]:="http://schemas.datacontract.org/2004/07/EOL.HogarFlex.datHogarFlex"),  _
     System.SerializableAttribute()>  _
    Public Class clsMedidasSeguridad
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from BinaryFormatter/SoapFormatter streams, as in clsDatosEmision. Unknown
        ''' data-contract members are kept only through the data-contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Each measure is a Byte, range 0 to 255. Under Option Strict, an Integer needs an
        ''' explicit conversion, and CByte(256) throws OverflowException before the setter runs.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pIncendioAlarmaCentralField As Byte
        
        ''' <summary>
        ''' Like the other measure fields, this is a Byte. Its default 0 and an explicit 0 send the
        ''' same text, so "not stated" and "zero" can't be told apart.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pIncendioAlarmaLocalField As Byte
        
        ''' <summary>
        ''' Ordinal order writes pIncendioDetectoresHumo after both pIncendioAlarma members ("D"
        ''' after "A") and before pIncendioExtinguidores.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pIncendioDetectoresHumoField As Byte
        
        ''' <summary>
        ''' No member restricts a measure to 0 or 1. Any Byte, such as 7, is stored and sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pIncendioExtinguidoresField As Byte
        
        ''' <summary>
        ''' The pRobo members follow every pIncendio member in the message, because "R" sorts after
        ''' "I".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pRoboAlarmaCentralField As Byte
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pRoboAlarmaLocalField As Byte
        
        ''' <summary>
        ''' pRoboCircuitoTV sorts between pRoboAlarmaLocal and pRoboGuardia24horas, because "C"
        ''' falls between "A" and "G".
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pRoboCircuitoTVField As Byte
        
        ''' <summary>
        ''' Digits and case in the name are part of the element the service matches on. Changing
        ''' "horas" to "Horas" would produce a different element name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pRoboGuardia24horasField As Byte
        
        ''' <summary>
        ''' Last of the pRobo members in order. Only pValorInmueble is written after it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pRoboVideoporteroField As Byte
        
        ''' <summary>
        ''' Decimal keeps its scale. A never-set value is 0D and is sent as 0, the same as an
        ''' explicit zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pValorInmuebleField As Decimal
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns Nothing until a deserialization assigns it. A caller that sets it to
                ' Nothing drops any unknown elements from the next send.
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pIncendioAlarmaCentral() As Byte
            Get
                ' Returns the raw Byte as the caller or the deserialized message left it. Nothing
                ' maps the number to a meaning.
                Return Me.pIncendioAlarmaCentralField
            End Get
            Set
                ' Equals on Byte is a plain value comparison. Setting 1 over 1 raises nothing, and
                ' setting 0 over 0 raises nothing even on a fresh object.
                If (Me.pIncendioAlarmaCentralField.Equals(value) <> true) Then
                    Me.pIncendioAlarmaCentralField = value
                    Me.RaisePropertyChanged("pIncendioAlarmaCentral")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pIncendioAlarmaLocal() As Byte
            Get
                Return Me.pIncendioAlarmaLocalField
            End Get
            Set
                ' CByte(2) over 0 raises once, and CByte(2) again raises nothing. CByte(300)
                ' throws in the caller's conversion, and the field keeps 2.
                If (Me.pIncendioAlarmaLocalField.Equals(value) <> true) Then
                    Me.pIncendioAlarmaLocalField = value
                    Me.RaisePropertyChanged("pIncendioAlarmaLocal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pIncendioDetectoresHumo() As Byte
            Get
                Return Me.pIncendioDetectoresHumoField
            End Get
            Set
                If (Me.pIncendioDetectoresHumoField.Equals(value) <> true) Then
                    Me.pIncendioDetectoresHumoField = value
                    Me.RaisePropertyChanged("pIncendioDetectoresHumo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pIncendioExtinguidores() As Byte
            Get
                Return Me.pIncendioExtinguidoresField
            End Get
            Set
                ' No relation between the fire members is enforced. pIncendioExtinguidores can be
                ' set without pIncendioDetectoresHumo.
                If (Me.pIncendioExtinguidoresField.Equals(value) <> true) Then
                    Me.pIncendioExtinguidoresField = value
                    Me.RaisePropertyChanged("pIncendioExtinguidores")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pRoboAlarmaCentral() As Byte
            Get
                Return Me.pRoboAlarmaCentralField
            End Get
            Set
                ' Setting a pRobo member raises only its own name, so a client watching a group of
                ' measures must react to each name separately.
                If (Me.pRoboAlarmaCentralField.Equals(value) <> true) Then
                    Me.pRoboAlarmaCentralField = value
                    Me.RaisePropertyChanged("pRoboAlarmaCentral")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pRoboAlarmaLocal() As Byte
            Get
                Return Me.pRoboAlarmaLocalField
            End Get
            Set
                ' The local and central alarm members are independent. Both may be nonzero at
                ' once, and neither setter looks at the other.
                If (Me.pRoboAlarmaLocalField.Equals(value) <> true) Then
                    Me.pRoboAlarmaLocalField = value
                    Me.RaisePropertyChanged("pRoboAlarmaLocal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pRoboCircuitoTV() As Byte
            Get
                Return Me.pRoboCircuitoTVField
            End Get
            Set
                If (Me.pRoboCircuitoTVField.Equals(value) <> true) Then
                    Me.pRoboCircuitoTVField = value
                    Me.RaisePropertyChanged("pRoboCircuitoTV")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pRoboGuardia24horas() As Byte
            Get
                Return Me.pRoboGuardia24horasField
            End Get
            Set
                If (Me.pRoboGuardia24horasField.Equals(value) <> true) Then
                    Me.pRoboGuardia24horasField = value
                    Me.RaisePropertyChanged("pRoboGuardia24horas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pRoboVideoportero() As Byte
            Get
                Return Me.pRoboVideoporteroField
            End Get
            Set
                If (Me.pRoboVideoporteroField.Equals(value) <> true) Then
                    Me.pRoboVideoporteroField = value
                    Me.RaisePropertyChanged("pRoboVideoportero")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property pValorInmueble() As Decimal
            Get
                ' Returns the Decimal with the scale it was stored with, and that scale shows up
                ' in the serialized digits.
                Return Me.pValorInmuebleField
            End Get
            Set
                ' Decimal.Equals ignores scale. 1500000.0 and 1500000.00 count as equal, so
                ' assigning the second over the first keeps the stored 1500000.0 and raises no
                ' notification. The serialized text therefore keeps the old number of decimal
                ' places.
                If (Me.pValorInmuebleField.Equals(value) <> true) Then
                    ' There is no sign or range check, so a negative value such as -1D is stored,
                    ' raises PropertyChanged and is sent.
                    Me.pValorInmuebleField = value
                    Me.RaisePropertyChanged("pValorInmueble")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The event's delegate list references each subscriber, so a long-lived instance keeps its
        ''' handlers' owners reachable until they remove their handlers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same contract as clsDatosEmision.RaisePropertyChanged. It is Protected so derived
        ''' classes can raise notifications for their own members, using the exact property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' propertyName is passed through unchecked. By INotifyPropertyChanged convention,
            ' Nothing or an empty string tells binding clients that every property may have
            ' changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
