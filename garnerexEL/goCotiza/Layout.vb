Option Strict On
Option Explicit On

Namespace goCotiza
    
    ''' <summary>
    ''' Base of every layout type of the service (namespace http://layout.ws.gnp.com.mx): it carries
    ''' no elements of its own and raises PropertyChanged for the generated property setters.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public MustInherit Class AbstractLayout
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Can only be raised through RaisePropertyChanged, because Visual Basic allows RaiseEvent
        ''' only inside the class that declares the event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Derived classes call this with the property name. The sender is always the object
        ''' itself, and when no handler is attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds nothing to AbstractLayout. RequestCotizacionAutos derives from it, which separates
    ''' input types from output types in the hierarchy.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public MustInherit Class AbstractInput
        Inherits AbstractLayout
    End Class
    
    ''' <summary>
    ''' Output counterpart of AbstractInput. ResponseCotizacionAutos derives from it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public MustInherit Class AbstractOutput
        Inherits AbstractLayout
    End Class
    
    ''' <summary>
    ''' Envelope for a quote result, with the error text first and the ResponseCotizacionAutos
    ''' second. It inherits from no class here, so it has no PropertyChanged event.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ResponseCotizacionAutosWrapper
        
        ''' <summary>
        ''' With IsNullable True, a Nothing value is written as an empty element marked xsi:nil
        ''' instead of being left out. Unqualified form writes the element without the type's
        ''' namespace. Every element in this namespace uses the same two settings.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property [error] As String
        
        ''' <summary>
        ''' XmlSerializer requires Order on every serialized member of a type once one member has
        ''' it. The values set the sequence in which elements are written and expected when read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property response As ResponseCotizacionAutos
    End Class
    
    ''' <summary>
    ''' The quote request carried by cotizarPolizaRequest. Its elements go out in Order 0 to 10:
    ''' eight strings, then the nested vehiculo, the paquetes list and conductor.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class RequestCotizacionAutos
        Inherits AbstractInput
        
        ''' <summary>
        ''' The validity dates are plain strings, so the serializer writes them exactly as set, with
        ''' no date formatting or checking.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property fechaInicioVigencia As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property fechaFinVigencia As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property usuario As String
        
        ''' <summary>
        ''' usuario and password are ordinary text elements inside the request body.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property password As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property intermediario As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property numeroCaratula As String
        
        ''' <summary>
        ''' formaPago and codigoCEC are text, so any code value passes through unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property formaPago As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7)>  _
        Public Property codigoCEC As String
        
        ''' <summary>
        ''' Serialized from the Vehiculo type. Nothing gives a nil vehiculo element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
        Public Property vehiculo As Vehiculo
        
        ''' <summary>
        ''' XmlArray writes a paquetes wrapper element with one child per item, each named after the
        ''' item type, PaqueteIn. A Nothing array gives a nil wrapper, while an empty array gives an
        ''' empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property paquetes As PaqueteIn()
        
        ''' <summary>
        ''' The last element of the request, written after the package list.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=10)>  _
        Public Property conductor As Conductor
    End Class
    
    ''' <summary>
    ''' Vehicle data nested in the request. It has twenty elements in Order 0 to 19, all strings
    ''' except the two Nullable(Of Double) amounts, valorFactura and valorConvenidoVehiculo.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Vehiculo
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property tipoVehiculo As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property usoVehiculo As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property estadoCirculacion As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property armadora As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property carroceria As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property versionVehiculo As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property claveMarca As String
        
        ''' <summary>
        ''' modelo is text, not a number, so leading zeros and non-digit characters pass through
        ''' unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7)>  _
        Public Property modelo As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
        Public Property tipoCarga As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property registroFederal As String
        
        ''' <summary>
        ''' numeroSerie, numeroMotor and placas are strings, so their exact characters are kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=10)>  _
        Public Property numeroSerie As String
        
        ''' <summary>
        ''' Nullable(Of Double) lets the amount be unset. An unset value is written as a nil
        ''' element, not as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=11)>  _
        Public Property valorFactura As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=12)>  _
        Public Property numeroMotor As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=13)>  _
        Public Property placas As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=14)>  _
        Public Property descripcionVehiculo As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=15)>  _
        Public Property capacidad As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=16)>  _
        Public Property indicadorAltoRiesgo As String
        
        ''' <summary>
        ''' valorReferencia is text, while valorConvenidoVehiculo below is numeric, so the
        ''' serializer treats the two differently.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=17)>  _
        Public Property valorReferencia As String
        
        ''' <summary>
        ''' Same nil handling as valorFactura.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=18)>  _
        Public Property valorConvenidoVehiculo As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=19)>  _
        Public Property tipoValorVehiculo As String
    End Class
    
    ''' <summary>
    ''' One item of the request's paquetes list, holding a single clavePaquete element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class PaqueteIn
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property clavePaquete As String
    End Class
    
    ''' <summary>
    ''' Declares no elements, so an instance serializes as an empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class CoberturaIn
        Inherits AbstractLayout
    End Class
    
    ''' <summary>
    ''' Driver data, the last part of the request. It has nine strings, then the Nullable(Of Double)
    ''' descuentoSiniestralidad at Order 9.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Conductor
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property nombre As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property apaterno As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property amaterno As String
        
        ''' <summary>
        ''' The birth date is a string, written as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property fechaNacimiento As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property numeroIdentificacion As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property tipoDocumento As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property codigoCliente As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7)>  _
        Public Property edoCivil As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
        Public Property sexo As String
        
        ''' <summary>
        ''' The only numeric element of Conductor. Nothing becomes a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property descuentoSiniestralidad As System.Nullable(Of Double)
    End Class
    
    ''' <summary>
    ''' Contracting party with 23 elements in Order 0 to 22. Twenty strings come first, followed by
    ''' the nested RepresentanteLegal, Domicilio and Banco objects.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Contratante
        Inherits AbstractLayout
        
        ''' <summary>
        ''' nombre, apaterno and amaterno have the same element names as in Conductor, but the two
        ''' types are separate and share only AbstractLayout as a base.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property nombre As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property apaterno As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property amaterno As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property rfc As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property curp As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property tipoPersona As String
        
        ''' <summary>
        ''' fechaNacimiento and fechaConstitucion are both strings, and the serializer applies no
        ''' date handling to either.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property fechaNacimiento As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7)>  _
        Public Property fechaConstitucion As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
        Public Property tipoDocumento As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property numeroIdentificacion As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=10)>  _
        Public Property codigoCliente As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=11)>  _
        Public Property edoCivil As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=12)>  _
        Public Property sexo As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=13)>  _
        Public Property paisResidencia As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=14)>  _
        Public Property nacionalidad As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=15)>  _
        Public Property giro As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=16)>  _
        Public Property ocupacion As String
        
        ''' <summary>
        ''' email and emailOpcional are two independent text elements, and the class does not check
        ''' either one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=17)>  _
        Public Property email As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=18)>  _
        Public Property emailOpcional As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=19)>  _
        Public Property razonSocial As String
        
        ''' <summary>
        ''' The three nested objects follow every text element. Each is written as its own element,
        ''' or as nil when it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=20)>  _
        Public Property representanteLegal As RepresentanteLegal
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=21)>  _
        Public Property domicilio As Domicilio
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=22)>  _
        Public Property banco As Banco
    End Class
    
    ''' <summary>
    ''' Holds only nombre and is the type of Contratante.representanteLegal.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class RepresentanteLegal
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property nombre As String
    End Class
    
    ''' <summary>
    ''' Address nested in Contratante. It has six strings, then the nested CodigoPostal at Order 6
    ''' and the telefonos list at Order 7.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Domicilio
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property numero As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property numeroInterior As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property ubicacion As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property tipoUbicacion As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property paisResidencia As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property correoElectronico As String
        
        ''' <summary>
        ''' A nested object rather than a string, so cp, estado and colonia appear as child elements
        ''' of codigoPostal.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property codigoPostal As CodigoPostal
        
        ''' <summary>
        ''' Same array form as RequestCotizacionAutos.paquetes: a telefonos wrapper whose children
        ''' are named Telefono.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property telefonos As Telefono()
    End Class
    
    ''' <summary>
    ''' Three string elements grouped under Domicilio.codigoPostal. Because cp is text, its leading
    ''' zeros are kept.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class CodigoPostal
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property cp As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property estado As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property colonia As String
    End Class
    
    ''' <summary>
    ''' One phone entry of Domicilio.telefonos, with five string elements in Order 0 to 4.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Telefono
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property numero As String
        
        ''' <summary>
        ''' claveLada and claveCelular are text, so prefixes keep their leading zeros.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property claveLada As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property claveCelular As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property extensionPIN As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property pais As String
    End Class
    
    ''' <summary>
    ''' Payment data nested in Contratante, made of eight string elements. numTarjeta, the date
    ''' parts and the codes are all text, so the serializer applies no numeric or date handling.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Banco
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property bancoEntidad As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property numTarjeta As String
        
        ''' <summary>
        ''' fechaVencimiento, mes and anio are set and written independently, and nothing in the
        ''' class derives one from the others.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property fechaVencimiento As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property mes As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property anio As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property codigoSegTarjeta As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property moneda As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7)>  _
        Public Property titular1 As String
    End Class
    
    ''' <summary>
    ''' Declares no elements of its own and serializes as an empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ElementoAdicional
        Inherits AbstractLayout
    End Class
    
    ''' <summary>
    ''' The quote result found in ResponseCotizacionAutosWrapper.response: a poliza object at Order
    ''' 0 and a paquetes list at Order 1.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ResponseCotizacionAutos
        Inherits AbstractOutput
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property poliza As Poliza
        
        ''' <summary>
        ''' A paquetes wrapper whose children are named after the item type Paquete. The request
        ''' uses PaqueteIn under the same wrapper name, so the two lists hold different types.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property paquetes As Paquete()
    End Class
    
    ''' <summary>
    ''' Holds a single numero string and is reached through ResponseCotizacionAutos.poliza.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Poliza
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property numero As String
    End Class
    
    ''' <summary>
    ''' Holds a single nested element, resultadoTotal, of type ConjuntoRecibos.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ResultadoFormaPago
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property resultadoTotal As ConjuntoRecibos
    End Class
    
    ''' <summary>
    ''' Three Nullable(Of Double) amounts, then a nested CotizacionTarifa at Order 3. Unset amounts
    ''' serialize as nil elements, not as 0.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ConjuntoRecibos
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property importePrimerRecibo As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property importeSucesivos As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property importeAcumuladoRecibos As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property cotizacion As CotizacionTarifa
    End Class
    
    ''' <summary>
    ''' Four Nullable(Of Double) amounts in a fixed order. The class computes nothing from them, so
    ''' any total has to be worked out by the caller.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class CotizacionTarifa
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property primaNeta As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property recargos As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property derechosPol As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property iva As System.Nullable(Of Double)
    End Class
    
    ''' <summary>
    ''' Four Nullable(Of Double) amounts, like CotizacionTarifa, but a separate type with its own
    ''' element names; only iva appears in both.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ResultadoCobertura
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property primaTotal As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property iva As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property gastos As System.Nullable(Of Double)
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property recargoPagoFracc As System.Nullable(Of Double)
    End Class
    
    ''' <summary>
    ''' A name/value pair of strings. valor stays text even when it holds a number.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class ElementoCobertura
        Inherits AbstractLayout
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property elemento As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property valor As String
    End Class
    
    ''' <summary>
    ''' Declares no elements and serializes as an empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Cobertura
        Inherits AbstractLayout
    End Class
    
    ''' <summary>
    ''' Declares no elements and serializes as an empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class DATImpresion
        Inherits AbstractLayout
    End Class
    
    ''' <summary>
    ''' Declares no elements and serializes as an empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://layout.ws.gnp.com.mx")>  _
    Public Class Documentacion
        Inherits AbstractLayout
    End Class
    
    ''' <summary>
    ''' WCF message contract for the emitirPoliza operation. IsWrapped True puts the body inside an
    ''' emitirPoliza element in the wsautos namespace, and EditorBrowsable Advanced hides the type
    ''' from default IntelliSense lists.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirPoliza", WrapperNamespace:="http://wsautos.ws.gnp.com.mx", IsWrapped:=true)>  _
    Public Class emitirPolizaRequest
        
        ''' <summary>
        ''' Body members are public fields rather than properties. This member's element name is
        ''' qualified with the operation namespace, while its contents use the layout namespace set
        ''' by XmlTypeAttribute.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://wsautos.ws.gnp.com.mx", Order:=0)>  _
        Public requestEmisionAutos As RequestEmisionAutos
    End Class
    
    ''' <summary>
    ''' Response contract for emitirPoliza. The wrapper element is emitirPolizaResponse, and its one
    ''' child is emitirPolizaReturn.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitirPolizaResponse", WrapperNamespace:="http://wsautos.ws.gnp.com.mx", IsWrapped:=true)>  _
    Public Class emitirPolizaResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://wsautos.ws.gnp.com.mx", Order:=0)>  _
        Public emitirPolizaReturn As ResponseEmisionAutosWrapper
    End Class
    
    ''' <summary>
    ''' Request contract for cotizarPoliza, carrying a single RequestCotizacionAutos as
    ''' requestCotizacionAutos.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarPoliza", WrapperNamespace:="http://wsautos.ws.gnp.com.mx", IsWrapped:=true)>  _
    Public Class cotizarPolizaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://wsautos.ws.gnp.com.mx", Order:=0)>  _
        Public requestCotizacionAutos As RequestCotizacionAutos
    End Class
    
    ''' <summary>
    ''' Response contract for cotizarPoliza. The result arrives as cotizarPolizaReturn, a
    ''' ResponseCotizacionAutosWrapper whose error and response elements the caller reads.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="cotizarPolizaResponse", WrapperNamespace:="http://wsautos.ws.gnp.com.mx", IsWrapped:=true)>  _
    Public Class cotizarPolizaResponse
        
        ''' <summary>
        ''' This is the only body member, so the wrapper holds just this one element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://wsautos.ws.gnp.com.mx", Order:=0)>  _
        Public cotizarPolizaReturn As ResponseCotizacionAutosWrapper
    End Class
    
End Namespace
