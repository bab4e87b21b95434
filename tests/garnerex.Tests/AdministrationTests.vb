Imports garnerex.EL
Imports Xunit

''' <summary>
''' Rules of the administration helpers that need no database: amounts in words, the MySQL date
''' conversions and the query cleaning.
''' </summary>
Public Class AdministrationTests

    <Fact>
    Public Sub MontoALetraWritesUnitsTensAndHundreds()
        Dim p = sFuncionamientoPaginas.ejecuta()
        Assert.Equal("veintiuno Pesos 05/100 M.N.", p.montoALetra("21.05"))
        Assert.Equal("cien Pesos 00/100 M.N.", p.montoALetra("100"))
        Assert.Equal("ciento quince Pesos 50/100 M.N.", p.montoALetra("115.5"))
        Assert.Equal("menos cuarenta y dos Dólares 00/100 USD", p.montoALetra("-42", "Dólares", "USD"))
    End Sub

    <Fact>
    Public Sub MontoALetraNamesThousandsAndMillions()
        Dim p = sFuncionamientoPaginas.ejecuta()
        Assert.Equal("un mil doscientos treinta y cuatro Pesos 56/100 M.N.", p.montoALetra("1234.56"))
        Assert.Equal("un millón Pesos 00/100 M.N.", p.montoALetra("1000000"))
        Assert.Equal("un millón cien mil Pesos 00/100 M.N.", p.montoALetra("1100000"))
        Assert.Equal("dos millones quinientos Pesos 00/100 M.N.", p.montoALetra("2000500"))
        Assert.Equal("ciento veintitres millones cuatrocientos cincuenta y seis mil setecientos ochenta y nueve Pesos 00/100 M.N.", p.montoALetra("123456789"))
        Assert.Equal("", p.montoALetra("1000000000"))
    End Sub

    <Fact>
    Public Sub DateConversionsUseTheMySqlShapes()
        Dim f = sFuncionamientoDB.ejecuta()
        Dim d As New Date(2024, 3, 5, 9, 7, 3)
        Assert.Equal("2024-3-5 9:7:3", f.dateObjToMySqlDate(d))
        Assert.Equal("2024-3-5", f.dateObjToMySqlDate(d, False))
        Assert.Equal("2024-03-05", f.FormatdateObj_dd_mm_yyyy_to_yyyy_mm_dd("05/03/2024"))
        Assert.Equal(New Date(2024, 3, 5, 9, 7, 3), f.dateMySqlDateToObj("05/03/2024 09:07:03 p.m."))
        Assert.Equal("26:03:04", f.timeObjToMysqlTime(New TimeSpan(1, 2, 3, 4)))
        Assert.Equal("02:03:04", f.timeObjToMysqlTime(New TimeSpan(2, 3, 4)))
    End Sub

    <Fact>
    Public Sub ReflexionMakesTheProjectsClassesByName()
        Dim r = Reflexion.ejecuta()
        Assert.Same(sMonedas.ejecuta(), r.generaObjeto("sMonedas"))
        Dim m As oMonedas = r.generaObjeto("oMonedas")
        m.Clave = "USD"
        Assert.Equal("USD", r.recuperaValoresPropiedades(m)(r.recuperaNombrePropiedades(m).IndexOf("Clave")))
        Assert.Equal({"id_002", "id"}, r.obtenLlavePrimaria("id_002,id"))
    End Sub

    <Fact>
    Public Sub QuitarQueryInjectionDropsCommentMarkers()
        Dim p = sFuncionamientoPaginas.ejecuta()
        Assert.Equal("select id from cat_conexion where claveEmpresa='a' OR 1=1 '", p.quitarQueryInjection("select id from cat_conexion where claveEmpresa='a' OR 1=1 --'"))
        Assert.Equal("select 1  from t", p.quitarQueryInjection("select 1 /**/ from t"))
    End Sub

End Class
