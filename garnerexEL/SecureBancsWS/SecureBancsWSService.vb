Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Web.Services.Description
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace SecureBancsWS

    ''' <summary>
    ''' SOAP proxy of the Bancs integrator, for callers that set Url, Credentials and Timeout
    ''' (ObjAxa). It holds the operations those callers use; each sends the body that the
    ''' integratorPort operation of the same name sends.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     WebServiceBinding(Name:="integratorBinding", [Namespace]:="http://axa.mx.bancs.integrator")>  _
    Public Class SecureBancsWSService
        Inherits SoapHttpClientProtocol

        ''' <summary>
        ''' Bare style with literal use sends the issuanceRequest element itself, in the
        ''' BancsAPIWebservices namespace, as the SOAP body with no operation wrapper, and reads the
        ''' body back as the issuanceResponse element.
        ''' </summary>
        <SoapDocumentMethod("http://axa.mx.bancs.integrator/getIssuanceDetails", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)>
        Public Function getIssuanceDetails(<XmlElement([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")> ByVal issuanceRequest As issuanceRequest) As <XmlElement("issuanceResponse", [Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")> issuanceResponse
            ' Invoke finds the call's metadata by this method name, so the string must match the
            ' function's name. Element 0 of the returned array is the return value, cast here to
            ' issuanceResponse.
            Return CType(Me.Invoke("getIssuanceDetails", New Object() {issuanceRequest})(0), issuanceResponse)
        End Function

        ''' <summary>
        ''' Same bare, literal pattern as getIssuanceDetails: catalogueRequest is sent as the body
        ''' and catalogueResponse is read back.
        ''' </summary>
        <SoapDocumentMethod("http://axa.mx.bancs.integrator/getCatalogueDetails", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Bare)>
        Public Function getCatalogueDetails(<XmlElement([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")> ByVal catalogueRequest As catalogueRequest) As <XmlElement("catalogueResponse", [Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices")> catalogueResponse
            Return CType(Me.Invoke("getCatalogueDetails", New Object() {catalogueRequest})(0), catalogueResponse)
        End Function

        ''' <summary>
        ''' Wrapped style encloses the parameters in a getDocument element of the visor namespace
        ''' and expects getDocumentResponse back. The two XmlElement attributes on Item choose the
        ''' child name, downloadDocument or viewDocument, from the runtime type of the object
        ''' passed.
        ''' </summary>
        <SoapDocumentMethod("http://axa.mx.bancs.integrator/getPolicyDocument", RequestElementName:="getDocument", RequestNamespace:="http://axa.mx/visor", ResponseElementName:="getDocumentResponse", ResponseNamespace:="http://axa.mx/visor", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function getPolicyDocument(<XmlElement("downloadDocument", GetType(downloadDocument), Form:=XmlSchemaForm.Unqualified), XmlElement("viewDocument", GetType(viewDocument), Form:=XmlSchemaForm.Unqualified)> ByVal Item As abstractDocument,
                                          <XmlElement(Form:=XmlSchemaForm.Unqualified)> ByVal agentInfo As agentInfo) As <XmlElement("downloadDocumentResponse", GetType(downloadDocumentResponse), Form:=XmlSchemaForm.Unqualified), XmlElement("viewDocumentResponse", GetType(viewDocumentResponse), Form:=XmlSchemaForm.Unqualified)> abstractDocumentResponse
            ' Parameters go out in declared order, Item then agentInfo. The reply comes back as
            ' one of the two response types and is returned as their base type, so callers test
            ' its runtime type.
            Return CType(Me.Invoke("getPolicyDocument", New Object() {Item, agentInfo})(0), abstractDocumentResponse)
        End Function

    End Class

End Namespace
