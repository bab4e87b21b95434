' Reads catalog tables through Connection.getDTrsNvIntra and maps each returned row to a list
' item, with one Shared function per catalog: brands, types filtered by brand id, versions
' filtered by type id, and agents. Each function builds a SQL string, fetches a DataTable,
' converts the named columns implicitly, appends a new item per row and returns the filled
' container, and any exception is rethrown to the caller. The lookups keep no state between calls
' and need no particular call order. GuardarCotizacion only groups two data holders: Entrada,
' holding the input fields, and Respuesta, holding one Long IdCotizacion.
Imports System.ServiceModel.OperationContext

Imports garnerex.Vo.Cotiza.Qualitas

Namespace hdCotiza
    Public Class ObtenerMarcas
        ''' <summary>
        ''' On any failure the exception is passed to the caller instead of returning the brands
        ''' read so far.
        ''' </summary>
        Public Shared Function getMarcas(ByVal canal As Integer, ByVal idMoneda As Integer) As qMarcaCotizacion
            ' Created before the Try, so a table with no rows returns this container with nothing
            ' added rather than Nothing.
            Dim marcas As New qMarcaCotizacion
            Dim marca As qMarcaCotizacion.qMarca

            Try
                Dim strSQL As String = "SELECT * FROM GlbCmarcas;"
                ' The empty table created here is replaced at once by the query result, so DT
                ' holds whatever getDTrsNvIntra returns, including Nothing.
                Dim DT As New DataTable
                DT = Connection.getDTrsNvIntra(strSQL)

                ' There is no Nothing check here. A Nothing table throws at .Rows, and the Catch
                ' passes that to the caller.
                For Each Row As DataRow In DT.Rows
                    ' A new instance per row is required. Reusing one object would fill the list
                    ' with references to a single item holding the last row's values.
                    marca = New qMarcaCotizacion.qMarca
                    ' Column values are converted implicitly. A DBNull or non-numeric value throws
                    ' and ends the loop, and the error is passed to the caller.
                    marca.idMarca = Row("marcaid")
                    marca.nombre = Row("marca")
                    marcas.lstMarcas.Add(marca)
                Next
            Catch ex As Exception
                ' Throw without an operand rethrows the same exception and keeps its original
                ' stack trace, which Throw ex would reset.
                Throw

            End Try

            Return marcas
        End Function
    End Class
    Public Class ObtenerTipos
        ''' <summary>
        ''' An exception is passed to the caller. See the Catch below.
        ''' </summary>
        Public Shared Function getTipos(ByVal canal As Integer, ByVal idMoneda As Integer, ByVal idMarca As Integer) As qTipoCotizacion
            Dim tipos As New qTipoCotizacion
            Dim tipo As qTipoCotizacion.qTipo

            Dim strSQL As String = ""
            Try
                ' idMarca is appended as a quoted text literal. For example, idMarca 12 gives
                ' SELECT * FROM GlbCtipos WHERE cve_quali = '12';
                strSQL = "SELECT * FROM GlbCtipos WHERE cve_quali = '" & idMarca & "';"
                Dim DT As New DataTable
                DT = Connection.getDTrsNvIntra(strSQL)
                ' A Nothing table yields an empty list without raising an exception, so the
                ' Catch below does not run.
                If Not DT Is Nothing Then
                    For Each Row As DataRow In DT.Rows
                        tipo = New qTipoCotizacion.qTipo
                        ' Same implicit conversions as in getMarcas. A DBNull in tipoid or tipo
                        ' throws, and the Catch rethrows it, so no partial list is returned.
                        tipo.idTipo = Row("tipoid")
                        tipo.nombre = Row("tipo")
                        tipos.lstTipos.Add(tipo)
                    Next
                End If
            Catch ex As Exception
                ' Any exception, including one partway through the rows, is passed to the caller.
                Throw
            End Try

            ' A Nothing table and a table with no rows both reach this line and return the same
            ' empty container, so callers cannot tell them apart.
            Return tipos
        End Function
    End Class
    Public Class ObtenerVersiones
        ''' <summary>
        ''' On failure the exception is passed to the caller.
        ''' </summary>
        Public Shared Function getVersiones(ByVal canal As Integer, ByVal idMoneda As Integer, ByVal idMarca As Integer, ByVal idTipo As Integer) As qVersionCotizacion
            Dim versiones As New qVersionCotizacion
            Dim version As qVersionCotizacion.qVersion

            Dim strSQL As String = ""
            Try
                ' Here the id is appended without quotes. For example, idTipo 7 gives SELECT *
                ' FROM GlbCsubtipos WHERE cve_quali = 7; and the filter uses only idTipo.
                strSQL = "SELECT * FROM GlbCsubtipos WHERE cve_quali = " & idTipo & ";"

                Dim DT As New DataTable
                DT = Connection.getDTrsNvIntra(strSQL)

                If Not DT Is Nothing Then
                    For Each Row As DataRow In DT.Rows
                        version = New qVersionCotizacion.qVersion
                        version.id = Row("subid")
                        version.Nombre = Row("subtipo")
                        ' Estatus is not read from the table, so every version returned carries
                        ' the fixed text Nov.
                        version.Estatus = "Nov"
                        versiones.lstVersiones.Add(version)
                    Next
                End If
            Catch ex As Exception
                ' A conversion error on any row discards the versions read so far, because nothing
                ' is returned from this path.
                Throw

            End Try

            Return versiones
        End Function
    End Class
    Public Class ObtenerAgentes
        ''' <summary>
        ''' A Nothing table or a bad column value raises an exception that is passed to the caller.
        ''' </summary>
        Public Shared Function getAgentes(ByVal canal As Integer) As qAgenteCotizacion
            Dim agentes As New qAgenteCotizacion
            Dim agente As qAgenteCotizacion.qAgente

            Try
                Dim strSQL As String = "SELECT * FROM GlbCagentes;"
                Dim DT As New DataTable
                DT = Connection.getDTrsNvIntra(strSQL)

                For Each Row As DataRow In DT.Rows
                    agente = New qAgenteCotizacion.qAgente
                    agente.id = Row("claveagentes")
                    agente.Nombre = Row("agente")
                    ' Estatus is fixed at Activo and Canal is copied from the argument, so every
                    ' agent in one result reports the caller's canal whatever the row holds.
                    agente.Estatus = "Activo"
                    agente.Canal = canal
                    agentes.lstAgentes.Add(agente)
                Next
            Catch ex As Exception
                Throw

            End Try

            Return agentes
        End Function
    End Class
    ''' <summary>
    ''' Has no members of its own and only scopes the nested types, so callers refer to them as
    ''' GuardarCotizacion.Entrada and GuardarCotizacion.Respuesta.
    ''' </summary>
    Public Class GuardarCotizacion
        Public Class Entrada
            Dim _Usuario As String
            Dim _IDCanal As Integer
            Dim _IdCotizacionTR As Long
            Dim _IdOriginal As Long
            Dim _IdPromocion As Integer
            Dim _IVA As Decimal
            Dim _IdMoneda As Integer
            Dim _IdVista As Integer
            Dim _IdTipoUso As Integer
            Dim _Cliente As clases.Cliente
            Dim _Asegurado As clases.Asegurado
            Dim _Contratante As clases.Asegurado
            Dim _Conductor As clases.Asegurado
            Dim _Vehiculo As clases.Vehiculo
            ''' <summary>
            ''' The only field initialized at its declaration. The initializer runs during New,
            ''' before the constructor body, so Caract_Vehic is not Nothing on a new Entrada unless
            ''' a caller sets it so.
            ''' </summary>
            Dim _Caract_Vehic As New clases.Caracteristicas_Vehic
            ''' <summary>
            ''' These Decimal amounts start at 0, and their setters store any value as given, with
            ''' no range or sign check.
            ''' </summary>
            Dim _Dan_Mat_Vehic_Drones As Decimal
            Dim _Dan_Mat_Vehic_RC As Decimal
            Dim _Rob_Parc_Vehic_Drones As Decimal
            Dim _Rob_Parc_Vehic_RC As Decimal
            Dim _Rob_Tot_Vehic_Eq_Esp As Decimal
            Dim _RC_Personas As Decimal
            Dim _RC_Bienes As Decimal
            Dim _Gruas As Decimal
            Dim _Asist_Viaj As clases.Cico_Medico
            Dim _Extrajudicial As Decimal
            ''' <summary>
            ''' These String fields stay Nothing until assigned.
            ''' </summary>
            Dim _ConsideracionesAd As String
            Dim _Campos_Adicionales As String

            ''' <summary>
            ''' Only Cliente and Asegurado get instances here. Contratante, Conductor, Vehiculo and
            ''' Asist_Viaj stay Nothing until a caller assigns them, so code that reads their
            ''' members must assign or check them first.
            ''' </summary>
            Public Sub New()
                _Cliente = New clases.Cliente
                _Asegurado = New clases.Asegurado
            End Sub

            ''' <summary>
            ''' Entrada's properties are plain storage: unlike the contract classes in
            ''' hdContractsCotiza.vb, they raise no change events and carry no serialization
            ''' attributes.
            ''' </summary>
            Public Property Usuario() As String
                Get
                    Return _Usuario
                End Get
                Set(value As String)
                    _Usuario = value
                End Set
            End Property
            Public Property IDCanal() As Integer
                Get
                    Return _IDCanal
                End Get
                Set(value As Integer)
                    _IDCanal = value
                End Set
            End Property
            Public Property IdCotizacionTR() As Long
                Get
                    Return _IdCotizacionTR
                End Get
                Set(value As Long)
                    _IdCotizacionTR = value
                End Set
            End Property
            Public Property IdOriginal() As Long
                Get
                    Return _IdOriginal
                End Get
                Set(value As Long)
                    _IdOriginal = value
                End Set
            End Property
            Public Property IdPromocion() As Integer
                Get
                    Return _IdPromocion
                End Get
                Set(value As Integer)
                    _IdPromocion = value
                End Set
            End Property

            Public Property IVA() As Decimal
                Get
                    Return _IVA
                End Get
                Set(ByVal value As Decimal)
                    _IVA = value
                End Set
            End Property

            Public Property IdMoneda() As Integer
                Get
                    Return _IdMoneda
                End Get
                Set(value As Integer)
                    _IdMoneda = value
                End Set
            End Property

            Public Property IdVista() As Integer
                Get
                    Return _IdVista
                End Get
                Set(value As Integer)
                    _IdVista = value
                End Set
            End Property

            Public Property IdTipoUso() As Integer
                Get
                    Return _IdTipoUso
                End Get
                Set(value As Integer)
                    _IdTipoUso = value
                End Set
            End Property

            Public Property Cliente() As clases.Cliente
                Get
                    Return _Cliente
                End Get
                Set(value As clases.Cliente)
                    ' Accepts Nothing, which replaces the instance the constructor created;
                    ' Asegurado's setter behaves the same way.
                    _Cliente = value
                End Set
            End Property

            Public Property Asegurado() As clases.Asegurado
                Get
                    Return _Asegurado
                End Get
                Set(value As clases.Asegurado)
                    _Asegurado = value
                End Set
            End Property

            Public Property Contratante() As clases.Asegurado
                Get
                    Return _Contratante
                End Get
                Set(value As clases.Asegurado)
                    _Contratante = value
                End Set
            End Property

            Public Property Conductor() As clases.Asegurado
                Get
                    Return _Conductor
                End Get
                Set(value As clases.Asegurado)
                    _Conductor = value
                End Set
            End Property

            Public Property Vehiculo() As clases.Vehiculo
                Get
                    Return _Vehiculo
                End Get
                Set(value As clases.Vehiculo)
                    _Vehiculo = value
                End Set
            End Property

            Public Property Caract_Vehic() As clases.Caracteristicas_Vehic
                Get
                    Return _Caract_Vehic
                End Get
                Set(value As clases.Caracteristicas_Vehic)
                    _Caract_Vehic = value
                End Set
            End Property

            Public Property Dan_Mat_Vehic_Drones() As Decimal
                Get
                    Return _Dan_Mat_Vehic_Drones
                End Get
                Set(value As Decimal)
                    _Dan_Mat_Vehic_Drones = value
                End Set
            End Property

            Public Property Dan_Mat_Vehic_RC() As Decimal
                Get
                    Return _Dan_Mat_Vehic_RC
                End Get
                Set(value As Decimal)
                    _Dan_Mat_Vehic_RC = value
                End Set
            End Property

            Public Property Rob_Parc_Vehic_Drones() As Decimal
                Get
                    Return _Rob_Parc_Vehic_Drones
                End Get
                Set(value As Decimal)
                    _Rob_Parc_Vehic_Drones = value
                End Set
            End Property

            Public Property Rob_Parc_Vehic_RC() As Decimal
                Get
                    Return _Rob_Parc_Vehic_RC
                End Get
                Set(value As Decimal)
                    _Rob_Parc_Vehic_RC = value
                End Set
            End Property

            Public Property Rob_Tot_Vehic_Eq_Esp() As Decimal
                Get
                    Return _Rob_Tot_Vehic_Eq_Esp
                End Get
                Set(value As Decimal)
                    _Rob_Tot_Vehic_Eq_Esp = value
                End Set
            End Property

            Public Property RC_Personas() As Decimal
                Get
                    Return _RC_Personas
                End Get
                Set(value As Decimal)
                    _RC_Personas = value
                End Set
            End Property

            Public Property RC_Bienes() As Decimal
                Get
                    Return _RC_Bienes
                End Get
                Set(value As Decimal)
                    _RC_Bienes = value
                End Set
            End Property

            Public Property Gruas() As Decimal
                Get
                    Return _Gruas
                End Get
                Set(value As Decimal)
                    _Gruas = value
                End Set
            End Property

            Public Property Asist_Viaj() As clases.Cico_Medico
                Get
                    Return _Asist_Viaj
                End Get
                Set(value As clases.Cico_Medico)
                    _Asist_Viaj = value
                End Set
            End Property

            Public Property Extrajudicial() As Decimal
                Get
                    Return _Extrajudicial
                End Get
                Set(value As Decimal)
                    _Extrajudicial = value
                End Set
            End Property


            Public Property ConsideracionesAd() As String
                Get
                    Return _ConsideracionesAd
                End Get
                Set(value As String)
                    _ConsideracionesAd = value
                End Set
            End Property

            Public Property Campos_Adicionales() As String
                Get
                    Return _Campos_Adicionales
                End Get
                Set(value As String)
                    _Campos_Adicionales = value
                End Set
            End Property

        End Class

        Public Class Respuesta
            ''' <summary>
            ''' Auto-implemented, so it reads 0 until the caller sets the id.
            ''' </summary>
            Public Property IdCotizacion() As Long
        End Class
    End Class
End Namespace
