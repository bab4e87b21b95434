' Defines the data contracts a web service exchanges: an error record (Errores), a plan result
' (Planes) that owns arrays of coverage items (Coberturas) and receipt items (Recibos), and those
' two child types. Each class keeps one private backing field per member and exposes it through a
' property marked as a required data member. Each setter raises PropertyChanged only when the
' incoming value differs from the stored one. Data comes in through the serializer, which fills
' properties by element name, and goes out to bound listeners through the change events. Elements
' the service sends that no property matches are kept in ExtensionData, so they are written back
' on reserialization. None of the classes computes, validates or cross-checks values; amounts,
' codes and date texts are stored exactly as assigned.
Namespace atCotiza
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Errores", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Errores
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements the serializer could not map to a member of Errores, so reading and
        ''' then rewriting an instance keeps them. NonSerialized keeps this bag out of binary
        ''' serialization under the Serializable attribute, so a binary copy loses those extra
        ''' elements.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Backing field for Concepto; it stays Nothing until the serializer or a caller assigns
        ''' it.
        ''' </summary>
        Private ConceptoField As String
        
        ''' <summary>
        ''' Nullable so the service can send an explicit nil element. Nullable Equals treats two
        ''' empty values as equal, so assigning Nothing twice raises no event.
        ''' </summary>
        Private CveErrorField As System.Nullable(Of Long)
        
        Private ErrorField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Hidden from property grids and designers because it only carries unmatched XML, not
        ''' business data.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes deserialization throw a SerializationException when the Concepto
        ''' element is absent; an element that is present but nil still yields Nothing. The element
        ''' name comes from the property name, so renaming the property changes the XML contract.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Concepto() As String
            Get
                Return Me.ConceptoField
            End Get
            Set
                ' Strings are compared by reference, not by content. An equal string held in a
                ' different instance is still stored and raises PropertyChanged, while the very
                ' same instance does nothing.
                If (Object.ReferenceEquals(Me.ConceptoField, value) <> true) Then
                    Me.ConceptoField = value
                    ' Raised after the field is updated, so handlers that read Concepto see the
                    ' new value.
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
                ' Nullable(Of Long).Equals compares values: 5 against 5 is no change, Nothing
                ' against 5 is a change, and Nothing against Nothing is no change.
                If (Me.CveErrorField.Equals(value) <> true) Then
                    Me.CveErrorField = value
                    Me.RaisePropertyChanged("CveError")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets escape the Error keyword. The data member and the change notification both
        ''' use the plain name Error.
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
        
        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
        ''' reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate to a local first. A handler removed on another thread between
            ' the check and the call then cannot leave a Nothing delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers nothing happens, so setters stay cheap when the object is not
            ' bound.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Planes", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Planes
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unmatched elements inside a Planes element land here. Its Coberturas and Recibos
        ''' children each keep their own separate bag.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Child coverages for this plan. The array is held by reference, so changing an element
        ''' inside it raises no event on Planes.
        ''' </summary>
        Private CoberturasField() As Coberturas
        
        ''' <summary>
        ''' The P-prefixed Double fields are plan-level amounts stored as assigned. This class never
        ''' sums coverages or receipts into them, so they are not kept in step with the children.
        ''' </summary>
        Private PDescField As Double
        
        Private PGastosField As Double
        
        Private PIvaField As Double
        
        Private PPriBrutaField As Double
        
        Private PPrimaField As Double
        
        Private PPrimaTotField As Double
        
        Private PRecargosField As Double
        
        ''' <summary>
        ''' Plan identifier; it is Nothing when the service sends a nil value.
        ''' </summary>
        Private PlanField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Receipts for this plan, held the same way as the coverage array, with no link kept
        ''' between the two arrays.
        ''' </summary>
        Private RecibosField() As Recibos
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Required, so a missing Coberturas element aborts deserialization; a nil element yields
        ''' Nothing, which callers iterating the array must check for.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Coberturas() As Coberturas()
            Get
                Return Me.CoberturasField
            End Get
            Set
                ' Only a different array instance counts as a change. Replacing items in place or
                ' reassigning the same array raises nothing, so assign a new array to notify
                ' listeners.
                If (Object.ReferenceEquals(Me.CoberturasField, value) <> true) Then
                    Me.CoberturasField = value
                    Me.RaisePropertyChanged("Coberturas")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PDesc() As Double
            Get
                Return Me.PDescField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0, so neither
                ' pair triggers a notification. Any other difference does, for example 10.5
                ' followed by 10.25.
                If (Me.PDescField.Equals(value) <> true) Then
                    Me.PDescField = value
                    Me.RaisePropertyChanged("PDesc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PGastos() As Double
            Get
                Return Me.PGastosField
            End Get
            Set
                If (Me.PGastosField.Equals(value) <> true) Then
                    Me.PGastosField = value
                    Me.RaisePropertyChanged("PGastos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PIva() As Double
            Get
                Return Me.PIvaField
            End Get
            Set
                ' The value is stored without rounding. A result such as 0.1 + 0.2 differs from
                ' 0.3 and therefore counts as a change.
                If (Me.PIvaField.Equals(value) <> true) Then
                    Me.PIvaField = value
                    Me.RaisePropertyChanged("PIva")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PPriBruta() As Double
            Get
                Return Me.PPriBrutaField
            End Get
            Set
                If (Me.PPriBrutaField.Equals(value) <> true) Then
                    Me.PPriBrutaField = value
                    Me.RaisePropertyChanged("PPriBruta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PPrima() As Double
            Get
                Return Me.PPrimaField
            End Get
            Set
                If (Me.PPrimaField.Equals(value) <> true) Then
                    Me.PPrimaField = value
                    Me.RaisePropertyChanged("PPrima")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PPrimaTot() As Double
            Get
                Return Me.PPrimaTotField
            End Get
            Set
                ' PPrimaTot is not recomputed from PPrima, PGastos, PRecargos or PIva; setting
                ' those leaves it untouched.
                If (Me.PPrimaTotField.Equals(value) <> true) Then
                    Me.PPrimaTotField = value
                    Me.RaisePropertyChanged("PPrimaTot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PRecargos() As Double
            Get
                Return Me.PRecargosField
            End Get
            Set
                If (Me.PRecargosField.Equals(value) <> true) Then
                    Me.PRecargosField = value
                    Me.RaisePropertyChanged("PRecargos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Plan() As System.Nullable(Of Long)
            Get
                Return Me.PlanField
            End Get
            Set
                ' The value check matches CveError in Errores, so listeners hear about Plan only
                ' on a real change, including a switch to or from Nothing.
                If (Me.PlanField.Equals(value) <> true) Then
                    Me.PlanField = value
                    Me.RaisePropertyChanged("Plan")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Recibos() As Recibos()
            Get
                Return Me.RecibosField
            End Get
            Set
                ' The same reference rule as Coberturas applies: a fresh array with identical
                ' receipts still notifies.
                If (Object.ReferenceEquals(Me.RecibosField, value) <> true) Then
                    Me.RecibosField = value
                    Me.RaisePropertyChanged("Recibos")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class carries its own copy of this helper because the four types share no base
        ''' class beyond Object. A change to the notification pattern has to be repeated in every
        ''' class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Coberturas", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Coberturas
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unmatched elements of a single coverage are kept here, one bag per array item.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Coverage identifier; it is Nothing for a nil element.
        ''' </summary>
        Private CoberturaField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Deducible is a plain Double. UnidadDed is stored separately next to it, and nothing here
        ''' relates the two.
        ''' </summary>
        Private DeducibleField As Double
        
        Private PrimaField As Double
        
        ''' <summary>
        ''' PrimaAnual and Prima are independent fields; neither is derived from the other here.
        ''' </summary>
        Private PrimaAnualField As Double
        
        Private SumaAsegField As Double
        
        ''' <summary>
        ''' Nullable codes such as TipoCalCob and UnidadDed are passed through without
        ''' interpretation.
        ''' </summary>
        Private TipoCalCobField As System.Nullable(Of Long)
        
        Private UnidadDedField As System.Nullable(Of Long)
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataContractSerializer orders members without an Order value alphabetically by name.
        ''' Adding a member whose name sorts earlier therefore shifts the element positions that the
        ''' service sees.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cobertura() As System.Nullable(Of Long)
            Get
                Return Me.CoberturaField
            End Get
            Set
                If (Me.CoberturaField.Equals(value) <> true) Then
                    Me.CoberturaField = value
                    Me.RaisePropertyChanged("Cobertura")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Deducible() As Double
            Get
                Return Me.DeducibleField
            End Get
            Set
                ' Setting Deducible notifies only for itself; listeners that display related
                ' amounts must refresh them on their own.
                If (Me.DeducibleField.Equals(value) <> true) Then
                    Me.DeducibleField = value
                    Me.RaisePropertyChanged("Deducible")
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
        Public Property PrimaAnual() As Double
            Get
                Return Me.PrimaAnualField
            End Get
            Set
                If (Me.PrimaAnualField.Equals(value) <> true) Then
                    Me.PrimaAnualField = value
                    Me.RaisePropertyChanged("PrimaAnual")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property SumaAseg() As Double
            Get
                Return Me.SumaAsegField
            End Get
            Set
                If (Me.SumaAsegField.Equals(value) <> true) Then
                    Me.SumaAsegField = value
                    Me.RaisePropertyChanged("SumaAseg")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required like the other members, so a response missing TipoCalCob fails to deserialize
        ''' even though the type accepts Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property TipoCalCob() As System.Nullable(Of Long)
            Get
                Return Me.TipoCalCobField
            End Get
            Set
                If (Me.TipoCalCobField.Equals(value) <> true) Then
                    Me.TipoCalCobField = value
                    Me.RaisePropertyChanged("TipoCalCob")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property UnidadDed() As System.Nullable(Of Long)
            Get
                Return Me.UnidadDedField
            End Get
            Set
                If (Me.UnidadDedField.Equals(value) <> true) Then
                    Me.UnidadDedField = value
                    Me.RaisePropertyChanged("UnidadDed")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notification is per coverage instance. A parent Planes does not hear about changes made
        ''' inside its items.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Recibos", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WSSegAtlas/"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Recibos
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unmatched elements of one receipt are kept here, so each item round-trips its own
        ''' extras.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' End date is kept as raw text with no parsing or format check; the string is whatever was
        ''' assigned.
        ''' </summary>
        Private RFechaFinField As String
        
        ''' <summary>
        ''' Start date is text as well. Comparing receipts by date means parsing these strings
        ''' elsewhere, because string order need not match date order.
        ''' </summary>
        Private RFechaInicioField As String
        
        Private RGastosField As Double
        
        Private RIvaField As Double
        
        Private RPrimaField As Double
        
        Private RPrimaTotField As Double
        
        Private RRecargosField As Double
        
        ''' <summary>
        ''' Receipt number; it is Nothing for a nil element.
        ''' </summary>
        Private ReciboField As System.Nullable(Of Long)
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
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
                ' Reference comparison means that building a new string with identical text and
                ' assigning it raises the event even though the date text did not change.
                If (Object.ReferenceEquals(Me.RFechaFinField, value) <> true) Then
                    Me.RFechaFinField = value
                    Me.RaisePropertyChanged("RFechaFin")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RFechaInicio() As String
            Get
                Return Me.RFechaInicioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RFechaInicioField, value) <> true) Then
                    Me.RFechaInicioField = value
                    Me.RaisePropertyChanged("RFechaInicio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property RGastos() As Double
            Get
                Return Me.RGastosField
            End Get
            Set
                ' The R-prefixed amounts belong to this receipt only and are not summed into the
                ' plan totals on Planes.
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
                ' RPrimaTot is stored independently of RPrima, RGastos, RRecargos and RIva, so
                ' setting any of those does not refresh it.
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
                ' Nothing and a value are distinct here, so clearing Recibo after it held 3 raises
                ' PropertyChanged with the name Recibo.
                If (Me.ReciboField.Equals(value) <> true) Then
                    Me.ReciboField = value
                    Me.RaisePropertyChanged("Recibo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers attach per receipt. Binding a list of receipts needs a handler on each item
        ''' to see edits.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Local copy of the delegate, for the same reason as in the other classes: a
            ' concurrent unsubscribe cannot null it mid-call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
