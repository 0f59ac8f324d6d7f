' Defines, in their own namespace, the same two file-bundle shapes found under wsCRM, plus a
' client for a second SOAP operation with the same four-argument signature. The types here are
' separate from the wsCRM ones, so a wsCRM.ObjArchivo cannot be passed to RegPoliza without
' copying its fields into a wsCRMp.ObjArchivo. CrmPolSoapClient forwards each call unchanged to
' the WCF channel and returns the service's string reply, either blocking or as a Task. Every
' property setter in both data classes stores its value and then raises PropertyChanged.
Option Strict On
Option Explicit On


Namespace wsCRMp
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ObjArchivo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A value-type field, so it is always written to the XML; 0 is sent when no id was set.
        ''' </summary>
        Private idField As Integer
        
        Private noField As String
        
        Private appField As String
        
        ''' <summary>
        ''' These ArchivoClass references stay Nothing until assigned. Empty slots are left out of
        ''' the serialized message rather than sent as empty elements.
        ''' </summary>
        Private polizaField As ArchivoClass
        
        Private reciboField As ArchivoClass
        
        Private reciboSubField As ArchivoClass
        
        Private cerIndividualField As ArchivoClass
        
        Private cerRCField As ArchivoClass
        
        Private derechosField As ArchivoClass
        
        Private otroField As ArchivoClass
        
        ''' <summary>
        ''' The Order numbers put id first and Otro last in the XML. Changing them alters the
        ''' element sequence the other side receives.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                ' Raised without comparing against the old value, so assigning the same id twice
                ' notifies twice.
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property No() As String
            Get
                Return Me.noField
            End Get
            Set
                Me.noField = value
                Me.RaisePropertyChanged("No")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property App() As String
            Get
                Return Me.appField
            End Get
            Set
                Me.appField = value
                Me.RaisePropertyChanged("App")
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the nested ArchivoClass raises "Poliza" on this object only. Edits made later
        ''' inside that ArchivoClass raise events on the ArchivoClass itself.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Poliza() As ArchivoClass
            Get
                Return Me.polizaField
            End Get
            Set
                Me.polizaField = value
                Me.RaisePropertyChanged("Poliza")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Recibo() As ArchivoClass
            Get
                Return Me.reciboField
            End Get
            Set
                Me.reciboField = value
                Me.RaisePropertyChanged("Recibo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ReciboSub() As ArchivoClass
            Get
                Return Me.reciboSubField
            End Get
            Set
                Me.reciboSubField = value
                Me.RaisePropertyChanged("ReciboSub")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CerIndividual() As ArchivoClass
            Get
                Return Me.cerIndividualField
            End Get
            Set
                Me.cerIndividualField = value
                Me.RaisePropertyChanged("CerIndividual")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CerRC() As ArchivoClass
            Get
                Return Me.cerRCField
            End Get
            Set
                Me.cerRCField = value
                Me.RaisePropertyChanged("CerRC")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property Derechos() As ArchivoClass
            Get
                Return Me.derechosField
            End Get
            Set
                Me.derechosField = value
                Me.RaisePropertyChanged("Derechos")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property Otro() As ArchivoClass
            Get
                Return Me.otroField
            End Get
            Set
                Me.otroField = value
                Me.RaisePropertyChanged("Otro")
            End Set
        End Property
        
        ''' <summary>
        ''' VB stores this event's subscribers in the hidden PropertyChangedEvent field that
        ''' RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Runs after the backing field has been written, so handlers observe the updated property
        ''' value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Taking a local copy of the handler list keeps a concurrent unsubscribe from
            ' producing a null reference between the check and the call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Nothing is raised when no handler is attached.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ArchivoClass
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The file bytes. They are not checked against _Size or _Extension here, so a mismatch
        ''' goes through unchanged.
        ''' </summary>
        Private _FileField As Byte()
        
        Private _NameField As String
        
        Private _SizeField As Integer
        
        Private _TipoField As String
        
        Private _MimeField As String
        
        Private _ExtensionField As String
        
        ''' <summary>
        ''' The bytes are written as Base64 text, four characters per three bytes. A 5-byte file
        ''' becomes 8 characters: two groups, the last ending in one = pad.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>  _
        Public Property _File() As Byte()
            Get
                Return Me._FileField
            End Get
            Set
                Me._FileField = value
                Me.RaisePropertyChanged("_File")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property _Name() As String
            Get
                Return Me._NameField
            End Get
            Set
                Me._NameField = value
                Me.RaisePropertyChanged("_Name")
            End Set
        End Property
        
        ''' <summary>
        ''' The size is an Integer set independently of _File. It can hold values up to
        ''' 2,147,483,647 and may be negative if a caller sets it so.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property _Size() As Integer
            Get
                Return Me._SizeField
            End Get
            Set
                Me._SizeField = value
                Me.RaisePropertyChanged("_Size")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property _Tipo() As String
            Get
                Return Me._TipoField
            End Get
            Set
                Me._TipoField = value
                Me.RaisePropertyChanged("_Tipo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property _Mime() As String
            Get
                Return Me._MimeField
            End Get
            Set
                Me._MimeField = value
                Me.RaisePropertyChanged("_Mime")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property _Extension() As String
            Get
                Return Me._ExtensionField
            End Get
            Set
                Me._ExtensionField = value
                Me.RaisePropertyChanged("_Extension")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same notification routine as in ObjArchivo. Because the setters never compare
        ''' values, every assignment reaches the handlers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class CrmPolSoapClient
        Inherits System.ServiceModel.ClientBase(Of wsCRMp.CrmPolSoap)
        Implements wsCRMp.CrmPolSoap
        
        ''' <summary>
        ''' Uses the endpoint configured for CrmPolSoap in application configuration. Construction
        ''' throws unless exactly one such endpoint exists.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets the caller supply the binding and endpoint address directly, bypassing
        ''' configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Passes the arguments through the ClientBase channel and waits for the string reply.
        ''' Faults and transport errors are thrown from here.
        ''' </summary>
        Public Function RegPoliza(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCRMp.ObjArchivo) As String Implements wsCRMp.CrmPolSoap.RegPoliza
            Return MyBase.Channel.RegPoliza(User, NoCotizacion, Xml, File)
        End Function
        
        ''' <summary>
        ''' Starts the same exchange and returns a Task of the reply string. Errors from the
        ''' exchange surface when the Task is awaited.
        ''' </summary>
        Public Function RegPolizaAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCRMp.ObjArchivo) As System.Threading.Tasks.Task(Of String) Implements wsCRMp.CrmPolSoap.RegPolizaAsync
            Return MyBase.Channel.RegPolizaAsync(User, NoCotizacion, Xml, File)
        End Function
    End Class
End Namespace
