''' <summary>
''' Carries table, reference and file data as plain properties, with no checks. Only idTabla,
''' nombreTabla and idReferenciado implement Dralemex.iArchivosAdjuntos; anexo, valorIdRef,
''' valorIdTabla, descripcion and tamano are extra. The constructors differ only in which fields
''' they fill, and anything left unset stays Nothing, or zero for tamano.
''' </summary>
Public Class oAdjuntos
    Implements Dralemex.iArchivosAdjuntos
    Private _idTabla As String
    Private _nombreTabla As String
    Private _idRef As String
    Private _anexo As String
    Private _valorIdRef As String
    Private _valorIdTabla As String
    Private _descripcion As String
    Private _tamano As Decimal
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Sets only the table and reference fields; anexo, valorIdTabla and descripcion stay Nothing
    ''' and tamano stays 0.
    ''' </summary>
    Public Sub New(ByVal idTabla As String, ByVal nombreTabla As String, ByVal idRef As String, ByVal valorIdRef As String)
        _idTabla = idTabla
        _nombreTabla = nombreTabla
        _idRef = idRef
        _valorIdRef = valorIdRef
    End Sub
    ''' <summary>
    ''' Same as the four-value form, plus valorIdTabla.
    ''' </summary>
    Public Sub New(ByVal idTabla As String, ByVal nombreTabla As String, ByVal idRef As String, ByVal valorIdRef As String, ByVal valorIdTabla As String)
        _idTabla = idTabla
        _nombreTabla = nombreTabla
        _idRef = idRef
        _valorIdRef = valorIdRef
        _valorIdTabla = valorIdTabla
    End Sub
    ''' <summary>
    ''' Sets everything except valorIdTabla. In the argument order, anexo comes before valorIdRef.
    ''' </summary>
    Public Sub New(ByVal idTabla As String, ByVal nombreTabla As String, ByVal idRef As String, ByVal anexo As String, ByVal valorIdRef As String, ByVal descripcion As String, ByVal tamano As Decimal)
        _idTabla = idTabla
        _nombreTabla = nombreTabla
        _idRef = idRef
        _anexo = anexo
        _valorIdRef = valorIdRef
        _descripcion = descripcion
        _tamano = tamano
    End Sub
    ''' <summary>
    ''' Sets every field. Compared with the seven-value form, valorIdTabla is inserted right after
    ''' valorIdRef.
    ''' </summary>
    Public Sub New(ByVal idTabla As String, ByVal nombreTabla As String, ByVal idRef As String, ByVal anexo As String, ByVal valorIdRef As String, ByVal valorIdTabla As String, ByVal descripcion As String, ByVal tamano As Decimal)
        _idTabla = idTabla
        _nombreTabla = nombreTabla
        _idRef = idRef
        _anexo = anexo
        _valorIdRef = valorIdRef
        _valorIdTabla = valorIdTabla
        _descripcion = descripcion
        _tamano = tamano
    End Sub
    Public Property idTabla As String Implements Dralemex.iArchivosAdjuntos.idTabla
        Get
            Return _idTabla
        End Get
        Set(ByVal value As String)
            _idTabla = value
        End Set
    End Property
    Public Property nombreTabla As String Implements Dralemex.iArchivosAdjuntos.nombreTabla
        Get
            Return _nombreTabla
        End Get
        Set(ByVal value As String)
            _nombreTabla = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _idRef, so the interface name differs from the field and from the constructor
    ''' parameter name.
    ''' </summary>
    Public Property idReferenciado As String Implements Dralemex.iArchivosAdjuntos.idReferenciado
        Get
            Return _idRef
        End Get
        Set(ByVal value As String)
            _idRef = value
        End Set
    End Property
    Public Property anexo As String
        Get
            Return _anexo
        End Get
        Set(ByVal value As String)
            _anexo = value
        End Set
    End Property
    Public Property valorIdRef As String
        Get
            Return _valorIdRef
        End Get
        Set(ByVal value As String)
            _valorIdRef = value
        End Set
    End Property
    Public Property valorIdTabla As String
        Get
            Return _valorIdTabla
        End Get
        Set(ByVal value As String)
            _valorIdTabla = value
        End Set
    End Property
    Public Property descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
    Public Property tamano As Decimal
        Get
            Return _tamano
        End Get
        Set(ByVal value As Decimal)
            _tamano = value
        End Set
    End Property
End Class
