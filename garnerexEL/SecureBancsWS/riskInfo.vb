Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace SecureBancsWS

    ''' <summary>
    ''' One insured vehicle: sent under issuanceRiskInfo when quoting, read back from vehicleInfo
    ''' in the issuance details. Each optional value is written only when its Specified flag is True.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Class riskInfo

        ''' <summary>
        ''' Unqualified writes each child element without a namespace, so only the riskInfo type
        ''' itself carries the class namespace. A String property left as Nothing writes no element
        ''' at all.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property subBranch As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property vehicleType As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property vehicleCode As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property AmisCode As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property description As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property brand As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property versionCode As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property model As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property lineCode As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property use As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property frequencyOfUse As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property service As String
        ''' <summary>
        ''' kmsrecorded defaults to 0, so only kmsrecordedSpecified tells a real zero from an absent
        ''' value. On reading, the serializer sets the flag True when the element is present.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property kmsrecorded As Integer
        <XmlIgnore()> Public Property kmsrecordedSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property antiTheftDevice As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property trailerUsed As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property VIN As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property licencePlate As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property engineNumber As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property zoneOfCirculation As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property plateIssueState As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property RFV As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property typeOfSumInsured As String
        ''' <summary>
        ''' Set invoiceAgreedValueSpecified to True together with the value. Assigning
        ''' invoiceAgreedValue alone sends nothing.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property invoiceAgreedValue As Decimal
        <XmlIgnore()> Public Property invoiceAgreedValueSpecified As Boolean
        ''' <summary>
        ''' DataType "date" writes only the calendar part, so any time of day held in invoiceDate is
        ''' dropped on the wire.
        ''' </summary>
        <XmlElement(Form:=XmlSchemaForm.Unqualified, DataType:="date")> Public Property invoiceDate As Date
        ''' <summary>
        ''' If this flag is False, invoiceDate keeps the Date default and is not written, even
        ''' though the property still returns that default.
        ''' </summary>
        <XmlIgnore()> Public Property invoiceDateSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property registro As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property salvaged As String
        ''' <summary>
        ''' Each coverage becomes its own riskCoverageInfo element directly under this one, with no
        ''' wrapper element around the group. A Nothing array writes none.
        ''' </summary>
        <XmlElement("riskCoverageInfo", Form:=XmlSchemaForm.Unqualified)> Public Property riskCoverageInfo As coverageInfo()

    End Class

End Namespace
