' Holds data contracts for XML exchange with a remote service. One carries a request naming a
' quote, policy number, agency, business line, document number and certificate. Others carry a
' result with a Mensaje and a document as raw bytes, a request by user, agency and quote, and its
' answer of a RecibosDesglosados list plus Mensajes. The last is a record of error code, return
' message, order id, origin, entry and exit times and a total. Every class repeats one pattern: a
' private backing field per member, a public property whose setter stores the value and raises
' PropertyChanged only when it counts as different, and an ExtensionData slot for XML elements the
' contract does not know. The DataContractSerializer reads the DataMember attributes to pick which
' properties travel, in what order and whether they must be present, while Serializable and
' OptionalField serve the same classes under the classic formatters.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace hdCotiza
    
    ''' <summary>
    ''' The Name and Namespace in DataContract, not the VB class name, set the XML element this
    ''' class reads and writes. Renaming the class leaves the wire format alone, but editing either
    ''' string stops it matching the service. DebuggerStepThrough makes the debugger step over every
    ''' member here. On the wire, Error comes first, having no Order, then Documento at Order 1.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionImpresion.cs", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class InformacionImpresioncs
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any elements found while deserializing that match no DataMember and writes them
        ''' back when the object is serialized again, so an instance read and resent keeps data it
        ''' does not model. NonSerialized keeps it out of the stream the Serializable attribute
        ''' enables, so that extra data survives only the data contract path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Stays Nothing until set or deserialized; the Mensaje type's own contract decides how its
        ''' contents are written.
        ''' </summary>
        Private ErrorField As Mensaje
        
        ''' <summary>
        ''' The array is held by reference: the getter returns this same array and the setter keeps
        ''' the caller's, so byte edits made through either end are shared and raise no
        ''' notification.
        ''' </summary>
        Private DocumentoField() As Byte
        
        ''' <summary>
        ''' Browsable(false) hides this from designer property grids. Unlike the other setters, this
        ''' one raises no PropertyChanged.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Assigned by the serializer during deserialization; replacing it by hand discards
                ' whatever unknown elements were kept.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired makes deserialization throw a SerializationException when the Error element
        ''' is absent. A Nothing value is still written, as a nil element, so the requirement is met
        ''' on the way out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property [Error]() As Mensaje
            Get
                Return Me.ErrorField
            End Get
            Set
                ' ReferenceEquals compares instances, so only assigning a different object, or
                ' switching between Nothing and an object, counts as a change; reassigning the
                ' same instance after altering its contents raises nothing.
                If (Object.ReferenceEquals(Me.ErrorField, value) <> true) Then
                    Me.ErrorField = value
                    ' Raised after the field is updated, so handlers that read Error see the new
                    ' value.
                    Me.RaisePropertyChanged("Error")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places Documento after Error, which has no Order. The serializer writes a byte
        ''' array as base64 text, so a 3-byte document travels as 4 characters, and a missing
        ''' element fails deserialization just as for Error.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=1)>  _
        Public Property Documento() As Byte()
            Get
                Return Me.DocumentoField
            End Get
            Set
                ' Two separate arrays with identical bytes still count as a change here and raise
                ' the event, while editing the current array in place never does.
                If (Object.ReferenceEquals(Me.DocumentoField, value) <> true) Then
                    Me.DocumentoField = value
                    Me.RaisePropertyChanged("Documento")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Carries no DataMember, so the DataContractSerializer neither writes nor expects it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can notify for its own members. The string must match the
        ''' property name exactly, because listeners compare names and a misspelling updates nothing
        ''' without any error. RaiseEvent with no subscribers does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every member is required. Members without Order go first in alphabetical order, then the
    ''' rest by rising Order, so the XML reads Cotizacion, NumeroPoliza, Agencia (2), LineaNegocio
    ''' (3), NumDocto (4), Cert (5). No member uses Order 1, and changing any Order value or
    ''' renaming an unordered member moves elements the service expects in sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PolizaImprimirEndoso", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class PolizaImprimirEndoso
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The String and Integer fields start as Nothing and 0. The serializer does not run
        ''' constructors, so a deserialized instance takes only what the XML supplies.
        ''' </summary>
        Private CotizacionField As String
        
        Private NumeroPolizaField As String
        
        Private AgenciaField As String
        
        Private LineaNegocioField As String
        
        ''' <summary>
        ''' An Integer cannot be Nothing, so a NumDocto of 0 is always written. Whether 0 was meant
        ''' or never set cannot be told from the field.
        ''' </summary>
        Private NumDoctoField As Integer
        
        Private CertField As Integer
        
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
        ''' With no Order it sorts among the unordered members alphabetically, which puts it ahead
        ''' of NumeroPoliza.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Cotizacion() As String
            Get
                Return Me.CotizacionField
            End Get
            Set
                ' ReferenceEquals on strings compares instances, not text. An equal string built
                ' at run time still raises the event, while the same interned literal assigned
                ' twice is skipped.
                If (Object.ReferenceEquals(Me.CotizacionField, value) <> true) Then
                    Me.CotizacionField = value
                    Me.RaisePropertyChanged("Cotizacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property NumeroPoliza() As String
            Get
                Return Me.NumeroPolizaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NumeroPolizaField, value) <> true) Then
                    Me.NumeroPolizaField = value
                    Me.RaisePropertyChanged("NumeroPoliza")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 2 is the lowest Order in this class, so Agencia follows both unordered members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=2)>  _
        Public Property Agencia() As String
            Get
                Return Me.AgenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AgenciaField, value) <> true) Then
                    Me.AgenciaField = value
                    Me.RaisePropertyChanged("Agencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=3)>  _
        Public Property LineaNegocio() As String
            Get
                Return Me.LineaNegocioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LineaNegocioField, value) <> true) Then
                    Me.LineaNegocioField = value
                    Me.RaisePropertyChanged("LineaNegocio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Integer.Equals compares values, so assigning the current number stores nothing and
        ''' raises no event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=4)>  _
        Public Property NumDocto() As Integer
            Get
                Return Me.NumDoctoField
            End Get
            Set
                If (Me.NumDoctoField.Equals(value) <> true) Then
                    Me.NumDoctoField = value
                    Me.RaisePropertyChanged("NumDocto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The highest Order here, so Cert is always the last element written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=5)>  _
        Public Property Cert() As Integer
            Get
                Return Me.CertField
            End Get
            Set
                If (Me.CertField.Equals(value) <> true) Then
                    Me.CertField = value
                    Me.RaisePropertyChanged("Cert")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' No member is required, so XML lacking any of them deserializes and leaves the property
    ''' Nothing. The element order is Usuario (no Order), IdAgencia (1), IdCotizacion (2).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SolicitudRecibosDesglosados", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class SolicitudRecibosDesglosados
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the classic formatter accept a stream without this field and leave it
        ''' Nothing. It has no effect on the DataContractSerializer, which reads IsRequired from the
        ''' property instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdAgenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdCotizacionField As String
        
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
        ''' Being optional and unordered, Usuario is written first; a Nothing value is written as a
        ''' nil element rather than left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property IdAgencia() As String
            Get
                Return Me.IdAgenciaField
            End Get
            Set
                ' As with every string member here, only a different instance, not different text,
                ' triggers the event.
                If (Object.ReferenceEquals(Me.IdAgenciaField, value) <> true) Then
                    Me.IdAgenciaField = value
                    Me.RaisePropertyChanged("IdAgencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property IdCotizacion() As String
            Get
                Return Me.IdCotizacionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdCotizacionField, value) <> true) Then
                    Me.IdCotizacionField = value
                    Me.RaisePropertyChanged("IdCotizacion")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Both members are optional, so a reply may lack the list, the messages or both. Callers must
    ''' check each for Nothing rather than assume one of them is filled.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="InformacionRecibosDesglosados", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class InformacionRecibosDesglosados
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Replacing the whole list raises the event. Adding or removing items on the current list
        ''' does not, since RecibosDesglosados is a plain List with no change notification.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ListaRecibosDesglosadosField As RecibosDesglosados
        
        ''' <summary>
        ''' Order 1 writes Errores after ListaRecibosDesglosados.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErroresField As Mensajes
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ListaRecibosDesglosados() As RecibosDesglosados
            Get
                Return Me.ListaRecibosDesglosadosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ListaRecibosDesglosadosField, value) <> true) Then
                    Me.ListaRecibosDesglosadosField = value
                    Me.RaisePropertyChanged("ListaRecibosDesglosados")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Errores() As Mensajes
            Get
                Return Me.ErroresField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErroresField, value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' CollectionDataContract writes the list as a RecibosDesglosados element with one
    ''' ReciboDesglosado child per item, in list order. Inheriting List gives it no ExtensionData,
    ''' so unknown elements inside the list are not kept, and it raises no notifications.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.CollectionDataContractAttribute(Name:="RecibosDesglosados", [Namespace]:="http://hdi.com.mx/services/public", ItemName:="ReciboDesglosado"),  _
     System.SerializableAttribute()>  _
    Public Class RecibosDesglosados
        Inherits System.Collections.Generic.List(Of ReciboDesglosado)
    End Class
    
    ''' <summary>
    ''' Every member is optional. Order puts IdConsecutivo and PrimaNeta first (unordered,
    ''' alphabetical), then DerechoPoliza (2) through FechaLimitePago (8); no member uses Order 1.
    ''' Amounts and dates are stored exactly as given: nothing here adds them up or checks one
    ''' against another.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ReciboDesglosado", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ReciboDesglosado
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A missing element leaves 0, which reads the same as an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdConsecutivoField As Integer
        
        ''' <summary>
        ''' Each Decimal field defaults to 0 when its element is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaNetaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DerechoPolizaField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FinanciamientoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IVAField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaTotalField As Decimal
        
        ''' <summary>
        ''' Each Date field defaults to DateTime.MinValue when its element is absent, so callers
        ''' cannot tell a missing date from that value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InicioVigenciaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FinVigenciaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaLimitePagoField As Date
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdConsecutivo() As Integer
            Get
                Return Me.IdConsecutivoField
            End Get
            Set
                If (Me.IdConsecutivoField.Equals(value) <> true) Then
                    Me.IdConsecutivoField = value
                    Me.RaisePropertyChanged("IdConsecutivo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrimaNeta() As Decimal
            Get
                Return Me.PrimaNetaField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With 1.0 stored,
                ' assigning 1.00 counts as equal, so the old 1.0 stays and no event fires, and the
                ' serialized text keeps the earlier value's digits.
                If (Me.PrimaNetaField.Equals(value) <> true) Then
                    Me.PrimaNetaField = value
                    Me.RaisePropertyChanged("PrimaNeta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property DerechoPoliza() As Decimal
            Get
                Return Me.DerechoPolizaField
            End Get
            Set
                If (Me.DerechoPolizaField.Equals(value) <> true) Then
                    Me.DerechoPolizaField = value
                    Me.RaisePropertyChanged("DerechoPoliza")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property Financiamiento() As Decimal
            Get
                Return Me.FinanciamientoField
            End Get
            Set
                If (Me.FinanciamientoField.Equals(value) <> true) Then
                    Me.FinanciamientoField = value
                    Me.RaisePropertyChanged("Financiamiento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>  _
        Public Property IVA() As Decimal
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
        
        ''' <summary>
        ''' Stored independently: changing PrimaNeta, DerechoPoliza, Financiamiento or IVA does not
        ''' touch this value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public Property PrimaTotal() As Decimal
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
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public Property InicioVigencia() As Date
            Get
                Return Me.InicioVigenciaField
            End Get
            Set
                ' DateTime.Equals compares ticks and ignores Kind. Assigning a Utc value over a
                ' Local one with equal ticks is skipped, the old Kind remains, and the serializer
                ' keeps writing the old offset.
                If (Me.InicioVigenciaField.Equals(value) <> true) Then
                    Me.InicioVigenciaField = value
                    Me.RaisePropertyChanged("InicioVigencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public Property FinVigencia() As Date
            Get
                Return Me.FinVigenciaField
            End Get
            Set
                If (Me.FinVigenciaField.Equals(value) <> true) Then
                    Me.FinVigenciaField = value
                    Me.RaisePropertyChanged("FinVigencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public Property FechaLimitePago() As Date
            Get
                Return Me.FechaLimitePagoField
            End Get
            Set
                ' Same rule as the other dates: only a change in ticks is stored and announced.
                If (Me.FechaLimitePagoField.Equals(value) <> true) Then
                    Me.FechaLimitePagoField = value
                    Me.RaisePropertyChanged("FechaLimitePago")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every member is optional and none sets Order, so all are written alphabetically: CcErrCode,
    ''' CcReturMsg, OrderId, Origen, TimeIn, TimeOut, Total. Renaming any property changes both its
    ''' element name and its position.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ErrorPagoEnLinea", [Namespace]:="http://hdi.com.mx/services/public"),  _
     System.SerializableAttribute()>  _
    Public Class ErrorPagoEnLinea
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The string fields default to Nothing when their elements are absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CcErrCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CcReturMsgField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrigenField As String
        
        ''' <summary>
        ''' Nothing here relates TimeIn to TimeOut; each holds whatever was assigned, or
        ''' DateTime.MinValue when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeInField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeOutField As Date
        
        ''' <summary>
        ''' Defaults to 0 when absent. As with the other Decimal setters, a value equal apart from
        ''' scale is not stored.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TotalField As Decimal
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CcErrCode() As String
            Get
                Return Me.CcErrCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CcErrCodeField, value) <> true) Then
                    Me.CcErrCodeField = value
                    Me.RaisePropertyChanged("CcErrCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CcReturMsg() As String
            Get
                Return Me.CcReturMsgField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CcReturMsgField, value) <> true) Then
                    Me.CcReturMsgField = value
                    Me.RaisePropertyChanged("CcReturMsg")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrderId() As String
            Get
                Return Me.OrderIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrderIdField, value) <> true) Then
                    Me.OrderIdField = value
                    Me.RaisePropertyChanged("OrderId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Origen() As String
            Get
                Return Me.OrigenField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrigenField, value) <> true) Then
                    Me.OrigenField = value
                    Me.RaisePropertyChanged("Origen")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeIn() As Date
            Get
                Return Me.TimeInField
            End Get
            Set
                ' Same Kind-blind comparison as in ReciboDesglosado: only a change in ticks is
                ' stored and announced.
                If (Me.TimeInField.Equals(value) <> true) Then
                    Me.TimeInField = value
                    Me.RaisePropertyChanged("TimeIn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeOut() As Date
            Get
                Return Me.TimeOutField
            End Get
            Set
                If (Me.TimeOutField.Equals(value) <> true) Then
                    Me.TimeOutField = value
                    Me.RaisePropertyChanged("TimeOut")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Total() As Decimal
            Get
                Return Me.TotalField
            End Get
            Set
                If (Me.TotalField.Equals(value) <> true) Then
                    Me.TotalField = value
                    Me.RaisePropertyChanged("Total")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own copy of this helper, so a change to how notifications are
        ''' raised must be repeated in every class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
