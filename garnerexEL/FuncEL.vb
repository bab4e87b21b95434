Imports Dralemex.Admon.Objetos
Imports garnerex.LN
Imports garnerex.VO
Imports System.Configuration
Imports MySql.Data.MySqlClient

Public Class FuncEL

    ''' <summary>
    ''' Returns an empty string for Nothing so the concatenated literal becomes '' instead of
    ''' failing; any other value goes through MySqlHelper.EscapeString, which escapes quotes and
    ''' backslashes for a MySQL string literal.
    ''' </summary>
    Private Shared Function escapaSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Runs in a fixed order. It reads the insurer's on/off switch from AppSettings, adjusts the
    ''' policy for some insurers, looks for an existing matching quote in PolizaCot, and only if
    ''' none exists calls the matching Cotizaciones method. Nothing is returned: an inactive
    ''' insurer, a rejected policy, an existing quote or an empty vehicle key all end the call
    ''' quietly.
    ''' </summary>
    Public Sub GenerarCotizacion(Aseguradora As Enums.Aseguradora, Poliza As PolizaVO)
        Dim Activo = ""

        ' Some AppSettings keys differ from the enum member names: the general-insurance member
        ' reads GS, and the two _EMPRESARIAL members read keys ending in E. A missing key yields
        ' Nothing.
        Select Case Aseguradora
            Case Enums.Aseguradora.QUALITAS : Activo = ConfigurationManager.AppSettings("QUALITAS")
            Case Enums.Aseguradora.GNP : Activo = ConfigurationManager.AppSettings("GNP")
            Case Enums.Aseguradora.ABA : Activo = ConfigurationManager.AppSettings("ABA")
            Case Enums.Aseguradora.ZURICH : Activo = ConfigurationManager.AppSettings("ZURICH")
            Case Enums.Aseguradora.AXA : Activo = ConfigurationManager.AppSettings("AXA")
            Case Enums.Aseguradora.ATLAS : Activo = ConfigurationManager.AppSettings("ATLAS")
            Case Enums.Aseguradora.GRAL_DE_SEGUROS : Activo = ConfigurationManager.AppSettings("GS")
            Case Enums.Aseguradora.ANA : Activo = ConfigurationManager.AppSettings("ANA")

            Case Enums.Aseguradora.HDI : Activo = ConfigurationManager.AppSettings("HDI")
            Case Enums.Aseguradora.MAPFRE : Activo = ConfigurationManager.AppSettings("MAPFRE")
            Case Enums.Aseguradora.AXA_EMPRESARIAL : Activo = ConfigurationManager.AppSettings("AXAE")
            Case Enums.Aseguradora.QUALITAS_EMPRESARIAL : Activo = ConfigurationManager.AppSettings("QUALITASE")
            Case Enums.Aseguradora.AFIRME : Activo = ConfigurationManager.AppSettings("AFIRME")
            Case Enums.Aseguradora.LATINO : Activo = ConfigurationManager.AppSettings("LATINO")
            Case Enums.Aseguradora.BANORTE : Activo = ConfigurationManager.AppSettings("BANORTE")
            ' These three members set nothing, so Activo stays empty and the check below always
            ' exits for them.
            Case Enums.Aseguradora.BBVA_BANCOMER
            Case Enums.Aseguradora.EL_POTOSÍ
            Case Enums.Aseguradora.SEGUROS_SURA
        End Select

        ' Only the exact value x enables quoting. Any other value, an empty setting or a missing
        ' key (Nothing compares equal to an empty string here) returns at once.
        If Activo <> "x" Then
            Exit Sub
        End If

        Select Case Aseguradora
            ' For this insurer an insured aged 80 or older gets no quote: Edad 79 continues and
            ' Edad 80 returns.
            Case Enums.Aseguradora.GNP : If Not Poliza.Asegurado.Edad < 80 Then Exit Sub
            Case Enums.Aseguradora.AXA_EMPRESARIAL, Enums.Aseguradora.QUALITAS_EMPRESARIAL
                ' For the two business-line insurers, an Amplia plan is switched to RC with annual
                ' payment and SumaAsegurada 0. These assignments change the caller's PolizaVO
                ' object, so both the quote below and the caller see the new values.
                If Poliza.TipoPlan = Enums.TipoPlan.Amplia Then
                    Poliza.TipoPlan = Enums.TipoPlan.RC
                    Poliza.FormaPago = Enums.FormaPago.Anual
                    Poliza.SumaAsegurada = 0
                End If
        End Select

        ' The quote number plus the enum member names of plan, payment and sum insured form the
        ' key that identifies an existing quote.
        Dim noCot As String = Poliza.Code
        Dim TipoPlan As String = Poliza.TipoPlan.ToString
        Dim FormaPago As String = Poliza.FormaPago.ToString
        Dim SumaAsegurada As String = Poliza.SumaAsegurada.ToString

        ' Only the local string is renamed, so the lookup searches for Convenido while
        ' Poliza.SumaAsegurada still holds Comercial for the quoting methods. Two insurers always
        ' rename; a third renames only while General.VC1 is true.
        If SumaAsegurada = "Comercial" Then
            Select Case Aseguradora
                Case Enums.Aseguradora.GNP, Enums.Aseguradora.QUALITAS : SumaAsegurada = "Convenido"
                Case Enums.Aseguradora.ABA
                    If General.VC1 Then SumaAsegurada = "Convenido"
            End Select
        End If

        ' The insurer is concatenated as its numeric enum value, while the four text values pass
        ' through escapaSql before being placed between quotes.
        Dim datos As DataTable = generico.Instancia.Selecciona("SELECT Count(CotizacionID) AS Count FROM PolizaCot WHERE AseguradoraID = " & Aseguradora & " AND TipoPlan = '" & escapaSql(TipoPlan) & "' AND TipoPago = '" & escapaSql(FormaPago) & "' AND SumaAsegurada = '" & escapaSql(SumaAsegurada) & "' AND NoCotizacion = '" & escapaSql(noCot) & "' ", "AdmonConnectionString", False)
        ' COUNT returns one row even when nothing matches, so Rows(0) is always present and holds
        ' 0 in that case.
        Dim cotizacion As Integer = CInt(datos.Rows(0)("Count").ToString)

        ' A count of 1 or more skips quoting altogether, so repeating the call with the same
        ' policy values adds nothing once a matching row exists.
        If cotizacion = 0 Then
            Dim mCotizaciones As New Cotizaciones
            Select Case Aseguradora
                Case Enums.Aseguradora.ABA
                    ' Most branches need the vehicle's catalogue key for that insurer, and an
                    ' empty Clave produces no quote and no error. The two business-line branches
                    ' and the three after them call without this check.
                    If Poliza.Vehiculo.Aba.Clave <> "" Then
                        mCotizaciones.CotizaAba(noCot, Aseguradora, Poliza)
                    End If
                Case Enums.Aseguradora.ANA
                    If Poliza.Vehiculo.Ana.Clave <> "" Then
                        mCotizaciones.CotizaAna(noCot, Aseguradora, Poliza)
                    End If
                Case Enums.Aseguradora.ATLAS
                    If Poliza.Vehiculo.Atlas.Clave <> "" Then
                        ' General.Atlv picks the variant: 1 calls CotizaAtlas and every other
                        ' value calls CotizaAtlasFlo. The Axav, Hdiv and Zurv switches below work
                        ' the same way.
                        If General.Atlv = 1 Then
                            mCotizaciones.CotizaAtlas(noCot, Aseguradora, Poliza)
                        Else
                            mCotizaciones.CotizaAtlasFlo(noCot, Aseguradora, Poliza)
                        End If
                    End If
                Case Enums.Aseguradora.AXA
                    If Poliza.Vehiculo.Axa.Clave <> "" Then
                        If General.Axav = 1 Then
                            mCotizaciones.CotizaAxa(noCot, Aseguradora, Poliza)
                        Else
                            mCotizaciones.CotizaAxaInd(noCot, Aseguradora, Poliza)
                        End If
                    End If
                Case Enums.Aseguradora.GNP
                    If Poliza.Vehiculo.Gnp.Clave <> "" Then
                        ' Unlike the two-way switches, only 1, 2 and 3 are handled here; any other
                        ' General.Gnpv value quotes nothing.
                        Select Case General.Gnpv
                            Case 1 : mCotizaciones.CotizaGnp(noCot, Aseguradora, Poliza)
                            Case 2 : mCotizaciones.CotizaGnpPref(noCot, Aseguradora, Poliza)
                            Case 3 : mCotizaciones.CotizaGnpO(noCot, Aseguradora, Poliza)
                        End Select
                    End If
                Case Enums.Aseguradora.GRAL_DE_SEGUROS
                    If Poliza.Vehiculo.GralSeguros.Clave <> "" Then
                        mCotizaciones.CotizaGralSeguros(noCot, Aseguradora, Poliza)
                    End If
                Case Enums.Aseguradora.HDI
                    If Poliza.Vehiculo.Hdi.Clave <> "" Then
                        If General.Hdiv = 1 Then
                            mCotizaciones.CotizaHdi(noCot, Aseguradora, Poliza)
                        Else
                            mCotizaciones.CotizaHdiEsp(noCot, Aseguradora, Poliza)
                        End If
                    End If
                Case Enums.Aseguradora.MAPFRE
                    If Poliza.Vehiculo.Mapfre.Clave <> "" Then
                        mCotizaciones.CotizaMapfre(noCot, Aseguradora, Poliza)
                    End If
                Case Enums.Aseguradora.QUALITAS
                    If Poliza.Vehiculo.Qualitas.Clave <> "" Then
                        mCotizaciones.CotizaQualitas(noCot, Aseguradora, Poliza)
                    End If
                Case Enums.Aseguradora.ZURICH
                    If Poliza.Vehiculo.Zurich.Clave <> "" Then
                        If General.Zurv = 1 Then
                            mCotizaciones.CotizaZurich(noCot, Aseguradora, Poliza)
                        Else
                            mCotizaciones.CotizaZurich2(noCot, Aseguradora, Poliza)
                        End If
                    End If
                Case Enums.Aseguradora.AXA_EMPRESARIAL
                    mCotizaciones.CotizaAxaEsp(noCot, Aseguradora, Poliza)
                Case Enums.Aseguradora.QUALITAS_EMPRESARIAL
                    mCotizaciones.CotizaQualitasEsp(noCot, Aseguradora, Poliza)
                Case Enums.Aseguradora.AFIRME
                    mCotizaciones.CotizaAfirme(noCot, Aseguradora, Poliza)
                Case Enums.Aseguradora.LATINO
                    ' The InvalidoConMoto sum-insured value selects the Tax variant; every other
                    ' value takes the standard call.
                    If Poliza.SumaAsegurada = Enums.SumaAsegurada.InvalidoConMoto Then
                        mCotizaciones.CotizaLatinoTax(noCot, Aseguradora, Poliza)
                    Else
                        mCotizaciones.CotizaLatino(noCot, Aseguradora, Poliza)
                    End If
                Case Enums.Aseguradora.BANORTE
                    mCotizaciones.CotizaBanorte(noCot, Aseguradora, Poliza)
                ' Not reached, because these members left Activo empty and the method already
                ' returned.
                Case Enums.Aseguradora.BBVA_BANCOMER
                Case Enums.Aseguradora.EL_POTOSÍ
                Case Enums.Aseguradora.SEGUROS_SURA
            End Select
        End If
    End Sub

End Class
