' Stands in for Microsoft.Reporting.WinForms.LocalReport. A report renderer is not rebuilt: the report keeps
' the name of its definition, its parameters and its data sources, and its render and print give them as plain
' content (the parameters, then the rows of each data source), as text pages, PDF or page images.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace Microsoft.Reporting.WinForms

    Public NotInheritable Class LocalReport

        Private ReadOnly _parameters As New List(Of ReportParameter)
        Friend Owner As ReportViewer

        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public Property EnableExternalImages As Boolean

        Public Sub SetParameters(parameter As ReportParameter)
            SetParameters({parameter})
        End Sub

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p As ReportParameter In parameters
                _parameters.RemoveAll(Function(q) String.Equals(q.Name, p.Name, StringComparison.OrdinalIgnoreCase))
                _parameters.Add(p)
            Next
        End Sub

        Public Sub Refresh()
            If Owner IsNot Nothing Then Owner.RefreshReport()
        End Sub

        ''' <summary>Renders the whole report in one piece: "PDF" gives a PDF document, any other format plain text.</summary>
        Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            streams = New String() {}
            warnings = New Warning() {}
            encoding = Nothing
            If String.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase) Then
                mimeType = "application/pdf"
                fileNameExtension = "pdf"
                Return PlainPdf.Write(Lines(), 842, 595)
            End If
            mimeType = "text/plain"
            fileNameExtension = "txt"
            Return System.Text.Encoding.UTF8.GetBytes(String.Join(vbCrLf, Lines()))
        End Function

        ''' <summary>Renders page by page into the streams that createStream hands back ("Image": one page image per
        ''' stream, of the OutputFormat, PageWidth and PageHeight in deviceInfo; other formats: one stream of text).</summary>
        Public Sub Render(format As String, deviceInfo As String, createStream As CreateStreamCallback, ByRef warnings As Warning())
            warnings = New Warning() {}
            Dim name As String = Path.GetFileNameWithoutExtension(ReportEmbeddedResource)
            If String.IsNullOrEmpty(name) Then name = "Report"
            If Not String.Equals(format, "Image", StringComparison.OrdinalIgnoreCase) Then
                Dim bytes = System.Text.Encoding.UTF8.GetBytes(String.Join(vbCrLf, Lines()))
                createStream(name, "txt", System.Text.Encoding.UTF8, "text/plain", False).Write(bytes, 0, bytes.Length)
                Return
            End If
            Dim outputFormat = If(DeviceInfoValue(deviceInfo, "OutputFormat"), "TIFF").ToUpperInvariant()
            Dim width = Inches(DeviceInfoValue(deviceInfo, "PageWidth"), 8.5)
            Dim height = Inches(DeviceInfoValue(deviceInfo, "PageHeight"), 11)
            Dim pages = Paginate(Lines(), height * 96 - 2 * PageMargin, PageFont.GetHeight(96) + 1)
            For i As Integer = 0 To pages.Count - 1
                Dim stream = createStream(If(i = 0, name, name & "_" & i), outputFormat.ToLowerInvariant(), Nothing, "image/" & outputFormat.ToLowerInvariant(), True)
                Dim pixelWidth = CInt(width * 96), pixelHeight = CInt(height * 96)
                Dim printable As New Rectangle(PageMargin, PageMargin, pixelWidth - 2 * PageMargin, pixelHeight - 2 * PageMargin)
                If outputFormat = "EMF" Then
                    PlainEmf.Write(pages(i), printable, pixelWidth, pixelHeight, stream)
                Else
                    Using page As New Bitmap(pixelWidth, pixelHeight), g = Graphics.FromImage(page)
                        g.Clear(Color.White)
                        DrawPage(g, pages(i), printable)
                        page.Save(stream, ImageFormatOf(outputFormat))
                    End Using
                End If
            Next
        End Sub

        ''' <summary>Prints the plain content on the printer and page of settings.</summary>
        Friend Sub Print(settings As PrinterSettings)
            Dim pages As List(Of List(Of String)) = Nothing
            Dim index As Integer = 0
            Using document As New PrintDocument
                document.PrinterSettings = settings
                document.DocumentName = If(ReportEmbeddedResource, "Report")
                AddHandler document.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        If pages Is Nothing Then pages = Paginate(Lines(), e.MarginBounds.Height, PageFont.GetHeight(e.Graphics) + 1)
                        DrawPage(e.Graphics, pages(index), e.MarginBounds)
                        index += 1
                        e.HasMorePages = index < pages.Count
                    End Sub
                document.Print()
            End Using
        End Sub

        Friend Shared ReadOnly PageFont As New Font(FontFamily.GenericMonospace, 9)
        Private Const PageMargin As Integer = 36

        ''' <summary>The plain content: the report name, its parameters, and a row of text per data row.</summary>
        Friend Function Lines() As List(Of String)
            Dim result As New List(Of String)
            result.Add("Report: " & ReportEmbeddedResource)
            If _parameters.Count > 0 Then
                result.Add("")
                result.Add("Parameters:")
                For Each p As ReportParameter In _parameters
                    result.Add("  " & p.Name & " = " & String.Join(", ", p.Values))
                Next
            End If
            For Each source As ReportDataSource In DataSources
                Dim properties As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(source.Value)
                Dim rows As New List(Of String)
                Dim list = TryCast(ListBindingHelper.GetList(source.Value), IEnumerable)
                If list IsNot Nothing Then
                    For Each item As Object In list
                        Dim cells As New List(Of String)
                        For Each prop As PropertyDescriptor In properties
                            cells.Add(Convert.ToString(prop.GetValue(item)))
                        Next
                        rows.Add("  " & String.Join(" | ", cells))
                    Next
                End If
                result.Add("")
                result.Add("Data source: " & source.Name & " (" & rows.Count & " rows)")
                Dim names As New List(Of String)
                For Each prop As PropertyDescriptor In properties
                    names.Add(prop.Name)
                Next
                result.Add("  " & String.Join(" | ", names))
                result.AddRange(rows)
            Next
            Return result
        End Function

        Friend Shared Function Paginate(lines As List(Of String), height As Single, lineHeight As Single) As List(Of List(Of String))
            Dim perPage = Math.Max(1, CInt(Math.Floor(height / lineHeight)))
            Dim pages As New List(Of List(Of String))
            For i As Integer = 0 To Math.Max(0, lines.Count - 1) Step perPage
                pages.Add(lines.GetRange(i, Math.Min(perPage, lines.Count - i)))
            Next
            Return pages
        End Function

        Friend Shared Sub DrawPage(g As Graphics, lines As List(Of String), bounds As Rectangle)
            Dim y As Single = bounds.Top
            Dim lineHeight = PageFont.GetHeight(g) + 1
            For Each line As String In lines
                g.DrawString(line, PageFont, Brushes.Black, bounds.Left, y)
                y += lineHeight
            Next
        End Sub

        Private Shared Function DeviceInfoValue(deviceInfo As String, element As String) As String
            If String.IsNullOrEmpty(deviceInfo) Then Return Nothing
            Dim node = System.Xml.Linq.XElement.Parse(deviceInfo).Element(element)
            Return If(node Is Nothing, Nothing, node.Value.Trim())
        End Function

        Private Shared Function Inches(value As String, fallback As Double) As Double
            If String.IsNullOrEmpty(value) Then Return fallback
            Return Double.Parse(value.Replace("in", ""), Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Shared Function ImageFormatOf(outputFormat As String) As ImageFormat
            Select Case outputFormat
                Case "PNG" : Return ImageFormat.Png
                Case "BMP" : Return ImageFormat.Bmp
                Case "GIF" : Return ImageFormat.Gif
                Case "JPEG" : Return ImageFormat.Jpeg
                Case Else : Return ImageFormat.Tiff
            End Select
        End Function

    End Class

End Namespace
