Imports System.Text

''' <summary>
''' Part of the insurers' stand-in: a one-page PDF that carries the lines it is given (the policy
''' data a print request sent), for the print operations.
''' </summary>
Public Module PdfPoliza
    Public Function Documento(Titulo As String, ParamArray Lineas As String()) As Byte()
        Dim Texto As New StringBuilder("BT /F1 14 Tf 50 780 Td (" & Escapa(Titulo) & ") Tj /F1 10 Tf")
        For Each Linea In Lineas
            Texto.Append(" 0 -16 Td (" & Escapa(Linea) & ") Tj")
        Next
        Texto.Append(" ET")
        Dim Objetos As String() = {
            "<< /Type /Catalog /Pages 2 0 R >>",
            "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
            "<< /Length " & Texto.Length & " >>" & vbLf & "stream" & vbLf & Texto.ToString() & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
        Dim Pdf As New StringBuilder("%PDF-1.4" & vbLf)
        Dim Posiciones As New List(Of Integer)
        For i = 0 To Objetos.Length - 1
            Posiciones.Add(Pdf.Length)
            Pdf.Append((i + 1) & " 0 obj" & vbLf & Objetos(i) & vbLf & "endobj" & vbLf)
        Next
        Dim Xref = Pdf.Length
        Pdf.Append("xref" & vbLf & "0 " & (Objetos.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For Each p In Posiciones
            Pdf.Append(p.ToString("D10") & " 00000 n " & vbLf)
        Next
        Pdf.Append("trailer" & vbLf & "<< /Size " & (Objetos.Length + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & Xref & vbLf & "%%EOF")
        Return Encoding.GetEncoding(1252).GetBytes(Pdf.ToString())
    End Function

    Private Function Escapa(Texto As String) As String
        Return If(Texto, "").Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
    End Function
End Module
