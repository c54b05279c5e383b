Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The factor and preview are recomputed when the user leaves the weight box, not on every key,
    ''' so they catch up with the typed weight once focus moves on.
    ''' </summary>
    Private Sub txtPesoUnitarioGrammi_LostFocus(sender As Object, e As EventArgs)
        WhiteColor(txtPesoUnitarioGrammi)
        AggiornaFattoreConversioneScaricoMagazzino()
    End Sub


    Private Sub txtPesoUnitarioGrammi_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' The key's character code is used as a short. A code of 0 marks the key as rejected, and
        ' it is written back into the event at the end.
        Dim c As Short = CShort(Asc(e.KeyChar))

        Select Case c
            ' Below 48, the digit 0, only the listed control and punctuation codes pass, so codes
            ' such as Enter or a minus sign are dropped.
            Case Is < 48
                Select Case c
                    Case 24, 8, 44, 46, 3, 22
                        ' Permesso: Taglia, BackSpace, Virgola, Punto, Copia, Incolla
                    Case Else
                        ' Tutti gli altri devono essere sopprressi.
                        c = 0
                End Select
            ' Above 57, the digit 9, every key is rejected, so letters and other symbols never
            ' reach the box.
            Case Is > 57
                ' Tutti gli altri devono essere sopprressi.
                c = 0
        End Select

        ' A period is turned into a comma so there is one decimal separator. Example: with "12,5"
        ' already typed, a "." becomes 44 and is then rejected by the next check.
        If e.KeyChar = "." Then c = 44
        If c = 44 AndAlso txtPesoUnitarioGrammi.Text.IndexOf(",") >= 0 Then c = 0

        ' Ctrl+V is let through only when the clipboard text is numeric as a whole.
        If c = 22 AndAlso Not IsNumeric(My.Computer.Clipboard.GetText()) Then
            c = 0
        End If

        e.KeyChar = Chr(c)
    End Sub


    ''' <summary>
    ''' Enables or disables the weight and factor controls from the checkbox and tints the panel to
    ''' match. It then always recomputes the factor and the preview.
    ''' </summary>
    Private Sub AggiornaStatoConversioneScaricoMagazzino()
        Try
            If chkScaricoMagazzinoConConversioneUM Is Nothing Then Exit Sub

            Dim attivo As Boolean = chkScaricoMagazzinoConConversioneUM.Checked

            txtPesoUnitarioGrammi.Enabled = attivo
            txtFattoreConversioneScarico.Enabled = attivo
            lblPesoUnitarioGrammi.Enabled = attivo
            lblFattoreConversioneScarico.Enabled = attivo

            ' The preview stays enabled even when conversion is off, so the "not active" message
            ' can still be read.
            lblAnteprimaConversioneScarico.Enabled = True

            If attivo Then
                panConversioneScaricoMagazzino.BackColor = Color.Honeydew
            Else
                panConversioneScaricoMagazzino.BackColor = SystemColors.Control
            End If

            AggiornaFattoreConversioneScaricoMagazzino()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento dello stato della conversione scarico magazzino." & vbCrLf & ex.Message, "Anagrafica articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the factor derived from the grams into the factor box with six decimals. A result of
    ''' 0 shows as zero with six decimals.
    ''' </summary>
    Private Sub AggiornaFattoreConversioneScaricoMagazzino()
        Try
            If _aggiornamentoConversioneScaricoInCorso Then Exit Sub
            If txtFattoreConversioneScarico Is Nothing Then Exit Sub

            _aggiornamentoConversioneScaricoInCorso = True

            Dim fattoreConversione As Decimal = CalcolaFattoreConversioneScaricoMagazzino()

            If fattoreConversione = 0D Then
                txtFattoreConversioneScarico.Text = FormatNumber(0, 6)
            Else
                txtFattoreConversioneScarico.Text = FormatNumber(fattoreConversione, 6)
            End If

            ' The preview is refreshed after the factor so both use the same weight. The preview
            ' computes its own factor again rather than reading the box.
            AggiornaAnteprimaConversioneScaricoMagazzino()
        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo del fattore conversione scarico." & vbCrLf & ex.Message, "Anagrafica articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _aggiornamentoConversioneScaricoInCorso = False
        End Try
    End Sub

    Private Sub AggiornaAnteprimaConversioneScaricoMagazzino()
        Try
            If lblAnteprimaConversioneScarico Is Nothing Then Exit Sub

            ' When conversion is off or the checkbox is missing, a fixed message replaces the
            ' example, whatever weight was typed.
            If chkScaricoMagazzinoConConversioneUM Is Nothing OrElse Not chkScaricoMagazzinoConConversioneUM.Checked Then
                lblAnteprimaConversioneScarico.Text = "Conversione non attiva. Lo scarico resta uguale alla quantità documento."
                Exit Sub
            End If

            Dim fattoreConversione As Decimal = CalcolaFattoreConversioneScaricoMagazzino()
            Dim umDimensione As String = Trim(cmbUmDimensione.Text)
            Dim umPeso As String = Trim(cmbUmPeso.Text)

            ' Empty unit combos fall back to placeholder names so the sentence still reads
            ' correctly.
            If Len2(umDimensione) = 0 Then umDimensione = "UM"
            If Len2(umPeso) = 0 Then umPeso = "UM scarico"

            ' A zero factor, meaning no usable weight, shows a hint instead of numbers.
            If fattoreConversione <= 0D Then
                lblAnteprimaConversioneScarico.Text =
                    String.Format("Indica i grammi. Esempio: 200 g = 0,200 {0} per 1 {1}.", umPeso, umDimensione)
            Else
                ' Example: 250 g gives factor 0.25. The lines read "1 <unit> = 0.250000 <stock
                ' unit>" and "10 <unit> -> 2.500 <stock unit>", with separators taken from the
                ' current culture.
                lblAnteprimaConversioneScarico.Text =
                    String.Format("1 {0} = {1} {2}", umDimensione, FormatNumber(fattoreConversione, 6), umPeso) & vbCrLf &
                    String.Format("Esempio: 10 {0} -> {1} {2}", umDimensione, FormatNumber(fattoreConversione * 10D, 3), umPeso)
            End If
        Catch ex As Exception
            lblAnteprimaConversioneScarico.Text = "Anteprima conversione non disponibile."
        End Try
    End Sub


    ''' <summary>
    ''' Converts grams to the stock factor. A weight of zero or less gives 0, which the callers
    ''' treat as no conversion.
    ''' </summary>
    Private Function CalcolaFattoreConversioneScaricoMagazzino() As Decimal
        Try
            Dim pesoGrammi As Decimal = DbDecimal(txtPesoUnitarioGrammi.Text)

            If pesoGrammi <= 0D Then
                Return 0D
            End If

            ' Grams divided by 1000, rounded to six decimals. Example: 200 g gives 0.2. A weight
            ' of 0.0004 g gives 0.0000004, which rounds to 0.
            Return Decimal.Round(pesoGrammi / 1000D, 6)
        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo del fattore conversione scarico magazzino." & vbCrLf & ex.Message, "Anagrafica articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0D
        End Try
    End Function


    ''' <summary>
    ''' Resets the conversion to off with no weight. AggiornaStatoConversioneScaricoMagazzino then
    ''' disables the fields and shows the inactive preview.
    ''' </summary>
    Private Sub PulisciCampiConversioneScaricoMagazzino()
        Try
            If chkScaricoMagazzinoConConversioneUM Is Nothing Then Exit Sub

            chkScaricoMagazzinoConConversioneUM.Checked = False
            txtPesoUnitarioGrammi.Clear()
            txtFattoreConversioneScarico.Text = FormatNumber(0, 6)
            AggiornaStatoConversioneScaricoMagazzino()
        Catch ex As Exception
            MessageBox.Show("Errore durante la pulizia dei campi conversione scarico magazzino." & vbCrLf & ex.Message, "Anagrafica articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The reader must be on a row that has the three conversion columns. A DBNull column keeps its
    ''' default of false or 0.
    ''' </summary>
    Private Sub CaricaCampiConversioneScaricoMagazzino(reader As SqlClient.SqlDataReader)
        Try
            If chkScaricoMagazzinoConConversioneUM Is Nothing Then Exit Sub

            Dim abilitaConversione As Boolean = False
            Dim pesoUnitarioGrammi As Decimal = 0D
            Dim fattoreConversione As Decimal = 0D

            If reader("ScaricoMagazzinoConConversioneUM") IsNot DBNull.Value Then
                abilitaConversione = Convert.ToBoolean(reader("ScaricoMagazzinoConConversioneUM"))
            End If

            If reader("PesoUnitarioGrammi") IsNot DBNull.Value Then
                pesoUnitarioGrammi = DbDecimal(reader("PesoUnitarioGrammi"))
            End If

            If reader("FattoreConversioneScarico") IsNot DBNull.Value Then
                fattoreConversione = DbDecimal(reader("FattoreConversioneScarico"))
            End If

            chkScaricoMagazzinoConConversioneUM.Checked = abilitaConversione

            ' Stored grams win. Otherwise grams are rebuilt from the stored factor, so 0.25 shows
            ' as 250 with three decimals. The stored factor never goes straight into its box; it
            ' is recomputed from the grams afterwards.
            If pesoUnitarioGrammi > 0D Then
                txtPesoUnitarioGrammi.Text = FormatNumber(pesoUnitarioGrammi, 3)
            ElseIf fattoreConversione > 0D Then
                txtPesoUnitarioGrammi.Text = FormatNumber(fattoreConversione * 1000D, 3)
            Else
                txtPesoUnitarioGrammi.Clear()
            End If

            AggiornaStatoConversioneScaricoMagazzino()
        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei campi conversione scarico magazzino." & vbCrLf & ex.Message, "Anagrafica articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub AggiornaCampiConversioneScaricoMagazzinoArticolo(idArticoloDaAggiornare As Integer, abilitaConversione As Boolean, pesoUnitarioGrammi As Decimal, fattoreConversioneScarico As Decimal)
        Try
            ' An id of zero or less writes nothing, so a product without an id is skipped without
            ' any message.
            If idArticoloDaAggiornare <= 0 Then Exit Sub

            Dim sql As String = "UPDATE ARTICOLI SET ScaricoMagazzinoConConversioneUM = @ScaricoMagazzinoConConversioneUM, PesoUnitarioGrammi = @PesoUnitarioGrammi, FattoreConversioneScarico = @FattoreConversioneScarico WHERE IDArticolo = @IDArticolo"

            ' The keys must match the placeholders in the statement. The values are written
            ' exactly as passed, and the factor is not recomputed from the weight here.
            Dim dic As New Dictionary(Of String, Object)
            dic.Add("@ScaricoMagazzinoConConversioneUM", abilitaConversione)
            dic.Add("@PesoUnitarioGrammi", pesoUnitarioGrammi)
            dic.Add("@FattoreConversioneScarico", fattoreConversioneScarico)
            dic.Add("@IDArticolo", idArticoloDaAggiornare)

            cl.UpdateQuery(sql, dic)
        Catch ex As Exception
            MessageBox.Show("Errore durante il salvataggio dei campi conversione scarico magazzino." & vbCrLf & ex.Message, "Anagrafica articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
