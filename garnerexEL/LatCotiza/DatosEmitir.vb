' Carries the data needed to issue a quotation as a WCF data contract: a credential object, a
' quotation ID and number, start and end validity as text, a vehicle object, and client and
' address keys. Every property setter stores a new value only when it is a different reference
' from the current one, then raises PropertyChanged through RaisePropertyChanged. When the data
' contract serializer reads a message, it assigns values through these same setters. Elements in
' an incoming message that this contract does not declare are kept in ExtensionData, so writing
' the object back out sends them again.
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace LatCotiza

    ''' <summary>
    ''' The serializer matches on the contract name and namespace given here, not on the VB class
    ''' name. Renaming the class is harmless, but changing these values stops messages from matching
    ''' the service contract. DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Name]:="DatosEmitir", [Namespace]:="http://schemas.datacontract.org/2004/07/WCFModelo.Cotizador")> _
    Public Class DatosEmitir
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds undeclared XML elements from a received message so that re-serializing returns
        ''' them unchanged. NonSerialized keeps it out of the field-based formatters that the
        ''' Serializable attribute enables, so only the data contract path carries it.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField on each backing field lets a field-based formatter read a stream that
        ''' lacks the field. The field is left at its default, Nothing here, instead of the read
        ''' failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private credencialesField As Credencial

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private IDCotizacionWCFField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private NumeroCotizacionField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VigenciaInicialField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VigenciaFinalField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private datosAutoField As Auto

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveClienteField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private ClaveDomicilioField As String

        ''' <summary>
        ''' A plain get and set with no change check or event. The serializer fills it while reading
        ''' and reads it back while writing.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' With no Order, this member is written before every member that has an explicit Order.
        ''' The others then follow in Order 1 through 7, which also fixes the element sequence
        ''' expected on input.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property credenciales() As Credencial
            Get
                Return Me.credencialesField
            End Get
            Set(ByVal value As Credencial)
                ' The test is by reference. Assigning the same instance does nothing, and Nothing
                ' over Nothing raises no event. Assigning a different object with equal contents
                ' still replaces the field and raises PropertyChanged.
                If (Object.ReferenceEquals(Me.credencialesField, value) <> True) Then
                    Me.credencialesField = value
                    Me.RaisePropertyChanged("credenciales")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Property IDCotizacionWCF() As String
            Get
                Return Me.IDCotizacionWCFField
            End Get
            Set(ByVal value As String)
                ' Strings go through the same reference test. Assigning a different string
                ' instance with identical text, for example one built with String.Concat, counts
                ' as a change and raises the event again.
                If (Object.ReferenceEquals(Me.IDCotizacionWCFField, value) <> True) Then
                    Me.IDCotizacionWCFField = value
                    Me.RaisePropertyChanged("IDCotizacionWCF")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property NumeroCotizacion() As String
            Get
                Return Me.NumeroCotizacionField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.NumeroCotizacionField, value) <> True) Then
                    Me.NumeroCotizacionField = value
                    Me.RaisePropertyChanged("NumeroCotizacion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)> _
        Public Property VigenciaInicial() As String
            Get
                Return Me.VigenciaInicialField
            End Get
            Set(ByVal value As String)
                ' The text is stored as given. No date parsing, format check or comparison with
                ' VigenciaFinal happens in this class.
                If (Object.ReferenceEquals(Me.VigenciaInicialField, value) <> True) Then
                    Me.VigenciaInicialField = value
                    Me.RaisePropertyChanged("VigenciaInicial")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)> _
        Public Property VigenciaFinal() As String
            Get
                Return Me.VigenciaFinalField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.VigenciaFinalField, value) <> True) Then
                    Me.VigenciaFinalField = value
                    Me.RaisePropertyChanged("VigenciaFinal")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)> _
        Public Property datosAuto() As Auto
            Get
                Return Me.datosAutoField
            End Get
            Set(ByVal value As Auto)
                ' Only replacing the Auto reference notifies. Changes made to properties of the
                ' current Auto object raise nothing here.
                If (Object.ReferenceEquals(Me.datosAutoField, value) <> True) Then
                    Me.datosAutoField = value
                    Me.RaisePropertyChanged("datosAuto")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)> _
        Public Property ClaveCliente() As String
            Get
                Return Me.ClaveClienteField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ClaveClienteField, value) <> True) Then
                    Me.ClaveClienteField = value
                    Me.RaisePropertyChanged("ClaveCliente")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)> _
        Public Property ClaveDomicilio() As String
            Get
                Return Me.ClaveDomicilioField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.ClaveDomicilioField, value) <> True) Then
                    Me.ClaveDomicilioField = value
                    Me.RaisePropertyChanged("ClaveDomicilio")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised synchronously on the thread running the setter, after the field is assigned, so a
        ''' handler reading the property sees the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters need no null check
        ''' before calling this.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
