' Declares the client-side WCF contract for a printing service with a single ImpresionSegmentacion
' operation. It takes an Entrada request and returns a Salida, either as a blocking call or as a
' Task, and the service may answer with an Error fault instead.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace aImprime
    
    ''' <summary>
    ''' Both members share one Action and ReplyAction, so WCF treats them as one operation. The
    ''' Error fault contract on the blocking member covers both calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="aImprime.IACImpresion")>  _
    Public Interface IACImpresion
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACImpresion/ImpresionSegmentacion", ReplyAction:="http://tempuri.org/IACImpresion/ImpresionSegmentacionResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACImpresion/ImpresionSegmentacionErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function ImpresionSegmentacion(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACImpresion/ImpresionSegmentacion", ReplyAction:="http://tempuri.org/IACImpresion/ImpresionSegmentacionResponse")>  _
        Function ImpresionSegmentacionAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
    End Interface
    
End Namespace
