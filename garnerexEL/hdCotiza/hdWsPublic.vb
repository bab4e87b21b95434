' Declares wrapped WCF message contracts. The first is a request carrying a postal code, model,
' mileage total and VIN. The second is a request and response pair that sends an agent NIP and an
' office key and returns three integer values. Each class exposes public fields in a fixed body
' order. Each also offers a parameterless constructor for the serializer and one that fills every
' field at once. Unlike the data contracts elsewhere in the namespace, these classes raise no
' change notification.
Option Strict On
Option Explicit On

Imports System.ServiceModel

Namespace hdCotiza
    
    ''' <summary>
    ''' IsWrapped makes the body a single element named by WrapperName, with the fields as its
    ''' children. EditorBrowsable Advanced can hide the type from default IntelliSense listings.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerSumaAseguradaFRRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerSumaAseguradaFRRequest
        
        ''' <summary>
        ''' Order fixes the element sequence inside the wrapper as CodigoPostal, Modelo,
        ''' TotalMillas, Vin. A receiver expecting that sequence depends on these numbers, not on
        ''' declaration order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public CodigoPostal As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public Modelo As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public TotalMillas As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=3)>  _
        Public Vin As String
        
        ''' <summary>
        ''' Deserialization uses this constructor and then assigns the fields. Until then the
        ''' strings are Nothing and the integers are 0.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal CodigoPostal As String, ByVal Modelo As Integer, ByVal TotalMillas As Integer, ByVal Vin As String)
            MyBase.New
            Me.CodigoPostal = CodigoPostal
            Me.Modelo = Modelo
            Me.TotalMillas = TotalMillas
            Me.Vin = Vin
        End Sub
        
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerFactoresMultianualesOficinaRequest", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerFactoresMultianualesOficinaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public AgenteNIP As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public ClaveOficina As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal AgenteNIP As String, ByVal ClaveOficina As String)
            MyBase.New
            Me.AgenteNIP = AgenteNIP
            Me.ClaveOficina = ClaveOficina
        End Sub
        
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="ObtenerFactoresMultianualesOficinaResponse", WrapperNamespace:="http://hdi.com.mx/services/public", IsWrapped:=true)>  _
    Public Class ObtenerFactoresMultianualesOficinaResponse
        
        ''' <summary>
        ''' An omitted element leaves the field at 0, so a 0 here cannot be told apart from an
        ''' absent value.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=0)>  _
        Public Multianualidad As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=1)>  _
        Public Proactividad As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://hdi.com.mx/services/public", Order:=2)>  _
        Public Retroactividad As Integer
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Multianualidad As Integer, ByVal Proactividad As Integer, ByVal Retroactividad As Integer)
            MyBase.New
            Me.Multianualidad = Multianualidad
            Me.Proactividad = Proactividad
            Me.Retroactividad = Retroactividad
        End Sub
        
    End Class
    
End Namespace
