' Defines request message contracts for three SOAP operations (finalizaSolicitudPoliza, getPoliza
' and multiSearch), which WCF serializes when a client proxy sends them. Each class is wrapped:
' its public fields become child elements of one wrapper element named after the operation,
' written in ascending Order. A caller either uses the parameterless constructor and sets only the
' fields it needs, or passes every value to the full constructor. The classes share no state and
' contain no logic beyond copying values into fields.
Option Strict On
Option Explicit On


Namespace AxaCotiza
    
    ''' <summary>
    ''' The debugger steps over this class, and it is hidden from IntelliSense by default. IsWrapped
    ''' places the body inside a finalizaSolicitudPoliza element in the given namespace, while each
    ''' member element uses the empty namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="finalizaSolicitudPoliza", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class finalizaSolicitudPolizaRequest
        
        ''' <summary>
        ''' Order fixes where this element appears in the body. Renumbering or reordering these
        ''' values changes the XML sequence, which a server that expects a fixed sequence can
        ''' reject.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public chrIdApli As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public chrIdCaso As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public chrRefren1 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public chrRefren2 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public chrIDUsuario As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public chrAgtProc As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public chrIdRamo As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public chrDuplicado As String
        
        ''' <summary>
        ''' The field is a String because xsd:integer has no size limit, so the serializer maps it
        ''' to text rather than to Integer. It should hold integer digits, such as "3". The
        ''' SoapElement data type only affects SOAP-encoded serialization.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8),  _
         System.Xml.Serialization.SoapElementAttribute(DataType:="integer")>  _
        Public intNumMovtos As String
        
        ''' <summary>
        ''' Date is a value type, so this element always carries a value. If it is never assigned,
        ''' the default Date value is sent instead of an omitted element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public dteFechaHoraPro As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public chrReferen3 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public chrReferen4 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=12)>  _
        Public chrReferen5 As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=13)>  _
        Public chrReferen6 As String
        
        ''' <summary>
        ''' Fields that are not assigned after this constructor stay Nothing for strings and the
        ''' default value for dteFechaHoraPro.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each parameter has the same name as its field, so the Me qualifier is what directs the
        ''' value to the field rather than back to the parameter. Arguments are stored as given,
        ''' with no validation or trimming.
        ''' </summary>
        Public Sub New(ByVal chrIdApli As String, ByVal chrIdCaso As String, ByVal chrRefren1 As String, ByVal chrRefren2 As String, ByVal chrIDUsuario As String, ByVal chrAgtProc As String, ByVal chrIdRamo As String, ByVal chrDuplicado As String, ByVal intNumMovtos As String, ByVal dteFechaHoraPro As Date, ByVal chrReferen3 As String, ByVal chrReferen4 As String, ByVal chrReferen5 As String, ByVal chrReferen6 As String)
            MyBase.New
            Me.chrIdApli = chrIdApli
            Me.chrIdCaso = chrIdCaso
            Me.chrRefren1 = chrRefren1
            Me.chrRefren2 = chrRefren2
            Me.chrIDUsuario = chrIDUsuario
            Me.chrAgtProc = chrAgtProc
            Me.chrIdRamo = chrIdRamo
            Me.chrDuplicado = chrDuplicado
            Me.intNumMovtos = intNumMovtos
            Me.dteFechaHoraPro = dteFechaHoraPro
            Me.chrReferen3 = chrReferen3
            Me.chrReferen4 = chrReferen4
            Me.chrReferen5 = chrReferen5
            Me.chrReferen6 = chrReferen6
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper element is getPoliza. Its body carries the policy number, the endorsement number
    ''' and a filtros value, in that order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="getPoliza", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class getPolizaRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public numeroPoliza As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public numeroEndoso As String
        
        ''' <summary>
        ''' filtros is stored by reference exactly as passed in. Changes the caller makes to that
        ''' object before sending appear in the request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public filtros As Map
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Copies the three arguments into their fields unchanged. A caller can pass Nothing for
        ''' any of them.
        ''' </summary>
        Public Sub New(ByVal numeroPoliza As String, ByVal numeroEndoso As String, ByVal filtros As Map)
            MyBase.New
            Me.numeroPoliza = numeroPoliza
            Me.numeroEndoso = numeroEndoso
            Me.filtros = filtros
        End Sub
    End Class
    
    ''' <summary>
    ''' The wrapper element is multiSearch. This request mixes value-type criteria (agentId,
    ''' fromDate, toDate) with optional string criteria.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="multiSearch", WrapperNamespace:="http://wsfacade.emisionpolizas.autos.seguros.mx.ia3.ing.com", IsWrapped:=true)>  _
    Public Class multiSearchRequest
        
        ''' <summary>
        ''' Integer cannot be Nothing, so an agentId that is never set is sent as 0 rather than left
        ''' out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=0)>  _
        Public agentId As Integer
        
        ''' <summary>
        ''' fromDate and toDate are sent as given; nothing here checks that fromDate comes before
        ''' toDate.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=1)>  _
        Public fromDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=2)>  _
        Public toDate As Date
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=3)>  _
        Public taxId As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=4)>  _
        Public policyType As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=5)>  _
        Public subBranch As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=6)>  _
        Public productCode As String
        
        ''' <summary>
        ''' searchType is passed through as plain text; which values the service accepts is not
        ''' limited here.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=7)>  _
        Public searchType As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=8)>  _
        Public policyNumber As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=9)>  _
        Public customerCode As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=10)>  _
        Public customerName As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=11)>  _
        Public mothersSurname As String
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="", Order:=12)>  _
        Public fathersSurname As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns all thirteen criteria in the same order as their Order values, with no range or
        ''' format checks. String criteria passed as Nothing stay Nothing in the request.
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
