Imports System.ServiceModel

Namespace SecureBancsWS

    ' Message contracts of the integratorPort operations that take one Bancs record and answer
    ' with one. The body is the record itself (not wrapped), as with getPolicyDocument's members.

    <MessageContract(IsWrapped:=False)>
    Public Class descargarFicheroOperationRequest
        ''' <summary>
        ''' This is the only body member, at Order 0. A second member would need its own Order to
        ''' fix its place in the body.
        ''' </summary>
        <MessageBodyMember([Namespace]:="http://axa.mx.bancs.integrator", Order:=0)>
        Public agentInfo As agentInfo
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class descargarFicheroOperationResponse
        ''' <summary>
        ''' The reply's only body element is file, in the integrator namespace, and it is read into
        ''' base64Binary.
        ''' </summary>
        <MessageBodyMember([Namespace]:="http://axa.mx.bancs.integrator", Order:=0)>
        Public file As base64Binary
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class getCatalogueDetailsRequest
        ''' <summary>
        ''' The catalogue, endorsement, issuance and search members use the BancsAPIWebservices
        ''' namespace, while descargarFichero and version use the integrator namespace. Body
        ''' elements are matched by both name and namespace, so this value must agree with what the
        ''' service sends.
        ''' </summary>
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public catalogueRequest As catalogueRequest
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class getCatalogueDetailsResponse
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public catalogueResponse As catalogueResponse
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class getEndorsementDetailsRequest
        ''' <summary>
        ''' No Name is given, so the element name is the field name, endorsementRequest.
        ''' </summary>
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public endorsementRequest As endorsementRequest
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class getEndorsementDetailsResponse
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public endorsementResponse As endorsementResponse
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class getIssuanceDetailsRequest
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public issuanceRequest As issuanceRequest
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class getIssuanceDetailsResponse
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public issuanceResponse As issuanceResponse
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class searchDetailsRequest
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public searchRequest As searchRequest
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class searchDetailsResponse
        <MessageBodyMember([Namespace]:="http://www.tcs.com/BancsAPIWebservices/BancsAPIWebservices", Order:=0)>
        Public searchResponse As searchResponse
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class versionRequest
        ''' <summary>
        ''' The request body is a single string element named version, not a Bancs record.
        ''' </summary>
        <MessageBodyMember([Namespace]:="http://axa.mx.bancs.integrator", Order:=0)>
        Public version As String
    End Class

    <MessageContract(IsWrapped:=False)>
    Public Class versionResponse
        ''' <summary>
        ''' Name keeps the element versionResponse on the wire while the field is versionResponse1.
        ''' The field can be renamed without changing the XML, but changing Name changes the element
        ''' that is expected.
        ''' </summary>
        <MessageBodyMember(Name:="versionResponse", [Namespace]:="http://axa.mx.bancs.integrator", Order:=0)>
        Public versionResponse1 As String
    End Class

End Namespace
