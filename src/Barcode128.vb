Namespace Barcodes

    ''' <summary>
    ''' Code 128 barcode drawn as a bitmap for the labels. The text is encoded in subset B; with
    ''' compression on, runs of four or more digits go into subset C (two digits a symbol), which
    ''' makes numeric codes shorter.
    ''' </summary>
    Public Class Barcode128

        Public Enum BCEncoding
            Code128A
            Code128B
            Code128C
        End Enum

        ' Bar and space widths, in modules, of the symbols 0 to 106 (103-105 start A/B/C, 106 stop).
        Private Shared ReadOnly Pattern() As String = {
            "212222", "222122", "222221", "121223", "121322", "131222", "122213", "122312", "132212", "221213",
            "221312", "231212", "112232", "122132", "122231", "113222", "123122", "123221", "223211", "221132",
            "221231", "213212", "223112", "312131", "311222", "321122", "321221", "312212", "322112", "322211",
            "212123", "212321", "232121", "111323", "131123", "131321", "112313", "132113", "132311", "211313",
            "231113", "231311", "112133", "112331", "132131", "113123", "113321", "133121", "313121", "211331",
            "231131", "213113", "213311", "213131", "311123", "311321", "331121", "312113", "312311", "332111",
            "314111", "221411", "431111", "111224", "111422", "121124", "121421", "141122", "141221", "112214",
            "112412", "122114", "122411", "142112", "142211", "241211", "221114", "413111", "241112", "134111",
            "111242", "121142", "121241", "114212", "124112", "124211", "411212", "421112", "421211", "212141",
            "214121", "412121", "111143", "111341", "131141", "114113", "114311", "411113", "411311", "113141",
            "114131", "311141", "411131", "211412", "211214", "211232", "2331112"}

        Private Const CODE_C As Integer = 99
        Private Const CODE_B As Integer = 100
        Private Const START_B As Integer = 104
        Private Const START_C As Integer = 105
        Private Const STOP_128 As Integer = 106

        Private _codifica As BCEncoding
        Private _comprimi As Boolean

        ' Pixels per module, bar height, and whether the text is printed under the bars.
        Public Property BarWidth As Integer = 1
        Public Property BarHeight As Integer = 50
        Public Property ShowString As Boolean = False

        Public Sub New(ByVal codifica As BCEncoding, ByVal comprimi As Boolean)
            _codifica = codifica
            _comprimi = comprimi
        End Sub

        ''' <summary>
        ''' Symbol values of the text: start, data, check symbol, stop. A character outside subset
        ''' B (ASCII 32-127) raises ArgumentException.
        ''' </summary>
        Private Function Codifica(ByVal testo As String) As List(Of Integer)
            Dim valori As New List(Of Integer)
            Dim inC As Boolean = _comprimi AndAlso CifreDa(testo, 0) >= 4
            valori.Add(If(inC, START_C, START_B))

            Dim i As Integer = 0
            Do While i < testo.Length
                If inC Then
                    If CifreDa(testo, i) >= 2 Then
                        valori.Add(Convert.ToInt32(testo.Substring(i, 2)))
                        i += 2
                        Continue Do
                    End If
                    valori.Add(CODE_B)
                    inC = False
                End If
                ' An odd run goes into C after its first digit, so every C symbol has two digits.
                Dim run As Integer = CifreDa(testo, i)
                If _comprimi AndAlso run >= 4 AndAlso run Mod 2 = 0 Then
                    valori.Add(CODE_C)
                    inC = True
                    Continue Do
                End If
                Dim c As Integer = AscW(testo.Chars(i))
                If c < 32 OrElse c > 127 Then
                    Throw New ArgumentException("Carattere non codificabile in Code 128: '" & testo.Chars(i) & "'")
                End If
                valori.Add(c - 32)
                i += 1
            Loop

            Dim somma As Integer = valori(0)
            For k As Integer = 1 To valori.Count - 1
                somma += valori(k) * k
            Next
            valori.Add(somma Mod 103)
            valori.Add(STOP_128)
            Return valori
        End Function

        Private Shared Function CifreDa(ByVal testo As String, ByVal inizio As Integer) As Integer
            Dim n As Integer = 0
            Do While inizio + n < testo.Length AndAlso Char.IsDigit(testo.Chars(inizio + n)) AndAlso AscW(testo.Chars(inizio + n)) < 128
                n += 1
            Loop
            Return n
        End Function

        ''' <summary>
        ''' Draws the text as a Code 128 barcode with a quiet zone of ten modules on each side.
        ''' </summary>
        Public Function DrawBarCode(ByVal testo As String) As Bitmap
            Dim larghezze As New System.Text.StringBuilder
            For Each v As Integer In Codifica(testo)
                larghezze.Append(Pattern(v))
            Next

            Dim moduli As Integer = 0
            For Each ch As Char In larghezze.ToString
                moduli += AscW(ch) - 48
            Next

            Dim altezzaTesto As Integer = If(ShowString, 14, 0)
            Dim bmp As New Bitmap((moduli + 20) * BarWidth, BarHeight + altezzaTesto)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Dim x As Integer = 10 * BarWidth
                For k As Integer = 0 To larghezze.Length - 1
                    Dim w As Integer = (AscW(larghezze.Chars(k)) - 48) * BarWidth
                    ' Even positions are bars, odd positions spaces.
                    If k Mod 2 = 0 Then g.FillRectangle(Brushes.Black, x, 0, w, BarHeight)
                    x += w
                Next
                If ShowString Then
                    Using f As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Pixel)
                        Dim sz As SizeF = g.MeasureString(testo, f)
                        g.DrawString(testo, f, Brushes.Black, (bmp.Width - sz.Width) / 2, BarHeight + 1)
                    End Using
                End If
            End Using
            Return bmp
        End Function

    End Class

End Namespace
