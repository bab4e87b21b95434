' Declares the client-side WCF contract for a person lookup service with two operations,
' ConsultaPersonas and ConsultaDireccionesPersona, each taking an Entrada request and returning a
' Salida response. Each operation appears twice: once as a blocking call and once as a
' Task-returning call. A proxy or ChannelFactory built on this interface sends the SOAP message
' under the listed Action URI, and the service can reply with an Error fault instead of a Salida.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace aConsulta
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of the client endpoint in configuration,
    ''' or the endpoint is not found. Each blocking and Task pair shares the same Action and
    ''' ReplyAction, so WCF treats them as one operation and the service sees identical messages
    ''' from both. Only the blocking members declare the Error fault contract, so the fault type and
    ''' namespace must stay in step with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="aConsulta.IPCConsultas")>  _
    Public Interface IPCConsultas
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCConsultas/ConsultaPersonas", ReplyAction:="http://tempuri.org/IPCConsultas/ConsultaPersonasResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCConsultas/ConsultaPersonasErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function ConsultaPersonas(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCConsultas/ConsultaPersonas", ReplyAction:="http://tempuri.org/IPCConsultas/ConsultaPersonasResponse")>  _
        Function ConsultaPersonasAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCConsultas/ConsultaDireccionesPersona", ReplyAction:="http://tempuri.org/IPCConsultas/ConsultaDireccionesPersonaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCConsultas/ConsultaDireccionesPersonaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function ConsultaDireccionesPersona(ByVal request As Entrada) As Salida
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCConsultas/ConsultaDireccionesPersona", ReplyAction:="http://tempuri.org/IPCConsultas/ConsultaDireccionesPersonaResponse")>  _
        Function ConsultaDireccionesPersonaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
    End Interface
    
End Namespace
