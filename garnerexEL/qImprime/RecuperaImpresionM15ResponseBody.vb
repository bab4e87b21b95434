Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace qImprime
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Public Class RecuperaImpresionM15ResponseBody
        
        ''' <summary>
        ''' Order fixes the element sequence as result, URLPoliza, URLRecibo, URLTextos; because
        ''' EmitDefaultValue is false, a field left as Nothing is omitted from the serialized
        ''' message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public RecuperaImpresionM15Result As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public URLPoliza As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public URLRecibo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public URLTextos As String
        
        ''' <summary>
        ''' Leaves all four fields Nothing, so a body built this way serializes with no member
        ''' elements.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal RecuperaImpresionM15Result As String, ByVal URLPoliza As String, ByVal URLRecibo As String, ByVal URLTextos As String)
            ' Each parameter shadows the field of the same name, so the Me. qualifier is what
            ' makes these lines set the fields.
            MyBase.New
            Me.RecuperaImpresionM15Result = RecuperaImpresionM15Result
            Me.URLPoliza = URLPoliza
            Me.URLRecibo = URLRecibo
            Me.URLTextos = URLTextos
        End Sub
    End Class
        
End Namespace
