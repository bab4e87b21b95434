' Declares the client-side WCF contract for a vehicle quotation service with three operations:
' CotizaAuto, CotizaAuto_AS and CotizaWsAuto. All three take the same Entrada request type and
' return the same Salida response type, so callers choose between them only by which operation
' they invoke. Each operation has a blocking form and a Task-returning form. A failure from the
' service arrives as an Error fault rather than a Salida.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace aCotiza
    
    ''' <summary>
    ''' The explicit Action URIs decide how the service dispatches each call, so renaming a method
    ''' leaves the wire message unchanged, while editing an Action string sends calls to a different
    ''' or missing operation. Each blocking and Task pair repeats the same Action and ReplyAction so
    ''' WCF can merge them into a single operation. The Error fault is declared only on the blocking
    ''' form, with the service's data contract namespace; this namespace must match the fault the
    ''' service sends for the fault to be read as typed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="aCotiza.IACCotizacion")>  _
    Public Interface IACCotizacion
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCotizacion/CotizaAuto", ReplyAction:="http://tempuri.org/IACCotizacion/CotizaAutoResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCotizacion/CotizaAutoErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function CotizaAuto(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCotizacion/CotizaAuto", ReplyAction:="http://tempuri.org/IACCotizacion/CotizaAutoResponse")>  _
        Function CotizaAutoAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCotizacion/CotizaAuto_AS", ReplyAction:="http://tempuri.org/IACCotizacion/CotizaAuto_ASResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCotizacion/CotizaAuto_ASErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function CotizaAuto_AS(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCotizacion/CotizaAuto_AS", ReplyAction:="http://tempuri.org/IACCotizacion/CotizaAuto_ASResponse")>  _
        Function CotizaAuto_ASAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCotizacion/CotizaWsAuto", ReplyAction:="http://tempuri.org/IACCotizacion/CotizaWsAutoResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IACCotizacion/CotizaWsAutoErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect")>  _
        Function CotizaWsAuto(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IACCotizacion/CotizaWsAuto", ReplyAction:="http://tempuri.org/IACCotizacion/CotizaWsAutoResponse")>  _
        Function CotizaWsAutoAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
    End Interface
    
End Namespace
