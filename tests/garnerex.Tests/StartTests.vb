Imports Xunit

''' <summary>
''' The start: a quote request saved through the handler with PolizaAuto comes back through
''' PolizaDAO.Selecciona, over the SQL Server stand-in.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub AQuoteRequestSavedWithPolizaAutoIsReadBackByPolizaDAO()
        Dim No = Servidor.NuevaCotizacion()
        Dim r = Servidor.Trabajo("PolizaDAO.Selecciona", "CotizacionID", No, "TipoDocumento", "Cotizacion")
        Assert.Equal("", r("Msg").ToString())
        Dim Pol = r("Resultado")
        Assert.Equal(No, Pol("Code").ToString())
        Assert.Equal("06600", Pol("Asegurado")("Direccion")("CodigoPostal").ToString())
        Assert.Equal(40, CInt(Pol("Asegurado")("Edad")))
        Assert.NotEqual("", Pol("Vehiculo")("Qualitas")("Clave").ToString())
    End Sub

End Class
