' Defines the data contracts exchanged with a SOAP service in the atImprime namespace. Datimpres
' holds twenty scalar members (fourteen nullable Long and six String) plus an array of DetImpres
' records, and DetImpres holds one String and three nullable Long members. Both classes share one
' pattern: each private field backs a required data member, and each setter stores a value and
' raises PropertyChanged only when it differs from the one held. XML the serializer cannot map
' lands in ExtensionData and is written back on the next send. The DataContractSerializer reads
' and writes them through their public properties, so a Datimpres graph is handled in one pass
' with its DetImpres children nested inside.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace atImprime
    
    ''' <summary>
    ''' None of the members sets Order, so they serialize in ordinal alphabetical order: Anio, Bien,
    ''' Cola_impres and so on through Usuario. For example, Par2_alfa comes before Par_alfa because
    ''' "2" sorts before "_", and PolSolCot comes before Producto. A renamed property can therefore
    ''' move its element in the message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Datimpres", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/"),  _
     System.SerializableAttribute()>  _
    Public Class Datimpres
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps elements sent by the service that no property maps, so that they are written back
        ''' unchanged. NonSerialized excludes this field from the field-based serialization enabled
        ''' by SerializableAttribute.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The numeric members are Nullable(Of Long). An unset value travels as a nil element and
        ''' reads back as Nothing instead of 0. Readers must check HasValue before using Value,
        ''' which throws InvalidOperationException when the Nullable is empty.
        ''' </summary>
        Private AnioField As System.Nullable(Of Long)
        
        Private BienField As System.Nullable(Of Long)
        
        Private Cola_impresField As System.Nullable(Of Long)
        
        Private DependienteField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' An array is a reference, so this object shares the caller's array. Changing its elements
        ''' later alters this record without any PropertyChanged being raised.
        ''' </summary>
        Private DetImpresField() As DetImpres
        
        Private EmailField As String
        
        Private EndSerieField As System.Nullable(Of Long)
        
        Private Id_SolcotField As System.Nullable(Of Long)
        
        Private IncisoField As System.Nullable(Of Long)
        
        Private LineaField As System.Nullable(Of Long)
        
        Private Num_recField As System.Nullable(Of Long)
        
        Private Par2_alfaField As String
        
        Private Par_alfaField As String
        
        Private Par_numField As System.Nullable(Of Long)
        
        Private PasswordField As String
        
        Private PolSolCotField As System.Nullable(Of Long)
        
        Private ProductoField As System.Nullable(Of Long)
        
        Private ReexpField As System.Nullable(Of Long)
        
        Private SeccionField As System.Nullable(Of Long)
        
        Private SucursalField As String
        
        Private UsuarioField As String
        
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
        ''' IsRequired is set on every member of this class. A received document that lacks any one
        ''' element fails deserialization as a whole, while an element marked nil is accepted and
        ''' yields Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Anio() As System.Nullable(Of Long)
            Get
                Return Me.AnioField
            End Get
            Set
                ' Equals on a Nullable compares contents. With 2024 stored, setting 2024 again
                ' raises nothing. With Nothing stored, setting 0 raises PropertyChanged, because
                ' an empty Nullable equals only Nothing.
                If (AnioField.Equals(value) <> true) Then
                    Me.AnioField = value
                    Me.RaisePropertyChanged("Anio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Bien() As System.Nullable(Of Long)
            Get
                Return Me.BienField
            End Get
            Set
                If (BienField.Equals(value) <> true) Then
                    Me.BienField = value
                    Me.RaisePropertyChanged("Bien")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cola_impres() As System.Nullable(Of Long)
            Get
                Return Me.Cola_impresField
            End Get
            Set
                If (Cola_impresField.Equals(value) <> true) Then
                    Me.Cola_impresField = value
                    Me.RaisePropertyChanged("Cola_impres")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Dependiente() As System.Nullable(Of Long)
            Get
                Return Me.DependienteField
            End Get
            Set
                If (DependienteField.Equals(value) <> true) Then
                    Me.DependienteField = value
                    Me.RaisePropertyChanged("Dependiente")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DetImpres() As DetImpres()
            Get
                Return Me.DetImpresField
            End Get
            Set
                ' The array is compared by reference. Assigning a new array with identical
                ' contents raises PropertyChanged. Replacing elements inside the current array
                ' raises nothing, because the setter never runs.
                If (Object.ReferenceEquals(Me.DetImpresField, value) <> true) Then
                    Me.DetImpresField = value
                    Me.RaisePropertyChanged("DetImpres")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Email() As String
            Get
                Return Me.EmailField
            End Get
            Set
                ' Email and the other five String members use reference comparison, unlike the
                ' Long members, which compare by value. A distinct String instance with equal text
                ' therefore still raises the event.
                If (Object.ReferenceEquals(Me.EmailField, value) <> true) Then
                    Me.EmailField = value
                    Me.RaisePropertyChanged("Email")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property EndSerie() As System.Nullable(Of Long)
            Get
                Return Me.EndSerieField
            End Get
            Set
                If (EndSerieField.Equals(value) <> true) Then
                    Me.EndSerieField = value
                    Me.RaisePropertyChanged("EndSerie")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Id_Solcot() As System.Nullable(Of Long)
            Get
                Return Me.Id_SolcotField
            End Get
            Set
                ' Clearing a value also counts as a change. Going from 12 to Nothing raises
                ' PropertyChanged, and the member is then written as a nil element.
                If (Id_SolcotField.Equals(value) <> true) Then
                    Me.Id_SolcotField = value
                    Me.RaisePropertyChanged("Id_Solcot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Inciso() As System.Nullable(Of Long)
            Get
                Return Me.IncisoField
            End Get
            Set
                If (IncisoField.Equals(value) <> true) Then
                    Me.IncisoField = value
                    Me.RaisePropertyChanged("Inciso")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Linea() As System.Nullable(Of Long)
            Get
                Return Me.LineaField
            End Get
            Set
                If (LineaField.Equals(value) <> true) Then
                    Me.LineaField = value
                    Me.RaisePropertyChanged("Linea")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Num_rec() As System.Nullable(Of Long)
            Get
                Return Me.Num_recField
            End Get
            Set
                If (Num_recField.Equals(value) <> true) Then
                    Me.Num_recField = value
                    Me.RaisePropertyChanged("Num_rec")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Par2_alfa() As String
            Get
                Return Me.Par2_alfaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Par2_alfaField, value) <> true) Then
                    Me.Par2_alfaField = value
                    Me.RaisePropertyChanged("Par2_alfa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Par_alfa() As String
            Get
                Return Me.Par_alfaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Par_alfaField, value) <> true) Then
                    Me.Par_alfaField = value
                    Me.RaisePropertyChanged("Par_alfa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Par_num() As System.Nullable(Of Long)
            Get
                Return Me.Par_numField
            End Get
            Set
                ' As with every nullable member here, an equal value raises no event. With 5
                ' stored, setting 5 leaves the field and subscribers untouched.
                If (Par_numField.Equals(value) <> true) Then
                    Me.Par_numField = value
                    Me.RaisePropertyChanged("Par_num")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property PolSolCot() As System.Nullable(Of Long)
            Get
                Return Me.PolSolCotField
            End Get
            Set
                If (PolSolCotField.Equals(value) <> true) Then
                    Me.PolSolCotField = value
                    Me.RaisePropertyChanged("PolSolCot")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Producto() As System.Nullable(Of Long)
            Get
                Return Me.ProductoField
            End Get
            Set
                If (ProductoField.Equals(value) <> true) Then
                    Me.ProductoField = value
                    Me.RaisePropertyChanged("Producto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Reexp() As System.Nullable(Of Long)
            Get
                Return Me.ReexpField
            End Get
            Set
                If (ReexpField.Equals(value) <> true) Then
                    Me.ReexpField = value
                    Me.RaisePropertyChanged("Reexp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Seccion() As System.Nullable(Of Long)
            Get
                Return Me.SeccionField
            End Get
            Set
                If (SeccionField.Equals(value) <> true) Then
                    Me.SeccionField = value
                    Me.RaisePropertyChanged("Seccion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Sucursal() As String
            Get
                Return Me.SucursalField
            End Get
            Set
                ' Sucursal is a String while most other members of this class are Long, so its
                ' setter uses the reference test instead of Equals.
                If (Object.ReferenceEquals(Me.SucursalField, value) <> true) Then
                    Me.SucursalField = value
                    Me.RaisePropertyChanged("Sucursal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously inside each setter, after the field has been updated. Objects
        ''' produced by deserialization start with no subscribers, even though their setters ran.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly, because subscribers receive it as
        ''' text and compare it. RaiseEvent does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Child record held in Datimpres.DetImpres. Its members serialize in the order Desc,
    ''' ID_Impresion, Imprime_sn, Negocio, since "ID" sorts before "Im" ordinally. It is serialized
    ''' nested inside its parent, with the same required-member rules.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DetImpres", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/"),  _
     System.SerializableAttribute()>  _
    Public Class DetImpres
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each DetImpres item keeps its own ExtensionData. Unknown elements inside one item
        ''' round-trip with that item, separately from the parent's ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private DescField As String
        
        Private ID_ImpresionField As System.Nullable(Of Long)
        
        Private Imprime_snField As System.Nullable(Of Long)
        
        Private NegocioField As System.Nullable(Of Long)
        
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
        Public Property Desc() As String
            Get
                Return Me.DescField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescField, value) <> true) Then
                    Me.DescField = value
                    Me.RaisePropertyChanged("Desc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ID_Impresion() As System.Nullable(Of Long)
            Get
                Return Me.ID_ImpresionField
            End Get
            Set
                ' Compares contents, so with 7 stored, setting 7 raises nothing. With 7 stored,
                ' setting Nothing raises PropertyChanged and later serializes as nil.
                If (ID_ImpresionField.Equals(value) <> true) Then
                    Me.ID_ImpresionField = value
                    Me.RaisePropertyChanged("ID_Impresion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Imprime_sn() As System.Nullable(Of Long)
            Get
                Return Me.Imprime_snField
            End Get
            Set
                ' Same nullable rule as the other Long members. Readers should check HasValue,
                ' because a nil element in the reply leaves this member as Nothing rather than 0.
                If (Imprime_snField.Equals(value) <> true) Then
                    Me.Imprime_snField = value
                    Me.RaisePropertyChanged("Imprime_sn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Negocio() As System.Nullable(Of Long)
            Get
                Return Me.NegocioField
            End Get
            Set
                If (NegocioField.Equals(value) <> true) Then
                    Me.NegocioField = value
                    Me.RaisePropertyChanged("Negocio")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications through the same event. It is
        ''' called only after the field has been assigned, so subscribers read the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
