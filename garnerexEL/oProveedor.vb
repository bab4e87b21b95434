''' <summary>
''' Holds one supplier record as plain read-write properties. id is an Integer required by
''' iObjetosDralemex, tipo uses the Dralemex.iPersonas.tipoPersona enum, and every other property is
''' a String, each backed by its own private field. Setters store the value exactly as given, with
''' no parsing, trimming or checks, so empty strings and Nothing are kept. oProductoProveedor reads
''' clave and nombre through its private supplier reference.
''' </summary>
Public Class oProveedor
    Implements Dralemex.iObjetosDralemex

    ''' <summary>
    ''' id is auto-implemented and is the member the interface exposes. It is 0 until assigned.
    ''' </summary>
    Public Property id As Integer Implements Dralemex.iObjetosDralemex.id

    ''' <summary>
    ''' oProductoProveedor.claveProveedor reads this property. FiltraLista finds getters by building
    ''' "get_" plus the property name at run time. Renaming this or any other property therefore
    ''' breaks callers that pass the old name as a string, and the compiler does not catch it.
    ''' </summary>
    Public Property clave() As String
        Get
            Return _clave
        End Get
        Set(value As String)
            _clave = value
        End Set
    End Property
    Private _clave As String

    ''' <summary>
    ''' oProductoProveedor.nombreProveedor reads this property.
    ''' </summary>
    Public Property nombre() As String
        Get
            Return _nombre
        End Get
        Set(value As String)
            _nombre = value
        End Set
    End Property
    Private _nombre As String

    ''' <summary>
    ''' direccion, colonia, ciudad, estado and cp are separate strings. Nothing in this class joins
    ''' them or checks that they agree with each other.
    ''' </summary>
    Public Property direccion() As String
        Get
            Return _direccion
        End Get
        Set(value As String)
            _direccion = value
        End Set
    End Property
    Private _direccion As String

    Public Property colonia() As String
        Get
            Return _colonia
        End Get
        Set(value As String)
            _colonia = value
        End Set
    End Property
    Private _colonia As String

    Public Property ciudad() As String
        Get
            Return _ciudad
        End Get
        Set(value As String)
            _ciudad = value
        End Set
    End Property
    Private _ciudad As String

    Public Property estado() As String
        Get
            Return _estado
        End Get
        Set(value As String)
            _estado = value
        End Set
    End Property
    Private _estado As String

    ''' <summary>
    ''' cp is a String rather than a number, so any leading zeros are kept as typed.
    ''' </summary>
    Public Property cp() As String
        Get
            Return _cp
        End Get
        Set(value As String)
            _cp = value
        End Set
    End Property
    Private _cp As String

    ''' <summary>
    ''' rfc and curp are stored as given, with no length or format check.
    ''' </summary>
    Public Property rfc() As String
        Get
            Return _rfc
        End Get
        Set(value As String)
            _rfc = value
        End Set
    End Property
    Private _rfc As String

    Public Property curp() As String
        Get
            Return _curp
        End Get
        Set(value As String)
            _curp = value
        End Set
    End Property
    Private _curp As String

    Public Property telefono() As String
        Get
            Return _telefono
        End Get
        Set(value As String)
            _telefono = value
        End Set
    End Property
    Private _telefono As String

    Public Property fax() As String
        Get
            Return _fax
        End Get
        Set(value As String)
            _fax = value
        End Set
    End Property
    Private _fax As String

    Public Property pagweb() As String
        Get
            Return _pagweb
        End Get
        Set(value As String)
            _pagweb = value
        End Set
    End Property
    Private _pagweb As String

    ''' <summary>
    ''' dcredito and the other values that follow are also Strings, so any arithmetic needs the
    ''' caller to convert them first. FiltraLista's "&lt;" and "&gt;" compare them with Criterio as
    ''' text, so "9" counts as greater than "10".
    ''' </summary>
    Public Property dcredito() As String
        Get
            Return _dcredito
        End Get
        Set(value As String)
            _dcredito = value
        End Set
    End Property
    Private _dcredito As String

    Public Property rev() As String
        Get
            Return _rev
        End Get
        Set(value As String)
            _rev = value
        End Set
    End Property
    Private _rev As String

    Public Property pag() As String
        Get
            Return _pag
        End Get
        Set(value As String)
            _pag = value
        End Set
    End Property
    Private _pag As String

    Public Property revpag() As String
        Get
            Return _revpag
        End Get
        Set(value As String)
            _revpag = value
        End Set
    End Property
    Private _revpag As String

    Public Property limcre() As String
        Get
            Return _limcre
        End Get
        Set(value As String)
            _limcre = value
        End Set
    End Property
    Private _limcre As String

    Public Property descuento() As String
        Get
            Return _descuento
        End Get
        Set(value As String)
            _descuento = value
        End Set
    End Property
    Private _descuento As String

    ''' <summary>
    ''' saldo follows the same text-ordering rule when filtered with "&lt;" or "&gt;". A value such
    ''' as "1,500" stays as those characters.
    ''' </summary>
    Public Property saldo() As String
        Get
            Return _saldo
        End Get
        Set(value As String)
            _saldo = value
        End Set
    End Property
    Private _saldo As String

    Public Property vendedor() As String
        Get
            Return _vendedor
        End Get
        Set(value As String)
            _vendedor = value
        End Set
    End Property
    Private _vendedor As String

    Public Property retencion() As String
        Get
            Return _retencion
        End Get
        Set(value As String)
            _retencion = value
        End Set
    End Property
    Private _retencion As String

    Public Property porcreten() As String
        Get
            Return _porcreten
        End Get
        Set(value As String)
            _porcreten = value
        End Set
    End Property
    Private _porcreten As String

    Public Property ventasan() As String
        Get
            Return _ventasan
        End Get
        Set(value As String)
            _ventasan = value
        End Set
    End Property
    Private _ventasan As String

    ''' <summary>
    ''' upfecha, uvfecha and the matching docto and monto fields are plain text too. Ordering
    ''' comparisons on them order by characters, not by any parsed value.
    ''' </summary>
    Public Property upfecha() As String
        Get
            Return _upfecha
        End Get
        Set(value As String)
            _upfecha = value
        End Set
    End Property
    Private _upfecha As String

    Public Property updocto() As String
        Get
            Return _updocto
        End Get
        Set(value As String)
            _updocto = value
        End Set
    End Property
    Private _updocto As String

    Public Property upmonto() As String
        Get
            Return _upmonto
        End Get
        Set(value As String)
            _upmonto = value
        End Set
    End Property
    Private _upmonto As String

    Public Property uvfecha() As String
        Get
            Return _uvfecha
        End Get
        Set(value As String)
            _uvfecha = value
        End Set
    End Property
    Private _uvfecha As String

    Public Property uvdocto() As String
        Get
            Return _uvdocto
        End Get
        Set(value As String)
            _uvdocto = value
        End Set
    End Property
    Private _uvdocto As String

    Public Property uvmonto() As String
        Get
            Return _uvmonto
        End Get
        Set(value As String)
            _uvmonto = value
        End Set
    End Property
    Private _uvmonto As String

    Public Property extension() As String
        Get
            Return _extension
        End Get
        Set(value As String)
            _extension = value
        End Set
    End Property
    Private _extension As String

    ''' <summary>
    ''' tipo is the only property besides id that is not a String. Until it is set, it holds the
    ''' tipoPersona enum's zero value.
    ''' </summary>
    Public Property tipo() As Dralemex.iPersonas.tipoPersona
        Get
            Return _tipo
        End Get
        Set(value As Dralemex.iPersonas.tipoPersona)
            _tipo = value
        End Set
    End Property
    Private _tipo As Dralemex.iPersonas.tipoPersona

    Public Property dirfisc() As String
        Get
            Return _dirfisc
        End Get
        Set(value As String)
            _dirfisc = value
        End Set
    End Property
    Private _dirfisc As String

    ''' <summary>
    ''' datosAdicionales is free text with no structure enforced here.
    ''' </summary>
    Public Property datosAdicionales() As String
        Get
            Return _datosAdicionales
        End Get
        Set(value As String)
            _datosAdicionales = value
        End Set
    End Property
    Private _datosAdicionales As String
End Class
