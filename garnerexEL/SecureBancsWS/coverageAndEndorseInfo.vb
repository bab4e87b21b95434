' Four data classes that XmlSerializer maps to and from elements of a web-service message: cover
' figures, a receipt search row, and non-financial and financial endorsement records. Each public
' property wraps a private field. Its setter stores the value and then calls the class's own
' RaisePropertyChanged, so every assignment is announced to bound listeners. Value-type members
' that may be missing from the XML have a companion Specified flag. The flag decides whether the
' element is written and records whether it was read. financialEndorseInfo nests a receiptsInfo
' object, which is serialized as its last child element.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SecureBancsWS
    
    ''' <summary>
    ''' Carries a cover code, the coverApplicable text, a deductible type and three Decimal amounts.
    ''' Its XML type sits in a different namespace from the other three classes in this file, so its
    ''' elements are matched under that namespace. All four non-string members are optional in the
    ''' XML through their Specified flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class coverageInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields hold the raw values. Only the setters raise PropertyChanged. Reading a
        ''' property, or writing a field directly inside the class, raises nothing.
        ''' </summary>
        Private coverCodeField As String
        
        Private coverApplicableField As String
        
        Private deductibleTypeField As deductibleType
        
        ''' <summary>
        ''' Defaults to False, so a new instance omits deductibleType on output even after the value
        ''' is assigned, unless this flag is also set.
        ''' </summary>
        Private deductibleTypeFieldSpecified As Boolean
        
        Private deductibleField As Decimal
        
        ''' <summary>
        ''' Example: setting deductible to 250 while leaving this flag False writes no deductible
        ''' element at all. The serializer only sets it to True on reading when the element was
        ''' present.
        ''' </summary>
        Private deductibleFieldSpecified As Boolean
        
        Private sumInsuredField As Decimal
        
        Private sumInsuredFieldSpecified As Boolean
        
        Private premiumField As Decimal
        
        Private premiumFieldSpecified As Boolean
        
        ''' <summary>
        ''' The Order values 0 to 5 fix the element sequence. Once any member uses Order,
        ''' XmlSerializer requires it on every serialized member, so a new property must take the
        ''' next number. Unqualified means the child element is written without a namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property coverCode() As String
            Get
                Return Me.coverCodeField
            End Get
            Set
                Me.coverCodeField = value
                ' The field is stored before the event fires, so a handler that reads coverCode
                ' already sees the new value. The event fires on every assignment, even when the
                ' value is unchanged.
                Me.RaisePropertyChanged("coverCode")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing string writes no element, and a missing element leaves Nothing after reading.
        ''' The two cases can't be told apart afterwards.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property coverApplicable() As String
            Get
                Return Me.coverApplicableField
            End Get
            Set
                Me.coverApplicableField = value
                Me.RaisePropertyChanged("coverApplicable")
            End Set
        End Property
        
        ''' <summary>
        ''' The property shares its name with its type. The element is emitted only while
        ''' deductibleTypeSpecified is True, whatever value is held here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property deductibleType() As deductibleType
            Get
                Return Me.deductibleTypeField
            End Get
            Set
                Me.deductibleTypeField = value
                Me.RaisePropertyChanged("deductibleType")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer finds it by the name
        ''' pattern member-plus-Specified and uses it to gate the deductibleType element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property deductibleTypeSpecified() As Boolean
            Get
                Return Me.deductibleTypeFieldSpecified
            End Get
            Set
                Me.deductibleTypeFieldSpecified = value
                Me.RaisePropertyChanged("deductibleTypeSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' A Decimal starts at 0, so a zero deductible and an absent one look alike through this
        ''' getter. Check deductibleSpecified to tell them apart.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property deductible() As Decimal
            Get
                Return Me.deductibleField
            End Get
            Set
                Me.deductibleField = value
                Me.RaisePropertyChanged("deductible")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property deductibleSpecified() As Boolean
            Get
                Return Me.deductibleFieldSpecified
            End Get
            Set
                Me.deductibleFieldSpecified = value
                Me.RaisePropertyChanged("deductibleSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only while sumInsuredSpecified is True. After reading a message without this
        ''' element the value stays 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property sumInsured() As Decimal
            Get
                Return Me.sumInsuredField
            End Get
            Set
                Me.sumInsuredField = value
                Me.RaisePropertyChanged("sumInsured")
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this flag raises its own PropertyChanged notification, separate from the one
        ''' raised by sumInsured.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property sumInsuredSpecified() As Boolean
            Get
                Return Me.sumInsuredFieldSpecified
            End Get
            Set
                Me.sumInsuredFieldSpecified = value
                Me.RaisePropertyChanged("sumInsuredSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same gating as the other amounts: premium is serialized only when premiumSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property premium() As Decimal
            Get
                Return Me.premiumField
            End Get
            Set
                Me.premiumField = value
                Me.RaisePropertyChanged("premium")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property premiumSpecified() As Boolean
            Get
                Return Me.premiumFieldSpecified
            End Get
            Set
                Me.premiumFieldSpecified = value
                Me.RaisePropertyChanged("premiumSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach here. With none attached, every setter still runs and the notification
        ''' is skipped.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter with the property's own name as a string literal. A renamed
        ''' property must have its literal updated too, or listeners receive the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the backing field VB creates for the event. Copying it to a
            ' local means a handler removed by another thread between the test and the call can't
            ' make the invocation hit Nothing.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One receipt row: policy, risk and endorsement identifiers, two mandatory dates, a payment
    ''' purpose, two optional dates and four receipt strings, serialized in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class searchReceiptsInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        Private endorsementNumberField As String
        
        Private endorsementReasonField As String
        
        ''' <summary>
        ''' There is no Specified flag, so effectiveDate is always written. If it was never set, the
        ''' Date type's default minimum value goes out in the message.
        ''' </summary>
        Private effectiveDateField As Date
        
        Private executionDateField As Date
        
        Private paymentPurposeField As String
        
        Private dueDateField As Date
        
        ''' <summary>
        ''' dueDate is optional: it is written only while this flag is True, and reading sets the
        ''' flag only when the element appears.
        ''' </summary>
        Private dueDateFieldSpecified As Boolean
        
        Private paymentDateField As Date
        
        ''' <summary>
        ''' paymentDate follows the same rule through this flag, independently of dueDate.
        ''' </summary>
        Private paymentDateFieldSpecified As Boolean
        
        Private receiptNumberField As String
        
        Private receiptStatusField As String
        
        Private receiptSeriesField As String
        
        ''' <summary>
        ''' The amount is kept as text, so no numeric parsing, rounding or culture conversion
        ''' happens here, unlike the Decimal amounts in coverageInfo.
        ''' </summary>
        Private receiptAmountField As String
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property endorsementNumber() As String
            Get
                Return Me.endorsementNumberField
            End Get
            Set
                Me.endorsementNumberField = value
                Me.RaisePropertyChanged("endorsementNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property endorsementReason() As String
            Get
                Return Me.endorsementReasonField
            End Get
            Set
                Me.endorsementReasonField = value
                Me.RaisePropertyChanged("endorsementReason")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date writes only the calendar day in xs:date form. A value holding an afternoon
        ''' time reads back as midnight of that same day.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=4)>  _
        Public Property effectiveDate() As Date
            Get
                Return Me.effectiveDateField
            End Get
            Set
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("effectiveDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Also date-only and mandatory: executionDate is serialized on every write, set or not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=5)>  _
        Public Property executionDate() As Date
            Get
                Return Me.executionDateField
            End Get
            Set
                Me.executionDateField = value
                Me.RaisePropertyChanged("executionDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property paymentPurpose() As String
            Get
                Return Me.paymentPurposeField
            End Get
            Set
                Me.paymentPurposeField = value
                Me.RaisePropertyChanged("paymentPurpose")
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only like effectiveDate, but omitted unless dueDateSpecified is True. If the
        ''' element was absent on reading, the value stays at the type's default.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=7)>  _
        Public Property dueDate() As Date
            Get
                Return Me.dueDateField
            End Get
            Set
                Me.dueDateField = value
                Me.RaisePropertyChanged("dueDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dueDateSpecified() As Boolean
            Get
                Return Me.dueDateFieldSpecified
            End Get
            Set
                Me.dueDateFieldSpecified = value
                Me.RaisePropertyChanged("dueDateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only and gated by paymentDateSpecified. Assigning a date does not set the flag, so
        ''' both must be assigned for the element to appear.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=8)>  _
        Public Property paymentDate() As Date
            Get
                Return Me.paymentDateField
            End Get
            Set
                Me.paymentDateField = value
                Me.RaisePropertyChanged("paymentDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property paymentDateSpecified() As Boolean
            Get
                Return Me.paymentDateFieldSpecified
            End Get
            Set
                Me.paymentDateFieldSpecified = value
                Me.RaisePropertyChanged("paymentDateSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property receiptNumber() As String
            Get
                Return Me.receiptNumberField
            End Get
            Set
                Me.receiptNumberField = value
                Me.RaisePropertyChanged("receiptNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property receiptStatus() As String
            Get
                Return Me.receiptStatusField
            End Get
            Set
                Me.receiptStatusField = value
                Me.RaisePropertyChanged("receiptStatus")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property receiptSeries() As String
            Get
                Return Me.receiptSeriesField
            End Get
            Set
                Me.receiptSeriesField = value
                Me.RaisePropertyChanged("receiptSeries")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element, Order 12. A new member added after it must take Order 13 to keep the
        ''' sequence intact.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property receiptAmount() As String
            Get
                Return Me.receiptAmountField
            End Get
            Set
                Me.receiptAmountField = value
                Me.RaisePropertyChanged("receiptAmount")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same copy-then-test pattern as in coverageInfo. Each class keeps its own copy because
        ''' the event field belongs to that class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Records one non-financial endorsement as a previous and a current value, both text. It
    ''' carries the same identifying elements and mandatory dates as searchReceiptsInfo, in the same
    ''' first six positions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class nonFinancialEndorseInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        Private endorsementNumberField As String
        
        Private endorsementReasonField As String
        
        ''' <summary>
        ''' No Specified flag, so effectiveDate is written on every serialization, even when never
        ''' assigned.
        ''' </summary>
        Private effectiveDateField As Date
        
        Private executionDateField As Date
        
        ''' <summary>
        ''' previousValue and currentValue are free text, and nothing here compares them. An
        ''' unchanged value is stored and announced like any other.
        ''' </summary>
        Private previousValueField As String
        
        Private currentValueField As String
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property endorsementNumber() As String
            Get
                Return Me.endorsementNumberField
            End Get
            Set
                Me.endorsementNumberField = value
                Me.RaisePropertyChanged("endorsementNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property endorsementReason() As String
            Get
                Return Me.endorsementReasonField
            End Get
            Set
                Me.endorsementReasonField = value
                Me.RaisePropertyChanged("endorsementReason")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=4)>  _
        Public Property effectiveDate() As Date
            Get
                Return Me.effectiveDateField
            End Get
            Set
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("effectiveDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=5)>  _
        Public Property executionDate() As Date
            Get
                Return Me.executionDateField
            End Get
            Set
                Me.executionDateField = value
                Me.RaisePropertyChanged("executionDate")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing value is omitted from the XML, so an absent element and an empty previous
        ''' value reached through Nothing look the same after reading.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property previousValue() As String
            Get
                Return Me.previousValueField
            End Get
            Set
                Me.previousValueField = value
                Me.RaisePropertyChanged("previousValue")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 7 makes currentValue the final element, after previousValue.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property currentValue() As String
            Get
                Return Me.currentValueField
            End Get
            Set
                Me.currentValueField = value
                Me.RaisePropertyChanged("currentValue")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers receive a notification on each setter call, including for the two mandatory
        ''' date properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' A financial endorsement: identifiers, reason text, two mandatory dates and a nested
    ''' receiptsInfo object as the last element, in the BancsAPIWebservices namespace shared with
    ''' the two classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class financialEndorseInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        Private endorsementNumberField As String
        
        ''' <summary>
        ''' The element is named endorseReason, not endorsementReason as in the other endorsement
        ''' classes. Moving data between them means copying this value by hand, not by matching
        ''' names.
        ''' </summary>
        Private endorseReasonField As String
        
        Private effectiveDateField As Date
        
        Private executionDateField As Date
        
        ''' <summary>
        ''' A reference member needs no Specified flag. When it is Nothing, the serializer writes no
        ''' receiptsInfo element.
        ''' </summary>
        Private receiptsInfoField As receiptsInfo
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property endorsementNumber() As String
            Get
                Return Me.endorsementNumberField
            End Get
            Set
                Me.endorsementNumberField = value
                Me.RaisePropertyChanged("endorsementNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property endorseReason() As String
            Get
                Return Me.endorseReasonField
            End Get
            Set
                Me.endorseReasonField = value
                Me.RaisePropertyChanged("endorseReason")
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only and always written, like the matching members of the other classes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=4)>  _
        Public Property effectiveDate() As Date
            Get
                Return Me.effectiveDateField
            End Get
            Set
                Me.effectiveDateField = value
                Me.RaisePropertyChanged("effectiveDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=5)>  _
        Public Property executionDate() As Date
            Get
                Return Me.executionDateField
            End Get
            Set
                Me.executionDateField = value
                Me.RaisePropertyChanged("executionDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Changes made inside the nested object after assignment don't raise this class's
        ''' PropertyChanged. Only replacing the whole receiptsInfo value does.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property receiptsInfo() As receiptsInfo
            Get
                Return Me.receiptsInfoField
            End Get
            Set
                Me.receiptsInfoField = value
                Me.RaisePropertyChanged("receiptsInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same event-raising pattern as the other classes, scoped to this instance's listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
