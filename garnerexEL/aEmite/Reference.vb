' Defines the data and message shapes for exchanging requests and replies with a remote service.
' These are a credential record, an error record, a request and reply pair that carries
' credentials inside the body, and a wrapped message pair that carries credentials as a header.
' Each data contract here supports both data contract and binary serialization, keeps unknown
' elements in ExtensionData, and raises PropertyChanged when a setter stores a new reference.
' Token and ReqDerivacion_Token hold the same three strings but differ in contract name and
' element order, so one cannot stand in for the other on the wire. The types share no state and
' connect only by one containing another.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace aEmite
    
    ''' <summary>
    ''' The credential record sent as the Entrada header. Its members set no Order, so they are
    ''' written alphabetically as password, referencia, usuario, which differs from the order
    ''' ReqDerivacion_Token uses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Token", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class Token
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Receives incoming elements that have no matching member, so re-serializing writes them
        ''' back. NonSerialized excludes it from binary formatting, and every type in this file uses
        ''' this field the same way.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary stream lacking this field deserialize with the field left
        ''' Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private passwordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private referenciaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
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
        ''' The lowercase property names are the element names on the wire, so their casing must
        ''' stay as it is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                ' Compared by reference: a new String instance with the same text is still stored
                ' and announced, while Nothing over Nothing is ignored. Every setter in this file
                ' follows this rule.
                If (Object.ReferenceEquals(Me.passwordField, value) <> true) Then
                    Me.passwordField = value
                    Me.RaisePropertyChanged("password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.referenciaField, value) <> true) Then
                    Me.referenciaField = value
                    Me.RaisePropertyChanged("referencia")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing without handlers. The name passed must equal the property name
        ''' for listeners to react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same contract name and namespace as garnerex.EL.aCotiza.Error, but a distinct CLR type. An
    ''' instance from one namespace cannot be passed where the other is expected.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Error", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class [Error]
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensajeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrigenField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StackTraceField As String
        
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
        ''' Written alphabetically as Mensaje, Origen, StackTrace. If an incoming element name does
        ''' not match, this property stays Nothing and the element goes to ExtensionData.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mensaje() As String
            Get
                Return Me.MensajeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MensajeField, value) <> true) Then
                    Me.MensajeField = value
                    Me.RaisePropertyChanged("Mensaje")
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
        Public Property StackTrace() As String
            Get
                Return Me.StackTraceField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StackTraceField, value) <> true) Then
                    Me.StackTraceField = value
                    Me.RaisePropertyChanged("StackTrace")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A request that carries its credential inside the body as a nested ReqDerivacion_Token,
    ''' whereas Entrada sends its credential as a header. With no Order set, the members sort by
    ''' ordinal comparison, so Token comes before strEntrada because uppercase T sorts before
    ''' lowercase s.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ReqDerivacion", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class ReqDerivacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' EmitDefaultValue is left at its default, so a Nothing value is still written, as a nil
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TokenField As ReqDerivacion_Token
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private strEntradaField As String
        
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
        Public Property Token() As ReqDerivacion_Token
            Get
                Return Me.TokenField
            End Get
            Set
                ' Compared by reference, so reassigning the same ReqDerivacion_Token instance
                ' raises nothing even if its own properties changed. Those changes are announced
                ' only through the nested object's own event.
                If (Object.ReferenceEquals(Me.TokenField, value) <> true) Then
                    Me.TokenField = value
                    Me.RaisePropertyChanged("Token")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property strEntrada() As String
            Get
                Return Me.strEntradaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.strEntradaField, value) <> true) Then
                    Me.strEntradaField = value
                    Me.RaisePropertyChanged("strEntrada")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the same three strings as Token, but under its own contract name and with an explicit
    ''' element order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ReqDerivacion_Token", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class ReqDerivacion_Token
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private usuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private passwordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private referenciaField As String
        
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
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.usuarioField, value) <> true) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' usuario sets no Order, and the serializer writes unordered members before ordered ones,
        ''' so the wire order is usuario, then password (Order 1), then referencia (Order 2).
        ''' Removing both Orders would change the order to password, referencia, usuario.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.passwordField, value) <> true) Then
                    Me.passwordField = value
                    Me.RaisePropertyChanged("password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property referencia() As String
            Get
                Return Me.referenciaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.referenciaField, value) <> true) Then
                    Me.referenciaField = value
                    Me.RaisePropertyChanged("referencia")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The reply paired with ReqDerivacion. Its error member is a String, not the Error type above,
    ''' so no part of this reply deserializes into Error. Wire order is alphabetical: error, then
    ''' strSalida.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResDerivacion", [Namespace]:="http://schemas.datacontract.org/2004/07/Abaseguros.AutoConnect"),  _
     System.SerializableAttribute()>  _
    Public Class ResDerivacion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private errorField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private strSalidaField As String
        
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
        ''' Bracketed because Error is a VB keyword. The contract element stays lowercase error, and
        ''' the notification string below matches it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property [error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                If (Object.ReferenceEquals(Me.errorField, value) <> true) Then
                    Me.errorField = value
                    Me.RaisePropertyChanged("error")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property strSalida() As String
            Get
                Return Me.strSalidaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.strSalidaField, value) <> true) Then
                    Me.strSalidaField = value
                    Me.RaisePropertyChanged("strSalida")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' Same wrapper name, namespace and header-and-body split as the Entrada in
    ''' garnerex.EL.aCotiza, but a distinct CLR type whose header is this namespace's Token.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Entrada", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Entrada
        
        ''' <summary>
        ''' Sent as a message header outside the Entrada body wrapper, so the service reads the
        ''' credential from there and not from strEntrada.
        ''' </summary>
        <System.ServiceModel.MessageHeaderAttribute([Namespace]:="http://tempuri.org/")>  _
        Public Token As Token
        
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public strEntrada As String
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="Salida", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true)>  _
    Public Class Salida
        
        ''' <summary>
        ''' The only body member, read from inside an element named Salida; reply headers are not
        ''' mapped to any field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://tempuri.org/", Order:=0)>  _
        Public strSalida As String
    End Class
    
End Namespace
