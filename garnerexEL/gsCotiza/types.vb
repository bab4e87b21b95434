' Defines the XML data contracts that XmlSerializer uses to build and read the messages of a
' quoting and policy-issuing web service. Two base classes, request and response, carry the
' members every message shares: a token on the way out, and the exito and mensaje fields on the
' way back. Subclasses add their own elements after these, because XmlSerializer writes base-class
' members before derived ones. Each class implements INotifyPropertyChanged through one pattern: a
' private backing field, a property that assigns it, then a call to RaisePropertyChanged with the
' property's name as a literal string. Option Strict Off allows implicit narrowing conversions and
' late binding in this file, so assigning a wider numeric value to a Short property compiles and
' is checked only at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace gsCotiza

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(guardarCotizacionResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(emisionPolizaResponse))>  _
    Public Class response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing field for exito. As a Boolean it cannot be Nothing, so a freshly built response
        ''' reads False until the serializer or a caller sets it.
        ''' </summary>
        Private exitoField As Boolean

        ''' <summary>
        ''' Backing field for mensaje. It stays Nothing when the incoming XML has no mensaje
        ''' element, so readers should not assume a non-null string.
        ''' </summary>
        Private mensajeField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property exito() As Boolean
            Get
                Return Me.exitoField
            End Get
            Set(ByVal value As Boolean)
                ' The field is assigned before the event is raised, so any handler that reads
                ' exito back from the sender already sees the new value.
                Me.exitoField = value
                ' The notification fires on every assignment, even when the new value equals the
                ' old one, and that includes each assignment the serializer makes while reading a
                ' message.
                Me.RaisePropertyChanged("exito")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set(ByVal value As String)
                ' Same assign-then-notify order as exito. There is no trimming or validation, so
                ' an empty string and Nothing are stored exactly as received.
                Me.mensajeField = value
                ' The name passed here must match the property name exactly, because bindings
                ' match on this string. Renaming the property without changing the literal would
                ' silently stop updates from reaching those bindings.
                Me.RaisePropertyChanged("mensaje")
            End Set
        End Property

        ''' <summary>
        ''' A single event shared by the whole hierarchy. Subclasses do not declare their own event;
        ''' they report changes through the protected RaisePropertyChanged below.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Visual Basic lets only the declaring class run RaiseEvent on its own event, so this
        ''' protected helper is the only way subclasses such as guardarCotizacionResponse and
        ''' emisionPolizaResponse can signal changes to their members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so objects used only for
            ' serialization pay no cost beyond building the event arguments.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class guardarCotizacionResponse
        Inherits response

        ''' <summary>
        ''' Order restarts at 0 in this subclass because Order numbers apply within one class. On
        ''' the wire, idCotizacion follows the inherited exito and mensaje elements. An unset value
        ''' is still written, as 0, because an Integer has no Specified companion here.
        ''' </summary>
        Private idCotizacionField As Integer

        ''' <summary>
        ''' Holds the paquetes items. With XmlElement on an array there is no wrapper element: each
        ''' item is written as its own repeated paquetes element directly inside the response.
        ''' </summary>
        Private paquetesField() As paqueteDTO

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property idCotizacion() As Integer
            Get
                Return Me.idCotizacionField
            End Get
            Set(ByVal value As Integer)
                Me.idCotizacionField = value
                ' Every property that carries an Order value must keep a distinct, consistent one.
                ' XmlSerializer rejects a type when some of its element members have Order and
                ' others do not, so any member added here needs an Order as well.
                Me.RaisePropertyChanged("idCotizacion")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("paquetes", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property paquetes() As paqueteDTO()
            Get
                ' Returns the array itself, not a copy, so a caller that changes items in place
                ' raises no PropertyChanged. Only assigning a whole new array does.
                Return Me.paquetesField
            End Get
            Set(ByVal value() As paqueteDTO)
                ' IsNullable on this property means an item that is Nothing is written as an empty
                ' paquetes element marked xsi:nil, not dropped. An array that is Nothing as a
                ' whole produces no paquetes elements at all.
                Me.paquetesField = value
                Me.RaisePropertyChanged("paquetes")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class emisionPolizaResponse
        Inherits response

        ''' <summary>
        ''' XmlArray on this property, unlike paquetes, wraps the items in one listaDocumentos
        ''' element. Each item element is placed in the KB_DocumentosImpresion namespace, not the
        ''' service namespace, so readers must match on that namespace.
        ''' </summary>
        Private listaDocumentosField() As SDTDocumentosSDTDocumentosItem

        Private polizaField As poliza

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false, [Namespace]:="KB_DocumentosImpresion")>  _
        Public Property listaDocumentos() As SDTDocumentosSDTDocumentosItem()
            Get
                ' After deserialization this is Nothing if the listaDocumentos element was absent,
                ' and an empty array if the element was present but had no items.
                Return Me.listaDocumentosField
            End Get
            Set(ByVal value() As SDTDocumentosSDTDocumentosItem)
                ' IsNullable is false on the item attribute, so an item that is Nothing is skipped
                ' on output and the receiver sees a shorter list than the array's Length.
                Me.listaDocumentosField = value
                Me.RaisePropertyChanged("listaDocumentos")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property poliza() As poliza
            Get
                ' Returns the poliza element as the serializer built it. When the service sends no
                ' poliza element, it stays Nothing, for example on a failed call where exito is
                ' False.
                Return Me.polizaField
            End Get
            Set(ByVal value As poliza)
                ' The property shares its name with its type, poliza. Inside this class, a bare
                ' use of that name resolves to the property, so reaching the type itself needs a
                ' qualified name.
                Me.polizaField = value
                Me.RaisePropertyChanged("poliza")
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class datosIncisoEmision
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The three fields of datosIncisoEmision are plain strings with no format checks. Whatever
        ''' the caller assigns is sent as-is, and a field left as Nothing is omitted from the XML.
        ''' </summary>
        Private numeroMotorField As String

        Private numeroPlacasField As String

        Private numeroSerieField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property numeroMotor() As String
            Get
                ' Order 0 to 2 on these properties fixes the element order to numeroMotor,
                ' numeroPlacas, numeroSerie, whatever the declaration order.
                Return Me.numeroMotorField
            End Get
            Set(ByVal value As String)
                Me.numeroMotorField = value
                Me.RaisePropertyChanged("numeroMotor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property numeroPlacas() As String
            Get
                Return Me.numeroPlacasField
            End Get
            Set(ByVal value As String)
                ' Same assign-then-notify order as the other setters, so bound views refresh after
                ' the value is stored.
                Me.numeroPlacasField = value
                Me.RaisePropertyChanged("numeroPlacas")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property numeroSerie() As String
            Get
                Return Me.numeroSerieField
            End Get
            Set(ByVal value As String)
                ' Nothing here ties numeroSerie to the other two values. Any combination,
                ' including all three empty, is accepted and serialized.
                Me.numeroSerieField = value
                Me.RaisePropertyChanged("numeroSerie")
            End Set
        End Property

        ''' <summary>
        ''' datosIncisoEmision declares its own PropertyChanged, separate from the request and
        ''' response hierarchy, because it inherits directly from Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender passed is always Me, so a handler attached to several instances can tell
            ' them apart by that argument.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="SDTClientes.SDTClientesItem", [Namespace]:="KB_ObtenerClientes")>  _
    Public Class SDTClientesSDTClientesItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' SDTClientesSDTClientesItem carries its XML type name with a dot, as
        ''' SDTClientes.SDTClientesItem, and lives in the KB_ObtenerClientes namespace. None of its
        ''' properties set Order or Form, so elements follow declaration order and are qualified in
        ''' that type namespace. Reordering the fields or properties changes the message layout.
        ''' </summary>
        Private cve_cliField As Integer

        ''' <summary>
        ''' Several members are Short, limited to -32768 through 32767. Under Option Strict Off an
        ''' Integer assigned here converts at run time and throws OverflowException when out of
        ''' range, for example 40000.
        ''' </summary>
        Private suc_emiField As Short

        Private fis_morField As String

        Private nom_cliField As String

        Private ape_patField As String

        Private ape_matField As String

        Private raz_socField As String

        Private ane_cliField As String

        Private rfc_cliField As String

        Private cve_eleField As String

        Private curpcliField As String

        ''' <summary>
        ''' As a value type, sexocli is always serialized, so an instance that was never filled in
        ''' sends 0 rather than leaving the element out.
        ''' </summary>
        Private sexocliField As Short

        Private edo_civField As Short

        Private cal_cliField As String

        Private num_cliField As String

        ''' <summary>
        ''' cod_pos is an Integer. A value written as 04510 in the XML is read as the number 4510,
        ''' so leading zeros are not kept when the object is serialized again.
        ''' </summary>
        Private cod_posField As Integer

        Private coloniaField As String

        Private municipField As Short

        Private poblaciField As String

        Private cve_estField As Short

        ''' <summary>
        ''' Nullable dates let a missing value stay distinct from a real date. Without Nullable, an
        ''' unset field would be sent as the default Date value instead of nil.
        ''' </summary>
        Private fec_nacField As System.Nullable(Of Date)

        Private nac_extField As String

        Private ocu_proField As Short

        Private act_girField As Short

        Private telefo1Field As String

        Private telefo2Field As String

        Private telefo3Field As String

        Private cor_eleField As String

        Private pag_webField As String

        Private can_conField As Short

        Private fue_ingField As String

        Private adm_conField As String

        Private car_pubField As String

        Private nom_carField As String

        Private per_carField As String

        Private apo_cliField As String

        Private dom_oriField As String

        Private num_pasField As String

        ''' <summary>
        ''' usu_cap and usu_aut are plain Integers with no Specified flag, so 0 is written whenever
        ''' they are left unset.
        ''' </summary>
        Private usu_capField As Integer

        Private usu_autField As Integer

        Private fec_altField As System.Nullable(Of Date)

        Private fec_actField As System.Nullable(Of Date)

        Private sta_cliField As String

        ''' <summary>
        ''' descuento is a Short like the other small numeric codes, so it is bound by the same
        ''' Short range and conversion rules under Option Strict Off.
        ''' </summary>
        Private descuentoField As Short

        '''<remarks/>
        Public Property cve_cli() As Integer
            Get
                ' Because no Order is given, this first declared property is also the first child
                ' element of a serialized client.
                Return Me.cve_cliField
            End Get
            Set(ByVal value As Integer)
                Me.cve_cliField = value
                Me.RaisePropertyChanged("cve_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property suc_emi() As Short
            Get
                Return Me.suc_emiField
            End Get
            Set(ByVal value As Short)
                Me.suc_emiField = value
                Me.RaisePropertyChanged("suc_emi")
            End Set
        End Property

        '''<remarks/>
        Public Property fis_mor() As String
            Get
                Return Me.fis_morField
            End Get
            Set(ByVal value As String)
                Me.fis_morField = value
                Me.RaisePropertyChanged("fis_mor")
            End Set
        End Property

        '''<remarks/>
        Public Property nom_cli() As String
            Get
                Return Me.nom_cliField
            End Get
            Set(ByVal value As String)
                Me.nom_cliField = value
                Me.RaisePropertyChanged("nom_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property ape_pat() As String
            Get
                Return Me.ape_patField
            End Get
            Set(ByVal value As String)
                Me.ape_patField = value
                Me.RaisePropertyChanged("ape_pat")
            End Set
        End Property

        '''<remarks/>
        Public Property ape_mat() As String
            Get
                Return Me.ape_matField
            End Get
            Set(ByVal value As String)
                Me.ape_matField = value
                Me.RaisePropertyChanged("ape_mat")
            End Set
        End Property

        '''<remarks/>
        Public Property raz_soc() As String
            Get
                Return Me.raz_socField
            End Get
            Set(ByVal value As String)
                Me.raz_socField = value
                Me.RaisePropertyChanged("raz_soc")
            End Set
        End Property

        '''<remarks/>
        Public Property ane_cli() As String
            Get
                Return Me.ane_cliField
            End Get
            Set(ByVal value As String)
                Me.ane_cliField = value
                Me.RaisePropertyChanged("ane_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property rfc_cli() As String
            Get
                Return Me.rfc_cliField
            End Get
            Set(ByVal value As String)
                Me.rfc_cliField = value
                Me.RaisePropertyChanged("rfc_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property cve_ele() As String
            Get
                Return Me.cve_eleField
            End Get
            Set(ByVal value As String)
                Me.cve_eleField = value
                Me.RaisePropertyChanged("cve_ele")
            End Set
        End Property

        '''<remarks/>
        Public Property curpcli() As String
            Get
                Return Me.curpcliField
            End Get
            Set(ByVal value As String)
                Me.curpcliField = value
                Me.RaisePropertyChanged("curpcli")
            End Set
        End Property

        '''<remarks/>
        Public Property sexocli() As Short
            Get
                Return Me.sexocliField
            End Get
            Set(ByVal value As Short)
                Me.sexocliField = value
                Me.RaisePropertyChanged("sexocli")
            End Set
        End Property

        '''<remarks/>
        Public Property edo_civ() As Short
            Get
                Return Me.edo_civField
            End Get
            Set(ByVal value As Short)
                Me.edo_civField = value
                Me.RaisePropertyChanged("edo_civ")
            End Set
        End Property

        '''<remarks/>
        Public Property cal_cli() As String
            Get
                Return Me.cal_cliField
            End Get
            Set(ByVal value As String)
                Me.cal_cliField = value
                Me.RaisePropertyChanged("cal_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property num_cli() As String
            Get
                Return Me.num_cliField
            End Get
            Set(ByVal value As String)
                Me.num_cliField = value
                Me.RaisePropertyChanged("num_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property cod_pos() As Integer
            Get
                Return Me.cod_posField
            End Get
            Set(ByVal value As Integer)
                Me.cod_posField = value
                Me.RaisePropertyChanged("cod_pos")
            End Set
        End Property

        '''<remarks/>
        Public Property colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set(ByVal value As String)
                Me.coloniaField = value
                Me.RaisePropertyChanged("colonia")
            End Set
        End Property

        '''<remarks/>
        Public Property municip() As Short
            Get
                Return Me.municipField
            End Get
            Set(ByVal value As Short)
                Me.municipField = value
                Me.RaisePropertyChanged("municip")
            End Set
        End Property

        '''<remarks/>
        Public Property poblaci() As String
            Get
                Return Me.poblaciField
            End Get
            Set(ByVal value As String)
                Me.poblaciField = value
                Me.RaisePropertyChanged("poblaci")
            End Set
        End Property

        '''<remarks/>
        Public Property cve_est() As Short
            Get
                Return Me.cve_estField
            End Get
            Set(ByVal value As Short)
                Me.cve_estField = value
                Me.RaisePropertyChanged("cve_est")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
        Public Property fec_nac() As System.Nullable(Of Date)
            Get
                ' DataType date writes only the calendar date in xs:date form, for example
                ' 1985-03-07, and drops any time of day held in the value.
                Return Me.fec_nacField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                ' IsNullable true makes a value of Nothing appear as an element marked xsi:nil,
                ' not be left out. The receiving side therefore always sees a fec_nac element.
                Me.fec_nacField = value
                Me.RaisePropertyChanged("fec_nac")
            End Set
        End Property

        '''<remarks/>
        Public Property nac_ext() As String
            Get
                Return Me.nac_extField
            End Get
            Set(ByVal value As String)
                Me.nac_extField = value
                Me.RaisePropertyChanged("nac_ext")
            End Set
        End Property

        '''<remarks/>
        Public Property ocu_pro() As Short
            Get
                Return Me.ocu_proField
            End Get
            Set(ByVal value As Short)
                Me.ocu_proField = value
                Me.RaisePropertyChanged("ocu_pro")
            End Set
        End Property

        '''<remarks/>
        Public Property act_gir() As Short
            Get
                Return Me.act_girField
            End Get
            Set(ByVal value As Short)
                Me.act_girField = value
                Me.RaisePropertyChanged("act_gir")
            End Set
        End Property

        '''<remarks/>
        Public Property telefo1() As String
            Get
                Return Me.telefo1Field
            End Get
            Set(ByVal value As String)
                Me.telefo1Field = value
                Me.RaisePropertyChanged("telefo1")
            End Set
        End Property

        '''<remarks/>
        Public Property telefo2() As String
            Get
                Return Me.telefo2Field
            End Get
            Set(ByVal value As String)
                Me.telefo2Field = value
                Me.RaisePropertyChanged("telefo2")
            End Set
        End Property

        '''<remarks/>
        Public Property telefo3() As String
            Get
                Return Me.telefo3Field
            End Get
            Set(ByVal value As String)
                Me.telefo3Field = value
                Me.RaisePropertyChanged("telefo3")
            End Set
        End Property

        '''<remarks/>
        Public Property cor_ele() As String
            Get
                Return Me.cor_eleField
            End Get
            Set(ByVal value As String)
                Me.cor_eleField = value
                Me.RaisePropertyChanged("cor_ele")
            End Set
        End Property

        '''<remarks/>
        Public Property pag_web() As String
            Get
                Return Me.pag_webField
            End Get
            Set(ByVal value As String)
                Me.pag_webField = value
                Me.RaisePropertyChanged("pag_web")
            End Set
        End Property

        '''<remarks/>
        Public Property can_con() As Short
            Get
                Return Me.can_conField
            End Get
            Set(ByVal value As Short)
                Me.can_conField = value
                Me.RaisePropertyChanged("can_con")
            End Set
        End Property

        '''<remarks/>
        Public Property fue_ing() As String
            Get
                Return Me.fue_ingField
            End Get
            Set(ByVal value As String)
                Me.fue_ingField = value
                Me.RaisePropertyChanged("fue_ing")
            End Set
        End Property

        '''<remarks/>
        Public Property adm_con() As String
            Get
                Return Me.adm_conField
            End Get
            Set(ByVal value As String)
                Me.adm_conField = value
                Me.RaisePropertyChanged("adm_con")
            End Set
        End Property

        '''<remarks/>
        Public Property car_pub() As String
            Get
                Return Me.car_pubField
            End Get
            Set(ByVal value As String)
                Me.car_pubField = value
                Me.RaisePropertyChanged("car_pub")
            End Set
        End Property

        '''<remarks/>
        Public Property nom_car() As String
            Get
                Return Me.nom_carField
            End Get
            Set(ByVal value As String)
                Me.nom_carField = value
                Me.RaisePropertyChanged("nom_car")
            End Set
        End Property

        '''<remarks/>
        Public Property per_car() As String
            Get
                Return Me.per_carField
            End Get
            Set(ByVal value As String)
                Me.per_carField = value
                Me.RaisePropertyChanged("per_car")
            End Set
        End Property

        '''<remarks/>
        Public Property apo_cli() As String
            Get
                Return Me.apo_cliField
            End Get
            Set(ByVal value As String)
                Me.apo_cliField = value
                Me.RaisePropertyChanged("apo_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property dom_ori() As String
            Get
                Return Me.dom_oriField
            End Get
            Set(ByVal value As String)
                Me.dom_oriField = value
                Me.RaisePropertyChanged("dom_ori")
            End Set
        End Property

        '''<remarks/>
        Public Property num_pas() As String
            Get
                Return Me.num_pasField
            End Get
            Set(ByVal value As String)
                Me.num_pasField = value
                Me.RaisePropertyChanged("num_pas")
            End Set
        End Property

        '''<remarks/>
        Public Property usu_cap() As Integer
            Get
                Return Me.usu_capField
            End Get
            Set(ByVal value As Integer)
                Me.usu_capField = value
                Me.RaisePropertyChanged("usu_cap")
            End Set
        End Property

        '''<remarks/>
        Public Property usu_aut() As Integer
            Get
                Return Me.usu_autField
            End Get
            Set(ByVal value As Integer)
                Me.usu_autField = value
                Me.RaisePropertyChanged("usu_aut")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
        Public Property fec_alt() As System.Nullable(Of Date)
            Get
                ' fec_alt follows the same rules as fec_nac: date only, and nil when Nothing.
                Return Me.fec_altField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.fec_altField = value
                Me.RaisePropertyChanged("fec_alt")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
        Public Property fec_act() As System.Nullable(Of Date)
            Get
                ' fec_act follows the same rules as fec_nac. A Date with a time part loses the
                ' time when it is written.
                Return Me.fec_actField
            End Get
            Set(ByVal value As System.Nullable(Of Date))
                Me.fec_actField = value
                Me.RaisePropertyChanged("fec_act")
            End Set
        End Property

        '''<remarks/>
        Public Property sta_cli() As String
            Get
                Return Me.sta_cliField
            End Get
            Set(ByVal value As String)
                Me.sta_cliField = value
                Me.RaisePropertyChanged("sta_cli")
            End Set
        End Property

        '''<remarks/>
        Public Property descuento() As Short
            Get
                Return Me.descuentoField
            End Get
            Set(ByVal value As Short)
                Me.descuentoField = value
                Me.RaisePropertyChanged("descuento")
            End Set
        End Property

        ''' <summary>
        ''' Like datosIncisoEmision, this class has its own event because it does not share a base
        ''' with the request and response types.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same helper pattern as the base classes, kept here so every setter in this long
            ' list can report its change with one call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(emisionPolizaRequest)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cotizacionRequest))>  _
    Public Class request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The only member shared by every request. Being in the base class, token is written
        ''' before any subclass element on the wire.
        ''' </summary>
        Private tokenField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property token() As String
            Get
                ' Nothing in this class checks or fills the token, so a request sent with it as
                ' Nothing simply carries no token element.
                Return Me.tokenField
            End Get
            Set(ByVal value As String)
                Me.tokenField = value
                Me.RaisePropertyChanged("token")
            End Set
        End Property

        ''' <summary>
        ''' XmlInclude on request lets the serializer accept emisionPolizaRequest and
        ''' cotizacionRequest where a request is expected, marking them with xsi:type. A new
        ''' subclass must be added to that list too, or serializing it through a request reference
        ''' fails.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Subclass setters run through here, so they share this one event with the token
            ' property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://com.gs.gsautos.ws.cotizacionEmision")>  _
    Public Class emisionPolizaRequest
        Inherits request

        ''' <summary>
        ''' Embeds a full client record. Its child elements take the KB_ObtenerClientes namespace of
        ''' their own type, while the cliente element itself is unqualified.
        ''' </summary>
        Private clienteField As SDTClientesSDTClientesItem

        Private datosIncisoEmisionField As datosIncisoEmision

        ''' <summary>
        ''' The Integer members from here to idPaquete are always serialized. An unset one is sent
        ''' as 0, which the service cannot tell apart from a real 0.
        ''' </summary>
        Private idAgenteCompartidoField As Integer

        Private idClienteField As Integer

        Private idCotizacionField As Integer

        Private idFormaPagoField As Integer

        Private idPaqueteField As Integer

        ''' <summary>
        ''' inicioVigencia has no DataType, so it goes out as xs:dateTime with its time part, unlike
        ''' the date-only fields of the client record.
        ''' </summary>
        Private inicioVigenciaField As Date

        ''' <summary>
        ''' Holds the Specified flag, which is False by default. While it stays False the serializer
        ''' leaves inicioVigencia out even if a date was assigned.
        ''' </summary>
        Private inicioVigenciaFieldSpecified As Boolean

        Private porcenComisionAgente2Field As Integer
        ''' <summary>
        ''' Order 0 here follows the inherited token element, so cliente is the second element of
        ''' the request.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property cliente As SDTClientesSDTClientesItem
            Get
                Return Me.clienteField
            End Get
            Set(value As SDTClientesSDTClientesItem)
                Me.clienteField = value
                Me.RaisePropertyChanged("cliente")
            End Set
        End Property
        ''' <summary>
        ''' The property has the same name as its type. References inside this class to
        ''' datosIncisoEmision resolve to the property, not the class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property datosIncisoEmision As datosIncisoEmision
            Get
                Return Me.datosIncisoEmisionField
            End Get
            Set(value As datosIncisoEmision)
                Me.datosIncisoEmisionField = value
                Me.RaisePropertyChanged("datosIncisoEmision")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
        Public Property idAgenteCompartido As Integer
            Get
                Return Me.idAgenteCompartidoField
            End Get
            Set(value As Integer)
                Me.idAgenteCompartidoField = value
                Me.RaisePropertyChanged("idAgenteCompartido")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
        Public Property idCliente As Integer
            Get
                Return Me.idClienteField
            End Get
            Set(value As Integer)
                Me.idClienteField = value
                Me.RaisePropertyChanged("idCliente")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
        Public Property idCotizacion As Integer
            Get
                Return Me.idCotizacionField
            End Get
            Set(value As Integer)
                Me.idCotizacionField = value
                Me.RaisePropertyChanged("idCotizacion")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
        Public Property idFormaPago As Integer
            Get
                Return Me.idFormaPagoField
            End Get
            Set(value As Integer)
                Me.idFormaPagoField = value
                Me.RaisePropertyChanged("idFormaPago")
            End Set
        End Property
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
        Public Property idPaquete As Integer
            Get
                Return Me.idPaqueteField
            End Get
            Set(value As Integer)
                Me.idPaqueteField = value
                Me.RaisePropertyChanged("idPaquete")
            End Set
        End Property
        ''' <summary>
        ''' Setting this property alone is not enough to send it. Callers must also set
        ''' inicioVigenciaSpecified to True, and on reading, the serializer sets that flag to True
        ''' when the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)> _
        Public Property inicioVigencia As Date
            Get
                Return Me.inicioVigenciaField
            End Get
            Set(value As Date)
                Me.inicioVigenciaField = value
                Me.RaisePropertyChanged("inicioVigencia")
            End Set
        End Property
        ''' <summary>
        ''' XmlIgnore keeps the flag out of the XML. Because it is ignored, it does not need an
        ''' Order value while its neighbors have one. XmlSerializer links it to inicioVigencia by
        ''' the name pattern alone.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property inicioVigenciaSpecified As Boolean
            Get
                Return Me.inicioVigenciaFieldSpecified
            End Get
            Set(value As Boolean)
                ' Changing the flag raises its own notification, separate from inicioVigencia, so
                ' bindings that depend on both must listen for both names.
                Me.inicioVigenciaFieldSpecified = value
                Me.RaisePropertyChanged("inicioVigenciaSpecified")
            End Set
        End Property
        ''' <summary>
        ''' Order 8 makes this the last element of the request. Any new member must take an Order
        ''' not already used in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)> _
        Public Property porcenComisionAgente2 As Integer
            Get
                Return Me.porcenComisionAgente2Field
            End Get
            Set(value As Integer)
                Me.porcenComisionAgente2Field = value
                Me.RaisePropertyChanged("porcenComisionAgente2")
            End Set
        End Property
    End Class
End Namespace
