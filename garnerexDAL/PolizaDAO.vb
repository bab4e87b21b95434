' Builds one fully populated PolizaVO for a quotation number by joining several database reads
' into a single object. Selecciona first loads the Config row named by EL.General.Config and turns
' its many columns into per-insurer settings (endpoints, credentials, agent numbers, discounts).
' It then reads the matching Poliza row, resolves vehicle keys through CveAmisVO prefix searches,
' and looks up brand, model, version, postal-code and state catalogs for the insured and the
' contracting party. The results are copied into the nested Persona, Direccion, Vehiculo, Prima
' and Config objects, and the plan and payment text is mapped onto enums. Any failure at any step
' is turned into a False return with the exception text in msg. The other members exist to satisfy
' EL.IGenericoObj.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports garnerex.VO.Enums
Imports garnerex.VO

''' <summary>
''' Data-access object for policies, reached only through the shared Instancia accessor.
''' Selecciona(String, TipoDocumento, …) is the only member that reads data; it is an extra overload
''' and does not implement the interface.
''' </summary>
Public Class PolizaDAO
    Implements EL.IGenericoObj

#Region " Singleton Pattern "

    ''' <summary>
    ''' Lazily created shared instance returned by Instancia. It stays Nothing until the first call.
    ''' </summary>
    Private Shared _instancia As PolizaDAO
    ''' <summary>
    ''' Protected, so code outside the class hierarchy cannot call New and must go through Instancia
    ''' to get the shared object.
    ''' </summary>
    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Creates the instance on the first call and returns that same object on every later call.
    ''' Callers can therefore keep no state of their own here, because each caller works on the same
    ''' object.
    ''' </summary>
    Public Shared Function Instancia() As PolizaDAO
        If _instancia Is Nothing Then
            _instancia = New PolizaDAO()
        End If

        Return _instancia
    End Function

#End Region
    ''' <summary>
    ''' Holds a prefix so that its StartsWith method can be handed to List.FindIndex through
    ''' AddressOf as a Predicate(Of CveAmisVO). One instance is made per prefix because the
    ''' predicate signature has no room for an extra argument.
    ''' </summary>
    Public Class CaSearch
        ''' <summary>
        ''' Prefix compared against the start of each CveAmisVO.ID. It is set once in the
        ''' constructor and never changed.
        ''' </summary>
        Dim _s As String
        Public Sub New(s As String)
            _s = s
        End Sub
        ''' <summary>
        ''' Case-insensitive prefix test using invariant culture rules. With _s set to USO, an ID of
        ''' uso01 or USO01 matches and an ID of XUSO does not. A null ID would throw, which the
        ''' calling Try reports as a failure.
        ''' </summary>
        Public Function StartsWith(c As CveAmisVO) As Boolean
            Return c.ID.StartsWith(_s, StringComparison.InvariantCultureIgnoreCase)
        End Function
    End Class
    ''' <summary>
    ''' Returns True and sets retObj only when every lookup succeeds. Any exception (missing row,
    ''' unparsable number or date, absent vehicle key) is caught at the bottom: msg then gets the
    ''' exception message, the method returns False and retObj is left as it was passed in. The
    ''' steps run in a fixed order because later lookups use values read earlier: CveAmis needs
    ''' VersionID, the CodPostal lookups need CP and Colonia, and cEstado needs the state code.
    ''' </summary>
    Public Function Selecciona(ByVal CotizacionID As String, ByVal TipoDoc As TipoDocumento, ByRef retObj As PolizaVO, ByRef msg As String) As Boolean
        Dim exito As Boolean = True
        Try
            Dim conf As String = EL.General.Config
            ' Single quotes are doubled before the Config code is concatenated into the SQL text.
            ' Only the first row returned is used, and an empty result makes Rows(0) throw, so the
            ' whole call fails.
            Dim dtC As DataTable = EL.generico.Instancia.Selecciona("SELECT * FROM Config WHERE Codigo = '" & _
                        Replace(conf, "'", "''") & "' ", "AdmonConnectionString", False)

            ' Base address of the catalog service. It is passed later to
            ' Funciones.ObteniendoCveAmis when vehicle keys are fetched remotely.
            Dim url As String = dtC.Rows(0).Item("UrlWeb").ToString

            ' Holds a comma-separated pair: a base address, then a selector for which policy
            ' service file to append.
            Dim cat As String = dtC.Rows(0).Item("EndPointCrm").ToString

            Dim cyp As String()
            Dim endp As String = ""
            Dim endpPol As String = ""

            ' Failures while parsing EndPointCrm are swallowed here, so the method keeps going
            ' with whatever endp and endpPol already hold. Without a comma, cyp(1) throws after
            ' endp is set, which leaves endPol empty but endp usable.
            Try
                cyp = Split(cat, ",")
                endp = cyp(0)
                endpPol = cyp(1)
                ' endpPol is a String compared with Integer cases, so VB converts the text to a
                ' number for the comparison. A value of base,2 yields base followed by
                ' CrmPol2.asmx. A number other than 1 to 3 leaves the raw selector text in
                ' endpPol, and non-numeric text throws into the empty Catch with the same result.
                Select Case endpPol
                    Case 1 : endpPol = endp + "CrmPol.asmx"
                    Case 2 : endpPol = endp + "CrmPol2.asmx"
                    Case 3 : endpPol = endp + "CrmPol3.asmx"
                End Select

            Catch ex As Exception

            End Try

            ' The object being assembled. It is handed to retObj only at the very end, so a caller
            ' never receives a half-built instance.
            Dim pl As New PolizaVO

            ' Code keeps the requested quotation ID as passed, while NoCotizacion below takes the
            ' Cotizacion column of the Poliza row.
            pl.Code = CotizacionID
            pl.App = dtC.Rows(0).Item("Codigo").ToString
            pl.Config = New ConfigClass
            pl.Config.EndPointCat = url
            pl.Config.EndPointCrmPol = endpPol
            ' The work-order and renewal service addresses share the base taken from EndPointCrm.
            ' If parsing failed before endp was set, they become just the bare file names.
            pl.Config.EndPointCrmOt = endp + "CrmOT.asmx"
            pl.Config.EndPointCrmRen = endp + "Renovacion.asmx"

            ' Each insurer section below is a fresh object filled column by column from the same
            ' Config row. String settings are copied through ToString, so a DBNull becomes an
            ' empty string.
            pl.Config.Qualitas = New QualitasClass
            pl.Config.Qualitas.EndPointCot = dtC.Rows(0).Item("EndPointCotQualitas").ToString
            pl.Config.Qualitas.EndPointCob = dtC.Rows(0).Item("EndPointCobQualitas").ToString
            pl.Config.Qualitas.EndPointImp = dtC.Rows(0).Item("EndPointImpQualitas").ToString
            pl.Config.Qualitas.NoAgente = dtC.Rows(0).Item("NoAgenteQualitas").ToString
            pl.Config.Qualitas.NoNegocio = dtC.Rows(0).Item("NoNegocioQualitas").ToString
            pl.Config.Qualitas.NoTarifa = dtC.Rows(0).Item("NoTarifaQualitas").ToString
            pl.Config.Qualitas.Descuento = dtC.Rows(0).Item("DescuentoQualitas").ToString
            pl.Config.Qualitas.Derecho = dtC.Rows(0).Item("DerechoQualitas").ToString
            pl.Config.Qualitas.Zonificacion = dtC.Rows(0).Item("ZonificacionQualitas").ToString
            pl.Config.Qualitas.Endoso = dtC.Rows(0).Item("EndosoQualitas").ToString
            pl.Config.Qualitas.User = dtC.Rows(0).Item("UserQualitas").ToString
            pl.Config.Qualitas.Pass = dtC.Rows(0).Item("PassQualitas").ToString
            ' CInt and CDec conversions in these sections throw on empty or non-numeric text. A
            ' NULL in any such Config column therefore makes the whole Selecciona call fail, not
            ' just that one setting.
            pl.Config.Qualitas.Ambiente = CInt(dtC.Rows(0).Item("Ambiente").ToString)
            pl.Config.Qualitas.Opl = CInt(dtC.Rows(0).Item("OplQualitas").ToString)
            pl.Config.Qualitas.EndPointOpl = dtC.Rows(0).Item("EndPointOplQualitas").ToString

            ' Second QualitasClass instance, fed by the columns with the RC suffix. It carries
            ' only the five business and tariff fields; its endpoints and credentials stay at
            ' their defaults.
            pl.Config.QualitasRC = New QualitasClass
            pl.Config.QualitasRC.NoNegocio = dtC.Rows(0).Item("NoNegocioQualitasRC").ToString
            pl.Config.QualitasRC.NoTarifa = dtC.Rows(0).Item("NoTarifaQualitasRC").ToString
            pl.Config.QualitasRC.Descuento = dtC.Rows(0).Item("DescuentoQualitasRC").ToString
            pl.Config.QualitasRC.Derecho = dtC.Rows(0).Item("DerechoQualitasRC").ToString
            pl.Config.QualitasRC.Zonificacion = dtC.Rows(0).Item("ZonificacionQualitasRC").ToString

            pl.Config.Gnp = New GnpClass
            pl.Config.Gnp.EndPointCot = dtC.Rows(0).Item("EndPointGnp").ToString
            pl.Config.Gnp.EndPointImp = dtC.Rows(0).Item("EndPointGnpImp").ToString
            pl.Config.Gnp.User = dtC.Rows(0).Item("UserGnp").ToString
            pl.Config.Gnp.Pass = dtC.Rows(0).Item("PassGnp").ToString
            pl.Config.Gnp.UserImp = dtC.Rows(0).Item("UserImpGnp").ToString
            pl.Config.Gnp.PassImp = dtC.Rows(0).Item("PassImpGnp").ToString
            pl.Config.Gnp.UserOtro = dtC.Rows(0).Item("UserImpAgtGnp").ToString
            pl.Config.Gnp.PassOtro = dtC.Rows(0).Item("PassImpAgtGnp").ToString
            pl.Config.Gnp.Intermediario = dtC.Rows(0).Item("IntermediarioGnp").ToString
            pl.Config.Gnp.NoCaratula = dtC.Rows(0).Item("NoCaratulaGnp").ToString
            pl.Config.Gnp.CodPromocion = dtC.Rows(0).Item("CodPromocionGnp").ToString
            pl.Config.Gnp.Oficina = dtC.Rows(0).Item("NoTiendaGnp").ToString
            pl.Config.Gnp.Contrtatar = dtC.Rows(0).Item("ContrtatarGnp").ToString
            pl.Config.Gnp.Descuento = dtC.Rows(0).Item("DescuentoGnp").ToString
            pl.Config.Gnp.Comision = dtC.Rows(0).Item("ComisionGnp").ToString
            pl.Config.Gnp.Key = dtC.Rows(0).Item("KeyGnp").ToString
            pl.Config.Gnp.Url = dtC.Rows(0).Item("UrlGnp").ToString
            pl.Config.Gnp.EndPointRec = dtC.Rows(0).Item("EndPointGnpRec").ToString

            pl.Config.Aba = New AbaClass
            pl.Config.Aba.EndPointCat = dtC.Rows(0).Item("EndPointCatAba").ToString
            pl.Config.Aba.EndPointCon = dtC.Rows(0).Item("EndPointConAba").ToString
            pl.Config.Aba.EndPointCot = dtC.Rows(0).Item("EndPointCotAba").ToString
            pl.Config.Aba.EndPointEms = dtC.Rows(0).Item("EndPointEmsAba").ToString
            pl.Config.Aba.EndPointImp = dtC.Rows(0).Item("EndPointImpAba").ToString
            pl.Config.Aba.EndPointReg = dtC.Rows(0).Item("EndPointRegAba").ToString
            pl.Config.Aba.User = dtC.Rows(0).Item("UserAba").ToString
            pl.Config.Aba.Pass = dtC.Rows(0).Item("PassAba").ToString
            pl.Config.Aba.NoNegocio = dtC.Rows(0).Item("NoNegocioAba").ToString
            pl.Config.Aba.NoAgente = dtC.Rows(0).Item("NoAgenteAba").ToString
            pl.Config.Aba.Conducto = dtC.Rows(0).Item("ConductoAba").ToString
            pl.Config.Aba.Agrupacion = CInt(dtC.Rows(0).Item("AgrupacionAba").ToString)
            pl.Config.Aba.NoTarifa = CInt(dtC.Rows(0).Item("NoTarifaAba").ToString)
            pl.Config.Aba.Descuento = dtC.Rows(0).Item("DescuentoAba").ToString
            pl.Config.Aba.Url = dtC.Rows(0).Item("UrlAba").ToString
            pl.Config.Aba.Consumidor = dtC.Rows(0).Item("ConsumidorAba").ToString
            pl.Config.Aba.UserCob = dtC.Rows(0).Item("UserCobAba").ToString
            pl.Config.Aba.DescuentoExt = dtC.Rows(0).Item("DescuentoExtAba").ToString

            pl.Config.Zurich = New ZurichClass
            pl.Config.Zurich.EndPointCot = dtC.Rows(0).Item("EndPointCotZurich").ToString
            pl.Config.Zurich.EndPointEms = dtC.Rows(0).Item("EndPointEmsZurich").ToString
            pl.Config.Zurich.EndPointImp = dtC.Rows(0).Item("EndPointImpZurich").ToString
            pl.Config.Zurich.EndPointRec = dtC.Rows(0).Item("EndPointRecZurich").ToString
            pl.Config.Zurich.User = dtC.Rows(0).Item("UserZurich").ToString
            pl.Config.Zurich.Pass = dtC.Rows(0).Item("PassZurich").ToString
            pl.Config.Zurich.NoAgente = dtC.Rows(0).Item("AgenteZurich").ToString
            pl.Config.Zurich.Oficina = dtC.Rows(0).Item("OficinaZurich").ToString
            pl.Config.Zurich.Relacion = dtC.Rows(0).Item("RelacionZurich").ToString
            pl.Config.Zurich.NoReq = CInt(dtC.Rows(0).Item("NoReqZurich").ToString)
            pl.Config.Zurich.Descuento = dtC.Rows(0).Item("DescuentoZurich").ToString
            pl.Config.Zurich.Recargo = dtC.Rows(0).Item("RecargoZurich").ToString

            pl.Config.Axa = New AxaClass
            pl.Config.Axa.EndPoint = dtC.Rows(0).Item("EndPointAxa").ToString
            pl.Config.Axa.User = dtC.Rows(0).Item("UserAxa").ToString
            pl.Config.Axa.Pass = dtC.Rows(0).Item("PassAxa").ToString
            pl.Config.Axa.NoAgente = dtC.Rows(0).Item("AgenteAxa").ToString
            pl.Config.Axa.UserImp = dtC.Rows(0).Item("UserImpAxa").ToString
            pl.Config.Axa.PassImp = dtC.Rows(0).Item("PassImpAxa").ToString
            pl.Config.Axa.Producto = dtC.Rows(0).Item("ProductoAxa").ToString
            pl.Config.Axa.Serie = dtC.Rows(0).Item("SerieAxa").ToString
            pl.Config.Axa.TipoPoliza = dtC.Rows(0).Item("TipoPolAxa").ToString
            ' Only the first four characters are converted, so a stored value such as 0.1234
            ' becomes 0.12. A longer value whose first four characters are not a valid number, for
            ' example with the decimal point past that point, is truncated before CDec sees it.
            pl.Config.Axa.Descuento = CDec(Left(dtC.Rows(0).Item("DescuentoAxa").ToString, 4))
            pl.Config.Axa.DescuentoPk = CDec(Left(dtC.Rows(0).Item("DescuentoPkAxa").ToString, 4))
            pl.Config.Axa.Tarifa = dtC.Rows(0).Item("TarifaAxa").ToString
            pl.Config.Axa.TarifaPk = dtC.Rows(0).Item("TarifaPkAxa").ToString

            pl.Config.Atlas = New AtlasClass
            pl.Config.Atlas.EndPointCot = dtC.Rows(0).Item("EndPointCotAtlas").ToString
            pl.Config.Atlas.EndPointImp = dtC.Rows(0).Item("EndPointImpAtlas").ToString
            pl.Config.Atlas.UserPik = dtC.Rows(0).Item("UserPikAtlas").ToString
            pl.Config.Atlas.PassPik = dtC.Rows(0).Item("PassPikAtlas").ToString
            pl.Config.Atlas.User = dtC.Rows(0).Item("UserAtlas").ToString
            pl.Config.Atlas.Pass = dtC.Rows(0).Item("PassAtlas").ToString
            pl.Config.Atlas.NoAgente = dtC.Rows(0).Item("AgenteAtlas").ToString
            pl.Config.Atlas.Oficina = dtC.Rows(0).Item("SucursalAtlas").ToString
            pl.Config.Atlas.NoNegocio = dtC.Rows(0).Item("NegocioAtlas").ToString
            pl.Config.Atlas.Descuento = dtC.Rows(0).Item("DescuentoAtlas").ToString
            pl.Config.Atlas.Url = dtC.Rows(0).Item("UrlAtlasImp").ToString
            pl.Config.Atlas.ClaveUdi = dtC.Rows(0).Item("ClaveUdiAtlas").ToString
            pl.Config.Atlas.PorcUdiAut = CInt(dtC.Rows(0).Item("PorcUdiAutAtlas").ToString)
            pl.Config.Atlas.PorcUdiPik = CInt(dtC.Rows(0).Item("PorcUdiPikAtlas").ToString)
            pl.Config.Atlas.DescuentoPik = CDec(dtC.Rows(0).Item("DescuentoPikAtlas").ToString)

            pl.Config.GralSeguros = New GralSegurosClass
            pl.Config.GralSeguros.EndPointCot = dtC.Rows(0).Item("EndPointCotGs").ToString
            pl.Config.GralSeguros.EndPointTok = dtC.Rows(0).Item("EndPointTokGs").ToString
            pl.Config.GralSeguros.User = dtC.Rows(0).Item("UserGs").ToString
            pl.Config.GralSeguros.Pass = dtC.Rows(0).Item("PassGs").ToString

            pl.Config.Hdi = New HdiClass
            ' This is the only endpoint in the Config row that gets ?wsdl appended before it is
            ' stored.
            pl.Config.Hdi.EndPoint = dtC.Rows(0).Item("EndPointHdi").ToString & "?wsdl"
            pl.Config.Hdi.User = dtC.Rows(0).Item("UserHdi").ToString
            pl.Config.Hdi.Pass = dtC.Rows(0).Item("PassHdi").ToString
            pl.Config.Hdi.Agencia = dtC.Rows(0).Item("AgenciaHdi").ToString
            pl.Config.Hdi.SumAsegurada = CInt(dtC.Rows(0).Item("SumaAsegudaraHdi").ToString)
            pl.Config.Hdi.Descuento = CInt(dtC.Rows(0).Item("DescuentoHdi").ToString)
            pl.Config.Hdi.AgenciaImp = dtC.Rows(0).Item("AgenciaImpHdi").ToString

            pl.Config.Ana = New AnaClass
            pl.Config.Ana.EndPoint = dtC.Rows(0).Item("EndPointAna").ToString
            pl.Config.Ana.User = dtC.Rows(0).Item("UserAna").ToString
            pl.Config.Ana.Pass = dtC.Rows(0).Item("PassAna").ToString
            pl.Config.Ana.Nombre = dtC.Rows(0).Item("NombreAna").ToString
            pl.Config.Ana.Ambiente = (dtC.Rows(0).Item("AmbienteAna").ToString)
            pl.Config.Ana.Agente = (dtC.Rows(0).Item("AgenteAna").ToString)
            pl.Config.Ana.Tarifa = CInt(dtC.Rows(0).Item("TarifaAna").ToString)
            pl.Config.Ana.Descuento = CInt(dtC.Rows(0).Item("DescuentoAna").ToString)
            pl.Config.Ana.IdCobroTc = CInt(dtC.Rows(0).Item("IdCobroTcAna").ToString)
            pl.Config.Ana.IdCobroRef = CInt(dtC.Rows(0).Item("IdCobroRefAna").ToString)

            pl.Config.Mapfre = New MapfreClass
            pl.Config.Mapfre.EndPoint = dtC.Rows(0).Item("EndPointMapfre").ToString
            pl.Config.Mapfre.EndPointCob = dtC.Rows(0).Item("EndPointCobMapfre").ToString
            pl.Config.Mapfre.User = dtC.Rows(0).Item("UserMapfre").ToString
            pl.Config.Mapfre.Pass = dtC.Rows(0).Item("PassMapfre").ToString
            pl.Config.Mapfre.Token = dtC.Rows(0).Item("TokenMapfre").ToString
            pl.Config.Mapfre.Negocio = dtC.Rows(0).Item("NegocioMapfre").ToString
            pl.Config.Mapfre.Grupo = dtC.Rows(0).Item("GrupoMapfre").ToString
            pl.Config.Mapfre.Contrato = dtC.Rows(0).Item("ContratoMapfre").ToString
            pl.Config.Mapfre.Agente = dtC.Rows(0).Item("AgenteMapfre").ToString
            pl.Config.Mapfre.Sector = CInt(dtC.Rows(0).Item("SectorMapfre").ToString)
            pl.Config.Mapfre.Zona = CInt(dtC.Rows(0).Item("ZonaMapfre").ToString)
            pl.Config.Mapfre.Descuento = CInt(dtC.Rows(0).Item("DescuentoMapfre").ToString)
            pl.Config.Mapfre.Comision = CInt(dtC.Rows(0).Item("ComisionMapfre").ToString)
            pl.Config.Mapfre.Url = dtC.Rows(0).Item("UrlMapfre").ToString
            pl.Config.Mapfre.UrlTar = dtC.Rows(0).Item("Url2Mapfre").ToString
            pl.Config.Mapfre.UrlRef = dtC.Rows(0).Item("Url3Mapfre").ToString
            pl.Config.Mapfre.ContratoNuevo = dtC.Rows(0).Item("ContratoNuevoMapfre").ToString
            pl.Config.Mapfre.Riesgo = CInt(dtC.Rows(0).Item("RiesgoMapfre").ToString)
            pl.Config.Mapfre.Agente2 = dtC.Rows(0).Item("Agente2Mapfre").ToString

            pl.Config.Afirme = New AfirmeClass
            pl.Config.Afirme.EndPointTok = dtC.Rows(0).Item("EndPointTokAfirme").ToString
            pl.Config.Afirme.EndPointCot = dtC.Rows(0).Item("EndPointCotAfirme").ToString
            pl.Config.Afirme.User = dtC.Rows(0).Item("UserAfirme").ToString
            pl.Config.Afirme.Pass = dtC.Rows(0).Item("PassAfirme").ToString
            pl.Config.Afirme.Descuento = CDec(dtC.Rows(0).Item("DescuentoAfirme").ToString)
            pl.Config.Afirme.Negocio = CInt(dtC.Rows(0).Item("NegocioAfirme").ToString)
            pl.Config.Afirme.Producto = CInt(dtC.Rows(0).Item("ProductoAfirme").ToString)
            pl.Config.Afirme.TipoPoliza = CInt(dtC.Rows(0).Item("TipoPolizaAfirme").ToString)
            pl.Config.Afirme.LineaNegocio = CInt(dtC.Rows(0).Item("LineaNegocioAfirme").ToString)
            pl.Config.Afirme.Agente = CInt(dtC.Rows(0).Item("AgenteAfirme").ToString)

            pl.Config.Latino = New LatinoClass
            pl.Config.Latino.User = dtC.Rows(0).Item("UserLatino").ToString
            pl.Config.Latino.Pass = dtC.Rows(0).Item("PassLatino").ToString
            pl.Config.Latino.Token = dtC.Rows(0).Item("TokenLatino").ToString
            pl.Config.Latino.Descuento = CInt(dtC.Rows(0).Item("DescuentoLatino").ToString)
            pl.Config.Latino.Agente = dtC.Rows(0).Item("AgenteLatino").ToString
            pl.Config.Latino.EndPointCot = dtC.Rows(0).Item("EndPointLatino").ToString
            pl.Config.Latino.App = dtC.Rows(0).Item("AppLatino").ToString
            pl.Config.Latino.Tarifa = CInt(dtC.Rows(0).Item("TarifaLatino").ToString)
            pl.Config.Latino.EndPointTax = dtC.Rows(0).Item("EndPointSpLatino").ToString
            pl.Config.Latino.AppTax = dtC.Rows(0).Item("AppSpLatino").ToString
            pl.Config.Latino.TarifaTax = CInt(dtC.Rows(0).Item("TarifaSpLatino").ToString)

            ' Created empty so that the Office and Agent assignments in the user-specific branch
            ' below have an object to write to. For every other App value its fields stay at their
            ' defaults.
            pl.Config.Banorte = New BanorteClass

            ' Parameterized query for the stored policy row. Only the first matching row is read
            ' below, and no row at all makes Rows(0) throw, which ends in a False return.
            Dim adapt As New SqlDataAdapter("SELECT * FROM Poliza WHERE " & _
                                    "(NoCotizacion = @NoCotizacion) ", EL.General.strAdmonConnection)
            adapt.SelectCommand.Parameters.AddWithValue("@NoCotizacion", CotizacionID)

            Dim dts As New DataSet()
            dts.Clear()
            ' Fill opens and closes the connection itself because the adapter was built from a
            ' connection string, so no explicit Open or Close is needed here.
            adapt.Fill(dts, "Poliza")

            ' App column of the policy row. It is stored as pl.User and also decides whether the
            ' agent overrides below apply.
            Dim USER As String = dts.Tables("Poliza").Rows(0).Item("App").ToString

            ' For one specific App value, several agent and office settings from Config are
            ' replaced by fixed values, and the Banorte section gets its only data.
            If USER = "RL53" Then
                ' All returned columns except Nombre are literal constants. The Usuario table only
                ' decides whether a row exists: if no user matches, Rows(0) throws and the whole
                ' call fails. CInt on Agente11 requires that literal to stay numeric.
                Dim dtA As DataTable = EL.generico.Instancia.Selecciona("SELECT Nombre, '1534' AS Agente8, '80123' AS Agente11, '7456' AS Agente15, '7054' AS Agente16, '1DB' AS Oficina16 FROM Usuario WHERE [User] = '" & _
                                    Replace(USER, "'", "''") & "' ", "AdmonConnectionString", False)
                pl.Config.Qualitas.NoAgente = dtA.Rows(0).Item("Agente8").ToString
                pl.Config.Afirme.Agente = CInt(dtA.Rows(0).Item("Agente11").ToString)
                pl.Config.Latino.Agente = dtA.Rows(0).Item("Agente15").ToString
                pl.Config.Banorte.Oficina = dtA.Rows(0).Item("Oficina16").ToString
                pl.Config.Banorte.Agente = dtA.Rows(0).Item("Agente16").ToString
            End If

            Dim Pais As String = ""
            Dim Nacionalidad As String = dts.Tables("Poliza").Rows(0).Item("Nacionalidad").ToString
            ' Only the two upper-case stored values are recognized. Each sets a country name and
            ' rewrites the nationality in title case. Any other value leaves Pais empty and keeps
            ' Nacionalidad exactly as stored. The same mapping is repeated for the billing (Fac)
            ' columns.
            Select Case Nacionalidad
                Case "MEXICANA" : Pais = "MEXICO" : Nacionalidad = "Mexicana"
                Case "EXTRANJERO" : Pais = "EXTRANJERO" : Nacionalidad = "Extranjera"
            End Select
            Dim PaisFac As String = ""
            Dim NacionalidadFac As String = dts.Tables("Poliza").Rows(0).Item("NacionalidadFac").ToString
            Select Case NacionalidadFac
                Case "MEXICANA" : PaisFac = "MEXICO" : NacionalidadFac = "Mexicana"
                Case "EXTRANJERO" : PaisFac = "EXTRANJERO" : NacionalidadFac = "Extranjera"
            End Select

            ' Every column is read through ToString, so a NULL text column becomes an empty
            ' string. A NULL in any column converted with CDate, CInt or CDec raises an exception
            ' instead, which fails the entire call.
            Dim strSexo As String = dts.Tables("Poliza").Rows(0).Item("Sexo").ToString
            Dim strCotizacionID As String = dts.Tables("Poliza").Rows(0).Item("Cotizacion").ToString
            Dim strNoPoliza As String = dts.Tables("Poliza").Rows(0).Item("NoPoliza").ToString
            Dim strNoPrePoliza As String = dts.Tables("Poliza").Rows(0).Item("NoPrePoliza").ToString
            Dim strNombre As String = dts.Tables("Poliza").Rows(0).Item("Nombre").ToString
            Dim strApellidoPaterno As String = dts.Tables("Poliza").Rows(0).Item("ApellidoP").ToString
            Dim strApellidoMaterno As String = dts.Tables("Poliza").Rows(0).Item("ApellidoM").ToString
            Dim strDireccion As String = dts.Tables("Poliza").Rows(0).Item("Direccion").ToString
            Dim strColonia As String = dts.Tables("Poliza").Rows(0).Item("Colonia").ToString
            Dim strCP As String = dts.Tables("Poliza").Rows(0).Item("CP").ToString
            ' CDate parses the text form of the stored date using the current culture, so the date
            ' columns must round-trip through ToString and back under that culture.
            Dim datFechaEmision As Date = CDate(dts.Tables("Poliza").Rows(0).Item("Fecha_Expedicion").ToString)
            Dim datFechaInicial As Date = CDate(dts.Tables("Poliza").Rows(0).Item("Fecha_Inicial").ToString)
            Dim datFechafinal As Date = CDate(dts.Tables("Poliza").Rows(0).Item("Fecha_Final").ToString)
            Dim strModelo As String = dts.Tables("Poliza").Rows(0).Item("Modelo").ToString
            Dim lngVersionID As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("VersionID").ToString)
            Dim MarcaID As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("MarcaID").ToString)
            Dim ModeloID As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("ModeloID").ToString)
            Dim TipoRFC As String = dts.Tables("Poliza").Rows(0).Item("TipoRFC").ToString
            Dim TipoRFCFac As String = dts.Tables("Poliza").Rows(0).Item("TipoRFCFac").ToString
            Dim NoExt As String = dts.Tables("Poliza").Rows(0).Item("NoExt").ToString
            Dim NoInt As String = dts.Tables("Poliza").Rows(0).Item("NoInt").ToString
            Dim RazonSoc As String = dts.Tables("Poliza").Rows(0).Item("RazonSoc").ToString
            Dim RazonSocFac As String = dts.Tables("Poliza").Rows(0).Item("RazonSocFac").ToString
            Dim datFechaNacimiento As Date = CDate(dts.Tables("Poliza").Rows(0).Item("Nacimiento").ToString)
            Dim strCorreo As String = dts.Tables("Poliza").Rows(0).Item("Correo").ToString
            Dim strRFC As String = dts.Tables("Poliza").Rows(0).Item("RFC").ToString
            Dim strCurp As String = dts.Tables("Poliza").Rows(0).Item("Curp").ToString
            Dim Telefono As String = dts.Tables("Poliza").Rows(0).Item("Telefono").ToString
            Dim NoSerie As String = dts.Tables("Poliza").Rows(0).Item("NoSerie").ToString
            Dim NoMotor As String = dts.Tables("Poliza").Rows(0).Item("NoMotor").ToString
            Dim Placas As String = dts.Tables("Poliza").Rows(0).Item("Placas").ToString
            Dim CPFac As String = dts.Tables("Poliza").Rows(0).Item("CPFac").ToString
            Dim TelefonoFac As String = dts.Tables("Poliza").Rows(0).Item("TelefonoFac").ToString
            Dim DireccionFac As String = dts.Tables("Poliza").Rows(0).Item("DireccionFac").ToString
            Dim ColoniaFac As String = dts.Tables("Poliza").Rows(0).Item("ColoniaFac").ToString
            Dim NoIntFac As String = dts.Tables("Poliza").Rows(0).Item("NoIntFac").ToString
            Dim NoExtFac As String = dts.Tables("Poliza").Rows(0).Item("NoExtFac").ToString
            Dim NombreFac As String = dts.Tables("Poliza").Rows(0).Item("NombreFac").ToString
            Dim ApellidoPFac As String = dts.Tables("Poliza").Rows(0).Item("ApellidoPFac").ToString
            Dim ApellidoMFac As String = dts.Tables("Poliza").Rows(0).Item("ApellidoMFac").ToString
            Dim NacimientoFac As Date = CDate(dts.Tables("Poliza").Rows(0).Item("NacimientoFac").ToString)
            Dim CorreoFac As String = dts.Tables("Poliza").Rows(0).Item("CorreoFac").ToString
            Dim CurpFac As String = dts.Tables("Poliza").Rows(0).Item("CurpFac").ToString
            Dim RFCFac As String = dts.Tables("Poliza").Rows(0).Item("RFCFac").ToString
            Dim decPrimerPago As Decimal = CDec(dts.Tables("Poliza").Rows(0).Item("PrimerPago").ToString)
            Dim TipoPlan As String = dts.Tables("Poliza").Rows(0).Item("TipoPlan").ToString
            Dim TipoPago As String = dts.Tables("Poliza").Rows(0).Item("TipoPago").ToString
            ' Ampersands are removed from the vehicle description before it is copied into
            ' pl.Vehiculo.Descripcion.
            Dim Descripcion As String = dts.Tables("Poliza").Rows(0).Item("Descripcion").ToString.Replace("&", "")
            Dim Edad As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("Edad").ToString)
            Dim TipoID As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("TipoID").ToString)
            Dim Celular As String = dts.Tables("Poliza").Rows(0).Item("Celular").ToString
            Dim CelularFac As String = dts.Tables("Poliza").Rows(0).Item("CelularFac").ToString
            Dim FormaPago As String = dts.Tables("Poliza").Rows(0).Item("FormaPago").ToString
            Dim SumaAsegurada As String = dts.Tables("Poliza").Rows(0).Item("SumaAsegurada").ToString
            Dim Aseguradora As String = dts.Tables("Poliza").Rows(0).Item("Aseguradora").ToString
            Dim AseguradoraID As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("AseguradoraID").ToString)
            Dim Status As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("Status").ToString)
            Dim Valor As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("Valor").ToString)
            Dim Pasajeros As Integer = CInt(dts.Tables("Poliza").Rows(0).Item("Pasajeros").ToString)
            Dim Contacto As String = dts.Tables("Poliza").Rows(0).Item("Contacto").ToString
            Dim ApodLegal As String = dts.Tables("Poliza").Rows(0).Item("ApodLegal").ToString
            Dim Identificacion As String = dts.Tables("Poliza").Rows(0).Item("Identificacion").ToString
            Dim NoIdentificacion As String = dts.Tables("Poliza").Rows(0).Item("NoIdentificacion").ToString
            Dim FolioMercantil As String = dts.Tables("Poliza").Rows(0).Item("FolioMercantil").ToString
            Dim Profesion As String = dts.Tables("Poliza").Rows(0).Item("Profesion").ToString
            Dim Entidad As String = dts.Tables("Poliza").Rows(0).Item("Entidad").ToString
            Dim Giro As String = dts.Tables("Poliza").Rows(0).Item("Giro").ToString
            Dim Ocupacion As String = dts.Tables("Poliza").Rows(0).Item("Ocupacion").ToString
            Dim OcupacionFac As String = dts.Tables("Poliza").Rows(0).Item("OcupacionFac").ToString
            Dim FechaConstitucion As Date = CDate(dts.Tables("Poliza").Rows(0).Item("Constitucion").ToString)
            Dim Gobierno As String = dts.Tables("Poliza").Rows(0).Item("Gobierno").ToString
            Dim Cargo As String = dts.Tables("Poliza").Rows(0).Item("Cargo").ToString
            Dim Lada As String = dts.Tables("Poliza").Rows(0).Item("Lada").ToString
            Dim LadaFac As String = dts.Tables("Poliza").Rows(0).Item("LadaFac").ToString
            Dim Estado As String = dts.Tables("Poliza").Rows(0).Item("Estado").ToString
            Dim EstadoFac As String = dts.Tables("Poliza").Rows(0).Item("EstadoFac").ToString
            Dim Delegacion As String = dts.Tables("Poliza").Rows(0).Item("Delegacion").ToString
            Dim DelegacionFac As String = dts.Tables("Poliza").Rows(0).Item("DelegacionFac").ToString

            ' One search object per key prefix: eighteen in all, covering the insurer keys, USO
            ' for use, SER for service, and TV and CV.
            Dim SearchAmi As New CaSearch("AMI")
            Dim SearchAba As New CaSearch("ABA")
            Dim SearchGse As New CaSearch("GSE")
            Dim SearchAtl As New CaSearch("ATL")
            Dim SearchAxa As New CaSearch("AXA")
            Dim SearchGnp As New CaSearch("GNP")
            Dim SearchHdi As New CaSearch("HDI")
            Dim SearchMap As New CaSearch("MAP")
            Dim SearchQua As New CaSearch("QUA")
            Dim SearchZur As New CaSearch("ZUR")
            Dim SearchAna As New CaSearch("ANA")
            Dim SearchUso As New CaSearch("USO")
            Dim SearchSer As New CaSearch("SER")
            Dim SearchTv As New CaSearch("TV")
            Dim SearchCv As New CaSearch("CV")
            Dim SearchAfi As New CaSearch("AFI")
            Dim SearchLat As New CaSearch("LAT")
            Dim SearchBan As New CaSearch("BAN")

            Dim CveAmis As List(Of CveAmisVO)
            ' The flag EL.General.CveAmi chooses the source of the vehicle keys for this version:
            ' the remote catalog service at url when it equals x, otherwise the admin database.
            ' Both return a list searched by prefix below.
            If EL.General.CveAmi = "x" Then
                CveAmis = Funciones.ObteniendoCveAmis(lngVersionID, url)
            Else
                CveAmis = DAL.AutosDAL.GellCveAmis(lngVersionID, EL.General.strAdmonConnection)
            End If

            ' FindIndex returns -1 when no ID carries the prefix, and Item(-1) throws. Every
            ' prefix searched here must therefore be present in the list, or the whole call fails.
            ' When several IDs share a prefix, the first one in list order is used.
            Dim Uso As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchUso.StartsWith)).Cve
            Dim Servicio As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchSer.StartsWith)).Cve

            Dim MarcaAmi As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchAmi.StartsWith)).Cve
            Dim MarcaQua As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchQua.StartsWith)).Cve
            Dim MarcaAba As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchAba.StartsWith)).Cve
            Dim MarcaGnp As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchGnp.StartsWith)).Cve
            Dim MarcaZur As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchZur.StartsWith)).Cve
            Dim MarcaAxa As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchAxa.StartsWith)).Cve
            Dim MarcaAtl As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchAtl.StartsWith)).Cve
            Dim MarcaHdi As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchHdi.StartsWith)).Cve
            Dim MarcaMap As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchMap.StartsWith)).Cve
            Dim MarcaGse As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchGse.StartsWith)).Cve
            Dim MarcaANA As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchAna.StartsWith)).Cve
            Dim MarcaAFI As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchAfi.StartsWith)).Cve
            Dim MarcaLAT As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchLat.StartsWith)).Cve
            Dim MarcaBAN As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchBan.StartsWith)).Cve

            ' The TV- and CV-prefixed keys are not stored directly. TV feeds Vehiculo.Axa.Ramo and
            ' CV is used as the fallback Tipo when the version table has no match.
            Dim MarcaQua1 As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchTv.StartsWith)).Cve
            Dim MarcaQua2 As String = CveAmis.Item(CveAmis.FindIndex(AddressOf SearchCv.StartsWith)).Cve

            ' The public-value sum insured ("Publico") selects Clave15c instead of Clave15, and
            ' both are aliased to M15 so the read below stays the same. MarcaID is an Integer, so
            ' it is concatenated as digits. A missing brand row makes Rows(0) throw.
            Dim dtMrc As DataTable = EL.generico.Instancia.Selecciona("SELECT Clave8, Clave5, Clave1, Clave1s, Clave6, Clave11, Nombre, " & If(SumaAsegurada = "Publico", "Clave15c", "Clave15") & " AS M15 FROM Marca WHERE " & _
                                "MarcaID = '" & MarcaID & "' ", "AdmonConnectionString", False)
            Dim marca8 As String = dtMrc.Rows(0).Item("Clave8").ToString
            Dim marca5 As String = dtMrc.Rows(0).Item("Clave5").ToString
            Dim marca1 As String = dtMrc.Rows(0).Item("Clave1").ToString
            Dim marca1s As String = dtMrc.Rows(0).Item("Clave1s").ToString
            Dim marca6 As String = dtMrc.Rows(0).Item("Clave6").ToString
            ' An empty Clave6 is replaced with a fixed default so that Vehiculo.Hdi.Marca is never
            ' blank.
            If marca6 = "" Then marca6 = "3599"
            Dim marca11 As String = dtMrc.Rows(0).Item("Clave11").ToString
            Dim marca15 As String = dtMrc.Rows(0).Item("M15").ToString

            ' Same Publico-dependent column choice as for the brand, applied to the model catalog.
            ' modelo15 becomes Vehiculo.Latino.SubMarca.
            Dim dtMod As DataTable = EL.generico.Instancia.Selecciona("SELECT Nombre, " & If(SumaAsegurada = "Publico", "Clave15c", "Clave15") & " AS M15 FROM Modelo WHERE " & _
                                                                      "ModeloID = '" & ModeloID & "' ", "AdmonConnectionString", False)
            Dim modelo15 As String = dtMod.Rows(0).Item("M15").ToString

            Dim TipoAXA As String = ""
            Dim ClaveMarcaAXA As String = ""
            Dim ModeloAXA As Integer = 0
            Dim CodigoAXA As Integer = 0

            ' Looks for the version whose key equals the AXA-prefixed clave and whose year range
            ' contains the model year. Example: model 2015 matches a row where AñoIni is 2012 or
            ' earlier and AñoFin is 2015 or later. A model text that is not numeric makes CInt
            ' throw and fails the call.
            Dim dtVer As DataTable = EL.generico.Instancia.Selecciona("SELECT ClaveTipo, ClaveMarca, ClaveModelo, ClaveLinea FROM VersionAXA WHERE " & _
                          "Clave = '" & Replace(MarcaAxa, "'", "''") & "' And AñoIni <= " & CInt(strModelo) & " And AñoFin >= " & CInt(strModelo), "AdmonConnectionString", False)
            ' When the version table has a match, its four columns fill the type, brand, model and
            ' line. ClaveModelo and ClaveLinea must be numeric for CInt.
            If dtVer.Rows.Count <> 0 Then
                TipoAXA = dtVer.Rows(0).Item("ClaveTipo").ToString
                ClaveMarcaAXA = dtVer.Rows(0).Item("ClaveMarca").ToString
                ModeloAXA = CInt(dtVer.Rows(0).Item("ClaveModelo").ToString)
                CodigoAXA = CInt(dtVer.Rows(0).Item("ClaveLinea").ToString)
            Else
                ' With no matching version, EL.General.Cliente decides the fallback. When it
                ' equals x, the type comes from the CV-prefixed key. Otherwise both the type and
                ' the TV-derived Ramo are blanked. The brand, model and line values then keep
                ' their defaults of empty and 0.
                If EL.General.Cliente = "x" Then
                    MarcaAxa = MarcaAxa
                    TipoAXA = MarcaQua2
                Else
                    TipoAXA = ""
                    MarcaQua1 = ""
                End If
            End If

            ' Postal-code lookup for the insured, matching both the code and the settlement
            ' (colonia) name. The municipality name is cut to 30 characters in SQL before it
            ' reaches the object.
            Dim dtEdo As DataTable = EL.generico.Instancia.Selecciona("SELECT c_estado, c_cve_ciudad, c_mnpio, id_asenta_cpcons, LEFT(D_mnpio, 30) AS D_mnpio, id_asenta_cpmun, d_ciudad, d_estado, Automovil, PickUp, c_clave, c_ciudad " & _
                                                       "FROM CodPostal " & _
                                                       "WHERE (d_codigo = '" & Replace(strCP, "'", "''") & "' AND d_asenta = '" & Replace(strColonia, "'", "''") & "') ", "AdmonConnectionString", False)

            ' If the colonia text does not match any settlement, the search is retried on the
            ' postal code alone and the first row the server returns is used. If that still finds
            ' nothing, Rows(0) throws.
            If dtEdo.Rows.Count = 0 Then
                dtEdo = EL.generico.Instancia.Selecciona("SELECT c_estado, c_cve_ciudad, c_mnpio, id_asenta_cpcons, LEFT(D_mnpio, 30) AS D_mnpio, id_asenta_cpmun, d_ciudad, d_estado, Automovil, PickUp, c_clave, c_ciudad " & _
                                                       "FROM CodPostal " & _
                                                       "WHERE (d_codigo = '" & Replace(strCP, "'", "''") & "') ", "AdmonConnectionString", False)
            End If
            Dim EstadoCod As String = dtEdo.Rows(0).Item("c_estado").ToString
            Dim CiudadCod As String = dtEdo.Rows(0).Item("c_cve_ciudad").ToString
            Dim MunicipioCod As String = dtEdo.Rows(0).Item("c_mnpio").ToString
            Dim ColoniaCod As String = dtEdo.Rows(0).Item("id_asenta_cpcons").ToString
            Dim MunicipioNom As String = dtEdo.Rows(0).Item("D_mnpio").ToString
            Dim MunicipioCvaCe As String = dtEdo.Rows(0).Item("id_asenta_cpmun").ToString
            Dim CiudadNom As String = dtEdo.Rows(0).Item("d_ciudad").ToString
            Dim EstadoNom As String = dtEdo.Rows(0).Item("d_estado").ToString
            ' Automovil and PickUp are per-postal-code numbers. Later, one of them becomes
            ' Vehiculo.Hdi.Codigo depending on TipoID, and both must be numeric here even though
            ' only one is used.
            Dim Automovil As Integer = CInt(dtEdo.Rows(0).Item("Automovil").ToString)
            Dim PickUp As Integer = CInt(dtEdo.Rows(0).Item("PickUp").ToString)
            Dim ClaveCol As String = dtEdo.Rows(0).Item("c_clave").ToString
            Dim CiudadCode As String = dtEdo.Rows(0).Item("c_ciudad").ToString
            ' Translates the state code from CodPostal into the two alternative state keys
            ' (Codigo5 and Codigo1) through a parameterized query. An unknown state code leaves
            ' the table empty and Rows(0) throws.
            adapt = New SqlDataAdapter("SELECT Cod1, Codigo5, Codigo1 FROM cEstado WHERE Codigo = @Codigo ", EL.General.strAdmonConnection)
            adapt.SelectCommand.Parameters.AddWithValue("@Codigo", EstadoCod)
            Dim dtsEdo As New DataSet()
            dtsEdo.Clear()
            adapt.Fill(dtsEdo, "cEstado")
            Dim EstadoCod5 As String = dtsEdo.Tables("cEstado").Rows(0).Item("Codigo5").ToString
            Dim EstadoCod1 As String = dtsEdo.Tables("cEstado").Rows(0).Item("Codigo1").ToString

            'Contratante

            If CPFac = "" Then CPFac = strCP

            ' Same two-step postal lookup for the contracting party. Since CPFac has just been
            ' defaulted to the insured's CP, an empty billing code reuses the insured's area,
            ' while the colonia match still uses ColoniaFac.
            Dim dtEdoFac As DataTable = EL.generico.Instancia.Selecciona("SELECT c_estado, c_cve_ciudad, c_mnpio, id_asenta_cpcons, LEFT(D_mnpio, 30) AS D_mnpio, id_asenta_cpmun, d_ciudad, d_estado, Automovil, PickUp, c_clave, c_ciudad " & _
                                                       "FROM CodPostal " & _
                                                       "WHERE (d_codigo = '" & Replace(CPFac, "'", "''") & "' AND d_asenta = '" & Replace(ColoniaFac, "'", "''") & "') ", "AdmonConnectionString", False)

            ' Falls back to a code-only match when ColoniaFac is empty or does not match, exactly
            ' as for the insured.
            If dtEdoFac.Rows.Count = 0 Then
                dtEdoFac = EL.generico.Instancia.Selecciona("SELECT c_estado, c_cve_ciudad, c_mnpio, id_asenta_cpcons, LEFT(D_mnpio, 30) AS D_mnpio, id_asenta_cpmun, d_ciudad, d_estado, Automovil, PickUp, c_clave, c_ciudad " & _
                                                       "FROM CodPostal " & _
                                                       "WHERE (d_codigo = '" & Replace(CPFac, "'", "''") & "') ", "AdmonConnectionString", False)
            End If
            Dim EstadoCodFac As String = dtEdoFac.Rows(0).Item("c_estado").ToString
            Dim MunicipioCodFac As String = dtEdoFac.Rows(0).Item("c_mnpio").ToString
            Dim ColoniaCodFac As String = dtEdoFac.Rows(0).Item("id_asenta_cpcons").ToString
            Dim MunicipioNomFac As String = dtEdoFac.Rows(0).Item("D_mnpio").ToString
            Dim MunicipioCvaCeFac As String = dtEdoFac.Rows(0).Item("id_asenta_cpmun").ToString
            Dim EstadoNomFac As String = dtEdoFac.Rows(0).Item("d_estado").ToString
            Dim CiudadNomFac As String = dtEdoFac.Rows(0).Item("d_ciudad").ToString
            Dim CiudadCodFac As String = dtEdoFac.Rows(0).Item("c_cve_ciudad").ToString
            Dim ClaveColFac As String = dtEdoFac.Rows(0).Item("c_clave").ToString
            Dim CiudadCodeFac As String = dtEdoFac.Rows(0).Item("c_ciudad").ToString

            adapt = New SqlDataAdapter("SELECT Cod1, Codigo5, Codigo1 FROM cEstado WHERE Codigo = @Codigo ", EL.General.strAdmonConnection)
            adapt.SelectCommand.Parameters.AddWithValue("@Codigo", EstadoCodFac)
            Dim dtsFac As New DataSet()
            dtsEdo.Clear()
            ' The billing state keys are filled into their own DataSet, dtsFac, so they are read
            ' independently of the insured's state keys in dtsEdo.
            adapt.Fill(dtsFac, "cEstado")
            Dim EstadoCod5Fac As String = dtsFac.Tables("cEstado").Rows(0).Item("Codigo5").ToString
            Dim EstadoCod1Fac As String = dtsFac.Tables("cEstado").Rows(0).Item("Codigo1").ToString
            ' A stored birth date equal to the placeholder in the comparison is replaced by
            ' January 1st of the current year minus Edad. With Edad 40 that is January 1st forty
            ' years before the current year. The contracting party's birth date is overwritten the
            ' same way, but only when the insured's date is the placeholder.
            If datFechaNacimiento = "01/01/1900" Then datFechaNacimiento = "01/01/" & Today.AddYears(-Edad).Year : NacimientoFac = "01/01/" & Today.AddYears(-Edad).Year

            ' Empty street lines are replaced with the short text Dir, so the Calle field sent
            ' onward is never empty for either person.
            If strDireccion = "" Then strDireccion = "Dir"
            If DireccionFac = "" Then DireccionFac = "Dir"

            ' Fields from here on copy the values gathered above. TipoDocumento comes straight
            ' from the caller and is not read from the database.
            pl.TipoDocumento = TipoDoc
            pl.NoPoliza = strNoPoliza
            pl.NoPrePoliza = strNoPrePoliza
            pl.NoCotizacion = strCotizacionID

            pl.AseguradoraID = AseguradoraID
            pl.Aseguradora = Aseguradora
            pl.Status = Status
            pl.User = USER

            pl.FechaEmision = datFechaEmision
            pl.FechaInicio = datFechaInicial
            pl.FechaTermino = datFechafinal
            ' Currency is always set to the fixed code 00, whatever the stored policy says.
            pl.Moneda = "00"

            'ClienteVO

            pl.Contacto = Contacto

            ' The insured person, built from the non-Fac columns. Genero keeps only the first
            ' character of the stored Sexo value.
            pl.Asegurado = New PersonaClass
            pl.Asegurado.RazonSoc = RazonSoc
            pl.Asegurado.Edad = Edad
            pl.Asegurado.TpoPersona = TipoRFC
            pl.Asegurado.Nombres = strNombre
            pl.Asegurado.ApellidoPat = strApellidoPaterno
            pl.Asegurado.ApellidoMat = strApellidoMaterno
            pl.Asegurado.FechaNacimiento = datFechaNacimiento
            pl.Asegurado.Correo = strCorreo
            pl.Asegurado.Curp = strCurp
            pl.Asegurado.Rfc = strRFC
            pl.Asegurado.Genero = Left(strSexo, 1)


            pl.Asegurado.Direccion = New DireccionClass
            pl.Asegurado.Direccion.Calle = strDireccion
            pl.Asegurado.Direccion.Colonia = strColonia
            pl.Asegurado.Direccion.Municipio = MunicipioNom
            pl.Asegurado.Direccion.CodEstado = EstadoCod
            pl.Asegurado.Direccion.CodCiudad = CiudadCod
            pl.Asegurado.Direccion.CodigoPostal = strCP
            pl.Asegurado.Direccion.CveEstado5 = EstadoCod5
            pl.Asegurado.Direccion.CveEstado1 = EstadoCod1
            pl.Asegurado.Direccion.Ciudad = CiudadNom
            pl.Asegurado.Direccion.Estado = EstadoNom
            pl.Asegurado.Direccion.NoExt = NoExt
            pl.Asegurado.Direccion.NoInt = NoInt
            pl.Asegurado.Direccion.Pais = Pais
            pl.Asegurado.Direccion.CveMunicipio = MunicipioCvaCe
            ' ClaveCol is text compared with the number 0, so VB converts it to a number. A value
            ' of 0 becomes 1 and 12 is kept as 12. Empty or non-numeric text throws here and fails
            ' the call.
            pl.Asegurado.Direccion.CveColonia = If(ClaveCol = 0, 1, ClaveCol)
            pl.Asegurado.Direccion.CveCiudad = CiudadCode
            pl.Asegurado.Direccion.CodMunicipio = MunicipioCod
            pl.Asegurado.Direccion.CodColonia = ColoniaCod
            pl.Asegurado.Direccion.Telefono = Telefono
            pl.Asegurado.Direccion.Celular = Celular
            ' Estado16 and Municipio16 take the free-text Estado and Delegacion columns of the
            ' policy row, not the catalog names resolved from the postal code.
            pl.Asegurado.Direccion.Estado16 = Estado
            pl.Asegurado.Direccion.Municipio16 = Delegacion

            ' The contracting party, built from the Fac columns and the billing postal lookup. Its
            ' Genero is taken from the same Sexo column as the insured's.
            pl.Contratante = New PersonaClass
            pl.Contratante.RazonSoc = RazonSocFac
            pl.Contratante.TpoPersona = TipoRFCFac
            pl.Contratante.Nombres = NombreFac
            pl.Contratante.ApellidoPat = ApellidoPFac
            pl.Contratante.ApellidoMat = ApellidoMFac
            pl.Contratante.FechaNacimiento = NacimientoFac
            pl.Contratante.Correo = CorreoFac
            pl.Contratante.Curp = CurpFac
            pl.Contratante.Rfc = RFCFac
            pl.Contratante.Genero = Left(strSexo, 1)

            pl.Contratante.Direccion = New DireccionClass
            pl.Contratante.Direccion.CodigoPostal = CPFac
            pl.Contratante.Direccion.CodEstado = EstadoCodFac
            pl.Contratante.Direccion.CodMunicipio = MunicipioCodFac
            pl.Contratante.Direccion.CodColonia = ColoniaCodFac
            pl.Contratante.Direccion.Colonia = ColoniaFac
            pl.Contratante.Direccion.Telefono = TelefonoFac
            pl.Contratante.Direccion.Celular = CelularFac
            pl.Contratante.Direccion.Calle = DireccionFac
            pl.Contratante.Direccion.NoExt = NoExtFac
            pl.Contratante.Direccion.NoInt = NoIntFac
            pl.Contratante.Direccion.Pais = PaisFac
            pl.Contratante.Direccion.Municipio = MunicipioNomFac
            pl.Contratante.Direccion.CodCiudad = CiudadCodFac
            pl.Contratante.Direccion.CveEstado5 = EstadoCod5Fac
            pl.Contratante.Direccion.CveEstado1 = EstadoCod1Fac
            pl.Contratante.Direccion.Ciudad = CiudadNomFac
            pl.Contratante.Direccion.Estado = EstadoNomFac
            pl.Contratante.Direccion.CveMunicipio = MunicipioCvaCeFac
            ' The same zero-to-one rule as for the insured applies to the billing colonia key.
            pl.Contratante.Direccion.CveColonia = If(ClaveColFac = 0, 1, ClaveColFac)
            pl.Contratante.Direccion.CveCiudad = CiudadCodeFac
            pl.Contratante.Direccion.Estado16 = EstadoFac
            pl.Contratante.Direccion.Municipio16 = DelegacionFac

            ' The area codes are set after both Direccion objects exist, because each one is
            ' assigned to its own person's address.
            pl.Asegurado.Direccion.Lada = Lada
            pl.Contratante.Direccion.Lada = LadaFac

            ' Extra identification data. The insured and the contracting party share the same
            ' profession, ID, entity, business line, registry folio, incorporation date, legal
            ' representative and government fields. Only Ocupacion and Nacionalidad differ, and
            ' Actividad repeats Giro in both.
            pl.Asegurado.Adicionales = New AdicionalesClass
            pl.Asegurado.Adicionales.Ocupacion = Ocupacion
            pl.Asegurado.Adicionales.Profesion = Profesion
            pl.Asegurado.Adicionales.TpoIdentificacion = Identificacion
            pl.Asegurado.Adicionales.NoIdentificacion = NoIdentificacion
            pl.Asegurado.Adicionales.Entidad = Entidad
            pl.Asegurado.Adicionales.Nacionalidad = Nacionalidad
            pl.Asegurado.Adicionales.Giro = Giro
            pl.Asegurado.Adicionales.FolioMercantil = FolioMercantil
            pl.Asegurado.Adicionales.FechaConstitucion = FechaConstitucion
            pl.Asegurado.Adicionales.ApodLegal = ApodLegal
            pl.Asegurado.Adicionales.Gobierno = Gobierno
            pl.Asegurado.Adicionales.Cargo = Cargo
            pl.Asegurado.Adicionales.Actividad = Giro

            pl.Contratante.Adicionales = New AdicionalesClass
            pl.Contratante.Adicionales.Ocupacion = OcupacionFac
            pl.Contratante.Adicionales.Profesion = Profesion
            pl.Contratante.Adicionales.TpoIdentificacion = Identificacion
            pl.Contratante.Adicionales.NoIdentificacion = NoIdentificacion
            pl.Contratante.Adicionales.Entidad = Entidad
            pl.Contratante.Adicionales.Nacionalidad = NacionalidadFac
            pl.Contratante.Adicionales.Giro = Giro
            pl.Contratante.Adicionales.FolioMercantil = FolioMercantil
            pl.Contratante.Adicionales.FechaConstitucion = FechaConstitucion
            pl.Contratante.Adicionales.ApodLegal = ApodLegal
            pl.Contratante.Adicionales.Gobierno = Gobierno
            pl.Contratante.Adicionales.Cargo = Cargo
            pl.Contratante.Adicionales.Actividad = Giro

            'VehiculoVO

            pl.Vehiculo = New VehiculoClass
            ' Vehicle data. ClaveAmis uses the AMI-prefixed key, while each insurer gets its own
            ' ClavesClass holding that insurer's prefixed key plus brand codes from the Marca and
            ' Modelo catalogs.
            pl.Vehiculo.ClaveAmis = MarcaAmi
            pl.Vehiculo.Modelo = strModelo
            pl.Vehiculo.Descripcion = Descripcion
            pl.Vehiculo.Motor = NoMotor
            pl.Vehiculo.Uso = Uso
            pl.Vehiculo.Servicio = Servicio
            pl.Vehiculo.Serie = NoSerie
            pl.Vehiculo.Placas = Placas
            pl.Vehiculo.ID = lngVersionID
            pl.Vehiculo.Valor = Valor
            pl.Vehiculo.Pasajeros = Pasajeros
            pl.Vehiculo.Gnp = New ClavesClass
            pl.Vehiculo.Gnp.Clave = MarcaGnp
            pl.Vehiculo.Gnp.Marca = marca5
            pl.Vehiculo.Qualitas = New ClavesClass
            pl.Vehiculo.Qualitas.Clave = MarcaQua
            pl.Vehiculo.Qualitas.Marca = marca8
            ' TipoID 1 and 2 pick the two-digit Ramo. Any other TipoID leaves Ramo unset. The two
            ' Select Case blocks below follow the same rule.
            Select Case TipoID
                Case 1 : pl.Vehiculo.Qualitas.Ramo = "05"
                Case 2 : pl.Vehiculo.Qualitas.Ramo = "04"
            End Select
            pl.Vehiculo.Aba = New ClavesClass
            pl.Vehiculo.Aba.Clave = MarcaAba
            pl.Vehiculo.Aba.Marca = marca1s
            pl.Vehiculo.Aba.SubMarca = marca1
            pl.Vehiculo.Zurich = New ClavesClass
            pl.Vehiculo.Zurich.Clave = MarcaZur
            pl.Vehiculo.Zurich.Marca = ""
            pl.Vehiculo.Zurich.SubMarca = ""
            ' The numeric Tipo codes are swapped relative to TipoID: TipoID 1 gives 2 and TipoID 2
            ' gives 1.
            Select Case TipoID
                Case 1 : pl.Vehiculo.Zurich.Tipo = 2
                Case 2 : pl.Vehiculo.Zurich.Tipo = 1
            End Select
            ' The section gets the results of the version-table lookup, or the fallback values
            ' when no version matched. Its Ramo holds the TV-prefixed key, or an empty string when
            ' that fallback cleared it.
            pl.Vehiculo.Axa = New ClavesClass
            pl.Vehiculo.Axa.Clave = MarcaAxa
            pl.Vehiculo.Axa.Tipo = TipoAXA
            pl.Vehiculo.Axa.Marca = ClaveMarcaAXA
            pl.Vehiculo.Axa.Modelo = ModeloAXA
            pl.Vehiculo.Axa.Codigo = CodigoAXA
            pl.Vehiculo.Axa.Ramo = MarcaQua1
            pl.Vehiculo.Atlas = New ClavesClass
            pl.Vehiculo.Atlas.Clave = MarcaAtl
            ' A clave of six or more characters switches this section's login to the UserPik and
            ' PassPik pair loaded from Config. Example: a five-character key keeps User and Pass,
            ' while a six-character one replaces them. This modifies pl.Config, not just the
            ' vehicle.
            If (Len(MarcaAtl) >= 6) Then
                pl.Config.Atlas.User = pl.Config.Atlas.UserPik
                pl.Config.Atlas.Pass = pl.Config.Atlas.PassPik
            End If
            pl.Vehiculo.Hdi = New ClavesClass
            pl.Vehiculo.Hdi.Clave = MarcaHdi
            ' Besides the fixed Tipo code, TipoID 1 takes Codigo from the postal code's PickUp
            ' column and TipoID 2 from its Automovil column. Other TipoID values leave both unset.
            Select Case TipoID
                Case 1 : pl.Vehiculo.Hdi.Tipo = 3829 : pl.Vehiculo.Hdi.Codigo = PickUp
                Case 2 : pl.Vehiculo.Hdi.Tipo = 4579 : pl.Vehiculo.Hdi.Codigo = Automovil
            End Select
            pl.Vehiculo.Hdi.Marca = marca6
            pl.Vehiculo.GralSeguros = New ClavesClass
            pl.Vehiculo.GralSeguros.Clave = MarcaGse
            pl.Vehiculo.Mapfre = New ClavesClass
            pl.Vehiculo.Mapfre.Clave = MarcaMap
            pl.Vehiculo.Ana = New ClavesClass
            pl.Vehiculo.Ana.Clave = MarcaANA
            pl.Vehiculo.Afirme = New ClavesClass
            pl.Vehiculo.Afirme.Clave = MarcaAFI
            pl.Vehiculo.Afirme.Marca = marca11
            pl.Vehiculo.Latino = New ClavesClass
            pl.Vehiculo.Latino.Clave = MarcaLAT
            pl.Vehiculo.Latino.Marca = marca15
            pl.Vehiculo.Latino.SubMarca = modelo15
            pl.Vehiculo.Banorte = New ClavesClass
            pl.Vehiculo.Banorte.Clave = MarcaBAN

            'PrimaVO

            pl.Prima = New PrimaClass
            ' Only the first payment amount is stored in Prima. Other premium fields keep their
            ' defaults.
            pl.Prima.PrimerPago = decPrimerPago

            ' Maps the stored plan text to TipoPlan. An empty string means plan C. Text not listed
            ' leaves the variable at the enum's default value, because there is no Case Else.
            Dim strVehiculoTipo As Enums.TipoPlan
            Select Case TipoPlan
                Case "" : strVehiculoTipo = Enums.TipoPlan.C
                Case "Limitada" : strVehiculoTipo = Enums.TipoPlan.L
                Case "Amplia" : strVehiculoTipo = Enums.TipoPlan.A
                Case "Plus" : strVehiculoTipo = Enums.TipoPlan.Plus
                Case "Elite" : strVehiculoTipo = Enums.TipoPlan.Elite

                Case "RespCivil" : strVehiculoTipo = Enums.TipoPlan.RC
                Case "RC20" : strVehiculoTipo = Enums.TipoPlan.RC20
                Case "RC20c" : strVehiculoTipo = Enums.TipoPlan.RC20C
                Case "RC28" : strVehiculoTipo = Enums.TipoPlan.RC28
                Case "RC28c" : strVehiculoTipo = Enums.TipoPlan.RC28C

                Case "Esp6Mes" : strVehiculoTipo = Enums.TipoPlan.Esp6M
                Case "Esp2Mes" : strVehiculoTipo = Enums.TipoPlan.Esp2M
                Case "Esp3Mes" : strVehiculoTipo = Enums.TipoPlan.Esp3M

                Case "Amplia3" : strVehiculoTipo = Enums.TipoPlan.A3
                Case "Integral3" : strVehiculoTipo = Enums.TipoPlan.Int3
            End Select

            ' The TipoPago column feeds the FormaPago enum. Unrecognized text falls back to
            ' Contado.
            Dim strTipoPago As Enums.FormaPago
            Select Case TipoPago
                Case "Contado" : strTipoPago = Enums.FormaPago.Contado
                Case "Anual" : strTipoPago = Enums.FormaPago.Anual
                Case "Semestral" : strTipoPago = Enums.FormaPago.Semestral
                Case "Trimestral" : strTipoPago = Enums.FormaPago.Trimestral
                Case "Mensual" : strTipoPago = Enums.FormaPago.Mensual
                Case Else : strTipoPago = Enums.FormaPago.Contado
            End Select

            ' The FormaPago column feeds the ModoPago enum, a different pairing from the one just
            ' above. Unrecognized text falls back to Efectivo.
            Dim strModoPago As Enums.ModoPago
            Select Case FormaPago
                Case "Contado" : strModoPago = ModoPago.Efectivo
                Case "Referenciado" : strModoPago = ModoPago.TranBanc
                Case "Credito" : strModoPago = ModoPago.TC
                Case "Debito" : strModoPago = ModoPago.TD
                Case Else : strModoPago = Enums.ModoPago.Efectivo
            End Select

            ' Unrecognized sum-insured text falls back to Comercial. The same Publico value
            ' already chose the Clave15c catalog columns earlier.
            Dim strSumAsegurada As Enums.SumaAsegurada
            Select Case SumaAsegurada
                Case "Comercial" : strSumAsegurada = Enums.SumaAsegurada.Comercial
                Case "Convenido" : strSumAsegurada = Enums.SumaAsegurada.Convenido
                Case "Factura" : strSumAsegurada = Enums.SumaAsegurada.Factura
                Case "Especial" : strSumAsegurada = Enums.SumaAsegurada.Especial
                Case "Publico" : strSumAsegurada = Enums.SumaAsegurada.Publico
                Case Else : strSumAsegurada = Enums.SumaAsegurada.Comercial
            End Select


            pl.TipoPlan = strVehiculoTipo
            pl.FormaPago = strTipoPago
            pl.ModoPago = strModoPago
            pl.SumaAsegurada = strSumAsegurada

            ' Reached only when every previous step succeeded, so the caller either gets the
            ' complete object or keeps its original reference.
            retObj = pl
        Catch ex As Exception
            ' msg is written only on failure. On success it keeps whatever the caller passed in.
            msg = ex.Message
            exito = False
        End Try

        Return exito
    End Function

    ''' <summary>
    ''' Interface member. It reports success without reading obj and leaves msg as passed.
    ''' </summary>
    Public Function Actualiza(ByVal obj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Actualiza
        Dim exito As Boolean = True

        Return exito
    End Function

    ''' <summary>
    ''' Interface member. It returns True with no database access and leaves msg unchanged.
    ''' </summary>
    Public Function Elimina(ByVal obj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Elimina
        Dim exito As Boolean = True

        Return exito
    End Function

    ''' <summary>
    ''' Interface member. obj is ByRef because the interface declares it that way; nothing here
    ''' reassigns it or msg.
    ''' </summary>
    Public Function Inserta(ByRef obj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Inserta
        Dim exito As Boolean = True

        Return exito
    End Function

    ''' <summary>
    ''' Interface overload keyed by an Integer. It returns True and leaves retObj and msg as passed,
    ''' so policy data is only loaded through the String overload above.
    ''' </summary>
    Public Function Selecciona(ByVal id As Integer, ByRef retObj As VO.IObjIAM, ByRef msg As String) As Boolean Implements EL.IGenericoObj.Selecciona
        Dim exito As Boolean = True

        Return exito
    End Function

    ''' <summary>
    ''' Interface overload for a whole collection. It returns True and does not assign retObj, so
    ''' the caller's reference stays as it was.
    ''' </summary>
    Public Function Selecciona(ByRef retObj As System.Collections.Generic.IEnumerable(Of VO.IObjIAM), ByRef msg As String) As Boolean Implements EL.IGenericoObj.Selecciona
        Dim exito As Boolean = True

        Return exito
    End Function

End Class
