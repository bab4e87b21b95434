Imports System.Globalization
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Text
Imports System.Xml.Serialization

''' <summary>
''' Part of the insurers' stand-in: what the Atlas, Latino, ANA and General de Seguros stand-ins
''' share. Request parts are read, and answers written, with the message types of the project's own
''' clients (garnerex.EL), so each answer has the shape its client reads. Also the car tariff they
''' price with, and what every insurer's stand-in may use: the small PDF they print, a required
''' field of a document sent in the request, the card check and the amounts' format.
''' </summary>
Public Module ContratoWcf
    ''' <summary>
    ''' The message's child element with this local name (a request part), or a fault for the caller.
    ''' </summary>
    Public Function Parte(Peticion As Peticion, Nombre As String) As XElement
        Dim Elemento = If(Peticion.Mensaje Is Nothing, Nothing, Peticion.Mensaje.Elements().FirstOrDefault(Function(e) e.Name.LocalName = Nombre))
        If Elemento Is Nothing Then Throw New Falla("Falta " & Nombre & " en " & Peticion.Operacion & ".")
        Return Elemento
    End Function

    ''' <summary>
    ''' A part written by DataContractSerializer (the clients without XmlSerializerFormat).
    ''' </summary>
    Public Function LeeDC(Of T)(Elemento As XElement) As T
        Dim Serializador As New DataContractSerializer(GetType(T), Elemento.Name.LocalName, Elemento.Name.NamespaceName)
        Using Lector = Elemento.CreateReader()
            Return CType(Serializador.ReadObject(Lector), T)
        End Using
    End Function

    Public Function EscribeDC(Valor As Object, Nombre As XName) As XElement
        Dim Serializador As New DataContractSerializer(Valor.GetType(), Nombre.LocalName, Nombre.NamespaceName)
        Dim Documento As New XDocument()
        Using Escritor = Documento.CreateWriter()
            Serializador.WriteObject(Escritor, Valor)
        End Using
        Return Documento.Root
    End Function

    ''' <summary>
    ''' A part written by XmlSerializer (clients marked XmlSerializerFormat).
    ''' </summary>
    Public Function LeeXS(Of T)(Elemento As XElement) As T
        Dim Serializador As New XmlSerializer(GetType(T), New XmlRootAttribute(Elemento.Name.LocalName) With {.Namespace = Elemento.Name.NamespaceName})
        Using Lector = Elemento.CreateReader()
            Return CType(Serializador.Deserialize(Lector), T)
        End Using
    End Function

    Public Function EscribeXS(Valor As Object, Nombre As XName) As XElement
        Dim Serializador As New XmlSerializer(Valor.GetType(), New XmlRootAttribute(Nombre.LocalName) With {.Namespace = Nombre.NamespaceName})
        Dim Documento As New XDocument()
        Using Escritor = Documento.CreateWriter()
            Serializador.Serialize(Escritor, Valor)
        End Using
        Return Documento.Root
    End Function

    ''' <summary>
    ''' A number made from the text given (the request's own data): the same data always gives the
    ''' same number, between Minimo and Minimo + Rango - 1.
    ''' </summary>
    Public Function Folio(Minimo As Long, Rango As Long, ParamArray Datos As Object()) As Long
        Dim Suma As Long = 17
        For Each c In String.Join("|", Datos.Select(Function(d) Convert.ToString(d, CultureInfo.InvariantCulture)))
            Suma = (Suma * 31 + AscW(c)) Mod 1000000007L
        Next
        Return Minimo + Suma Mod Rango
    End Function

    ''' <summary>
    ''' The car's value: the one sent when there is one, else one made from its model year and key
    ''' (a new car of 180,000 to 430,000 that loses a tenth a year, down to 40,000).
    ''' </summary>
    Public Function ValorAuto(Enviado As Decimal, Modelo As Integer, Clave As String) As Decimal
        If Enviado > 1 Then Return Enviado
        Dim Nuevo As Decimal = 180000 + Folio(0, 250, Clave) * 1000
        Dim Anios = Math.Max(0, Math.Min(30, Date.Today.Year - Modelo))
        Return Math.Max(40000, Math.Round(Nuevo * CDec(Math.Pow(0.9, Anios)), 0))
    End Function

    ''' <summary>
    ''' Yearly net premium of one coverage: a rate of the car's value for material damage (the
    ''' deductible in percent lowers it) and total theft, of its sum insured for the others.
    ''' </summary>
    Public Function PrimaCobertura(Tipo As String, Valor As Decimal, SumaAsegurada As Decimal, Deducible As Decimal) As Decimal
        Select Case Tipo
            Case "DM" : Return Math.Round(Valor * 0.03D * (1 - Math.Min(Deducible, 20) / 40), 2)
            Case "RT" : Return Math.Round(Valor * 0.012D * (1 - Math.Min(Deducible, 20) / 40), 2)
            Case "RC" : Return Math.Round(350 + SumaAsegurada * 0.0005D, 2)
            Case "GM" : Return Math.Round(120 + SumaAsegurada * 0.001D, 2)
            Case Else : Return Math.Round(60 + SumaAsegurada * 0.0002D, 2)
        End Select
    End Function

    ''' <summary>
    ''' Surcharge for paying in Partes receipts a year.
    ''' </summary>
    Public Function TasaRecargo(Partes As Integer) As Decimal
        Select Case Partes
            Case 2 : Return 0.04D
            Case 3, 4 : Return 0.06D
            Case 12 : Return 0.08D
            Case Else : Return 0D
        End Select
    End Function

    Public Const Derecho As Decimal = 450D
    Public Const Iva As Decimal = 0.16D

    ''' <summary>
    ''' A year's premium split in Partes receipts: net premium and surcharge evenly, the policy fee
    ''' on the first, VAT on each. Each receipt: start, end, net, surcharge, fee, VAT, total.
    ''' </summary>
    Public Function Recibos(Neta As Decimal, Partes As Integer, Inicio As Date) As List(Of Recibo)
        If Partes < 1 Then Partes = 1
        Dim Recargo = Math.Round(Neta * TasaRecargo(Partes), 2)
        Dim Lista As New List(Of Recibo)
        For i = 0 To Partes - 1
            Dim r As New Recibo With {
                .Numero = i + 1,
                .Inicio = Inicio.AddMonths(i * 12 \ Partes),
                .Fin = Inicio.AddMonths((i + 1) * 12 \ Partes),
                .Neta = Math.Round(Neta / Partes, 2),
                .Recargo = Math.Round(Recargo / Partes, 2),
                .Derecho = If(i = 0, Derecho, 0D)}
            r.Iva = Math.Round((r.Neta + r.Recargo + r.Derecho) * Iva, 2)
            Lista.Add(r)
        Next
        Return Lista
    End Function

    Public Class Recibo
        Public Numero As Integer
        Public Inicio As Date
        Public Fin As Date
        Public Neta As Decimal
        Public Recargo As Decimal
        Public Derecho As Decimal
        Public Iva As Decimal
        Public ReadOnly Property Total As Decimal
            Get
                Return Neta + Recargo + Derecho + Iva
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A date the clients send as text (dd/MM/yyyy, yyyy-MM-dd or dd-MM-yyyy); Nothing when empty
    ''' or not a date.
    ''' </summary>
    Public Function Fecha(Texto As String) As Date?
        Dim d As Date
        If Date.TryParseExact(If(Texto, "").Trim(), {"dd/MM/yyyy", "yyyy-MM-dd", "dd-MM-yyyy", "yyyy-MM-ddTHH:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ''' <summary>
    ''' A one-page PDF carrying the title and lines given (Helvetica; characters outside Latin-1
    ''' become "?"): every insurer's printed documents.
    ''' </summary>
    Public Function Pdf(Titulo As String, ParamArray Lineas As String()) As Byte()
        Dim Texto As New StringBuilder("BT /F1 16 Tf 50 780 Td (" & EscapaPdf(Titulo) & ") Tj /F1 11 Tf")
        For Each Linea In Lineas
            Texto.Append(" 0 -18 Td (" & EscapaPdf(Linea) & ") Tj")
        Next
        Texto.Append(" ET")
        Dim Objetos = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
            "<< /Length " & Texto.Length & " >>" & vbLf & "stream" & vbLf & Texto.ToString() & vbLf & "endstream"}
        Dim Salida As New StringBuilder("%PDF-1.4" & vbLf)
        Dim Posiciones As New List(Of Integer)
        For i = 0 To Objetos.Length - 1
            Posiciones.Add(Salida.Length)
            Salida.Append((i + 1) & " 0 obj" & vbLf & Objetos(i) & vbLf & "endobj" & vbLf)
        Next
        Dim Xref = Salida.Length
        Salida.Append("xref" & vbLf & "0 " & (Objetos.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each p In Posiciones
            Salida.Append(p.ToString("0000000000") & " 00000 n " & vbLf)
        Next
        Salida.Append("trailer" & vbLf & "<< /Size " & (Objetos.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & Xref & vbLf & "%%EOF" & vbLf)
        Return Encoding.GetEncoding(28591).GetBytes(Salida.ToString())
    End Function

    Private Function EscapaPdf(Texto As String) As String
        Dim Salida As New StringBuilder()
        For Each c In If(Texto, "")
            Select Case c
                Case "("c, ")"c, "\"c : Salida.Append("\"c).Append(c)
                Case ChrW(32) To ChrW(126), ChrW(160) To ChrW(255) : Salida.Append(c)
                Case Else : Salida.Append("?"c)
            End Select
        Next
        Return Salida.ToString()
    End Function

    ''' <summary>
    ''' The text of the first element of this name at or under Nodo (a field of a document sent in
    ''' the request), or a fault for the caller when it is missing or empty.
    ''' </summary>
    Public Function Requerido(Nodo As XElement, Nombre As String) As String
        Dim Valor = Nodo.DescendantsAndSelf(Nombre).FirstOrDefault()?.Value
        If String.IsNullOrEmpty(Valor) Then Throw New Falla("Falta " & Nombre & ".")
        Return Valor
    End Function

    ''' <summary>
    ''' Whether a card number of Minimo to Maximo digits passes the Luhn check.
    ''' </summary>
    Public Function Luhn(Numero As String, Minimo As Integer, Optional Maximo As Integer = Integer.MaxValue) As Boolean
        If Numero.Length < Minimo OrElse Numero.Length > Maximo OrElse Not Numero.All(AddressOf Char.IsDigit) Then Return False
        Dim Suma = 0
        For i = 0 To Numero.Length - 1
            Dim d = AscW(Numero(Numero.Length - 1 - i)) - 48
            If i Mod 2 = 1 Then d = If(d * 2 > 9, d * 2 - 9, d * 2)
            Suma += d
        Next
        Return Suma Mod 10 = 0
    End Function

    ''' <summary>
    ''' An amount as the services write it: invariant culture, two decimals.
    ''' </summary>
    Public Function Importe(Valor As Decimal) As String
        Return Valor.ToString("0.00", CultureInfo.InvariantCulture)
    End Function
End Module
