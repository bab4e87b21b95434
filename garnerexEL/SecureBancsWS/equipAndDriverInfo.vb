' Defines XML-serializable record classes for a SOAP exchange. One is a flat record of thirteen
' strings. The search records pair a policy number and a risk number with arrays of item records:
' searchSpecialEquipInfo also carries endorsement fields, two dates and arrays of adaptationsInfo
' and specialEquipInfo, and searchCoverageInfo does the same with a coverageInfo array. Every
' property maps to one XML child element at a fixed position, and every setter stores its value
' and then raises PropertyChanged through the class's own RaisePropertyChanged. The classes share
' no state and need no call order: XmlSerializer fills them on read and walks their properties in
' element order on write.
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
    ''' dxnInfo is a flat record of thirteen strings. Its XmlType namespace is the common schema
    ''' namespace, which differs from the one on the search classes, so the two groups serialize
    ''' under different namespace URIs. Unqualified child elements are written with no namespace of
    ''' their own. DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class dxnInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each backing field starts as Nothing. A Nothing string is left out of the output,
        ''' because these elements are not marked nullable.
        ''' </summary>
        Private employeeNumberField As String
        
        Private payrollCompanyIDDescField As String
        
        Private branchIDField As String
        
        Private branchNameField As String
        
        Private officeIDField As String
        
        Private officeDescriptionField As String
        
        Private departmentIDField As String
        
        Private departmentDescriptionField As String
        
        Private sellerIDField As String
        
        Private dependencyIDField As String
        
        Private dependencyNameField As String
        
        Private nationalityField As String
        
        Private businessAcitivityField As String
        
        ''' <summary>
        ''' Order values run from 0 upward, and XmlSerializer writes and expects elements in that
        ''' sequence. Once any member of a class sets Order, every serialized member must set it, so
        ''' a new property here needs Order:=13 or the serializer fails when it is built.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property employeeNumber() As String
            Get
                Return Me.employeeNumberField
            End Get
            Set
                ' The value is stored before the event is raised so that handlers that read the
                ' property see the new value.
                Me.employeeNumberField = value
                ' The event is raised on every assignment, even when the new value equals the old
                ' one, so listeners must tolerate repeat notifications.
                Me.RaisePropertyChanged("employeeNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' No element name is given, so the property name is written as the element name. Renaming
        ''' any property here changes what goes over the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property payrollCompanyIDDesc() As String
            Get
                Return Me.payrollCompanyIDDescField
            End Get
            Set
                Me.payrollCompanyIDDescField = value
                Me.RaisePropertyChanged("payrollCompanyIDDesc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property branchID() As String
            Get
                Return Me.branchIDField
            End Get
            Set
                Me.branchIDField = value
                Me.RaisePropertyChanged("branchID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property branchName() As String
            Get
                Return Me.branchNameField
            End Get
            Set
                Me.branchNameField = value
                Me.RaisePropertyChanged("branchName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property officeID() As String
            Get
                Return Me.officeIDField
            End Get
            Set
                Me.officeIDField = value
                Me.RaisePropertyChanged("officeID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property officeDescription() As String
            Get
                Return Me.officeDescriptionField
            End Get
            Set
                Me.officeDescriptionField = value
                Me.RaisePropertyChanged("officeDescription")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property departmentID() As String
            Get
                Return Me.departmentIDField
            End Get
            Set
                Me.departmentIDField = value
                Me.RaisePropertyChanged("departmentID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property departmentDescription() As String
            Get
                Return Me.departmentDescriptionField
            End Get
            Set
                Me.departmentDescriptionField = value
                Me.RaisePropertyChanged("departmentDescription")
            End Set
        End Property
        
        ''' <summary>
        ''' sellerID is element 8 of 13. Moving a property in the source does not move its element;
        ''' only its Order value does.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property sellerID() As String
            Get
                Return Me.sellerIDField
            End Get
            Set
                Me.sellerIDField = value
                Me.RaisePropertyChanged("sellerID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property dependencyID() As String
            Get
                Return Me.dependencyIDField
            End Get
            Set
                Me.dependencyIDField = value
                Me.RaisePropertyChanged("dependencyID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property dependencyName() As String
            Get
                Return Me.dependencyNameField
            End Get
            Set
                Me.dependencyNameField = value
                Me.RaisePropertyChanged("dependencyName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nationality() As String
            Get
                Return Me.nationalityField
            End Get
            Set
                ' As in the other setters, there is no check or trimming here. Whatever string
                ' arrives, including an empty one, is stored and serialized as is.
                Me.nationalityField = value
                Me.RaisePropertyChanged("nationality")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is taken from this exact spelling. It must stay as written to match the
        ''' element the other side sends and expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property businessAcitivity() As String
            Get
                Return Me.businessAcitivityField
            End Get
            Set
                Me.businessAcitivityField = value
                Me.RaisePropertyChanged("businessAcitivity")
            End Set
        End Property
        
        ''' <summary>
        ''' This implements INotifyPropertyChanged so binding code can track changes. Each class in
        ''' this file declares its own copy of the event and raiser instead of sharing a base class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is Protected so a subclass can raise notifications too. RaiseEvent does nothing
        ''' when no handler is attached. The name passed in is a literal string, so it has to match
        ''' the property name exactly for bindings to react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' searchDriverInfo holds a policy number, a risk number and then any number of repeated
    ''' driverInfo elements, in that order. It is qualified by the services namespace rather than
    ''' the common one.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class searchDriverInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        ''' <summary>
        ''' This holds the parsed driver entries. It stays Nothing until it is assigned or filled by
        ''' deserialization.
        ''' </summary>
        Private driverInfoField() As partyInfo
        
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
        ''' XmlElement on an array writes each item as a sibling driverInfo element with no wrapping
        ''' element. IsNullable:=true writes a Nothing item as an empty element marked xsi:nil. For
        ''' example, a three-item array whose middle entry is Nothing produces three driverInfo
        ''' elements, and the second is nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("driverInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property driverInfo() As partyInfo()
            Get
                Return Me.driverInfoField
            End Get
            Set
                ' Only replacing the whole array raises PropertyChanged. Changing an item inside
                ' the existing array sends no notification.
                Me.driverInfoField = value
                Me.RaisePropertyChanged("driverInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' searchBeneficiaryInfo has the same three-part shape as searchDriverInfo: policy number, risk
    ''' number, then repeated elements. Here they are named beneficiaryInfo and hold the same
    ''' partyInfo item type.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class searchBeneficiaryInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        ''' <summary>
        ''' The item type matches the driver array, so the same partyInfo objects can be placed in
        ''' either class.
        ''' </summary>
        Private beneficiaryInfoField() As partyInfo
        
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
        ''' Nothing entries here become nil beneficiaryInfo elements. With no array assigned, no
        ''' beneficiaryInfo element is written at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("beneficiaryInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property beneficiaryInfo() As partyInfo()
            Get
                Return Me.beneficiaryInfoField
            End Get
            Set
                Me.beneficiaryInfoField = value
                Me.RaisePropertyChanged("beneficiaryInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' searchSpecialEquipInfo carries policy and risk numbers, an endorsement number and reason,
    ''' effective and execution dates, and two item arrays. They are written in that order, as Order
    ''' 0 to 7.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class searchSpecialEquipInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        Private endorsementNumberField As String
        
        Private endorsementReasonField As String
        
        ''' <summary>
        ''' Date is a value type, so this is never Nothing. It holds the default Date value until
        ''' set. With no companion Specified flag, the element is always written.
        ''' </summary>
        Private effectiveDateField As Date
        
        Private executionDateField As Date
        
        Private adaptationsInfoField() As adaptationsInfo
        
        Private specialEquipInfoField() As specialEquipInfo
        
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
        ''' DataType:="date" writes the value as an xs:date in yyyy-MM-dd form and drops any
        ''' time-of-day part. A value set with a time reads back at midnight.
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
        ''' The execution date follows the same date-only rule, so two values that differ only in
        ''' time of day serialize identically.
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
        
        ''' <summary>
        ''' Each adaptationsInfo item is written as its own sibling element. This array is not
        ''' marked nullable, so a Nothing entry is skipped rather than written as a nil element, and
        ''' the item count read back can be smaller than the count sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("adaptationsInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property adaptationsInfo() As adaptationsInfo()
            Get
                Return Me.adaptationsInfoField
            End Get
            Set
                Me.adaptationsInfoField = value
                Me.RaisePropertyChanged("adaptationsInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' specialEquipInfo elements come after all adaptationsInfo elements, because Order 7
        ''' follows Order 6. The two lists are never interleaved.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("specialEquipInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property specialEquipInfo() As specialEquipInfo()
            Get
                Return Me.specialEquipInfoField
            End Get
            Set
                ' Assigning a new array raises the notification. Mutating the current array in
                ' place does not.
                Me.specialEquipInfoField = value
                Me.RaisePropertyChanged("specialEquipInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' adaptationsInfo is an item record of an identifier, a description and a sum insured,
    ''' qualified by the common schema namespace.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class adaptationsInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private identifierField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Decimal defaults to 0 and has no Specified flag, so an unset sum insured is still sent
        ''' as 0 rather than omitted.
        ''' </summary>
        Private sumInsuredField As Decimal
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property identifier() As String
            Get
                Return Me.identifierField
            End Get
            Set
                Me.identifierField = value
                Me.RaisePropertyChanged("identifier")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        ''' <summary>
        ''' A Decimal is written as its invariant-culture text whatever the current culture. For
        ''' example, 1500.5 is written as 1500.5, not with a comma separator.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property sumInsured() As Decimal
            Get
                Return Me.sumInsuredField
            End Get
            Set
                ' The value is stored without rounding or range checks. Any scale the caller
                ' supplies is kept and serialized.
                Me.sumInsuredField = value
                Me.RaisePropertyChanged("sumInsured")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' specialEquipInfo has the same three fields and element order as adaptationsInfo but is a
    ''' separate type. An array of one cannot be assigned to the other's property, and the
    ''' serializer maps each to its own schema type.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class specialEquipInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private identifierField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' This defaults to 0 and is always written, the same as in adaptationsInfo.
        ''' </summary>
        Private sumInsuredField As Decimal
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property identifier() As String
            Get
                Return Me.identifierField
            End Get
            Set
                Me.identifierField = value
                Me.RaisePropertyChanged("identifier")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property sumInsured() As Decimal
            Get
                Return Me.sumInsuredField
            End Get
            Set
                Me.sumInsuredField = value
                Me.RaisePropertyChanged("sumInsured")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' searchCoverageInfo uses the same six header elements as searchSpecialEquipInfo. A single
    ''' repeated coverageInfo list takes the place of the two equipment lists.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class searchCoverageInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        Private endorsementNumberField As String
        
        Private endorsementReasonField As String
        
        ''' <summary>
        ''' This is unset until assigned, holds the default Date value, and is still written as a
        ''' date element.
        ''' </summary>
        Private effectiveDateField As Date
        
        Private executionDateField As Date
        
        Private coverageInfoField() As coverageInfo
        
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
        ''' This is written as a date only. Any time of day on the value is lost on the wire.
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
        ''' Each coverageInfo item becomes a sibling element after the execution date. The array is
        ''' not nullable, so Nothing entries are not written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("coverageInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property coverageInfo() As coverageInfo()
            Get
                Return Me.coverageInfoField
            End Get
            Set
                ' Only replacing the array triggers PropertyChanged. Changing a coverage entry in
                ' place does not.
                Me.coverageInfoField = value
                Me.RaisePropertyChanged("coverageInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This raiser follows the same rule as the other classes: it does nothing without
            ' handlers, and it relies on the literal name matching the property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
