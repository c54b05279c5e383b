' Stands in for Zen.Barcode (Zen.Barcode.Rendering.Framework), only the members the program
' calls: BarcodeDrawFactory.CodeQr and BarcodeDraw.Draw(text, maxBarHeight). The QR code is
' encoded by ZXing.Net and drawn as the library draws it: 4 pixels a module, no margin, black
' on white. As in the library, maxBarHeight has no effect on a QR code.
Imports System.Drawing
Imports ZXing
Imports ZXing.QrCode

Namespace Zen.Barcode

    Public MustInherit Class BarcodeDraw
        Public MustOverride Function Draw(text As String, maxBarHeight As Integer) As Image
    End Class

    Public Class CodeQrBarcodeDraw
        Inherits BarcodeDraw

        Private Const Scale As Integer = 4

        Public Overrides Function Draw(text As String, maxBarHeight As Integer) As Image
            Dim options As New QrCodeEncodingOptions With {.Margin = 0}
            Dim modules As Integer = New QRCodeWriter().encode(text, BarcodeFormat.QR_CODE, 0, 0, options.Hints).Width
            options.Width = modules * Scale
            options.Height = modules * Scale
            Dim writer As New BarcodeWriter With {.Format = BarcodeFormat.QR_CODE, .Options = options}
            Return writer.Write(text)
        End Function
    End Class

    Public NotInheritable Class BarcodeDrawFactory
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property CodeQr As CodeQrBarcodeDraw = New CodeQrBarcodeDraw()
    End Class

End Namespace
