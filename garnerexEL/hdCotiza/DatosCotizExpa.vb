' Defines three data-contract message types in the hdCotiza namespace: PaqueteFronterizo,
' EmitirRemanente and DatosCotizExpaGuardar. Each holds values and has no logic beyond storing
' them and reporting changes. A caller fills the properties, and the DataContractSerializer writes
' them as XML elements in the order set by each DataMember; reading goes back through the same
' setters. Every class keeps a private backing field per property, and every setter except
' ExtensionData raises PropertyChanged only when its comparison finds a different value.
' ExtensionData holds elements the class does not declare, so they survive a read-then-write round
' trip.
Imports System.ComponentModel

Namespace hdCotiza
    ''' <summary>
    ''' The DataContract Name and Namespace fix the XML element name and namespace independently of
    ''' the .NET class name, so renaming the class leaves the wire format unchanged, but editing
    ''' either string breaks matching with the other side. Serializable also makes the class usable
    ''' by runtime serialization. When both attributes are present, the DataContractSerializer
    ''' follows the DataContract rules.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
     System.Runtime.Serialization.DataContractAttribute(Name:="PaqueteFronterizo", [Namespace]:="http://hdi.com.mx/services/public"),
     System.SerializableAttribute()>
    Public Class PaqueteFronterizo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' NonSerialized keeps this field out of runtime serialization, so a copy made that way
        ''' drops any unknown elements. The DataContractSerializer handles this field through the
        ''' IExtensibleDataObject property instead of reading the field directly.
        ''' </summary>
        <System.NonSerialized()>
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField lets runtime deserialization accept a stream that lacks this field without
        ''' throwing; the field then keeps its default, which is Nothing for a String. The same
        ''' attribute on every field below gives each one the same tolerance.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()>
        Private NoPaqueteField As String

        ''' <summary>
        ''' A Decimal field defaults to 0 when its element is absent, so after deserialization a
        ''' missing amount cannot be told apart from one sent as 0. The same holds for every Decimal
        ''' field that follows.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()>
        Private PrimaNetaField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private MontoDPOField As Decimal

        ''' <summary>
        ''' The first seven amounts do not follow one pattern: DeducibleDM, PrimaDM and
        ''' SumaAseguradaDM are interleaved with the RT members. Wire order comes from the Order
        ''' values on the properties, not from the order of these field declarations.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleDMField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaDMField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaRTField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaDMField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaRTField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleRTField As Decimal

        ''' <summary>
        ''' From the GMO suffix onward, the fields come in groups of Prima, SumaAsegurada and
        ''' Deducible per suffix. Their properties use three consecutive Order values in that same
        ''' sequence, for example GMO at 9, 10 and 11, and RC at 12, 13 and 14.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()>
        Private PrimaGMOField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaGMOField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleGMOField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaRCField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaRCField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleRCField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaRCLField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaRCLField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleRCLField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaERCAPField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaERCAPField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleERCAPField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaRCEMPField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaRCEMPField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleRCEMPField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaAJField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaAJField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleAJField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaRCFField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaRCFField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleRCFField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaAVField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaAVField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleAVField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaAMField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaAMField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleAMField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaASField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaASField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleASField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private PrimaAGTHDIField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private SumaAseguradaAGTHDIField As Decimal

        <System.Runtime.Serialization.OptionalField()>
        Private DeducibleAGTHDIField As Decimal

        ''' <summary>
        ''' On reading, the serializer puts any elements with no matching DataMember here, and on
        ''' writing it emits them again, so replacing or clearing this value drops those elements
        ''' from the next message. Browsable(False) hides the property from designers and property
        ''' grids. Unlike the other properties, its setter stores the value without comparing and
        ''' raises no PropertyChanged.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(False)>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' This DataMember has no Order. Members without an Order are written before ordered ones,
        ''' and among themselves alphabetically, so NoPaquete comes first, then PrimaNeta, then
        ''' MontoDPO at Order 2. No member uses Order 1; only the relative order matters to the
        ''' serializer.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property NoPaquete() As String
            Get
                Return Me.NoPaqueteField
            End Get
            Set(value As String)
                ' Strings are compared by reference, not by text. Assigning a different String
                ' instance with the same characters still stores it and raises the event, while
                ' assigning Nothing when the field is already Nothing does neither.
                If (Object.ReferenceEquals(Me.NoPaqueteField, value) <> True) Then
                    Me.NoPaqueteField = value
                    Me.RaisePropertyChanged("NoPaquete")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()>
        Public Property PrimaNeta() As Decimal
            Get
                Return Me.PrimaNetaField
            End Get
            Set(value As Decimal)
                ' Decimal.Equals compares numeric value and ignores scale. If the field holds 1.0
                ' and 1.00 is assigned, the two are equal, so the field keeps 1.0, no event fires,
                ' and the serialized text stays "1.0".
                If (Me.PrimaNetaField.Equals(value) <> True) Then
                    Me.PrimaNetaField = value
                    ' The event is raised after the assignment, so handlers that read the property
                    ' see the new value. The string passed must match the property name exactly,
                    ' because listeners such as data binding look properties up by that name.
                    Me.RaisePropertyChanged("PrimaNeta")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The serializer reads elements in the order they are written. If an element arrives out
        ''' of sequence, it is treated as unknown and goes into ExtensionData, and this property
        ''' keeps its default. Changing an Order value therefore has to match the other side of the
        ''' exchange.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>
        Public Property MontoDPO() As Decimal
            Get
                Return Me.MontoDPOField
            End Get
            Set(value As Decimal)
                If (Me.MontoDPOField.Equals(value) <> True) Then
                    Me.MontoDPOField = value
                    Me.RaisePropertyChanged("MontoDPO")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>
        Public Property DeducibleDM() As Decimal
            Get
                Return Me.DeducibleDMField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleDMField.Equals(value) <> True) Then
                    Me.DeducibleDMField = value
                    Me.RaisePropertyChanged("DeducibleDM")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=4)>
        Public Property PrimaDM() As Decimal
            Get
                Return Me.PrimaDMField
            End Get
            Set(value As Decimal)
                If (Me.PrimaDMField.Equals(value) <> True) Then
                    Me.PrimaDMField = value
                    Me.RaisePropertyChanged("PrimaDM")
                End If
            End Set
        End Property

        ''' <summary>
        ''' PrimaRT, at Order 5, sits between the DM members on the wire. It is placed by its Order
        ''' number, not by its name: PrimaDM (4), then PrimaRT (5), then SumaAseguradaDM (6).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>
        Public Property PrimaRT() As Decimal
            Get
                Return Me.PrimaRTField
            End Get
            Set(value As Decimal)
                If (Me.PrimaRTField.Equals(value) <> True) Then
                    Me.PrimaRTField = value
                    Me.RaisePropertyChanged("PrimaRT")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>
        Public Property SumaAseguradaDM() As Decimal
            Get
                Return Me.SumaAseguradaDMField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaDMField.Equals(value) <> True) Then
                    Me.SumaAseguradaDMField = value
                    Me.RaisePropertyChanged("SumaAseguradaDM")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>
        Public Property SumaAseguradaRT() As Decimal
            Get
                Return Me.SumaAseguradaRTField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaRTField.Equals(value) <> True) Then
                    Me.SumaAseguradaRTField = value
                    Me.RaisePropertyChanged("SumaAseguradaRT")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>
        Public Property DeducibleRT() As Decimal
            Get
                Return Me.DeducibleRTField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleRTField.Equals(value) <> True) Then
                    Me.DeducibleRTField = value
                    Me.RaisePropertyChanged("DeducibleRT")
                End If
            End Set
        End Property

        ''' <summary>
        ''' The Prima/SumaAsegurada/Deducible pattern for each suffix begins here at Order 9. Adding
        ''' a new group means taking the next free Order numbers after 41, or else renumbering every
        ''' later member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>
        Public Property PrimaGMO() As Decimal
            Get
                Return Me.PrimaGMOField
            End Get
            Set(value As Decimal)
                If (Me.PrimaGMOField.Equals(value) <> True) Then
                    Me.PrimaGMOField = value
                    Me.RaisePropertyChanged("PrimaGMO")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>
        Public Property SumaAseguradaGMO() As Decimal
            Get
                Return Me.SumaAseguradaGMOField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaGMOField.Equals(value) <> True) Then
                    Me.SumaAseguradaGMOField = value
                    Me.RaisePropertyChanged("SumaAseguradaGMO")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>
        Public Property DeducibleGMO() As Decimal
            Get
                Return Me.DeducibleGMOField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleGMOField.Equals(value) <> True) Then
                    Me.DeducibleGMOField = value
                    Me.RaisePropertyChanged("DeducibleGMO")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>
        Public Property PrimaRC() As Decimal
            Get
                Return Me.PrimaRCField
            End Get
            Set(value As Decimal)
                If (Me.PrimaRCField.Equals(value) <> True) Then
                    Me.PrimaRCField = value
                    Me.RaisePropertyChanged("PrimaRC")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>
        Public Property SumaAseguradaRC() As Decimal
            Get
                Return Me.SumaAseguradaRCField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaRCField.Equals(value) <> True) Then
                    Me.SumaAseguradaRCField = value
                    Me.RaisePropertyChanged("SumaAseguradaRC")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>
        Public Property DeducibleRC() As Decimal
            Get
                Return Me.DeducibleRCField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleRCField.Equals(value) <> True) Then
                    Me.DeducibleRCField = value
                    Me.RaisePropertyChanged("DeducibleRC")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>
        Public Property PrimaRCL() As Decimal
            Get
                Return Me.PrimaRCLField
            End Get
            Set(value As Decimal)
                If (Me.PrimaRCLField.Equals(value) <> True) Then
                    Me.PrimaRCLField = value
                    Me.RaisePropertyChanged("PrimaRCL")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=16)>
        Public Property SumaAseguradaRCL() As Decimal
            Get
                Return Me.SumaAseguradaRCLField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaRCLField.Equals(value) <> True) Then
                    Me.SumaAseguradaRCLField = value
                    Me.RaisePropertyChanged("SumaAseguradaRCL")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=17)>
        Public Property DeducibleRCL() As Decimal
            Get
                Return Me.DeducibleRCLField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleRCLField.Equals(value) <> True) Then
                    Me.DeducibleRCLField = value
                    Me.RaisePropertyChanged("DeducibleRCL")
                End If
            End Set
        End Property

        ''' <summary>
        ''' ERCAP takes Order 18 to 20, following the RCL group at 15 to 17. Each setter in these
        ''' groups behaves like PrimaNeta's: the stored value changes and the event fires only when
        ''' the numeric value differs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=18)>
        Public Property PrimaERCAP() As Decimal
            Get
                Return Me.PrimaERCAPField
            End Get
            Set(value As Decimal)
                If (Me.PrimaERCAPField.Equals(value) <> True) Then
                    Me.PrimaERCAPField = value
                    Me.RaisePropertyChanged("PrimaERCAP")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=19)>
        Public Property SumaAseguradaERCAP() As Decimal
            Get
                Return Me.SumaAseguradaERCAPField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaERCAPField.Equals(value) <> True) Then
                    Me.SumaAseguradaERCAPField = value
                    Me.RaisePropertyChanged("SumaAseguradaERCAP")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=20)>
        Public Property DeducibleERCAP() As Decimal
            Get
                Return Me.DeducibleERCAPField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleERCAPField.Equals(value) <> True) Then
                    Me.DeducibleERCAPField = value
                    Me.RaisePropertyChanged("DeducibleERCAP")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=21)>
        Public Property PrimaRCEMP() As Decimal
            Get
                Return Me.PrimaRCEMPField
            End Get
            Set(value As Decimal)
                If (Me.PrimaRCEMPField.Equals(value) <> True) Then
                    Me.PrimaRCEMPField = value
                    Me.RaisePropertyChanged("PrimaRCEMP")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=22)>
        Public Property SumaAseguradaRCEMP() As Decimal
            Get
                Return Me.SumaAseguradaRCEMPField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaRCEMPField.Equals(value) <> True) Then
                    Me.SumaAseguradaRCEMPField = value
                    Me.RaisePropertyChanged("SumaAseguradaRCEMP")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=23)>
        Public Property DeducibleRCEMP() As Decimal
            Get
                Return Me.DeducibleRCEMPField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleRCEMPField.Equals(value) <> True) Then
                    Me.DeducibleRCEMPField = value
                    Me.RaisePropertyChanged("DeducibleRCEMP")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=24)>
        Public Property PrimaAJ() As Decimal
            Get
                Return Me.PrimaAJField
            End Get
            Set(value As Decimal)
                If (Me.PrimaAJField.Equals(value) <> True) Then
                    Me.PrimaAJField = value
                    Me.RaisePropertyChanged("PrimaAJ")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=25)>
        Public Property SumaAseguradaAJ() As Decimal
            Get
                Return Me.SumaAseguradaAJField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaAJField.Equals(value) <> True) Then
                    Me.SumaAseguradaAJField = value
                    Me.RaisePropertyChanged("SumaAseguradaAJ")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=26)>
        Public Property DeducibleAJ() As Decimal
            Get
                Return Me.DeducibleAJField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleAJField.Equals(value) <> True) Then
                    Me.DeducibleAJField = value
                    Me.RaisePropertyChanged("DeducibleAJ")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=27)>
        Public Property PrimaRCF() As Decimal
            Get
                Return Me.PrimaRCFField
            End Get
            Set(value As Decimal)
                If (Me.PrimaRCFField.Equals(value) <> True) Then
                    Me.PrimaRCFField = value
                    Me.RaisePropertyChanged("PrimaRCF")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=28)>
        Public Property SumaAseguradaRCF() As Decimal
            Get
                Return Me.SumaAseguradaRCFField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaRCFField.Equals(value) <> True) Then
                    Me.SumaAseguradaRCFField = value
                    Me.RaisePropertyChanged("SumaAseguradaRCF")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=29)>
        Public Property DeducibleRCF() As Decimal
            Get
                Return Me.DeducibleRCFField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleRCFField.Equals(value) <> True) Then
                    Me.DeducibleRCFField = value
                    Me.RaisePropertyChanged("DeducibleRCF")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=30)>
        Public Property PrimaAV() As Decimal
            Get
                Return Me.PrimaAVField
            End Get
            Set(value As Decimal)
                If (Me.PrimaAVField.Equals(value) <> True) Then
                    Me.PrimaAVField = value
                    Me.RaisePropertyChanged("PrimaAV")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=31)>
        Public Property SumaAseguradaAV() As Decimal
            Get
                Return Me.SumaAseguradaAVField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaAVField.Equals(value) <> True) Then
                    Me.SumaAseguradaAVField = value
                    Me.RaisePropertyChanged("SumaAseguradaAV")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=32)>
        Public Property DeducibleAV() As Decimal
            Get
                Return Me.DeducibleAVField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleAVField.Equals(value) <> True) Then
                    Me.DeducibleAVField = value
                    Me.RaisePropertyChanged("DeducibleAV")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=33)>
        Public Property PrimaAM() As Decimal
            Get
                Return Me.PrimaAMField
            End Get
            Set(value As Decimal)
                If (Me.PrimaAMField.Equals(value) <> True) Then
                    Me.PrimaAMField = value
                    Me.RaisePropertyChanged("PrimaAM")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=34)>
        Public Property SumaAseguradaAM() As Decimal
            Get
                Return Me.SumaAseguradaAMField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaAMField.Equals(value) <> True) Then
                    Me.SumaAseguradaAMField = value
                    Me.RaisePropertyChanged("SumaAseguradaAM")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=35)>
        Public Property DeducibleAM() As Decimal
            Get
                Return Me.DeducibleAMField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleAMField.Equals(value) <> True) Then
                    Me.DeducibleAMField = value
                    Me.RaisePropertyChanged("DeducibleAM")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=36)>
        Public Property PrimaAS() As Decimal
            Get
                Return Me.PrimaASField
            End Get
            Set(value As Decimal)
                If (Me.PrimaASField.Equals(value) <> True) Then
                    Me.PrimaASField = value
                    Me.RaisePropertyChanged("PrimaAS")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=37)>
        Public Property SumaAseguradaAS() As Decimal
            Get
                Return Me.SumaAseguradaASField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaASField.Equals(value) <> True) Then
                    Me.SumaAseguradaASField = value
                    Me.RaisePropertyChanged("SumaAseguradaAS")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=38)>
        Public Property DeducibleAS() As Decimal
            Get
                Return Me.DeducibleASField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleASField.Equals(value) <> True) Then
                    Me.DeducibleASField = value
                    Me.RaisePropertyChanged("DeducibleAS")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This group, at Order 39 to 41, holds the last elements of the type on the wire. Any
        ''' element that follows them and has no DataMember ends up in ExtensionData.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=39)>
        Public Property PrimaAGTHDI() As Decimal
            Get
                Return Me.PrimaAGTHDIField
            End Get
            Set(value As Decimal)
                If (Me.PrimaAGTHDIField.Equals(value) <> True) Then
                    Me.PrimaAGTHDIField = value
                    Me.RaisePropertyChanged("PrimaAGTHDI")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=40)>
        Public Property SumaAseguradaAGTHDI() As Decimal
            Get
                Return Me.SumaAseguradaAGTHDIField
            End Get
            Set(value As Decimal)
                If (Me.SumaAseguradaAGTHDIField.Equals(value) <> True) Then
                    Me.SumaAseguradaAGTHDIField = value
                    Me.RaisePropertyChanged("SumaAseguradaAGTHDI")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 41 is the highest Order in this class, so DeducibleAGTHDI is the last declared
        ''' element written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=41)>
        Public Property DeducibleAGTHDI() As Decimal
            Get
                Return Me.DeducibleAGTHDIField
            End Get
            Set(value As Decimal)
                If (Me.DeducibleAGTHDIField.Equals(value) <> True) Then
                    Me.DeducibleAGTHDIField = value
                    Me.RaisePropertyChanged("DeducibleAGTHDI")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Only the property setters raise this event, and only when their comparison reports a
        ''' change. ExtensionData changes are never reported.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so setters can call this freely,
        ''' for example while the serializer fills a new object. Handlers run synchronously on the
        ''' caller's thread. Being Protected, it lets a derived class report changes to properties
        ''' it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' The contract uses the same namespace as PaqueteFronterizo. On the wire, Usuario comes first
    ''' because it has no Order, then Poliza (Order 1), then Vigencias (Order 2).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="EmitirRemanente", [Namespace]:="http://hdi.com.mx/services/public"), _
     System.SerializableAttribute()> _
    Public Class EmitirRemanente
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' As in PaqueteFronterizo, unknown elements are kept only through the ExtensionData
        ''' property, not through runtime serialization.
        ''' </summary>
        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private UsuarioField As String

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private PolizaField As String

        ''' <summary>
        ''' This field is Nothing until assigned or deserialized. By default the serializer writes
        ''' Nothing as a nil element and an empty array as an empty element, so the two are
        ''' distinguishable on the wire.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private VigenciasField() As Vigencia

        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Without an Order, this member is written ahead of Poliza and Vigencias.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> True) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Order 1 places this element after Usuario and before Vigencias, so a reader expecting
        ''' that sequence sees it second.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)> _
        Public Property Poliza() As String
            Get
                Return Me.PolizaField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.PolizaField, value) <> True) Then
                    Me.PolizaField = value
                    Me.RaisePropertyChanged("Poliza")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)> _
        Public Property Vigencias() As Vigencia()
            Get
                Return Me.VigenciasField
            End Get
            Set(ByVal value As Vigencia())
                ' Arrays are compared by reference. Replacing an element inside the current array,
                ' or editing a Vigencia object in place, raises no event; only assigning a
                ' different array does. The getter returns the stored array itself, so a caller's
                ' edits change this object's contents directly.
                If (Object.ReferenceEquals(Me.VigenciasField, value) <> True) Then
                    Me.VigenciasField = value
                    Me.RaisePropertyChanged("Vigencias")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same behavior as in PaqueteFronterizo: it does nothing without handlers, and an
        ''' exception from a handler reaches the setter after the field has already been updated.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' None of the three members has an Order, so the serializer writes them alphabetically by
    ''' name: datosCotizacion, idPromocion, usuario. The lowercase property names are also the XML
    ''' element names, so renaming a property changes the wire element unless a Name is given in its
    ''' DataMember.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="DatosCotizExpaGuardar", [Namespace]:="http://hdi.com.mx/services/public"), _
     System.SerializableAttribute()> _
    Public Class DatosCotizExpaGuardar
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        <System.NonSerializedAttribute()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' This field holds a reference to a DatosCotizacion object and is Nothing until set or
        ''' deserialized.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private datosCotizacionField As DatosCotizacion

        ''' <summary>
        ''' An absent element leaves this field at 0, which is indistinguishable from a message that
        ''' sends 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private idPromocionField As Integer

        <System.Runtime.Serialization.OptionalFieldAttribute()> _
        Private usuarioField As String

        <Global.System.ComponentModel.BrowsableAttribute(False)> _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property datosCotizacion() As DatosCotizacion
            Get
                Return Me.datosCotizacionField
            End Get
            Set(ByVal value As DatosCotizacion)
                ' Only the reference is compared. Changing properties inside the current
                ' DatosCotizacion object raises nothing here; only assigning a different object,
                ' or Nothing, does.
                If (Object.ReferenceEquals(Me.datosCotizacionField, value) <> True) Then
                    Me.datosCotizacionField = value
                    Me.RaisePropertyChanged("datosCotizacion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property idPromocion() As Integer
            Get
                Return Me.idPromocionField
            End Get
            Set(ByVal value As Integer)
                ' Integer.Equals compares values, so assigning the same number again, such as 5
                ' over 5, neither stores nor notifies.
                If (Me.idPromocionField.Equals(value) <> True) Then
                    Me.idPromocionField = value
                    Me.RaisePropertyChanged("idPromocion")
                End If
            End Set
        End Property

        ''' <summary>
        ''' This element is named usuario in lowercase, while EmitirRemanente uses Usuario. XML
        ''' names are case-sensitive, so each must match its own contract exactly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set(ByVal value As String)
                If (Object.ReferenceEquals(Me.usuarioField, value) <> True) Then
                    Me.usuarioField = value
                    Me.RaisePropertyChanged("usuario")
                End If
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' As in the other two classes, the event fires after the field is updated and reaches only
        ''' handlers attached to this instance.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
