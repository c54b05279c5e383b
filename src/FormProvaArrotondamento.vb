''' <summary>
''' Loads the prices of price list 1 from TabListiniPrezzi and lists each one in the list box beside
''' its value rounded down to two decimals.
''' </summary>
Public Class FormProvaArrotondamento
    Private Sub FormProvaArrotondamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim valoriTest() As Decimal = {60.001D, 12.999D, 3.876D, 0.001D, 4.005D, 1.234D, 8.888D, 99.999D, 5.555D, 2.019D, 0.999D, 49.95D, 19.999D, 11.11D, 7.777D, 100.001D, -0.001D, -3.456D, -10.999D, -99.001D}
        Dim query As String = "SELECT * FROM TabListiniPrezzi WHERE IDListino = 1"
        Using reader = VariabiliGlobali.cl._command_for_SqlDataReader(query, Nothing, Nothing, 0).ExecuteReader(System.Data.CommandBehavior.CloseConnection)

        While reader.Read()
            Dim valore As Decimal = reader("Prezzo")
            Dim arrotondato As Decimal = ArrotondaPerDifettoDec(valore, 2)
            ListBox1.Items.Add($"Valore originale: {valore} → Arrotondato: {arrotondato}")
        End While
        End Using
    End Sub

    Public Function ArrotondaPerDifettoDec(ByVal valore As Decimal, ByVal numDecimali As Integer) As Decimal
        ' Scales by 10^numDecimali, floors, then scales back: 12.999 becomes 1299.9, then 1299,
        ' then 12.99. Floor moves negatives downward, so -3.456 gives -3.46.
        Dim fattore As Decimal = CDec(10 ^ numDecimali)
        Return Math.Floor(valore * fattore) / fattore
    End Function
End Class
