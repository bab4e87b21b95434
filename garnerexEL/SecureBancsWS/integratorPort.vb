Option Strict Off
Option Explicit On

Imports System
Imports System.CodeDom.Compiler
Imports System.ServiceModel
Imports System.Xml.Serialization


Namespace SecureBancsWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices"),  _
     System.SerializableAttribute()>  _
    Public Enum issuanceTypeOperation
        
        '''<remarks/>
        ExpressQuote
        
        '''<remarks/>
        Quotation
        
        '''<remarks/>
        Issuance
        
        '''<remarks/>
        ReQuotation
        
        '''<remarks/>
        Cotizar
        
        '''<remarks/>
        Consultar
        
        '''<remarks/>
        Emitir
        
        '''<remarks/>
        Actualizar
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices"),  _
     System.SerializableAttribute()>  _
    Public Enum issuePolicyDeatilsPolicyIssued
        
        '''<remarks/>
        YES
        
        '''<remarks/>
        NO
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.SerializableAttribute()>  _
    Public Enum paymentFrequency
        
        '''<remarks/>
        Weekly
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("Bi-Weekly")>  _
        BiWeekly
        
        '''<remarks/>
        FortNightly
        
        '''<remarks/>
        Monthly
        
        '''<remarks/>
        Quarterly
        
        '''<remarks/>
        SemiAnnual
        
        '''<remarks/>
        Annual
        
        '''<remarks/>
        Cash
        
        '''<remarks/>
        Anual
        
        '''<remarks/>
        Semestral
        
        '''<remarks/>
        Cuatrimestral
        
        '''<remarks/>
        Trimestral
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.SerializableAttribute()>  _
    Public Enum paymentMode
        
        '''<remarks/>
        Cash
        
        '''<remarks/>
        Cheque
        
        '''<remarks/>
        Debit
        
        '''<remarks/>
        AMEX
        
        '''<remarks/>
        VISA
        
        '''<remarks/>
        MasterCard
        
        '''<remarks/>
        PayrollDiscount
        
        '''<remarks/>
        Credito
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.SerializableAttribute()>  _
    Public Enum policyDurationUnit
        
        '''<remarks/>
        Days
        
        '''<remarks/>
        Month
        
        '''<remarks/>
        Year
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.SerializableAttribute()>  _
    Public Enum policyFeePaymentFrequency
        
        '''<remarks/>
        First
        
        '''<remarks/>
        Last
        
        '''<remarks/>
        Installments
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.SerializableAttribute()>  _
    Public Enum policyType
        
        '''<remarks/>
        I
        
        '''<remarks/>
        C
        
        '''<remarks/>
        F
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.SerializableAttribute()>  _
    Public Enum productCode
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1001")>  _
        Item1001
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1002")>  _
        Item1002
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1003")>  _
        Item1003
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1004")>  _
        Item1004
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1005")>  _
        Item1005
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1006")>  _
        Item1006
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1007")>  _
        Item1007
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1008")>  _
        Item1008
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("1012")>  _
        Item1012
        
        '''<remarks/>
        Autos
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices"),  _
     System.SerializableAttribute()>  _
    Public Enum searchSearchFilter
        
        '''<remarks/>
        GENERAL_INFO
        
        '''<remarks/>
        CUSTOMER_INFO
        
        '''<remarks/>
        FINANCIAL_ENDORSE_INFO
        
        '''<remarks/>
        NONFINANCIAL_ENDORSE_INFO
        
        '''<remarks/>
        RECEIPTS_INFO
        
        '''<remarks/>
        COVERAGE_INFO
        
        '''<remarks/>
        SPECIALEQUIP_INFO
        
        '''<remarks/>
        BENEFICIARY_INFO
        
        '''<remarks/>
        DRIVER_INFO
        
        '''<remarks/>
        ACCIDENT_BENEFICIARY_INFO
        
        '''<remarks/>
        RENEWAL_QUOTE_INFO
        
        '''<remarks/>
        CARD_INFO
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon"),  _
     System.SerializableAttribute()>  _
    Public Enum searchType
        
        '''<remarks/>
        POLICY
        
        '''<remarks/>
        QUOTE
        
        '''<remarks/>
        RENEWAL_QUOTE
    End Enum
    
    ''' <summary>
    ''' WCF clients bind to this contract, and an endpoint's contract setting must name it
    ''' SecureBancsWS.integratorPort. Each operation has a sync method and an Async method that
    ''' share one Action, and WCF treats the pair as a single operation. ReplyAction "*" accepts a
    ''' reply carrying any action. The sync methods use the XmlSerializer, which also reads faults,
    ''' and list abstractDocument and abstractDocumentResponse as known types so derived document
    ''' types can be serialized. Each method takes and returns the message contract named after its
    ''' operation, with a Request or Response suffix.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://axa.mx.bancs.integrator", ConfigurationName:="SecureBancsWS.integratorPort")>  _
    Public Interface integratorPort
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/descargarFichero", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocumentResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocument))>  _
        Function descargarFicheroOperation(ByVal request As descargarFicheroOperationRequest) As descargarFicheroOperationResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/descargarFichero", ReplyAction:="*")>  _
        Function descargarFicheroOperationAsync(ByVal request As descargarFicheroOperationRequest) As System.Threading.Tasks.Task(Of descargarFicheroOperationResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getCatalogueDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocumentResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocument))>  _
        Function getCatalogueDetails(ByVal request As getCatalogueDetailsRequest) As getCatalogueDetailsResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getCatalogueDetails", ReplyAction:="*")>  _
        Function getCatalogueDetailsAsync(ByVal request As getCatalogueDetailsRequest) As System.Threading.Tasks.Task(Of getCatalogueDetailsResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getEndorsementDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocumentResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocument))>  _
        Function getEndorsementDetails(ByVal request As getEndorsementDetailsRequest) As getEndorsementDetailsResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getEndorsementDetails", ReplyAction:="*")>  _
        Function getEndorsementDetailsAsync(ByVal request As getEndorsementDetailsRequest) As System.Threading.Tasks.Task(Of getEndorsementDetailsResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getIssuanceDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocumentResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocument))>  _
        Function getIssuanceDetails(ByVal request As getIssuanceDetailsRequest) As getIssuanceDetailsResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getIssuanceDetails", ReplyAction:="*")>  _
        Function getIssuanceDetailsAsync(ByVal request As getIssuanceDetailsRequest) As System.Threading.Tasks.Task(Of getIssuanceDetailsResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getPolicyDocument", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocumentResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocument))>  _
        Function getPolicyDocument(ByVal request As getPolicyDocumentRequest) As getPolicyDocumentResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/getPolicyDocument", ReplyAction:="*")>  _
        Function getPolicyDocumentAsync(ByVal request As getPolicyDocumentRequest) As System.Threading.Tasks.Task(Of getPolicyDocumentResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/searchDetails", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocumentResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocument))>  _
        Function searchDetails(ByVal request As searchDetailsRequest) As searchDetailsResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/searchDetails", ReplyAction:="*")>  _
        Function searchDetailsAsync(ByVal request As searchDetailsRequest) As System.Threading.Tasks.Task(Of searchDetailsResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/version", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocumentResponse)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(abstractDocument))>  _
        Function version(ByVal request As versionRequest) As versionResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://axa.mx.bancs.integrator/version", ReplyAction:="*")>  _
        Function versionAsync(ByVal request As versionRequest) As System.Threading.Tasks.Task(Of versionResponse)
    End Interface
    
End Namespace
