' Declares the client-side WCF contract for a SOAP service with two calls, neither of which
' carries credentials. RegCotizacion sends fifteen scalar fields, including a Decimal Precio and a
' Date Disponibilidad, plus an array of ArchivoVO, and gets a string back. GetPolizas returns a
' typed array of RenovacionVO for a year and month. Each call has a blocking and a Task form
' sharing one Action.
Imports System.Xml.Serialization

Namespace wsRenovacion
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="wsRenovacion.RenovacionSoap")>  _
    Public Interface RenovacionSoap
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCotizacion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RegCotizacion(ByVal Titulo As String, ByVal Descripcion As String, ByVal Correo As String, ByVal Telefono As String, ByVal Superficie As String, ByVal Direccion As String, ByVal Precio As Decimal, ByVal Disponibilidad As Date, ByVal Recamaras As String, ByVal Banos As String, ByVal TipoPrecio As String, ByVal Garage As String, ByVal Tipo As String, ByVal Arrendadora As String, ByVal Moneda As String, ByVal Archivo() As ArchivoVO) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/RegCotizacion", ReplyAction:="*")>  _
        Function RegCotizacionAsync(ByVal Titulo As String, ByVal Descripcion As String, ByVal Correo As String, ByVal Telefono As String, ByVal Superficie As String, ByVal Direccion As String, ByVal Precio As Decimal, ByVal Disponibilidad As Date, ByVal Recamaras As String, ByVal Banos As String, ByVal TipoPrecio As String, ByVal Garage As String, ByVal Tipo As String, ByVal Arrendadora As String, ByVal Moneda As String, ByVal Archivo() As ArchivoVO) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Ano and Mes are plain Integers with no range check on this side, so a month such as 13
        ''' reaches the service unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPolizas", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetPolizas(ByVal Ano As Integer, ByVal Mes As Integer) As RenovacionVO()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPolizas", ReplyAction:="*")>  _
        Function GetPolizasAsync(ByVal Ano As Integer, ByVal Mes As Integer) As System.Threading.Tasks.Task(Of RenovacionVO())
        
    End Interface
    
End Namespace
