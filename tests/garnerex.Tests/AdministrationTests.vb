Imports garnerex.EL
Imports Xunit

''' <summary>
''' Rules of the administration helpers that need no database: amounts in words, the MySQL date
''' conversions, the query cleaning and the image resize.
''' </summary>
Public Class AdministrationTests

    <Fact>
    Public Sub MontoALetraWritesUnitsTensAndHundreds()
        Dim p = sFuncionamientoPaginas.ejecuta()
        ' Cents are always written as two digits, so .05 gives 05/100 and .5 on the line after
        ' next gives 50/100.
        Assert.Equal("veintiuno Pesos 05/100 M.N.", p.montoALetra("21.05"))
        ' Exactly 100 is cien, while 115 becomes ciento quince.
        Assert.Equal("cien Pesos 00/100 M.N.", p.montoALetra("100"))
        Assert.Equal("ciento quince Pesos 50/100 M.N.", p.montoALetra("115.5"))
        ' A negative amount is prefixed with menos, and the last two arguments replace the default
        ' Pesos and M.N.
        Assert.Equal("menos cuarenta y dos Dólares 00/100 USD", p.montoALetra("-42", "Dólares", "USD"))
    End Sub

    <Fact>
    Public Sub MontoALetraNamesThousandsAndMillions()
        Dim p = sFuncionamientoPaginas.ejecuta()
        ' A thousand is written un mil, not mil alone.
        Assert.Equal("un mil doscientos treinta y cuatro Pesos 56/100 M.N.", p.montoALetra("1234.56"))
        Assert.Equal("un millón Pesos 00/100 M.N.", p.montoALetra("1000000"))
        Assert.Equal("un millón cien mil Pesos 00/100 M.N.", p.montoALetra("1100000"))
        Assert.Equal("veinte mil uno Pesos 00/100 M.N.", p.montoALetra("20001"))
        ' One million is singular and two millions plural; the empty thousands group in 2000500
        ' adds no words.
        Assert.Equal("dos millones quinientos Pesos 00/100 M.N.", p.montoALetra("2000500"))
        Assert.Equal("ciento veintitres millones cuatrocientos cincuenta y seis mil setecientos ochenta y nueve Pesos 00/100 M.N.", p.montoALetra("123456789"))
        ' 1,000,000,000 gives an empty string rather than a wording.
        Assert.Equal("", p.montoALetra("1000000000"))
    End Sub

    <Fact>
    Public Sub DateConversionsUseTheMySqlShapes()
        Dim f = sFuncionamientoDB.ejecuta()
        Dim d As New Date(2024, 3, 5, 9, 7, 3)
        ' Parts are not zero-padded, so March 5 at 9:07:03 gives 2024-3-5 9:7:3, and False drops
        ' the time.
        Assert.Equal("2024-3-5 9:7:3", f.dateObjToMySqlDate(d))
        Assert.Equal("2024-3-5", f.dateObjToMySqlDate(d, False))
        Assert.Equal("2024-03-05", f.FormatdateObj_dd_mm_yyyy_to_yyyy_mm_dd("05/03/2024"))
        Assert.Equal(New Date(2024, 3, 5, 21, 7, 3), f.dateMySqlDateToObj("05/03/2024 09:07:03 p.m."))
        Assert.Equal(New Date(2024, 3, 5, 0, 30, 0), f.dateMySqlDateToObj("05/03/2024 12:30:00 a.m."))
        ' Hours do not wrap at 24: one day and two hours give 26.
        Assert.Equal("26:03:04", f.timeObjToMysqlTime(New TimeSpan(1, 2, 3, 4)))
        Assert.Equal("02:03:04", f.timeObjToMysqlTime(New TimeSpan(2, 3, 4)))
    End Sub

    <Fact>
    Public Sub ReflexionMakesTheProjectsClassesByName()
        Dim r = Reflexion.ejecuta()
        ' For sMonedas the same instance that ejecuta returns comes back.
        Assert.Same(sMonedas.ejecuta(), r.generaObjeto("sMonedas"))
        Dim m As oMonedas = r.generaObjeto("oMonedas")
        m.Clave = "USD"
        ' The names and values lists run in parallel, so the index of Clave among the names picks
        ' its value.
        Assert.Equal("USD", r.recuperaValoresPropiedades(m)(r.recuperaNombrePropiedades(m).IndexOf("Clave")))
        ' A comma-separated key splits into its parts in order.
        Assert.Equal({"id_002", "id"}, r.obtenLlavePrimaria("id_002,id"))
    End Sub

    <Fact>
    Public Sub QuitarQueryInjectionDropsCommentMarkers()
        Dim p = sFuncionamientoPaginas.ejecuta()
        ' Only the -- marker is removed; the quote after it and the OR 1=1 stay.
        Assert.Equal("select id from cat_conexion where claveEmpresa='a' OR 1=1 '", p.quitarQueryInjection("select id from cat_conexion where claveEmpresa='a' OR 1=1 --'"))
        Assert.Equal("select 1  from t", p.quitarQueryInjection("select 1 /**/ from t"))
    End Sub

    <Fact>
    Public Sub ImagenRedimensionadaCabeEnElAnchoYEnElAlto()
        Dim Ruta = IO.Path.GetTempFileName()
        ' Each case is the source width and height, then the expected size in a 100 by 100 box
        ' with the aspect kept: 400x200 gives 100x50, and 200x400 gives 50x100.
        For Each m In {({400, 200, 100, 50}), ({200, 400, 50, 100})}
            Using Origen As New IO.MemoryStream, Imagen As New Drawing.Bitmap(m(0), m(1))
                Imagen.Save(Origen, Drawing.Imaging.ImageFormat.Png)
                ' Save leaves the stream at its end, so it is rewound before being read.
                Origen.Position = 0
                sFuncionamientoPaginas.ejecuta().guardarImagenRedimencioada(Ruta, Origen, 100, 100)
            End Using
            ' A Bitmap opened from a path holds the file until disposed, and Using frees it for
            ' the next overwrite and the final delete.
            Using Resultado As New Drawing.Bitmap(Ruta)
                Assert.Equal({m(2), m(3)}, {Resultado.Width, Resultado.Height})
            End Using
        Next
        IO.File.Delete(Ruta)
    End Sub

End Class

''' <summary>
''' The administration jobs on the MySQL side (db/admon.sql on the MariaDB that scripts/test.sh
''' starts), through the services the start calls. Names carry a fresh suffix, so runs don't meet.
''' </summary>
Public Class AdministrationJobsTests

    ''' <summary>
    ''' Eight hex characters of a new GUID; xUnit makes a new instance per test, so each test gets
    ''' its own suffix.
    ''' </summary>
    Private ReadOnly Sufijo As String = Guid.NewGuid().ToString("N").Substring(0, 8)

    <Fact>
    Public Sub UsuarioEntraSoloConSuContrasenaYEnSusEmpresas()
        Dim u As New oUsuario With {.nombre = "u" & Sufijo, .psw = "clave", .idrol = 1, .idEstatus = oUsuario.tiposEstatus.Activo}
        u.id = sUsuario.ejecuta.inserta(u)
        sUsuario.ejecuta.setEmpresas(u.id, New List(Of Integer) From {7})
        ' Login needs both the right password and a company assigned through setEmpresas: a wrong
        ' password, or company 8, gives Nothing.
        Assert.Equal(u.id, sUsuario.ejecuta.logging(u.nombre, "clave", 7).id)
        Assert.Null(sUsuario.ejecuta.logging(u.nombre, "otra", 7))
        Assert.Null(sUsuario.ejecuta.logging(u.nombre, "clave", 8))
    End Sub

    <Fact>
    Public Sub UsuarioGuardaUnaContrasenaConApostrofo()
        Dim u As New oUsuario With {.nombre = "u" & Sufijo, .psw = "cla've", .idrol = 1, .idEstatus = oUsuario.tiposEstatus.Activo}
        u.id = sUsuario.ejecuta.inserta(u)
        ' The apostrophe in the password comes back unchanged.
        Assert.Equal("cla've", CType(sUsuario.ejecuta.selecciona(u.id), oUsuario).psw)
    End Sub

    <Fact>
    Public Sub RolSeCreaCambiaYBorra()
        Dim r As New oRoles With {.rol = "r" & Sufijo, .descripcion = "uno"}
        r.id = sRoles.ejecuta.inserta(r)
        r.descripcion = "dos"
        sRoles.ejecuta.actualiza(r)
        Assert.Equal("dos", CType(sRoles.ejecuta.selecciona(r.id), oRoles).descripcion)
        sRoles.ejecuta.elimina(r.id)
        ' After elimina, selecciona gives Nothing for the id.
        Assert.Null(sRoles.ejecuta.selecciona(r.id))
    End Sub

    <Fact>
    Public Sub MonedaPredeterminadaYClave()
        Dim m As New oMonedas With {.Clave = Sufijo, .Nombre = "Prueba", .Simbolo = "$", .Tipo_Cambio = 2}
        m.id = sMonedas.ejecuta.inserta(m)
        sMonedas.ejecuta.setPredeterminado(m.id)
        Dim p = sMonedas.ejecuta.ObtenerPRedetermiando()
        ' The default currency comes back with its Clave prefixed by MN-.
        Assert.Equal({"MN-" & Sufijo, "Prueba"}, {p.Clave, p.Nombre})
        Assert.True(sMonedas.ejecuta.VerificarClave(Sufijo))
    End Sub

    <Fact>
    Public Sub AdjuntoSeAgregaListaYQuita()
        Dim a As New oAdjuntos("id", "t_anexos", "id_referencia", Sufijo) With {.anexo = "poliza.pdf", .descripcion = "Poliza", .tamano = 10}
        Dim id = sAdjuntos.ejecuta.inserta(a)
        ' The file name comes back upper-cased.
        Assert.Equal("POLIZA.PDF", CType(sAdjuntos.ejecuta.selecciona(a)(0), oAdjuntos).anexo)
        sAdjuntos.ejecuta.eliminaPorIdTabla(New oAdjuntos("id", "t_anexos", "id_referencia", Sufijo, id.ToString))
        Assert.Empty(sAdjuntos.ejecuta.selecciona(a))
    End Sub

    <Fact>
    Public Sub ErrorSeEscribeYSeLee()
        Dim id = sErrorApp.ejecuta.insertaError(New InvalidOperationException("falla " & Sufijo), "/prueba.aspx")
        Dim e As oErrorApp = sErrorApp.ejecuta.selecciona(id)
        ' The title is the exception message upper-cased, so the hex letters of the suffix are
        ' upper-cased too.
        Assert.Equal("FALLA " & Sufijo.ToUpper, e.titulo)
    End Sub

    <Fact>
    Public Sub ConexionSeBuscaPorUnaClaveConApostrofo()
        ' A key with an apostrophe finds no connection and raises no error.
        Assert.Null(EL.Dralemex.conexion.getConexion("d'" & Sufijo))
    End Sub

    <Fact>
    Public Sub UnidadDeMedidaSeGuardaYSeNombra()
        Dim id = sCatalogos.ejecuta.setUnidadMedida("kilo" & Sufijo, "peso", EL.Dralemex.sDralemex.tipoUnidadesMedicion.peso)
        ' The unit's name comes back upper-cased.
        Assert.Equal(("KILO" & Sufijo).ToUpper, sGenerica.ejecuta.setUnidadMedida(id))
    End Sub

End Class
