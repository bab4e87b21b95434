' Three lookup functions turn insurer coverage codes into display descriptions, and AutoRecibo
' splits a policy term into consecutive payment periods that it passes to RecibosCal. The lookups
' share one rule: a code with no matching case comes back unchanged, so callers always get text to
' show. The first lookup parses the code with Val, the second compares the text against numbers,
' and the third matches literal text codes. DatosMapfre takes no part in either path.
Imports System.Data.SqlClient
Imports garnerex.VO.Enums

Partial Public Class Cotizaciones
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Every case assigns text to the parameter and the function then returns it, so an unknown
    ''' code is returned as given. Codes 12 and 40 give the same description. Cases are not in
    ''' numeric order, but each value appears once, so order does not change the result.
    ''' </summary>
    Public Function DescCoberturaQ(ByVal Clave As String) As String
        ' Val reads only the leading numeric part, so "05" and "5abc" both match case 5. Text with
        ' no leading number becomes 0, which matches no case and is returned unchanged.
        Select Case Val(Clave)
            Case 1
                Clave = "Daños Materiales"
            Case 2
                Clave = "DM Sólo pérdida total"
            Case 3
                Clave = "Robo Total"
            Case 4
                Clave = "Responsabilidad Civil"
            Case 5
                Clave = "Gastos Médicos"
            Case 6
                Clave = "Accidentes Ocupantes / Muerte del Conductor X Accidente (SA)"
            Case 7
                Clave = "Gastos Legales"
            Case 8
                Clave = "Equipo Especial  [descripcion del equipo | suma asegurada]"
            Case 9
                Clave = "Adaptaciones Daños Materiales  [descripcion de la adaptacion | suma asegurada]"
            Case 10
                Clave = "Adaptaciones Robo Total  [descripcion de la adaptacion | suma asegurada]"
            Case 11
                Clave = "Extensión de RC"
            Case 12
                Clave = "Exención de Deducible"
            Case 13
                Clave = "RC Pasajero"
            Case 14
                Clave = "Asistencia Vial"
            Case 17
                Clave = "Gastos de Transp. x Perdida Total"
            Case 21
                Clave = "RC Ecológica"
            Case 22
                Clave = "RC Legal Ocupantes"
            Case 26
                Clave = "Excencion de deducible por vuelco o colision"
            Case 28
                Clave = "Gastos de Transp. x Perdida Parcial"
            Case 31
                Clave = "Daños por la carga"
            Case 40
                Clave = "Exención de Deducible"
            Case 41
                Clave = "AVERIA MECANICA Y/O ELECTRICA"
            Case 47
                Clave = "RC Personas"
            Case 15
                Clave = "Robo Parcial"
            Case 55
                Clave = "Rines y Llantas"
            Case 471
                Clave = "Responsabilidad Cruzada"
            Case 34
                Clave = "RC Extranjero"
        End Select

        Return Clave
    End Function

    ''' <summary>
    ''' The schedule starts at Fecha and has back-to-back periods. For example, Trimestral gives 4
    ''' payments of 3 months each, covering months 0 to 3, 3 to 6, 6 to 9 and 9 to 12. The first
    ''' receipt carries PrimerPago and each later one carries SubPago. A FormaPago value outside the
    ''' four cases leaves Pagos at 0, so no receipts are created.
    ''' </summary>
    Public Sub AutoRecibo(ByVal Cotizacion As String, ByVal CotizacionID As String, ByVal AseguradoraID As Long, ByVal Fecha As Date, ByVal PrimerPago As Decimal, ByVal SubPago As Decimal, ByVal FormaPago As FormaPago)
        Dim Pagos As Integer = 0
        Dim Meses As Integer = 0

        Dim Inicio As Integer = 0
        Dim Fin As Integer = 0

        Select Case FormaPago
            Case FormaPago.Anual
                Pagos = 1
                Meses = 12
            Case FormaPago.Semestral
                Pagos = 2
                Meses = 6
            Case FormaPago.Trimestral
                Pagos = 4
                Meses = 3
            Case FormaPago.Mensual
                Pagos = 12
                Meses = 1
        End Select

        ' Fin adds up the months already covered, so each period ends where the next one starts.
        For ipagos As Integer = 1 To Pagos
            Fin = Fin + Meses

            If ipagos = 1 Then
                ' Both dates are offsets from the original Fecha rather than from the previous end
                ' date. AddMonths moves a day past the month's end back to the last valid day, for
                ' example Jan 31 plus 1 month gives the end of February. Because every offset
                ' starts from Fecha, that shortening does not carry into later periods.
                RecibosCal(Cotizacion, CotizacionID, AseguradoraID, Fecha.AddMonths(Inicio), Fecha.AddMonths(Fin), 0, 0, 0, 0, PrimerPago, 0, 0)
            Else
                RecibosCal(Cotizacion, CotizacionID, AseguradoraID, Fecha.AddMonths(Inicio), Fecha.AddMonths(Fin), 0, 0, 0, 0, SubPago, 0, 0)
            End If

            ' Sets the next period's start to this period's end.
            Inicio = Fin
        Next

    End Sub

    ''' <summary>
    ''' With no declared return type the result is Object, and it is always Nothing.
    ''' </summary>
    Public Function DatosMapfre()
        Return Nothing
    End Function

    ''' <summary>
    ''' Clave is a String but the cases are numeric, so each comparison converts the text to a
    ''' number. This makes "1" and "01" both match case 1. Text that cannot be converted raises an
    ''' InvalidCastException, unlike the Val-based lookup, which would return it unchanged.
    ''' </summary>
    Public Function DescCoberturaAtlas(ByVal Clave As String) As String
        Select Case Clave
            Case 1
                Clave = "Daños Materiales"
            Case 2
                Clave = "Robo Total"
            Case 3
                Clave = "Responsabilidad Civil(LUC)"
            Case 4
                Clave = "Gastos Médicos a Ocupantes"
            Case 21
                Clave = "Indemnización Diaria por Robo"
            Case 31
                Clave = "Extensión de Responsabilidad Civil"
            Case 33
                Clave = "Asistencia de Viajes"
            Case 34
                Clave = "Asistencia Legal"
            Case 48
                Clave = "Accidentes al Conductor"
            Case 57
                Clave = "Auto Sustituto Robo Total"
            Case 58
                Clave = "Atlas Cero Plus por PT de DM"
            Case 81
                Clave = "Atlas Cero Plus Robo Total"
            Case 82
                Clave = "Extensión de Coberturas"
            Case 83
                Clave = "Indemnización Diaria por Robo y Perdida Total de DM"
            Case 84
                Clave = "Auto Sustituto por Perdida Total de Daños Materiales"
            Case 87
                Clave = "R.C. Daños a Ocupantes"
            Case 94
                Clave = "Auto Sustituto Integral"
            Case 96
                Clave = "Responsabilidad Civil Catastrófica"
            Case 98
                Clave = "Atlas Paga Más"
            Case 103
                Clave = "Robo Total Atlas"
            Case 110
                Clave = "RC Personas Aux"
            Case 111
                Clave = "Atlas Tercero Sin Seguro"
            Case 112
                Clave = "Atlas Extensión de Reparación en Agencias"
            Case 113
                Clave = "Atlas Responsabilidad Civil Remolque"
            Case 114
                Clave = "Atlas Extra Auto Financiado"
            Case 115
                Clave = "Atlas Auto Pensión Plus"
            Case 116
                Clave = "Pago de Rentas Autos"
            Case 118
                Clave = "Llantas y Rines Autos"

        End Select

        ' A number with no case, such as 5, is returned as it was passed in.
        Return Clave
    End Function

    ''' <summary>
    ''' These codes are matched as exact text, so spacing must match exactly. Whether case matters
    ''' depends on the Option Compare setting in effect; under binary comparison "dm" would not
    ''' match "DM" and would be returned unchanged.
    ''' </summary>
    Public Function DescCoberturaAxa(ByVal Clave As String) As String
        Select Case Clave
            Case "DM"
                Clave = "Daños Materiales"
            Case "CRI"
                Clave = "Cristales"
            Case "RT"
                Clave = "Robo Total"
            Case "RC"
                Clave = "Responsabilidad Civil"
            Case "AMPLRC"
                Clave = "Ampliación de Responsabilidad Civil"
            Case "EXTRC"
                Clave = "Extensión de Responsabilidad Civil"
            Case "GMO"
                Clave = "Gastos Médicos a Ocupantes"
            Case "SERVAS"
                Clave = "Servicios de Asistencia"
            Case "DL"
                Clave = "Defensa Legal"
            Case "RCV"
                Clave = "Responsabilidad Civil Viajero"
            Case "EE"
                Clave = "Equipo Especial"
            Case "ADC"
                Clave = "Adaptaciones y conversiones"
            Case "ACC"
                Clave = "Accidentes Automovilísticos al Conductor"
            Case "ASRT"
                Clave = "Auto Sustituto Por Robo Total"
            Case "SCA"
                Clave = "Sigue con Auto"
            Case "PTCV"
                Clave = "Pérdida Total por Colisiones y Volcaduras"
            Case "EDDP"
                Clave = "Eliminación de Deducible y Devolución de Prima"
            Case "DOBREMOL"
                Clave = "Responsabilidad Civil Doble Semirremolque"
            Case "RCEXTR"
                Clave = "Responsabilidad Civil en el Extranjero"
            Case "RCECO"
                Clave = "Responsabilidad Civil Ecológica"
            Case "RCADAP"
                Clave = "Responsabilidad Civil Adaptaciones"
            Case "RCP"
                Clave = "Responsabilidad Civil de Personas"
            Case "RCFOC"
                Clave = "Responsabilidad Civil Frente a Ocupantes"
            Case "RCCARGA"
                Clave = "Responsabilidad Civil por Daños a la Carga"
            Case "PMYC"
                Clave = "Pago de Multas y Corralones"
            Case "GTR"
                Clave = "Gastos de Transporte"
            Case "ED3R"
                Clave = "Exención de Deducible cuando hay un Tercero Involucrado"
            Case "RBIE"
                Clave = "Robo Parcial de Interiores"
            Case "DCMTPL"
                Clave = "Responsabilidad Civil Obligatorio para Transito Carretero"

        End Select

        Return Clave
    End Function

End Class
