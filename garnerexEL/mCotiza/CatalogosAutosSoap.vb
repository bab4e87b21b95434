Option Strict On
Option Explicit On


Namespace mCotiza

    ''' <summary>
    ''' Declares the client-side WCF contract for a SOAP service whose operations all share one
    ''' shape: an XML payload string and a token go out, and an XmlNode comes back. Each operation
    ''' appears twice, as a blocking method and as a Task-returning method, and WCF merges each pair
    ''' into one operation keyed by its Action header. Callers reach the service through a channel
    ''' or proxy built over this interface. Endpoint configuration finds the contract by the
    ''' ConfigurationName mCotiza.CatalogosAutosSoap, so that name and any config entry must change
    ''' together. Nothing is held between calls: the caller builds the xml, supplies the token every
    ''' time and parses the returned node.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"), _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="mCotiza.CatalogosAutosSoap")> _
    Public Interface CatalogosAutosSoap

        ''' <summary>
        ''' Every operation in this contract takes the payload as an XML string plus a token and
        ''' returns an untyped XmlNode. The string is sent as escaped text inside the xml element,
        ''' so it arrives as a plain string, and the caller parses the returned node itself.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoDomicilioConductor", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoDomicilioConductor(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' This has the same Action as the synchronous method. WCF treats the pair as one
        ''' operation, matched by the Async suffix, and throws while loading the contract if their
        ''' Actions differ. The same holds for every pair below.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoDomicilioConductor", ReplyAction:="*")> _
        Function WS_TW_EndosoDomicilioConductorAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The parameters go on the wire as elements named xml and token, so renaming either one in
        ''' Visual Basic renames the element the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoEmailTelefono", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoEmailTelefono(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' Renaming this method alone would break its pairing with WS_TW_EndosoEmailTelefono. The
        ''' two would become separate operations claiming one Action, and WCF rejects that when it
        ''' builds the contract description.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoEmailTelefono", ReplyAction:="*")> _
        Function WS_TW_EndosoEmailTelefonoAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The operation name, and so the wrapper element of the request body, defaults to the
        ''' method name. Renaming WS_TW_EndosoPlacasSerie in code therefore changes what goes on the
        ''' wire even though the Action stays the same.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoPlacasSerie", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoPlacasSerie(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' Any exception from this call is stored in the returned Task, including a fault or a
        ''' timeout. It is raised only when the Task is awaited or its Result is read.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoPlacasSerie", ReplyAction:="*")> _
        Function WS_TW_EndosoPlacasSerieAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The blocking form holds the calling thread until the reply is read or the binding's send
        ''' timeout passes, and a timeout raises a TimeoutException.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoYO", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoYO(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' Code after an await on this Task may resume on another thread unless a synchronization
        ''' context brings it back, so caller state touched afterwards must allow for that.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoYO", ReplyAction:="*")> _
        Function WS_TW_EndosoYOAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' WS_TW_CobranzaLinea belongs to this contract and takes a token. It is not the
        ''' WM_CobranzaLinea operation of WSVidaTWSoap, which has another Action and no token.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_CobranzaLinea", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_CobranzaLinea(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' Both members of this pair send the same request body. Switching a caller from the
        ''' blocking form to the Task form changes nothing on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_CobranzaLinea", ReplyAction:="*")> _
        Function WS_TW_CobranzaLineaAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' Because xml is a String, XmlSerializer escapes characters such as &lt; and &amp; on the
        ''' way out. Pass the raw XML text, since text that is already escaped would be escaped a
        ''' second time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_ModificacionDomiciliacion", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_ModificacionDomiciliacion(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_ModificacionDomiciliacion", ReplyAction:="*")> _
        Function WS_TW_ModificacionDomiciliacionAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The reply body is read into an XmlNode with no typed mapping. Any element the service
        ''' returns is accepted, and the caller must check its shape before reading values from it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_PolizasGrupo", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_PolizasGrupo(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' An error that the service reports inside a normal reply body arrives here as an ordinary
        ''' XmlNode and raises no exception. Only inspecting the node reveals it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_PolizasGrupo", ReplyAction:="*")> _
        Function WS_TW_PolizasGrupoAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The token travels in the SOAP body as its own element beside xml, not in a SOAP header.
        ''' It is sent with every message in whatever form the binding gives the body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Contratos", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Contratos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Contratos", ReplyAction:="*")> _
        Function WS_TW_ContratosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' Member order in this interface has no effect, because each call is routed by its Action
        ''' string. Operations can be reordered freely.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Zona", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Zona(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Zona", ReplyAction:="*")> _
        Function WS_TW_ZonaAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' ReplyAction "*" means the reply's Action header is not compared with a fixed value, so
        ''' whatever Action the service puts on its reply is accepted.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_CuadroComision", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_CuadroComision(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_CuadroComision", ReplyAction:="*")> _
        Function WS_TW_CuadroComisionAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The calls from WS_TW_Ramos through WS_TW_Paquetes share one signature, so calling the
        ''' wrong method with valid XML still compiles. Only the Action tells them apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Ramos", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Ramos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' Any class that implements this interface, a test fake included, must supply both the
        ''' blocking member and the Task member of every operation, since the interface declares
        ''' them all.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Ramos", ReplyAction:="*")> _
        Function WS_TW_RamosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' To add an operation, copy a pair like this one. Give both members the same Action ending
        ''' in the operation name, and keep the XmlSerializerFormatAttribute on the blocking member,
        ''' as every blocking member here has it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Tipos", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Tipos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Tipos", ReplyAction:="*")> _
        Function WS_TW_TiposAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The serializer format is declared only on the blocking member of each pair, such as this
        ''' one. The Task member carries only the operation attribute and is merged into the same
        ''' operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Marcas", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Marcas(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Marcas", ReplyAction:="*")> _
        Function WS_TW_MarcasAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' With a string payload the compiler cannot check the XML. A malformed or wrongly shaped
        ''' document is only detected by the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Modelos", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Modelos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Modelos", ReplyAction:="*")> _
        Function WS_TW_ModelosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' WS_TW_Modelos2 has its own Action and is not an overload of WS_TW_Modelos. With
        ''' identical parameters the two differ only in name, so the 2 must stay in both the method
        ''' name and the Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Modelos2", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Modelos2(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Modelos2", ReplyAction:="*")> _
        Function WS_TW_Modelos2Async(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' This contract neither trims nor validates the two strings. An empty xml string goes out
        ''' as an empty element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Cargas", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Cargas(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Cargas", ReplyAction:="*")> _
        Function WS_TW_CargasAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Usos", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Usos(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Usos", ReplyAction:="*")> _
        Function WS_TW_UsosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The returned node belongs to the XmlDocument created while reading the reply. To insert
        ''' it into another document, call ImportNode on that document first, or the insertion
        ''' throws.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_FormasPago", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_FormasPago(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_FormasPago", ReplyAction:="*")> _
        Function WS_TW_FormasPagoAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' After a communication error, the channel object behind this interface enters the Faulted
        ''' state. Later calls on it fail until a new channel is created.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Estados", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Estados(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Estados", ReplyAction:="*")> _
        Function WS_TW_EstadosAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Poblaciones", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Poblaciones(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Poblaciones", ReplyAction:="*")> _
        Function WS_TW_PoblacionesAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Paquetes", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_Paquetes(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' The Task form takes no CancellationToken. A caller that stops waiting still leaves the
        ''' request running until the reply arrives or the timeout passes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_Paquetes", ReplyAction:="*")> _
        Function WS_TW_PaquetesAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' A SOAP fault surfaces as a FaultException and no XmlNode is returned.
        ''' SupportFaults:=True has XmlSerializer read the fault detail.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_ACotiza", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_ACotiza(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_ACotiza", ReplyAction:="*")> _
        Function WS_TW_ACotizaAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The contract keeps no state between calls, so each call sends only its own xml and token
        ''' values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_AEmite", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_AEmite(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_AEmite", ReplyAction:="*")> _
        Function WS_TW_AEmiteAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' Like the other Endoso calls, this one differs from its neighbours only by Action. XML
        ''' built for another Endoso call still compiles here and is rejected, if at all, only by
        ''' the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoCancelacion", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoCancelacion(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoCancelacion", ReplyAction:="*")> _
        Function WS_TW_EndosoCancelacionAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' WS_TW_EndosoConductor and WS_TW_EndosoDomicilioConductor are separate operations. The
        ''' Action is matched as a whole string, not by prefix or suffix, so the longer name never
        ''' reaches this one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoConductor", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoConductor(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoConductor", ReplyAction:="*")> _
        Function WS_TW_EndosoConductorAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoBeneficiarioPreferente", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoBeneficiarioPreferente(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoBeneficiarioPreferente", ReplyAction:="*")> _
        Function WS_TW_EndosoBeneficiarioPreferenteAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

        ''' <summary>
        ''' The same request shape as every other operation here: one xml string and one token, with
        ''' the Action alone deciding which service operation receives them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoContratante", ReplyAction:="*"), _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)> _
        Function WS_TW_EndosoContratante(ByVal xml As String, ByVal token As String) As System.Xml.XmlNode

        ''' <summary>
        ''' The endpoint address comes from configuration, not from these Action strings. Pointing
        ''' the endpoint elsewhere sends every call in this contract there unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/WS_TW_EndosoContratante", ReplyAction:="*")> _
        Function WS_TW_EndosoContratanteAsync(ByVal xml As String, ByVal token As String) As System.Threading.Tasks.Task(Of System.Xml.XmlNode)

    End Interface

End Namespace
