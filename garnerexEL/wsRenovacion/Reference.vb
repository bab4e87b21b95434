' Holds the XML-serialized payload types and the client proxy for a SOAP service with two
' operations. RegCotizacion sends text fields, a Decimal, a Date and an array of ArchivoVO and
' returns a string. GetPolizas takes two integers and returns an array of RenovacionVO. ArchivoVO
' keeps a file's bytes and metadata in one flat object, while RenovacionVO carries one record with
' an id, several strings and a 64-bit VersionID. Both raise PropertyChanged from every setter, and
' RenovacionSoapClient forwards each call to its ClientBase channel in blocking and Task forms.
Option Strict On
Option Explicit On


Namespace wsRenovacion
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ArchivoVO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value type, so it is always serialized; an unset id is sent as 0.
        ''' </summary>
        Private idField As Integer
        
        Private noField As String
        
        ''' <summary>
        ''' File bytes held by reference, because the setter stores the caller's array as is.
        ''' </summary>
        Private fileField() As Byte
        
        Private nameField As String
        
        ''' <summary>
        ''' Not tied to fileField. Nothing here derives it from the array, so for a 1024-byte file
        ''' the caller must set Size to 1024.
        ''' </summary>
        Private sizeField As Integer
        
        Private tipoField As String
        
        Private mimeField As String
        
        Private extensionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As Integer
            Get
                ' Order 0 to 7 sets the element sequence in the XML and must stay on every member;
                ' changing a number reorders the message the service parses.
                Return Me.idField
            End Get
            Set
                ' Raises PropertyChanged on every assignment, even if the value is unchanged.
                Me.idField = value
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
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=2)>  _
        Public Property File() As Byte()
            Get
                ' Serialized as base64 text because of DataType base64Binary, so 300 bytes become
                ' 400 characters.
                Return Me.fileField
            End Get
            Set
                ' Changes to bytes inside the array after this call raise no notification; only
                ' assigning a new array does.
                Me.fileField = value
                Me.RaisePropertyChanged("File")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                ' The string must match the property name for listeners that filter by name.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Size() As Integer
            Get
                Return Me.sizeField
            End Get
            Set
                ' Accepts any Integer, with no check against the array length and none for
                ' negative values.
                Me.sizeField = value
                Me.RaisePropertyChanged("Size")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Tipo() As String
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
                Me.RaisePropertyChanged("Tipo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Mime() As String
            Get
                Return Me.mimeField
            End Get
            Set
                Me.mimeField = value
                Me.RaisePropertyChanged("Mime")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Extension() As String
            Get
                Return Me.extensionField
            End Get
            Set
                Me.extensionField = value
                Me.RaisePropertyChanged("Extension")
            End Set
        End Property
        
        ''' <summary>
        ''' Every setter above raises this event, and Visual Basic backs it with a hidden
        ''' PropertyChangedEvent field.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy keeps a concurrent unsubscribe from turning the delegate into Nothing
            ' between the test and the call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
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
    Public Class RenovacionVO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idField As Integer
        
        Private noField As String
        
        Private noPolizaField As String
        
        Private aseguradoraField As String
        
        Private tipoPlanField As String
        
        Private tipoPagoField As String
        
        Private cPField As String
        
        ''' <summary>
        ''' Long, so it holds numbers beyond Integer's 2147483647 limit.
        ''' </summary>
        Private versionIDField As Long
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As Integer
            Get
                ' Integer and Long members are always written, so a default RenovacionVO still
                ' carries id 0 and VersionID 0.
                Return Me.idField
            End Get
            Set
                Me.idField = value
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
        Public Property NoPoliza() As String
            Get
                Return Me.noPolizaField
            End Get
            Set
                ' Stores the reference and notifies; both an empty string and Nothing are
                ' accepted.
                Me.noPolizaField = value
                Me.RaisePropertyChanged("NoPoliza")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Aseguradora() As String
            Get
                Return Me.aseguradoraField
            End Get
            Set
                Me.aseguradoraField = value
                Me.RaisePropertyChanged("Aseguradora")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TipoPlan() As String
            Get
                Return Me.tipoPlanField
            End Get
            Set
                Me.tipoPlanField = value
                Me.RaisePropertyChanged("TipoPlan")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property TipoPago() As String
            Get
                Return Me.tipoPagoField
            End Get
            Set
                Me.tipoPagoField = value
                Me.RaisePropertyChanged("TipoPago")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CP() As String
            Get
                Return Me.cPField
            End Get
            Set
                Me.cPField = value
                Me.RaisePropertyChanged("CP")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property VersionID() As Long
            Get
                Return Me.versionIDField
            End Get
            Set
                ' No range check, so any Long, including a negative one, is stored and reported.
                Me.versionIDField = value
                Me.RaisePropertyChanged("VersionID")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same copy-test-invoke sequence as in ArchivoVO, so no handler runs when none is
            ' attached.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class RenovacionSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.wsRenovacion.RenovacionSoap)
        Implements garnerex.EL.wsRenovacion.RenovacionSoap
        
        ''' <summary>
        ''' Reads the binding and address from the configured client endpoint for RenovacionSoap.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Configures the client from code only, so the binding given must match what the
            ' service expects.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function RegCotizacion(ByVal Titulo As String, ByVal Descripcion As String, ByVal Correo As String, ByVal Telefono As String, ByVal Superficie As String, ByVal Direccion As String, ByVal Precio As Decimal, ByVal Disponibilidad As Date, ByVal Recamaras As String, ByVal Banos As String, ByVal TipoPrecio As String, ByVal Garage As String, ByVal Tipo As String, ByVal Arrendadora As String, ByVal Moneda As String, ByVal Archivo() As ArchivoVO) As String Implements garnerex.EL.wsRenovacion.RenovacionSoap.RegCotizacion
            ' The sixteen arguments go to the channel in the contract's order. Precio as Decimal
            ' keeps decimal digits exact, so 1234.50 is not rounded through binary floating point.
            ' The Kind of Disponibilidad decides whether a time-zone offset is written. Archivo is
            ' passed through as given, so its element count and order are what the service
            ' receives.
            Return MyBase.Channel.RegCotizacion(Titulo, Descripcion, Correo, Telefono, Superficie, Direccion, Precio, Disponibilidad, Recamaras, Banos, TipoPrecio, Garage, Tipo, Arrendadora, Moneda, Archivo)
        End Function
        
        Public Function RegCotizacionAsync(ByVal Titulo As String, ByVal Descripcion As String, ByVal Correo As String, ByVal Telefono As String, ByVal Superficie As String, ByVal Direccion As String, ByVal Precio As Decimal, ByVal Disponibilidad As Date, ByVal Recamaras As String, ByVal Banos As String, ByVal TipoPrecio As String, ByVal Garage As String, ByVal Tipo As String, ByVal Arrendadora As String, ByVal Moneda As String, ByVal Archivo() As ArchivoVO) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsRenovacion.RenovacionSoap.RegCotizacionAsync
            ' Task form of the same call; the returned task is not awaited here.
            Return MyBase.Channel.RegCotizacionAsync(Titulo, Descripcion, Correo, Telefono, Superficie, Direccion, Precio, Disponibilidad, Recamaras, Banos, TipoPrecio, Garage, Tipo, Arrendadora, Moneda, Archivo)
        End Function
        
        Public Function GetPolizas(ByVal Ano As Integer, ByVal Mes As Integer) As RenovacionVO() Implements garnerex.EL.wsRenovacion.RenovacionSoap.GetPolizas
            ' Ano and Mes pass through unchecked, so a value such as Mes 13 or 0 reaches the
            ' service unchanged. The RenovacionVO array is whatever the service returns.
            Return MyBase.Channel.GetPolizas(Ano, Mes)
        End Function
        
        Public Function GetPolizasAsync(ByVal Ano As Integer, ByVal Mes As Integer) As System.Threading.Tasks.Task(Of RenovacionVO()) Implements garnerex.EL.wsRenovacion.RenovacionSoap.GetPolizasAsync
            ' Returns the channel's Task of the array, and exceptions surface when it is awaited.
            Return MyBase.Channel.GetPolizasAsync(Ano, Mes)
        End Function
    End Class
End Namespace
