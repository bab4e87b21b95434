' Holds the request data sent to a web service as an XML-serializable object with five properties.
' The XmlElement Order values 0 to 4 fix the sequence in which the XmlSerializer writes and reads
' the elements. Each setter stores the value and then raises PropertyChanged. The two nested parts
' are other objects held by reference, so the caller fills them separately before the whole object
' is serialized.
Namespace zEmite
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservices.zurich.com.mx/")>  _
    Public Class WSEmisionPolizaAutosReq_type
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reference-typed fields start as Nothing, and the XmlSerializer leaves out an element
        ''' whose value is Nothing instead of writing it empty. An unset usuario, password or nested
        ''' part is therefore simply missing from the message.
        ''' </summary>
        Private usuarioField As String
        
        Private passwordField As String
        
        ''' <summary>
        ''' An Integer is always written, so an office id that is never set goes out as 0 rather
        ''' than as a missing element.
        ''' </summary>
        Private idOficinaField As Integer
        
        Private datosGenerales_TYPEField As DatosGenerales_TYPE
        
        Private wSPaqueteSeleccionadoAutos_ReqField As PAQUETE_AUTOS_SELECCIONADO_REQ_Type
        
        ''' <summary>
        ''' Every serialized member carries an Order value. The XmlSerializer rejects a type in
        ''' which only some elements declare Order, so a new property here needs its own unique
        ''' Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
                Me.RaisePropertyChanged("usuario")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("password")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
        Public Property idOficina() As Integer
            Get
                Return Me.idOficinaField
            End Get
            Set
                Me.idOficinaField = value
                Me.RaisePropertyChanged("idOficina")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
        Public Property DatosGenerales_TYPE() As DatosGenerales_TYPE
            Get
                Return Me.datosGenerales_TYPEField
            End Get
            Set
                Me.datosGenerales_TYPEField = value
                Me.RaisePropertyChanged("DatosGenerales_TYPE")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
        Public Property WSPaqueteSeleccionadoAutos_Req() As PAQUETE_AUTOS_SELECCIONADO_REQ_Type
            Get
                Return Me.wSPaqueteSeleccionadoAutos_ReqField
            End Get
            Set
                Me.wSPaqueteSeleccionadoAutos_ReqField = value
                Me.RaisePropertyChanged("WSPaqueteSeleccionadoAutos_Req")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This raises the event on every set, even when the new value equals the old one. The name
        ''' passed must match the property name exactly, or listeners bound by name miss the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
