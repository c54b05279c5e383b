Imports System.IO
Imports System.Configuration

Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the save only while bitAttivaModificaInSkDoc is True, so AggiornaImpostazioniDoc is
    ''' skipped whenever that flag is off. Validated fires after focus has left the box and
    ''' validation succeeded, so a value is saved once per edit rather than once per keystroke. The
    ''' invoice header box, the general header box and cmbNr2 use the same guard.
    ''' </summary>
    Private Sub txtCodAttivazioneECR_Validated(sender As Object, e As EventArgs) Handles txtCodAttivazioneECR.Validated
        If bitAttivaModificaInSkDoc = True Then
            AggiornaImpostazioniDoc()
        End If
    End Sub

    ''' <summary>
    ''' The GotFocus and LostFocus pairs in this form highlight the active field with YellowColor
    ''' and restore it with WhiteColor. Each box needs both handlers, or it stays yellow after focus
    ''' leaves.
    ''' </summary>
    Private Sub txtIntestazioneDocStampa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntestazioneDocStampa.GotFocus
        YellowColor(txtIntestazioneDocStampa)
    End Sub
    Private Sub txtIntestazioneDocStampa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntestazioneDocStampa.LostFocus
        WhiteColor(txtIntestazioneDocStampa)
    End Sub
    ''' <summary>
    ''' Both invoice type checkboxes run the same routine, so the header box is reloaded for
    ''' whichever type is checked after the click.
    ''' </summary>
    Private Sub chkIntestFattImm_Click(sender As Object, e As EventArgs) Handles chkIntestFattImm.Click
        FiltroChkTipoIntestazStampaFatt()
    End Sub
    Private Sub chkIntestFattAcc_Click(sender As Object, e As EventArgs) Handles chkIntestFattAcc.Click
        FiltroChkTipoIntestazStampaFatt()
    End Sub
    ''' <summary>
    ''' Writes the header for one invoice type, passed as a label and code pair. Immediata is tested
    ''' first, so it wins if both boxes are checked. If neither is checked, nothing is written, but
    ''' the box is still reloaded from storage.
    ''' </summary>
    Private Sub lnk_ImpPredefIntestazioneFatture_Click(sender As Object, e As EventArgs) Handles lnk_ImpPredefIntestazioneFatture.Click
        If chkIntestFattImm.Checked = True Then
            _AggIntestStampeFatture("Fattura Immediata", "FIMM")
        ElseIf chkIntestFattAcc.Checked = True Then
            _AggIntestStampeFatture("Fattura Accompagnatoria", "FACC")
        End If
        FiltroChkTipoIntestazStampaFatt()
    End Sub
    ''' <summary>
    ''' Loads txtIntestazDocFatture from _IntestStampaFattura using code FIMM or FACC, testing
    ''' Immediata first. With neither box checked, the text box keeps whatever it already showed.
    ''' </summary>
    Sub FiltroChkTipoIntestazStampaFatt()
        If chkIntestFattImm.Checked = True Then
            'Intestazione per la Fattura  Immediata
            txtIntestazDocFatture.Text = _IntestStampaFattura("FIMM")
        ElseIf chkIntestFattAcc.Checked = True Then
            'Intestazione per la Fattura Accompagnatoria
            txtIntestazDocFatture.Text = _IntestStampaFattura("FACC")
        End If
    End Sub
    Private Sub txtIntestazDocFatture_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntestazDocFatture.GotFocus
        YellowColor(txtIntestazDocFatture)
    End Sub
    Private Sub txtIntestazDocFatture_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIntestazDocFatture.LostFocus
        WhiteColor(txtIntestazDocFatture)
    End Sub
    Private Sub txtIntestazDocFatture_Validated(sender As Object, e As EventArgs) Handles txtIntestazDocFatture.Validated
        If bitAttivaModificaInSkDoc = True Then
            AggiornaImpostazioniDoc()
        End If
    End Sub
    Private Sub txtIntestazioneDocStampa_Validated(sender As Object, e As EventArgs) Handles txtIntestazioneDocStampa.Validated
        If bitAttivaModificaInSkDoc = True Then
            AggiornaImpostazioniDoc()
        End If
    End Sub

    'Scelta del report
    Private Sub opzReportPredef_Click(sender As Object, e As EventArgs) Handles opzReportPredef.Click
        ' All three report model options share VisInfoTiporeport, so picking a model both updates
        ' the panel and saves the choice.
        VisInfoTiporeport()
    End Sub
    Private Sub opzReportPredefColCategoria_Click(sender As Object, e As EventArgs) Handles opzReportPredefColCategoria.Click
        VisInfoTiporeport()
    End Sub
    Private Sub opzModReport4_Click(sender As Object, e As EventArgs) Handles opzModReport4.Click
        VisInfoTiporeport()
    End Sub
    ''' <summary>
    ''' Hides every model-specific control first and then shows only those of the checked model.
    ''' Switching away from the third model therefore always removes the footer logo controls and
    ''' its per-document options. The method is Public and always ends with
    ''' SalvataggioModelliReport, so every call also saves the model choice.
    ''' </summary>
    Public Sub VisInfoTiporeport()
        'Mostra opzioni e info report
        lblInfoLogopiePagina.Visible = False
        txtPathLogoPiePagina.Visible = False
        btnLogoPiePagina.Visible = False
        btnDelLogoPiePagina.Visible = False
        imgLogoPieModRep4.Visible = False
        opzDDTMod4.Visible = False
        opzOrdiniVenditaMod4.Visible = False
        opzPreventiviVenditaMod4.Visible = False
        opzReportConNoteEstese.Visible = False
        ' The extended-notes option is shown for the first two models only; the third leaves it
        ' hidden from the reset above.
        If opzReportPredef.Checked = True Then
            frecciaMod1.Visible = True
            frecciaMod2.Visible = False
            frecciaMod4.Visible = False
            opzReportConNoteEstese.Visible = True
            lblAvvisoTipoReport.Text = "Report Predefinito" & vbCrLf &
                                       "Stampa colonne: codice articolo, Descrizione articolo, Unità Misura, Qta, Prezzo Unit., Sconto, Importo Totale, Cod. Iva " & vbCrLf &
                                       "Il prezzo Unitario verrà stampato Ivato secondo la scelta di visualizzazione della form." & vbCrLf &
                                       "La scheda di trasporto verrà stampata nelle fattura Accompagnatoria se l'opzione è selezionata"
        ElseIf opzReportPredefColCategoria.Checked = True Then
            frecciaMod1.Visible = False
            frecciaMod2.Visible = True
            frecciaMod4.Visible = False
            opzReportConNoteEstese.Visible = True
            lblAvvisoTipoReport.Text = "Report Modello 2 - stampa colonna categoria" & vbCrLf &
                                       "Stampa colonne: categoria articolo, Descrizione articolo, Unità Misura, Qta, Prezzo Unit., Sconto, Importo Totale, Cod. Iva " & vbCrLf &
                                       "Il prezzo Unitario verrà stampato Ivato secondo la scelta di visualizzazione della form."
        ElseIf opzModReport4.Checked = True Then
            frecciaMod1.Visible = False
            frecciaMod2.Visible = False
            frecciaMod4.Visible = True
            ' The text shown calls this option "Modello 3", while SalvataggioModelliReport stores
            ' "Modello4" for it.
            lblAvvisoTipoReport.Text = "Report Modello 3 -> Logo centrato (190 x 19) nell'Intestazione e dati Azienda nel piè di pagina" & vbCrLf &
                                       "Stampa colonne: codice articolo, Descrizione articolo, Unità Misura, Qta, Prezzo Unit., Sconto, Importo Totale, Cod. Iva " & vbCrLf &
                                       "Il prezzo Unitario verrà stampato Ivato secondo la scelta di visualizzazione della form." & vbCrLf &
                                       "La scheda di trasporto verrà stampata nelle fattura Accompagnatoria se l'opzione è selezionata"

            lblInfoLogopiePagina.Visible = True
            txtPathLogoPiePagina.Visible = True
            btnLogoPiePagina.Visible = True
            btnDelLogoPiePagina.Visible = True
            imgLogoPieModRep4.Visible = True
            ' A stored footer logo path that is empty or only spaces clears both the path box and
            ' the preview. Otherwise the trimmed path is shown and the PictureBox loads the image
            ' from that location.
            If Len2(Trim(_pathFileLogoPiePagina)) = 0 Then
                txtPathLogoPiePagina.Text = Nothing
                imgLogoPieModRep4.ImageLocation = Nothing
            Else
                txtPathLogoPiePagina.Text = Trim(_pathFileLogoPiePagina)
                imgLogoPieModRep4.ImageLocation = Trim(_pathFileLogoPiePagina)
            End If

            ' These three options pick which other documents use the third model; each saves its
            ' own state when clicked.
            opzDDTMod4.Visible = True
            opzOrdiniVenditaMod4.Visible = True
            opzPreventiviVenditaMod4.Visible = True
        End If
        SalvataggioModelliReport()
    End Sub

    ''' <summary>
    ''' Each per-document option passes its new Checked value straight to its own update routine,
    ''' with no guard flag.
    ''' </summary>
    Private Sub opzDDTMod4_Click(sender As Object, e As EventArgs) Handles opzDDTMod4.Click
        _AggiornaDDTMod4(opzDDTMod4.Checked)
    End Sub
    Private Sub opzOrdiniVenditaMod4_Click(sender As Object, e As EventArgs) Handles opzOrdiniVenditaMod4.Click
        _AggiornaOrdiniMod4(opzOrdiniVenditaMod4.Checked)
    End Sub
    Private Sub opzPreventiviVenditaMod4_Click(sender As Object, e As EventArgs) Handles opzPreventiviVenditaMod4.Click
        _AggiornaPreventiviMod4(opzPreventiviVenditaMod4.Checked)
    End Sub
    ''' <summary>
    ''' The invoice print options below follow the same pattern, one update routine per checkbox.
    ''' </summary>
    Private Sub opzStampaRatePagInFatt_Click(sender As Object, e As EventArgs) Handles opzStampaRatePagInFatt.Click
        _Agg_StampaRatePagamentiInFattura(opzStampaRatePagInFatt.Checked)
    End Sub
    Private Sub opzStampaCodiceAgente_Click(sender As Object, e As EventArgs) Handles opzStampaCodiceAgente.Click
        _Agg_StampaCodiceAgenteInFattura(opzStampaCodiceAgente.Checked)
    End Sub
    Private Sub opzReportConNoteEstese_Click(sender As Object, e As EventArgs) Handles opzReportConNoteEstese.Click
        _AggStampaFatturaConNoteEstese(opzReportConNoteEstese.Checked)
    End Sub
    ''' <summary>
    ''' The destination flag is saved under the scope "TuttiDoc", so one checkbox covers every
    ''' document type rather than the row selected in dgElencoDoc.
    ''' </summary>
    Private Sub chkStampaDestinazione_Click(sender As Object, e As EventArgs) Handles chkStampaDestinazione.Click
        _Agg_StampaDestinazione("TuttiDoc", chkStampaDestinazione.Checked)
    End Sub

    ''' <summary>
    ''' Clears FileName so the dialog opens without a previous selection. FilterIndex 1 makes the
    ''' jpg filter the default.
    ''' </summary>
    Private Sub btnLogoPiePagina_Click(sender As Object, e As EventArgs) Handles btnLogoPiePagina.Click
        With OpenFileDialog1
            .FileName = ""
            .Filter = "jpg files (*.jpg)|*.jpg|bmp files (*.bmp)|*.bmp|gif files (*.gif)|*.gif| All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The chosen path goes into the form-level strFileName and into the text box. The
                ' preview and the save both use the trimmed text box value.
                strFileName = OpenFileDialog1.FileName
                txtPathLogoPiePagina.Text = strFileName
                ' In VB a String compared with Nothing is compared as an empty string, so only an
                ' empty file name takes the Else branch.
                If strFileName <> Nothing Then
                    imgLogoPieModRep4.ImageLocation = strFileName
                    _AggiornaPathLogoPiePagina(Trim(txtPathLogoPiePagina.Text))
                Else
                    imgLogoPieModRep4.ImageLocation = Nothing
                End If
            Catch exc As System.Exception
                Throw exc
            End Try
        End If
    End Sub
    Private Sub btnDelLogoPiePagina_Click(sender As Object, e As EventArgs) Handles btnDelLogoPiePagina.Click
        ' Nothing to delete when the path box is empty, so no confirmation is asked.
        If Len2(txtPathLogoPiePagina.Text) = 0 Then Exit Sub
        ' 6 is the numeric value of DialogResult.Yes. Clearing saves an empty path, which
        ' VisInfoTiporeport later treats as no logo.
        If MessageBox.Show("Eliminare il logo corrente?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = 6 Then
            txtPathLogoPiePagina.Text = Nothing
            imgLogoPieModRep4.ImageLocation = Nothing
            _AggiornaPathLogoPiePagina("")
        End If
    End Sub
    ''' <summary>
    ''' Maps the checked option to "Modello1", "Modello2" or "Modello4", testing them in that order.
    ''' With none checked, strImpostazione keeps its default Nothing and that value is passed on.
    ''' </summary>
    Sub SalvataggioModelliReport()
        Dim strImpostazione As String
        If opzReportPredef.Checked = True Then
            strImpostazione = "Modello1"
        ElseIf opzReportPredefColCategoria.Checked = True Then
            strImpostazione = "Modello2"
        ElseIf opzModReport4.Checked = True Then
            strImpostazione = "Modello4"
        End If
        _AggiornaModelloReport(strImpostazione)
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only for a choice made by the user, not when code sets the
    ''' selection, so loading values does not trigger a save.
    ''' </summary>
    Private Sub cmbNr2_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbNr2.SelectionChangeCommitted
        'Aggiornamento impostazioni documento
        If bitAttivaModificaInSkDoc = True Then
            AggiornaImpostazioniDoc()
        End If
    End Sub
    ''' <summary>
    ''' Copies Checked into a Boolean and saves it under the control's own name, with an empty
    ''' second argument. Renaming the control without changing the string would save under a
    ''' different key.
    ''' </summary>
    Private Sub opzReportFattAccPA_Click(sender As Object, e As EventArgs) Handles opzReportFattAccPA.Click
        Dim strCheckAttivita As Boolean
        If opzReportFattAccPA.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("opzReportFattAccPA", "", strCheckAttivita)
    End Sub
    Private Sub opzStampaCodiceCliente_Click(sender As Object, e As EventArgs) Handles opzStampaCodiceCliente.Click
        Dim strCheckAttivita As Boolean
        If opzStampaCodiceCliente.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("opzStampaCodiceCliente", "", strCheckAttivita)
    End Sub
    ''' <summary>
    ''' Unlike the text fields, this checkbox calls AggiornaImpostazioniDoc without testing
    ''' bitAttivaModificaInSkDoc.
    ''' </summary>
    Private Sub opzOrdiniNoPrz_Click(sender As Object, e As EventArgs) Handles opzOrdiniNoPrz.Click
        AggiornaImpostazioniDoc()
    End Sub
    ''' <summary>
    ''' Saves the trimmed combo text under the control's name, and "0" when the text is empty. For
    ''' example, blank gives "0" and " 3" gives "3".
    ''' </summary>
    Private Sub cmbNumDecimaliColli_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbNumDecimaliColli.SelectionChangeCommitted
        Dim strValoreTxt As String = "0"
        If Len2(cmbNumDecimaliColli.Text) = 0 Then
        Else
            strValoreTxt = Trim(cmbNumDecimaliColli.Text)
        End If
        _Agg_StatoCampoTesto("cmbNumDecimaliColli", "", strValoreTxt)
    End Sub
    Private Sub cmbNumDecimaliSconti_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbNumDecimaliSconti.SelectionChangeCommitted
        Dim strValoreTxt As String = "0"
        If Len2(cmbNumDecimaliSconti.Text) = 0 Then
        Else
            strValoreTxt = Trim(cmbNumDecimaliSconti.Text)
        End If
        _Agg_StatoCampoTesto("cmbNumDecimaliSconti", "", strValoreTxt)
    End Sub
    ''' <summary>
    ''' Codes below 48 ('0') are refused except 8 (Backspace), 24 (Ctrl+X), '.' and ','. Codes above
    ''' 57 ('9') are all refused. Setting KeyChar to Chr(0) swallows the key.
    ''' </summary>
    Private Sub txtPercRicaricoMinimo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercRicaricoMinimo.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And Not e.KeyChar = "." And Not e.KeyChar = "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        ' '.' is turned into ',' so the decimal separator is always a comma; typing "12.5" gives
        ' "12,5". A comma is refused as the first character, and again once the text already holds
        ' one after position 0.
        If e.KeyChar = "." Then KeyAscii = 44
        If txtPercRicaricoMinimo.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtPercRicaricoMinimo.Text.IndexOf(",") > 0 Then KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub
    ''' <summary>
    ''' The percentage box is editable only while this option is checked, and the state is saved
    ''' with the same key pattern as the other checkboxes.
    ''' </summary>
    Private Sub opzPercRicaricoMinimo_Click(sender As Object, e As EventArgs) Handles opzPercRicaricoMinimo.Click
        Dim strCheckAttivita As Boolean
        If opzPercRicaricoMinimo.Checked = True Then
            strCheckAttivita = True
            txtPercRicaricoMinimo.Enabled = True
        Else
            strCheckAttivita = False
            txtPercRicaricoMinimo.Enabled = False
        End If
        _Agg_StatoCheckBox("opzPercRicaricoMinimo", "", strCheckAttivita)
    End Sub
    ''' <summary>
    ''' Saves on every text change, so each keystroke writes the trimmed value. An empty box saves
    ''' "" here, whereas the decimal combos save "0".
    ''' </summary>
    Private Sub txtPercRicaricoMinimo_TextChanged(sender As Object, e As EventArgs) Handles txtPercRicaricoMinimo.TextChanged
        Dim strValoreTxt As String = ""
        If Len2(txtPercRicaricoMinimo.Text) = 0 Then
        Else
            strValoreTxt = Trim(txtPercRicaricoMinimo.Text)
        End If
        _Agg_StatoCampoTesto("txtPercRicaricoMinimo", "", strValoreTxt)
    End Sub
    ''' <summary>
    ''' The window-maximise checkboxes all repeat the Boolean copy and save, keyed by their own
    ''' control names.
    ''' </summary>
    Private Sub chkMaxDocVendita_Click(sender As Object, e As EventArgs) Handles chkMaxDocVendita.Click
        Dim strCheckAttivita As Boolean
        If chkMaxDocVendita.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxDocVendita", "", strCheckAttivita)
    End Sub
    Private Sub chkMaxGestPagamenti_Click(sender As Object, e As EventArgs) Handles chkMaxGestPagamenti.Click
        Dim strCheckAttivita As Boolean
        If chkMaxGestPagamenti.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxGestPagamenti", "", strCheckAttivita)
    End Sub
    Private Sub chkMaxDocAcquisti_Click(sender As Object, e As EventArgs) Handles chkMaxDocAcquisti.Click
        Dim strCheckAttivita As Boolean
        If chkMaxDocAcquisti.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxDocAcquisti", "", strCheckAttivita)
    End Sub
    Private Sub chkMaxRicercaArticoli_Click(sender As Object, e As EventArgs) Handles chkMaxRicercaArticoli.Click
        Dim strCheckAttivita As Boolean
        If chkMaxRicercaArticoli.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxRicercaArticoli", "", strCheckAttivita)
    End Sub
    Private Sub chkMaxElencoArticoli_Click(sender As Object, e As EventArgs) Handles chkMaxElencoArticoli.Click
        Dim strCheckAttivita As Boolean
        If chkMaxElencoArticoli.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxElencoArticoli", "", strCheckAttivita)
    End Sub
    ''' <summary>
    ''' The Handles clause wires this method to the Click event, so its name plays no part.
    ''' </summary>
    Private Sub chkMaxMovimentiArticoli_Clickd(sender As Object, e As EventArgs) Handles chkMaxMovimentiArticoli.Click
        Dim strCheckAttivita As Boolean
        If chkMaxMovimentiArticoli.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxMovimentiArticoli", "", strCheckAttivita)
    End Sub
    Private Sub chkMaxInventario_Click(sender As Object, e As EventArgs) Handles chkMaxInventario.Click
        Dim strCheckAttivita As Boolean
        If chkMaxInventario.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxInventario", "", strCheckAttivita)
    End Sub
    Private Sub chkMaxArchivioDoc_Click(sender As Object, e As EventArgs) Handles chkMaxArchivioDoc.Click
        Dim strCheckAttivita As Boolean
        If chkMaxArchivioDoc.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMaxArchivioDoc", "", strCheckAttivita)
    End Sub
    ''' <summary>
    ''' Both print options go through AggiornaImpostazioniDoc with no guard flag.
    ''' </summary>
    Private Sub chkStampaCodiceFornitore_Click(sender As Object, e As EventArgs) Handles chkStampaCodiceFornitore.Click
        AggiornaImpostazioniDoc()
    End Sub
    Private Sub chkStampaPrevDC_Click(sender As Object, e As EventArgs) Handles chkStampaPrevDC.Click
        AggiornaImpostazioniDoc()
    End Sub
    ''' <summary>
    ''' Same checkbox pattern, saved under the key "FattAccEN".
    ''' </summary>
    Private Sub FattAccEN_Click(sender As Object, e As EventArgs) Handles FattAccEN.Click
        Dim strStato As Boolean
        If FattAccEN.Checked = True Then
            strStato = True
        Else
            strStato = False
        End If
        _Agg_StatoCheckBox("FattAccEN", "", strStato)
    End Sub
    Private Sub chkModalitàTouch_Click(sender As Object, e As EventArgs) Handles chkModalitàTouch.Click
        Dim strStato As Boolean
        If chkModalitàTouch.Checked = True Then
            strStato = True
        Else
            strStato = False
        End If
        _Agg_StatoCheckBox("chkModalitàTouch", "", strStato)
    End Sub
    ''' <summary>
    ''' Unlike the other checkboxes, this setting is scoped to a document type: the
    ''' col_IDTipoDocumento value of the current dgElencoDoc row is passed as the second argument.
    ''' With an empty grid the method exits, so the checkbox changes on screen but nothing is saved.
    ''' </summary>
    Private Sub chkGenOrdineArtSottoscorta_Click(sender As Object, e As EventArgs) Handles chkGenOrdineArtSottoscorta.Click
        Dim strStato As Boolean
        If chkGenOrdineArtSottoscorta.Checked = True Then
            strStato = True
        Else
            strStato = False
        End If
        If dgElencoDoc.Rows.Count = 0 Then Exit Sub
        Dim intIDRiga As Integer = dgElencoDoc.CurrentRow.Index
        Dim intIDTipoDoc As Integer = dgElencoDoc.Item("col_IDTipoDocumento", intIDRiga).Value
        _Agg_StatoCheckBox("chkGenOrdineArtSottoscorta", intIDTipoDoc, strStato)
    End Sub
    ''' <summary>
    ''' Scoped per document type exactly like the reorder option above, and with the same early exit
    ''' on an empty grid.
    ''' </summary>
    Private Sub chkNascondiLogoEIntestazione_Click(sender As Object, e As EventArgs) Handles chkNascondiLogoEIntestazione.Click
        Dim strStato As Boolean
        If chkNascondiLogoEIntestazione.Checked = True Then
            strStato = True
        Else
            strStato = False
        End If
        If dgElencoDoc.Rows.Count = 0 Then Exit Sub
        Dim intIDRiga As Integer = dgElencoDoc.CurrentRow.Index
        Dim intIDTipoDoc As Integer = dgElencoDoc.Item("col_IDTipoDocumento", intIDRiga).Value
        _Agg_StatoCheckBox("chkNascondiLogoEIntestazione", intIDTipoDoc, strStato)
    End Sub
    ''' <summary>
    ''' Reuses FrmAccountPosta in configuration mode. The select button is relabelled "Configura"
    ''' with a settings icon and btnConfigura is hidden before the modal ShowDialog. Setting Owner
    ''' keeps the dialog above this form.
    ''' </summary>
    Private Sub btnConfigurazione_Click(sender As Object, e As EventArgs) Handles btnConfigurazione.Click
        Dim salva As New FrmAccountPosta()
        salva.Owner = Me
        salva.btnSelect.Text = "Configura"
        salva.btnSelect.Image = My.Resources.w10_settings_22px
        salva.btnConfigura.Visible = False
        salva.ShowDialog()
    End Sub
    Private Sub lnkPathFileFatturePA_Click(sender As Object, e As EventArgs) Handles lnkPathFileFatturePA.Click

    End Sub
    Private Sub txtCapitaleSociale_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapitaleSociale.GotFocus
        YellowColor(txtCapitaleSociale)
    End Sub
    Private Sub txtCapitaleSociale_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapitaleSociale.LostFocus
        ' Normalises the typed capital. Empty text or a lone comma becomes 0, anything else goes
        ' through CDec using the current regional format, and FormatNumber then always shows two
        ' decimals. With a comma as decimal separator, "1500,5" becomes "1500,50" plus any
        ' grouping the regional settings apply.
        WhiteColor(txtCapitaleSociale)
        Dim CapSoc As Decimal
        If Len2(txtCapitaleSociale.Text) = 0 Then
            CapSoc = 0
        Else
            ' The KeyPress filter accepts a comma as the first key, so a box holding only "," is
            ' possible and must not reach CDec.
            If txtCapitaleSociale.Text = "," Then
                CapSoc = 0
            Else
                Try
                    CapSoc = CDec(txtCapitaleSociale.Text)
                Catch ex As InvalidCastException
                    CapSoc = 0
                End Try
            End If
        End If
        txtCapitaleSociale.Text = FormatNumber(CapSoc, 2)
    End Sub
    Private Sub txtCapitaleSociale_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCapitaleSociale.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Besides digits and Backspace, this filter accepts ',' and '.' (44 and 46) and the
        ' control codes 3, 22 and 24 (Ctrl+C, Ctrl+V and Ctrl+X). Any other key below '0' or above
        ' '9' is swallowed.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And Not KeyAscii = 44 And Not KeyAscii = 46 And Not KeyAscii = 3 And Not KeyAscii = 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44
        ' '.' becomes ','; a second comma is refused whenever one exists anywhere (IndexOf >= 0),
        ' including at the start.
        If KeyAscii = 44 And txtCapitaleSociale.Text.IndexOf(",") >= 0 Then KeyAscii = 0
        ' A paste is allowed only when the whole clipboard text passes IsNumeric. The pasted text
        ' is not otherwise filtered.
        If KeyAscii = 22 Then ' Ctrl + V
            If Not IsNumeric(My.Computer.Clipboard.GetText()) = True Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub txtPEC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPEC.GotFocus
        YellowColor(txtPEC)
    End Sub
    Private Sub txtPEC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPEC.LostFocus
        WhiteColor(txtPEC)
    End Sub
    Private Sub btnImpostaFattElett_Click(sender As Object, e As EventArgs) Handles btnImpostaFattElett.Click
        Dim impostaCli As New ImpostazioniFatturaPA
        impostaCli.Owner = Me
        ' intIDDOc is set before ShowDialog, so the dialog already holds the value when it loads.
        impostaCli.intIDDOc = 0
        impostaCli.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same key filter as the minimum markup box: digits, Backspace and Ctrl+X, with '.' turned
    ''' into ','. A comma is refused as the first character or when the text already holds one after
    ''' position 0.
    ''' </summary>
    Private Sub txtNumGGPreavvScad_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumGGPreavvScad.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And Not e.KeyChar = "." And Not e.KeyChar = "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44
        If txtNumGGPreavvScad.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtNumGGPreavvScad.Text.IndexOf(",") > 0 Then KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub chkStessaNumerazFatture_Click(sender As Object, e As EventArgs) Handles chkStessaNumerazFatture.Click
        Dim strStato As Boolean
        If chkStessaNumerazFatture.Checked = True Then
            strStato = True
        Else
            strStato = False
        End If
        ' Writes straight to TAB_PARAMETRI without a WHERE clause, so every row of the table
        ' receives the value. The Boolean is concatenated as the text "True" or "False" inside
        ' quotes.
        cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NumerazUgualFatt_NotaCredito] = '" & strStato & "'", Nothing)
    End Sub
    ''' <summary>
    ''' The three purchase price radio buttons share identical logic: the name of whichever is
    ''' checked is stored as the value of "PrezzoArticoloInDocAcquisto". The tests run Anagrafica,
    ''' then Fattura, then Movimenti, so the handler that fires does not affect which name is saved.
    ''' </summary>
    Private Sub opzPrezziEScontiAcqDaMovimenti_Click(sender As Object, e As EventArgs) Handles opzPrezziEScontiAcqDaMovimenti.Click
        If opzPrezziEScontiAcqDaAnagrafica.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaAnagrafica")
        ElseIf opzPrezziEScontiAcqDaFattura.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaFattura")
        ElseIf opzPrezziEScontiAcqDaMovimenti.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaMovimenti")
        End If
    End Sub
    Private Sub opzPrezziEScontiAcqDaFattura_Click(sender As Object, e As EventArgs) Handles opzPrezziEScontiAcqDaFattura.Click
        If opzPrezziEScontiAcqDaAnagrafica.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaAnagrafica")
        ElseIf opzPrezziEScontiAcqDaFattura.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaFattura")
        ElseIf opzPrezziEScontiAcqDaMovimenti.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaMovimenti")
        End If
    End Sub
    Private Sub opzPrezziEScontiAcqDaAnagrafica_Click(sender As Object, e As EventArgs) Handles opzPrezziEScontiAcqDaAnagrafica.Click
        If opzPrezziEScontiAcqDaAnagrafica.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaAnagrafica")
        ElseIf opzPrezziEScontiAcqDaFattura.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaFattura")
        ElseIf opzPrezziEScontiAcqDaMovimenti.Checked = True Then
            _Agg_StatoCampoTesto("PrezzoArticoloInDocAcquisto", "", "opzPrezziEScontiAcqDaMovimenti")
        End If
    End Sub
    Private Sub chkArrotondaPrzListini_Click(sender As Object, e As EventArgs) Handles chkArrotondaPrzListini.Click
        Dim strStato As Boolean
        If chkArrotondaPrzListini.Checked = True Then
            strStato = True
        Else
            strStato = False
        End If
        ' Goes through cl._sql_comando rather than UpdateQuery, but builds the value the same way,
        ' as a quoted "True" or "False", across all rows of TAB_PARAMETRI.
        cl._sql_comando("UPDATE TAB_PARAMETRI SET [bitArrotondaListiniVendita] = '" & strStato & "'", "")
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' Opens the web manual on the "Impostazioni" topic, with this form passed as the first
        ' argument.
        ModuloFunzioniVarie2.ManualeWeb(Me, "Impostazioni")
    End Sub
    Private Sub btnContiPredef_Click(sender As Object, e As EventArgs) Handles btnContiPredef.Click
        ' The account, barcode and API key dialogs are opened modally and owned by this form, so
        ' it waits until each one closes.
        Dim salva As New frmContiPredefiniti
        salva.Owner = Me
        salva.ShowDialog()
    End Sub
    Private Sub btnGestioneBarcodeDuplicati_Click(sender As Object, e As EventArgs) Handles btnGestioneBarcodeDuplicati.Click
        Dim salva As New frmGestioneBarcodeDuplicati
        salva.Owner = Me
        salva.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same checkbox save pattern, keyed by the control name.
    ''' </summary>
    Private Sub chkMostraImpostazProdottiCombinati_Click(sender As Object, e As EventArgs) Handles chkMostraImpostazProdottiCombinati.Click
        Dim strCheckAttivita As Boolean
        If chkMostraImpostazProdottiCombinati.Checked = True Then
            strCheckAttivita = True
        Else
            strCheckAttivita = False
        End If
        _Agg_StatoCheckBox("chkMostraImpostazProdottiCombinati", "", strCheckAttivita)
    End Sub
    Private Sub btnParFattElettronica_Click(sender As Object, e As EventArgs) Handles btnParFattElettronica.Click
        Dim salva As New frmApiKeyFattPro
        salva.Owner = Me
        salva.ShowDialog()
    End Sub
    Private Sub lnlPathFileUtente_Click(sender As Object, e As EventArgs) Handles lnlPathFileUtente.Click
        ' Unlike the other dialogs, this one is shown modally without setting Owner.
        Dim frm As New frmDiagnosticaConfig()
        frm.ShowDialog()

    End Sub
    ''' <summary>
    ''' With PerUserRoamingAndLocal, OpenExeConfiguration returns the local per-user user.config of
    ''' this executable. FilePath gives its full path even when the file has not been created yet.
    ''' </summary>
    Public Function OttieniPercorsoUserConfig() As String
        ' Apre la configurazione utente e restituisce il percorso del file
        Dim config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
        Return config.FilePath
    End Function
    Private Sub ApriCartellaUserConfig()
        Try
            ' Opens Explorer on the folder holding that file. Any exception, from resolving the
            ' path or starting the process, is shown in a message box instead of being thrown to
            ' the caller.
            Dim percorso As String = Path.GetDirectoryName(OttieniPercorsoUserConfig())
            Process.Start("explorer.exe", percorso)
        Catch ex As Exception
            MessageBox.Show("Impossibile aprire la cartella delle impostazioni utente." & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
