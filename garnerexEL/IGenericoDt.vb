''' <summary>
''' Contract for DataTable-based storage: insert, select one by integer id or all, delete by id;
''' each returns Boolean plus a by-reference message.
''' </summary>
Public Interface IGenericoDt
    Function Inserta(ByVal obj As Data.DataTable, ByRef msg As String) As Boolean
    Function Selecciona(ByVal id As Int32, ByRef retInfo As Data.DataTable, ByRef msg As String) As Boolean
    Function Selecciona(ByRef retInfo As Data.DataTable, ByRef msg As String) As Boolean
    Function elimina(ByVal id As Int32, ByRef msg As String) As Boolean
End Interface
