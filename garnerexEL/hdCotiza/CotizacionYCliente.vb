Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' Quote contract sent to and read back from the quoting service. Every member is optional, so
    ''' a missing element leaves its default (Nothing, 0, False or Date.MinValue). EmitDefaultValue
    ''' is not turned off, so defaults are written too: unset objects and strings go out as nil
    ''' elements, numbers as 0, dates as 0001-01-01T00:00:00. Element names are the property names
    ''' as spelled, case included, under the namespace given here, so renaming a property renames
    ''' the element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosCotizacion", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class DatosCotizacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps unknown-element data out of binary serialization through
        ''' SerializableAttribute. That data survives only a data contract read and write.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization of a stream that lacks this field leave it at
        ''' its default instead of failing. The same applies to every field marked this way below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteCoberturasField As PaqueteCoberturas
        
        ''' <summary>
        ''' Binary serialization through SerializableAttribute stores each backing field under the
        ''' field's own name, while the data contract uses the property name. A renamed field reads
        ''' back at its default from an older binary stream, because OptionalField tolerates the
        ''' missing name. The XML is unaffected.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CaracteristicasVehiculoField As CaracteristicasVehiculo
        
        ''' <summary>
        ''' Typed Cliente, the same class as AseguradoField. The two fields are stored, compared and
        ''' serialized separately, even when they are given equal data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClienteField As Cliente
        
        ''' <summary>
        ''' Starts at Date.MinValue with Kind Unspecified. Unless a caller assigns it, that is the
        ''' value the quote carries.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private fechaInicioVigenciaField As Date
        
        ''' <summary>
        ''' Starts at 0, like every Integer and Decimal field in this class until it is assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idFormaPagoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idConductoCobroField As Integer
        
        ''' <summary>
        ''' Nothing until assigned. The setter takes any instance or Nothing without looking at its
        ''' contents.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionPagoField As InformacionPago
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionContactoField As InformacionContacto
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private informacionDXNField As InformacionDXN
        
        ''' <summary>
        ''' idEstadoField and idCiudadField are plain strings. No format check is applied, so
        ''' whatever text is assigned is sent as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idEstadoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idCiudadField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BeneficiariosField As Beneficiarios
        
        ''' <summary>
        ''' Typed BeneficiarioPreferente, while ClausulaBeneficiarioPreferenteField is typed
        ''' Clausula. Nothing in this class ties the two together, so each must be set on its own.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BeneficiarioPreferenteField As BeneficiarioPreferente
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClausulaBeneficiarioPreferenteField As Clausula
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private claveInternaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private cliNipAgenteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CondicionesCalculoField As CondicionesCalculo
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteEmitirField As PaqueteTarificarExpress
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDTipoSumaAseguradaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SumaAseguradaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InformacionAdicionalCorredorField As InformacionAdicionalCorredor
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idCotizacionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private porcentajeIvaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private tipoPersonaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idNegocioField As String
        
        ''' <summary>
        ''' Typed Mensajes. DatosCotizacion stores and serializes it like any other member and never
        ''' reads its contents.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErroresField As Mensajes
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AseguradoField As Cliente
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdRamoField As String
        
        ''' <summary>
        ''' AnioPolizaField and IdCanalVentaBrokerField back the last two ordered members, Orders 28
        ''' and 29.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnioPolizaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdCanalVentaBrokerField As Integer
        
        ''' <summary>
        ''' Holds elements received in a message that this contract does not declare. Sending the
        ''' same instance again writes them back unchanged. The setter raises no PropertyChanged.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns the held object itself. Assigning it to another DatosCotizacion makes
                ' that instance write the same unknown elements when it is serialized.
                Return Me.extensionDataField
            End Get
            Set
                ' Assigning Nothing discards any unknown elements held, so the next write omits
                ' them.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order this member is written before all ordered ones. The wire order is
        ''' unordered members first, then Order 1 to 29 ascending. Changing or removing an Order
        ''' value moves the element. A reader expecting the stated order treats a moved element as
        ''' unknown and leaves the member at its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteCoberturas() As PaqueteCoberturas
            Get
                Return Me.PaqueteCoberturasField
            End Get
            Set
                ' Assigning the instance already held raises nothing. Changing members inside the
                ' held object keeps the same reference, so those changes are never reported
                ' through this property.
                If (Object.ReferenceEquals(Me.PaqueteCoberturasField, value) <> true) Then
                    Me.PaqueteCoberturasField = value
                    ' A data contract read assigns each member through its setter on a newly
                    ' created object, so this event fires during the read too. That object has not
                    ' yet reached any caller, so no outside handler sees those events.
                    Me.RaisePropertyChanged("PaqueteCoberturas")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 puts CaracteristicasVehiculo right after PaqueteCoberturas. A new member added
        ''' without Order would join PaqueteCoberturas ahead of it, with the two sorted by name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property CaracteristicasVehiculo() As CaracteristicasVehiculo
            Get
                ' The getter creates nothing. On a new DatosCotizacion this returns Nothing, so
                ' code that sets fields on the vehicle object must assign one first, or it throws
                ' NullReferenceException.
                Return Me.CaracteristicasVehiculoField
            End Get
            Set
                ' This is a reference test. Assigning Nothing over Nothing, or the same instance
                ' again, raises nothing. Any other object replaces the field and raises the event,
                ' even one with equal contents.
                If (Object.ReferenceEquals(Me.CaracteristicasVehiculoField, value) <> true) Then
                    Me.CaracteristicasVehiculoField = value
                    Me.RaisePropertyChanged("CaracteristicasVehiculo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Cliente at Order 2 and Asegurado at Order 26 both use the Cliente contract, so the two
        ''' elements share one inner layout.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Cliente() As Cliente
            Get
                ' Returns Nothing on a new quote, so reading or writing a member such as rfc
                ' through it before a Cliente is assigned throws NullReferenceException.
                Return Me.ClienteField
            End Get
            Set
                ' Cliente and Asegurado are independent references. If both hold one instance, the
                ' serializer writes it twice, and reading gives back two separate objects.
                If (Object.ReferenceEquals(Me.ClienteField, value) <> true) Then
                    Me.ClienteField = value
                    Me.RaisePropertyChanged("Cliente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property fechaInicioVigencia() As Date
            Get
                Return Me.fechaInicioVigenciaField
            End Get
            Set
                ' Date.Equals compares ticks only, not Kind. Assigning the same clock value as Utc
                ' over a stored Local value keeps the old Kind and raises nothing. The serializer
                ' writes the zone suffix or offset from the stored Kind.
                If (Me.fechaInicioVigenciaField.Equals(value) <> true) Then
                    Me.fechaInicioVigenciaField = value
                    Me.RaisePropertyChanged("fechaInicioVigencia")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' idFormaPago and idConductoCobro are plain Integers with no range check. Any value,
        ''' negative included, is stored and sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property idFormaPago() As Integer
            Get
                Return Me.idFormaPagoField
            End Get
            Set
                ' Integer members have no unset state. A value never assigned is sent as 0, the
                ' same as an explicit 0.
                If (Me.idFormaPagoField.Equals(value) <> true) Then
                    ' Integer.Equals compares values. Assigning 3 over a stored 3 raises nothing,
                    ' while assigning 3 over the starting 0 stores it and raises idFormaPago.
                    Me.idFormaPagoField = value
                    Me.RaisePropertyChanged("idFormaPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property idConductoCobro() As Integer
            Get
                Return Me.idConductoCobroField
            End Get
            Set
                If (Me.idConductoCobroField.Equals(value) <> true) Then
                    Me.idConductoCobroField = value
                    Me.RaisePropertyChanged("idConductoCobro")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' InformacionPago, InformacionContacto and informacionDXN, at Orders 6 to 8, use the same
        ''' reference test as CaracteristicasVehiculo.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property InformacionPago() As InformacionPago
            Get
                Return Me.InformacionPagoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InformacionPagoField, value) <> true) Then
                    Me.InformacionPagoField = value
                    Me.RaisePropertyChanged("InformacionPago")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property InformacionContacto() As InformacionContacto
            Get
                Return Me.InformacionContactoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InformacionContactoField, value) <> true) Then
                    Me.InformacionContactoField = value
                    Me.RaisePropertyChanged("InformacionContacto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element is named informacionDXN, with a lowercase first letter unlike its
        ''' neighbours. XML names are case sensitive, so changing the case of the property changes
        ''' the element the service sees.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property informacionDXN() As InformacionDXN
            Get
                Return Me.informacionDXNField
            End Get
            Set
                If (Object.ReferenceEquals(Me.informacionDXNField, value) <> true) Then
                    Me.informacionDXNField = value
                    Me.RaisePropertyChanged("informacionDXN")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing and an empty string differ on the wire. Nothing is written as a nil element, and
        ''' an empty string as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public Property idEstado() As String
            Get
                ' Returns Nothing, not an empty string, when the value was never assigned or was
                ' read as a nil element.
                Return Me.idEstadoField
            End Get
            Set
                ' Strings are compared by reference, not by text. An equal string built separately
                ' replaces the field and raises PropertyChanged although the text is unchanged.
                ' Only the same instance, or Nothing over Nothing, is skipped.
                If (Object.ReferenceEquals(Me.idEstadoField, value) <> true) Then
                    Me.idEstadoField = value
                    Me.RaisePropertyChanged("idEstado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of idEstado. Neither setter looks at the other's value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public Property idCiudad() As String
            Get
                Return Me.idCiudadField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idCiudadField, value) <> true) Then
                    Me.idCiudadField = value
                    Me.RaisePropertyChanged("idCiudad")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Beneficiarios, BeneficiarioPreferente and ClausulaBeneficiarioPreferente sit at Orders
        ''' 11 to 13, in that sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public Property Beneficiarios() As Beneficiarios
            Get
                Return Me.BeneficiariosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BeneficiariosField, value) <> true) Then
                    Me.BeneficiariosField = value
                    Me.RaisePropertyChanged("Beneficiarios")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public Property BeneficiarioPreferente() As BeneficiarioPreferente
            Get
                Return Me.BeneficiarioPreferenteField
            End Get
            Set
                ' Assigning a preferred beneficiary neither sets nor clears
                ' ClausulaBeneficiarioPreferente. Each is replaced only through its own setter.
                If (Object.ReferenceEquals(Me.BeneficiarioPreferenteField, value) <> true) Then
                    Me.BeneficiarioPreferenteField = value
                    Me.RaisePropertyChanged("BeneficiarioPreferente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element is named ClausulaBeneficiarioPreferente after this property, while its inner
        ''' content follows the Clausula contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public Property ClausulaBeneficiarioPreferente() As Clausula
            Get
                Return Me.ClausulaBeneficiarioPreferenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClausulaBeneficiarioPreferenteField, value) <> true) Then
                    Me.ClausulaBeneficiarioPreferenteField = value
                    Me.RaisePropertyChanged("ClausulaBeneficiarioPreferente")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' claveInterna and cliNipAgente, at Orders 14 and 15, are plain strings sent as assigned,
        ''' with no trimming or format check.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public Property claveInterna() As String
            Get
                Return Me.claveInternaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.claveInternaField, value) <> true) Then
                    Me.claveInternaField = value
                    Me.RaisePropertyChanged("claveInterna")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public Property cliNipAgente() As String
            Get
                Return Me.cliNipAgenteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.cliNipAgenteField, value) <> true) Then
                    Me.cliNipAgenteField = value
                    Me.RaisePropertyChanged("cliNipAgente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public Property CondicionesCalculo() As CondicionesCalculo
            Get
                Return Me.CondicionesCalculoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CondicionesCalculoField, value) <> true) Then
                    Me.CondicionesCalculoField = value
                    Me.RaisePropertyChanged("CondicionesCalculo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The element name PaqueteEmitir comes from this property, even though the held type is
        ''' PaqueteTarificarExpress. That type supplies only the inner elements.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>  _
        Public Property PaqueteEmitir() As PaqueteTarificarExpress
            Get
                Return Me.PaqueteEmitirField
            End Get
            Set
                ' PaqueteEmitir and PaqueteCoberturas are separate references. Setting one leaves
                ' the other as it was.
                If (Object.ReferenceEquals(Me.PaqueteEmitirField, value) <> true) Then
                    Me.PaqueteEmitirField = value
                    Me.RaisePropertyChanged("PaqueteEmitir")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IDTipoSumaAsegurada at Order 18 precedes SumaAsegurada at Order 19. They are separate
        ''' members, and neither setter reads the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>  _
        Public Property IDTipoSumaAsegurada() As Integer
            Get
                Return Me.IDTipoSumaAseguradaField
            End Get
            Set
                If (Me.IDTipoSumaAseguradaField.Equals(value) <> true) Then
                    Me.IDTipoSumaAseguradaField = value
                    Me.RaisePropertyChanged("IDTipoSumaAsegurada")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Any Decimal assigned is stored as given. This class does no rounding, so the value
        ''' written carries whatever digits and scale were stored.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>  _
        Public Property SumaAsegurada() As Decimal
            Get
                Return Me.SumaAseguradaField
            End Get
            Set
                ' Decimal.Equals ignores scale. If 100.0 is stored and 100.00 is assigned, the
                ' field keeps 100.0 and no event is raised, so the value written to the message
                ' keeps the first scale assigned.
                If (Me.SumaAseguradaField.Equals(value) <> true) Then
                    Me.SumaAseguradaField = value
                    Me.RaisePropertyChanged("SumaAsegurada")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>  _
        Public Property InformacionAdicionalCorredor() As InformacionAdicionalCorredor
            Get
                Return Me.InformacionAdicionalCorredorField
            End Get
            Set
                ' Traced through the reference test: an object over Nothing raises, Nothing over a
                ' held object clears it and raises, and Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.InformacionAdicionalCorredorField, value) <> true) Then
                    Me.InformacionAdicionalCorredorField = value
                    Me.RaisePropertyChanged("InformacionAdicionalCorredor")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' idCotizacion is a plain string sent as assigned. This class does not parse or check the
        ''' quote id.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>  _
        Public Property idCotizacion() As String
            Get
                Return Me.idCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idCotizacionField, value) <> true) Then
                    Me.idCotizacionField = value
                    Me.RaisePropertyChanged("idCotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>  _
        Public Property porcentajeIva() As Decimal
            Get
                Return Me.porcentajeIvaField
            End Get
            Set
                ' Same scale rule as SumaAsegurada. If 16 is stored, assigning 16.00 changes
                ' nothing and raises nothing.
                If (Me.porcentajeIvaField.Equals(value) <> true) Then
                    ' No range check applies. Any Decimal, negative or above 100, is stored and
                    ' sent as given.
                    Me.porcentajeIvaField = value
                    Me.RaisePropertyChanged("porcentajeIva")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' tipoPersona is the quote's own string, sent at Order 23. Setting it does not touch
        ''' Cliente.idTipoPersona or Asegurado.idTipoPersona, and nothing here keeps them in step.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>  _
        Public Property tipoPersona() As String
            Get
                Return Me.tipoPersonaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.tipoPersonaField, value) <> true) Then
                    Me.tipoPersonaField = value
                    Me.RaisePropertyChanged("tipoPersona")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>  _
        Public Property idNegocio() As String
            Get
                Return Me.idNegocioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idNegocioField, value) <> true) Then
                    Me.idNegocioField = value
                    Me.RaisePropertyChanged("idNegocio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Errores at Order 25 sits between idNegocio and Asegurado. A quote that is sent out
        ''' writes whatever Mensajes object it holds.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>  _
        Public Property Errores() As Mensajes
            Get
                Return Me.ErroresField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    ' Assigning a new Mensajes object raises Errores even when the old one held
                    ' the same messages, because only references are compared.
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>  _
        Public Property Asegurado() As Cliente
            Get
                Return Me.AseguradoField
            End Get
            Set
                ' The test compares only against AseguradoField. Assigning the instance already
                ' held in Cliente is accepted and raises Asegurado.
                If (Object.ReferenceEquals(Me.AseguradoField, value) <> true) Then
                    Me.AseguradoField = value
                    Me.RaisePropertyChanged("Asegurado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=27)>  _
        Public Property IdRamo() As String
            Get
                Return Me.IdRamoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdRamoField, value) <> true) Then
                    Me.IdRamoField = value
                    Me.RaisePropertyChanged("IdRamo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' AnioPoliza and IdCanalVentaBroker use the same value test as idFormaPago.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=28)>  _
        Public Property AnioPoliza() As Integer
            Get
                Return Me.AnioPolizaField
            End Get
            Set
                If (Me.AnioPolizaField.Equals(value) <> true) Then
                    ' For example, assigning 1 over a stored 1 raises nothing, while assigning 2
                    ' over 1 replaces it and raises AnioPoliza.
                    Me.AnioPolizaField = value
                    Me.RaisePropertyChanged("AnioPoliza")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 29 is the highest in this class, so IdCanalVentaBroker is the last element
        ''' written. A new member meant to follow it needs Order 30 or more.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=29)>  _
        Public Property IdCanalVentaBroker() As Integer
            Get
                Return Me.IdCanalVentaBrokerField
            End Get
            Set
                If (Me.IdCanalVentaBrokerField.Equals(value) <> true) Then
                    Me.IdCanalVentaBrokerField = value
                    Me.RaisePropertyChanged("IdCanalVentaBroker")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the setter's thread, after the new value is stored. An
        ''' exception in a handler leaves the setter with the new value already in place.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached. The name passed must match the
        ''' property name exactly, since listeners match on that string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers receive this DatosCotizacion as sender, so one handler attached to several
            ' quotes can tell which quote changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Customer record, used for both Cliente and Asegurado in DatosCotizacion. The optional,
    ''' default and naming rules of DatosCotizacion apply here as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Cliente", [Namespace]:="http://hdi.com.mx/services/public")>  _
    Public Class Cliente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' False is sent when this is never assigned, the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private actividadPoliticaField As Boolean
        
        ''' <summary>
        ''' apellidoMaternoField and apellidoPaternoField are separate strings with no check on
        ''' their content. Nothing and an empty string stay distinct, as in DatosCotizacion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private apellidoMaternoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private apellidoPaternoField As String
        
        ''' <summary>
        ''' curpField and rfcField hold text exactly as assigned. This class applies no length or
        ''' format rule.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private curpField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private entidadGubernamentalField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private estadoCivilField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private fechaNacimientoField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giroActividadField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ocupacionField As String
        
        ''' <summary>
        ''' primerNombreField and segundoNombreField are kept apart. Nothing in this class joins
        ''' them into a full name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private primerNombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private rfcField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private segundoNombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sexoField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DireccionField As Direccion
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FolioMercantilField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private idTipoPersonaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreCompletoDelApoderadoField As String
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Assigning Nothing drops any unknown elements held. A Cliente and an Asegurado
                ' read from one message each keep their own ExtensionData.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The thirteen members without Order are written first, sorted by name with an ordinal
        ''' comparison. That sort gives actividadPolitica through sexo in the order shown. Renaming
        ''' any of them can move its element on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property actividadPolitica() As Boolean
            Get
                Return Me.actividadPoliticaField
            End Get
            Set
                ' Boolean.Equals compares values. True over True raises nothing, while True over
                ' the starting False stores it and raises actividadPolitica.
                If (Me.actividadPoliticaField.Equals(value) <> true) Then
                    Me.actividadPoliticaField = value
                    Me.RaisePropertyChanged("actividadPolitica")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A new unordered member named Telefono would be written before actividadPolitica, because
        ''' ordinal order ranks every uppercase letter ahead of every lowercase one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property apellidoMaterno() As String
            Get
                Return Me.apellidoMaternoField
            End Get
            Set
                ' Strings are compared by reference here and in every string setter of this class,
                ' so an equal but separate string still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.apellidoMaternoField, value) <> true) Then
                    Me.apellidoMaternoField = value
                    Me.RaisePropertyChanged("apellidoMaterno")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' apellidoPaterno sorts after apellidoMaterno because ordinal comparison ranks M before P,
        ''' so the maternal surname element is written first.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property apellidoPaterno() As String
            Get
                Return Me.apellidoPaternoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.apellidoPaternoField, value) <> true) Then
                    Me.apellidoPaternoField = value
                    Me.RaisePropertyChanged("apellidoPaterno")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A new unordered member named nombre would land between giroActividad and ocupacion,
        ''' since g &lt; n &lt; o in ordinal order. It would push ocupacion through sexo one place
        ''' later.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property curp() As String
            Get
                Return Me.curpField
            End Get
            Set
                If (Object.ReferenceEquals(Me.curpField, value) <> true) Then
                    Me.curpField = value
                    Me.RaisePropertyChanged("curp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property entidadGubernamental() As Short
            Get
                Return Me.entidadGubernamentalField
            End Get
            Set
                ' Short holds -32768 to 32767. With Option Strict Off, an Integer outside that
                ' range is narrowed implicitly on assignment and throws OverflowException before
                ' this setter runs.
                If (Me.entidadGubernamentalField.Equals(value) <> true) Then
                    Me.entidadGubernamentalField = value
                    Me.RaisePropertyChanged("entidadGubernamental")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' estadoCivil is a string, not a number. Any text assigned is sent as is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property estadoCivil() As String
            Get
                Return Me.estadoCivilField
            End Get
            Set
                If (Object.ReferenceEquals(Me.estadoCivilField, value) <> true) Then
                    Me.estadoCivilField = value
                    Me.RaisePropertyChanged("estadoCivil")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' fechaNacimiento sorts after estadoCivil and before giroActividad, since e &lt; f &lt; g.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property fechaNacimiento() As Date
            Get
                Return Me.fechaNacimientoField
            End Get
            Set
                ' Same Date rule as fechaInicioVigencia: only ticks are compared, so a change of
                ' Kind alone is not stored. An unset birth date is sent as 0001-01-01.
                If (Me.fechaNacimientoField.Equals(value) <> true) Then
                    Me.fechaNacimientoField = value
                    Me.RaisePropertyChanged("fechaNacimiento")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' giroActividad and ocupacion are free strings sent as assigned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property giroActividad() As String
            Get
                Return Me.giroActividadField
            End Get
            Set
                If (Object.ReferenceEquals(Me.giroActividadField, value) <> true) Then
                    Me.giroActividadField = value
                    Me.RaisePropertyChanged("giroActividad")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ocupacion() As String
            Get
                Return Me.ocupacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ocupacionField, value) <> true) Then
                    Me.ocupacionField = value
                    Me.RaisePropertyChanged("ocupacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property primerNombre() As String
            Get
                Return Me.primerNombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.primerNombreField, value) <> true) Then
                    Me.primerNombreField = value
                    Me.RaisePropertyChanged("primerNombre")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' rfc sorts after primerNombre and before segundoNombre, since p &lt; r &lt; s. Ordinal
        ''' order compares characters, not length.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property rfc() As String
            Get
                Return Me.rfcField
            End Get
            Set
                If (Object.ReferenceEquals(Me.rfcField, value) <> true) Then
                    Me.rfcField = value
                    Me.RaisePropertyChanged("rfc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property segundoNombre() As String
            Get
                Return Me.segundoNombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.segundoNombreField, value) <> true) Then
                    Me.segundoNombreField = value
                    Me.RaisePropertyChanged("segundoNombre")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' sexo is the last unordered member, so its element is written just before Direccion at
        ''' Order 13.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sexo() As Short
            Get
                Return Me.sexoField
            End Get
            Set
                ' Same Short range rule as entidadGubernamental. A value never assigned is sent as
                ' 0.
                If (Me.sexoField.Equals(value) <> true) Then
                    Me.sexoField = value
                    Me.RaisePropertyChanged("sexo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order starts at 13 here only to rank this member after the thirteen unordered ones.
        ''' Orders 13 to 16 set the sequence from Direccion to NombreCompletoDelApoderado.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public Property Direccion() As Direccion
            Get
                ' Nothing on a new Cliente, so an address must be assigned before its fields are
                ' set through this property.
                Return Me.DireccionField
            End Get
            Set
                ' Editing fields of the held Direccion keeps the same reference and raises nothing
                ' here.
                If (Object.ReferenceEquals(Me.DireccionField, value) <> true) Then
                    Me.DireccionField = value
                    Me.RaisePropertyChanged("Direccion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public Property FolioMercantil() As String
            Get
                Return Me.FolioMercantilField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FolioMercantilField, value) <> true) Then
                    Me.FolioMercantilField = value
                    Me.RaisePropertyChanged("FolioMercantil")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public Property idTipoPersona() As String
            Get
                Return Me.idTipoPersonaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.idTipoPersonaField, value) <> true) Then
                    Me.idTipoPersonaField = value
                    Me.RaisePropertyChanged("idTipoPersona")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Position comes from Order, not from the name. NombreCompletoDelApoderado stays last at
        ''' Order 16, although ordinal order by name would put it before idTipoPersona.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>  _
        Public Property NombreCompletoDelApoderado() As String
            Get
                Return Me.NombreCompletoDelApoderadoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreCompletoDelApoderadoField, value) <> true) Then
                    Me.NombreCompletoDelApoderadoField = value
                    Me.RaisePropertyChanged("NombreCompletoDelApoderado")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners of a Cliente are separate from those of the DatosCotizacion that holds it.
        ''' Replacing the Cliente raises Cliente or Asegurado on the quote, but editing its members
        ''' raises only here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is this Cliente, so a handler attached to both the Cliente and the
            ' Asegurado of one quote can tell them apart by sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
