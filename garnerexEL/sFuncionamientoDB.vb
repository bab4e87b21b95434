''' <summary>
''' Converts between DateTime or TimeSpan values and the text forms used in SQL statements, through
''' one shared instance from ejecuta.
''' </summary>
Public Class sFuncionamientoDB
#Region "PATRON SINGLETON"
    Private Shared miEjecuta As sFuncionamientoDB = Nothing

    Protected Sub New()

    End Sub

    Public Shared Function ejecuta() As sFuncionamientoDB
        If miEjecuta Is Nothing Then
            miEjecuta = New sFuncionamientoDB
        End If
        Return miEjecuta
    End Function
#End Region

    Public Function dateObjToMySqlDate(fecha As DateTime, Optional complete As Boolean = True) As String
        ' Parts are not zero-padded, so month 3, day 5 at 9:07:03 gives yyyy-3-5 9:7:3; complete =
        ' False drops the time.
        dateObjToMySqlDate = fecha.Year & "-" & fecha.Month & "-" & fecha.Day & IIf(complete, " " & fecha.Hour & ":" & fecha.Minute & ":" & fecha.Second, "")
    End Function

    Public Function FormatdateObj_dd_mm_yyyy_to_yyyy_mm_dd(fecha As String) As String
        ' Reorders by fixed positions: characters 6–9 give the year, 3–4 the month and 0–1 the
        ' day. Input shorter than 10 characters throws.
        FormatdateObj_dd_mm_yyyy_to_yyyy_mm_dd = fecha.Substring(6, 4) + "-" + fecha.Substring(3, 2) + "-" + fecha.Substring(0, 2)
    End Function

    ''' <summary>
    ''' Expects "day/month/year hour:minute:second". An " a.m." or " p.m." suffix reads the hour on a
    ''' 12-hour clock: 12 a.m. is midnight, and a p.m. hour gets 12 hours added (12 p.m. is noon).
    ''' </summary>
    Public Function dateMySqlDateToObj(MySqlDate As String) As Date
        Dim fecha As Date
        Dim fecha1 As String() = MySqlDate.Replace(" a.m.", "").Replace(" p.m.", "").Split(" ")(0).Split("/")
        Dim fecha2 As String() = MySqlDate.Replace(" a.m.", "").Replace(" p.m.", "").Split(" ")(1).Split(":")
        If MySqlDate.Contains(" a.m.") OrElse MySqlDate.Contains(" p.m.") Then fecha2(0) = fecha2(0) Mod 12 + IIf(MySqlDate.Contains(" p.m."), 12, 0)

        ' The string parts are converted to numbers implicitly, so a non-numeric part or an
        ' out-of-range value throws.
        fecha = New Date(fecha1(2), fecha1(1), fecha1(0), fecha2(0), fecha2(1), fecha2(2))

        dateMySqlDateToObj = fecha
    End Function

    ''' <summary>
    ''' Folds days into hours, so 1.02:30:00 becomes 26:30:00 (2 + 24 × 1).
    ''' </summary>
    Public Function timeObjToMysqlTime(tiempo As TimeSpan) As String
        Dim mensajeTotal As String = tiempo.ToString
        Dim mens1 As String() = mensajeTotal.Split(".")
        ' No dot, or a dot that only precedes fractional seconds (the first part already contains
        ' ':'), means there is no day part, so the text is returned unchanged.
        If mens1.Length = 1 OrElse mens1(0).Contains(":") Then
            Return mensajeTotal
        Else
            Dim mens2 As String() = mens1(1).Split(":")
            mens2(0) = mens2(0) + (24 * mens1(0))
            Return mens2(0) & ":" & mens2(1) & ":" & mens2(2)
        End If
    End Function
End Class
