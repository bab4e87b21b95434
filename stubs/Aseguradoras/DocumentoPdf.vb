Imports System.Text

''' <summary>
''' Part of the insurers' stand-in: a one-page PDF that carries the lines given, for the print
''' operations (Afirme, Banorte, Mapfre).
''' </summary>
Public Module DocumentoPdf
    Public Function Crea(Titulo As String, Lineas As IEnumerable(Of String)) As Byte()
        Dim Texto As New StringBuilder("BT /F1 14 Tf 50 750 Td (" & Escapa(Titulo) & ") Tj /F1 11 Tf")
        For Each Linea In Lineas
            Texto.Append(" 0 -18 Td (" & Escapa(Linea) & ") Tj")
        Next
        Texto.Append(" ET")
        Dim Latin = Encoding.GetEncoding("ISO-8859-1")
        Dim Contenido = Texto.ToString()
        Dim Objetos = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
            "<< /Length " & Latin.GetByteCount(Contenido) & " >>" & vbLf & "stream" & vbLf & Contenido & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
        Dim Pdf As New StringBuilder("%PDF-1.4" & vbLf)
        Dim Posiciones As New List(Of Integer)
        For i = 0 To Objetos.Length - 1
            Posiciones.Add(Latin.GetByteCount(Pdf.ToString()))
            Pdf.Append((i + 1) & " 0 obj" & vbLf & Objetos(i) & vbLf & "endobj" & vbLf)
        Next
        Dim Xref = Latin.GetByteCount(Pdf.ToString())
        Pdf.Append("xref" & vbLf & "0 " & (Objetos.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each Posicion In Posiciones
            Pdf.Append(Posicion.ToString("0000000000") & " 00000 n " & vbLf)
        Next
        Pdf.Append("trailer" & vbLf & "<< /Size " & (Objetos.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & Xref & vbLf & "%%EOF" & vbLf)
        Return Latin.GetBytes(Pdf.ToString())
    End Function

    Private Function Escapa(Texto As String) As String
        Return If(Texto, "").Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
    End Function
End Module
