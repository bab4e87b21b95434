Imports System.Text

''' <summary>
''' Part of the insurers' stand-in: the broker's own CRM and vehicle catalog services under /crm/
''' (CrmOT.asmx, CrmPol.asmx, AutosCat.asmx), for the clients in EL's wsCrmOT, wsCrmPol and
''' wsAutosCat. Registrations answer the CRM's XML (&lt;Registro Registrado="..."&gt;&lt;Error/&gt;)
''' with a number made from the data sent and the attachments received; CveAmis answers a
''' version's codes from the catalog's own table, one per key family.
''' </summary>
Public Class Crm
    Implements IAseguradora

    ''' <summary>
    ''' The catalog: each version's codes by key family, as PolizaDAO.Selecciona looks them up (the
    ''' AMIS key, one per insurer, then use, service and the two vehicle-type codes). It holds the
    ''' sample version 1001 with the codes db/seed.sql gives it.
    ''' </summary>
    Private Shared ReadOnly Versiones As New Dictionary(Of Long, (ID As String, Cve As String)()) From {
        {1001, {("AMI", "12345"), ("QUA", "12345"), ("ABA", "5001"), ("GNP", "AUT010203"), ("ZUR", "7001"), ("AXA", "A1001"), ("ATL", "1001"), ("HDI", "3001"),
                ("MAP", "1234501"), ("GSE", "2001"), ("ANA", "6001"), ("AFI", "8001"), ("LAT", "9001"), ("BAN", "1601"), ("USO", "1"), ("SER", "1"), ("TV", "1"), ("CV", "1")}}}

    Public ReadOnly Property Prefijo As String Implements IAseguradora.Prefijo
        Get
            Return "crm"
        End Get
    End Property

    Public Function Atiende(Peticion As Peticion) As Object Implements IAseguradora.Atiende
        Select Case Peticion.Operacion
            Case "RegCotizacion"
                Return Peticion.Resultado(RegistraDocumento(Peticion, "Cotizacion"))
            Case "RegPoliza"
                Return Peticion.Resultado(RegistraDocumento(Peticion, "Poliza"))
            Case "RegCaso"
                Peticion.Requerido("User")
                Return Peticion.Resultado(Registro("CASO-" & Peticion.Requerido("Tipo") & "-" & Folio(Peticion.Valor("User"), Peticion.Requerido("Descripcion")), Peticion))
            Case "RegOT"
                Peticion.Requerido("User")
                Return Peticion.Resultado(Registro("OT-" & Peticion.Requerido("Tipo") & "-" & Folio(Peticion.Valor("User"), Peticion.Valor("Comentaros"), Peticion.Requerido("Nombre")), Peticion))
            Case "CveAmis"
                Return CveAmis(Peticion)
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' A quote or a policy: the XML that ObjGadu built, whose Code (the broker's quote number) must
    ''' be the one sent.
    ''' </summary>
    Private Function RegistraDocumento(Peticion As Peticion, Raiz As String) As String
        Peticion.Requerido("User")
        Dim NoCotizacion = Peticion.Requerido("NoCotizacion")
        Dim Documento As XElement
        Try
            Documento = XElement.Parse(Peticion.Requerido("Xml"))
        Catch ex As Exception
            Return Registro("", Peticion, "El XML del documento no es válido: " & ex.Message)
        End Try
        If Documento.Name.LocalName <> Raiz Then Return Registro("", Peticion, "Se esperaba " & Raiz & " y llegó " & Documento.Name.LocalName & ".")
        Dim Datos = Documento.Element("Documento")
        Dim NoDocumento = If(Datos Is Nothing, "", CStr(Datos.Element("Code")))
        If NoDocumento <> NoCotizacion Then Return Registro("", Peticion, "El documento " & NoDocumento & " no es la cotización " & NoCotizacion & ".")
        If Raiz = "Cotizacion" Then Return Registro("C-" & NoCotizacion, Peticion)
        Dim NoPoliza = CStr(Datos.Element("NoPoliza"))
        If String.IsNullOrEmpty(NoPoliza) Then Return Registro("", Peticion, "La cotización " & NoCotizacion & " no tiene número de póliza.")
        Return Registro("P-" & NoPoliza, Peticion)
    End Function

    ''' <summary>
    ''' The CRM's answer. Each attachment sent (File's ArchivoClass members) is decoded and must
    ''' have the size it declares; their names and sizes go back in Archivos.
    ''' </summary>
    Private Function Registro(Numero As String, Peticion As Peticion, Optional Errores As String = "") As String
        Dim Archivos As New List(Of String)
        Dim File = Peticion.Mensaje.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "File")
        If File IsNot Nothing Then
            For Each Archivo In File.Elements().Where(Function(e) e.Elements().Any(Function(h) h.Name.LocalName = "_File"))
                Dim Nombre = Hijo(Archivo, "_Name")
                Dim Bytes = Convert.FromBase64String(Hijo(Archivo, "_File"))
                Dim Tamaño As Integer
                If Integer.TryParse(Hijo(Archivo, "_Size"), Tamaño) AndAlso Tamaño <> Bytes.Length Then
                    Errores &= "El archivo " & Nombre & " llegó con " & Bytes.Length & " bytes de " & Tamaño & ". "
                End If
                Archivos.Add(Archivo.Name.LocalName & ":" & Nombre & " (" & Bytes.Length & " bytes)")
            Next
        End If
        If Errores <> "" Then Numero = ""
        Return New XElement("Registro", New XAttribute("Registrado", Numero), New XAttribute("Archivos", String.Join(", ", Archivos)),
                            New XElement("Error", Errores.Trim())).ToString(SaveOptions.DisableFormatting)
    End Function

    Private Shared Function Hijo(Elemento As XElement, Nombre As String) As String
        Dim h = Elemento.Elements().FirstOrDefault(Function(e) e.Name.LocalName = Nombre)
        Return If(h Is Nothing, "", h.Value)
    End Function

    ''' <summary>
    ''' A six-digit number made from the texts sent, so the same case gets the same number.
    ''' </summary>
    Private Shared Function Folio(ParamArray Textos As String()) As String
        Dim Suma As Long = 0
        Dim i = 0
        For Each b In Encoding.UTF8.GetBytes(String.Join("|", Textos))
            i += 1
            Suma = (Suma + CLng(b) * i) Mod 1000000
        Next
        Return Suma.ToString("000000")
    End Function

    ''' <summary>
    ''' A version's codes from the catalog (Versiones); a version it does not hold gets an empty list.
    ''' </summary>
    Private Function CveAmis(Peticion As Peticion) As XElement
        Peticion.Requerido("User")
        Dim VersionID As Long
        If Not Long.TryParse(Peticion.Requerido("VersionID"), VersionID) Then Throw New Falla("VersionID no es un número.")
        Dim Lista = Peticion.Nombre("CveAmisResult")
        Dim Resultado As New XElement(Lista)
        Dim Codigos As (ID As String, Cve As String)() = Nothing
        If Versiones.TryGetValue(VersionID, Codigos) Then
            For Each c In Codigos
                Resultado.Add(Codigo(Peticion, c.ID, c.Cve))
            Next
        End If
        Return New XElement(Peticion.Nombre("CveAmisResponse"), Resultado)
    End Function

    Private Function Codigo(Peticion As Peticion, ID As String, Cve As String) As XElement
        Return New XElement(Peticion.Nombre("CveAmisVO"), New XElement(Peticion.Nombre("ID"), ID), New XElement(Peticion.Nombre("Cve"), Cve))
    End Function
End Class
