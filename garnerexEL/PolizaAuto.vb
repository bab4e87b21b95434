Imports garnerex.VO

''' <summary>
''' Implements iPolizaFunc by building SQL text through string concatenation and passing it, with
''' the "AdmonConnectionString" name and False, to generico.Instancia. Every public method casts the
''' incoming iPolizaObj to one concrete VO type and writes one group of columns of a Poliza or
''' PolizaPag row, selected by NoCotizacion. It returns True unless an exception is raised, in which
''' case it returns False and puts the exception text in msg.
''' </summary>
Public Class PolizaAuto
Implements iPolizaFunc

    ''' <summary>
    ''' Holds the single instance handed out by Instancia; it stays Nothing until the first call.
    ''' </summary>
    Private Shared _Instancia As PolizaAuto

#Region "CLASS MEMBERS"
    ''' <summary>
    ''' Protected, so outside callers cannot use New and must go through Instancia, while derived
    ''' classes can still construct.
    ''' </summary>
    Protected Sub New()
    End Sub

    Public Shared Function Instancia() As PolizaAuto

        ' The instance is created only on the first call; every later call returns that same
        ' object.
        If _Instancia Is Nothing Then _Instancia = New PolizaAuto

        Return _Instancia

    End Function

#End Region

#Region "QUERY METHODS"

    ''' <summary>
    ''' Fills Delegacion, Estado and Ciudad from the CodPostal table, then inserts a new Poliza row
    ''' from the quote data. Because CType on a class returns the same reference, the caller's
    ''' object also receives the three looked-up values.
    ''' </summary>
    Public Function Inserta(ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.Inserta
        Dim vStatus As Boolean = True
        Dim dt As DataTable
        Dim vSql As New Text.StringBuilder
        Dim sql As String
        Dim retObj As New ObjCotizacion

        Try

            ' If obj is not an ObjCotizacion, this raises InvalidCastException, which the Catch
            ' below turns into False plus the exception text in msg.
            retObj = CType(obj, ObjCotizacion)

            sql = "SELECT D_mnpio, d_estado, d_ciudad FROM CodPostal WHERE (d_codigo = '" & retObj.CP & "')"
            dt = generico.Instancia.Selecciona(sql, "AdmonConnectionString", False)

            ' An unknown postal code stops here with a fixed message before anything is written.
            ' When several rows match, only the first is used.
            If dt.Rows.Count = 0 Then
                msg = "No se encontro el numero de CP, favor de verificarlo."
                Return False
            Else
                retObj.Delegacion = dt.Rows(0)("D_mnpio")
                retObj.Estado = dt.Rows(0)("d_estado")
                retObj.Ciudad = dt.Rows(0)("d_ciudad")
            End If

            ' Dates are written as eight digits (year, month, day) with no separators. The Modelo
            ' column receives AñoID. TipoID, MarcaID, ModeloID, AñoID, VersionID, Valor and
            ' Pasajeros go in unquoted, and all other values are quoted. The three looked-up place
            ' names are upper-cased with UCase.
            vSql.Append("INSERT INTO Poliza (App, Fecha_Expedicion, Fecha_Inicial, Fecha_Final, NoCotizacion, Nacimiento, Edad, Descripcion, Modelo, Delegacion, Ciudad, Estado, CP, Sexo, TipoID, MarcaID, ModeloID, AñoID, VersionID, Contacto, Telefono, Correo, Valor, NoSerie, Pasajeros) " & _
                 "VALUES ('" & retObj.App & "', '" & Format(retObj.FechaExpedicion, "yyyyMMdd") & "', '" & Format(retObj.FechaInicial, "yyyyMMdd") & "', '" & Format(retObj.FechaFinal, "yyyyMMdd") & "', " & _
                         "'" & retObj.No & "', '" & Format(retObj.Nacimiento, "yyyyMMdd") & "', '" & retObj.Edad & "', '" & retObj.Descripcion & "', '" & retObj.AñoID & "', '" & UCase(retObj.Delegacion) & "', '" & UCase(retObj.Ciudad) & "', '" & UCase(retObj.Estado) & "', " & _
                         "'" & retObj.CP & "', '" & retObj.Sexo & "', " & retObj.TipoID & ", " & retObj.MarcaID & ", " & retObj.ModeloID & ", " & retObj.AñoID & ", " & retObj.VersionID & ", " & _
                         "'" & retObj._Nombre & "', '" & retObj._Telefono & "', '" & retObj._Correo & "', " & retObj._Valor & ", '" & retObj._Vin & "', " & retObj._Pasajeros & ")")


            ' Any value returned by generico.Instancia.Inserta is not examined, so success means
            ' only that no exception reached this method.
            generico.Instancia.Inserta(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            ' msg is assigned only on failure paths. On success the caller's value is left as it
            ' was.
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Repeats Inserta's postal-code lookup, then rewrites the vehicle and driver columns of the
    ''' Poliza row whose NoCotizacion equals [no]. Dates, contact data, Valor and Pasajeros are left
    ''' alone.
    ''' </summary>
    Public Function Actualiza(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.Actualiza
        Dim vStatus As Boolean = True
        Dim dt As DataTable
        Dim vSql As New Text.StringBuilder
        Dim sql As String
        Dim retObj As New ObjCotizacion

        Try

            retObj = CType(obj, ObjCotizacion)

            sql = "SELECT D_mnpio, d_estado, d_ciudad FROM CodPostal WHERE (d_codigo = '" & retObj.CP & "')"
            dt = generico.Instancia.Selecciona(sql, "AdmonConnectionString", False)

            ' As in Inserta, a missing postal code returns False before the UPDATE is built.
            If dt.Rows.Count = 0 Then
                msg = "No se encontro el numero de CP, favor de verificarlo."
                Return False
            Else
                retObj.Delegacion = dt.Rows(0)("D_mnpio")
                retObj.Estado = dt.Rows(0)("d_estado")
                retObj.Ciudad = dt.Rows(0)("d_ciudad")
            End If

            ' Unlike the insert, the numeric IDs are quoted here, so the database has to convert
            ' the text itself. Modelo again receives AñoID.
            vSql.Append("UPDATE Poliza SET Edad = '" & retObj.Edad & "', Descripcion = '" & retObj.Descripcion & "', Modelo = '" & retObj.AñoID & "', Delegacion = '" & UCase(retObj.Delegacion) & "', Ciudad = '" & UCase(retObj.Ciudad) & _
                        "', Estado = '" & UCase(retObj.Estado) & "', CP = '" & retObj.CP & "', Sexo = '" & retObj.Sexo & "', TipoID = '" & retObj.TipoID & "', MarcaID = '" & retObj.MarcaID & "', ModeloID = '" & retObj.ModeloID & _
                        "', AñoID = '" & retObj.AñoID & "', VersionID = '" & retObj.VersionID & "' WHERE NoCotizacion = '" & [no] & "'")

            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes the issuance results (Status, NoPoliza, NoPrePoliza, Referencia) from an ObjPoliza
    ''' onto the quote's row.
    ''' </summary>
    Public Function ActualizaE(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.ActualizaE
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjPoliza

        Try

            retObj = CType(obj, ObjPoliza)

            vSql.Append("UPDATE Poliza SET Status = '" & retObj._Status & "', NoPoliza = '" & retObj._NoPoliza & "', NoPrePoliza = '" & retObj._NoPrePoliza & "', Referencia = '" & retObj._Referencia & "' WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes only Status from an ObjPoliza, leaving the policy numbers untouched.
    ''' </summary>
    Public Function ActualizaP(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.ActualizaP
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjPoliza

        Try

            retObj = CType(obj, ObjPoliza)

            vSql.Append("UPDATE Poliza SET Status = '" & retObj._Status & "'  WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes the insured person's data from an ObjPersona. Calling Trim on a property that is
    ''' Nothing raises NullReferenceException, which is reported as False through msg.
    ''' </summary>
    Public Function ActualizaA(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.ActualizaA
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjPersona

        Try

            retObj = CType(obj, ObjPersona)

            ' In VB, Nothing = "" is True, so an empty or Nothing App leaves NoContrato out of the
            ' SET list. For example, App " ab1 " becomes NoContrato = 'AB1'.
            vSql.Append("UPDATE Poliza SET RazonSoc = '" & retObj.RazonSoc.Trim & "', Nombre = '" & retObj.Nombre.Trim & "', ApellidoP = '" & retObj.ApellidoP.Trim & "', ApellidoM = '" & retObj.ApellidoM.Trim & "', " & _
                               "Nacimiento = '" & Format(retObj.Nacimiento, "yyyyMMdd") & "', Constitucion = '" & Format(retObj.FechaConstitucion, "yyyyMMdd") & "', Telefono = '" & retObj.Telefono.Trim & "', Correo = '" & retObj.Correo.Trim & "', " & _
                               "Celular = '" & retObj.Celular.Trim & "', Ocupacion = '" & retObj.Ocupacion & "', RFC = '" & retObj.Rfc.Trim & "', TipoRFC = '" & retObj.TipoRFC & "', Lada = '" & retObj.Lada.Trim & "'" & _
                               If(retObj.App = "", "", " , NoContrato = '" & retObj.App.Trim.ToUpper & "' ") & " WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes the same ObjPersona fields as ActualizaA, but into the billing columns with the Fac
    ''' suffix. There is no company-constitution date and no NoContrato here.
    ''' </summary>
    Public Function ActualizaC(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.ActualizaC
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjPersona

        Try

            retObj = CType(obj, ObjPersona)

            ' Edad = Edad assigns the column to itself, so its stored value does not change.
            vSql.Append("UPDATE Poliza SET RazonSocFac = '" & retObj.RazonSoc.Trim & "', NombreFac = '" & retObj.Nombre.Trim & "', ApellidoPFac = '" & retObj.ApellidoP.Trim & "', ApellidoMFac = '" & retObj.ApellidoM.Trim & "', " & _
                               "NacimientoFac = '" & Format(retObj.Nacimiento, "yyyyMMdd") & "', Edad = Edad, TelefonoFac = '" & retObj.Telefono.Trim & "', CorreoFac = '" & retObj.Correo.Trim & "', " & _
                               "CelularFac = '" & retObj.Celular.Trim & "', OcupacionFac = '" & retObj.Ocupacion & "', RFCFac = '" & retObj.Rfc.Trim & "', TipoRFCFac = '" & retObj.TipoRFC & "', LadaFac = '" & retObj.Lada.Trim & "' WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes the insured address from an ObjDireccion. This overwrites Delegacion and Estado,
    ''' which Inserta and Actualiza filled from CodPostal, with the caller's values, and these are
    ''' not upper-cased.
    ''' </summary>
    Public Function ActualizaDa(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.ActualizaDa
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjDireccion

        Try

            retObj = CType(obj, ObjDireccion)

            vSql.Append("UPDATE Poliza SET Nacionalidad = '" & retObj.Nacionalidad & "', Entidad = '" & retObj.Entidad & "', Direccion = '" & retObj.Direccion.Trim & "', Colonia = '" & retObj.Colonia & "', " & _
                               "Delegacion = '" & retObj.Delegacion & "', Estado = '" & retObj.Estado & "', NoInt = '" & retObj.NoInt.Trim & "', NoExt = '" & retObj.NoExt.Trim & "' WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes the billing address into the Fac columns. CPFac is handled specially below.
    ''' </summary>
    Public Function ActualizaDc(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.ActualizaDc
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjDireccion

        Try

            retObj = CType(obj, ObjDireccion)
            Dim vCP As String = ""
            ' Nothing <> "" is False in VB, so both Nothing and an empty CodPostal take the Else
            ' branch.
            If retObj.CodPostal <> "" Then
                vCP = "'" & retObj.CodPostal.Trim & "'"
            Else
                ' The bare word CP is a column reference, so "CPFac = CP" copies the row's own CP
                ' into CPFac. A value such as " 01234 " is instead written as '01234'.
                vCP = "CP"
            End If

            vSql.Append("UPDATE Poliza SET NacionalidadFac = '" & retObj.Nacionalidad & "', DireccionFac = '" & retObj.Direccion.Trim & "', ColoniaFac = '" & retObj.Colonia & "', " & _
                               "DelegacionFac = '" & retObj.Delegacion & "', EstadoFac = '" & retObj.Estado & "', NoIntFac = '" & retObj.NoInt.Trim & "', NoExtFac = '" & retObj.NoExt.Trim & "', CPFac = " & vCP & " WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes the vehicle identifiers (serial number, plates, engine number) from an ObjVehiculo,
    ''' each trimmed.
    ''' </summary>
    Public Function ActualizaV(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.ActualizaV
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjVehiculo

        Try

            retObj = CType(obj, ObjVehiculo)

            vSql.Append("UPDATE Poliza SET NoSerie = '" & retObj.NoSerie.Trim & "', Placas = '" & retObj.Placas.Trim & "', NoMotor = '" & retObj.NoMotor.Trim & "' WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Writes the extra identification data (legal representative, commercial folio, ID document,
    ''' government post) from an ObjAdicionales.
    ''' </summary>
    Public Function Adicionales(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.Adicionales
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjAdicionales

        Try

            retObj = CType(obj, ObjAdicionales)

            vSql.Append("UPDATE Poliza SET ApodLegal = '" & retObj.ApodLegal.Trim & "', Profesion = '" & retObj.Profesion & "', FolioMercantil = '" & retObj.FolioMercantil.Trim & "', Giro = '" & retObj.Giro & "', " & _
                        "Identificacion = '" & retObj.Identificacion.Trim & "', NoIdentificacion = '" & retObj.NoIdentificacion.Trim & "', Gobierno = '" & retObj.Gobierno & "', " & _
                        "Cargo = '" & retObj.Cargo.Trim & "'  WHERE NoCotizacion = '" & [no] & "'")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Records card payment for a quote. It reads the insurer and total from Poliza, computes
    ''' Expedicion from the insurer's Utilidad, and stamps the fixed service and payment terms. It
    ''' then retires any pending PolizaPag row and inserts a new pending row from the card data.
    ''' </summary>
    Public Function Tarjeta(ByVal [no] As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.Tarjeta
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjTarjeta
        Dim dt As DataTable
        Dim sql As String
        Dim Utilidad As Decimal

        Try

            retObj = CType(obj, ObjTarjeta)

            sql = "SELECT TipoPago, AseguradoraID, TotalPagar FROM Poliza WHERE (NoCotizacion = '" & [no] & "')"
            dt = generico.Instancia.Selecciona(sql, "AdmonConnectionString", False)

            ' No Poliza row for [no] returns False with a fixed message, and nothing is written.
            If dt.Rows.Count = 0 Then
                msg = "No se encontro la Cotizacion."
                Return False
            End If

            ' These casts run late-bound on the row values. A DBNull in AseguradoraID or
            ' TotalPagar makes the conversion throw, and that ends in the Catch.
            Dim xTipoPago As String = dt.Rows(0)("TipoPago")
            Dim xAseguradoraID As Long = dt.Rows(0)("AseguradoraID")
            Dim xTotalPagar As Decimal = dt.Rows(0)("TotalPagar")

            Dim FechaVencimiento As Date = Today

            sql = "SELECT Utilidad FROM Aseguradora WHERE (AseguradoraID = '" & xAseguradoraID & "')"
            dt = generico.Instancia.Selecciona(sql, "AdmonConnectionString", False)

            Utilidad = 0.1D
            ' Everything that writes is inside this block. When the Aseguradora row is missing, no
            ' update or payment row is made and the method still returns True.
            If dt.Rows.Count <> 0 Then
                Utilidad = dt.Rows(0)("Utilidad")

                ' The fee is the total multiplied by the insurer's rate. For example, TotalPagar
                ' 5000 with Utilidad 0.1 gives 500.
                Dim expedicion As Decimal = xTotalPagar * Utilidad

                ' Servicio, Uso and the 30 of PlazoPago are constants. VencimientoPago is today's
                ' date (Today carries no time part).
                vSql.Append("UPDATE Poliza SET Servicio = 'Particular', Uso = 'Privado', FormaPago = '" & retObj.ModoPago & "', PlazoPago = '" & 30 & "', " & _
                            "VencimientoPago = '" & Format(FechaVencimiento, "yyyyMMdd") & "', Expedicion = '" & expedicion & "' WHERE NoCotizacion = '" & [no] & "'")

                generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

                sql = "SELECT NoCotizacion FROM PolizaPag WHERE (NoCotizacion = '" & [no] & "')"
                dt = generico.Instancia.Selecciona(sql, "AdmonConnectionString", False)

                ' Any existing payment row counts here, but the Rec = 2 call only changes rows
                ' whose ReciboID is 0. Those pending rows are marked -1, so the insert below
                ' becomes the quote's pending row.
                If dt.Rows.Count <> 0 Then
                    Dim Nodata As New ObjRecibo
                    Nodata.ID = 0

                    ' The results of this call and of the insert below are not checked. Each
                    ' Recibo overload catches its own exceptions, so Tarjeta can return True even
                    ' if they failed.
                    Instancia.Recibo([no], 2, Nodata, "")

                End If

                ' Copies the card fields into an ObjRecibo. Titular and NoTarjeta are trimmed, and
                ' the insert overload trims them again.
                Dim Recibo As New ObjRecibo

                Recibo.No = [no]
                Recibo._ModoPago = retObj.ModoPago
                Recibo._Banco = retObj.Banco
                Recibo._Titular = retObj.Titular.Trim
                Recibo._NoTarjeta = retObj.NoTarjeta.Trim
                Recibo._Vencimiento = retObj.Vencimiento
                Recibo._CodSeguridad = retObj.CodSeguridad
                Recibo._Tipo = retObj.Tipo
                Recibo._CodBanco = retObj.CodBanco
                Recibo._Mes = retObj.Mes
                Recibo._Anio = retObj.Anio
                Recibo._TipoTarjeta = retObj.TipoTarjeta
                Recibo._Meses = retObj.Meses

                Instancia.Recibo(Recibo, "")

            End If

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Appends one PolizaLog entry. The timestamp comes from the database's GetDate(), not the
    ''' client clock, and App is stored in the [User] column.
    ''' </summary>
    Public Function InsertaL(ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.InsertaL
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjLog

        Try

            retObj = CType(obj, ObjLog)

            ' _Evento, _Aseguradora and _Tipo go through ToString, so a Nothing in any of them
            ' raises NullReferenceException and returns False.
            vSql.Append("INSERT INTO PolizaLog (NoCotizacion, Evento, Aseguradora, Tipo, Mensaje, Fecha, [User]) " & _
                 "VALUES ('" & retObj.No & "', '" & retObj._Evento.ToString() & "', '" & retObj._Aseguradora.ToString & "', '" & retObj._Tipo.ToString & "', " & _
                         "'" & retObj._Mensaje & "', GetDate(), '" & retObj.App & "')")


            generico.Instancia.Inserta(vSql.ToString(), "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Inserts a new PolizaPag row with ReciboID and Importe fixed at 0. ReciboID 0 is the pending
    ''' state that the other Recibo overloads and SeleccionaRec filter on.
    ''' </summary>
    Public Function Recibo(ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.Recibo
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjRecibo

        Try

            retObj = CType(obj, ObjRecibo)

            vSql.Append("INSERT INTO PolizaPag (NoCotizacion, FormaPago, Banco, Titular, NoTarjeta, Vencimiento, CodSeguridad, Tipo, ReciboID, Importe, CodBanco, Mes, Anio, TipoTarjeta, Meses) " & _
                 "VALUES ('" & retObj.No & "', '" & retObj._ModoPago & "', '" & retObj._Banco & "', '" & retObj._Titular.Trim & "', '" & retObj._NoTarjeta.Trim & "', " & _
                         "'" & retObj._Vencimiento & "', '" & retObj._CodSeguridad & "', '" & retObj._Tipo & "', " & _
                         "0, 0, '" & retObj._CodBanco & "', '" & retObj._Mes & "', '" & retObj._Anio & "', '" & retObj._TipoTarjeta & "', '" & retObj._Meses & "')")


            generico.Instancia.Inserta(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Rewrites the card data of the quote's pending row (ReciboID = 0). Rows that already carry a
    ''' receipt ID or -1 are not touched.
    ''' </summary>
    Public Function Recibo(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.Recibo
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjRecibo

        Try

            retObj = CType(obj, ObjRecibo)

            vSql.Append("UPDATE PolizaPag SET FormaPago = '" & retObj._ModoPago & "', Banco = '" & retObj._Banco & "', Titular = '" & retObj._Titular.Trim & "', NoTarjeta = '" & retObj._NoTarjeta.Trim & "', " & _
                                            "Vencimiento = '" & retObj._Vencimiento & "', CodSeguridad = '" & retObj._CodSeguridad & "', Tipo = '" & retObj._Tipo & "', CodBanco = '" & retObj._CodBanco & "', " & _
                                            "Mes = '" & retObj._Mes & "', Anio = '" & retObj._Anio & "', TipoTarjeta = '" & retObj._TipoTarjeta & "', Meses = '" & retObj._Meses & "' WHERE NoCotizacion = '" & no & "' AND ReciboID = 0 ")


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Rec chooses the change to the pending row. Because Rec is a String, VB converts it to a
    ''' number before comparing it with the Case values, so "1" and "2" match. Text that cannot be
    ''' read as a number throws and returns False.
    ''' </summary>
    Public Function Recibo(ByVal no As String, ByVal Rec As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean Implements iPolizaFunc.Recibo
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim retObj As New ObjRecibo

        Try

            retObj = CType(obj, ObjRecibo)

            Select Case Rec
                ' Gives the pending row its receipt ID and amount, so the row leaves the ReciboID
                ' = 0 state unless ID is 0. For example, ID 57 and Importe 300 set ReciboID = 57
                ' and Importe = 300. NoAutorizacion and NoRecibo are added only when an
                ' authorization is present.
                Case 1
                    Dim xSet As String = ""
                    If retObj._NoAutorizacion <> "" Then
                        xSet = ", NoAutorizacion = '" & retObj._NoAutorizacion & "', NoRecibo = '" & retObj._NoRecibo & "' "
                    End If
                    vSql.Append("UPDATE PolizaPag SET ReciboID = " & retObj.ID & ", Importe = " & retObj._Importe & xSet & " WHERE NoCotizacion = '" & no & "' AND ReciboID = 0 ")
                Case 2
                    ' Marks the pending rows with -1. Tarjeta uses this before it inserts a fresh
                    ' pending row.
                    vSql.Append("UPDATE PolizaPag SET ReciboID = -1  WHERE NoCotizacion = '" & no & "' AND ReciboID = 0 ")
                Case Else
                    ' Any other Rec value stores authorization and receipt numbers without closing
                    ' the row. Tipo is overwritten only when a value is given.
                    Dim xTipo As String = ""
                    If retObj._Tipo <> "" Then
                        xTipo = ", Tipo = '" & retObj._Tipo & "'"
                    End If
                    vSql.Append("UPDATE PolizaPag SET NoAutorizacion = '" & retObj._NoAutorizacion & "', NoRecibo = '" & retObj._NoRecibo & "'" & xTipo & " WHERE NoCotizacion = '" & no & "' AND ReciboID = 0 ")
            End Select


            generico.Instancia.Actualiza(vSql.ToString, "AdmonConnectionString", False)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    ''' <summary>
    ''' Loads the quote's payment rows into an ObjRecibo returned through retObj. rec = 0 restricts
    ''' the query to the pending row, and any other value includes all rows.
    ''' </summary>
    Public Function SeleccionaRec(no As String, ByRef retObj As iPolizaObj, ByRef msg As String, rec As Integer) As Boolean Implements iPolizaFunc.Recibo
        Dim vStatus As Boolean = True
        Dim vSql As New Text.StringBuilder
        Dim halfObj As New ObjRecibo
        halfObj.No = no
        Dim dt As New DataTable
        Dim sWhere As String = ""
        If rec = 0 Then
            sWhere = " AND ReciboID = 0"
        End If

        Try

            ' Ordering by PagoID descending puts the newest row first, which is the one query(0)
            ' returns. Titular is trimmed by the database. Aprobacion joins the authorization and
            ' tracking numbers into one display string.
            vSql.Append("Select NoCotizacion, FormaPago, Banco, LTRIM(RTRIM(Titular)) AS Titular, NoTarjeta, Vencimiento, CodSeguridad, Tipo, ReciboID, Importe, CodBanco, Mes, Anio, TipoTarjeta, Meses, '    |  No de Autorizacion: ' + NoAutorizacion + '  |  No de Seguimiento: ' + NoRecibo AS Aprobacion From PolizaPag WHERE (NoCotizacion = '" & no & "')" & sWhere & " ORDER BY PagoID DESC ")
            dt = generico.Instancia.Selecciona(vSql.ToString, "AdmonConnectionString", False)

            ' The query is deferred and runs when query(0) is read. Every object gets Count set to
            ' the total number of rows, not just the number of pending rows.
            Dim query = From datos As DataRow In dt _
                      Select New ObjRecibo With {._ModoPago = datos("FormaPago"), _
                          ._Banco = datos("Banco"), _
                          ._Titular = datos("Titular"), _
                          ._NoTarjeta = datos("NoTarjeta"), _
                          ._Vencimiento = datos("Vencimiento"), _
                          ._CodSeguridad = datos("CodSeguridad"), _
                          ._Tipo = datos("Tipo"), _
                          .ID = datos("ReciboID"), _
                          ._Importe = datos("Importe"), _
                          ._CodBanco = datos("CodBanco"), _
                          ._Mes = datos("Mes"), _
                          ._Anio = datos("Anio"), _
                          ._TipoTarjeta = datos("TipoTarjeta"), _
                          ._Meses = datos("Meses"), .Count = dt.Rows.Count, ._Aprobacion = datos("Aprobacion") _
                      }

            retObj = query(0)

        Catch ex As Exception
            msg = ex.Message()
            vStatus = False
        End Try

        Return vStatus

    End Function

    Private Function Recibo(ByRef retObj As System.Collections.Generic.IEnumerable(Of iPolizaObj), ByRef msg As String) As Boolean Implements iPolizaFunc.Recibo
        Dim vStatus As Boolean = True

        Return vStatus

    End Function


#End Region

End Class
