''' <summary>
''' EAN-13 barcode: the check digit of the first twelve digits and the drawing of the whole code
''' (twelve digits plus the computed check digit) as a bitmap for the labels.
''' </summary>
Public Class EAN13

    ' Module patterns of each digit: L and G on the left half, R on the right half.
    Private Shared ReadOnly CodiciL() As String = {"0001101", "0011001", "0010011", "0111101", "0100011", "0110001", "0101111", "0111011", "0110111", "0001011"}
    Private Shared ReadOnly CodiciG() As String = {"0100111", "0110011", "0011011", "0100001", "0011101", "0111001", "0000101", "0010001", "0001001", "0010111"}
    Private Shared ReadOnly CodiciR() As String = {"1110010", "1100110", "1101100", "1000010", "1011100", "1001110", "1010000", "1000100", "1001000", "1110100"}
    ' The first digit is not drawn: it picks the L/G mix of the next six.
    Private Shared ReadOnly Parita() As String = {"LLLLLL", "LLGLGG", "LLGGLG", "LLGGGL", "LGLLGG", "LGGLLG", "LGGGLL", "LGLGLG", "LGLGGL", "LGGLGL"}

    ' Pixels per module and bar height of the drawn code.
    Public Property LarghezzaModulo As Integer = 2
    Public Property AltezzaBarre As Integer = 60

    ''' <summary>
    ''' Check digit of twelve digits: from the left, digits in odd places count once and those in
    ''' even places three times; the check digit brings the sum up to a multiple of ten.
    ''' </summary>
    Public Function ChecksumEAN13(ByVal strCodice As String) As Integer
        Dim somma As Integer = 0
        For i As Integer = 0 To 11
            Dim cifra As Integer = Convert.ToInt32(strCodice.Substring(i, 1))
            If i Mod 2 = 0 Then
                somma += cifra
            Else
                somma += cifra * 3
            End If
        Next
        Return (10 - (somma Mod 10)) Mod 10
    End Function

    ''' <summary>
    ''' Draws the code of the twelve digits given, with its check digit, and the digits under the
    ''' bars.
    ''' </summary>
    Public Function Generate(ByVal strCodice As String) As Bitmap
        Dim codice As String = strCodice.Substring(0, 12) & ChecksumEAN13(strCodice)

        ' 95 modules: start guard, six left digits, centre guard, six right digits, end guard.
        Dim moduli As New System.Text.StringBuilder("101")
        Dim parta As String = Parita(Convert.ToInt32(codice.Substring(0, 1)))
        For i As Integer = 1 To 6
            Dim cifra As Integer = Convert.ToInt32(codice.Substring(i, 1))
            If parta.Chars(i - 1) = "L"c Then
                moduli.Append(CodiciL(cifra))
            Else
                moduli.Append(CodiciG(cifra))
            End If
        Next
        moduli.Append("01010")
        For i As Integer = 7 To 12
            moduli.Append(CodiciR(Convert.ToInt32(codice.Substring(i, 1))))
        Next
        moduli.Append("101")

        Dim m As Integer = LarghezzaModulo
        Dim margineSx As Integer = 11 * m
        Dim altezzaTesto As Integer = 14
        Dim bmp As New Bitmap(margineSx + (95 + 7) * m, AltezzaBarre + altezzaTesto + 4)

        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            For i As Integer = 0 To moduli.Length - 1
                If moduli.Chars(i) = "1"c Then
                    ' The guard bars run down beside the digits.
                    Dim guardia As Boolean = i < 3 OrElse (i >= 45 AndAlso i < 50) OrElse i >= 92
                    Dim h As Integer = If(guardia, AltezzaBarre + altezzaTesto \ 2, AltezzaBarre)
                    g.FillRectangle(Brushes.Black, margineSx + i * m, 2, m, h)
                End If
            Next

            Using f As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Pixel)
                Dim yTesto As Single = AltezzaBarre + 3
                g.DrawString(codice.Substring(0, 1), f, Brushes.Black, 0, yTesto)
                g.DrawString(codice.Substring(1, 6), f, Brushes.Black, margineSx + 4 * m, yTesto)
                g.DrawString(codice.Substring(7, 6), f, Brushes.Black, margineSx + 51 * m, yTesto)
            End Using
        End Using

        Return bmp
    End Function

End Class
