' Defines the XML shapes and the WCF message wrappers for one auto quotation call and its reply. A
' caller fills a SOLICITUD_COT_AUTOS_REQ_Type and wraps it in getSolicitudCotizacionAutosRequest;
' the reply comes back as getSolicitudCotizacionAutosResponse, which holds a
' SOLICITUD_COT_AUTOS_RES_Type. The reply nests downward: it carries an array of PAQUETE_Type, and
' each package carries arrays of COBERTURA_Type and FORMA_PAGO_Type. Every data class keeps its
' values in private backing fields and raises PropertyChanged from each setter, so bound views or
' other listeners see each assignment. No class here validates, converts or computes anything;
' attributes alone fix the element names, namespaces and order.
Namespace zCotiza2

    ''' <summary>
    ''' Request payload for the quotation call. It has no constructor logic, so every Integer, Long
    ''' and Decimal member starts at zero and every String at Nothing. Value-type members have no
    ''' companion Specified flag, so the serializer writes them even when they are left at zero,
    ''' while String members left as Nothing are left out of the XML. DebuggerStepThrough makes the
    ''' debugger step over these accessors rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com/")>  _
    Public Class SOLICITUD_COT_AUTOS_REQ_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing field for num_req. Each property in this class reads and writes only its own
        ''' field, so no member depends on another.
        ''' </summary>
        Private num_reqField As Integer

        Private usuarioField As String

        Private idOficinaField As Integer

        Private programaComercialField As Integer

        Private tipoVehiculoField As Integer

        Private cve_zurichField As String

        Private modeloField As Integer

        Private id_estadoField As Integer

        Private id_ciudadField As Integer

        Private id_tipoValorField As Integer

        Private id_tipoUsoField As Integer

        Private cve_agenteField As Integer

        Private tipo_productoField As Integer

        Private tipo_cargaField As Integer

        ''' <summary>
        ''' Free text rather than a numeric code: the serializer writes whatever string is given,
        ''' including an empty one as an empty element, and omits the element only when the value is
        ''' Nothing.
        ''' </summary>
        Private tipo_personaField As String

        Private edadField As Integer

        ''' <summary>
        ''' Also a String, with the same rule: Nothing drops the element, and an empty string still
        ''' sends it.
        ''' </summary>
        Private generoField As String

        Private estadoCivilField As Integer

        Private ocupacionField As Integer

        Private giroField As Integer

        Private nacionalidadField As Integer

        Private id_monedaField As Integer

        ''' <summary>
        ''' Held as Integer rather than a date type, so the serializer writes a plain number. Any
        ''' date meaning comes from whoever fills it, and nothing here checks that it comes before
        ''' fecha_fin.
        ''' </summary>
        Private fecha_inicioField As Integer

        Private fecha_finField As Integer

        ''' <summary>
        ''' Decimal keeps the amount exact in base ten. The serializer formats it with the invariant
        ''' culture, so a value of 250000.50 goes out as 250000.50 whatever the user's locale.
        ''' </summary>
        Private monto_aseguradoField As Decimal

        Private codigoPostalField As Integer

        Private situacionVehiculoField As String

        ''' <summary>
        ''' An Integer count. Nothing ties it to fecha_inicio or fecha_fin, so the caller must keep
        ''' the three consistent.
        ''' </summary>
        Private mesesVigenciaField As Integer

        Private tipoMovimientoField As Integer

        ''' <summary>
        ''' The only Long in the class, so values beyond the Integer range fit here. An out-of-range
        ''' number in one of the Integer elements would make deserialization throw instead.
        ''' </summary>
        Private polizaAnteriorField As Long

        Private salvamentoField As String

        ''' <summary>
        ''' Order values 0 through 30 fix the element sequence on the wire. XmlSerializer requires
        ''' every serialized member of a class to carry Order once any one does, so a new property
        ''' needs its own Order value, and renumbering changes the XML the service receives.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property num_req() As Integer
            Get
                ' Getters return the backing field as stored, with no default substitution.
                ' XmlSerializer reads through these getters when writing XML and writes through
                ' the setters when reading it, so deserializing a reply also raises
                ' PropertyChanged once for each element it fills.
                Return Me.num_reqField
            End Get
            Set
                ' No equality check comes before the store, so assigning the same value again
                ' still raises the event.
                Me.num_reqField = value
                ' The string passed must match the property name exactly. Listeners that filter on
                ' the name, such as data bindings, silently ignore a mismatch.
                Me.RaisePropertyChanged("num_req")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property idOficina() As Integer
            Get
                Return Me.idOficinaField
            End Get
            Set
                Me.idOficinaField = value
                Me.RaisePropertyChanged("idOficina")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property programaComercial() As Integer
            Get
                Return Me.programaComercialField
            End Get
            Set
                Me.programaComercialField = value
                Me.RaisePropertyChanged("programaComercial")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property tipoVehiculo() As Integer
            Get
                Return Me.tipoVehiculoField
            End Get
            Set
                Me.tipoVehiculoField = value
                Me.RaisePropertyChanged("tipoVehiculo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property cve_zurich() As String
            Get
                Return Me.cve_zurichField
            End Get
            Set
                Me.cve_zurichField = value
                Me.RaisePropertyChanged("cve_zurich")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property modelo() As Integer
            Get
                Return Me.modeloField
            End Get
            Set
                Me.modeloField = value
                Me.RaisePropertyChanged("modelo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property id_estado() As Integer
            Get
                Return Me.id_estadoField
            End Get
            Set
                Me.id_estadoField = value
                Me.RaisePropertyChanged("id_estado")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property id_ciudad() As Integer
            Get
                Return Me.id_ciudadField
            End Get
            Set
                Me.id_ciudadField = value
                Me.RaisePropertyChanged("id_ciudad")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property id_tipoValor() As Integer
            Get
                Return Me.id_tipoValorField
            End Get
            Set
                Me.id_tipoValorField = value
                Me.RaisePropertyChanged("id_tipoValor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property id_tipoUso() As Integer
            Get
                Return Me.id_tipoUsoField
            End Get
            Set
                Me.id_tipoUsoField = value
                Me.RaisePropertyChanged("id_tipoUso")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property cve_agente() As Integer
            Get
                Return Me.cve_agenteField
            End Get
            Set
                Me.cve_agenteField = value
                Me.RaisePropertyChanged("cve_agente")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property tipo_producto() As Integer
            Get
                Return Me.tipo_productoField
            End Get
            Set
                Me.tipo_productoField = value
                Me.RaisePropertyChanged("tipo_producto")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property tipo_carga() As Integer
            Get
                Return Me.tipo_cargaField
            End Get
            Set
                Me.tipo_cargaField = value
                Me.RaisePropertyChanged("tipo_carga")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property tipo_persona() As String
            Get
                Return Me.tipo_personaField
            End Get
            Set
                Me.tipo_personaField = value
                Me.RaisePropertyChanged("tipo_persona")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property edad() As Integer
            Get
                Return Me.edadField
            End Get
            Set
                Me.edadField = value
                Me.RaisePropertyChanged("edad")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property genero() As String
            Get
                Return Me.generoField
            End Get
            Set
                Me.generoField = value
                Me.RaisePropertyChanged("genero")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property estadoCivil() As Integer
            Get
                Return Me.estadoCivilField
            End Get
            Set
                Me.estadoCivilField = value
                Me.RaisePropertyChanged("estadoCivil")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property ocupacion() As Integer
            Get
                Return Me.ocupacionField
            End Get
            Set
                Me.ocupacionField = value
                Me.RaisePropertyChanged("ocupacion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property giro() As Integer
            Get
                Return Me.giroField
            End Get
            Set
                Me.giroField = value
                Me.RaisePropertyChanged("giro")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property nacionalidad() As Integer
            Get
                Return Me.nacionalidadField
            End Get
            Set
                Me.nacionalidadField = value
                Me.RaisePropertyChanged("nacionalidad")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property id_moneda() As Integer
            Get
                Return Me.id_monedaField
            End Get
            Set
                Me.id_monedaField = value
                Me.RaisePropertyChanged("id_moneda")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property fecha_inicio() As Integer
            Get
                Return Me.fecha_inicioField
            End Get
            Set
                Me.fecha_inicioField = value
                Me.RaisePropertyChanged("fecha_inicio")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property fecha_fin() As Integer
            Get
                Return Me.fecha_finField
            End Get
            Set
                Me.fecha_finField = value
                Me.RaisePropertyChanged("fecha_fin")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property monto_asegurado() As Decimal
            Get
                Return Me.monto_aseguradoField
            End Get
            Set
                Me.monto_aseguradoField = value
                Me.RaisePropertyChanged("monto_asegurado")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property codigoPostal() As Integer
            Get
                Return Me.codigoPostalField
            End Get
            Set
                Me.codigoPostalField = value
                Me.RaisePropertyChanged("codigoPostal")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property situacionVehiculo() As String
            Get
                Return Me.situacionVehiculoField
            End Get
            Set
                Me.situacionVehiculoField = value
                Me.RaisePropertyChanged("situacionVehiculo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property mesesVigencia() As Integer
            Get
                Return Me.mesesVigenciaField
            End Get
            Set
                Me.mesesVigenciaField = value
                Me.RaisePropertyChanged("mesesVigencia")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
        Public Property tipoMovimiento() As Integer
            Get
                Return Me.tipoMovimientoField
            End Get
            Set
                Me.tipoMovimientoField = value
                Me.RaisePropertyChanged("tipoMovimiento")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=29)>  _
        Public Property polizaAnterior() As Long
            Get
                Return Me.polizaAnteriorField
            End Get
            Set
                Me.polizaAnteriorField = value
                Me.RaisePropertyChanged("polizaAnterior")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>  _
        Public Property salvamento() As String
            Get
                Return Me.salvamentoField
            End Get
            Set
                Me.salvamentoField = value
                Me.RaisePropertyChanged("salvamento")
            End Set
        End Property

        ''' <summary>
        ''' VB's RaiseEvent does nothing when no handler is attached, so a setter costs only the
        ''' field store until a listener subscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so a derived class can signal changes to its own members. Each call builds a
        ''' new PropertyChangedEventArgs and passes Me as the sender, so one handler shared by
        ''' several instances can tell which one changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One payment option returned inside a package: an identifier and its text, a number of
    ''' payments, the first and the following installment amounts, and a premium breakdown. The
    ''' class does no arithmetic, so nothing here checks that prima_total agrees with the other
    ''' amounts; it holds only what the reply carried.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com/")>  _
    Public Class FORMA_PAGO_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A String identifier, unlike the Integer ids elsewhere, so it is kept and sent as text,
        ''' with any leading zeros intact.
        ''' </summary>
        Private id_forma_pagoField As String

        Private descripcion_forma_pagoField As String

        ''' <summary>
        ''' Together with pago_inicial and pago_subsecuente this describes an installment plan. For
        ''' example, 4 payments with a first of 1200.00 and later ones of 1000.00 total 4200.00 only
        ''' if the caller computes 1200.00 + 3 × 1000.00; no member here derives it.
        ''' </summary>
        Private numero_pagosField As Integer

        Private pago_inicialField As Decimal

        Private pago_subsecuenteField As Decimal

        Private prima_netaField As Decimal

        Private derechosField As Decimal

        Private recargosField As Decimal

        Private ivaField As Decimal

        Private prima_totalField As Decimal

        ''' <summary>
        ''' Same ordering rule as the request class: Order 0 to 9 gives the element sequence, and
        ''' every serialized member must keep an Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_forma_pago() As String
            Get
                Return Me.id_forma_pagoField
            End Get
            Set
                Me.id_forma_pagoField = value
                Me.RaisePropertyChanged("id_forma_pago")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property descripcion_forma_pago() As String
            Get
                Return Me.descripcion_forma_pagoField
            End Get
            Set
                Me.descripcion_forma_pagoField = value
                Me.RaisePropertyChanged("descripcion_forma_pago")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property numero_pagos() As Integer
            Get
                Return Me.numero_pagosField
            End Get
            Set
                Me.numero_pagosField = value
                Me.RaisePropertyChanged("numero_pagos")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property pago_inicial() As Decimal
            Get
                Return Me.pago_inicialField
            End Get
            Set
                Me.pago_inicialField = value
                Me.RaisePropertyChanged("pago_inicial")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property pago_subsecuente() As Decimal
            Get
                Return Me.pago_subsecuenteField
            End Get
            Set
                Me.pago_subsecuenteField = value
                Me.RaisePropertyChanged("pago_subsecuente")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property prima_neta() As Decimal
            Get
                Return Me.prima_netaField
            End Get
            Set
                Me.prima_netaField = value
                Me.RaisePropertyChanged("prima_neta")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property derechos() As Decimal
            Get
                Return Me.derechosField
            End Get
            Set
                Me.derechosField = value
                Me.RaisePropertyChanged("derechos")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property recargos() As Decimal
            Get
                Return Me.recargosField
            End Get
            Set
                Me.recargosField = value
                Me.RaisePropertyChanged("recargos")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property iva() As Decimal
            Get
                Return Me.ivaField
            End Get
            Set
                Me.ivaField = value
                Me.RaisePropertyChanged("iva")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property prima_total() As Decimal
            Get
                Return Me.prima_totalField
            End Get
            Set
                Me.prima_totalField = value
                Me.RaisePropertyChanged("prima_total")
            End Set
        End Property

        ''' <summary>
        ''' Each payload class declares its own event and raiser, so a listener attaches to each
        ''' object separately. A change inside a nested object does not surface on its parent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One coverage line inside a package, with an id and text, a type code, an insured amount, two
    ''' deductible values, a premium and several Integer code fields. Like the other payload
    ''' classes, it only stores what the XML carries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com/")>  _
    Public Class COBERTURA_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private id_coberturaField As Integer

        Private descripcion_coberturaField As String

        Private tipo_coberturaField As Integer

        Private monto_aseguradoField As Decimal

        ''' <summary>
        ''' Integer, so this element accepts whole numbers only: 5 arrives as 5, while a value such
        ''' as 2.5 in the XML makes deserialization throw.
        ''' </summary>
        Private porcentaje_deducibleField As Integer

        ''' <summary>
        ''' Decimal, unlike the Integer deducible field before it, so fractional values are kept
        ''' exactly.
        ''' </summary>
        Private ppdm_deducibleField As Decimal

        Private primaField As Decimal

        ''' <summary>
        ''' The remaining Integer members arrive as plain numbers. Any meaning of their values is
        ''' fixed by the service, not by this class, and none of them changes how the others are
        ''' read.
        ''' </summary>
        Private id_modifMontoField As Integer

        Private id_modifDeducibleField As Integer

        Private id_seleccionField As Integer

        Private id_descBienField As Integer

        Private id_mensajeCobField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_cobertura() As Integer
            Get
                Return Me.id_coberturaField
            End Get
            Set
                Me.id_coberturaField = value
                Me.RaisePropertyChanged("id_cobertura")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property descripcion_cobertura() As String
            Get
                Return Me.descripcion_coberturaField
            End Get
            Set
                Me.descripcion_coberturaField = value
                Me.RaisePropertyChanged("descripcion_cobertura")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property tipo_cobertura() As Integer
            Get
                Return Me.tipo_coberturaField
            End Get
            Set
                Me.tipo_coberturaField = value
                Me.RaisePropertyChanged("tipo_cobertura")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property monto_asegurado() As Decimal
            Get
                Return Me.monto_aseguradoField
            End Get
            Set
                Me.monto_aseguradoField = value
                Me.RaisePropertyChanged("monto_asegurado")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property porcentaje_deducible() As Integer
            Get
                Return Me.porcentaje_deducibleField
            End Get
            Set
                Me.porcentaje_deducibleField = value
                Me.RaisePropertyChanged("porcentaje_deducible")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ppdm_deducible() As Decimal
            Get
                Return Me.ppdm_deducibleField
            End Get
            Set
                Me.ppdm_deducibleField = value
                Me.RaisePropertyChanged("ppdm_deducible")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property prima() As Decimal
            Get
                Return Me.primaField
            End Get
            Set
                Me.primaField = value
                Me.RaisePropertyChanged("prima")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property id_modifMonto() As Integer
            Get
                Return Me.id_modifMontoField
            End Get
            Set
                Me.id_modifMontoField = value
                Me.RaisePropertyChanged("id_modifMonto")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property id_modifDeducible() As Integer
            Get
                Return Me.id_modifDeducibleField
            End Get
            Set
                Me.id_modifDeducibleField = value
                Me.RaisePropertyChanged("id_modifDeducible")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property id_seleccion() As Integer
            Get
                Return Me.id_seleccionField
            End Get
            Set
                Me.id_seleccionField = value
                Me.RaisePropertyChanged("id_seleccion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property id_descBien() As Integer
            Get
                Return Me.id_descBienField
            End Get
            Set
                Me.id_descBienField = value
                Me.RaisePropertyChanged("id_descBien")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property id_mensajeCob() As Integer
            Get
                Return Me.id_mensajeCobField
            End Get
            Set
                Me.id_mensajeCobField = value
                Me.RaisePropertyChanged("id_mensajeCob")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups coverages and payment options under one package id. Both collections are arrays, so
    ''' adding an item means building a new array and assigning it through the setter. That
    ''' assignment is the only way PropertyChanged fires for them; editing an element in place
    ''' raises nothing on the package.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com/")>  _
    Public Class PAQUETE_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private id_paqueteField As Integer

        Private descripcion_paqueteField As String

        ''' <summary>
        ''' Nothing on a new instance. A package whose array is Nothing writes no COBERTURA elements
        ''' at all, not an empty container.
        ''' </summary>
        Private cOBERTURAField() As COBERTURA_Type

        Private fORMA_PAGOField() As FORMA_PAGO_Type

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property id_paquete() As Integer
            Get
                Return Me.id_paqueteField
            End Get
            Set
                Me.id_paqueteField = value
                Me.RaisePropertyChanged("id_paquete")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property descripcion_paquete() As String
            Get
                Return Me.descripcion_paqueteField
            End Get
            Set
                Me.descripcion_paqueteField = value
                Me.RaisePropertyChanged("descripcion_paquete")
            End Set
        End Property

        ''' <summary>
        ''' Giving XmlElementAttribute an element name on an array makes each item a repeated
        ''' COBERTURA sibling directly under the package, with no wrapper element. Without the
        ''' attribute, the serializer would wrap the items in a container element, which changes the
        ''' XML shape.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("COBERTURA", Order:=2)>  _
        Public Property COBERTURA() As COBERTURA_Type()
            Get
                Return Me.cOBERTURAField
            End Get
            Set
                ' Stores the caller's array reference without copying it, so later changes the
                ' caller makes to that array show up here with no notification.
                Me.cOBERTURAField = value
                Me.RaisePropertyChanged("COBERTURA")
            End Set
        End Property

        ''' <summary>
        ''' Same unwrapped repetition as COBERTURA: each payment option appears as its own
        ''' FORMA_PAGO element after all the coverages, because Order 3 follows Order 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("FORMA_PAGO", Order:=3)>  _
        Public Property FORMA_PAGO() As FORMA_PAGO_Type()
            Get
                Return Me.fORMA_PAGOField
            End Get
            Set
                Me.fORMA_PAGOField = value
                Me.RaisePropertyChanged("FORMA_PAGO")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top-level reply payload: a status code and message, two counters and a quote folio, a text
    ''' filler and the list of packages. The class does not interpret status or mensaje. PAQUETE is
    ''' Nothing on a new instance, so code that reads it has to allow for that.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com/")>  _
    Public Class SOLICITUD_COT_AUTOS_RES_Type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Integer status, read as sent. The class puts no success or error meaning on any
        ''' particular value.
        ''' </summary>
        Private statusField As Integer

        Private mensajeField As String

        Private num_responseField As Integer

        Private folio_cotizacionField As Integer

        ''' <summary>
        ''' An Integer sent separately from PAQUETE. Nothing here ties it to the array's length, so
        ''' the two can disagree.
        ''' </summary>
        Private seq_paquetesField As Integer

        ''' <summary>
        ''' A String written and read as is. Like the other strings, it is left out of the XML when
        ''' Nothing.
        ''' </summary>
        Private fillerField As String

        Private pAQUETEField() As PAQUETE_Type

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
                Me.RaisePropertyChanged("mensaje")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property num_response() As Integer
            Get
                Return Me.num_responseField
            End Get
            Set
                Me.num_responseField = value
                Me.RaisePropertyChanged("num_response")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property folio_cotizacion() As Integer
            Get
                Return Me.folio_cotizacionField
            End Get
            Set
                Me.folio_cotizacionField = value
                Me.RaisePropertyChanged("folio_cotizacion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property seq_paquetes() As Integer
            Get
                Return Me.seq_paquetesField
            End Get
            Set
                Me.seq_paquetesField = value
                Me.RaisePropertyChanged("seq_paquetes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property filler() As String
            Get
                Return Me.fillerField
            End Get
            Set
                Me.fillerField = value
                Me.RaisePropertyChanged("filler")
            End Set
        End Property

        ''' <summary>
        ''' Packages repeat as unwrapped PAQUETE elements after filler. Each one in turn contains
        ''' its own repeated COBERTURA and FORMA_PAGO elements, which gives the three-level nesting
        ''' of the reply.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("PAQUETE", Order:=6)>  _
        Public Property PAQUETE() As PAQUETE_Type()
            Get
                Return Me.pAQUETEField
            End Get
            Set
                Me.pAQUETEField = value
                Me.RaisePropertyChanged("PAQUETE")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Message contract for the request side. Because IsWrapped is false, the SOAP body holds the
    ''' SOLICITUD_COT_AUTOS_REQ element directly, with no extra element named after the operation
    ''' around it. EditorBrowsable Advanced hides the class from default IntelliSense lists.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getSolicitudCotizacionAutosRequest

        ''' <summary>
        ''' A public field rather than a property, which WCF reads and writes by reflection. The
        ''' namespace given here sets the qualified name of the body element, and Order 0 places it
        ''' first in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com/", Order:=0)>  _
        Public SOLICITUD_COT_AUTOS_REQ As SOLICITUD_COT_AUTOS_REQ_Type

        ''' <summary>
        ''' Parameterless constructor, so WCF can create an empty instance before it fills the body
        ''' member on receive.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Stores the caller's payload reference as given; the payload is not copied, so later
        ''' changes to it before sending are included.
        ''' </summary>
        Public Sub New(ByVal SOLICITUD_COT_AUTOS_REQ As SOLICITUD_COT_AUTOS_REQ_Type)
            MyBase.New
            Me.SOLICITUD_COT_AUTOS_REQ = SOLICITUD_COT_AUTOS_REQ
        End Sub
    End Class

    ''' <summary>
    ''' Message contract for the reply side. With IsWrapped false, the body element is read straight
    ''' into SOLICITUD_COT_AUTOS_RES, with no operation-named wrapper around it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class getSolicitudCotizacionAutosResponse

        ''' <summary>
        ''' Filled by WCF on receive through reflection. Its namespace and name must match the
        ''' element in the reply body for the payload to be picked up.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://webservices.zurich.com/", Order:=0)>  _
        Public SOLICITUD_COT_AUTOS_RES As SOLICITUD_COT_AUTOS_RES_Type

        ''' <summary>
        ''' Parameterless constructor, so WCF can create the wrapper before assigning the body
        ''' member.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Lets code build a reply wrapper around an existing payload, for example in tests. It
        ''' keeps the reference as given.
        ''' </summary>
        Public Sub New(ByVal SOLICITUD_COT_AUTOS_RES As SOLICITUD_COT_AUTOS_RES_Type)
            MyBase.New
            Me.SOLICITUD_COT_AUTOS_RES = SOLICITUD_COT_AUTOS_RES
        End Sub
    End Class
End Namespace
