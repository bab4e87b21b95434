''' <summary>
''' Page holding folder paths for message and tariff files.
''' </summary>
Public Class XJL
    Inherits System.Web.UI.Page


    Public FileMsg As String = Server.MapPath("Mensajes/")
    Public FileTar As String = Server.MapPath("Tarifas/")

End Class
