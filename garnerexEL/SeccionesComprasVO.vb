Public Class SeccionesComprasVO

    Public Property id As Integer
    Public Property descripcion As String
    Public Property clave As String
    Public Property idAreaDepende As Integer
End Class
