''' <summary>
''' Contract for CRUD on VO.IObjIAM objects, each call returning a Boolean and a by-reference
''' message; Inserta takes the object ByRef, so an implementation may replace the caller's
''' reference.
''' </summary>
Public Interface IGenericoObj
    Function Inserta(ByRef obj As VO.IObjIAM, ByRef msg As String) As Boolean
    Function Selecciona(ByVal id As Int32, ByRef retObj As VO.IObjIAM, ByRef msg As String) As Boolean
    Function Selecciona(ByRef retObj As Collections.Generic.IEnumerable(Of VO.IObjIAM), ByRef msg As String) As Boolean
    Function Elimina(ByVal obj As VO.IObjIAM, ByRef msg As String) As Boolean
    Function Actualiza(ByVal obj As VO.IObjIAM, ByRef msg As String) As Boolean
End Interface
