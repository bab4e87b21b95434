' Defines five data-contract classes that are exchanged with a remote web service through the
' DataContractSerializer. OIF_Transf is the widest payload and nests arrays of Errores1, Recibos2
' and Rutas, while Cotiza_Atlas wraps three arrays of types declared elsewhere. Every class
' follows one pattern: a private backing field per member, a public property marked as a required
' data member, and a setter that stores a new value and raises PropertyChanged only when the value
' differs under its type's comparison. Each class also carries an ExtensionData slot, so XML
' elements the contract does not know are kept across a read-then-write round trip. No member
' parses, validates or derives anything, so callers must fill in and interpret every value
' themselves.
Option Strict On
Option Explicit On


Namespace atCotiza
    
    ''' <summary>
    ''' The DataContract Name and Namespace fix the element name the serializer reads and writes, so
    ''' renaming the VB class leaves the wire format unchanged. No DataMember in this file sets its
    ''' own Name, so renaming any property changes the element name the serializer reads and writes.
    ''' Serializable additionally lets field-based formatters persist instances, which is why the
    ''' extension data field below is excluded from that path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="OIF_Transf", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class OIF_Transf
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of Serializable (field-based) serialization, because
        ''' ExtensionDataObject is only meant to be filled and read back by the
        ''' DataContractSerializer through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nullable members start as Nothing, and the serializer writes an unset one as a nil
        ''' element rather than as zero, so callers can tell "not supplied" from a real 0.
        ''' </summary>
        Private AEmisionField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Fields and properties are declared in ordinal alphabetical order, matching how the
        ''' serializer orders members that have no explicit Order; for example FecVenPlazo precedes
        ''' FechaReg because uppercase V (86) sorts before lowercase h (104).
        ''' </summary>
        Private DiasVigField As System.Nullable(Of Long)
        
        Private DigitoVerifField As String
        
        Private EndosoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A Nothing array and an empty array are different on the wire: Nothing is written as a
        ''' nil element, while an empty array is written as an element with no items.
        ''' </summary>
        Private ErroresField() As Errores1
        
        ''' <summary>
        ''' Dates and similar values are kept as plain strings, so their format is whatever the peer
        ''' sends or the caller assigns; nothing here parses them or checks that they are well
        ''' formed.
        ''' </summary>
        Private FecVenPlazoField As String
        
        Private FechaRegField As String
        
        Private FinVigField As String
        
        Private IdAsegField As String
        
        Private IncisoField As System.Nullable(Of Long)
        
        Private InicioVigField As String
        
        Private LineaField As System.Nullable(Of Long)
        
        Private NoEmisionField As System.Nullable(Of Long)
        
        Private NoReexpField As System.Nullable(Of Long)
        
        Private OficioAmisField As String
        
        Private PlazoField As System.Nullable(Of Long)
        
        Private PolRenuevaField As System.Nullable(Of Long)
        
        Private PolizaField As System.Nullable(Of Long)
        
        Private ProductoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The element type is Recibos2, declared later in this file; the array is stored by
        ''' reference, so the caller and this object share the same instance.
        ''' </summary>
        Private RecibosField() As Recibos2
        
        ''' <summary>
        ''' Holds Rutas items declared later in this file; as with the other arrays, it is assigned
        ''' by reference and never copied.
        ''' </summary>
        Private RutasField() As Rutas
        
        Private SucursalField As String
        
        ''' <summary>
        ''' On read, the serializer places elements that this contract does not define into this
        ''' object. On write, it emits them again, so assigning Nothing discards them. Changes to
        ''' this property raise no PropertyChanged notification.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes the serializer throw a SerializationException on read when the element
        ''' is absent. A nil element still counts as present, so a Nothing value passes this check.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property AEmision() As System.Nullable(Of Long)
            Get
                Return Me.AEmisionField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and otherwise compares the
                ' contained Long. Setting 5 over 5, or Nothing over Nothing, raises nothing, but
                ' setting 0 over Nothing raises the event because only one side has a value.
                If (Me.AEmisionField.Equals(value) <> true) Then
                    Me.AEmisionField = value
                    ' The field is assigned before the event fires, so any handler that reads the
                    ' property sees the new value.
                    Me.RaisePropertyChanged("AEmision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DiasVig() As System.Nullable(Of Long)
            Get
                Return Me.DiasVigField
            End Get
            Set
                If (Me.DiasVigField.Equals(value) <> true) Then
                    Me.DiasVigField = value
                    Me.RaisePropertyChanged("DiasVig")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DigitoVerif() As String
            Get
                Return Me.DigitoVerifField
            End Get
            Set
                ' ReferenceEquals compares object identity rather than text. A string with the
                ' same characters but built at run time, for example by concatenation, is a
                ' different instance and still raises the event, while reassigning the same
                ' instance or Nothing over Nothing does not.
                If (Object.ReferenceEquals(Me.DigitoVerifField, value) <> true) Then
                    Me.DigitoVerifField = value
                    Me.RaisePropertyChanged("DigitoVerif")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Endoso() As System.Nullable(Of Long)
            Get
                Return Me.EndosoField
            End Get
            Set
                If (Me.EndosoField.Equals(value) <> true) Then
                    Me.EndosoField = value
                    Me.RaisePropertyChanged("Endoso")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Errores() As Errores1()
            Get
                Return Me.ErroresField
            End Get
            Set
                ' Only replacing the whole array is detected. Changing an element inside the
                ' existing array keeps the same reference, raises no event, and is visible to
                ' every holder of that array.
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FecVenPlazo() As String
            Get
                Return Me.FecVenPlazoField
            End Get
            Set
                ' Like every string setter here, this one stores the value as given, with no
                ' trimming, length check or format check.
                If (Object.ReferenceEquals(Me.FecVenPlazoField, value) <> true) Then
                    Me.FecVenPlazoField = value
                    Me.RaisePropertyChanged("FecVenPlazo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FechaReg() As String
            Get
                Return Me.FechaRegField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FechaRegField, value) <> true) Then
                    Me.FechaRegField = value
                    Me.RaisePropertyChanged("FechaReg")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FinVig() As String
            Get
                Return Me.FinVigField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FinVigField, value) <> true) Then
                    Me.FinVigField = value
                    Me.RaisePropertyChanged("FinVig")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property IdAseg() As String
            Get
                Return Me.IdAsegField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdAsegField, value) <> true) Then
                    Me.IdAsegField = value
                    Me.RaisePropertyChanged("IdAseg")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Inciso() As System.Nullable(Of Long)
            Get
                Return Me.IncisoField
            End Get
            Set
                ' Uses the same Nullable comparison as AEmision, so only a change in HasValue or
                ' in the stored number fires a notification.
                If (Me.IncisoField.Equals(value) <> true) Then
                    Me.IncisoField = value
                    Me.RaisePropertyChanged("Inciso")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property InicioVig() As String
            Get
                Return Me.InicioVigField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InicioVigField, value) <> true) Then
                    Me.InicioVigField = value
                    Me.RaisePropertyChanged("InicioVig")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Linea() As System.Nullable(Of Long)
            Get
                Return Me.LineaField
            End Get
            Set
                If (Me.LineaField.Equals(value) <> true) Then
                    Me.LineaField = value
                    Me.RaisePropertyChanged("Linea")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property NoEmision() As System.Nullable(Of Long)
            Get
                Return Me.NoEmisionField
            End Get
            Set
                If (Me.NoEmisionField.Equals(value) <> true) Then
                    Me.NoEmisionField = value
                    Me.RaisePropertyChanged("NoEmision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property NoReexp() As System.Nullable(Of Long)
            Get
                Return Me.NoReexpField
            End Get
            Set
                If (Me.NoReexpField.Equals(value) <> true) Then
                    Me.NoReexpField = value
                    Me.RaisePropertyChanged("NoReexp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and notified like the other strings; an empty string and Nothing are distinct
        ''' values, and switching between them raises the event because they are different
        ''' references.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property OficioAmis() As String
            Get
                Return Me.OficioAmisField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OficioAmisField, value) <> true) Then
                    Me.OficioAmisField = value
                    Me.RaisePropertyChanged("OficioAmis")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Plazo() As System.Nullable(Of Long)
            Get
                Return Me.PlazoField
            End Get
            Set
                If (Me.PlazoField.Equals(value) <> true) Then
                    Me.PlazoField = value
                    Me.RaisePropertyChanged("Plazo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PolRenueva() As System.Nullable(Of Long)
            Get
                Return Me.PolRenuevaField
            End Get
            Set
                If (Me.PolRenuevaField.Equals(value) <> true) Then
                    Me.PolRenuevaField = value
                    Me.RaisePropertyChanged("PolRenueva")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Poliza() As System.Nullable(Of Long)
            Get
                Return Me.PolizaField
            End Get
            Set
                If (Me.PolizaField.Equals(value) <> true) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Producto() As System.Nullable(Of Long)
            Get
                Return Me.ProductoField
            End Get
            Set
                If (Me.ProductoField.Equals(value) <> true) Then
                    Me.ProductoField = value
                    Me.RaisePropertyChanged("Producto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Recibos() As Recibos2()
            Get
                Return Me.RecibosField
            End Get
            Set
                ' Assigning a new array that holds the same receipt objects still counts as a
                ' change, because only the array reference is compared.
                If (Object.ReferenceEquals(Me.RecibosField, value) <> true) Then
                    Me.RecibosField = value
                    Me.RaisePropertyChanged("Recibos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Rutas() As Rutas()
            Get
                Return Me.RutasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RutasField, value) <> true) Then
                    Me.RutasField = value
                    Me.RaisePropertyChanged("Rutas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Sucursal() As String
            Get
                Return Me.SucursalField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SucursalField, value) <> true) Then
                    Me.SucursalField = value
                    Me.RaisePropertyChanged("Sucursal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attached here run synchronously on the thread that calls a setter. With no
        ''' handler attached, RaiseEvent does nothing and the setter only stores the value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed in must match the property name exactly, because listeners such as data
        ''' bindings match on this string. Being Protected, it lets derived classes raise
        ''' notifications for members they add.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Mirrors the pattern of the payload above for a single entry of the Errores array. Its two
    ''' numeric members are nullable Longs and its text member is a string, each required on read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Errores1", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Errores1
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private ConceptoField As String
        
        Private CveErrorField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Backs the bracketed Error property; the field needs no brackets because the Field suffix
        ''' keeps it clear of the keyword.
        ''' </summary>
        Private ErrorField As System.Nullable(Of Long)
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Concepto() As String
            Get
                Return Me.ConceptoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ConceptoField, value) <> true) Then
                    Me.ConceptoField = value
                    Me.RaisePropertyChanged("Concepto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property CveError() As System.Nullable(Of Long)
            Get
                Return Me.CveErrorField
            End Get
            Set
                If (Me.CveErrorField.Equals(value) <> true) Then
                    Me.CveErrorField = value
                    Me.RaisePropertyChanged("CveError")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets are needed because Error is a VB keyword. The serialized element and the
        ''' notification string are both plain "Error", so the brackets do not reach the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property [Error]() As System.Nullable(Of Long)
            Get
                Return Me.ErrorField
            End Get
            Set
                If (Me.ErrorField.Equals(value) <> true) Then
                    Me.ErrorField = value
                    Me.RaisePropertyChanged("Error")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one element of the Recibos array. Unlike the other classes, most of its amounts
    ''' are non-nullable Doubles, so they can never be Nothing and an unset amount is written as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Recibos2", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Recibos2
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private RFechaFinField As String
        
        Private RFechaIniField As String
        
        ''' <summary>
        ''' A Double field defaults to 0.0, so a freshly created instance serializes every amount as
        ''' zero rather than nil. Callers cannot mark an amount as missing.
        ''' </summary>
        Private RGastosField As Double
        
        Private RIvaField As Double
        
        Private RPrimaField As Double
        
        Private RPrimaTotField As Double
        
        Private RRecargosField As Double
        
        Private ReciboField As System.Nullable(Of Long)
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFechaFin() As String
            Get
                Return Me.RFechaFinField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFechaFinField, value) <> true) Then
                    Me.RFechaFinField = value
                    Me.RaisePropertyChanged("RFechaFin")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFechaIni() As String
            Get
                Return Me.RFechaIniField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFechaIniField, value) <> true) Then
                    Me.RFechaIniField = value
                    Me.RaisePropertyChanged("RFechaIni")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RGastos() As Double
            Get
                Return Me.RGastosField
            End Get
            Set
                ' Double Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Assigning NaN
                ' over NaN, or -0.0 over 0.0, therefore raises no event, even though the =
                ' operator would call NaN unequal to itself.
                If (Me.RGastosField.Equals(value) <> true) Then
                    Me.RGastosField = value
                    Me.RaisePropertyChanged("RGastos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RIva() As Double
            Get
                Return Me.RIvaField
            End Get
            Set
                If (Me.RIvaField.Equals(value) <> true) Then
                    Me.RIvaField = value
                    Me.RaisePropertyChanged("RIva")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RPrima() As Double
            Get
                Return Me.RPrimaField
            End Get
            Set
                If (Me.RPrimaField.Equals(value) <> true) Then
                    Me.RPrimaField = value
                    Me.RaisePropertyChanged("RPrima")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' No member of this class computes any amount from the others; each Double is stored
        ''' exactly as assigned or as received.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RPrimaTot() As Double
            Get
                Return Me.RPrimaTotField
            End Get
            Set
                If (Me.RPrimaTotField.Equals(value) <> true) Then
                    Me.RPrimaTotField = value
                    Me.RaisePropertyChanged("RPrimaTot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RRecargos() As Double
            Get
                Return Me.RRecargosField
            End Get
            Set
                If (Me.RRecargosField.Equals(value) <> true) Then
                    Me.RRecargosField = value
                    Me.RaisePropertyChanged("RRecargos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This is the only nullable member of the class, so among its members only it can be
        ''' serialized as nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Recibo() As System.Nullable(Of Long)
            Get
                Return Me.ReciboField
            End Get
            Set
                If (Me.ReciboField.Equals(value) <> true) Then
                    Me.ReciboField = value
                    Me.RaisePropertyChanged("Recibo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes one element of the Rutas array and holds only three strings. They are compared by
    ''' reference in the setters, with no path or format handling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Rutas", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Rutas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private CodigoField As String
        
        Private RutaPolizaField As String
        
        Private RutaReciboField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Members are serialized in ordinal order Codigo, RutaPoliza, RutaRecibo, which matches
        ''' their declaration order here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Codigo() As String
            Get
                Return Me.CodigoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CodigoField, value) <> true) Then
                    Me.CodigoField = value
                    Me.RaisePropertyChanged("Codigo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RutaPoliza() As String
            Get
                Return Me.RutaPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RutaPolizaField, value) <> true) Then
                    Me.RutaPolizaField = value
                    Me.RaisePropertyChanged("RutaPoliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RutaRecibo() As String
            Get
                Return Me.RutaReciboField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RutaReciboField, value) <> true) Then
                    Me.RutaReciboField = value
                    Me.RaisePropertyChanged("RutaRecibo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups three arrays whose element types are declared outside this file. The class itself
    ''' adds no logic beyond storing the arrays and notifying when an array reference is replaced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Cotiza_Atlas", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Cotiza_Atlas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The three array fields start as Nothing and are written as nil elements until the caller
        ''' assigns them.
        ''' </summary>
        Private DatosEndosoField() As DatosEndoso
        
        Private DatosNuevaCotField() As DatosNuevaCot
        
        Private DatosSeguridadField() As DatosSeguridad
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DatosEndoso() As DatosEndoso()
            Get
                Return Me.DatosEndosoField
            End Get
            Set
                ' The comparison is by reference, so a caller that builds a new array with the
                ' same contents still triggers a notification.
                If (Object.ReferenceEquals(Me.DatosEndosoField, value) <> true) Then
                    Me.DatosEndosoField = value
                    Me.RaisePropertyChanged("DatosEndoso")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DatosNuevaCot() As DatosNuevaCot()
            Get
                Return Me.DatosNuevaCotField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DatosNuevaCotField, value) <> true) Then
                    Me.DatosNuevaCotField = value
                    Me.RaisePropertyChanged("DatosNuevaCot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DatosSeguridad() As DatosSeguridad()
            Get
                Return Me.DatosSeguridadField
            End Get
            Set
                ' Because IsRequired is set, a document that omits this element fails to
                ' deserialize, even if the other two arrays are present.
                If (Object.ReferenceEquals(Me.DatosSeguridadField, value) <> true) Then
                    Me.DatosSeguridadField = value
                    Me.RaisePropertyChanged("DatosSeguridad")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser instead of sharing a base class; all five
        ''' inherit directly from Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical to the raisers in the other classes, so a change to how notifications are
        ''' built has to be repeated in all five.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
