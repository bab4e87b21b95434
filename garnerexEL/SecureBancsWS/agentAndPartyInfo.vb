' Holds the data of XML messages about insurance agents, parties and their contact details, and a
' search request or result that pairs a policy number and a risk number with a list of parties.
' XmlSerializer reads and writes each class through its public properties, in the sequence set by
' their Order values, and nests partyInfo inside searchAccBeneficiaryInfo and contactInfo inside
' partyInfo. Every property setter stores the value in its private field and then raises
' PropertyChanged, so binding code sees each change, including each one made while an object is
' deserialized. Each Decimal or Date element has a Boolean Specified companion, and a caller must
' set the value and its companion together or the element is left out.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace SecureBancsWS

    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor, which this class gets implicitly
    ''' because it declares none; adding a constructor with parameters without also declaring an
    ''' empty one would make deserialization fail. The XmlType namespace here is the same one used
    ''' by partyInfo and contactInfo, so all three types belong to one schema namespace.
    ''' DebuggerStepThrough makes the debugger step over these simple accessors, so breakpoints
    ''' inside them are skipped while stepping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class agentInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each String field stays Nothing until it is set, and XmlSerializer writes no element for
        ''' a Nothing string, so an untouched agent yields only the elements that were actually
        ''' assigned.
        ''' </summary>
        Private agentCodeField As String

        Private mainAgentField As String

        ''' <summary>
        ''' This percentage is kept as text, so nothing here checks that it is numeric or within any
        ''' range; a reader must parse it, whereas cessionPercentage below is a real Decimal.
        ''' </summary>
        Private participationPercentageField As String

        ''' <summary>
        ''' A Decimal cannot be Nothing, so a new instance holds 0 here, and that 0 cannot be told
        ''' apart from a sent zero without the flag below.
        ''' </summary>
        Private cessionPercentageField As Decimal

        ''' <summary>
        ''' Starts False, so cessionPercentage is left out of the XML until a caller or the
        ''' deserializer sets this flag to True.
        ''' </summary>
        Private cessionPercentageFieldSpecified As Boolean

        Private centroProduccionField As String

        Private promotorCodeField As String

        Private ejecutivoComercialField As String

        Private oficinaField As String

        Private zonaField As String

        Private territorioField As String

        Private vicepresidenciaField As String

        Private companiaField As String

        Private tipoPersonaField As String

        ''' <summary>
        ''' The element name comes from the property name because no ElementName is given, so
        ''' renaming the property changes the XML contract. XmlSerializer rejects a type in which
        ''' some serialized members carry Order and others do not, so any new element property must
        ''' get its own Order, and the numbers fix the sequence the elements are written and
        ''' expected in.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property agentCode() As String
            Get
                Return Me.agentCodeField
            End Get
            Set
                ' The field is assigned before the event is raised, so a PropertyChanged handler
                ' that reads agentCode already sees the new value.
                Me.agentCodeField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because there is no comparison before it.
                Me.RaisePropertyChanged("agentCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property mainAgent() As String
            Get
                Return Me.mainAgentField
            End Get
            Set
                Me.mainAgentField = value
                Me.RaisePropertyChanged("mainAgent")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property participationPercentage() As String
            Get
                Return Me.participationPercentageField
            End Get
            Set
                Me.participationPercentageField = value
                Me.RaisePropertyChanged("participationPercentage")
            End Set
        End Property

        ''' <summary>
        ''' The Decimal value alone never decides whether the element is sent: assigning 12.5 here
        ''' while cessionPercentageSpecified stays False writes no cessionPercentage element,
        ''' because this setter does not touch the flag.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property cessionPercentage() As Decimal
            Get
                Return Me.cessionPercentageField
            End Get
            Set
                Me.cessionPercentageField = value
                Me.RaisePropertyChanged("cessionPercentage")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself; XmlSerializer instead consults a
        ''' Boolean property named after a member plus Specified, omitting cessionPercentage on
        ''' output when it is False and setting it to True on input when the element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cessionPercentageSpecified() As Boolean
            Get
                Return Me.cessionPercentageFieldSpecified
            End Get
            Set
                ' Setting the flag does not change cessionPercentageField, so switching it on
                ' without assigning a value sends the default 0.
                Me.cessionPercentageFieldSpecified = value
                Me.RaisePropertyChanged("cessionPercentageSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property centroProduccion() As String
            Get
                Return Me.centroProduccionField
            End Get
            Set
                Me.centroProduccionField = value
                Me.RaisePropertyChanged("centroProduccion")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property promotorCode() As String
            Get
                Return Me.promotorCodeField
            End Get
            Set
                Me.promotorCodeField = value
                Me.RaisePropertyChanged("promotorCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property ejecutivoComercial() As String
            Get
                Return Me.ejecutivoComercialField
            End Get
            Set
                Me.ejecutivoComercialField = value
                Me.RaisePropertyChanged("ejecutivoComercial")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property oficina() As String
            Get
                Return Me.oficinaField
            End Get
            Set
                Me.oficinaField = value
                Me.RaisePropertyChanged("oficina")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property zona() As String
            Get
                Return Me.zonaField
            End Get
            Set
                Me.zonaField = value
                Me.RaisePropertyChanged("zona")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property territorio() As String
            Get
                Return Me.territorioField
            End Get
            Set
                Me.territorioField = value
                Me.RaisePropertyChanged("territorio")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property vicepresidencia() As String
            Get
                Return Me.vicepresidenciaField
            End Get
            Set
                Me.vicepresidenciaField = value
                Me.RaisePropertyChanged("vicepresidencia")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property compania() As String
            Get
                Return Me.companiaField
            End Get
            Set
                Me.companiaField = value
                Me.RaisePropertyChanged("compania")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property tipoPersona() As String
            Get
                Return Me.tipoPersonaField
            End Get
            Set
                Me.tipoPersonaField = value
                Me.RaisePropertyChanged("tipoPersona")
            End Set
        End Property

        ''' <summary>
        ''' No PropertyChanged handler is required: RaiseEvent does nothing when no handler is
        ''' attached, so the object also works with no binding at all.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a derived class can raise the same notification for its own members. The
        ''' name passed must match a property name exactly, since listeners compare the string;
        ''' renaming a property without updating its literal silently breaks those listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender passed is always this instance, and a new PropertyChangedEventArgs is
            ' made for each call.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the other three classes, this type is placed in a different XML namespace, so its own
    ''' type name is qualified by that namespace while the partyInfo items it contains keep the
    ''' common namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class searchAccBeneficiaryInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private policyNumberField As String

        Private riskNumberField As String

        ''' <summary>
        ''' Stays Nothing until assigned, so code that loops over accBeneficiaryInfo must test for
        ''' Nothing first.
        ''' </summary>
        Private accBeneficiaryInfoField() As partyInfo

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property policyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("policyNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property riskNumber() As String
            Get
                Return Me.riskNumberField
            End Get
            Set
                Me.riskNumberField = value
                Me.RaisePropertyChanged("riskNumber")
            End Set
        End Property

        ''' <summary>
        ''' Because this is XmlElement on an array rather than XmlArray, the items are written as
        ''' repeated sibling accBeneficiaryInfo elements with no wrapper element around them.
        ''' IsNullable True means a Nothing entry in the array is written as an empty element marked
        ''' xsi:nil instead of being skipped, so the item count is kept.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("accBeneficiaryInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property accBeneficiaryInfo() As partyInfo()
            Get
                ' The getter hands out the stored array reference, so changing or replacing an
                ' item through it alters this object without going through the setter and raises
                ' no PropertyChanged.
                Return Me.accBeneficiaryInfoField
            End Get
            Set
                ' Only replacing the whole array notifies listeners; an array with three parties
                ' swapped for one with two raises a single accBeneficiaryInfo change.
                Me.accBeneficiaryInfoField = value
                Me.RaisePropertyChanged("accBeneficiaryInfo")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Describes one party, with names, dates, identifiers, role flags, a list of contactInfo
    ''' entries and one dxnInfo element; it is the item type of the accBeneficiaryInfo array above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class partyInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private partyCodeField As String

        Private partyRoleField As String

        Private partyTypeField As String

        Private initialField As String

        Private nameField As String

        Private fatherLastNameField As String

        Private motherLastNameField As String

        ''' <summary>
        ''' Date is a value type, so an unset startDate holds Date.MinValue rather than Nothing, and
        ''' startDateSpecified decides whether it is sent.
        ''' </summary>
        Private startDateField As Date

        ''' <summary>
        ''' Starts False, so startDate stays out of the XML until this flag becomes True.
        ''' </summary>
        Private startDateFieldSpecified As Boolean

        Private endDateField As Date

        Private endDateFieldSpecified As Boolean

        Private genderField As String

        Private dateofBirthField As Date

        Private dateofBirthFieldSpecified As Boolean

        Private taxIdField As String

        Private occupationField As String

        Private curpIdField As String

        Private voterIdField As String

        Private parentPartyCodeField As String

        Private maritalStatusField As String

        Private professionField As String

        ''' <summary>
        ''' Kept as text with no numeric check, like participationPercentage in agentInfo; the
        ''' property name, spelling included, is the element name, so changing it changes the XML.
        ''' </summary>
        Private benficiaryPercentageField As String

        Private cancellationAllowedField As String

        Private mainDriverField As String

        Private isAlsoPolicyHolderField As String

        ''' <summary>
        ''' Stays Nothing until assigned, in which case no contactInfo elements are written.
        ''' </summary>
        Private contactInfoField() As contactInfo

        ''' <summary>
        ''' A single nested element rather than an array, so at most one dxnInfo is written for each
        ''' party, and it is left out while the field is Nothing.
        ''' </summary>
        Private dxnInfoField As dxnInfo

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property partyCode() As String
            Get
                Return Me.partyCodeField
            End Get
            Set
                Me.partyCodeField = value
                Me.RaisePropertyChanged("partyCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property partyRole() As String
            Get
                Return Me.partyRoleField
            End Get
            Set
                Me.partyRoleField = value
                Me.RaisePropertyChanged("partyRole")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property partyType() As String
            Get
                Return Me.partyTypeField
            End Get
            Set
                Me.partyTypeField = value
                Me.RaisePropertyChanged("partyType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property initial() As String
            Get
                Return Me.initialField
            End Get
            Set
                Me.initialField = value
                Me.RaisePropertyChanged("initial")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property fatherLastName() As String
            Get
                Return Me.fatherLastNameField
            End Get
            Set
                Me.fatherLastNameField = value
                Me.RaisePropertyChanged("fatherLastName")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property motherLastName() As String
            Get
                Return Me.motherLastNameField
            End Get
            Set
                Me.motherLastNameField = value
                Me.RaisePropertyChanged("motherLastName")
            End Set
        End Property

        ''' <summary>
        ''' With no DataType given, this Date is written as an xs:dateTime, keeping the time of day
        ''' and, depending on the value's Kind, a time-zone offset.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property startDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("startDate")
            End Set
        End Property

        ''' <summary>
        ''' The same Specified rule as cessionPercentageSpecified: False omits startDate on output,
        ''' and the deserializer sets it to True when the element arrives.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property startDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
                Me.RaisePropertyChanged("startDateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written as an xs:dateTime like startDate, and only when endDateSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property endDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("endDate")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property endDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
                Me.RaisePropertyChanged("endDateSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("gender")
            End Set
        End Property

        ''' <summary>
        ''' DataType date makes this an xs:date, so only the calendar date is written and any time
        ''' of day in the value is dropped; on reading, the time part comes back as midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=10)>  _
        Public Property dateofBirth() As Date
            Get
                Return Me.dateofBirthField
            End Get
            Set
                Me.dateofBirthField = value
                Me.RaisePropertyChanged("dateofBirth")
            End Set
        End Property

        ''' <summary>
        ''' Without this flag set to True, a dateofBirth that was assigned is still left out of the
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dateofBirthSpecified() As Boolean
            Get
                Return Me.dateofBirthFieldSpecified
            End Get
            Set
                Me.dateofBirthFieldSpecified = value
                Me.RaisePropertyChanged("dateofBirthSpecified")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property taxId() As String
            Get
                Return Me.taxIdField
            End Get
            Set
                Me.taxIdField = value
                Me.RaisePropertyChanged("taxId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property occupation() As String
            Get
                Return Me.occupationField
            End Get
            Set
                Me.occupationField = value
                Me.RaisePropertyChanged("occupation")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property curpId() As String
            Get
                Return Me.curpIdField
            End Get
            Set
                Me.curpIdField = value
                Me.RaisePropertyChanged("curpId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property voterId() As String
            Get
                Return Me.voterIdField
            End Get
            Set
                Me.voterIdField = value
                Me.RaisePropertyChanged("voterId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property parentPartyCode() As String
            Get
                Return Me.parentPartyCodeField
            End Get
            Set
                Me.parentPartyCodeField = value
                Me.RaisePropertyChanged("parentPartyCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property maritalStatus() As String
            Get
                Return Me.maritalStatusField
            End Get
            Set
                Me.maritalStatusField = value
                Me.RaisePropertyChanged("maritalStatus")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property profession() As String
            Get
                Return Me.professionField
            End Get
            Set
                Me.professionField = value
                Me.RaisePropertyChanged("profession")
            End Set
        End Property

        ''' <summary>
        ''' Set on each entry of the accBeneficiaryInfo array; nothing in this class checks that the
        ''' entries add up to any total.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property benficiaryPercentage() As String
            Get
                Return Me.benficiaryPercentageField
            End Get
            Set
                Me.benficiaryPercentageField = value
                Me.RaisePropertyChanged("benficiaryPercentage")
            End Set
        End Property

        ''' <summary>
        ''' Held as free text instead of a Boolean, so any string the service sends passes through
        ''' unchanged, and Nothing means the element is absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property cancellationAllowed() As String
            Get
                Return Me.cancellationAllowedField
            End Get
            Set
                Me.cancellationAllowedField = value
                Me.RaisePropertyChanged("cancellationAllowed")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property mainDriver() As String
            Get
                Return Me.mainDriverField
            End Get
            Set
                Me.mainDriverField = value
                Me.RaisePropertyChanged("mainDriver")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property isAlsoPolicyHolder() As String
            Get
                Return Me.isAlsoPolicyHolderField
            End Get
            Set
                Me.isAlsoPolicyHolderField = value
                Me.RaisePropertyChanged("isAlsoPolicyHolder")
            End Set
        End Property

        ''' <summary>
        ''' Repeated contactInfo elements with no wrapper, in the same way as accBeneficiaryInfo;
        ''' with IsNullable True, a Nothing entry is written as a nil element rather than dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("contactInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=22)>  _
        Public Property contactInfo() As contactInfo()
            Get
                ' Returns the stored array reference, so edits to its entries bypass the setter
                ' and raise no notification.
                Return Me.contactInfoField
            End Get
            Set
                Me.contactInfoField = value
                Me.RaisePropertyChanged("contactInfo")
            End Set
        End Property

        ''' <summary>
        ''' The property has the same name as its type, which VB allows; the Order of 23 places this
        ''' element after every contactInfo element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
        Public Property dxnInfo() As dxnInfo
            Get
                Return Me.dxnInfoField
            End Get
            Set
                Me.dxnInfoField = value
                Me.RaisePropertyChanged("dxnInfo")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each class has its own copy of this helper and event, so a handler attached to a
        ''' partyInfo is not told about changes inside its contactInfo items or its dxnInfo.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one postal or contact record; the schema namespace is the same as agentInfo and
    ''' partyInfo, and its elements are written unqualified, as elsewhere.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class contactInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Every field in this class is a String, so each one starts as Nothing and its element is
        ''' written only after it has been set.
        ''' </summary>
        Private contactTypeField As String

        ''' <summary>
        ''' House and interior numbers are text, so values with letters or dashes are kept as given
        ''' and are never converted or checked.
        ''' </summary>
        Private houseNumberField As String

        Private streetField As String

        Private interiorNumberField As String

        Private neighborhoodField As String

        Private cityField As String

        Private stateField As String

        Private countryField As String

        ''' <summary>
        ''' Storing the postal code as text keeps leading zeros, so a code such as 00123 goes out as
        ''' sent, where a numeric type would turn it into 123.
        ''' </summary>
        Private postalCodeField As String

        ''' <summary>
        ''' The phone number and extension are plain text with no format check.
        ''' </summary>
        Private phoneNumberField As String

        Private emailField As String

        Private extensionField As String

        Private neighborhoodDescField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property contactType() As String
            Get
                Return Me.contactTypeField
            End Get
            Set
                Me.contactTypeField = value
                Me.RaisePropertyChanged("contactType")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property houseNumber() As String
            Get
                Return Me.houseNumberField
            End Get
            Set
                Me.houseNumberField = value
                Me.RaisePropertyChanged("houseNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
                Me.RaisePropertyChanged("street")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property interiorNumber() As String
            Get
                Return Me.interiorNumberField
            End Get
            Set
                Me.interiorNumberField = value
                Me.RaisePropertyChanged("interiorNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property neighborhood() As String
            Get
                Return Me.neighborhoodField
            End Get
            Set
                Me.neighborhoodField = value
                Me.RaisePropertyChanged("neighborhood")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("city")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property state() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("state")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property postalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("postalCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property phoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("phoneNumber")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property

        ''' <summary>
        ''' The brackets only escape the identifier in VB; the property name, and so the element
        ''' name written by XmlSerializer, is still plain extension.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property [extension]() As String
            Get
                Return Me.extensionField
            End Get
            Set
                Me.extensionField = value
                Me.RaisePropertyChanged("extension")
            End Set
        End Property

        ''' <summary>
        ''' Order 12 makes neighborhoodDesc the last element of a contact record, after extension.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property neighborhoodDesc() As String
            Get
                Return Me.neighborhoodDescField
            End Get
            Set
                Me.neighborhoodDescField = value
                Me.RaisePropertyChanged("neighborhoodDesc")
            End Set
        End Property

        ''' <summary>
        ''' Raised by every setter in this class, after the new value has been stored.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The event args carry only the property name; listeners must read the property again to
        ''' get the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
