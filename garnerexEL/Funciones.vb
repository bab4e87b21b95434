' Shared helpers for the quoting and issuing workflow. They hand out sequential codes, check quote
' and issue data, map catalog names to per-insurer codes, write receipt schedules, log events and
' mail alerts, and build service bindings. Most methods read or write the Poliza, PolizaCot,
' PolizaRec, Config and catalog tables, either through the generico helper on
' AdmonConnectionString or through direct SqlClient calls on strAdmonConnection. Several methods
' branch on the global Config code, using either its first four characters or its full value, to
' choose skip rules, mail eligibility and display strings. GeneraRecibos and OnErrorX both write
' an ObjLog through PolizaAuto.InsertaL, and OnErrorX may start the two-argument ErrEmail on a
' background thread for receipt warnings.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Web
Imports System.Xml
Imports System.Xml.Linq
Imports System.Web.HttpContext
Imports System.Web.UI
Imports System.Web.UI.Page
Imports System.Web.UI.WebControls
Imports System.Security.Cryptography
Imports System.Web.HttpServerUtility
Imports Newtonsoft.Json
Imports System.Net
Imports System.Net.Mail
Imports System.ServiceModel
Imports garnerex.VO

Public Module Funciones
    ''' <summary>
    ''' Created when the module initializes; it is used only to seed the two path fields below.
    ''' </summary>
    Private CLS As New EL.XJL
    ''' <summary>
    ''' Prefix of the XML message files that OnErrorX saves; the policy number and a random suffix
    ''' are appended straight after it, so a folder prefix has to end with a path separator.
    ''' </summary>
    Public _FileMsg As String = CLS.FileMsg
    Public _FileTar As String = CLS.FileTar

    ''' <summary>
    ''' Returns the next number of the sequence whose Type equals NumberSeq, formatted with that
    ''' row's Format mask, and advances the stored counter by one. The value returned is the NextRec
    ''' read before the UPDATE. With no matching row, Rows(0) throws before the counter is touched.
    ''' </summary>
    Public Function CodSecCNum(NumberSeq As String)
        Dim strConn As String = strAdmonConnection
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter
        Dim SqlCnn As New SqlConnection(strConn)

        da = New SqlDataAdapter("SELECT NextRec, Format FROM CodSecNum WHERE (Type = @Type) ", strConn)
        da.SelectCommand.Parameters.AddWithValue("@Type", NumberSeq)
        ds.Clear()
        da.Fill(ds, "CodSecNum")
        Dim num As String = ds.Tables("CodSecNum").Rows(0)("NextRec").ToString
        Dim fmt As String = ds.Tables("CodSecNum").Rows(0)("Format").ToString
        ' The connection is opened only for the UPDATE, because the adapter above opened and
        ' closed its own connection from the connection string.
        SqlCnn.Open()
        Try
            Dim cmd As New SqlCommand("UPDATE CodSecNum SET NextRec = NextRec + 1 WHERE (Type = @Type) ", SqlCnn)
            cmd.Parameters.AddWithValue("@Type", NumberSeq)
            cmd.ExecuteNonQuery()
        Finally
            SqlCnn.Close()
        End Try
        ' Each '#' becomes '0' so the mask pads with zeros: a Format of "####" with NextRec 42
        ' yields "0042". A longer number is not cut, so 12345 stays "12345".
        fmt = fmt.Replace("#", "0")
        ' CInt throws if NextRec is not numeric or lies beyond the Integer range.
        NumberSeq = CInt(num).ToString(fmt)
        Return NumberSeq
    End Function


    ''' <summary>
    ''' Gives the age in whole years on today's date, never below 18. It starts from the year
    ''' difference and subtracts one when this year's birthday has not arrived yet. For example, a
    ''' difference of 20 with birth day 15 and today's day 10 in the same month gives 19.
    ''' </summary>
    Public Function GetEdad(ByVal FechaNac As Date) As Integer
        Dim edad As Integer = Year(Now) - Year(FechaNac)
        If Month(Now) < Month(FechaNac) Then
            edad -= 1
        End If
        If Month(Now) = Month(FechaNac) And Day(Now) < Day(FechaNac) Then
            edad -= 1
        End If
        ' Any computed age under 18 is raised to 18, including the result for a birth date in the
        ' future: a computed 16 returns 18.
        If edad < 18 Then edad = 18
        Return edad
    End Function

    ''' <summary>
    ''' Translates an occupation name into the code one insurer expects. The Select picks a
    ''' per-insurer fallback, and an insurer not listed keeps "". An empty txt returns that fallback
    ''' without touching the database.
    ''' </summary>
    Public Function DescOcupacion(ByVal a As Enums.Aseguradora, ByVal txt As String) As String
        Dim d As String = ""

        Select Case a
            Case Enums.Aseguradora.AXA
                d = "OTRO"
            Case Enums.Aseguradora.Gnp
                d = "0"
            Case Enums.Aseguradora.Quality
                d = "4"
            Case Enums.Aseguradora.HDI
                d = ""
            Case Enums.Aseguradora.Banorte
                d = "0005"
            Case Enums.Aseguradora.Bancs
                d = ""
            Case Enums.Aseguradora.ATLAS
                d = "1"
            Case Enums.Aseguradora.Seguros_SURA
                d = "96"
        End Select

        If txt = "" Then
            Return d
        End If

        ' The catalog keeps one code column per insurer, named Cod plus the enum's numeric value,
        ' so an enum value of 3 reads column Cod3.
        Dim col As String = "Cod" & CInt(a) & ""
        ' Nombre must match exactly. Single quotes are doubled so that a name containing an
        ' apostrophe stays one SQL literal.
        Dim sql As String = "SELECT " & col & " FROM cOcupacion WHERE Nombre = '" & Replace(txt, "'", "''") & "' "
        Dim rs As DataTable = generico.Instancia().Selecciona(sql, "AdmonConnectionString", False)
        ' Only the first matching row is used; with no match, the fallback from the Select is
        ' returned.
        If rs.Rows.Count <> 0 Then d = rs.Rows(0)(col)

        Return d
    End Function

    ''' <summary>
    ''' Runs the same lookup as DescOcupacion against the state catalog cEstado: a per-insurer
    ''' fallback that an empty txt returns, otherwise the Cod column for the insurer's numeric
    ''' value. Insurers missing from this Select fall back to "".
    ''' </summary>
    Public Function DescEntidad(ByVal a As Enums.Aseguradora, ByVal txt As String) As String
        Dim d As String = ""

        Select Case a
            Case Enums.Aseguradora.AXA
                d = ""
            Case Enums.Aseguradora.Gnp
                d = "0"
            Case Enums.Aseguradora.Quality
                d = ""
            Case Enums.Aseguradora.HDI
                d = ""
            Case Enums.Aseguradora.Banorte
                d = "DF"
            Case Enums.Aseguradora.Bancs
                d = ""
        End Select

        If txt = "" Then
            Return d
        End If

        Dim col As String = "Cod" & CInt(a) & ""
        Dim sql As String = "SELECT " & col & " FROM cEstado WHERE Nombre = '" & Replace(txt, "'", "''") & "' "
        Dim rs As DataTable = generico.Instancia().Selecciona(sql, "AdmonConnectionString", False)
        If rs.Rows.Count <> 0 Then d = rs.Rows(0)(col)

        Return d
    End Function

    ''' <summary>
    ''' Looks up a business line in cGiro with the same fallback-then-catalog steps. The fallback
    ''' applies both when txt is empty and when no row has that exact Nombre.
    ''' </summary>
    Public Function DescGiro(ByVal a As Enums.Aseguradora, ByVal txt As String) As String
        Dim d As String = ""

        Select Case a
            Case Enums.Aseguradora.AXA
                d = "1"
            Case Enums.Aseguradora.Gnp
                d = "0"
            Case Enums.Aseguradora.Quality
                d = ""
            Case Enums.Aseguradora.HDI
                d = ""
            Case Enums.Aseguradora.Banorte
                d = "0030"
            Case Enums.Aseguradora.Bancs
                d = ""
            Case Enums.Aseguradora.ATLAS
                d = "1"
        End Select

        If txt = "" Then
            Return d
        End If

        Dim col As String = "Cod" & CInt(a) & ""
        Dim sql As String = "SELECT " & col & " FROM cGiro WHERE Nombre = '" & Replace(txt, "'", "''") & "' "
        Dim rs As DataTable = generico.Instancia().Selecciona(sql, "AdmonConnectionString", False)
        If rs.Rows.Count <> 0 Then d = rs.Rows(0)(col)

        Return d
    End Function

    ''' <summary>
    ''' Looks up a profession in cProfesion with the same steps. Several insurers have an empty
    ''' fallback, so for them a miss returns "".
    ''' </summary>
    Public Function DescProfesion(ByVal a As Enums.Aseguradora, ByVal txt As String) As String
        Dim d As String = ""

        Select Case a
            Case Enums.Aseguradora.AXA
                d = ""
            Case Enums.Aseguradora.Gnp
                d = "0"
            Case Enums.Aseguradora.Quality
                d = ""
            Case Enums.Aseguradora.HDI
                d = ""
            Case Enums.Aseguradora.Banorte
                d = "0016"
            Case Enums.Aseguradora.Bancs
                d = ""
        End Select

        If txt = "" Then
            Return d
        End If

        Dim col As String = "Cod" & CInt(a) & ""
        Dim sql As String = "SELECT " & col & " FROM cProfesion WHERE Nombre = '" & Replace(txt, "'", "''") & "' "
        Dim rs As DataTable = generico.Instancia().Selecciona(sql, "AdmonConnectionString", False)
        If rs.Rows.Count <> 0 Then d = rs.Rows(0)(col)

        Return d
    End Function

    ''' <summary>
    ''' Looks up a nationality in cNacionalidad with the same steps. Fallbacks are returned as text,
    ''' so their leading zeros are kept.
    ''' </summary>
    Public Function DescNacionalidad(ByVal a As Enums.Aseguradora, ByVal txt As String) As String
        Dim d As String = ""

        Select Case a
            Case Enums.Aseguradora.AXA
                d = ""
            Case Enums.Aseguradora.Gnp
                d = "1"
            Case Enums.Aseguradora.Quality
                d = ""
            Case Enums.Aseguradora.HDI
                d = ""
            Case Enums.Aseguradora.Banorte
                d = "1"
            Case Enums.Aseguradora.Bancs
                d = ""
            Case Enums.Aseguradora.ATLAS
                d = "0"
            Case Enums.Aseguradora.Seguros_SURA
                d = "002"
        End Select

        If txt = "" Then
            Return d
        End If

        Dim col As String = "Cod" & CInt(a) & ""
        Dim sql As String = "SELECT " & col & " FROM cNacionalidad WHERE Nombre = '" & Replace(txt, "'", "''") & "' "
        Dim rs As DataTable = generico.Instancia().Selecciona(sql, "AdmonConnectionString", False)
        If rs.Rows.Count <> 0 Then d = rs.Rows(0)(col)

        Return d
    End Function


    ''' <summary>
    ''' Builds the CRM web-service address from the EndPointCrm value of the Config row whose Codigo
    ''' equals the global Config; no such row makes Rows(0) throw. When the column holds a
    ''' comma-separated list, only the first entry is used, and CrmOT.asmx is appended to it as is.
    ''' A stored "A/,B/" yields "A/CrmOT.asmx", so the stored base must end with a slash.
    ''' </summary>
    Public Function EndPointCrm() As String
        Dim w As String = generico.Instancia().Selecciona("SELECT EndPointCrm FROM Config WHERE Codigo = '" & Replace(Config, "'", "''") & "' ", "AdmonConnectionString", False).Rows(0)("EndPointCrm").ToString
        Try
            Dim urls() As String = Split(w, ",")
            w = CStr(urls(0))
        Catch ex As Exception
        End Try

        Return w + "CrmOT.asmx"
    End Function

    ''' <summary>
    ''' Checks quote inputs in a fixed order and returns the message of the first failure, or ""
    ''' when all checks pass.
    ''' </summary>
    Public Function ValidaCotizacion(ByVal VersionID As Long,
                                     ByVal Cp As String,
                                     ByVal Edad As String,
                                     Optional ByVal Valor As String = "0") As String
        'Validaciones para hacer las cotizaciones
        If VersionID = 0 Then Return "La Version del Auto es Requerida."
        If Cp = "" Then Return "El Código Postal es Requerido."
        ' Only a numeric postal code is length-checked, so "123456" fails while a non-numeric
        ' value of any length passes here.
        If IsNumeric(Cp) Then If Cp.Length > 5 Then Return "El Código Postal es Incorrecto."
        If Edad = "" Then Return "La Edad es Requerida."
        ' Accepted ages run from 16 to 99: "15" fails as too young, "100" fails as wrong, and
        ' non-numeric text also fails as wrong.
        If IsNumeric(Edad) Then
            If CInt(Edad) <= 15 Then Return "No se tiene la edad suficiente para asegurar."
            If CInt(Edad) > 99 Then Return "La Edad es Incorrecto."
        Else
            Return "La Edad es Incorrecto."
        End If
        ' Valor defaults to "0", so callers that omit it always pass this check.
        If Not IsNumeric(Valor) Then Return "El Valor Factura debe de ser numerico."

        Return ""
    End Function

    
    ''' <summary>
    ''' Checks the stored Poliza row of a quote before issuing and returns the message of the first
    ''' failing rule, or "". Every column is read up front. A quote number with no Poliza row makes
    ''' Rows(0) throw. An empty or invalid Nacimiento or Fecha_Inicial, or a non-numeric TotalPagar,
    ''' AseguradoraID, Modelo or Edad, makes its conversion throw before any rule runs.
    ''' </summary>
    Public Function ValidaEmision(ByVal CotizacionID As String) As String
        Dim ds As DataTable
        ds = generico.Instancia().Selecciona("SELECT NoPoliza, Status, Nacimiento, TipoRFC, RFC, NoSerie, TotalPagar, RFCFac, RazonSoc, App, TipoRFCFac, RazonSocFac, Lada, Telefono, AseguradoraID, Modelo, NoInt, NoExt, Fecha_Inicial, Edad FROM Poliza WHERE NoCotizacion = '" & Replace(CotizacionID, "'", "''") & "' ", "AdmonConnectionString", False)

        Dim NoPoliza As String = ds.Rows(0)("NoPoliza").ToString
        Dim Status As String = ds.Rows(0)("Status").ToString
        Dim FechaNac As DateTime = CDate(ds.Rows(0)("Nacimiento").ToString)
        Dim FechaInicial As DateTime = CDate(ds.Rows(0)("Fecha_Inicial").ToString)
        Dim TipoRFC As String = ds.Rows(0)("TipoRFC").ToString
        Dim RFC As String = ds.Rows(0)("RFC").ToString
        Dim NoSerie As String = ds.Rows(0)("NoSerie").ToString
        Dim TotalPagar As Decimal = CDec(ds.Rows(0)("TotalPagar").ToString)
        Dim RFCFac As String = ds.Rows(0)("RFCFac").ToString
        Dim RazonSoc As String = ds.Rows(0)("RazonSoc").ToString
        Dim App As String = ds.Rows(0)("App").ToString
        Dim TipoRFCFac As String = ds.Rows(0)("TipoRFCFac").ToString
        Dim RazonSocFac As String = ds.Rows(0)("RazonSocFac").ToString
        Dim Lada As String = ds.Rows(0)("Lada").ToString
        Dim Telefono As String = ds.Rows(0)("Telefono").ToString
        Dim AseguradoraID As Integer = CInt(ds.Rows(0)("AseguradoraID").ToString)
        Dim Modelo As Integer = CInt(ds.Rows(0)("Modelo").ToString)
        Dim NoInt As String = ds.Rows(0)("NoInt").ToString
        Dim NoExt As String = ds.Rows(0)("NoExt").ToString
        Dim Edad As Integer = CInt(ds.Rows(0)("Edad").ToString)

        'Validaciones para Emitir
        'Modificaciones aqui para comparar que no se emitan con los datos con los que cotizaron.
        If FechaNac = CDate("01/01/1900") Then Return "La Fecha de Nacimiento es Requerida."
        ' A natural person (F) needs a 13-character RFC and a legal entity (M) needs 12. Any other
        ' TipoRFC skips both this length rule and the date rule below.
        Select Case TipoRFC
            Case "F"
                If Len(RFC) <> 13 Then Return "El RFC del Asegurado para persona Fisica es Incorrecto."
            Case "M"
                If Len(RFC) <> 12 Then Return "El RFC del Asegurado para persona Moral es Incorrecto."
        End Select

        If TotalPagar = 0 Then Return "El Total de la Cotizacion no puede ir en Cero."

        ' The same length rule is applied to the contracting party's RFC, according to that
        ' party's own type.
        Select Case TipoRFCFac
            Case "F"
                If Len(RFCFac) <> 13 Then Return "El RFC del Contratante para persona Fisica es Incorrecto."
            Case "M"
                If Len(RFCFac) <> 12 Then Return "El RFC del Contratante para persona Moral es Incorrecto."
        End Select

        ' The RFC embeds a date as yyMMdd right after its letters: characters 5 to 10 for F and 4
        ' to 9 for M. A birth date in year …85, month 03, day 07 must therefore appear there as
        ' 850307. The length checks above make sure the Substring fits.
        Select Case TipoRFC
            Case "F"
                If Format(FechaNac, "yyMMdd") <> RFC.Substring(4, 6) Then Return "El RFC o la Fecha de Nacimiento esta Incorrecto."
            Case "M"
                If Format(FechaNac, "yyMMdd") <> RFC.Substring(3, 6) Then Return "El RFC o la Fecha de Constitución esta Incorrecto."
        End Select

        ' Vehicles with a model year before 1998 need an 18-character serial, and later ones need
        ' 17: a 2005 model with a 16-character serial fails.
        If Modelo < 1998 Then
            If Len(NoSerie) <> 18 Then Return "El no de Serie no tiene el formato correcto."
        Else
            If Len(NoSerie) <> 17 Then Return "El no de Serie no tiene el formato correcto."
        End If
        ' An App value that starts with "Web", or is empty, is rejected as a missing user.
        If Left(App, 3) = "Web" Or App = "" Then Return "El usuario no puede estar vacio."

        ' The lengths of the area code and the number must add up to exactly 10, for example a
        ' 2-digit Lada with an 8-digit Telefono. Only characters are counted, so a hyphen or a
        ' space counts toward the 10.
        Dim cc1 As Integer = Len(Lada)
        Dim cc2 As Integer = Len(Telefono)
        If cc1 + cc2 <> 10 Then
            Return "El numero Telefonico no puede contener guiones ni espacios. Y junto con la Lada deben de sumar 10 caracteres."
        End If

        If RazonSoc = "" Then Return "El Nombre o Razon Social del Asegurado no puede estar vacio."
        If RazonSocFac = "" Then Return "El Nombre o Razon Social del Contratante no puede estar vacio."

        ' Insurer-specific rules: one insurer rejects the two generic RFC values, three require a
        ' numeric exterior number, and the last case adds no rule.
        Select Case AseguradoraID
            Case Enums.Aseguradora.AXA
                If RFC = "XEXX010101000" Or RFC = "XAXX010101000" Then
                    Return "El RFC no puede ser Generico."
                End If
            Case Enums.Aseguradora.Quality, Enums.Aseguradora.Seguros_SURA, Enums.Aseguradora.ATLAS
                If Not IsNumeric(NoExt) Then Return "El No. Exterior debe de ser numerico."
            Case Enums.Aseguradora.Gnp

        End Select

        ' For this insurer and a natural person, the Edad stored at quote time must equal
        ' fnEdad(FechaNac), so the quoted age agrees with the birth date.
        If AseguradoraID = Enums.Aseguradora.Quality Then
            If TipoRFC = "F" Then
                If Edad <> fnEdad(FechaNac) Then Return "La edad capturada para cotizar no coincide con la edad de Fecha de nacimiento."
            End If
        End If

        ' Configurations whose first four characters match one of the listed codes return success
        ' here and skip the duplicate-serial check. Taking Left of each literal keeps every
        ' comparison to four characters.
        Dim FormP As String = Left(Config, 4)
        Select Case FormP
            Case Left("EVNENOR", 4), Left("WILLI", 4), Left("DALLATIA", 4), Left("BRAREVO", 4), Left("SOLVIMEX", 4), Left("LORNEREN", 4)
                Return ""
            Case Left("WELRANEX", 4)
                Return ""
        End Select

        ' Rejects a serial already on another policy that is not in status 3 or 4, has a real
        ' number (not empty or "."), and is still in force on this start date. Any error in the
        ' query fails the validation with a message.
        Try
            Dim dt As DataTable = generico.Instancia().Selecciona("SELECT NoPoliza, Aseguradora, Fecha_Expedicion FROM Poliza WHERE (NoSerie = '" & Replace(NoSerie, "'", "''") & "') AND (Status NOT IN (3,4)) AND (NoPoliza NOT IN ('', '.')) AND (Fecha_Final-1 >= '" & Format(FechaInicial, "yyyyMMdd") & "') ", "AdmonConnectionString", False)
            ' Any nonzero row count converts to True. The message names the first conflicting
            ' policy, its insurer and its issue date as dd/MM/yyyy.
            If dt.Rows.Count Then Return "El no de Serie ya existe en la Poliza: " & dt.Rows(0)("NoPoliza").ToString & ", de la Aseguradora: " & dt.Rows(0)("Aseguradora").ToString & ", con fecha de Emision: " & CDate(dt.Rows(0)("Fecha_Expedicion").ToString).ToString("dd/MM/yyyy") & "."
        Catch ex As Exception
            Return "No se pudo verificar el no de Serie: " & ex.Message
        End Try

        Return ""
    End Function


    ''' <summary>
    ''' Returns the file-name part of a slash-separated path, but only when the file exists;
    ''' otherwise it returns String.Empty. A value ending in "/" after trimming returns empty at
    ''' once. Without any "/", the name is checked inside Environment.CurrentDirectory and returned
    ''' whole. With a "/", the path is checked as given and the text after the last "/" is returned,
    ''' so "docs/a.txt" gives "a.txt" when that file exists.
    ''' </summary>
    Public Function ExtractFilename(ByVal filepath As String) As String
        If filepath.Trim().EndsWith("/") Then Return String.Empty
        Dim lastpos = filepath.LastIndexOf("/"c)
        If lastpos = -1 Then
            If File.Exists(Environment.CurrentDirectory & Path.DirectorySeparatorChar & filepath) Then
                Return filepath
            End If
            Return String.Empty

        End If
        If File.Exists(filepath) Then

            Return filepath.Substring(lastpos + 1)
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Copies the chosen quote option from PolizaCot, together with its insurer's name from
    ''' Aseguradora, onto the Poliza row with the same NoCotizacion. It returns "" on success, a
    ''' fixed message when the ID and number match no quote, or the exception text if a read,
    ''' conversion or update fails.
    ''' </summary>
    Public Function SelCotizacion(ByVal IDCotizacion As Long, ByVal NoCotizacion As String)
        Dim m As String = ""

        Try
            Dim Sql As String = "SELECT x.Cotizacion, x.AseguradoraID, y.Nombre, x.TipoPlan, x.TipoPago, x.TotalPagar, x.PrimerPago, x.SubPago, x.PrimaNeta, x.Recargo, x.Derecho, x.Descuento, x.Impuesto, x.Comision, x.SumaAsegurada FROM PolizaCot AS x INNER JOIN Aseguradora AS y ON x.AseguradoraID = y.AseguradoraID WHERE (x.CotizacionID = " & IDCotizacion & " AND x.NoCotizacion = '" & Replace(NoCotizacion, "'", "''") & "') "
            Dim ds As DataTable = generico.Instancia().Selecciona(Sql, "AdmonConnectionString", False)
            If ds.Rows.Count = 0 Then
                m = "El No de ID no corresponde a la Cotizacion."
            Else
                ' Values are assigned straight from the row through implicit conversions, so a
                ' NULL column throws and is reported through the Catch.
                Dim tCotizacion As String = ds.Rows(0)("Cotizacion")
                Dim AseguradoraID As Integer = ds.Rows(0)("AseguradoraID")
                Dim Aseguradora As String = ds.Rows(0)("Nombre")
                Dim TipoPlan As String = ds.Rows(0)("TipoPlan")
                Dim TipoPago As String = ds.Rows(0)("TipoPago")
                Dim TotalPagar As Decimal = ds.Rows(0)("TotalPagar")
                Dim PrimerPago As Decimal = ds.Rows(0)("PrimerPago")
                Dim SubPago As Decimal = ds.Rows(0)("SubPago")
                Dim PrimaNeta As Decimal = ds.Rows(0)("PrimaNeta")
                Dim Recargo As Decimal = ds.Rows(0)("Recargo")
                Dim Derecho As Decimal = ds.Rows(0)("Derecho")
                Dim Descuento As Decimal = ds.Rows(0)("Descuento")
                Dim Impuesto As Decimal = ds.Rows(0)("Impuesto")
                Dim Comision As Decimal = ds.Rows(0)("Comision")
                Dim SumaAsegurada As String = ds.Rows(0)("SumaAsegurada")

                Dim m2 As New StringBuilder
                ' Text values have their single quotes doubled. Numeric values are concatenated in
                ' their string form, and AseguradoraID is written as a quoted literal.
                m2.Append("UPDATE Poliza SET Cotizacion = '" & Replace(tCotizacion, "'", "''") & "', AseguradoraID = '" & AseguradoraID & "', Aseguradora = '" & Replace(Aseguradora, "'", "''") & "', TipoPago = '" & Replace(TipoPago, "'", "''") & "', TipoPlan = '" & Replace(TipoPlan, "'", "''") & "', TotalPagar = " & TotalPagar & ", PrimerPago = " & PrimerPago & ", SubPago = " & SubPago & ", PrimaNeta = " & PrimaNeta & ", Recargo = " & Recargo & ", Derecho = " & Derecho & ", Descuento = " & Descuento & ", Impuesto = " & Impuesto & ", Comision = " & Comision & ", SumaAsegurada = '" & Replace(SumaAsegurada, "'", "''") & "'  WHERE NoCotizacion = '" & Replace(NoCotizacion, "'", "''") & "'")
                generico.Instancia().Actualiza(m2.ToString, "AdmonConnectionString", False)
            End If
        Catch ex As Exception
            m = ex.Message()
        End Try

        Return m
    End Function

    ''' <summary>
    ''' Returns the NoCotizacion of the Poliza row whose NoPrePoliza matches, reusing the parameter
    ''' variable to hold the result. No matching row makes Rows(0) throw; with several matching
    ''' rows, the first one returned is used.
    ''' </summary>
    Public Function RecuperaNC(ByVal NoPrePoliza As String) As String
        Dim da As New SqlDataAdapter("SELECT NoCotizacion FROM Poliza WHERE (NoPrePoliza = @NoPrePoliza)", strAdmonConnection)
        da.SelectCommand.Parameters.AddWithValue("@NoPrePoliza", NoPrePoliza)
        Dim ds As New DataSet

        ds.Clear()
        da.Fill(ds, "Poliza")
        NoPrePoliza = ds.Tables("Poliza").Rows(0)("NoCotizacion").ToString

        Return NoPrePoliza
    End Function

    ''' <summary>
    ''' Writes the receipt schedule for a quote and logs the outcome. It returns False when a step
    ''' failed, and the exception text only reaches the log message. AseguradoraID is ByRef and is
    ''' overwritten from the policy row.
    ''' </summary>
    Public Function GeneraRecibos(ByVal RecID As String, ByRef AseguradoraID As Integer, Optional ByVal NoAutorizacion As String = "", Optional ByVal NoRecibo As String = "", Optional ByVal NoPoliza As String = "") As Boolean
        Dim cont As Integer
        ' Month offset of the next deferred receipt. It starts at 0 and grows by cantF on each
        ' pass of the loop.
        Dim mSeg As Integer
        Dim Status As Integer
        ' Empty means success. Any step that fails stores its exception text here, which both
        ' decides the return value and becomes the log message.
        Dim m As String = ""

        Try
            Dim da As New SqlDataAdapter("SELECT FormaPago, Expedicion, TotalPagar, PrimerPago, SubPago, VencimientoPago, TipoPago, AseguradoraID, Placas, RazonSoc, RFC, TipoPlan + '/' + TipoPago AS Tipo, Descripcion AS Vehiculo, Aseguradora FROM Poliza WHERE (NoCotizacion = @RecID)", strAdmonConnection)
            da.SelectCommand.Parameters.AddWithValue("@RecID", RecID)
            Dim ds As New DataSet

            ds.Clear()
            da.Fill(ds, "Poliza")
            Dim FormaPago As String = ds.Tables("Poliza").Rows(0)("FormaPago").ToString
            Dim Expedicion As Decimal = CDec(ds.Tables("Poliza").Rows(0)("Expedicion").ToString)
            Dim TotalPagar As Decimal = CDec(ds.Tables("Poliza").Rows(0)("TotalPagar").ToString)
            Dim PrimerPago As Decimal = CDec(ds.Tables("Poliza").Rows(0)("PrimerPago").ToString)
            Dim SubPago As Decimal = CDec(ds.Tables("Poliza").Rows(0)("SubPago").ToString)
            ' Due date of a single-payment receipt, formatted yyyyMMdd for the SQL literal. An
            ' empty or invalid VencimientoPago throws, which ends the work and gets the error
            ' logged.
            Dim VencimientoPago As String = Format(CDate(ds.Tables("Poliza").Rows(0)("VencimientoPago").ToString), "yyyyMMdd")
            Dim TipoPago As String = ds.Tables("Poliza").Rows(0)("TipoPago").ToString
            AseguradoraID = CInt(ds.Tables("Poliza").Rows(0)("AseguradoraID").ToString)
            Dim Placas As String = ds.Tables("Poliza").Rows(0)("Placas").ToString
            Dim RazonSoc As String = ds.Tables("Poliza").Rows(0)("RazonSoc").ToString
            Dim RFC As String = ds.Tables("Poliza").Rows(0)("RFC").ToString
            Dim Tipo As String = ds.Tables("Poliza").Rows(0)("Tipo").ToString
            Dim Vehiculo As String = ds.Tables("Poliza").Rows(0)("Vehiculo").ToString
            Dim Aseguradora As String = ds.Tables("Poliza").Rows(0)("Aseguradora").ToString

            ' Utilidad is the fraction of the price that is removed when the cost of installment
            ' receipts is computed below.
            da = New SqlDataAdapter("SELECT NoProveedor, NoCliente, Utilidad FROM Aseguradora WHERE (AseguradoraID = '" & AseguradoraID & "')", strAdmonConnection)
            ' Clear empties the rows of every table already in the DataSet before this fill.
            ds.Clear()
            da.Fill(ds, "Aseguradora")
            Dim NoProveedor As String = ds.Tables("Aseguradora").Rows(0)("NoProveedor").ToString
            Dim NoCliente As String = ds.Tables("Aseguradora").Rows(0)("NoCliente").ToString
            Dim Utilidad As Decimal = CDec(ds.Tables("Aseguradora").Rows(0)("Utilidad").ToString)

            Dim sqlCnn As SqlConnection = New SqlConnection(strAdmonConnection)
            Dim sqlCmd As SqlCommand
            Dim i As Integer
            Dim Precio As Decimal
            Dim Costo As Decimal
            Dim ReciboID As Long
            Dim R As ObjRecibo
            sqlCnn.Open()
            Try

                ' Single payment: one receipt for the full TotalPagar, due on VencimientoPago,
                ' with cost TotalPagar minus Expedicion, inserted with Status 1.
                If TipoPago = "Anual" Or TipoPago = "Contado" Then
                    Precio = TotalPagar
                    Costo = TotalPagar - Expedicion

                    sqlCmd = New SqlCommand("INSERT INTO PolizaRec (NoCotizacion, Fecha_Vencimiento, Precio, Costo, Status) VALUES (@RecID, '" & VencimientoPago & "', '" & Precio & "', '" & Costo & "', '" & 1 & "') ", sqlCnn)
                    sqlCmd.Parameters.AddWithValue("@RecID", RecID)
                    sqlCmd.ExecuteNonQuery()

                Else
                    ' Installments: the first receipt is due today for PrimerPago, with cost
                    ' PrimerPago*(1-Utilidad). A PrimerPago of 1000 with Utilidad 0.1 gives a
                    ' Costo of 900.
                    Precio = PrimerPago
                    Costo = PrimerPago - (PrimerPago * Utilidad)
                    Dim cantF As Integer
                    Dim cantP As Integer

                    ' cantF is the number of months between later receipts, and cantP is how many
                    ' receipts follow the first. Mensual gives 1+11 receipts at months 1 to 11,
                    ' Semestral gives 1+1 at month 6, and Trimestral gives 1+3 at months 3, 6 and
                    ' 9. Any other TipoPago leaves both at 0, so the loop adds nothing.
                    Select Case TipoPago
                        Case "Mensual"
                            cantF = 1
                            cantP = 11
                        Case "Semestral"
                            cantF = 6
                            cantP = 1
                        Case "Trimestral"
                            cantF = 3
                            cantP = 3
                    End Select

                    ' Status 1 marks the receipt that is registered right away below; the deferred
                    ' receipts are inserted with Status 0.
                    sqlCmd = New SqlCommand("INSERT INTO PolizaRec (NoCotizacion, Fecha_Vencimiento, Precio, Costo, Status) VALUES (@RecID, '" & Format(Today.AddDays(0), "yyyyMMdd") & "', '" & Precio & "', '" & Costo & "', '" & 1 & "') ", sqlCnn)
                    sqlCmd.Parameters.AddWithValue("@RecID", RecID)
                    sqlCmd.ExecuteNonQuery()
                    For i = 1 To cantP
                        ' Offsets build up from today, not from VencimientoPago: for Trimestral,
                        ' mSeg becomes 3, then 6, then 9.
                        mSeg += cantF
                        ' Each deferred receipt costs SubPago*(1-Utilidad).
                        Dim cmd As New SqlCommand("INSERT INTO PolizaRec (NoCotizacion, Fecha_Vencimiento, Precio, Costo, Status) VALUES (@RecID, '" & Format(Today.AddMonths(mSeg), "yyyyMMdd") & "', '" & SubPago & "', '" & SubPago - (SubPago * Utilidad) & "', '" & 0 & "') ", sqlCnn)
                        cmd.Parameters.AddWithValue("@RecID", RecID)
                        cmd.ExecuteNonQuery()
                    Next
                End If

                ' Reads back the generated ID of this quote's Status 1 receipt; if several Status
                ' 1 rows exist, the first one returned is used.
                da = New SqlDataAdapter("SELECT ReciboID FROM PolizaRec WHERE (NoCotizacion = @RecID AND Status = 1)", strAdmonConnection)
                da.SelectCommand.Parameters.AddWithValue("@RecID", RecID)
                ds.Clear()
                da.Fill(ds, "PolizaRec")
                ReciboID = CLng(ds.Tables("PolizaRec").Rows(0)("ReciboID").ToString)
                ' The receipt object carries that ID, the amount of the first receipt (Precio),
                ' and the caller's authorization and receipt numbers into PolizaAuto.Recibo.
                R = New ObjRecibo
                R._NoAutorizacion = NoAutorizacion
                R._NoRecibo = NoRecibo

                R.ID = ReciboID
                R._Importe = Precio
                PolizaAuto.Instancia().Recibo(RecID, 1, R, "")
                ' When a policy number is supplied, the policy is updated with it. A True result
                ' from ActualizaE clears m, while an exception stores its text, which makes the
                ' method return False.
                If Not NoPoliza = "" Then
                    Dim PolizaEmi As ObjPoliza 'Actualiza en Activación
                    Try
                        PolizaEmi = New ObjPoliza
                        PolizaEmi._NoPoliza = NoPoliza

                        If PolizaAuto.Instancia().ActualizaE(RecID, PolizaEmi, m) = True Then m = ""
                    Catch ex As Exception
                        m = ex.Message
                    End Try
                End If
                Try
                    Precio = Precio / 1.16D
                    Costo = Costo / 1.16D
                Catch ex As Exception : End Try

            Finally
                ' The connection closes even when an insert or the receipt registration throws;
                ' the outer Catch then records the message.
                sqlCnn.Close()
            End Try

        Catch ex As Exception
            m = ex.Message()
        End Try

        ' The log entry is written on success and on failure alike, always as Informativo. If the
        ' failure happened before the policy row was read, the AseguradoraID the caller passed in
        ' is what gets logged.
        Dim o As New ObjLog With {
                     .No = RecID,
                     ._Aseguradora = CType(AseguradoraID, Enums.Aseguradora),
                     ._Evento = Enums.Evento.Recibos,
                     ._Tipo = Enums.TipoMensaje.Informativo,
                     ._Mensaje = m
                 }
        PolizaAuto.Instancia().InsertaL(o, "")
        ' Returns True only when no step stored a message.
        Return m = ""
    End Function

    ''' <summary>
    ''' Records an event. Unless Tipo is Catalogo, it saves a one-message XML file. It then writes
    ''' an ObjLog through InsertaL, and for Recibos warnings or critical errors it mails the log in
    ''' the background. Mensaje is ByRef: with Rtn True, the default, the caller's variable is
    ''' cleared and "" is returned; otherwise Mensaje is returned unchanged.
    ''' </summary>
    Public Function OnErrorX(ByVal Evento As Enums.Evento, ByVal Tipo As Enums.TipoMensaje, ByVal Aseguradora As Enums.Aseguradora, ByVal Poliza As String,
                  ByRef Mensaje As String, Optional ByVal Texto As String = "", Optional ByVal Rtn As Boolean = True)
        '   CUANDO LA OPCION Rtn = FALSE EL MENSAJE DEBE ESTAR VACÍO PARA INDICAR NO HUBO ERROR EN LA GRABACIÓN
        Dim ae As New ObjLog
        Dim af As Enums.Evento = Evento
        Dim xe As XElement

        If Tipo <> Enums.TipoMensaje.Catalogo Then
            xe = <Mensajes></Mensajes>
            xe.Add("")
            Dim xe_Msj As XElement
            ' The attributes stamp the event, the insurer, the policy, today's date as dd-MM-yyyy
            ' and the time as HH:mm; IP is written empty.
            xe_Msj = <Mensaje Evento=<%= af %> Aseguradora=<%= Aseguradora %> Poliza=<%= Poliza %> Fecha=<%= Today.ToString("dd-MM-yyyy") %> Hora=<%= TimeOfDay.ToString("HH:mm") %> IP=""></Mensaje>

            Dim xe_Tipo As XElement = <Tipo></Tipo>
            xe_Tipo.Value = Tipo.ToString

            Dim xe_Codigo As XElement = <CodigoError></CodigoError>
            ' The incoming Mensaje is stored as the CodigoError element, and Texto as extra
            ' detail.
            xe_Codigo.Value = Mensaje

            Dim xe_Texto As XElement = <Texto></Texto>
            xe_Texto.Value = Texto

            xe_Msj.Add(xe_Tipo)
            xe_Msj.Add(xe_Codigo)
            xe_Msj.Add(xe_Texto)

            xe.Add(xe_Msj)

            Randomize()
            ' The file name is _FileMsg + Poliza + "-X" + a random number from 1 to 9999999,
            ' padded to 9 digits, so 42 becomes 000000042. Randomize reseeds from the timer first,
            ' and Save replaces any existing file with that name.
            xe.Save(_FileMsg & Poliza & "-X" & CInt(Int(9999999 * Rnd() + 1)).ToString.PadLeft(9, "0"c) & ".XML")
        End If
        ae = New ObjLog With {
                     .No = Poliza,
                     ._Aseguradora = Aseguradora,
                     ._Evento = af,
                     ._Tipo = Tipo,
                     ._Mensaje = Mensaje
             }
        PolizaAuto.Instancia().InsertaL(ae, "")


        ' Only Recibos events of type Advertencia or Critico send mail, and they go through the
        ' two-argument ErrEmail, which accepts Recibos.
        If af = Enums.Evento.Recibos Then
            If Tipo = Enums.TipoMensaje.Advertencia Or Tipo = Enums.TipoMensaje.Critico Then
                Try
                    ' The mail runs on its own thread so the caller does not wait for SMTP. Errors
                    ' inside that thread, or while starting it, are discarded.
                    Dim t As New System.Threading.Thread(Sub()
                                                             Try
                                                                 ErrEmail(ae, af)
                                                             Catch exT As Exception
                                                             End Try
                                                         End Sub)
                    t.Start()
                Catch ex As Exception

                End Try
            End If
        End If

        If Rtn = True Then
            Mensaje = ""
        End If

        Return Mensaje
    End Function

    ''' <summary>
    ''' Returns the text after the last "/", or the whole string when there is no "/": "a/b/c.pdf"
    ''' gives "c.pdf" and "a/b/" gives "". Unlike ExtractFilename, it never checks the file system.
    ''' </summary>
    Public Function FileName(ByVal url As String) As String
        If url.Contains("/") Then
            Dim i As Integer = url.LastIndexOf("/"c) + 1
            url = Right(url, Len(url) - i)
        End If
        Return url
    End Function

    ''' <summary>
    ''' Mails one log entry as an HTML table (insurer, contact, quote number, message) followed by a
    ''' logo block. It runs only for configurations whose first four characters match one of the two
    ''' listed codes; any other Config returns at once.
    ''' </summary>
    Public Sub ErrEmail(ByVal Obj As ObjLog)
        Dim FormP As String = Left(Config, 4)
        Select Case FormP
            Case Left("INVEK", 4), Left("EVNENOR", 4) 'Funciona buen con Welranex o Evnenor solamente.
            Case Else
                Exit Sub
        End Select

        Dim dt As DataTable
        ' Contacto and App come from the quote's Poliza row. No such row makes Rows(0) throw out
        ' of this method, since only Send sits inside a Try.
        dt = generico.Instancia().Selecciona("SELECT Contacto, App FROM Poliza WHERE NoCotizacion = '" & Replace(Obj.No, "'", "''") & "' ", "AdmonConnectionString", False)

        Dim App As String = dt.Rows(0)("App").ToString
        Dim Contacto As String = dt.Rows(0)("Contacto").ToString

        ' Known App codes become the sender's display name; an unmatched code is used as it
        ' stands.
        Select Case App
            Case "008" : App = "WELRANEX"
            Case "001", "002", "003", "004", "005" : App = "EVNENOR"
            Case "006" : App = "GUAD"
            Case "007" : App = "CDMX"
            Case "011" : App = "GE"
            Case "012" : App = "GARLEVIK"
        End Select

        Dim strSmtpServer As String = "smtp.gmail.com"
        Dim NetUserName As String = "usuario@correo.example"
        ' The SMTP password is read from the smtp_pass_cotizar application setting; a missing key
        ' makes ToString throw.
        Dim NetPassword As String = System.Configuration.ConfigurationManager.AppSettings("smtp_pass_cotizar").ToString
        Dim SendEmail As String = "usuario@correo.example"
        Dim To_val As String = "contacto1@cliente.example"
        Dim strCC As String = "contacto2@cliente.example"
        Dim EnableSsl As Boolean = True
        Dim SmtpPort As Integer = 587          'default = 25;

        Dim eMessage As New MailMessage
        eMessage.From = New MailAddress(SendEmail, App, System.Text.Encoding.UTF8)
        ' Recipient lists are split on ';' with empty entries dropped, so a trailing ';' adds no
        ' address.
        For Each r As String In To_val.Split({"", ";"}, StringSplitOptions.RemoveEmptyEntries)
            eMessage.To.Add(New MailAddress(r))
        Next
        If Not strCC = "" Then
            For Each r As String In strCC.Split({"", ";"}, StringSplitOptions.RemoveEmptyEntries)
                eMessage.CC.Add(New MailAddress(r))
            Next
        End If
        eMessage.Subject = "Mensaje al Cotizar"
        eMessage.SubjectEncoding = System.Text.Encoding.UTF8
        Dim str As New StringBuilder
        str.AppendLine("<br/><html><body><center><table align='left' border='1' cellpadding='3' cellspacing='0' style='border-collapse:collapse; border:none;'>")
        str.AppendLine("<tr>")
        str.AppendLine("<th align='center' valign='middle' style='background-color: #286af0; color: #fff;'>Aseguradora</th>")
        str.AppendLine("<th align='center' valign='middle' style='background-color: #286af0; color: #fff;'>Usuario</th>")
        str.AppendLine("<th align='center' valign='middle' style='background-color: #286af0; color: #fff;'>No Cotizacion</th>")
        str.AppendLine("</tr>")
        str.AppendLine("<tr>")
        str.AppendLine("<td align='center' valign='middle'>" & Obj._Aseguradora.ToString & "</td>")
        str.AppendLine("<td align='center' valign='middle'>" & Contacto & "</td>")
        str.AppendLine("<td align='center' valign='middle'>" & Obj.No & "</td>")
        str.AppendLine("</tr>")
        str.AppendLine("<tr>")
        str.AppendLine("<td colspan='3' align='center' valign='middle'>" & Obj._Mensaje & "</td>")
        str.AppendLine("</tr>")
        str.AppendLine("</table></center></body></html><br/>")

        Dim Table As String = str.ToString

        Dim body As String = ""        'pgHead
        body += "<br/>" 'pg_Foot
        body = body & "     <br/>" & Table & "<br/>" 'pgDetH
        body = body & "<br/>"       'pgDetF

        Dim SendBody As New StringBuilder
        SendBody.AppendLine("<br/><table align='left' border='0' cellpadding='3' cellspacing='0'>")
        SendBody.AppendLine("<tr>")
        SendBody.AppendLine("<td align='center' valign='middle'><img src='http://cotizador.example/images/custom/logo.png' /></td>")
        SendBody.AppendLine("</tr>")
        SendBody.AppendLine("</table><br/>")
        Dim txtS As String = SendBody.ToString
        body = body & "     <br/>" & txtS & "<br/>" 'pg_Foot

        eMessage.Body = body
        eMessage.IsBodyHtml = True
        eMessage.Priority = MailPriority.Normal
        Dim smtp As New SmtpClient
        smtp.Credentials = New Net.NetworkCredential(NetUserName, NetPassword)
        smtp.Host = strSmtpServer
        smtp.Port = SmtpPort
        smtp.EnableSsl = EnableSsl
        ' A failed send is caught and ignored, so callers get no sign that the mail did not go
        ' out.
        Try
            smtp.Send(eMessage)
        Catch ex As Exception
            Dim msg As String = ex.Message
        End Try
    End Sub


    ''' <summary>
    ''' The overload used by OnErrorX. It mails only for Cotizacion and Recibos events, with a fixed
    ''' sender name and its own server, account and recipient list. The Usuario column shows the raw
    ''' App code rather than a contact name.
    ''' </summary>
    Public Sub ErrEmail(ByVal Obj As ObjLog, ByVal Evt As Enums.Evento)
        Select Case Evt
            Case Enums.Evento.Cotizacion, Enums.Evento.Recibos
            Case Else
                Exit Sub
        End Select

        Dim dt As DataTable

        ' This is the same Poliza lookup as in the other overload. No row throws before the Try,
        ' and when called from OnErrorX that exception is swallowed by the thread's own Catch.
        dt = generico.Instancia().Selecciona("SELECT Contacto, App FROM Poliza WHERE NoCotizacion = '" & Replace(Obj.No, "'", "''") & "' ", "AdmonConnectionString", False)

        Dim Seguro As String = "DRANOVIA"
        Dim App As String = dt.Rows(0)("App").ToString
        Dim strSmtpServer As String = "mail.correo.example"
        Dim NetUserName As String = "procesos.web@correo.example"
        ' The password comes from the smtp_pass_emitir application setting; a missing key makes
        ' ToString throw.
        Dim NetPassword As String = System.Configuration.ConfigurationManager.AppSettings("smtp_pass_emitir").ToString
        Dim SendEmail As String = "procesos.web@correo.example"
        Dim To_val As String = "soporte1@empresa.example;soporte2@empresa.example;soporte3@empresa.example;soporte4@empresa.example"
        Dim strCC As String = "usuario@correo.example"
        Dim EnableSsl As Boolean = True
        Dim SmtpPort As Integer = 587          'default = 25;

        Dim eMessage As New MailMessage
        eMessage.From = New MailAddress(SendEmail, Seguro, System.Text.Encoding.UTF8)
        For Each r As String In To_val.Split({"", ";"}, StringSplitOptions.RemoveEmptyEntries)
            eMessage.To.Add(New MailAddress(r))
        Next
        If Not strCC = "" Then
            For Each r As String In strCC.Split({"", ";"}, StringSplitOptions.RemoveEmptyEntries)
                eMessage.CC.Add(New MailAddress(r))
            Next
        End If
        eMessage.Subject = "Mensaje al Emitir Pòliza"
        eMessage.SubjectEncoding = System.Text.Encoding.UTF8
        Dim str As New StringBuilder
        str.AppendLine("<br/><html><body><center><table align='left' border='1' cellpadding='3' cellspacing='0' style='border-collapse:collapse; border:none;'>")
        str.AppendLine("<tr>")
        str.AppendLine("<th align='center' valign='middle' style='background-color: #286af0; color: #fff;'>Aseguradora</th>")
        str.AppendLine("<th align='center' valign='middle' style='background-color: #286af0; color: #fff;'>Usuario</th>")
        str.AppendLine("<th align='center' valign='middle' style='background-color: #286af0; color: #fff;'>No Cotizacion</th>")
        str.AppendLine("</tr>")
        str.AppendLine("<tr>")
        str.AppendLine("<td align='center' valign='middle'>" & Obj._Aseguradora.ToString & "</td>")
        str.AppendLine("<td align='center' valign='middle'>" & App & "</td>")
        str.AppendLine("<td align='center' valign='middle'>" & Obj.No & "</td>")
        str.AppendLine("</tr>")
        str.AppendLine("<tr>")
        str.AppendLine("<td colspan='3' align='center' valign='middle'>" & Obj._Mensaje & "</td>")
        str.AppendLine("</tr>")
        str.AppendLine("</table></center></body></html><br/>")

        Dim Table As String = str.ToString

        Dim body As String = ""        'pgHead
        body += "<br/>" 'pg_Foot
        body = body & "     <br/>" & Table & "<br/>" 'pgDetH
        body = body & "<br/>"       'pgDetF

        Dim SendBody As New StringBuilder
        SendBody.AppendLine("<br/><table align='left' border='0' cellpadding='3' cellspacing='0'>")
        SendBody.AppendLine("<tr>")
        SendBody.AppendLine("<td align='center' valign='middle'><img src='http://cotizador.example/images/custom/logo.png' /></td>")
        SendBody.AppendLine("</tr>")
        SendBody.AppendLine("</table><br/>")
        Dim txtS As String = SendBody.ToString
        body = body & "     <br/>" & txtS & "<br/>" 'pg_Foot

        eMessage.Body = body
        eMessage.IsBodyHtml = True
        eMessage.Priority = MailPriority.Normal
        Dim smtp As New SmtpClient
        smtp.Credentials = New Net.NetworkCredential(NetUserName, NetPassword)
        smtp.Host = strSmtpServer
        smtp.Port = SmtpPort
        smtp.EnableSsl = EnableSsl
        Try
            smtp.Send(eMessage)
        Catch ex As Exception
            Dim msg As String = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Creates a BasicHttpBinding whose SendTimeout is Seg seconds, 300 (five minutes) by default.
    ''' Its buffer, pool and received-message limits are all raised to the same large byte count so
    ''' that large responses are accepted.
    ''' </summary>
    Public Function Bindings(iUrl As String, Optional Seg As Integer = 300) As BasicHttpBinding
        Dim tSpan As New System.TimeSpan(0, 0, Seg)
        Dim Bind As New BasicHttpBinding()
        With Bind
            .Name = "ConfigWS"
            .SendTimeout = tSpan
            .MaxBufferSize = 90165536
            .MaxReceivedMessageSize = 90165536
            .MaxBufferPoolSize = 90165536
        End With

        ' Transport security is switched on only for URLs whose first five characters are "https";
        ' any other URL keeps the binding's default mode of None.
        If Left(iUrl, 5) = "https" Then Bind.Security.Mode = BasicHttpSecurityMode.Transport
        Return Bind
    End Function

    ''' <summary>
    ''' Builds the same binding with Basic HTTP authentication on the transport, no proxy
    ''' credentials, and user-name message credentials.
    ''' </summary>
    Public Function BindingsS(iUrl As String, Optional Seg As Integer = 300) As BasicHttpBinding
        Dim Bind As New BasicHttpBinding()
        ' The binding created on the line above is replaced by the one Bindings returns.
        Bind = Bindings(iUrl, Seg)
        Bind.Security.Transport.ClientCredentialType = HttpClientCredentialType.Basic
        Bind.Security.Transport.ProxyCredentialType = HttpProxyCredentialType.None
        Bind.Security.Message.ClientCredentialType = BasicHttpMessageCredentialType.UserName
        Return Bind
    End Function

    ''' <summary>
    ''' Wraps the URL in an EndpointAddress; a malformed URL makes New Uri throw UriFormatException.
    ''' </summary>
    Public Function EndPoint(iUrl As String) As EndpointAddress
        Dim endp As New EndpointAddress(New Uri(iUrl))
        Return endp
    End Function

    ''' <summary>
    ''' Closes a service client after its call; one that faulted, or whose Close fails, is aborted.
    ''' </summary>
    Public Sub CierraCliente(ByVal Cliente As ICommunicationObject)
        Try
            If Cliente.State = CommunicationState.Faulted Then
                Cliente.Abort()
            Else
                Cliente.Close()
            End If
        Catch
            ' Close can itself throw on a broken channel; Abort then releases the channel without
            ' waiting.
            Cliente.Abort()
        End Try
    End Sub

    ''' <summary>
    ''' True for the current model year or any later one, such as next year's model.
    ''' </summary>
    Public Function AutoNuevo(ByVal Año As Integer) As Boolean
        If Año >= Today.Year Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Only the current calendar year counts, so next year's model returns False here even though
    ''' AutoNuevo returns True for it.
    ''' </summary>
    Public Function AutoAño(ByVal Año As Integer) As Boolean
        If Año = Today.Year Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Asks the external autos service whether a serial fits the model year. The endpoint comes
    ''' from the EndPointHdi column of the active Config row, and any non-empty reply text means the
    ''' serial is invalid. If the lookup, the call or Close throws, m stays empty and the serial
    ''' counts as valid.
    ''' </summary>
    Public Function ValidaSerie(ByVal NoSerie As String, ByVal Modelo As Integer) As Boolean
        Dim v As Boolean = True
        Dim m As String = ""
        Try
            Dim iUrl As String = generico.Instancia().Selecciona("SELECT EndPointHdi FROM Config WHERE Activo = 1 ", "AdmonConnectionString", False).Rows(0)("EndPointHdi").ToString
            ' The plain binding is used, so an https endpoint gets transport security and the
            ' default 300-second send timeout.
            Dim cl As New hdCotiza.PublicServicesAutosContractClient(Bindings(iUrl), EndPoint(iUrl))
            m = cl.ValidarNumeroDeSerie(NoSerie, Modelo)
            cl.Close()
        Catch ex As Exception

        End Try
        If Not m = "" Then v = False

        Return v
    End Function

    ''' <summary>
    ''' Flattens text into one line: newlines become caracterReemplazar, space-only gaps between
    ''' tags collapse, entities are simplified and acute accents are removed. With
    ''' caracterReemplazar set to "", a '&gt;' followed by CR, LF, four spaces and '&lt;' ends up as
    ''' "&gt;&lt;".
    ''' </summary>
    Public Function EliminarSaltosLinea(ByVal texto As String, ByVal caracterReemplazar As String) As String
        ' LF and CR are each replaced, so a CRLF pair becomes two copies of caracterReemplazar.
        ' Removing "amp;" turns "&amp;" into "&". Only acute-accented vowels are flattened; other
        ' accented letters are kept.
        Return EliminarEspaciosBlanco(Replace(Replace(texto, vbLf, caracterReemplazar), vbCr, caracterReemplazar)).Replace("amp;", "").Replace("á", "a").Replace("é", "e").Replace("í", "i").Replace("ó", "o").Replace("ú", "u").Replace("Á", "A").Replace("É", "E").Replace("Í", "I").Replace("Ó", "O").Replace("Ú", "U")
    End Function

    ''' <summary>
    ''' Removes runs of plain spaces between a '&gt;' and the next '&lt;'. Each Replace matches one
    ''' exact run length, from the longest listed down to a single space, so "&gt; &lt;" becomes
    ''' "&gt;&lt;" while a longer gap, or one containing tabs, is left as it is.
    ''' </summary>
    Private Function EliminarEspaciosBlanco(ByVal texto As String) As String
        texto = texto.Replace(">              <", "><")
        texto = texto.Replace(">             <", "><")
        texto = texto.Replace(">            <", "><")
        texto = texto.Replace(">           <", "><")
        texto = texto.Replace(">          <", "><")
        texto = texto.Replace(">         <", "><")
        texto = texto.Replace(">        <", "><")
        texto = texto.Replace(">       <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">      <", "><")
        texto = texto.Replace(">     <", "><")
        texto = texto.Replace(">    <", "><")
        texto = texto.Replace(">   <", "><")
        texto = texto.Replace(">  <", "><")
        texto = texto.Replace("> <", "><")
        Return texto
    End Function

    ''' <summary>
    ''' Returns the display name for the running configuration, chosen by the full Config value.
    ''' Several codes share a name, and any unmatched value gives "".
    ''' </summary>
    Public Function DisplayName() As String
        Select Case Config
            Case "VELBETEC", "TEST"
                Return "Velbetec"
            Case "ACTV", "ACTVdev", "ACTVbf"
                Return "Qualelin"
            Case "QUARALIN"
                Return "Velbetec"
            Case "SYLARO"
                Return "Velbetec"
            Case "SOLOR"
                Return "Daltelix"
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Returns the footer text, chosen by Config in the same way as DisplayName; any unmatched
    ''' value gives "".
    ''' </summary>
    Public Function DisplayFoot() As String
        Select Case Config
            Case "VELBETEC", "TEST"
                Return "VELBETEC Agente de Seguros y de Fianzas."
            Case "ACTV", "ACTVdev", "ACTVbf"
                Return "Seguros Qualelin."
            Case "QUARALIN"
                Return "Agente de Seguros y de Fianzas"
            Case "SYLARO"
                Return "Agente de Seguros y de Fianzas"
            Case "SOLOR"
                Return "Daltelix Evlator y Asociados"
        End Select
        Return ""
    End Function

End Module
