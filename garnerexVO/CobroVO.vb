''' <summary>
''' A charge as CobroDAO.Selecciona builds it from the stored card data and the loaded policy.
''' </summary>
Public Class CobroVO
    Implements IObjIAM
    Public Property User As String
    Public Property DatosPoliza As DatosPolizaClass
    Public Property DatosTarjeta As DatosTarjetaClass
    Public Property DatosTarjetahabiente As DatosTarjetahabienteClass
End Class

Public Class DatosPolizaClass
    Public Property NoPoliza As String
    Public Property Agente As String
    Public Property NoRecibo As String
    Public Property Importe As Decimal
End Class

Public Class DatosTarjetaClass
    Public Property TipoTarjeta As TpoTarjeta
    Public Property Tarjeta As TpoTarjeta
    Public Property NoTarjeta As String
    Public Property CodigoSeguridad As String
    Public Property FechaExpiracion As FechaExpiracionClass
    Public Property IDBanco As String
    Public Property Banco As String
End Class

''' <summary>
''' Mes and Anio stay strings, so a leading zero as entered, such as "05", is kept instead of
''' becoming 5.
''' </summary>
Public Class FechaExpiracionClass
    Public Property Mes As String
    Public Property Anio As String
End Class

Public Class DatosTarjetahabienteClass
    Public Property Nombre As String
    Public Property Telefono As String
    Public Property Email As String
    Public Property Rfc As String
End Class

''' <summary>
''' Visa through Otra take 0 to 5 by position. AmericanExpress, Credito and Debito are aliases equal
''' to Amex (2), TC (4) and TD (3), and Cobro is fixed at 6, the next value after Otra.
''' </summary>
Public Enum TpoTarjeta
    Visa
    MasterCard
    Amex
    TD
    TC
    Otra
    AmericanExpress = Amex
    Credito = TC
    Debito = TD
    Cobro = 6
End Enum
