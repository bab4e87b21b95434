' Defines the shared contracts for the business entities: every entity carries an integer id
' through iObjetosDralemex, and the catalog, offer, person and administrative-movement interfaces
' add their own properties on top of it. iObjetosServicioDralemex is the matching data-access
' contract. It passes entities only as the base interface and addresses them by that id. The
' enumerations nested in the interfaces give explicit numbers, so integer values convert to
' members by those numbers and not by declaration order.
Imports System.ComponentModel

Namespace Dralemex
#Region "Interfaces"


    ''' <summary>
    ''' A value type: assigning a direccion copies all ten fields, and a default instance has every
    ''' field set to Nothing.
    ''' </summary>
    Public Structure direccion

        Public calle As String
        Public noExterior As String
        Public noInterior As String
        Public colonia As String
        Public localidad As String
        Public referencia As String
        Public municipio As String
        Public estado As String
        Public pais As String
        Public codigoPostal As String
    End Structure

    ''' <summary>
    ''' This id is the key that selecciona and elimina take, so every entity has to expose it.
    ''' </summary>
    Public Interface iObjetosDralemex

        Property id As Integer

    End Interface

    Public Interface iCatalogos
        Inherits iObjetosDralemex

        Property nombre As String
        Property descripcion As String
    End Interface

    Public Interface iOferta
        Inherits iObjetosDralemex

        Property clave As String
        Property nombre As String
        Property descripcion As String
        Property precio As Double
        Property idUnidadMedida As Integer
        ReadOnly Property UnidadMedida As String
        Property idMoneda As Integer
        ReadOnly Property moneda As oMonedas
        Property idEsquemaImpuesto As Integer
        ReadOnly Property impuestos As List(Of oImpuesto)

        ''' <summary>
        ''' Listed out of numeric order: Servicio is declared first but converts to 2 and Producto
        ''' to 1, so code that stores CInt(idtipoProducto) depends on these explicit values.
        ''' </summary>
        Enum tiposProducto
            Servicio = 2
            Producto = 1
            materiprima = 3
            kit = 4
        End Enum

        Property idtipoProducto As tiposProducto
        ReadOnly Property tipoProducto As String
        Property diasEntrega As Integer
        Property anexos As List(Of oAnexo)
        Enum tipoEntrega
            inmediata = 1
            plazos = 2
        End Enum

        Enum tipoVenta
            mayoreo = 1
            menudeo = 2
        End Enum

        Property proveedores As List(Of oProductoProveedor)

    End Interface


    Public Interface iPersonas
        Inherits iObjetosDralemex

        Property nombre As String
        Property apPaterno As String
        Property apMaterno As String
        ReadOnly Property nombreCompleto As String
        ReadOnly Property nombreCompletoPMN As String
        Property fechaNacimiento As DateTime
        ReadOnly Property edad As Integer

        Enum tiposEdoCivil
            Casado = 1
            Soltero = 2
            Divorciado = 3
            Viudo = 4

        End Enum

        Enum tipoSangre
            Opositivo = 1
            Onegativo = 2
            Apositivo = 3
            Anegativo = 4
            Bpositivo = 5
            Bnegativo = 6
            ABpositivo = 7
            ABnegativo = 8
        End Enum

        Enum tipoGenero
            Masculino = 1
            Femenino = 2
        End Enum

        Enum tipoPersona
            Fisica = 1
            Moral = 2
        End Enum

        ''' <summary>
        ''' The only enum here with a zero member: an unassigned field of this type reads as
        ''' Nacional, whereas a default tipoGenero or tipoSangre is 0, which names no member.
        ''' </summary>
        Enum nacionalida
            Nacional = 0
            Extranjero = 1
        End Enum

        Enum causaBaja
            Renuncia = 1
            Despido = 2

        End Enum

        Property edoCivil As tiposEdoCivil
        Property email As String
        Property telefono As String
        Property curp As String
        Property rfc As String
        Property genero As tipoGenero
        Property sangre As tipoSangre

    End Interface

    Public Interface iObjetosServicioDralemex

        ''' <summary>
        ''' Returns the base interface, so callers cast the result to the concrete entity type to
        ''' reach anything beyond id.
        ''' </summary>
        Function selecciona(ByVal id As Integer) As iObjetosDralemex

        ''' <summary>
        ''' inserta and actualiza accept any iObjetosDralemex, so the compiler does not check which
        ''' entity kind is handed to a given service.
        ''' </summary>
        Function inserta(ByVal obj As iObjetosDralemex) As Integer

        Sub actualiza(ByVal obj As iObjetosDralemex)

        Sub elimina(ByVal id As Integer)

    End Interface

    ''' <summary>
    ''' Marks the page and catalog helper services (sFuncionamientoPaginas, sGenerica).
    ''' </summary>
    Public Interface iFuncionamientoDralemex

    End Interface

    Public Interface iCatMovimientosAdministrativos
        Inherits iObjetosDralemex

        Property clave As String
        Property nombre As String
        Property descripcion As String
        ''' <summary>
        ''' Cargo is 1 and Abono 2; idTipoCuenta stores one of these, while TipoCuenta only exposes
        ''' text for it.
        ''' </summary>
        Enum tiposMovsAdministrativos
            Cargo = 1
            Abono = 2
        End Enum

        ''' <summary>
        ''' Numbered like tiposMovsAdministrativos: Salida is 1 like Cargo and Entrada is 2 like
        ''' Abono, so a bare integer does not show which enum it belongs to.
        ''' </summary>
        Enum tiposMovsAlmacen
            Salida = 1
            Entrada = 2
        End Enum

        Property idTipoCuenta As tiposMovsAdministrativos


        ReadOnly Property TipoCuenta As String

        Property reqReferencia As Boolean

        Property idCuentaContable As Integer

        Enum tipoFactura
            Impresa = 1
            Electronica = 2
        End Enum

        Enum tiposEventosMovsProgramados
            SalidasXVenta = 1
            EntradasXDevolucionVenta = 2
            EntradasXCompra = 3
            SalidasXDevolucionCompra = 4
            SalidasXProduccion = 5
        End Enum

        ''' <summary>
        ''' idTipoDocumento holds one of these; values run 1 through 8 with no gaps, so no document
        ''' kind is 0.
        ''' </summary>
        Enum tiposDocsAdministrativos
            Cotizacion = 1
            Pedido = 2
            Factura = 3
            ventaDirecta = 4
            compra = 5
            devolucionCompra = 6
            compraDirecta = 7
            solicitudProduccion = 8

        End Enum

        Property idTipoDocumento As tiposDocsAdministrativos


    End Interface

    ''' <summary>
    ''' idTabla and idReferenciado are Strings, while iObjetosDralemex.id is an Integer, so ids must
    ''' be converted when linking an attachment.
    ''' </summary>
    Public Interface iArchivosAdjuntos

        Property nombreTabla As String
        Property idTabla As String
        Property idReferenciado As String

    End Interface

#End Region
End Namespace
