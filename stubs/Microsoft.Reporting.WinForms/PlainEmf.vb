' Part of the Microsoft.Reporting.WinForms stand-in: writes one page of plain report text as an enhanced metafile
' (EMF), for LocalReport.Render("Image", ...) with OutputFormat EMF. The letters are written as one filled path
' of outlines (line records), which any EMF player draws, Mono's included. Its device units are a quarter pixel
' (384 an inch), so that the outlines keep their shape.
Imports System.Drawing.Drawing2D
Imports System.IO

Namespace Microsoft.Reporting.WinForms

    Friend NotInheritable Class PlainEmf

        Private Const Scale As Integer = 4

        Public Shared Sub Write(lines As List(Of String), printable As Rectangle, width As Integer, height As Integer, stream As Stream)
            Dim figures As New List(Of List(Of Point))
            Using path As New GraphicsPath
                Dim lineHeight = LocalReport.PageFont.GetHeight(96) + 1
                Dim emSize = LocalReport.PageFont.SizeInPoints * 96 / 72
                Dim y As Single = printable.Top
                For Each line As String In lines
                    If line.Length > 0 Then path.AddString(line, LocalReport.PageFont.FontFamily, FontStyle.Regular, emSize, New PointF(printable.Left, y), StringFormat.GenericDefault)
                    y += lineHeight
                Next
                If path.PointCount > 0 Then
                    path.Flatten(New Matrix(Scale, 0, 0, Scale, 0, 0))
                    Dim points = path.PathPoints, types = path.PathTypes
                    For i As Integer = 0 To points.Length - 1
                        If (types(i) And 7) = 0 Then figures.Add(New List(Of Point))
                        figures(figures.Count - 1).Add(Point.Round(points(i)))
                    Next
                End If
            End Using
            Dim pointCount = figures.Sum(Function(f) f.Count)

            Const HeaderSize As Integer = 88, BrushSize As Integer = 24, SelectSize As Integer = 12, EofSize As Integer = 20
            Dim pathSize = 8 + 16 * pointCount + 8 * figures.Count + 8 + 24
            Dim total = HeaderSize + BrushSize + SelectSize + pathSize + EofSize
            Dim w As New BinaryWriter(stream)
            ' EMR_HEADER: bounds in device units, frame in hundredths of a millimetre
            w.Write(1) : w.Write(HeaderSize)
            w.Write(0) : w.Write(0) : w.Write(width * Scale - 1) : w.Write(height * Scale - 1)
            w.Write(0) : w.Write(0) : w.Write(CInt(width * 2540 / 96)) : w.Write(CInt(height * 2540 / 96))
            w.Write(&H464D4520) : w.Write(&H10000) : w.Write(total) : w.Write(6 + pointCount + figures.Count)
            w.Write(CShort(2)) : w.Write(CShort(0))
            w.Write(0) : w.Write(0) : w.Write(0)
            w.Write(width * Scale) : w.Write(height * Scale)
            w.Write(CInt(width * 25.4 / 96)) : w.Write(CInt(height * 25.4 / 96))
            ' EMR_CREATEBRUSHINDIRECT 1: solid black; EMR_SELECTOBJECT 1
            w.Write(39) : w.Write(BrushSize) : w.Write(1) : w.Write(0) : w.Write(0) : w.Write(0)
            w.Write(37) : w.Write(SelectSize) : w.Write(1)
            ' EMR_BEGINPATH, each letter outline as MOVETOEX, LINETO... and CLOSEFIGURE, EMR_ENDPATH, EMR_FILLPATH
            w.Write(59) : w.Write(8)
            For Each figure In figures
                For i As Integer = 0 To figure.Count - 1
                    w.Write(If(i = 0, 27, 54)) : w.Write(16) : w.Write(figure(i).X) : w.Write(figure(i).Y)
                Next
                w.Write(61) : w.Write(8)
            Next
            w.Write(60) : w.Write(8)
            w.Write(62) : w.Write(24)
            w.Write(printable.Left * Scale) : w.Write(printable.Top * Scale) : w.Write(printable.Right * Scale) : w.Write(printable.Bottom * Scale)
            ' EMR_EOF
            w.Write(14) : w.Write(EofSize) : w.Write(0) : w.Write(16) : w.Write(EofSize)
            w.Flush()
        End Sub

    End Class

End Namespace
