' Declares the client-side WCF contract for a SOAP catalog lookup service, with User and Pass sent
' on every call. The parameters form a chain: Marca is keyed by TipoID, Modelo by MarcaID, Año by
' ModeloID, Version by ModeloID plus AñoID, and CveAmis by VersionID. Each call therefore takes as
' input the kind of ID named by the call before it. The first four return plain strings the caller
' must parse, and only CveAmis returns a typed array. Each operation has a blocking and a Task
' form sharing one Action.
Imports System.Xml.Serialization

Namespace wsAutosCat
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsAutosCat.AutosCatSoap")>  _
    Public Interface AutosCatSoap
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Marca", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Marca(ByVal User As String, ByVal Pass As String, ByVal TipoID As Long) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Marca", ReplyAction:="*")>  _
        Function MarcaAsync(ByVal User As String, ByVal Pass As String, ByVal TipoID As Long) As System.Threading.Tasks.Task(Of String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Modelo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Modelo(ByVal User As String, ByVal Pass As String, ByVal MarcaID As Long) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Modelo", ReplyAction:="*")>  _
        Function ModeloAsync(ByVal User As String, ByVal Pass As String, ByVal MarcaID As Long) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' The Action string contains ñ and must match the service's Action character for
        ''' character, so the source file's encoding has to preserve that character.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Año", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Año(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Año", ReplyAction:="*")>  _
        Function AñoAsync(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long) As System.Threading.Tasks.Task(Of String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Version", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function Version(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long, ByVal AñoID As Integer) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Version", ReplyAction:="*")>  _
        Function VersionAsync(ByVal User As String, ByVal Pass As String, ByVal ModeloID As Long, ByVal AñoID As Integer) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' XmlSerializer builds the CveAmisVO array from the reply, so CveAmisVO's public members
        ''' must line up with the element names the service sends.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CveAmis", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function CveAmis(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long) As CveAmisVO()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CveAmis", ReplyAction:="*")>  _
        Function CveAmisAsync(ByVal User As String, ByVal Pass As String, ByVal VersionID As Long) As System.Threading.Tasks.Task(Of CveAmisVO())
        
    End Interface
    
End Namespace
