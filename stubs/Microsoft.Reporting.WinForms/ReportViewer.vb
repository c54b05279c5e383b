' Stands in for Microsoft.Reporting.WinForms.ReportViewer, the report preview control. A renderer is not rebuilt:
' the control shows the plain content of its LocalReport (report name, parameters, rows of each data source) as
' read-only text; RefreshReport shows it and raises RenderingComplete, PrintDialog prints that same content.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _text As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
            .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .BackColor = Color.White, .TabStop = False, .Font = LocalReport.PageFont}
        Private _displayMode As DisplayMode = DisplayMode.Normal

        Public Event RenderingComplete As EventHandler(Of RenderingCompleteEventArgs)
        Public Event PageNavigation As EventHandler(Of PageNavigationEventArgs)

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        Public Property ProcessingMode As ProcessingMode = ProcessingMode.Local
        Public Property PrinterSettings As New PrinterSettings
        Public Property ZoomMode As ZoomMode = ZoomMode.Percent
        Public Property ZoomPercent As Integer = 100
        Public Property DocumentMapWidth As Integer

        Public Sub New()
            LocalReport.Owner = Me
            Controls.Add(_text)
        End Sub

        Public Sub SetDisplayMode(mode As DisplayMode)
            _displayMode = mode
        End Sub

        ''' <summary>Shows the report's plain content, zoomed by ZoomPercent, and raises RenderingComplete.</summary>
        Public Sub RefreshReport()
            _text.Font = New Font(LocalReport.PageFont.FontFamily, LocalReport.PageFont.Size * If(ZoomMode = ZoomMode.Percent, ZoomPercent, 100) / 100)
            _text.Lines = LocalReport.Lines().ToArray()
            RaiseEvent RenderingComplete(Me, New RenderingCompleteEventArgs)
        End Sub

        Public Sub Clear()
            _text.Clear()
        End Sub

        ''' <summary>Asks for a printer and prints the report's plain content on it.</summary>
        Public Function PrintDialog() As DialogResult
            Using dialog As New System.Windows.Forms.PrintDialog With {.PrinterSettings = PrinterSettings, .UseEXDialog = True}
                Dim result = dialog.ShowDialog(Me)
                If result = DialogResult.OK Then LocalReport.Print(PrinterSettings)
                Return result
            End Using
        End Function

    End Class

End Namespace
