' Defines the XML shapes of an endorsement request and of a lookup catalogue, read and written by
' XmlSerializer. An endorsementRequest wraps one endorsement, which holds a generalInfo and an
' agentInfo. generalInfo carries the request's identifying strings, two optional dates, the
' endorseRiskInfo, endorseCustomerInfo, cover, payment and agent blocks, and a repeated card list.
' catalogueDetails stands apart: it names a catalogue and lists domainList code and value pairs.
' Every class keeps its values in private fields, and every setter writes its field and then calls
' that class's RaisePropertyChanged with the property's name, so bound listeners see each
' assignment. Elements appear on the wire in the order given by each property's Order value, not
' in declaration order.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization

Namespace SecureBancsWS
    
    ''' <summary>
    ''' Carries one customer change inside an endorsement: the risk it belongs to, the action to
    ''' apply, and the party details. It serializes riskNumber, action and endorseCustomerDetails in
    ''' that order, as unqualified child elements of a type placed in the namespace that
    ''' XmlTypeAttribute names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorseCustomerInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for riskNumber. Left as Nothing, it makes XmlSerializer omit the
        ''' riskNumber element entirely, because that element is not marked nullable.
        ''' </summary>
        Private riskNumberField As String
        
        ''' <summary>
        ''' Backing store for action, written as the second element (Order 1), between riskNumber
        ''' and the party details.
        ''' </summary>
        Private actionField As [action]
        
        ''' <summary>
        ''' Backing store for endorseCustomerDetails. That element is marked IsNullable, so Nothing
        ''' here is written as an empty element with xsi:nil="true" instead of being dropped, and a
        ''' nil element reads back as Nothing.
        ''' </summary>
        Private endorseCustomerDetailsField As partyInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property riskNumber() As String
            Get
                Return Me.riskNumberField
            End Get
            Set
                Me.riskNumberField = value
                ' The event fires on every assignment, even one that stores the value already
                ' held, because the setter never compares the old and new values.
                Me.RaisePropertyChanged("riskNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property action() As [action]
            Get
                Return Me.actionField
            End Get
            Set
                Me.actionField = value
                Me.RaisePropertyChanged("action")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property endorseCustomerDetails() As partyInfo
            Get
                Return Me.endorseCustomerDetailsField
            End Get
            Set
                Me.endorseCustomerDetailsField = value
                ' Replacing the partyInfo reference raises the event, but changes made later to
                ' the partyInfo object's own properties raise nothing here; listeners must
                ' subscribe to that object for those.
                Me.RaisePropertyChanged("endorseCustomerDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers added to this event are kept in the hidden PropertyChangedEvent field that VB
        ''' creates for it, and RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local before testing it means a handler removed on
            ' another thread between the test and the call cannot leave a Nothing delegate to
            ' invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method returns without doing
            ' anything, so setters on unbound instances only store their value.
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this instance and the argument carries the name passed by the
                ' setter, for example "riskNumber". That name must match the public property name
                ' for a binding to re-read the right value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorseRiskInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Pairs an action with the risk details it applies to. action is written first (Order 0)
        ''' and endorsevehicleDetails second (Order 1).
        ''' </summary>
        Private actionField As [action]
        
        ''' <summary>
        ''' The element name comes from the property spelling endorsevehicleDetails, with a
        ''' lowercase v. Renaming the property therefore changes the XML the other side receives.
        ''' </summary>
        Private endorsevehicleDetailsField As riskInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property action() As [action]
            Get
                Return Me.actionField
            End Get
            Set
                Me.actionField = value
                ' Raised after the field is updated, so a handler that reads action inside the
                ' event already sees the new value.
                Me.RaisePropertyChanged("action")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=1)>  _
        Public Property endorsevehicleDetails() As riskInfo
            Get
                ' Because the element is nullable, a nil endorsevehicleDetails element in incoming
                ' XML leaves this returning Nothing. Callers should test for that before reading
                ' riskInfo members.
                Return Me.endorsevehicleDetailsField
            End Get
            Set
                Me.endorsevehicleDetailsField = value
                ' The string raised here matches the property spelling exactly. If it differed,
                ' listeners would look up a property name that does not exist and would refresh
                ' nothing.
                Me.RaisePropertyChanged("endorsevehicleDetails")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared per class rather than inherited, so each of these types carries its own
        ''' identical event and raise helper.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same snapshot-then-test pattern as the other classes: the local copy, not the
            ' event field, is what gets invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class generalInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' generalInfo is the main body of an endorsement. It has eighteen serialized elements,
        ''' Order 0 through 17, plus two XmlIgnore Specified flags. Any new serialized property
        ''' needs an Order value too, because XmlSerializer rejects a type where some serialized
        ''' members carry Order and others do not.
        ''' </summary>
        Private userCodeField As String
        
        Private roleCodeField As String
        
        Private requestIdField As String
        
        Private typeOfEndorsementField As String
        
        ''' <summary>
        ''' Date is a value type, so this can never be Nothing. A new instance holds Date.MinValue,
        ''' and only the Specified flag below decides whether the element is written at all.
        ''' </summary>
        Private endorsementEffectiveDateField As Date
        
        ''' <summary>
        ''' Linked to endorsementEffectiveDate by the XmlSerializer convention of property name plus
        ''' Specified. When it is False, the date element is left out on write. On read, the
        ''' serializer sets it True when the element is present.
        ''' </summary>
        Private endorsementEffectiveDateFieldSpecified As Boolean
        
        Private endorsementReasonField As String
        
        ''' <summary>
        ''' Serialized as policyNumber at Order 6, after endorsementReason and before
        ''' policyEffectiveDate.
        ''' </summary>
        Private policyNumberField As String
        
        ''' <summary>
        ''' Written with DataType date, so only the date part is sent in yyyy-MM-dd form, and any
        ''' time of day held in the value is dropped.
        ''' </summary>
        Private policyEffectiveDateField As Date
        
        ''' <summary>
        ''' Governs policyEffectiveDate in the same way: the date element is written only while this
        ''' is True, whatever date is stored.
        ''' </summary>
        Private policyEffectiveDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' The field name starts lowercase, but the property and therefore the XML element are
        ''' named MainAgent with a capital M.
        ''' </summary>
        Private mainAgentField As String
        
        Private groupIdField As String
        
        Private contractNumberField As String
        
        Private executeOperationField As String
        
        ''' <summary>
        ''' The nested endorse blocks from here down are not marked nullable, so each one left as
        ''' Nothing is simply absent from the generalInfo element rather than sent as nil.
        ''' </summary>
        Private endorseRiskInfoField As endorseRiskInfo
        
        Private endorseCustomerInfoField As endorseCustomerInfo
        
        Private endorseCoverInfoField As endorseCoverInfo
        
        Private endorsePaymentInfoField As endorsePaymentInfo
        
        Private endorseAgentInfoField As endorseAgentInfo
        
        ''' <summary>
        ''' Array of cardInfo written under the repeated element name endorseCardInfo. Nothing, or
        ''' an empty array, produces no such elements.
        ''' </summary>
        Private endorseCardInfoField() As cardInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property userCode() As String
            Get
                Return Me.userCodeField
            End Get
            Set
                Me.userCodeField = value
                Me.RaisePropertyChanged("userCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property roleCode() As String
            Get
                Return Me.roleCodeField
            End Get
            Set
                Me.roleCodeField = value
                Me.RaisePropertyChanged("roleCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property requestId() As String
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
                Me.RaisePropertyChanged("requestId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property typeOfEndorsement() As String
            Get
                ' typeOfEndorsement is a free string here; nothing in this class checks its value
                ' against the blocks that are filled in.
                Return Me.typeOfEndorsementField
            End Get
            Set
                Me.typeOfEndorsementField = value
                Me.RaisePropertyChanged("typeOfEndorsement")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=4)>  _
        Public Property endorsementEffectiveDate() As Date
            Get
                Return Me.endorsementEffectiveDateField
            End Get
            Set
                ' Assigning the date does not touch endorsementEffectiveDateSpecified. Callers
                ' must also set that flag to True, or the date they assigned is silently left out
                ' of the request.
                Me.endorsementEffectiveDateField = value
                Me.RaisePropertyChanged("endorsementEffectiveDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property endorsementEffectiveDateSpecified() As Boolean
            Get
                Return Me.endorsementEffectiveDateFieldSpecified
            End Get
            Set
                ' The event fires for this flag as well, even though XmlIgnoreAttribute keeps the
                ' flag itself out of the XML.
                Me.endorsementEffectiveDateFieldSpecified = value
                Me.RaisePropertyChanged("endorsementEffectiveDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property endorsementReason() As String
            Get
                Return Me.endorsementReasonField
            End Get
            Set
                Me.endorsementReasonField = value
                Me.RaisePropertyChanged("endorsementReason")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="date", Order:=7)>  _
        Public Property policyEffectiveDate() As Date
            Get
                Return Me.policyEffectiveDateField
            End Get
            Set
                ' Like the endorsement date, setting this value alone sends nothing.
                ' policyEffectiveDateSpecified must be True for the element to appear.
                Me.policyEffectiveDateField = value
                Me.RaisePropertyChanged("policyEffectiveDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property policyEffectiveDateSpecified() As Boolean
            Get
                Return Me.policyEffectiveDateFieldSpecified
            End Get
            Set
                Me.policyEffectiveDateFieldSpecified = value
                Me.RaisePropertyChanged("policyEffectiveDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property MainAgent() As String
            Get
                Return Me.mainAgentField
            End Get
            Set
                Me.mainAgentField = value
                ' Notifies with "MainAgent", the capitalised property name rather than the field
                ' name. That is also the element name, because the attribute gives no explicit
                ' name.
                Me.RaisePropertyChanged("MainAgent")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property groupId() As String
            Get
                Return Me.groupIdField
            End Get
            Set
                Me.groupIdField = value
                Me.RaisePropertyChanged("groupId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property contractNumber() As String
            Get
                Return Me.contractNumberField
            End Get
            Set
                Me.contractNumberField = value
                Me.RaisePropertyChanged("contractNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property executeOperation() As String
            Get
                Return Me.executeOperationField
            End Get
            Set
                ' executeOperation is written at Order 11, after all the identifying strings and
                ' just before the first nested endorse block.
                Me.executeOperationField = value
                Me.RaisePropertyChanged("executeOperation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property endorseRiskInfo() As endorseRiskInfo
            Get
                Return Me.endorseRiskInfoField
            End Get
            Set
                Me.endorseRiskInfoField = value
                ' Stores the caller's reference itself, so two generalInfo instances assigned the
                ' same endorseRiskInfo share it, and edits made through either one appear in both.
                Me.RaisePropertyChanged("endorseRiskInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property endorseCustomerInfo() As endorseCustomerInfo
            Get
                Return Me.endorseCustomerInfoField
            End Get
            Set
                Me.endorseCustomerInfoField = value
                Me.RaisePropertyChanged("endorseCustomerInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property endorseCoverInfo() As endorseCoverInfo
            Get
                Return Me.endorseCoverInfoField
            End Get
            Set
                Me.endorseCoverInfoField = value
                Me.RaisePropertyChanged("endorseCoverInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property endorsePaymentInfo() As endorsePaymentInfo
            Get
                Return Me.endorsePaymentInfoField
            End Get
            Set
                Me.endorsePaymentInfoField = value
                ' Written at Order 15. On read it stays Nothing when the request carries no
                ' endorsePaymentInfo element.
                Me.RaisePropertyChanged("endorsePaymentInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property endorseAgentInfo() As endorseAgentInfo
            Get
                Return Me.endorseAgentInfoField
            End Get
            Set
                Me.endorseAgentInfoField = value
                Me.RaisePropertyChanged("endorseAgentInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("endorseCardInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property endorseCardInfo() As cardInfo()
            Get
                ' Each array entry becomes its own endorseCardInfo element directly under
                ' generalInfo, with no wrapping element. For example, an array of three cardInfo
                ' items yields three sibling endorseCardInfo elements, in array order, after
                ' endorseAgentInfo.
                Return Me.endorseCardInfoField
            End Get
            Set
                ' The setter keeps the array reference it is given. Replacing an item inside that
                ' array afterwards raises no event, because only assigning a whole new array
                ' reaches this setter.
                Me.endorseCardInfoField = value
                Me.RaisePropertyChanged("endorseCardInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the event's backing delegate once. A handler that unsubscribes during the call
            ' still receives this notification.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorsement
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Top-level content of an endorsement: generalInfo is written first and agentInfo second.
        ''' Neither is nullable, so either one left as Nothing is simply missing from the XML.
        ''' </summary>
        Private generalInfoField As generalInfo
        
        Private agentInfoField As agentInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property generalInfo() As generalInfo
            Get
                Return Me.generalInfoField
            End Get
            Set
                Me.generalInfoField = value
                ' Raising "generalInfo" here tells listeners only that the reference changed.
                ' Changes inside the generalInfo object raise events on that object, not on this
                ' one.
                Me.RaisePropertyChanged("generalInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property agentInfo() As agentInfo
            Get
                Return Me.agentInfoField
            End Get
            Set
                Me.agentInfoField = value
                ' agentInfo sits beside generalInfo in the endorsement, separate from the
                ' endorseAgentInfo block nested inside generalInfo.
                Me.RaisePropertyChanged("agentInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' A subscriber added here is held by this instance for as long as it stays attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Taking the snapshot first keeps the Nothing test and the call working on the same
            ' delegate.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class endorsementRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A single-member wrapper: the serialized request body holds exactly one endorsement
        ''' element at Order 0, and nothing else.
        ''' </summary>
        Private endorsementField As endorsement
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property endorsement() As endorsement
            Get
                Return Me.endorsementField
            End Get
            Set
                Me.endorsementField = value
                ' Assigning Nothing raises the event too, and then no endorsement element is
                ' written.
                Me.RaisePropertyChanged("endorsement")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifications from this wrapper report only the replacement of the whole endorsement.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same guard as the other types: no subscribers means no event arguments are created.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class domainList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One code and value pair of a catalogue. itemCode is written before itemValue, and each
        ''' is omitted when it is Nothing.
        ''' </summary>
        Private itemCodeField As String
        
        Private itemValueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property itemCode() As String
            Get
                Return Me.itemCodeField
            End Get
            Set
                Me.itemCodeField = value
                ' Neither setter checks that itemCode is unique or non-empty. Duplicate codes in
                ' one catalogue pass through unchanged.
                Me.RaisePropertyChanged("itemCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property itemValue() As String
            Get
                Return Me.itemValueField
            End Get
            Set
                Me.itemValueField = value
                ' Raised with "itemValue", keeping the notified name identical to the property and
                ' element name.
                Me.RaisePropertyChanged("itemValue")
            End Set
        End Property
        
        ''' <summary>
        ''' As in every class here, the event is raised only from inside the property setters.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate guards against it becoming Nothing between the check and the
            ' invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")>  _
    Public Class catalogueDetails
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Describes a catalogue by catalogueName and description, followed by its domainList
        ''' entries at Order 2.
        ''' </summary>
        Private catalogueNameField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' The array is kept in the order given, and that order is the order the domainList
        ''' elements are written.
        ''' </summary>
        Private domainListField() As domainList
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property catalogueName() As String
            Get
                Return Me.catalogueNameField
            End Get
            Set
                Me.catalogueNameField = value
                Me.RaisePropertyChanged("catalogueName")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("domainList", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=2)>  _
        Public Property domainList() As domainList()
            Get
                ' Returns the stored array itself, so callers that modify its items change this
                ' catalogue without raising any event.
                Return Me.domainListField
            End Get
            Set
                ' With IsNullable on an array element, a Nothing entry is written as a domainList
                ' element with xsi:nil="true" and keeps its place. For example, entries A,
                ' Nothing, B give three domainList elements, with the middle one nil.
                Me.domainListField = value
                Me.RaisePropertyChanged("domainList")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners here learn only that the catalogue's name, description or whole list reference
        ''' changed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local snapshot is invoked, so handlers added or removed during the call do not
            ' affect this notification.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes "catalogueName", "description" or "domainList", exactly as each setter
                ' supplies it.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
