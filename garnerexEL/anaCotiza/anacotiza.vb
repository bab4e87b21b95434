' Defines three request bodies that a WCF client serializes with the DataContractSerializer under
' the tempuri.org namespace. Each class only holds fields: the caller fills it through the
' parameterized constructor or by setting the public fields, and the serializer writes the members
' in their Order sequence. Long members are always written, even when zero. String members left
' Nothing are left out of the message. Every body ends with Usuario and Clave after its own
' fields.
Namespace anaCotiza
    
    <System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class CodigoPostalRequestBody
        
        ''' <summary>
        ''' Order sets where each element appears in the serialized XML, so renumbering or inserting
        ''' a member changes what is sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)> _
        Public Estado As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Ciudad As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Negocio As Long
        
        ''' <summary>
        ''' With EmitDefaultValue false, a Usuario of Nothing writes no element at all, while the
        ''' Long members above are written even when they are 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)> _
        Public Usuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)> _
        Public Clave As String
        
        ''' <summary>
        ''' Leaves the Long members at 0, which are still sent, and the strings at Nothing, which
        ''' are then dropped from the message.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each parameter shadows the field of the same name, so the Me. prefix is what makes the
        ''' assignments reach the fields.
        ''' </summary>
        Public Sub New(ByVal Estado As Long, _
                    ByVal Ciudad As Long, _
                    ByVal Negocio As Long, _
                    ByVal Usuario As String, _
                    ByVal Clave As String)
            MyBase.New
            Me.Estado = Estado
            Me.Ciudad = Ciudad
            Me.Negocio = Negocio
            Me.Usuario = Usuario
            Me.Clave = Clave
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class ValidaSerieRequestBody
        
        ''' <summary>
        ''' Negocio comes first here but third in CodigoPostalRequestBody, so each body keeps its
        ''' own element sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)> _
        Public Negocio As Long
        
        ''' <summary>
        ''' A Serie of Nothing is omitted from the message, while an empty string is not the default
        ''' value and is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)> _
        Public Serie As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)> _
        Public Usuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)> _
        Public Clave As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Negocio As Long, _
                    ByVal Serie As String, _
                    ByVal Usuario As String, _
                    ByVal Clave As String)
            MyBase.New
            Me.Negocio = Negocio
            Me.Serie = Serie
            Me.Usuario = Usuario
            Me.Clave = Clave
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class CalculaValorRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)> _
        Public Negocio As Long
        
        ''' <summary>
        ''' CveAMIS sits between two Long members, so when it is Nothing the Negocio element is
        ''' followed directly by Modelo.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)> _
        Public CveAMIS As String
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Modelo As Long
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)> _
        Public Usuario As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)> _
        Public Clave As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments arrive in the same order as the members' Order values, so positional calls
        ''' line up with the serialized sequence.
        ''' </summary>
        Public Sub New(ByVal Negocio As Long, _
                    ByVal CveAMIS As String, _
                    ByVal Modelo As Long, _
                    ByVal Usuario As String, _
                    ByVal Clave As String)
            MyBase.New
            Me.Negocio = Negocio
            Me.CveAMIS = CveAMIS
            Me.Modelo = Modelo
            Me.Usuario = Usuario
            Me.Clave = Clave
        End Sub
    End Class
    
End Namespace
