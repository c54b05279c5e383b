Imports System.Windows.Forms

' The forms that read this machine's disk serial (GetHddID, through WMI) open under Mono.
<Collection("Archivio")>
Public Class SerialeDiscoTests

    ' Job: the ledger (FrmGestPartite) opened as the main panel's menu opens it: its Load makes the per-machine work
    ' tables named after this disk's serial, with no box shown.
    <Fact>
    Public Sub PartitarioApertoCreaLeTabelleDellaPostazione()
        Using r As New RispostaModali
            Dim f As New FrmGestPartite
            Try
                f.Show()
                Application.DoEvents()
                Dim seriale = GetHddID()
                Assert.False(String.IsNullOrEmpty(seriale))
                Assert.Equal(1, verificaEsistTabellaInDB("SALDO_INIZIALE_CLIENTI" & seriale))
                Assert.Empty(r.Testi)
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub
End Class
