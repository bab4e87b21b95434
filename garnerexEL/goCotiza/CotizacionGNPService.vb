Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace goCotiza

    ''' <summary>
    ''' Issuance request body, written by XmlSerializer in the layout namespace of the type. The
    ''' Order values, not the order of declaration, fix the sequence of child elements. Every member
    ''' is marked IsNullable, so a member left as Nothing is still written, as an empty element with
    ''' xsi:nil="true", rather than left out.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://layout.ws.gnp.com.mx"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> Public Class RequestEmisionAutos
        Inherits AbstractInput

        ''' <summary>
        ''' The backing fields hold raw text. This class does no parsing, trimming or validation, so
        ''' codes, flags and dates go out exactly as assigned.
        ''' </summary>
        Private tobservacionField As String

        ''' <summary>
        ''' Backing field for the Order 1 element, so cobservacion is always written right after
        ''' tobservacion, whatever either one holds.
        ''' </summary>
        Private cobservacionField As String

        ''' <summary>
        ''' Both term dates are plain strings. No date format is applied here, and nothing checks
        ''' that fechaFinVigencia falls after fechaInicioVigencia.
        ''' </summary>
        Private fechaInicioVigenciaField As String

        ''' <summary>
        ''' Written at Order 3, immediately after fechaInicioVigencia, so the two term dates sit
        ''' next to each other in the XML.
        ''' </summary>
        Private fechaFinVigenciaField As String

        ''' <summary>
        ''' Written at Order 4. The serializer escapes characters such as &amp; and &lt; in the
        ''' element text, but otherwise sends the value exactly as assigned.
        ''' </summary>
        Private usuarioField As String

        ''' <summary>
        ''' Serialized as an ordinary element right after usuario, with the same verbatim handling
        ''' as every other member.
        ''' </summary>
        Private passwordField As String

        ''' <summary>
        ''' First of four intermediary strings written one after another at Orders 6 through 9, in
        ''' the same sequence as they are declared.
        ''' </summary>
        Private intermediarioField As String

        Private intermediarioUDIField As String

        Private intermediarioPromotorField As String

        Private intermediarioCoordinadorField As String

        Private numeroCaratulaField As String

        ''' <summary>
        ''' formaPago is written at Order 11, just before the two collection-channel strings at
        ''' Orders 12 and 13.
        ''' </summary>
        Private formaPagoField As String

        Private canalCobroField As String

        Private canalCobroSubsecuentesField As String

        ''' <summary>
        ''' referencia1, referencia2 and referencia2Valor take Orders 14, 15 and 16. Nothing here
        ''' requires referencia2Valor to be set only when referencia2 is.
        ''' </summary>
        Private referencia1Field As String

        Private referencia2Field As String

        Private referencia2ValorField As String

        Private folioField As String

        Private codigoCECField As String

        Private beneficiarioField As String

        Private incluirDocumentacionField As String

        ''' <summary>
        ''' Holds a reference to the Asegurado object, since Asegurado is a class. Later edits to
        ''' that object are serialized with this request, but they raise change notifications only
        ''' on the Asegurado, not here.
        ''' </summary>
        Private aseguradoField As Asegurado

        ''' <summary>
        ''' Written at Order 22, between the asegurado and vehiculo elements.
        ''' </summary>
        Private contratanteField As Contratante

        Private vehiculoField As Vehiculo

        ''' <summary>
        ''' Nothing here is written as a nil elementosAdicionales element. An empty array is written
        ''' as an empty wrapper element with no children, so the two are not the same on the wire.
        ''' </summary>
        Private elementosAdicionalesField() As ElementoAdicional

        ''' <summary>
        ''' Written at Order 25, after the elementosAdicionales wrapper and before incluirCFD.
        ''' </summary>
        Private paqueteField As PaqueteIn

        Private incluirCFDField As String

        ''' <summary>
        ''' Form Unqualified writes the child element without a namespace, even though the type
        ''' itself lives in the layout namespace. Order 0 makes this the first child.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)> _
        Public Property tobservacion() As String
            Get
                ' The getter returns the field with no defaulting, so reading a member that was
                ' never set yields Nothing.
                Return Me.tobservacionField
            End Get
            Set(ByVal value As String)
                Me.tobservacionField = value
                ' The property name is passed as a literal that the compiler does not check.
                ' Renaming the property requires renaming this string as well.
                Me.RaisePropertyChanged("tobservacion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=1)> _
        Public Property cobservacion() As String
            Get
                Return Me.cobservacionField
            End Get
            Set(ByVal value As String)
                Me.cobservacionField = value
                ' The field is assigned before RaisePropertyChanged runs, so a handler that reads
                ' cobservacion sees the new value.
                Me.RaisePropertyChanged("cobservacion")
            End Set
        End Property

        ''' <summary>
        ''' Example: Nothing produces a nil fechaInicioVigencia element, while an empty string
        ''' produces an empty element with no nil attribute. The service therefore receives two
        ''' different things for these two values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=2)> _
        Public Property fechaInicioVigencia() As String
            Get
                Return Me.fechaInicioVigenciaField
            End Get
            Set(ByVal value As String)
                Me.fechaInicioVigenciaField = value
                Me.RaisePropertyChanged("fechaInicioVigencia")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=3)> _
        Public Property fechaFinVigencia() As String
            Get
                Return Me.fechaFinVigenciaField
            End Get
            Set(ByVal value As String)
                Me.fechaFinVigenciaField = value
                Me.RaisePropertyChanged("fechaFinVigencia")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=4)> _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set(ByVal value As String)
                ' The setter has no equality check, so assigning the same usuario again still
                ' calls RaisePropertyChanged.
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=5)> _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set(ByVal value As String)
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property

        ''' <summary>
        ''' The four intermediary properties are independent. None is derived from or checked
        ''' against another in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=6)> _
        Public Property intermediario() As String
            Get
                Return Me.intermediarioField
            End Get
            Set(ByVal value As String)
                Me.intermediarioField = value
                Me.RaisePropertyChanged("intermediario")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=7)> _
        Public Property intermediarioUDI() As String
            Get
                Return Me.intermediarioUDIField
            End Get
            Set(ByVal value As String)
                Me.intermediarioUDIField = value
                Me.RaisePropertyChanged("intermediarioUDI")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=8)> _
        Public Property intermediarioPromotor() As String
            Get
                Return Me.intermediarioPromotorField
            End Get
            Set(ByVal value As String)
                Me.intermediarioPromotorField = value
                Me.RaisePropertyChanged("intermediarioPromotor")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=9)> _
        Public Property intermediarioCoordinador() As String
            Get
                Return Me.intermediarioCoordinadorField
            End Get
            Set(ByVal value As String)
                Me.intermediarioCoordinadorField = value
                Me.RaisePropertyChanged("intermediarioCoordinador")
            End Set
        End Property

        ''' <summary>
        ''' Order 10 places numeroCaratula between the intermediary run and formaPago.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=10)> _
        Public Property numeroCaratula() As String
            Get
                Return Me.numeroCaratulaField
            End Get
            Set(ByVal value As String)
                Me.numeroCaratulaField = value
                Me.RaisePropertyChanged("numeroCaratula")
            End Set
        End Property

        ''' <summary>
        ''' Kept as a string, so no numeric or enumerated check is applied to the payment-form value
        ''' before it is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=11)> _
        Public Property formaPago() As String
            Get
                Return Me.formaPagoField
            End Get
            Set(ByVal value As String)
                Me.formaPagoField = value
                Me.RaisePropertyChanged("formaPago")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=12)> _
        Public Property canalCobro() As String
            Get
                Return Me.canalCobroField
            End Get
            Set(ByVal value As String)
                Me.canalCobroField = value
                Me.RaisePropertyChanged("canalCobro")
            End Set
        End Property

        ''' <summary>
        ''' canalCobro at Order 12 and canalCobroSubsecuentes at Order 13 are stored separately.
        ''' Setting one never copies into the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=13)> _
        Public Property canalCobroSubsecuentes() As String
            Get
                Return Me.canalCobroSubsecuentesField
            End Get
            Set(ByVal value As String)
                Me.canalCobroSubsecuentesField = value
                Me.RaisePropertyChanged("canalCobroSubsecuentes")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=14)> _
        Public Property referencia1() As String
            Get
                Return Me.referencia1Field
            End Get
            Set(ByVal value As String)
                Me.referencia1Field = value
                Me.RaisePropertyChanged("referencia1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=15)> _
        Public Property referencia2() As String
            Get
                Return Me.referencia2Field
            End Get
            Set(ByVal value As String)
                Me.referencia2Field = value
                Me.RaisePropertyChanged("referencia2")
            End Set
        End Property

        ''' <summary>
        ''' Order 16 closes the reference group. Its value is written whether or not referencia2
        ''' holds anything.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=16)> _
        Public Property referencia2Valor() As String
            Get
                Return Me.referencia2ValorField
            End Get
            Set(ByVal value As String)
                Me.referencia2ValorField = value
                Me.RaisePropertyChanged("referencia2Valor")
            End Set
        End Property

        ''' <summary>
        ''' folio is written at Order 17, after the three reference elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=17)> _
        Public Property folio() As String
            Get
                Return Me.folioField
            End Get
            Set(ByVal value As String)
                Me.folioField = value
                Me.RaisePropertyChanged("folio")
            End Set
        End Property

        ''' <summary>
        ''' codigoCEC is written at Order 18, between folio and beneficiario.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=18)> _
        Public Property codigoCEC() As String
            Get
                Return Me.codigoCECField
            End Get
            Set(ByVal value As String)
                Me.codigoCECField = value
                Me.RaisePropertyChanged("codigoCEC")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=19)> _
        Public Property beneficiario() As String
            Get
                Return Me.beneficiarioField
            End Get
            Set(ByVal value As String)
                Me.beneficiarioField = value
                Me.RaisePropertyChanged("beneficiario")
            End Set
        End Property

        ''' <summary>
        ''' Declared as String rather than Boolean, so the serializer writes the assigned text
        ''' unchanged and never converts it to true or false.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=20)> _
        Public Property incluirDocumentacion() As String
            Get
                Return Me.incluirDocumentacionField
            End Get
            Set(ByVal value As String)
                Me.incluirDocumentacionField = value
                Me.RaisePropertyChanged("incluirDocumentacion")
            End Set
        End Property

        ''' <summary>
        ''' Written as a nested element that follows the Asegurado type's own Order sequence.
        ''' Nothing gives a nil element, not a missing one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=21)> _
        Public Property asegurado() As Asegurado
            Get
                Return Me.aseguradoField
            End Get
            Set(ByVal value As Asegurado)
                Me.aseguradoField = value
                Me.RaisePropertyChanged("asegurado")
            End Set
        End Property

        ''' <summary>
        ''' The nested contratante element takes its inner child order from the Contratante type,
        ''' not from this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=22)> _
        Public Property contratante() As Contratante
            Get
                Return Me.contratanteField
            End Get
            Set(ByVal value As Contratante)
                Me.contratanteField = value
                Me.RaisePropertyChanged("contratante")
            End Set
        End Property

        ''' <summary>
        ''' Written at Order 23, before the elementosAdicionales wrapper at Order 24.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=23)> _
        Public Property vehiculo() As Vehiculo
            Get
                Return Me.vehiculoField
            End Get
            Set(ByVal value As Vehiculo)
                Me.vehiculoField = value
                Me.RaisePropertyChanged("vehiculo")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes a wrapper element named elementosAdicionales. XmlArrayItem has no
        ''' ElementName, so each entry becomes a child element named after its type,
        ''' ElementoAdicional, and it is also unqualified.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=24), _
         System.Xml.Serialization.XmlArrayItemAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> _
        Public Property elementosAdicionales() As ElementoAdicional()
            Get
                ' Example: an array of two entries is written as an elementosAdicionales wrapper
                ' with two ElementoAdicional children, and those children take no Order value of
                ' their own here.
                Return Me.elementosAdicionalesField
            End Get
            Set(ByVal value As ElementoAdicional())
                ' Stores the array reference as given. Replacing an entry in that array later
                ' changes what is serialized without raising a notification, because only this
                ' setter calls RaisePropertyChanged.
                Me.elementosAdicionalesField = value
                Me.RaisePropertyChanged("elementosAdicionales")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=25)> _
        Public Property paquete() As PaqueteIn
            Get
                ' Returns the stored PaqueteIn reference itself, so changes made through the
                ' returned object show up in the serialized request.
                Return Me.paqueteField
            End Get
            Set(ByVal value As PaqueteIn)
                Me.paqueteField = value
                Me.RaisePropertyChanged("paquete")
            End Set
        End Property

        ''' <summary>
        ''' Order 26 was the last position until indContraConductor took 27.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=26)> _
        Public Property incluirCFD() As String
            Get
                ' With Orders counted from 0, incluirCFD at Order 26 is the 27th child element
                ' that this class writes.
                Return Me.incluirCFDField
            End Get
            Set(ByVal value As String)
                Me.incluirCFDField = value
                Me.RaisePropertyChanged("incluirCFD")
            End Set
        End Property

        ''' <summary>
        ''' This member is declared after the others but is placed last in the XML only because of
        ''' Order 27. A new member needs its own unused Order value. XmlSerializer rejects a type in
        ''' which some members carry Order and others do not.
        ''' </summary>
        Private indContraConductorField As String

        ''' <summary>
        ''' Orders 0 through 27 give this class 28 child elements of its own, and this one is the
        ''' 28th. Any public members inherited from AbstractInput are written before all of them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=27)> _
        Public Property indContraConductor() As String
            Get
                Return Me.indContraConductorField
            End Get
            Set(ByVal value As String)
                ' Same assign-then-notify order as every other setter in this class. The literal
                ' must match the property name for a listener to match it.
                Me.indContraConductorField = value
                Me.RaisePropertyChanged("indContraConductor")
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Insured-person layout, nested inside RequestEmisionAutos. Its Order values 0 to 7 count
    ''' within this type only. Any public members inherited from AbstractLayout are written before
    ''' these.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://layout.ws.gnp.com.mx"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> Public Class Asegurado
        Inherits AbstractLayout

        ''' <summary>
        ''' These eight string fields map to Orders 0 through 7 in the order they are declared, but
        ''' only the Order values decide the output sequence.
        ''' </summary>
        Private nombreField As String

        Private apaternoField As String

        Private amaternoField As String

        Private fechaNacimientoField As String

        ''' <summary>
        ''' Kept as a string, so a value such as 00123 keeps its leading zeros through
        ''' serialization.
        ''' </summary>
        Private numeroIdentificacionField As String

        Private codigoClienteField As String

        Private edoCivilField As String

        Private sexoField As String

        ''' <summary>
        ''' Order 0 makes nombre the first of this type's own children inside the asegurado element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)> _
        Public Property nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set(ByVal value As String)
                Me.nombreField = value
                ' Here RaisePropertyChanged resolves through AbstractLayout, not AbstractInput as
                ' in the request class.
                Me.RaisePropertyChanged("nombre")
            End Set
        End Property

        ''' <summary>
        ''' Written at Order 1, directly after nombre. No trimming or case change is applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=1)> _
        Public Property apaterno() As String
            Get
                Return Me.apaternoField
            End Get
            Set(ByVal value As String)
                Me.apaternoField = value
                Me.RaisePropertyChanged("apaterno")
            End Set
        End Property

        ''' <summary>
        ''' Written at Order 2, so the three name strings are always adjacent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=2)> _
        Public Property amaterno() As String
            Get
                Return Me.amaternoField
            End Get
            Set(ByVal value As String)
                Me.amaternoField = value
                Me.RaisePropertyChanged("amaterno")
            End Set
        End Property

        ''' <summary>
        ''' The birth date is a string. No format or range is enforced here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=3)> _
        Public Property fechaNacimiento() As String
            Get
                Return Me.fechaNacimientoField
            End Get
            Set(ByVal value As String)
                Me.fechaNacimientoField = value
                Me.RaisePropertyChanged("fechaNacimiento")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=4)> _
        Public Property numeroIdentificacion() As String
            Get
                Return Me.numeroIdentificacionField
            End Get
            Set(ByVal value As String)
                Me.numeroIdentificacionField = value
                Me.RaisePropertyChanged("numeroIdentificacion")
            End Set
        End Property

        ''' <summary>
        ''' codigoCliente at Order 5 is a string like numeroIdentificacion, so any leading zeros or
        ''' letters in it pass through unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=5)> _
        Public Property codigoCliente() As String
            Get
                Return Me.codigoClienteField
            End Get
            Set(ByVal value As String)
                Me.codigoClienteField = value
                Me.RaisePropertyChanged("codigoCliente")
            End Set
        End Property

        ''' <summary>
        ''' Written at Order 6, just before sexo, and no set of allowed values is checked for it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=6)> _
        Public Property edoCivil() As String
            Get
                Return Me.edoCivilField
            End Get
            Set(ByVal value As String)
                Me.edoCivilField = value
                Me.RaisePropertyChanged("edoCivil")
            End Set
        End Property

        ''' <summary>
        ''' Order 7 makes sexo the last of this type's own elements inside asegurado.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=7)> _
        Public Property sexo() As String
            Get
                Return Me.sexoField
            End Get
            Set(ByVal value As String)
                ' Assigned verbatim. No set of allowed values is checked in this class.
                Me.sexoField = value
                Me.RaisePropertyChanged("sexo")
            End Set
        End Property

    End Class

End Namespace
