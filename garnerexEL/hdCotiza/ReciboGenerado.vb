' Holds one receipt of a calculated package: its number, the amount breakdown from net premium
' through adjustments, financing, issuance expenses and IVA to the total premium, and the
' receipt's coverage start, end and payment-deadline dates. Each amount is stored exactly as
' received. PrimaTotal is never computed from the other amounts, and the dates are not checked
' against each other. Each setter compares the new value with the stored one through Equals and
' raises PropertyChanged only on a change, while ExtensionData keeps unknown elements for round
' trips.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports garnerex.VO.hdCotiza
Imports garnerex.EL.hdCotiza
Namespace hdCotiza
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ReciboGenerado", [Namespace]:="http://hdi.com.mx/services/public"), _
 System.SerializableAttribute()> _
Public Class ReciboGenerado
    Implements IExtensibleDataObject, INotifyPropertyChanged

    <System.NonSerializedAttribute()> _
    Private extensionDataField As ExtensionDataObject

    ''' <summary>
    ''' Like every field below, this is a value type. When it is missing from a payload it keeps its
    ''' default, zero for the numbers and DateTime.MinValue for the dates, with no way to tell an
    ''' absent value from a real zero.
    ''' </summary>
    <OptionalField()> _
    Private NumeroReciboField As Integer

    <OptionalField()> _
    Private PrimaNetaField As Decimal

    <OptionalField()> _
    Private AjustesField As Decimal

    <OptionalField()> _
    Private FinanciamientoField As Decimal

    <OptionalField()> _
    Private GastosExpedicionField As Decimal

    <OptionalField()> _
    Private IVAField As Decimal

    <OptionalField()> _
    Private PrimaTotalField As Decimal

    <OptionalField()> _
    Private FechaInicioVigenciaReciboField As Date

    <OptionalField()> _
    Private FechaFinVigenciaReciboField As Date

    <OptionalField()> _
    Private FechaLimitePagoReciboField As Date

    Public Property ExtensionData() As ExtensionDataObject Implements IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property

    ''' <summary>
    ''' NumeroRecibo and PrimaNeta have no Order and come first on the wire, followed by Ajustes
    ''' through FechaLimitePagoRecibo in Order 2 to 9.
    ''' </summary>
    <DataMember()> _
    Public Property NumeroRecibo() As Integer
        Get
            Return Me.NumeroReciboField
        End Get
        Set
            If (Me.NumeroReciboField.Equals(value) <> true) Then
                Me.NumeroReciboField = value
                Me.RaisePropertyChanged("NumeroRecibo")
            End If
        End Set
    End Property

    <DataMember()> _
    Public Property PrimaNeta() As Decimal
        Get
            Return Me.PrimaNetaField
        End Get
        Set
            ' Decimal.Equals compares numeric value, so 250.50 assigned over a stored 250.5 keeps
            ' the old scale and raises nothing.
            If (Me.PrimaNetaField.Equals(value) <> true) Then
                Me.PrimaNetaField = value
                Me.RaisePropertyChanged("PrimaNeta")
            End If
        End Set
    End Property

    <DataMember(Order:=2)> _
    Public Property Ajustes() As Decimal
        Get
            Return Me.AjustesField
        End Get
        Set
            If (Me.AjustesField.Equals(value) <> true) Then
                Me.AjustesField = value
                Me.RaisePropertyChanged("Ajustes")
            End If
        End Set
    End Property

    <DataMember(Order:=3)> _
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

    <DataMember(Order:=4)> _
    Public Property GastosExpedicion() As Decimal
        Get
            Return Me.GastosExpedicionField
        End Get
        Set
            If (Me.GastosExpedicionField.Equals(value) <> true) Then
                Me.GastosExpedicionField = value
                Me.RaisePropertyChanged("GastosExpedicion")
            End If
        End Set
    End Property

    <DataMember(Order:=5)> _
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

    <DataMember(Order:=6)> _
    Public Property PrimaTotal() As Decimal
        Get
            Return Me.PrimaTotalField
        End Get
        Set
            ' PrimaTotal is set on its own; changing PrimaNeta or IVA neither updates it nor
            ' raises an event for it.
            If (Me.PrimaTotalField.Equals(value) <> true) Then
                Me.PrimaTotalField = value
                Me.RaisePropertyChanged("PrimaTotal")
            End If
        End Set
    End Property

    <DataMember(Order:=7)> _
    Public Property FechaInicioVigenciaRecibo() As Date
        Get
            Return Me.FechaInicioVigenciaReciboField
        End Get
        Set
            ' DateTime.Equals compares ticks only, so a value that differs just in Kind (local
            ' versus UTC) counts as unchanged, and the stored Kind is kept.
            If (Me.FechaInicioVigenciaReciboField.Equals(value) <> true) Then
                Me.FechaInicioVigenciaReciboField = value
                Me.RaisePropertyChanged("FechaInicioVigenciaRecibo")
            End If
        End Set
    End Property

    <DataMember(Order:=8)> _
    Public Property FechaFinVigenciaRecibo() As Date
        Get
            Return Me.FechaFinVigenciaReciboField
        End Get
        Set
            If (Me.FechaFinVigenciaReciboField.Equals(value) <> true) Then
                Me.FechaFinVigenciaReciboField = value
                Me.RaisePropertyChanged("FechaFinVigenciaRecibo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing ties the payment deadline to the coverage dates, so any Date is accepted.
    ''' </summary>
    <DataMember(Order:=9)> _
    Public Property FechaLimitePagoRecibo() As Date
        Get
            Return Me.FechaLimitePagoReciboField
        End Get
        Set
            If (Me.FechaLimitePagoReciboField.Equals(value) <> true) Then
                Me.FechaLimitePagoReciboField = value
                Me.RaisePropertyChanged("FechaLimitePagoRecibo")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Handlers run synchronously before the setter returns, so a handler that assigns a property
    ''' on this object re-enters the setters.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
