''' <summary>
''' Operations on iPolizaObj values, most of them keyed by a string number passed as no, each
''' returning a Boolean and handing back a message string by reference. Inserta and InsertaL both
''' create a record; the Actualiza family and Adicionales and Tarjeta update a record identified by
''' no. Recibo is overloaded five ways: with just an object, with no, with no and a string rec, a
''' lookup filling retObj by no and an integer rec, and a lookup returning every item. The lookup
''' puts rec last, after msg, so its signature stays distinct from the string-rec overload.
''' </summary>
Public Interface iPolizaFunc
    Function Inserta(ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function InsertaL(ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function Actualiza(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function ActualizaP(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function ActualizaE(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function ActualizaA(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function ActualizaC(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function ActualizaDa(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function ActualizaDc(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function ActualizaV(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function Adicionales(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function Tarjeta(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function Recibo(ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function Recibo(ByVal no As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function Recibo(ByVal no As String, ByVal rec As String, ByVal obj As iPolizaObj, ByRef msg As String) As Boolean
    Function Recibo(ByVal no As String, ByRef retObj As iPolizaObj, ByRef msg As String, ByVal rec As Integer) As Boolean
    Function Recibo(ByRef retObj As Collections.Generic.IEnumerable(Of iPolizaObj), ByRef msg As String) As Boolean
End Interface
