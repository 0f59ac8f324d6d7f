' Sends a user string, a number string, an XML string and a bundle of files to a remote SOAP
' operation and returns the service's string reply. CrmOTSoapClient has a blocking method and a
' Task-based method, and both pass their four arguments unchanged to the channel that ClientBase
' supplies. ObjArchivo carries an integer id, two strings and seven ArchivoClass slots. Each
' ArchivoClass wraps one file's bytes with a size and descriptive strings. Both data classes raise
' PropertyChanged on every property assignment, using the same handler-snapshot routine.
Option Strict On
Option Explicit On


Namespace wsCRM
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ObjArchivo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stored as a plain Integer, so an instance whose id was never assigned is serialized as
        ''' 0.
        ''' </summary>
        Private idField As Integer
        
        Private noField As String
        
        Private appField As String
        
        ''' <summary>
        ''' Each of the seven ArchivoClass slots starts as Nothing. XmlSerializer leaves out an
        ''' element whose reference value is Nothing, so only the slots that were filled appear in
        ''' the XML that is sent.
        ''' </summary>
        Private polizaField As ArchivoClass
        
        Private reciboField As ArchivoClass
        
        Private reciboSubField As ArchivoClass
        
        Private cerIndividualField As ArchivoClass
        
        Private cerRCField As ArchivoClass
        
        Private derechosField As ArchivoClass
        
        Private otroField As ArchivoClass
        
        ''' <summary>
        ''' The Order values 0 through 9 fix the sequence of child elements in the serialized XML.
        ''' Renumbering or reordering these attributes changes the message format.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                ' The event is raised on every assignment, even when the new value equals the old
                ' one. Setters that compare values first would skip that case.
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
        ''' Assigning a new ArchivoClass replaces only the reference. Listeners here hear "Poliza"
        ''' but are not subscribed to changes inside the nested object, which raises its own events.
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
        ''' As a VB event, its handlers are kept in the hidden PropertyChangedEvent field that
        ''' RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter calls this after writing its field, so a handler that reads the property
        ''' back already sees the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the test and the call cannot cause a null reference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing, and nothing is raised.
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
        ''' Holds the file content. Nothing in this class keeps it in step with _Size, _Name or
        ''' _Extension, so callers must set those consistently.
        ''' </summary>
        Private _FileField As Byte()
        
        Private _NameField As String
        
        Private _SizeField As Integer
        
        Private _TipoField As String
        
        Private _MimeField As String
        
        Private _ExtensionField As String
        
        ''' <summary>
        ''' With base64Binary, the bytes are written as Base64 text, and every 3 bytes become 4
        ''' characters. For example, a 10-byte file becomes 16 characters: four groups, with the
        ''' last group padded with ==. A Nothing array is omitted.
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
        ''' As an Integer, this caps a stated size at 2,147,483,647. It is not computed from _File
        ''' anywhere here.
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
        ''' Uses the same snapshot-then-invoke routine as ObjArchivo. Setters here also raise on
        ''' every assignment, including when the same value is assigned again.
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
    Partial Public Class CrmOTSoapClient
        Inherits System.ServiceModel.ClientBase(Of wsCRM.CrmOTSoap)
        Implements wsCRM.CrmOTSoap
        
        ''' <summary>
        ''' ClientBase's parameterless constructor reads the binding and address for this contract
        ''' from application configuration. It fails unless exactly one matching endpoint is
        ''' configured.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The caller supplies the binding and address instead of configuration, so the endpoint
        ''' can be chosen at run time.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Sends the four arguments through the ClientBase channel and blocks until the reply
        ''' string arrives. Communication failures and SOAP faults surface as exceptions from this
        ''' call.
        ''' </summary>
        Public Function RegCotizacion(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCRM.ObjArchivo) As String Implements wsCRM.CrmOTSoap.RegCotizacion
            Return MyBase.Channel.RegCotizacion(User, NoCotizacion, Xml, File)
        End Function
        
        ''' <summary>
        ''' Returns a Task whose result is the same reply string. Failures from the exchange appear
        ''' when the Task is awaited.
        ''' </summary>
        Public Function RegCotizacionAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCRM.ObjArchivo) As System.Threading.Tasks.Task(Of String) Implements wsCRM.CrmOTSoap.RegCotizacionAsync
            Return MyBase.Channel.RegCotizacionAsync(User, NoCotizacion, Xml, File)
        End Function
    End Class
End Namespace
