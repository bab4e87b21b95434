' Defines the XML-serialized payload types and the client proxy for a SOAP operation that
' registers a record with one bundle of attached files. ArchivoClass carries a single file as raw
' bytes plus its name, size, type, MIME and extension. ObjArchivo wraps an id, a number, an app
' string and seven ArchivoClass slots. CrmPolSoapClient.RegPoliza sends a user, a number, an XML
' string and one ObjArchivo through the ClientBase channel and returns the service's string reply.
' Every property setter on both payload types stores the value and then raises PropertyChanged, so
' listeners see each assignment.
Option Strict On
Option Explicit On


Namespace wsCrmPol
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ObjArchivo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Plain Integer, so it is always written to the XML; an unset id goes out as 0.
        ''' </summary>
        Private idField As Integer
        
        Private noField As String
        
        Private appField As String
        
        ''' <summary>
        ''' Each of the seven ArchivoClass fields from here on holds one optional document. By
        ''' default, a field left as Nothing is omitted from the serialized element rather than sent
        ''' empty.
        ''' </summary>
        Private polizaField As ArchivoClass
        
        Private reciboField As ArchivoClass
        
        Private reciboSubField As ArchivoClass
        
        Private cerIndividualField As ArchivoClass
        
        Private cerRCField As ArchivoClass
        
        Private derechosField As ArchivoClass
        
        Private otroField As ArchivoClass
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As Integer
            Get
                ' The Order values 0 to 9 fix the element sequence in the XML. Once any member
                ' uses Order, the serializer requires it on all of them, so a new property needs
                ' the next free number, and reordering changes the message the service receives.
                Return Me.idField
            End Get
            Set
                ' There is no equality check, so assigning the same value again still raises
                ' PropertyChanged.
                Me.idField = value
                ' The name is a literal string, so renaming the property without changing it sends
                ' listeners a name that matches nothing.
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Poliza() As ArchivoClass
            Get
                ' Returns the stored reference itself. Edits made through the returned
                ' ArchivoClass raise PropertyChanged on that ArchivoClass, not on this object.
                Return Me.polizaField
            End Get
            Set
                ' Replacing the whole ArchivoClass is the only change to Poliza that this class
                ' reports.
                Me.polizaField = value
                Me.RaisePropertyChanged("Poliza")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        ''' Listeners attach here. Visual Basic generates the backing delegate field
        ''' PropertyChangedEvent that RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reading the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot leave a Nothing to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no listeners attached, the delegate is Nothing and the raise is skipped.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ArchivoClass
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The setter stores the array reference itself, so later writes to the caller's array
        ''' change what gets sent.
        ''' </summary>
        Private _FileField() As Byte
        
        Private _NameField As String
        
        ''' <summary>
        ''' Set independently of _FileField. No code here keeps it equal to the array length, so the
        ''' caller must set both, e.g. 2048 for a 2048-byte array.
        ''' </summary>
        Private _SizeField As Integer
        
        Private _TipoField As String
        
        Private _MimeField As String
        
        Private _ExtensionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>  _
        Public Property _File() As Byte()
            Get
                Return Me._FileField
            End Get
            Set
                ' Raises PropertyChanged only when the array reference changes; editing bytes
                ' inside the array raises nothing.
                Me._FileField = value
                Me.RaisePropertyChanged("_File")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property _Size() As Integer
            Get
                Return Me._SizeField
            End Get
            Set
                ' Any Integer is accepted, including zero or negative values.
                Me._SizeField = value
                Me.RaisePropertyChanged("_Size")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        ''' Follows the same pattern as ObjArchivo's: copy the delegate, test for Nothing, then
        ''' invoke it with this object as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CrmPolSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.wsCrmPol.CrmPolSoap)
        Implements garnerex.EL.wsCrmPol.CrmPolSoap
        
        ''' <summary>
        ''' Uses the configured client endpoint for the CrmPolSoap contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Keeps the named endpoint's binding but overrides its address with the given string.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Builds the client entirely from code, with no configuration lookup.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function RegPoliza(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCrmPol.ObjArchivo) As String Implements garnerex.EL.wsCrmPol.CrmPolSoap.RegPoliza
            ' The File argument is serialized with all its ArchivoClass slots in their element
            ' order. The reply string is returned as the service sent it, and a fault surfaces as
            ' an exception.
            Return MyBase.Channel.RegPoliza(User, NoCotizacion, Xml, File)
        End Function
        
        Public Function RegPolizaAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As wsCrmPol.ObjArchivo) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsCrmPol.CrmPolSoap.RegPolizaAsync
            ' Returns the channel's task without awaiting it, so errors appear when the caller
            ' awaits.
            Return MyBase.Channel.RegPolizaAsync(User, NoCotizacion, Xml, File)
        End Function
    End Class
End Namespace
