Imports garnerex.VO
''' <summary>
''' Request builder of the individual Qualitas line (Config.Qualitas). Its movement and OPL
''' messages are those of ObjQtasEsp, but with the vehicle's own clave and the plan and payment
''' codes of ObjQtasRC; it adds the card charge of the collection service, with the transaction
''' kind the caller picks, and the OPL cancellation keyed by the user alone.
''' </summary>
Public Class ObjQtas
    Inherits ObjQtasEsp

    ''' <summary>
    ''' TipoTransaccion of the charge: Cobro goes to CobroenLineaXML, the card kinds to
    ''' DomiciliacionenLineaXML.
    ''' </summary>
    Public Enum TpoTrans
        Cobro = 1
        Credito = 2
        Debito = 3
    End Enum

    Public Overrides Function ClaveAmis(ByVal Obj As PolizaVO) As String
        Return Obj.Vehiculo.Qualitas.Clave
    End Function

    Public Overrides Function Paquete(ByVal Tipo As Enums.TipoPlan) As String
        Return New ObjQtasRC().Paquete(Tipo)
    End Function

    Public Overrides Function Pago(ByVal Forma As Enums.FormaPago) As String
        Return New ObjQtasRC().Pago(Forma)
    End Function

    ''' <summary>
    ''' The Cobroenlinea message of ObjQtasRC, sent under the individual line's NoNegocio and with
    ''' the given transaction kind.
    ''' </summary>
    Public Function CobroQualitas(ByVal ObjC As CobroVO, ByVal Obj As PolizaVO, ByVal Tpo As TpoTrans) As XElement
        Dim oElement As XElement = New ObjQtasRC().CobroQualitas(ObjC, Obj)
        With oElement.Element("Transaccion")
            .SetAttributeValue("TipoTransaccion", CInt(Tpo))
            .SetAttributeValue("NoNegocio", Obj.Config.Qualitas.NoNegocio)
        End With
        Return oElement
    End Function

    Public Overloads Function CobroCanOpl(ByVal User As String, ByVal Obj As PolizaVO) As XElement
        Return CobroCanOpl(New CobroVO With {.User = User}, Obj)
    End Function
End Class
