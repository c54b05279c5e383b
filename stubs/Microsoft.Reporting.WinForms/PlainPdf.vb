' Part of the Microsoft.Reporting.WinForms stand-in: writes the plain content of a report as a simple PDF
' document (Courier text lines, as many pages as needed), for LocalReport.Render("PDF", ...).
Imports System.IO
Imports System.Text

Namespace Microsoft.Reporting.WinForms

    Friend NotInheritable Class PlainPdf

        Private Const FontSize As Integer = 9, LineHeight As Integer = 11, Margin As Integer = 36

        Public Shared Function Write(lines As List(Of String), pageHeight As Integer, pageWidth As Integer) As Byte()
            Dim pages = LocalReport.Paginate(lines, pageHeight - 2 * Margin, LineHeight)
            Dim ansi = Encoding.GetEncoding(1252)
            Dim output As New MemoryStream
            Dim offsets As New List(Of Long)
            Dim put = Sub(text As String)
                          Dim bytes = ansi.GetBytes(text)
                          output.Write(bytes, 0, bytes.Length)
                      End Sub
            Dim startObject = Sub(number As Integer)
                                  offsets.Add(output.Position)
                                  put(number & " 0 obj" & vbLf)
                              End Sub
            put("%PDF-1.4" & vbLf)
            ' Objects: 1 catalog, 2 page tree, 3 font, then a page and its content for each page.
            Dim kids As New List(Of String)
            For i As Integer = 0 To pages.Count - 1
                kids.Add((4 + 2 * i) & " 0 R")
            Next
            startObject(1) : put("<< /Type /Catalog /Pages 2 0 R >>" & vbLf & "endobj" & vbLf)
            startObject(2) : put("<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & pages.Count & " >>" & vbLf & "endobj" & vbLf)
            startObject(3) : put("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>" & vbLf & "endobj" & vbLf)
            For i As Integer = 0 To pages.Count - 1
                Dim content As New StringBuilder
                content.Append("BT /F1 " & FontSize & " Tf " & LineHeight & " TL " & Margin & " " & (pageHeight - Margin - FontSize) & " Td" & vbLf)
                For Each line As String In pages(i)
                    content.Append("(" & line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*" & vbLf)
                Next
                content.Append("ET" & vbLf)
                startObject(4 + 2 * i)
                put("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & pageWidth & " " & pageHeight & "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * i) & " 0 R >>" & vbLf & "endobj" & vbLf)
                startObject(5 + 2 * i)
                put("<< /Length " & ansi.GetByteCount(content.ToString()) & " >>" & vbLf & "stream" & vbLf & content.ToString() & "endstream" & vbLf & "endobj" & vbLf)
            Next
            Dim xref = output.Position
            put("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each offset As Long In offsets
                put(offset.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            put("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return output.ToArray()
        End Function

    End Class

End Namespace
