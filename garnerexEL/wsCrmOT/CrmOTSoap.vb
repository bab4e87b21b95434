Imports System.Xml.Serialization

Namespace wsCrmOT
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsCrmOT.CrmOTSoap")>  _
    Public Interface CrmOTSoap
        
        ''' <summary>
        ''' RegCliente is the only call here without a File argument, and all its arguments are
        ''' strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCliente", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegCliente(ByVal User As String, ByVal Tema As String, ByVal Nombre As String, ByVal Puesto As String, ByVal Telefono As String, ByVal Correo As String, ByVal Resumen As String) As String
        
        ''' <summary>
        ''' Shares RegCliente's Action, so both forms send the same message; the Task completes with
        ''' the service's string reply instead of blocking the caller.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCliente", ReplyAction:="*")>  _
        Function RegClienteAsync(ByVal User As String, ByVal Tema As String, ByVal Nombre As String, ByVal Puesto As String, ByVal Telefono As String, ByVal Correo As String, ByVal Resumen As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' File is an ObjArchivo serialized by the XmlSerializer together with the other arguments,
        ''' so that type's public members decide what is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCotizacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegCotizacion(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As String
        
        ''' <summary>
        ''' Awaitable counterpart of RegCotizacion under the same Action, carrying the same four
        ''' arguments, including the ObjArchivo.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCotizacion", ReplyAction:="*")>  _
        Function RegCotizacionAsync(ByVal User As String, ByVal NoCotizacion As String, ByVal Xml As String, ByVal File As ObjArchivo) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' SupportFaults lets SOAP faults from the service also be read through the XmlSerializer.
        ''' RegCaso sends Tipo and Descripcion where RegCotizacion sends NoCotizacion and Xml, and
        ''' it carries an ObjArchivo as well.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCaso", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegCaso(ByVal User As String, ByVal Tipo As String, ByVal Descripcion As String, ByVal File As ObjArchivo) As String
        
        ''' <summary>
        ''' Same Action as RegCaso, so it is the same operation exposed as a Task of the string
        ''' reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCaso", ReplyAction:="*")>  _
        Function RegCasoAsync(ByVal User As String, ByVal Tipo As String, ByVal Descripcion As String, ByVal File As ObjArchivo) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Comentaros is the element name the service receives. Renaming the parameter changes the
        ''' element sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegOT", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegOT(ByVal User As String, ByVal Tipo As String, ByVal Comentaros As String, ByVal Nombre As String, ByVal File As ObjArchivo) As String
        
        ''' <summary>
        ''' Keeps the parameter name Comentaros, as RegOT does, so the awaitable form sends the same
        ''' elements under the RegOT Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegOT", ReplyAction:="*")>  _
        Function RegOTAsync(ByVal User As String, ByVal Tipo As String, ByVal Comentaros As String, ByVal Nombre As String, ByVal File As ObjArchivo) As System.Threading.Tasks.Task(Of String)
        
    End Interface
    
End Namespace
