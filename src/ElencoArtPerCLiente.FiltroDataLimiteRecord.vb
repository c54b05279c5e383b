Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json
Partial Public Class ElencoArtPerCLiente
    Inherits System.Windows.Forms.Form

    Private Sub chkUsaFiltroDataUltimoPrezzo_CheckedChanged(sender As Object, e As EventArgs) Handles chkUsaFiltroDataUltimoPrezzo.CheckedChanged
        Try
            ' Visibility is updated before the guard is checked, so the date controls follow the
            ' checkbox even while the guard is set.
            AggiornaVisibilitaFiltroDataUltimoPrezzo()

            If _caricamentoFiltroDataUltimoPrezzo Then
                Return
            End If

            SalvaStatoFiltroDataUltimoPrezzo()

            ' The saved state is always written, but the list is refiltered only when the customer
            ' last-price option is selected.
            If opzUltimoPrezzoCliente.Checked Then
                Filtra(FiltroRicercaArticoliCliente())
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il cambio stato del filtro data ultimo prezzo." & vbCrLf & ex.Message, "Articoli cliente", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dtpFiltroDataUltimoPrezzoDa_ValueChanged(sender As Object, e As EventArgs) Handles dtpFiltroDataUltimoPrezzoDa.ValueChanged
        Try
            If _caricamentoFiltroDataUltimoPrezzo Then
                Return
            End If

            SalvaStatoFiltroDataUltimoPrezzo()

            ' A date change affects the list only when both the last-price option and the date
            ' checkbox are on.
            If opzUltimoPrezzoCliente.Checked AndAlso chkUsaFiltroDataUltimoPrezzo.Checked Then
                Filtra(FiltroRicercaArticoliCliente())
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il cambio della data filtro ultimo prezzo." & vbCrLf & ex.Message, "Articoli cliente", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any of the three search boxes has non-blank text. A box holding only
    ''' spaces counts as empty after Trim. On an exception it shows the error and returns False.
    ''' </summary>
    Private Function RicercaArticoliAttiva() As Boolean
        Try
            If Not txtCodArtSearch.Text.Trim = "" Then
                Return True
            End If

            If Not txtBarcodeSearch.Text.Trim = "" Then
                Return True
            End If

            If Not txtDescrizioneSearch.Text.Trim = "" Then
                Return True
            End If

            Return False
        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica dei filtri di ricerca articoli cliente." & vbCrLf & ex.Message, "Articoli cliente", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The cap applies only when show-all is off and no search is active. Example:
    ''' _mostraTuttiArticoli False and txtCodArtSearch "A12" gives False, so there is no cap. An
    ''' exception also returns False, so errors load without the cap.
    ''' </summary>
    Private Function UsaLimiteRecordAvvio() As Boolean
        Try
            If _mostraTuttiArticoli Then
                Return False
            End If

            If RicercaArticoliAttiva() Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica del limite record articoli cliente." & vbCrLf & ex.Message, "Articoli cliente", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub AggiornaInfoLimiteRecord(ByVal limiteAttivo As Boolean, ByVal numeroRigheCaricate As Integer)
        Try
            ' Example: limit active and 300 rows loaded shows the label and the button. 299 rows,
            ' or the limit not active, hides both.
            If limiteAttivo AndAlso numeroRigheCaricate >= MAX_ARTICOLI_AVVIO Then
                lblInfoLimiteRecord.Text = $"Visualizzati i primi {MAX_ARTICOLI_AVVIO} articoli associati. Usa la ricerca oppure Mostra tutti."
                lblInfoLimiteRecord.Visible = True
                btnMostraTuttiArticoli.Visible = True
            Else
                lblInfoLimiteRecord.Visible = False
                btnMostraTuttiArticoli.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento delle informazioni sul limite record." & vbCrLf & ex.Message, "Articoli cliente", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
