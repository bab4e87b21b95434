Option Strict On
Option Explicit On

Imports System
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Threading.Tasks


Namespace aRegistro
    
    ''' <summary>
    ''' ConfigurationName must match the contract attribute of the client endpoint in the config
    ''' file. If either side is renamed alone, the channel factory finds no endpoint for this
    ''' contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="aRegistro.IPCRegistro")>  _
    Public Interface IPCRegistro
        
        ''' <summary>
        ''' Faults whose detail is declared with type Error, name "Error" and this data contract
        ''' namespace arrive as FaultException(Of Error). If the name or namespace drift from what
        ''' the service sends, the same faults surface only as a plain FaultException without the
        ''' detail.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraPersonaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCRegistro/RegistraPersonaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function RegistraPersona(ByVal request As Entrada) As Salida
        
        ''' <summary>
        ''' This shares Action and ReplyAction with the synchronous method, so WCF treats the pair
        ''' as one operation. A change to either action string must be made on both.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraPersonaResponse")>  _
        Function RegistraPersonaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        ''' <summary>
        ''' Same contract pattern as RegistraPersona. Entrada goes in and Salida comes back, so any
        ''' change to those types affects all three operations of this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraDireccionPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraDireccionPersonaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCRegistro/RegistraDireccionPersonaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function RegistraDireccionPersona(ByVal request As Entrada) As Salida
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/RegistraDireccionPersona", ReplyAction:="http://tempuri.org/IPCRegistro/RegistraDireccionPersonaResponse")>  _
        Function RegistraDireccionPersonaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersonaResponse"),  _
         System.ServiceModel.FaultContractAttribute(GetType([Error]), Action:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersonaErrorFault", Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.PersonaConnect")>  _
        Function ConsultaRegistraPersona(ByVal request As Entrada) As Salida
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersona", ReplyAction:="http://tempuri.org/IPCRegistro/ConsultaRegistraPersonaResponse")>  _
        Function ConsultaRegistraPersonaAsync(ByVal request As Entrada) As System.Threading.Tasks.Task(Of Salida)
    End Interface
End Namespace
