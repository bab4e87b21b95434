' Fetches one catalogue by name through ObjAxa.EjecutaConsulta, passes the response to
' Serializar.GenXML under the label "CatAxa_" plus that name, and returns an empty string rather
' than the catalogue.
Imports Bancs
Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Xml.Serialization
Imports System.Web.Script.Services
Imports garnerex.VO.Enums
Public Class Datos
    Inherits System.Web.UI.Page
    Public Function DatosAxa(ByVal cat As String)

        Dim ObjAXa As New ObjAxa
        Dim Emi As New Bancs.catalogueResponse

        Emi = ObjAXa.EjecutaConsulta(cat, Nothing)
        Dim Ser As New Serializar
        Ser.GenXML(Emi, "CatAxa_" & cat)

        Return ""

    End Function
End Class
