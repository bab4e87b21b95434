' Declares the request message contracts for three wrapped SOAP operations that share one wrapper
' namespace: getPoliza, getPolizaXNomCompySerieVehiculoFIU and multiSearch. WCF serializes each
' instance as a single wrapper element named by WrapperName, with one child element per public
' field, emitted in ascending Order and with no namespace of their own. The classes hold no logic.
' A caller fills the fields, through the positional constructor or by setting them after the
' parameterless one, and hands the object to the channel.
Namespace AxaCotizaInd
    
    ''' <summary>
    ''' Because IsWrapped is true, the message body is one getPoliza element that contains the three
    ''' fields below rather than three loose body parts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getPoliza", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPolizaRequest
        
        ''' <summary>
        ''' The Order values 0, 1 and 2 fix the sequence of child elements on the wire, so
        ''' renumbering any of them reorders the XML. The empty Namespace leaves each child
        ''' unqualified, even though the wrapper element is qualified.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public numeroPoliza As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public numeroEndoso As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public filtros As Map
        
        ''' <summary>
        ''' Leaves every field Nothing, so the caller must set them before the message is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each argument is copied into the field of the same name, and the parameter order matches
        ''' the Order values.
        ''' </summary>
        Public Sub New(ByVal numeroPoliza As String, ByVal numeroEndoso As String, ByVal filtros As Map)
            MyBase.New
            Me.numeroPoliza = numeroPoliza
            Me.numeroEndoso = numeroEndoso
            Me.filtros = filtros
        End Sub
    End Class
    
    ''' <summary>
    ''' Same wrapped pattern as getPolizaRequest, carrying four string fields at Order 0 through 3
    ''' inside a getPolizaXNomCompySerieVehiculoFIU element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getPolizaXNomCompySerieVehiculoFIU", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPolizaXNomCompySerieVehiculoFIURequest
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public chrNomTit As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public chrApPatTit As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public chrApMatTit As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public chrVehSerie As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The four string parameters share a type, so swapping two arguments compiles but puts the
        ''' values into the wrong elements.
        ''' </summary>
        Public Sub New(ByVal chrNomTit As String, ByVal chrApPatTit As String, ByVal chrApMatTit As String, ByVal chrVehSerie As String)
            MyBase.New
            Me.chrNomTit = chrNomTit
            Me.chrApPatTit = chrApPatTit
            Me.chrApMatTit = chrApMatTit
            Me.chrVehSerie = chrVehSerie
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapped message for multiSearch with 13 body members, ordered 0 through 12.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="multiSearch", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class multiSearchRequest
        
        ''' <summary>
        ''' agentId, fromDate and toDate are value types and can't be Nothing. After the
        ''' parameterless constructor they hold 0 and Date.MinValue, and those values go out unless
        ''' the caller replaces them.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0)>  _
        Public agentId As Integer
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1)>  _
        Public fromDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2)>  _
        Public toDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3)>  _
        Public taxId As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4)>  _
        Public policyType As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5)>  _
        Public subBranch As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6)>  _
        Public productCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7)>  _
        Public searchType As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=8)>  _
        Public policyNumber As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=9)>  _
        Public customerCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=10)>  _
        Public customerName As String
        
        ''' <summary>
        ''' mothersSurname sits at Order 11, ahead of fathersSurname at 12, and the constructor
        ''' takes them in that same order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=11)>  _
        Public mothersSurname As String
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=12)>  _
        Public fathersSurname As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the Order sequence 0 through 12. Most of them are strings, so a
        ''' positional mix-up still compiles but fills the wrong elements.
        ''' </summary>
        Public Sub New(ByVal agentId As Integer, ByVal fromDate As Date, ByVal toDate As Date, ByVal taxId As String, ByVal policyType As String, ByVal subBranch As String, ByVal productCode As String, ByVal searchType As String, ByVal policyNumber As String, ByVal customerCode As String, ByVal customerName As String, ByVal mothersSurname As String, ByVal fathersSurname As String)
            MyBase.New
            Me.agentId = agentId
            Me.fromDate = fromDate
            Me.toDate = toDate
            Me.taxId = taxId
            Me.policyType = policyType
            Me.subBranch = subBranch
            Me.productCode = productCode
            Me.searchType = searchType
            Me.policyNumber = policyNumber
            Me.customerCode = customerCode
            Me.customerName = customerName
            Me.mothersSurname = mothersSurname
            Me.fathersSurname = fathersSurname
        End Sub
    End Class
    
End Namespace
