' Describes the files attached to a policy. ObjArchivo carries an ID and number through
' iPolizaObj, plus one ArchivoClass slot for each document kind. ArchivoClass keeps a file's bytes
' with its name, size, type, MIME type and extension.
Imports garnerex.VO
Imports garnerex.VO.Enums

Public Class ObjArchivo : Implements iPolizaObj
    Public Property ID As Integer Implements iPolizaObj.ID
    Public Property No As String Implements iPolizaObj.No
    Public Property App As String
    Public Property Poliza As ArchivoClass
    Public Property Recibo As ArchivoClass
    Public Property ReciboSub As ArchivoClass
    Public Property CerIndividual As ArchivoClass
    Public Property CerRC As ArchivoClass
    Public Property Derechos As ArchivoClass
    Public Property Otro As ArchivoClass
End Class
Public Class ArchivoClass
    ''' <summary>
    ''' _File holds the whole content in memory. _Size is a separate property, so nothing here keeps
    ''' it equal to the array length.
    ''' </summary>
    Public Property _File As Byte()
    Public Property _Name As String
    Public Property _Size As Integer
    Public Property _Tipo As String
    Public Property _Mime As String
    Public Property _Extension As String
End Class
