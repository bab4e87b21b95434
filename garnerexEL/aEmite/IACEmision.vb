' Declares the client-side WCF contract for the policy issuance service. It has four operations:
' EmitePoliza, EmiteEndosoAS, SincronizaEmision and DerivacionAbaMarsh. The first three exchange
' the common Entrada and Salida message types. DerivacionAbaMarsh instead takes a ReqDerivacion
' and returns a ResDerivacion, so its callers build a different request object. Every operation is
' offered both as a blocking call and as a Task-returning call. Any of them can end in an Error
' fault from the service instead of a normal response.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace aEmite
    
    ''' <summary>
    ''' ConfigurationName ties this contract to the matching endpoint entry in client configuration.
    ''' Within each blocking and Task pair, Action and ReplyAction are identical, which lets WCF
    ''' describe them as one operation. For DerivacionAbaMarsh, the parameter name _ReqDerivacion
    ''' becomes the element name of the request in the message body, so renaming it alters the
    ''' message the service receives. Only the blocking members declare the Error fault with its
    ''' data contract namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="aEmite.IACEmision")>  _
    Public Interface IACEmision
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/EmitePoliza", ReplyAction:="http://tempuri.org/IACEmision/EmitePolizaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACEmision/EmitePolizaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function EmitePoliza(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/EmitePoliza", ReplyAction:="http://tempuri.org/IACEmision/EmitePolizaResponse")>  _
        Function EmitePolizaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/EmiteEndosoAS", ReplyAction:="http://tempuri.org/IACEmision/EmiteEndosoASResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACEmision/EmiteEndosoASErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function EmiteEndosoAS(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/EmiteEndosoAS", ReplyAction:="http://tempuri.org/IACEmision/EmiteEndosoASResponse")>  _
        Function EmiteEndosoASAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/SincronizaEmision", ReplyAction:="http://tempuri.org/IACEmision/SincronizaEmisionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACEmision/SincronizaEmisionErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function SincronizaEmision(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/SincronizaEmision", ReplyAction:="http://tempuri.org/IACEmision/SincronizaEmisionResponse")>  _
        Function SincronizaEmisionAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/DerivacionAbaMarsh", ReplyAction:="http://tempuri.org/IACEmision/DerivacionAbaMarshResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACEmision/DerivacionAbaMarshErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function DerivacionAbaMarsh(ByVal _ReqDerivacion As ReqDerivacion) As ResDerivacion
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACEmision/DerivacionAbaMarsh", ReplyAction:="http://tempuri.org/IACEmision/DerivacionAbaMarshResponse")>  _
        Function DerivacionAbaMarshAsync(ByVal _ReqDerivacion As ReqDerivacion) As System.Threading.Tasks.Task(Of ResDerivacion)
    End Interface
    
End Namespace
