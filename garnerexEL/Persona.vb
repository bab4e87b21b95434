''' <summary>
''' Six plain data classes, each implementing iPolizaObj through its ID and No properties, so
''' callers can hold any of them through that interface and reach the other fields through the
''' concrete type. In each class, ID, No and App sit on private backing fields whose setters store
''' the value unchanged, and every other member is an auto-property. No member runs logic, validates
''' input or links one property to another, so whatever a caller assigns is read back as is, and
''' unset members keep their type defaults. No call order is needed.
''' </summary>
Public Class ObjCotizacion
    Implements iPolizaObj
    ''' <summary>
    ''' These fields are the only storage behind ID, No and App, and the setters do no checking, so
    ''' Nothing or an empty string is kept and returned as given.
    ''' </summary>
    Private _id As Integer
    Private _No As String
    Private _App As String
    ''' <summary>
    ''' The Implements clause maps this to the interface member, so writing through an iPolizaObj
    ''' reference or through ObjCotizacion changes the same _id.
    ''' </summary>
    Public Property ID As Integer Implements iPolizaObj.ID
        Set(value As Integer)
            _id = value
        End Set
        Get
            Return _id
        End Get
    End Property
    Public Property No As String Implements iPolizaObj.No
        Set(value As String)
            _No = value
        End Set
        Get
            Return _No
        End Get
    End Property
    ''' <summary>
    ''' App has no Implements clause, so it can be read or set only through the concrete class,
    ''' never through iPolizaObj.
    ''' </summary>
    Public Property App As String
        Set(value As String)
            _App = value
        End Set
        Get
            Return _App
        End Get
    End Property


    ''' <summary>
    ''' An unset Date here holds Date.MinValue, not an empty value, so callers must check for it
    ''' themselves.
    ''' </summary>
    Public Property FechaExpedicion As Date
    Public Property FechaInicial As Date
    Public Property FechaFinal As Date
    Public Property Nacimiento As Date
    ''' <summary>
    ''' Edad is stored apart from Nacimiento and nothing computes one from the other, so the two can
    ''' disagree.
    ''' </summary>
    Public Property Edad As Integer
    Public Property Descripcion As String
    Public Property Modelo As String
    Public Property CP As String
    Public Property Sexo As String

    ''' <summary>
    ''' These Long identifiers default to 0 when never assigned.
    ''' </summary>
    Public Property TipoID As Long
    Public Property MarcaID As Long
    Public Property ModeloID As Long
    Public Property AñoID As Long
    Public Property VersionID As Long
    Public Property Delegacion As String
    Public Property Estado As String
    Public Property Ciudad As String
    ''agregados

    Public Property _Nombre As String
    ''' <summary>
    ''' Despite the leading underscore, this and the neighbouring underscore members are public
    ''' auto-properties, not private backing fields like _id above.
    ''' </summary>
    Public Property _Correo As String
    Public Property _Telefono As String
    ''' <summary>
    ''' _Valor and _Pasajeros default to 0 if never set.
    ''' </summary>
    Public Property _Valor As Decimal
    Public Property _Vin As String
    Public Property _Pasajeros As Integer
End Class
''' <summary>
''' Same ID, No and App pattern as ObjCotizacion, plus the fields that follow.
''' </summary>
Public Class ObjPersona
    Implements iPolizaObj
    'Todo poliza debe contemplar la interface basica
    Private _id As Integer
    Private _No As String
    Private _App As String
    Public Property ID As Integer Implements iPolizaObj.ID
        Set(value As Integer)
            _id = value
        End Set
        Get
            Return _id
        End Get
    End Property
    Public Property No As String Implements iPolizaObj.No
        Set(value As String)
            _No = value
        End Set
        Get
            Return _No
        End Get
    End Property
    Public Property App As String
        Set(value As String)
            _App = value
        End Set
        Get
            Return _App
        End Get
    End Property

    'Extension key=1
    Public Property RazonSoc As String
    ''' <summary>
    ''' RazonSoc and the split name fields sit side by side and the class forces neither, so any mix
    ''' of them may be filled.
    ''' </summary>
    Public Property Nombre As String
    Public Property ApellidoP As String
    Public Property ApellidoM As String
    Public Property Correo As String
    Public Property Telefono As String
    Public Property Celular As String
    Public Property Rfc As String
    Public Property Nacimiento As Date
    Public Property Ocupacion As String
    ''' <summary>
    ''' As in ObjCotizacion, Edad is independent of Nacimiento.
    ''' </summary>
    Public Property Edad As Integer
    Public Property TipoRFC As String
    ''' <summary>
    ''' FechaConstitucion stays Date.MinValue unless set.
    ''' </summary>
    Public Property FechaConstitucion As Date
    Public Property Lada As String
End Class
''' <summary>
''' Same ID, No and App pattern, holding address text fields.
''' </summary>
Public Class ObjDireccion
    Implements iPolizaObj
    'Todo poliza debe contemplar la interface basica
    Private _id As Integer
    Private _No As String
    Private _App As String
    Public Property ID As Integer Implements iPolizaObj.ID
        Set(value As Integer)
            _id = value
        End Set
        Get
            Return _id
        End Get
    End Property
    Public Property No As String Implements iPolizaObj.No
        Set(value As String)
            _No = value
        End Set
        Get
            Return _No
        End Get
    End Property
    Public Property App As String
        Set(value As String)
            _App = value
        End Set
        Get
            Return _App
        End Get
    End Property

    'Extension key=2
    Public Property Nacionalidad As String
    Public Property Entidad As String
    Public Property Direccion As String
    Public Property Colonia As String
    Public Property Delegacion As String 'Municipio
    Public Property Estado As String
    ''' <summary>
    ''' Numbers and the postal code are strings, so a code such as "01000" keeps its leading zero,
    ''' which would become 1000 if stored as Integer.
    ''' </summary>
    Public Property NoInt As String
    Public Property NoExt As String
    Public Property CodPostal As String

End Class
''' <summary>
''' Same ID, No and App pattern, with three vehicle text fields.
''' </summary>
Public Class ObjVehiculo
    Implements iPolizaObj
    'Todo poliza debe contemplar la interface basica
    Private _id As Integer
    Private _No As String
    Private _App As String
    Public Property ID As Integer Implements iPolizaObj.ID
        Set(value As Integer)
            _id = value
        End Set
        Get
            Return _id
        End Get
    End Property
    Public Property No As String Implements iPolizaObj.No
        Set(value As String)
            _No = value
        End Set
        Get
            Return _No
        End Get
    End Property
    Public Property App As String
        Set(value As String)
            _App = value
        End Set
        Get
            Return _App
        End Get
    End Property

    'Extension key=999
    Public Property NoSerie As String
    Public Property Placas As String
    Public Property NoMotor As String
End Class
''' <summary>
''' Same ID, No and App pattern, with further text fields.
''' </summary>
Public Class ObjAdicionales
    Implements iPolizaObj
    'Todo poliza debe contemplar la interface basica
    Private _id As Integer
    Private _No As String
    Private _App As String
    Public Property ID As Integer Implements iPolizaObj.ID
        Set(value As Integer)
            _id = value
        End Set
        Get
            Return _id
        End Get
    End Property
    Public Property No As String Implements iPolizaObj.No
        Set(value As String)
            _No = value
        End Set
        Get
            Return _No
        End Get
    End Property
    Public Property App As String
        Set(value As String)
            _App = value
        End Set
        Get
            Return _App
        End Get
    End Property

    'Extension key=5
    Public Property Profesion As String
    Public Property FolioMercantil As String
    Public Property Giro As String
    Public Property Identificacion As String
    Public Property NoIdentificacion As String
    Public Property ApodLegal As String
    Public Property Gobierno As String
    Public Property Cargo As String
End Class
''' <summary>
''' Same ID, No and App pattern, with payment fields.
''' </summary>
Public Class ObjTarjeta
    Implements iPolizaObj
    'Todo poliza debe contemplar la interface basica
    Private _id As Integer
    Private _No As String
    Private _App As String
    Public Property ID As Integer Implements iPolizaObj.ID
        Set(value As Integer)
            _id = value
        End Set
        Get
            Return _id
        End Get
    End Property
    Public Property No As String Implements iPolizaObj.No
        Set(value As String)
            _No = value
        End Set
        Get
            Return _No
        End Get
    End Property
    Public Property App As String
        Set(value As String)
            _App = value
        End Set
        Get
            Return _App
        End Get
    End Property

    'Extension key=4
    Public Property ModoPago As String
    Public Property CodBanco As String
    Public Property Banco As String
    Public Property Titular As String
    Public Property NoTarjeta As String
    ''' <summary>
    ''' Vencimiento, Mes and Anio are separate strings, and no code here joins or compares them, so
    ''' they may disagree.
    ''' </summary>
    Public Property Vencimiento As String
    Public Property Mes As String
    Public Property Anio As String
    Public Property CodSeguridad As String
    Public Property Tipo As String
    ''' <summary>
    ''' TipoTarjeta and Meses are Integers that read 0 when never assigned.
    ''' </summary>
    Public Property TipoTarjeta As Integer
    Public Property Meses As Integer


End Class
