' Describes the request message for a web service operation named "emitir", which is called with a
' quote identifier plus the vehicle, payment-card, address, contact and insured-person data needed
' to issue it. The class holds no logic. Its twenty-five public fields are filled either one by
' one or through the full constructor, and the service stack then serializes them as child
' elements of a single wrapper element. Attributes on each field fix its position and its XML
' form, so the order and shape on the wire are set by those attributes rather than by the order
' the fields appear in source.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AfCotiza
    
    ''' <summary>
    ''' Because IsWrapped is True, all body members go inside one element called "emitir" in the
    ''' service namespace instead of appearing as siblings in the SOAP body. DebuggerStepThrough
    ''' makes the debugger step over this type's members. EditorBrowsable Advanced hides the type
    ''' from default IntelliSense lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="emitir", WrapperNamespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", IsWrapped:=true)>  _
    Public Class emitirRequest
        
        ''' <summary>
        ''' Order 0 puts the quote identifier first in the wrapper. Each later member's Order value,
        ''' from 1 to 24, sets its place in the sequence, so changing a number moves that element on
        ''' the wire. The service side may then reject or misread the message. Unqualified form
        ''' writes the child element name without a namespace prefix.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idCotizacion As Decimal
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public numeroSerie As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=2),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public numeroMotor As String
        
        ''' <summary>
        ''' The two payment fields use different widths. medioPago is a Short, which maps to a
        ''' 16-bit schema integer, and formaPago is an Integer, which maps to a 32-bit one. Widening
        ''' medioPago therefore changes the declared contract type, not just the local variable.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=3),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public medioPago As Short
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=4),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public formaPago As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=5),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public numeroPlaca As String
        
        ''' <summary>
        ''' This value and the plate, serial and motor numbers are sent exactly as given. The class
        ''' does no trimming, casing or validation, so any normalization has to happen before
        ''' assignment.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=6),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public repuve As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=7),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public tarjetaHabiente As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=8),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public rfc As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=9),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public codigoPostal As String
        
        ''' <summary>
        ''' The state, municipality and neighborhood identifiers are typed as String even though
        ''' they look like keys. They are serialized as text, and leading zeros or other formatting
        ''' pass through unchanged.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=10),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idEstado As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=11),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idMunicipio As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=12),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idColonia As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=13),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public nombreColonia As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=14),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public calleNumero As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=15),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public telefono As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=16),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public correo As String
        
        ''' <summary>
        ''' idBanco is an Integer, while the card-type identifier that follows is a String. A value
        ''' type like idBanco is always written, with 0 as its value if never set. A String member
        ''' left as Nothing is normally omitted by XmlSerializer when no IsNullable setting is
        ''' given.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=17),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idBanco As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=18),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public idTipoTarjeta As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=19),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public numeroTarjeta As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=20),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public codigoSeguridadTarjeta As String
        
        ''' <summary>
        ''' The card expiry is a plain String. No date parsing or formatting happens here, so the
        ''' text must already be in whatever layout the service expects.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=21),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public fechaVencimientoTarjeta As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=22),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public clavePais As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=23),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public nombreAsegurado As String
        
        ''' <summary>
        ''' token closes the sequence at Order 24. It is serialized like every other body member,
        ''' with no special header handling.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://segurosafirme.com.mx/cotizacion/cotizacionautoindividual", Order:=24),  _
         System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public token As String
        
        ''' <summary>
        ''' The serializer needs a public parameterless constructor to build an instance before
        ''' assigning members. With this constructor, numeric fields start at 0 and strings start as
        ''' Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes one argument per body member, in the same order as their Order values, so a caller
        ''' can build a complete request in a single expression. Inserting a new parameter in the
        ''' middle shifts every positional call site.
        ''' </summary>
        Public Sub New(ByVal idCotizacion As Decimal, ByVal numeroSerie As String, ByVal numeroMotor As String, ByVal medioPago As Short, ByVal formaPago As Integer, ByVal numeroPlaca As String, ByVal repuve As String, ByVal tarjetaHabiente As String, ByVal rfc As String, ByVal codigoPostal As String, ByVal idEstado As String, ByVal idMunicipio As String, ByVal idColonia As String, ByVal nombreColonia As String, ByVal calleNumero As String, ByVal telefono As String, ByVal correo As String, ByVal idBanco As Integer, ByVal idTipoTarjeta As String, ByVal numeroTarjeta As String, ByVal codigoSeguridadTarjeta As String, ByVal fechaVencimientoTarjeta As String, ByVal clavePais As String, ByVal nombreAsegurado As String, ByVal token As String)
            MyBase.New
            ' Each parameter has the same name as a field and hides it inside this constructor.
            ' The Me qualifier is what sends the value to the field; without it, the parameter
            ' would just be assigned to itself.
            Me.idCotizacion = idCotizacion
            Me.numeroSerie = numeroSerie
            Me.numeroMotor = numeroMotor
            Me.medioPago = medioPago
            Me.formaPago = formaPago
            Me.numeroPlaca = numeroPlaca
            Me.repuve = repuve
            Me.tarjetaHabiente = tarjetaHabiente
            Me.rfc = rfc
            Me.codigoPostal = codigoPostal
            Me.idEstado = idEstado
            Me.idMunicipio = idMunicipio
            Me.idColonia = idColonia
            Me.nombreColonia = nombreColonia
            Me.calleNumero = calleNumero
            Me.telefono = telefono
            Me.correo = correo
            Me.idBanco = idBanco
            Me.idTipoTarjeta = idTipoTarjeta
            Me.numeroTarjeta = numeroTarjeta
            Me.codigoSeguridadTarjeta = codigoSeguridadTarjeta
            Me.fechaVencimientoTarjeta = fechaVencimientoTarjeta
            Me.clavePais = clavePais
            Me.nombreAsegurado = nombreAsegurado
            Me.token = token
        End Sub
    End Class
End Namespace
