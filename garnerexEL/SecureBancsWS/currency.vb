' Currency code for XML messages, MXN or USD; the serializer writes the member name, so renaming
' changes the XML.
Namespace SecureBancsWS
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Enum currency
        
        MXN
        
        USD
    End Enum
End Namespace
