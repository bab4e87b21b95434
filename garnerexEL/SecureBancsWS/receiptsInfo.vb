' Plain data holders that XmlSerializer turns into XML elements and back for a web-service
' exchange of receipt amounts, customer search results and general policy search results.
' searchGeneralInfo is the widest type: it nests a policyInfo, an otherPolicyInfo, a riskInfo
' array and a receiptsInfo, and receiptsInfo in turn nests a refundReceiptsInfo.
' searchCustomerInfo carries a partyInfo array. Every class keeps private backing fields behind
' properties whose setters store the value and then raise PropertyChanged. Optional value-type
' elements depend on a companion Specified flag that callers must set alongside the value. The
' debugger steps over these members.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SecureBancsWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class receiptsInfo
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type and can never be Nothing, so this holds the default Date until
        ''' assigned; applicationDateFieldSpecified, not this value, decides whether the element
        ''' appears.
        ''' </summary>
        Private applicationDateField As Date
        
        ''' <summary>
        ''' False on a new instance, so assigning applicationDate alone still leaves the element out
        ''' of the XML until this flag is also set to True.
        ''' </summary>
        Private applicationDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Nothing string leaves the element out of the output, while an empty string still
        ''' writes an empty element, so the two are told apart on the wire.
        ''' </summary>
        Private operationTypeField As String
        
        Private operationIDField As String
        
        ''' <summary>
        ''' Each Decimal amount from here through coinsurerInstSurchargeField has no Specified
        ''' companion, so it is always serialized, writing 0 when never assigned; a reader cannot
        ''' tell an unset amount from a real zero.
        ''' </summary>
        Private totalPremiumField As Decimal
        
        Private netPremiumField As Decimal
        
        Private installmentSurchargeField As Decimal
        
        Private taxField As Decimal
        
        Private policyFeeField As Decimal
        
        Private endorsementFeeField As Decimal
        
        Private commissionField As Decimal
        
        Private cessionField As Decimal
        
        Private discountField As Decimal
        
        Private UDIField As Decimal
        
        Private coinsurerPremiumField As Decimal
        
        Private coinsurerPolicyFeeField As Decimal
        
        Private coinsurerInstSurchargeField As Decimal
        
        ''' <summary>
        ''' Nested breakdown written as a child element at the end of this type; when Nothing the
        ''' element is simply omitted. Its type repeats most amount names here but has no
        ''' totalPremium, discount, applicationDate or operation fields.
        ''' </summary>
        Private refundReceiptsInfoField As refundReceiptsInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property applicationDate() As Date
            Get
                ' No DataType is given, so this element is written as a full date-time with the
                ' time of day included, unlike cancelDate in searchGeneralInfo, which keeps only
                ' the date.
                Return Me.applicationDateField
            End Get
            Set
                ' The field is stored before the event is raised so handlers that read the
                ' property back see the new value; the event fires even when the value is
                ' unchanged.
                Me.applicationDateField = value
                Me.RaisePropertyChanged("applicationDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property applicationDateSpecified() As Boolean
            Get
                ' XmlSerializer pairs this with applicationDate through the member name plus
                ' "Specified"; XmlIgnore keeps the flag itself out of the XML.
                Return Me.applicationDateFieldSpecified
            End Get
            Set
                ' On deserialization the serializer sets this to True when the applicationDate
                ' element is present, so a False after reading means the element was absent and
                ' applicationDate holds the default Date.
                Me.applicationDateFieldSpecified = value
                ' The flag raises its own change notification, so listeners can react to the
                ' element being switched on or off separately from the date value.
                Me.RaisePropertyChanged("applicationDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property operationType() As String
            Get
                ' No validation here or in operationID: any text, including Nothing, is accepted
                ' and sent as is.
                Return Me.operationTypeField
            End Get
            Set
                Me.operationTypeField = value
                Me.RaisePropertyChanged("operationType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property operationID() As String
            Get
                Return Me.operationIDField
            End Get
            Set
                Me.operationIDField = value
                Me.RaisePropertyChanged("operationID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property totalPremium() As Decimal
            Get
                ' Elements are written and expected in the Order sequence 0 to 16. Once any
                ' serialized member of a type carries an Order, every serialized member must, so a
                ' new property here needs its own Order value or building the serializer fails.
                Return Me.totalPremiumField
            End Get
            Set
                ' Amounts are stored independently; nothing here keeps totalPremium consistent
                ' with netPremium, tax, fees or surcharges, so any such relation must be kept by
                ' the caller.
                Me.totalPremiumField = value
                Me.RaisePropertyChanged("totalPremium")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property netPremium() As Decimal
            Get
                Return Me.netPremiumField
            End Get
            Set
                Me.netPremiumField = value
                Me.RaisePropertyChanged("netPremium")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property installmentSurcharge() As Decimal
            Get
                Return Me.installmentSurchargeField
            End Get
            Set
                Me.installmentSurchargeField = value
                Me.RaisePropertyChanged("installmentSurcharge")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property tax() As Decimal
            Get
                Return Me.taxField
            End Get
            Set
                Me.taxField = value
                Me.RaisePropertyChanged("tax")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property policyFee() As Decimal
            Get
                Return Me.policyFeeField
            End Get
            Set
                Me.policyFeeField = value
                Me.RaisePropertyChanged("policyFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property endorsementFee() As Decimal
            Get
                Return Me.endorsementFeeField
            End Get
            Set
                Me.endorsementFeeField = value
                Me.RaisePropertyChanged("endorsementFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property commission() As Decimal
            Get
                Return Me.commissionField
            End Get
            Set
                Me.commissionField = value
                Me.RaisePropertyChanged("commission")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property cession() As Decimal
            Get
                Return Me.cessionField
            End Get
            Set
                Me.cessionField = value
                Me.RaisePropertyChanged("cession")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property discount() As Decimal
            Get
                Return Me.discountField
            End Get
            Set
                Me.discountField = value
                Me.RaisePropertyChanged("discount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property UDI() As Decimal
            Get
                ' Element names are taken from the property names exactly, case included, because
                ' no element name is given in the attribute; renaming UDI or any sibling changes
                ' the XML the service sees.
                Return Me.UDIField
            End Get
            Set
                Me.UDIField = value
                Me.RaisePropertyChanged("UDI")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property coinsurerPremium() As Decimal
            Get
                Return Me.coinsurerPremiumField
            End Get
            Set
                Me.coinsurerPremiumField = value
                Me.RaisePropertyChanged("coinsurerPremium")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property coinsurerPolicyFee() As Decimal
            Get
                Return Me.coinsurerPolicyFeeField
            End Get
            Set
                Me.coinsurerPolicyFeeField = value
                Me.RaisePropertyChanged("coinsurerPolicyFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property coinsurerInstSurcharge() As Decimal
            Get
                Return Me.coinsurerInstSurchargeField
            End Get
            Set
                Me.coinsurerInstSurchargeField = value
                Me.RaisePropertyChanged("coinsurerInstSurcharge")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property refundReceiptsInfo() As refundReceiptsInfo
            Get
                ' Returns the shared nested instance; changing its amounts raises that object's
                ' PropertyChanged, not this one's.
                Return Me.refundReceiptsInfoField
            End Get
            Set
                ' Replacing the nested object raises "refundReceiptsInfo" here; handlers attached
                ' to the old instance stay on it and are not moved to the new one.
                Me.refundReceiptsInfoField = value
                Me.RaisePropertyChanged("refundReceiptsInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so other partial declarations or subclasses can raise notifications too; the
        ''' name passed must match a property name exactly for bindings to refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the test and the call cannot leave a Nothing delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the event field is Nothing and the call is skipped, so setters
            ' cost only the field store when nobody listens.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread with this instance as sender;
                ' an exception from a handler leaves the setter after the field has already
                ' changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class refundReceiptsInfo
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike receiptsInfo, this type has no Specified flags at all, so each of its eleven
        ''' amounts is always written, with 0 for any never assigned.
        ''' </summary>
        Private netPremiumField As Decimal
        
        Private installmentSurchargeField As Decimal
        
        Private taxField As Decimal
        
        Private policyFeeField As Decimal
        
        Private endorsementFeeField As Decimal
        
        Private commissionField As Decimal
        
        Private cessionField As Decimal
        
        Private UDIField As Decimal
        
        Private coinsurerPremiumField As Decimal
        
        Private coinsurerPolicyFeeField As Decimal
        
        Private coinsurerInstSurchargeField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property netPremium() As Decimal
            Get
                ' Order restarts at 0 because sequencing is per type; these elements sit inside
                ' the refundReceiptsInfo element of the owning receiptsInfo.
                Return Me.netPremiumField
            End Get
            Set
                ' Independent of the parent's netPremium; nothing copies or reconciles values
                ' between a receipt and its refund breakdown.
                Me.netPremiumField = value
                Me.RaisePropertyChanged("netPremium")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property installmentSurcharge() As Decimal
            Get
                Return Me.installmentSurchargeField
            End Get
            Set
                Me.installmentSurchargeField = value
                Me.RaisePropertyChanged("installmentSurcharge")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property tax() As Decimal
            Get
                Return Me.taxField
            End Get
            Set
                Me.taxField = value
                Me.RaisePropertyChanged("tax")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property policyFee() As Decimal
            Get
                Return Me.policyFeeField
            End Get
            Set
                Me.policyFeeField = value
                Me.RaisePropertyChanged("policyFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property endorsementFee() As Decimal
            Get
                Return Me.endorsementFeeField
            End Get
            Set
                Me.endorsementFeeField = value
                Me.RaisePropertyChanged("endorsementFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property commission() As Decimal
            Get
                Return Me.commissionField
            End Get
            Set
                Me.commissionField = value
                Me.RaisePropertyChanged("commission")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property cession() As Decimal
            Get
                Return Me.cessionField
            End Get
            Set
                Me.cessionField = value
                Me.RaisePropertyChanged("cession")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property UDI() As Decimal
            Get
                Return Me.UDIField
            End Get
            Set
                Me.UDIField = value
                Me.RaisePropertyChanged("UDI")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property coinsurerPremium() As Decimal
            Get
                Return Me.coinsurerPremiumField
            End Get
            Set
                Me.coinsurerPremiumField = value
                Me.RaisePropertyChanged("coinsurerPremium")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property coinsurerPolicyFee() As Decimal
            Get
                Return Me.coinsurerPolicyFeeField
            End Get
            Set
                Me.coinsurerPolicyFeeField = value
                Me.RaisePropertyChanged("coinsurerPolicyFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property coinsurerInstSurcharge() As Decimal
            Get
                Return Me.coinsurerInstSurchargeField
            End Get
            Set
                Me.coinsurerInstSurchargeField = value
                Me.RaisePropertyChanged("coinsurerInstSurcharge")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke pattern as receiptsInfo; each type declares its own event, so
        ''' each needs its own raiser.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class searchCustomerInfo
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Strings here follow the same rule as elsewhere: Nothing omits the element, an empty
        ''' string writes it empty.
        ''' </summary>
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        ''' <summary>
        ''' Nothing by default, so a new search result carries no customer entries until an array is
        ''' assigned.
        ''' </summary>
        Private customerInfoField() As partyInfo
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("customerInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property customerInfo() As partyInfo()
            Get
                ' XmlElement on an array writes the items flat as repeated customerInfo elements
                ' with no wrapping element; for example two partyInfo entries become two sibling
                ' customerInfo elements after riskNumber. IsNullable lets a Nothing entry be
                ' written as a nil element.
                Return Me.customerInfoField
            End Get
            Set
                ' Stores the caller's array reference, not a copy, so later edits to its items by
                ' the caller change this object without raising PropertyChanged.
                Me.customerInfoField = value
                Me.RaisePropertyChanged("customerInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class otherPolicyInfo
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An enum value type with no Specified companion, so it is always written, even when never
        ''' set.
        ''' </summary>
        Private paymentFrequencyField As paymentFrequency
        
        ''' <summary>
        ''' Nothing leaves the package element out; there is no check on its content.
        ''' </summary>
        Private packageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property paymentFrequency() As paymentFrequency
            Get
                Return Me.paymentFrequencyField
            End Get
            Set
                Me.paymentFrequencyField = value
                Me.RaisePropertyChanged("paymentFrequency")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
                Me.RaisePropertyChanged("package")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class searchGeneralInfo
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The element is named searchPolicyInfo after the property, not policyInfo after its type,
        ''' since element names follow property names.
        ''' </summary>
        Private searchPolicyInfoField As policyInfo
        
        Private otherPolicyInfoField As otherPolicyInfo
        
        ''' <summary>
        ''' Serialized with DataType "date", so only the date part goes on the wire; a value
        ''' carrying a time of day comes back at midnight after a round trip.
        ''' </summary>
        Private cancelDateField As Date
        
        ''' <summary>
        ''' False by default, so cancelDate is omitted until this flag is set, even if a date has
        ''' been assigned.
        ''' </summary>
        Private cancelDateFieldSpecified As Boolean
        
        Private agentCodeField As String
        
        Private contributionCenterField As String
        
        ''' <summary>
        ''' Unlike customerInfo, this array gets a wrapper: two riskInfo entries become one
        ''' searchVehicleInfo element holding two vehicleInfo children. IsNullable means a Nothing
        ''' array is written as a nil wrapper element instead of being left out.
        ''' </summary>
        Private searchVehicleInfoField() As riskInfo
        
        ''' <summary>
        ''' Enum value paired with productCodeFieldSpecified; its default value is held until
        ''' assigned and is not written unless the flag is set.
        ''' </summary>
        Private productCodeField As productCode
        
        Private productCodeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Third level of nesting: this receiptsInfo may itself hold a refundReceiptsInfo, so a
        ''' full result reaches down through both types.
        ''' </summary>
        Private policyReceiptsInfoField As receiptsInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property searchPolicyInfo() As policyInfo
            Get
                Return Me.searchPolicyInfoField
            End Get
            Set
                Me.searchPolicyInfoField = value
                Me.RaisePropertyChanged("searchPolicyInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property otherPolicyInfo() As otherPolicyInfo
            Get
                Return Me.otherPolicyInfoField
            End Get
            Set
                Me.otherPolicyInfoField = value
                Me.RaisePropertyChanged("otherPolicyInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=2)>  _
        Public Property cancelDate() As Date
            Get
                ' Returns the stored date whether or not cancelDateSpecified is set; callers must
                ' check that flag to know if the value came from the XML.
                Return Me.cancelDateField
            End Get
            Set
                ' Setting the date does not set cancelDateSpecified; both assignments are needed
                ' for the element to be sent.
                Me.cancelDateField = value
                Me.RaisePropertyChanged("cancelDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property cancelDateSpecified() As Boolean
            Get
                Return Me.cancelDateFieldSpecified
            End Get
            Set
                Me.cancelDateFieldSpecified = value
                Me.RaisePropertyChanged("cancelDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property agentCode() As String
            Get
                Return Me.agentCodeField
            End Get
            Set
                Me.agentCodeField = value
                Me.RaisePropertyChanged("agentCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property contributionCenter() As String
            Get
                Return Me.contributionCenterField
            End Get
            Set
                Me.contributionCenterField = value
                Me.RaisePropertyChanged("contributionCenter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("vehicleInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property searchVehicleInfo() As riskInfo()
            Get
                ' Returns the array itself, so edits to its items bypass change notification.
                Return Me.searchVehicleInfoField
            End Get
            Set
                Me.searchVehicleInfoField = value
                Me.RaisePropertyChanged("searchVehicleInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property productCode() As productCode
            Get
                ' Returns the stored value regardless of productCodeSpecified, so after
                ' deserializing, a False flag means this is only the default and not data from the
                ' service.
                Return Me.productCodeField
            End Get
            Set
                ' Does not touch productCodeSpecified; callers must set that flag as well or the
                ' product code is silently left out of the request.
                Me.productCodeField = value
                Me.RaisePropertyChanged("productCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property productCodeSpecified() As Boolean
            Get
                Return Me.productCodeFieldSpecified
            End Get
            Set
                Me.productCodeFieldSpecified = value
                Me.RaisePropertyChanged("productCodeSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property policyReceiptsInfo() As receiptsInfo
            Get
                ' Returns the shared nested receipt instance; changes made through it notify only
                ' that instance's listeners.
                Return Me.policyReceiptsInfoField
            End Get
            Set
                Me.policyReceiptsInfoField = value
                Me.RaisePropertyChanged("policyReceiptsInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke raiser as the other types; names passed here must match this
        ''' class's property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
