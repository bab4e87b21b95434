' Defines four data-contract classes that a DataContractSerializer maps to and from XML elements
' in one shared contract namespace. Emisor_Atlas is the outer record: it holds scalar values plus
' arrays of Error_em, Recibos1 and two other element types. DetCoberEA is not referenced by the
' other classes here. Every class follows the same pattern: a private backing field per member, a
' public property marked as a required data member, a setter that stores and raises
' PropertyChanged only when the new value differs, and an ExtensionData slot that keeps
' unrecognised XML so it survives a read-then-write round trip.
Namespace atCotiza
    
    ''' <summary>
    ''' The contract Name and Namespace, not the VB class name, decide which XML element this class
    ''' matches, so renaming the class is harmless but editing either string stops incoming data
    ''' from binding. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' Serializable lets runtime formatters copy the fields directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DetCoberEA", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class DetCoberEA
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from Serializable-style field copying; the DataContractSerializer instead
        ''' reaches this buffer through the IExtensibleDataObject property below.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nullable so that an element sent as nil can be held and told apart from an explicit
        ''' zero.
        ''' </summary>
        Private CoberturaField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A plain Double cannot hold nil, so a nil element for this member fails deserialization
        ''' instead of yielding a default.
        ''' </summary>
        Private DValorField As Double
        
        Private DescripcionField As String
        
        ''' <summary>
        ''' Filled during deserialization with any elements the contract does not declare, and
        ''' written back out on serialization, so newer fields pass through unchanged. Unlike the
        ''' data members, its setter raises no change event.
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
        ''' IsRequired makes deserialization throw a SerializationException when the element is
        ''' absent; a Nullable member still accepts an element marked nil. No Order is given, so
        ''' members are serialized in ordinal name order: Cobertura, DValor, Descripcion (DValor
        ''' comes first because uppercase V sorts before lowercase e).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cobertura() As System.Nullable(Of Long)
            Get
                Return Me.CoberturaField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and Nothing as different from
                ' 0, so assigning 0 over Nothing stores it and raises the event, while assigning
                ' Nothing twice does neither.
                If (Me.CoberturaField.Equals(value) <> true) Then
                    Me.CoberturaField = value
                    Me.RaisePropertyChanged("Cobertura")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DValor() As Double
            Get
                Return Me.DValorField
            End Get
            Set
                ' Double.Equals counts NaN as equal to NaN and 0.0 as equal to -0.0, so assigning
                ' -0.0 over 0.0 neither stores the new sign nor raises the event.
                If (Me.DValorField.Equals(value) <> true) Then
                    Me.DValorField = value
                    Me.RaisePropertyChanged("DValor")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                ' Strings are compared by reference, not content: a different instance with the
                ' same text is stored and still raises PropertyChanged, and only reassigning the
                ' very same instance is skipped.
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes VB create the hidden PropertyChangedEvent delegate field that
        ''' RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter calls this after storing, so listeners always read the new value. The
        ''' delegate is copied to a local before the Nothing test so a handler removed on another
        ''' thread between the test and the call cannot make the call fail. The name passed must
        ''' match the property name exactly, or bound listeners will not refresh that member.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer record of the response. Its array members hold instances of the other contract types,
    ''' and all share the same contract namespace, so nested elements resolve only while those
    ''' namespaces stay identical.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Emisor_Atlas", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Emisor_Atlas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in the other classes, this buffer is skipped by field-level runtime serialization and
        ''' carries unknown elements only through the data-contract path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Twelve members of this class are Nullable(Of Long); each must be present in the XML but
        ''' may be nil, and callers should test HasValue before reading Value.
        ''' </summary>
        Private AEmisionField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The seven amount members are plain Doubles, so a nil element for any of them makes
        ''' deserialization fail rather than produce zero.
        ''' </summary>
        Private DescuentoField As Double
        
        Private DiasVigField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The eight String members are stored as received; nothing here parses or checks their
        ''' text, including those whose names suggest dates.
        ''' </summary>
        Private DigitoVerifField As String
        
        Private EndosoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Array members become Nothing when the element is nil, so code that loops over them must
        ''' check for Nothing first.
        ''' </summary>
        Private Error_emField() As Error_em
        
        Private EstatusField As System.Nullable(Of Long)
        
        Private FecVenPlazoField As String
        
        Private FechaRegField As String
        
        Private FinVigField As String
        
        Private GastosField As Double
        
        Private IVAField As Double
        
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
        
        Private PrimaField As Double
        
        Private PrimaBrutaField As Double
        
        Private PrimaTotalField As Double
        
        Private ProductoField As System.Nullable(Of Long)
        
        Private RecargoField As Double
        
        ''' <summary>
        ''' The property is called Recibos while its element type is Recibos1; the member is written
        ''' as an element named after the property, not after the type.
        ''' </summary>
        Private RecibosField() As Recibos1
        
        Private RutaImpField() As RutaImp
        
        Private SucursalField As String
        
        ''' <summary>
        ''' Lowercase t sorts after every uppercase initial in ordinal order, so this member is
        ''' serialized last.
        ''' </summary>
        Private t_resp_aField() As T_resp_a
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With no Order values, members serialize in ordinal name order, which here matches the
        ''' field list: for example FecVenPlazo comes before FechaReg because V sorts before h, and
        ''' IVA comes before IdAseg because V sorts before d. Renaming a property moves its element
        ''' and can break a receiver that expects a fixed sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property AEmision() As System.Nullable(Of Long)
            Get
                Return Me.AEmisionField
            End Get
            Set
                If (Me.AEmisionField.Equals(value) <> true) Then
                    Me.AEmisionField = value
                    Me.RaisePropertyChanged("AEmision")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Descuento() As Double
            Get
                Return Me.DescuentoField
            End Get
            Set
                If (Me.DescuentoField.Equals(value) <> true) Then
                    Me.DescuentoField = value
                    Me.RaisePropertyChanged("Descuento")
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
        
        ''' <summary>
        ''' The property shares its name with its element type Error_em; the member's XML element
        ''' name comes from the property, while the items inside follow the Error_em contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Error_em() As Error_em()
            Get
                Return Me.Error_emField
            End Get
            Set
                ' Arrays are compared by reference, so changing items inside the current array
                ' raises no event; to notify listeners, assign a new array.
                If (Object.ReferenceEquals(Me.Error_emField, value) <> true) Then
                    Me.Error_emField = value
                    Me.RaisePropertyChanged("Error_em")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Estatus() As System.Nullable(Of Long)
            Get
                Return Me.EstatusField
            End Get
            Set
                If (Me.EstatusField.Equals(value) <> true) Then
                    Me.EstatusField = value
                    Me.RaisePropertyChanged("Estatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FecVenPlazo() As String
            Get
                Return Me.FecVenPlazoField
            End Get
            Set
                ' Reference comparison means assigning an equal but separate string still counts
                ' as a change and raises the event.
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
        Public Property Gastos() As Double
            Get
                Return Me.GastosField
            End Get
            Set
                ' Same Equals rule as the other Double setters: NaN over NaN and -0.0 over 0.0 are
                ' treated as no change.
                If (Me.GastosField.Equals(value) <> true) Then
                    Me.GastosField = value
                    Me.RaisePropertyChanged("Gastos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property IVA() As Double
            Get
                Return Me.IVAField
            End Get
            Set
                If (Me.IVAField.Equals(value) <> true) Then
                    Me.IVAField = value
                    Me.RaisePropertyChanged("IVA")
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
        Public Property Prima() As Double
            Get
                Return Me.PrimaField
            End Get
            Set
                If (Me.PrimaField.Equals(value) <> true) Then
                    Me.PrimaField = value
                    Me.RaisePropertyChanged("Prima")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PrimaBruta() As Double
            Get
                Return Me.PrimaBrutaField
            End Get
            Set
                If (Me.PrimaBrutaField.Equals(value) <> true) Then
                    Me.PrimaBrutaField = value
                    Me.RaisePropertyChanged("PrimaBruta")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each amount is stored exactly as set; the class derives none of them from the others, so
        ''' keeping them consistent is up to the caller or the sender.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PrimaTotal() As Double
            Get
                Return Me.PrimaTotalField
            End Get
            Set
                If (Me.PrimaTotalField.Equals(value) <> true) Then
                    Me.PrimaTotalField = value
                    Me.RaisePropertyChanged("PrimaTotal")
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
        Public Property Recargo() As Double
            Get
                Return Me.RecargoField
            End Get
            Set
                If (Me.RecargoField.Equals(value) <> true) Then
                    Me.RecargoField = value
                    Me.RaisePropertyChanged("Recargo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Recibos() As Recibos1()
            Get
                Return Me.RecibosField
            End Get
            Set
                ' Replacing the receipt array with the same instance is ignored; a different
                ' instance, even with identical items, is stored and announced.
                If (Object.ReferenceEquals(Me.RecibosField, value) <> true) Then
                    Me.RecibosField = value
                    Me.RaisePropertyChanged("Recibos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RutaImp() As RutaImp()
            Get
                Return Me.RutaImpField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RutaImpField, value) <> true) Then
                    Me.RutaImpField = value
                    Me.RaisePropertyChanged("RutaImp")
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
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property t_resp_a() As T_resp_a()
            Get
                Return Me.t_resp_aField
            End Get
            Set
                If (Object.ReferenceEquals(Me.t_resp_aField, value) <> true) Then
                    Me.t_resp_aField = value
                    ' The event name keeps the same lowercase spelling as the property so
                    ' listeners can match it exactly.
                    Me.RaisePropertyChanged("t_resp_a")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise notifications for its own members; each
        ''' class here has its own copy of this method rather than a shared base.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the Emisor_Atlas error array, with its own contract name in the same namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Error_em", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Error_em
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stored exactly as received, with no trimming or length checks.
        ''' </summary>
        Private ConceptoField As String
        
        ''' <summary>
        ''' Nullable, so a nil code can be told apart from a code of zero.
        ''' </summary>
        Private CveErrorField As System.Nullable(Of Long)
        
        Private ErrorField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Keeps any extra elements an error entry carries so they are preserved when it is
        ''' serialized again.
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
        ''' Ordinal order for this class is Concepto, CveError, Error.
        ''' </summary>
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
        ''' The brackets escape the VB keyword Error; the data member and the notification both use
        ''' the plain name Error.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property [Error]() As System.Nullable(Of Long)
            Get
                Return Me.ErrorField
            End Get
            Set
                ' Unchanged values, including Nothing over Nothing, are skipped without raising
                ' the event.
                If (Me.ErrorField.Equals(value) <> true) Then
                    Me.ErrorField = value
                    Me.RaisePropertyChanged("Error")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each of the three setters routes through this method, passing names that match their
        ''' properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One entry of the Emisor_Atlas receipts array; its contract name includes the trailing 1, and
    ''' incoming elements must use that name to bind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Recibos1", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Public Class Recibos1
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from field-level runtime serialization, like the matching fields in the other
        ''' classes.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The Nullable status lets a nil element be held rather than rejected.
        ''' </summary>
        Private EstatusRecField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Both period members are kept as raw strings; the class does not compare their order or
        ''' check their format.
        ''' </summary>
        Private FinVigRecField As String
        
        Private IniVigRecField As String
        
        ''' <summary>
        ''' The five amount members are plain Doubles with no nil support, and none is computed from
        ''' the others.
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
        
        ''' <summary>
        ''' Ordinal order here is EstatusRec, FinVigRec, IniVigRec, RGastos, RIva, RPrima,
        ''' RPrimaTot, RRecargos, Recibo: RPrima comes before RPrimaTot because it is a prefix of
        ''' it, and RRecargos comes before Recibo because uppercase R sorts before lowercase e.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property EstatusRec() As System.Nullable(Of Long)
            Get
                Return Me.EstatusRecField
            End Get
            Set
                If (Me.EstatusRecField.Equals(value) <> true) Then
                    Me.EstatusRecField = value
                    Me.RaisePropertyChanged("EstatusRec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FinVigRec() As String
            Get
                Return Me.FinVigRecField
            End Get
            Set
                ' A new string instance with the same text still counts as a change.
                If (Object.ReferenceEquals(Me.FinVigRecField, value) <> true) Then
                    Me.FinVigRecField = value
                    Me.RaisePropertyChanged("FinVigRec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property IniVigRec() As String
            Get
                Return Me.IniVigRecField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IniVigRecField, value) <> true) Then
                    Me.IniVigRecField = value
                    Me.RaisePropertyChanged("IniVigRec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RGastos() As Double
            Get
                Return Me.RGastosField
            End Get
            Set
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
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RPrimaTot() As Double
            Get
                Return Me.RPrimaTotField
            End Get
            Set
                ' Repeating the same value, with NaN treated as equal to NaN, raises no event.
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
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Recibo() As System.Nullable(Of Long)
            Get
                Return Me.ReciboField
            End Get
            Set
                ' Assigning 0 where the field was Nothing counts as a change and raises the event.
                If (Me.ReciboField.Equals(value) <> true) Then
                    Me.ReciboField = value
                    Me.RaisePropertyChanged("Recibo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The handler is read into a local once, so every subscriber present at that moment
        ''' receives the event, with this receipt as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
