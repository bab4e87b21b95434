' Insert, update or delete choice for XML messages; the serializer writes member names, so
' renaming one changes the XML.
Namespace SecureBancsWS
    
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.tcs.com/BancsAPIWebservicesCommon/BancsAPIWebservicesCommon")>  _
    Public Enum action
        
        insert
        
        update
        
        delete
    End Enum
End Namespace
