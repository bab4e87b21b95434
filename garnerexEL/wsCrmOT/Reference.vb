' Declares the two XML-serializable records in the wsCrmOT namespace. ObjArchivo carries id, No
' and App plus seven ArchivoClass slots; ArchivoClass holds one file's bytes with its name, size,
' tipo, MIME type and extension. Every property is a field behind a setter that raises
' PropertyChanged, so listeners see each assignment. The XmlElement Order values fix the element
' sequence for XmlSerializer, and the namespace on XmlType places both types in one XML namespace.
' Both must keep matching the service's schema.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsCrmOT
    
    ''' <summary>
    ''' Each ArchivoClass slot stands on its own and may be left Nothing. Nothing in this class ties
    ''' the slots to one another or to id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class ObjArchivo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Because id is an Integer it cannot be Nothing: an instance whose id was never set
        ''' carries 0, and XmlSerializer writes that 0 since the class has no matching Specified
        ''' member.
        ''' </summary>
        Private idField As Integer
        
        Private noField As String
        
        Private appField As String
        
        Private polizaField As ArchivoClass
        
        Private reciboField As ArchivoClass
        
        Private reciboSubField As ArchivoClass
        
        Private cerIndividualField As ArchivoClass
        
        Private cerRCField As ArchivoClass
        
        Private derechosField As ArchivoClass
        
        Private otroField As ArchivoClass
        
        ''' <summary>
        ''' Orders 0 to 9 across the ten properties define the element sequence, so a new property
        ''' needs an Order value that places it where the schema expects it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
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
        ''' Poliza and the six slots after it share the ArchivoClass type, so each is written as a
        ''' nested element holding its own file bytes and metadata.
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
        ''' Raised by every setter in this class with the property's name, including for the
        ''' ArchivoClass slots, where only replacing the whole object notifies; changes inside an
        ''' ArchivoClass raise its own event instead.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Nothing ties _Size, _Mime, _Tipo or _Extension to _File. Whoever fills the object keeps them
    ''' consistent, for example by setting _Size to 2048 for a 2048-byte _File.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class ArchivoClass
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private _FileField As Byte()
        
        Private _NameField As String
        
        Private _SizeField As Integer
        
        Private _TipoField As String
        
        Private _MimeField As String
        
        Private _ExtensionField As String
        
        ''' <summary>
        ''' DataType base64Binary makes XmlSerializer write the bytes as base64 text, four
        ''' characters for every three bytes. A 3,000-byte file therefore becomes 4,000 characters,
        ''' about one third larger in the message.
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
        
        ''' <summary>
        ''' The leading underscores in these property names are part of the XML element names, so
        ''' renaming a property changes what is sent and received.
        ''' </summary>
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
        ''' Being an Integer, _Size cannot record a length above 2,147,483,647 bytes.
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
        ''' Same pattern as ObjArchivo: RaiseEvent with no handlers attached is a no-op, so setters
        ''' can call this unconditionally.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
