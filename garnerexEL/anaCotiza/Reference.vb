' Data contracts for two request bodies, TransaccionRequestBody and MarcaRequestBody, each ending
' in Usuario and Clave strings. The Order values fix the sequence of elements on the wire, and the
' full constructors set every field in that same order. Members marked EmitDefaultValue:=false are
' left out when they are Nothing. The value-type members (Tipo, Negocio, Modelo, Categoria) have
' no such flag, so they are always written, even when zero.
Option Strict On
Option Explicit On


Namespace anaCotiza
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class TransaccionRequestBody
        
        ''' <summary>
        ''' Carries an XElement payload. When it is Nothing, the element is omitted entirely rather
        ''' than sent empty.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public XML As System.Xml.Linq.XElement
        
        ''' <summary>
        ''' A value-type enum member without EmitDefaultValue:=false, so its default value is still
        ''' written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Tipo As TipoTransaccion
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Usuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Clave As String
        
        ''' <summary>
        ''' The parameterless constructor leaves every reference member Nothing and every value
        ''' member at zero, so a body sent as-is omits XML, Usuario and Clave.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal XML As System.Xml.Linq.XElement, ByVal Tipo As TipoTransaccion, ByVal Usuario As String, ByVal Clave As String)
            MyBase.New
            Me.XML = XML
            Me.Tipo = Tipo
            Me.Usuario = Usuario
            Me.Clave = Clave
        End Sub
    End Class
    
    ''' <summary>
    ''' Request body for the Marca operation: three numeric selectors followed by the two credential
    ''' strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class MarcaRequestBody
        
        ''' <summary>
        ''' Long, unlike the Integer members that follow. All three numeric members are serialized
        ''' even when they are zero.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public Negocio As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Modelo As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Categoria As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Usuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Clave As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns each argument to the field of the same name, with no checks or defaults.
        ''' </summary>
        Public Sub New(ByVal Negocio As Long, ByVal Modelo As Integer, ByVal Categoria As Integer, ByVal Usuario As String, ByVal Clave As String)
            MyBase.New
            Me.Negocio = Negocio
            Me.Modelo = Modelo
            Me.Categoria = Categoria
            Me.Usuario = Usuario
            Me.Clave = Clave
        End Sub
    End Class
End Namespace
