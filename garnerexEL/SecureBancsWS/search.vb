' Defines the XML message types for a policy search call and for document-link replies. A caller
' fills a search object with user, role and request identifiers, a search type, policy, risk,
' endorsement and ficha values and filter entries, then wraps it in searchRequest; the serializer
' writes the members as child elements in the sequence their Order values fix. The reply
' deserializes into searchResponse, which holds a request id, a searchDetails tree of section
' objects and a list of errorDetails. Every class keeps its values in private fields and raises
' PropertyChanged from each setter through its own RaisePropertyChanged helper.
' abstractDocumentResponse is a base for two subclasses that each carry one URL.
Option Strict On
Option Explicit On


Namespace SecureBancsWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class searchDetails
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each field below backs one public property, and that property's setter writes the field
        ''' and then raises PropertyChanged, so assigning a field directly inside this class would
        ''' skip the notification.
        ''' </summary>
        Private searchGeneralInfoField As searchGeneralInfo
        
        Private searchCustomerInfoField As searchCustomerInfo
        
        ''' <summary>
        ''' Array fields map to repeated sibling elements with no wrapper element around them; a
        ''' Nothing array writes no elements, while a Nothing entry inside the array is written as
        ''' an empty element marked xsi:nil because its property sets IsNullable.
        ''' </summary>
        Private financialEndorseInfoField() As financialEndorseInfo
        
        Private nonFinancialEndorseInfoField() As nonFinancialEndorseInfo
        
        ''' <summary>
        ''' Receipts follow the same repeated-element rule as the two endorsement arrays above, so
        ''' an empty array and a Nothing array both produce no searchReceiptsInfo elements.
        ''' </summary>
        Private searchReceiptsInfoField() As searchReceiptsInfo
        
        Private searchCoverageInfoField As searchCoverageInfo
        
        Private searchSpecialEquipInfoField As searchSpecialEquipInfo
        
        Private searchBeneficiaryInfoField As searchBeneficiaryInfo
        
        Private searchDriverInfoField As searchDriverInfo
        
        Private searchAccBeneficiaryInfoField As searchAccBeneficiaryInfo
        
        ''' <summary>
        ''' IsNullable true makes a Nothing value serialize as an element carrying xsi:nil="true"
        ''' instead of being left out, and Unqualified form writes the child element without a
        ''' namespace prefix. Once any member of a class has an Order, the serializer requires one
        ''' on every element member, so a new property here needs its own Order too.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property searchGeneralInfo() As searchGeneralInfo
            Get
                Return Me.searchGeneralInfoField
            End Get
            Set
                ' The field is assigned before the event fires, so a handler that reads
                ' searchGeneralInfo inside PropertyChanged already sees the new value.
                Me.searchGeneralInfoField = value
                ' The literal must match the property name exactly; renaming the property without
                ' updating it leaves listeners that filter by name waiting for a name that is
                ' never sent. The event fires on every assignment, even when the new value equals
                ' the old one.
                Me.RaisePropertyChanged("searchGeneralInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 keeps the customer section directly after the general section in the written
        ''' XML.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property searchCustomerInfo() As searchCustomerInfo
            Get
                Return Me.searchCustomerInfoField
            End Get
            Set
                Me.searchCustomerInfoField = value
                Me.RaisePropertyChanged("searchCustomerInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' The explicit name pins each item to a financialEndorseInfo element, so renaming the
        ''' property would not change the XML. Order 2 places all of these items after the customer
        ''' section and before any nonFinancialEndorseInfo items.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute("financialEndorseInfo", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property financialEndorseInfo() As financialEndorseInfo()
            Get
                Return Me.financialEndorseInfoField
            End Get
            Set
                ' The array reference is stored as given, so changing an item inside it raises no
                ' event; listeners hear about it only when a whole new array is assigned here.
                Me.financialEndorseInfoField = value
                Me.RaisePropertyChanged("financialEndorseInfo")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute("nonFinancialEndorseInfo", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=3)>  _
        Public Property nonFinancialEndorseInfo() As nonFinancialEndorseInfo()
            Get
                Return Me.nonFinancialEndorseInfoField
            End Get
            Set
                Me.nonFinancialEndorseInfoField = value
                Me.RaisePropertyChanged("nonFinancialEndorseInfo")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute("searchReceiptsInfo", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property searchReceiptsInfo() As searchReceiptsInfo()
            Get
                Return Me.searchReceiptsInfoField
            End Get
            Set
                Me.searchReceiptsInfoField = value
                Me.RaisePropertyChanged("searchReceiptsInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Elements without an explicit name take their XML name from the property name, so
        ''' renaming searchCoverageInfo would change the element the service reads and writes.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=5)>  _
        Public Property searchCoverageInfo() As searchCoverageInfo
            Get
                Return Me.searchCoverageInfoField
            End Get
            Set
                Me.searchCoverageInfoField = value
                Me.RaisePropertyChanged("searchCoverageInfo")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=6)>  _
        Public Property searchSpecialEquipInfo() As searchSpecialEquipInfo
            Get
                Return Me.searchSpecialEquipInfoField
            End Get
            Set
                Me.searchSpecialEquipInfoField = value
                Me.RaisePropertyChanged("searchSpecialEquipInfo")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=7)>  _
        Public Property searchBeneficiaryInfo() As searchBeneficiaryInfo
            Get
                Return Me.searchBeneficiaryInfoField
            End Get
            Set
                Me.searchBeneficiaryInfoField = value
                Me.RaisePropertyChanged("searchBeneficiaryInfo")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=8)>  _
        Public Property searchDriverInfo() As searchDriverInfo
            Get
                Return Me.searchDriverInfoField
            End Get
            Set
                Me.searchDriverInfoField = value
                Me.RaisePropertyChanged("searchDriverInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 9 makes this the last section; keep the numbering in the schema's sequence when
        ''' adding or moving sections, because the serializer writes elements in Order sequence.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property searchAccBeneficiaryInfo() As searchAccBeneficiaryInfo
            Get
                Return Me.searchAccBeneficiaryInfoField
            End Get
            Set
                Me.searchAccBeneficiaryInfoField = value
                Me.RaisePropertyChanged("searchAccBeneficiaryInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes Visual Basic create a hidden delegate field named
        ''' PropertyChangedEvent, which RaisePropertyChanged below reads directly.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter in this class calls this helper with its own property name; when no handler
        ''' is attached, as on an object the deserializer has just built, the call does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local before testing it means a handler removed on another
            ' thread between the test and the call cannot turn the invocation into a null
            ' reference.
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Not binds more loosely than Is, so this reads as Not (propertyChanged Is Nothing)
            ' and the call below runs only when at least one handler is attached.
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this object and the arguments carry only the property name, so a
                ' listener must read the property again to get the new value.
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class searchResponse
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the response's request identifier; unlike the searchDetails sections its property
        ''' sets no IsNullable, so a Nothing value is left out of the XML rather than written as
        ''' nil.
        ''' </summary>
        Private requestIdField As String
        
        Private searchDetailsField As searchDetails
        
        Private errorDetailsField() As errorDetails
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable is not set, so a Nothing searchDetails writes no element, and a reply lacking
        ''' that element leaves this property Nothing; test it before walking its sections.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property searchDetails() As searchDetails
            Get
                Return Me.searchDetailsField
            End Get
            Set
                Me.searchDetailsField = value
                Me.RaisePropertyChanged("searchDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Each entry becomes its own errorDetails element after searchDetails; a Nothing entry is
        ''' written as a nil element because IsNullable is true here.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute("errorDetails", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property errorDetails() As errorDetails()
            Get
                Return Me.errorDetailsField
            End Get
            Set
                Me.errorDetailsField = value
                Me.RaisePropertyChanged("errorDetails")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Partial Public Class errorDetails
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The three error strings are stored as received; nothing in this class parses or checks
        ''' them, so an empty or Nothing code reaches callers unchanged.
        ''' </summary>
        Private riskNumberField As String
        
        Private errorCodeField As String
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' riskNumber, errorCode and errorMessage are written in Order 0, 1 and 2; none sets
        ''' IsNullable, so a Nothing value is simply omitted.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property riskNumber() As String
            Get
                Return Me.riskNumberField
            End Get
            Set
                Me.riskNumberField = value
                Me.RaisePropertyChanged("riskNumber")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property errorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
                Me.RaisePropertyChanged("errorCode")
            End Set
        End Property
        
        ''' <summary>
        ''' errorMessage comes last, so in a reply the message text always follows its code when
        ''' both are present.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property errorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
                Me.RaisePropertyChanged("errorMessage")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class search
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The eighteen element fields below follow the sequence their properties' Order values
        ''' give them, from userCode at 0 to agentCode at 17.
        ''' </summary>
        Private userCodeField As String
        
        Private roleCodeField As String
        
        Private requestIdField As String
        
        Private agentInfoField As agentInfo
        
        Private searchTypeField As searchType
        
        Private policyNumberField As String
        
        Private riskNumberField As String
        
        Private coverageCodeField As String
        
        Private customerCodeField As String
        
        Private customerRoleField As String
        
        Private endorsementNumberField As String
        
        ''' <summary>
        ''' Stored as a plain array reference, so adding a filter means building a new array and
        ''' assigning it through searchFilter to raise the event.
        ''' </summary>
        Private searchFilterField() As searchSearchFilter
        
        Private renewalQuoteNumberField As String
        
        Private previousPolicyNumberField As String
        
        Private fichaNumberField As String
        
        Private fichaVersionField As String
        
        Private fichaYearField As String
        
        Private agentCodeField As String
        
        ''' <summary>
        ''' No member of this class sets IsNullable, so any property left Nothing produces no
        ''' element at all in the request.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property userCode() As String
            Get
                Return Me.userCodeField
            End Get
            Set
                Me.userCodeField = value
                Me.RaisePropertyChanged("userCode")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property roleCode() As String
            Get
                Return Me.roleCodeField
            End Get
            Set
                Me.roleCodeField = value
                Me.RaisePropertyChanged("roleCode")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property agentInfo() As agentInfo
            Get
                Return Me.agentInfoField
            End Get
            Set
                Me.agentInfoField = value
                Me.RaisePropertyChanged("agentInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' The element sits at Order 4, after agentInfo; how its value is written depends on how
        ''' the searchType type is declared, which this class leaves to that type.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property searchType() As searchType
            Get
                Return Me.searchTypeField
            End Get
            Set
                Me.searchTypeField = value
                Me.RaisePropertyChanged("searchType")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property policyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("policyNumber")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property riskNumber() As String
            Get
                Return Me.riskNumberField
            End Get
            Set
                Me.riskNumberField = value
                Me.RaisePropertyChanged("riskNumber")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property coverageCode() As String
            Get
                Return Me.coverageCodeField
            End Get
            Set
                Me.coverageCodeField = value
                Me.RaisePropertyChanged("coverageCode")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property customerCode() As String
            Get
                Return Me.customerCodeField
            End Get
            Set
                Me.customerCodeField = value
                Me.RaisePropertyChanged("customerCode")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property customerRole() As String
            Get
                Return Me.customerRoleField
            End Get
            Set
                Me.customerRoleField = value
                Me.RaisePropertyChanged("customerRole")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property endorsementNumber() As String
            Get
                Return Me.endorsementNumberField
            End Get
            Set
                Me.endorsementNumberField = value
                Me.RaisePropertyChanged("endorsementNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' The explicit name makes each array item its own searchFilter element, so two filters
        ''' give two consecutive searchFilter elements between endorsementNumber and
        ''' renewalQuoteNumber, with no enclosing element.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute("searchFilter", Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property searchFilter() As searchSearchFilter()
            Get
                Return Me.searchFilterField
            End Get
            Set
                Me.searchFilterField = value
                Me.RaisePropertyChanged("searchFilter")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property renewalQuoteNumber() As String
            Get
                Return Me.renewalQuoteNumberField
            End Get
            Set
                Me.renewalQuoteNumberField = value
                Me.RaisePropertyChanged("renewalQuoteNumber")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property previousPolicyNumber() As String
            Get
                Return Me.previousPolicyNumberField
            End Get
            Set
                Me.previousPolicyNumberField = value
                Me.RaisePropertyChanged("previousPolicyNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType integer maps the element to the schema type xs:integer while the value stays a
        ''' String, so long digit strings pass through without numeric overflow; this setter does
        ''' not check that the text is numeric.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="integer", Order:=14)>  _
        Public Property fichaNumber() As String
            Get
                Return Me.fichaNumberField
            End Get
            Set
                Me.fichaNumberField = value
                Me.RaisePropertyChanged("fichaNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' fichaVersion and fichaYear carry no DataType, so they are written as plain string
        ''' elements even though they sit next to the integer-typed fichaNumber.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property fichaVersion() As String
            Get
                Return Me.fichaVersionField
            End Get
            Set
                Me.fichaVersionField = value
                Me.RaisePropertyChanged("fichaVersion")
            End Set
        End Property
        
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property fichaYear() As String
            Get
                Return Me.fichaYearField
            End Get
            Set
                Me.fichaYearField = value
                Me.RaisePropertyChanged("fichaYear")
            End Set
        End Property
        
        ''' <summary>
        ''' agentCode closes the sequence at Order 17 and is separate from the agentInfo object at
        ''' Order 3; each is written whenever it is set.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property agentCode() As String
            Get
                Return Me.agentCodeField
            End Get
            Set
                Me.agentCodeField = value
                Me.RaisePropertyChanged("agentCode")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Partial Public Class searchRequest
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the search payload, the one child element searchRequest declares here, at Order 0.
        ''' </summary>
        Private searchField As search
        
        ''' <summary>
        ''' The property name doubles as the element name search, so the wrapped request appears as
        ''' a single search element inside the searchRequest element.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property search() As search
            Get
                Return Me.searchField
            End Get
            Set
                Me.searchField = value
                Me.RaisePropertyChanged("search")
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(viewDocumentResponse)),  _
     Global.System.Xml.Serialization.XmlIncludeAttribute(GetType(downloadDocumentResponse)),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://axa.mx/ecm")>  _
    Partial Public MustInherit Class abstractDocumentResponse
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The base declares the event and its helper but no data members; the XmlInclude
        ''' attributes on it let the serializer write and read either subclass where this base type
        ''' is declared, marking the concrete type with xsi:type.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so the subclasses can raise the event declared here, since Visual Basic lets
        ''' only the declaring class raise an event with RaiseEvent or its hidden field.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://axa.mx/ecm")>  _
    Partial Public Class viewDocumentResponse
        Inherits abstractDocumentResponse
        
        ''' <summary>
        ''' Holds the view link text as received; the class does not check that it is a well-formed
        ''' URL.
        ''' </summary>
        Private viewDocumentUrlField As String
        
        ''' <summary>
        ''' With no explicit element name, the element is named after the property, ViewDocumentUrl
        ''' with a capital V, so renaming or recasing the property changes the XML name.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property ViewDocumentUrl() As String
            Get
                Return Me.viewDocumentUrlField
            End Get
            Set
                Me.viewDocumentUrlField = value
                ' Raised through the inherited helper, with the property name spelled exactly as
                ' declared, capital V included.
                Me.RaisePropertyChanged("ViewDocumentUrl")
            End Set
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://axa.mx/ecm")>  _
    Partial Public Class downloadDocumentResponse
        Inherits abstractDocumentResponse
        
        ''' <summary>
        ''' Holds the download link text as received, with no format check.
        ''' </summary>
        Private downloadDocumentUrlField As String
        
        ''' <summary>
        ''' Mirrors viewDocumentResponse: one Order 0 element named after the property,
        ''' DownloadDocumentUrl; a Nothing value leaves the element out because IsNullable is not
        ''' set.
        ''' </summary>
        <Global.System.Xml.Serialization.XmlElementAttribute(Form:=Global.System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property DownloadDocumentUrl() As String
            Get
                Return Me.downloadDocumentUrlField
            End Get
            Set
                Me.downloadDocumentUrlField = value
                ' Listeners attached to a downloadDocumentResponse receive this name through the
                ' PropertyChanged event the base class declares.
                Me.RaisePropertyChanged("DownloadDocumentUrl")
            End Set
        End Property
    End Class
    
End Namespace
