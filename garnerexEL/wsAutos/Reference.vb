' Declares the client-side WCF contract for a SOAP quoting and policy service, plus the two
' enumerations its quote calls send. Cotizar takes a VersionID, while ReCotizar, Emitir, Imprimir
' and Actualizar take a NoCotizacion string to name the quote they act on, and ReImprimir takes
' only NoPoliza. Every result comes back as a plain string whose content this contract does not
' describe, so callers parse it themselves. Each operation has a blocking and a Task-returning
' form sharing one Action, which WCF folds into one operation.
Imports System.Xml.Serialization

Namespace wsAutos
    
    ''' <summary>
    ''' The contract sets no Namespace, so WCF's default contract namespace applies.
    ''' ConfigurationName must match the contract named on the endpoint in configuration.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsAutos.AutosSoap")>  _
    Public Interface AutosSoap
        
        ''' <summary>
        ''' XmlSerializerFormat makes XmlSerializer, not DataContractSerializer, write the
        ''' parameters, and SupportFaults lets declared faults be read with it too. The TipoPlan and
        ''' FormaPago values go on the wire as their member names, so renaming an enum member
        ''' changes what the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Cotizar", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Cotizar(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As TipoPlan, ByVal _FormaPago As FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Cotizar", ReplyAction:="*")>  _
        Function CotizarAsync(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As TipoPlan, ByVal _FormaPago As FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Takes the same inputs as Cotizar except that NoCotizacion replaces VersionID, so the
        ''' call is keyed by a quote number instead of a version identifier.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ReCotizar", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReCotizar(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As TipoPlan, ByVal _FormaPago As FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ReCotizar", ReplyAction:="*")>  _
        Function ReCotizarAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CodPostal As String, ByVal Edad As Integer, ByVal Sexo As String, ByVal _TipoPlan As TipoPlan, ByVal _FormaPago As FormaPago, ByVal Valor As Decimal, ByVal Vigencia As Date) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Emitir takes both the NoCotizacion string and a numeric CotizacionID. Nothing in this
        ''' contract checks that the two refer to the same quote.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Emitir", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Emitir(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CotizacionID As Long) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Emitir", ReplyAction:="*")>  _
        Function EmitirAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal CotizacionID As Long) As System.Threading.Tasks.Task(Of String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Imprimir", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Imprimir(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Imprimir", ReplyAction:="*")>  _
        Function ImprimirAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' ReImprimir is the only operation here without User and Pass; it sends just NoPoliza.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ReImprimir", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ReImprimir(ByVal NoPoliza As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ReImprimir", ReplyAction:="*")>  _
        Function ReImprimirAsync(ByVal NoPoliza As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Actualizar sends Xml as an ordinary string parameter, so the serializer escapes its
        ''' markup as text inside the element rather than embedding it as child nodes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Actualizar", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Actualizar(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal Xml As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Actualizar", ReplyAction:="*")>  _
        Function ActualizarAsync(ByVal User As String, ByVal Pass As String, ByVal NoCotizacion As String, ByVal Xml As String) As System.Threading.Tasks.Task(Of String)
        
    End Interface
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum FormaPago
        
        '''<remarks/>
        Contado
        
        '''<remarks/>
        Anual
        
        '''<remarks/>
        Semestral
        
        '''<remarks/>
        Trimestral
        
        '''<remarks/>
        Mensual
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum TipoPlan
        
        '''<remarks/>
        Ninguna
        
        '''<remarks/>
        Limitada
        
        '''<remarks/>
        Amplia
        
        '''<remarks/>
        Plus
        
        '''<remarks/>
        RespCivil
        
        '''<remarks/>
        RC20
        
        '''<remarks/>
        RC20c
        
        '''<remarks/>
        RC28
        
        '''<remarks/>
        RC28c
        
        '''<remarks/>
        Esp6Mes
        
        '''<remarks/>
        Esp2Mes
    End Enum
    
End Namespace
