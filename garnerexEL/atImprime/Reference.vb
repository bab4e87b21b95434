' Defines the serializable message types and a client proxy for one remote service operation. The
' caller passes an array of Datimpres requests and gets back an array of Datresp, each holding two
' nullable Long values and an array of DetResp items. Each DetResp carries a nullable Error code,
' a nullable ID_Impres and a Ruta_A string. Every property setter raises PropertyChanged only when
' the stored value actually changes, so bound UI or listeners see real changes only. ExtensionData
' keeps any unrecognized incoming elements so they are written back out if the object is re-sent.
Option Strict On
Option Explicit On


Namespace atImprime
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Datresp", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/"),  _
     System.SerializableAttribute()>  _
    Public Class Datresp
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DataContractSerializer puts elements it cannot map to a known member here. NonSerialized
        ''' keeps this field out of the binary serialization enabled by SerializableAttribute.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Private Datos_snField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Can be Nothing or empty after deserialization, so callers should check before indexing.
        ''' </summary>
        Private DetRespField() As garnerex.EL.atImprime.DetResp
        
        Private ErroresField As System.Nullable(Of Long)
        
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
        ''' IsRequired means deserialization throws if the element is absent. An element marked nil
        ''' is still accepted and leaves the value Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Datos_sn() As System.Nullable(Of Long)
            Get
                Return Me.Datos_snField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal. For example, setting 5 over
                ' 5 raises nothing, while setting 6 over 5, or Nothing over 5, raises the event.
                If (Me.Datos_snField.Equals(value) <> true) Then
                    Me.Datos_snField = value
                    Me.RaisePropertyChanged("Datos_sn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property DetResp() As garnerex.EL.atImprime.DetResp()
            Get
                Return Me.DetRespField
            End Get
            Set
                ' The array is compared by reference only. Replacing elements inside the same
                ' array raises no notification; only assigning a different array does.
                If (Object.ReferenceEquals(Me.DetRespField, value) <> true) Then
                    Me.DetRespField = value
                    Me.RaisePropertyChanged("DetResp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Errores() As System.Nullable(Of Long)
            Get
                Return Me.ErroresField
            End Get
            Set
                If (Me.ErroresField.Equals(value) <> true) Then
                    Me.ErroresField = value
                    Me.RaisePropertyChanged("Errores")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The handler is copied to a local first. This way, a listener unsubscribing on
            ' another thread between the null check and the call cannot cause a null invocation.
            ' PropertyChangedEvent is the hidden field VB keeps for the event.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DetResp", [Namespace]:="http://systinet.com/wsdl/com/unipaas/seguros_atlas_sa/WS_Impresiones/"),  _
     System.SerializableAttribute()>  _
    Public Class DetResp
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Backs the [Error] property. The brackets there are needed because Error is a VB keyword,
        ''' while the contract name stays "Error".
        ''' </summary>
        Private ErrorField As System.Nullable(Of Long)
        
        Private ID_ImpresField As System.Nullable(Of Long)
        
        Private Ruta_AField As String
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ID_Impres() As System.Nullable(Of Long)
            Get
                Return Me.ID_ImpresField
            End Get
            Set
                If (Me.ID_ImpresField.Equals(value) <> true) Then
                    Me.ID_ImpresField = value
                    Me.RaisePropertyChanged("ID_Impres")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Ruta_A() As String
            Get
                Return Me.Ruta_AField
            End Get
            Set
                ' Strings are compared by reference here, not by content. Assigning a different
                ' string instance with the same text still stores it and raises the event.
                If (Object.ReferenceEquals(Me.Ruta_AField, value) <> true) Then
                    Me.Ruta_AField = value
                    Me.RaisePropertyChanged("Ruta_A")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy that forwards calls through the typed channel that ClientBase builds from the chosen
    ''' endpoint settings.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class WS_ImpresionesImplClient
        Inherits System.ServiceModel.ClientBase(Of garnerex.EL.atImprime.WS_ImpresionesImpl)
        Implements garnerex.EL.atImprime.WS_ImpresionesImpl
        
        ''' <summary>
        ''' Uses the endpoint for this contract from the application configuration. ClientBase
        ''' throws if there is none, or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The named endpoint configuration supplies the binding, and remoteAddress replaces its
        ''' address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from code, with no configuration file entries needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function WS_Impres_atlas(ByVal G_Peticion_XML() As garnerex.EL.atImprime.Datimpres) As garnerex.EL.atImprime.Datresp() Implements garnerex.EL.atImprime.WS_ImpresionesImpl.WS_Impres_atlas
            ' Blocks until the reply arrives. Service faults and communication errors surface as
            ' exceptions, and a communication failure can leave the client faulted, requiring a
            ' new instance.
            Return MyBase.Channel.WS_Impres_atlas(G_Peticion_XML)
        End Function
        
        Public Function WS_Impres_atlasAsync(ByVal G_Peticion_XML() As garnerex.EL.atImprime.Datimpres) As System.Threading.Tasks.Task(Of garnerex.EL.atImprime.Datresp()) Implements garnerex.EL.atImprime.WS_ImpresionesImpl.WS_Impres_atlasAsync
            ' Returns the channel's task directly without awaiting it. Exceptions therefore appear
            ' when the caller awaits the task or reads its result.
            Return MyBase.Channel.WS_Impres_atlasAsync(G_Peticion_XML)
        End Function
    End Class
End Namespace
