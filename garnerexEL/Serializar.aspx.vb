Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization


Public Class Serializar
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Serializes obj with an XmlSerializer built for its run-time type into Funciones._FileTar
    ''' plus Name plus .xml, replacing any existing file; it always returns an empty string.
    ''' </summary>
    Public Function GenXML(obj As Object, Name As String)
        Using _StreamWrite As New StreamWriter(Funciones._FileTar & Name & ".xml")
            Dim _mXMLs As New XmlSerializer(obj.[GetType]())
            _mXMLs.Serialize(_StreamWrite, obj)
            _StreamWrite.Close()
        End Using
        Return ""
    End Function

End Class
