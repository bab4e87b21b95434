' Defines the client for the AutosCatSoap contract and the CveAmisVO record that one of its
' operations returns. The client forwards each call unchanged to the WCF channel inherited from
' ClientBase, sending User and Pass alongside one identifier per lookup: TipoID, MarcaID or
' ModeloID, ModeloID with AñoID, or VersionID. Every operation returns a String except CveAmis,
' which returns an array of CveAmisVO built from the reply. Each operation also has an Async form
' returning a Task of the same result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsAutosCat
    
    ''' <summary>
    ''' Carries two strings, ID and Cve, written as XML elements in that order inside the namespace
    ''' set on XmlType; both the order and the namespace must match the service schema for replies
    ''' to fill these fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class CveAmisVO
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idField As String
        
        Private cveField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                ' Each assignment raises PropertyChanged, even when the new value equals the old
                ' one.
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Cve() As String
            Get
                Return Me.cveField
            End Get
            Set
                Me.cveField = value
                Me.RaisePropertyChanged("Cve")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners receive the property name string passed to RaisePropertyChanged, so a renamed
        ''' property needs its literal updated as well.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no check for Nothing is
            ' required.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' As in the other clients, each method is bound to its contract member by its Implements
    ''' clause and simply forwards to Channel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class AutosCatSoapClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.wsAutosCat.AutosCatSoap)
        Implements garnerex.EL.wsAutosCat.AutosCatSoap
        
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
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Returns the service's String reply untouched; callers decode it.
        ''' </summary>
        Public Function Marca(ByVal User As String, ByVal Pass As String, ByVal TipoID As Long) As String Implements garnerex.EL.wsAutosCat.AutosCatSoap.Marca
            Return MyBase.Channel.Marca(User, Pass, TipoID)
        End Function
        
        Public Function MarcaAsync(ByVal User As String, ByVal Pass As String, ByVal TipoID As Long) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutosCat.AutosCatSoap.MarcaAsync
            Return MyBase.Channel.MarcaAsync(User, Pass, TipoID)
        End Function
        
        Public Function Modelo(ByVal User As String, ByVal Pass As String, ByVal MarcaID As Long) As String Implements garnerex.EL.wsAutosCat.AutosCatSoap.Modelo
            Return MyBase.Channel.Modelo(User, Pass, MarcaID)
        End Function
        
        Public Function ModeloAsync(ByVal User As String, ByVal Pass As String, ByVal MarcaID As Long) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutosCat.AutosCatSoap.ModeloAsync
            Return MyBase.Channel.ModeloAsync(User, Pass, MarcaID)
        End Function
        
        ''' <summary>
        ''' Año uses the letter ñ, which Visual Basic allows in identifiers. The Implements clause
        ''' is what binds it to AutosCatSoap.Año.
        ''' </summary>
        Public Function Año(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long) As String Implements garnerex.EL.wsAutosCat.AutosCatSoap.Año
            Return MyBase.Channel.Año(User, Pass, ModeloID)
        End Function
        
        Public Function AñoAsync(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutosCat.AutosCatSoap.AñoAsync
            Return MyBase.Channel.AñoAsync(User, Pass, ModeloID)
        End Function
        
        ''' <summary>
        ''' Version is the only lookup here that takes two keys: ModeloID as Long and AñoID as
        ''' Integer.
        ''' </summary>
        Public Function Version(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long, ByVal AñoID As Integer) As String Implements garnerex.EL.wsAutosCat.AutosCatSoap.Version
            Return MyBase.Channel.Version(User, Pass, ModeloID, AñoID)
        End Function
        
        Public Function VersionAsync(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long, ByVal AñoID As Integer) As System.Threading.Tasks.Task(Of String) Implements garnerex.EL.wsAutosCat.AutosCatSoap.VersionAsync
            Return MyBase.Channel.VersionAsync(User, Pass, ModeloID, AñoID)
        End Function
        
        ''' <summary>
        ''' Returns the array produced by the channel directly, each element a CveAmisVO filled from
        ''' the reply.
        ''' </summary>
        Public Function CveAmis(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long) As wsAutosCat.CveAmisVO() Implements garnerex.EL.wsAutosCat.AutosCatSoap.CveAmis
            Return MyBase.Channel.CveAmis(User, Pass, VersionID)
        End Function
        
        Public Function CveAmisAsync(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long) As System.Threading.Tasks.Task(Of wsAutosCat.CveAmisVO()) Implements garnerex.EL.wsAutosCat.AutosCatSoap.CveAmisAsync
            Return MyBase.Channel.CveAmisAsync(User, Pass, VersionID)
        End Function
    End Class
End Namespace
