Imports GalsaNor.DB_connessione

Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    'VARIABILE CONTERRA L'ID DEL FORNITORE INSERITO O ESISTENTE ----------------------------
    '-----------------------------------------------------------------------

    'NUOVE VARIABILI

    ''' <summary>
    ''' Saves an existing document in a fixed order: it validates, asks about the payment schedule,
    ''' reads every total and code from the form, and updates the header through SQL_ModificaDoc. It
    ''' then deletes and rewrites the detail rows, payments and accounting entries, stores the
    ''' settlement data, refreshes the calling list and switches the form to modify mode. Every
    ''' early exit happens before the first database write.
    ''' </summary>
    Public Sub ModificaDocumento(ByVal intIDDoc As Integer)
        ' A document without detail rows is never saved, because the details are deleted and
        ' rewritten from this grid further down.
        If dgDettagli.RowCount = 0 Then
            MessageBox.Show("Non sono presenti i dettagli del documento! Impossibile salvare!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim dateDataRegDoc As Date = dteDataRegDoc.Value.Date
        Dim dateDataFattura As Date? = dteDataFattura.Value.Date
        Dim datdataSaldoDOC As Date?
        Dim datDataRiferimento As Date?

        ' Both checks run before any dialog or write. A refused year change or an already used
        ' registration number stops the save with nothing changed.
        If ConfermaCambioAnnoRegistrazione(dateDataRegDoc) = False Then Exit Sub
        If VerificaEsistNumDoc() = True Then Exit Sub

        Dim ModificatadataFatt As Boolean
        ' Only the date parts are compared. For example, a stored 10th against a picked 12th gives
        ' True, while the same day at a different time gives False.
        If _dataDocumentoFornitoreOriginale.HasValue AndAlso dateDataFattura.HasValue Then
            ModificatadataFatt = _dataDocumentoFornitoreOriginale.Value.Date <> dateDataFattura.Value.Date
        Else
            ' With no original date on record, the date is treated as changed, so the dialog
            ' always appears.
            ModificatadataFatt = True
        End If

        ' Cleared so that a choice left over from a previous save cannot be reused if the dialog
        ' is not shown this time.
        _ChooseAggRate = vbNullString
        If ModificatadataFatt = True OrElse Len2(lblNotaRate.Text) > 0 Then
            Dim frmAggRt As New frmMsgAggRate
            frmAggRt.Owner = Me
            frmAggRt.frmName = Me.Name
            frmAggRt.ShowDialog()
        End If

        ' When the user asks for regeneration but some payments are protected, the choice is
        ' downgraded to keeping the schedule, so those payments are rewritten as they are.
        If _ChooseAggRate = "AggRateSalvaDoc" Then
            If PagamentiProtettiPresenti(intIDDoc) Then
                MessageBox.Show(
                    "Le scadenze non possono essere rigenerate perché esistono pagamenti saldati, parzialmente saldati, bloccati, già pagati oppure associati a Ri.Ba." & vbCrLf &
                    "Il documento verrà salvato conservando le scadenze esistenti.",
                    My.Application.Info.Title,
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Information)
                _ChooseAggRate = "NoAggRateSalvaDoc"
            Else
                ' Rebuilds the schedule before the payments are deleted and rewritten by
                ' ScriviNeiPagamenti, so the rewrite uses the new instalments.
                InserisciRateInCollectionDaPulsante(True)
            End If
        ElseIf _ChooseAggRate = "NoAggRateSalvaDoc" Then
            'NON FARE NULLA... mantieni le rate così come sono.
        Else
            ' Only when no dialog choice exists does the per-type configuration flag decide
            ' whether the user must confirm. Answering anything but Yes abandons the save before
            ' any write.
            If _ChooseAggRate = vbNullString Then
                If Not Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then
                    If MessageBox.Show("Salvare eventuali modifiche apportate al documento?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
                End If
            End If
        End If

        Dim DateDataSaldoDoc As Date? = Nothing


        ' A False result abandons the save. The date it yields is what
        ' SQL_AggiornaDataSaldoTotNeiDoc stores at the end.
        If TryLeggiDataSaldoDocumento(DateDataSaldoDoc) = False Then Exit Sub
        intAnnoDocumento = Convert.ToInt32(dateDataRegDoc.Year())

        ' txtIDFornitore must hold an integer here. An empty box makes Convert.ToInt32 throw.
        Dim intIDAnagr As Integer = Convert.ToInt32(txtIDFornitore.Text)

        ImpostaRitAccTrue_False()

        Dim sngPercRitAcc As Single
        ' An empty percentage becomes 0.
        If Len2(txtPercRitAcconto.Text) = 0 Then
            sngPercRitAcc = 0
        Else
            sngPercRitAcc = Convert.ToSingle(txtPercRitAcconto.Text)
        End If

        Dim sngPercRitAccSuImp As Single
        ' An empty base percentage becomes 100 rather than 0.
        If Len2(txtPercRitAccSuImp.Text) = 0 Then
            sngPercRitAccSuImp = 100
        Else
            sngPercRitAccSuImp = Convert.ToSingle(txtPercRitAccSuImp.Text)
        End If

        Dim decNetto_a_pagare As Decimal
        Dim decTotivato, decImponibile, decIva, decAcconto As Decimal
        Dim intTempIDTipoSoggetto, intTempIDTipoContatto As Integer
        Dim intCondizPag As Integer

        If Len2(txtNettoAPagare.Text) = 0 Then
            decNetto_a_pagare = 0
        Else
            decNetto_a_pagare = Convert.ToDecimal(txtNettoAPagare.Text)
        End If


        If Len2(txtTotIvato.Text) = 0 Then
            decTotivato = 0
        Else
            decTotivato = Convert.ToDecimal(txtTotIvato.Text)
        End If

        If Len2(txtTotImponibile.Text) = 0 Then
            decImponibile = 0
        Else
            decImponibile = Convert.ToDecimal(txtTotImponibile.Text)
        End If

        If Len2(txtTotIVA.Text) = 0 Then
            decIva = 0
        Else
            decIva = Convert.ToDecimal(txtTotIVA.Text)
        End If

        If Len2(txtAcconto.Text) = 0 Then
            decAcconto = Convert.ToDecimal(0)
        Else
            decAcconto = Convert.ToDecimal(txtAcconto.Text)
        End If


        If Len2(txtIDTipologiaSoggetto.Text) = 0 Then
            intTempIDTipoSoggetto = 0
        Else
            intTempIDTipoSoggetto = Convert.ToInt32(txtIDTipologiaSoggetto.Text)
        End If

        If Len2(txtTipoContatto.Text) = 0 Then
            intTempIDTipoContatto = 0
        Else
            intTempIDTipoContatto = Convert.ToInt32(txtTipoContatto.Text)
        End If

        ' Checks the visible text but reads the bound SelectedValue, so typed text with no
        ' matching item can still reach Convert.ToInt32.
        If Len2(cmbPagamento.Text) = 0 Then
            intCondizPag = 0
        Else
            intCondizPag = Convert.ToInt32(cmbPagamento.SelectedValue)
        End If

        Dim decImportoSaldato, decImportoDaSaldare As Decimal
        Dim blCheckPagato As Boolean

        If Len2(txtSaldato.Text) = 0 Then
            decImportoSaldato = Convert.ToDecimal(0)
        Else
            decImportoSaldato = Convert.ToDecimal(txtSaldato.Text)
        End If

        ' Example: 0 or -5 gives a paid document, 120.50 gives an unpaid one. The checkbox is
        ' updated to match before the save.
        decImportoDaSaldare = Convert.ToDecimal(txtDaSaldare.Text)

        If decImportoDaSaldare <= 0 Then blCheckPagato = True Else blCheckPagato = False

        opzPagato.Checked = blCheckPagato
        '---------------------------------------

        Dim strNum2 As String
        ' Example: txtNumDoc "45" with suffix "A" gives "45A". With no suffix, Trim of Nothing
        ' yields an empty string, so the result is just "45".
        If Len2(cmbNr2.Text) = 0 Then strNum2 = Nothing Else strNum2 = Trim(cmbNr2.Text)
        Dim num_doc As String = Trim(txtNumDoc.Text) & Trim(strNum2)

        Dim strNumFattura As String = Trim(txtNumFatt.Text)
        Dim strNomeInModifica As String = Trim(txtNomInModifica.Text) ' Prendo il nome modificato dalla textbox della registrazione

        ' Fields this screen does not edit are always passed as zero or empty to SQL_ModificaDoc.
        Dim strProgBanca As String = ""
        Dim decSpese As Decimal = 0
        Dim decIncassato As Decimal = 0
        Dim strCodProtIVA As String = ""
        Dim decSpeseTrasp As Decimal = 0
        Dim decSconto1 As Decimal = 0
        Dim decSconto2 As Decimal = 0
        Dim intDescrDoc As Integer = 0
        Dim strCodDest As String = ""
        Dim strNotaDescrMemo As String = Trim(txtNotaDescrizione.Text)
        Dim decPercRivalsa As Decimal = 0
        Dim decRivalsa As Decimal = 0
        Dim decAccRitenuta As Decimal = 0

        ' Recomputed here from the total including VAT. For example, 1220 minus a
        ' txtRitAccontoSuImp of 200 gives 1020. The box must hold a number, and CDec converts the
        ' Double result of the mixed subtraction.
        decNetto_a_pagare = CDec(decTotivato - CDbl(txtRitAccontoSuImp.Text))

        ' The wait cursor and the Attendere form are reset only after the owner lists have been
        ' refreshed.
        Cursor = Cursors.WaitCursor
        Attendere.Show()

        '=============================CASSA=======================
        Dim strSigla As String = Trim(_IdentificativoCASSA())
        '=========================================================

        'VARIABILE PER CONTROLLARE LA CATEGORIA
        Dim cliente_categoria_id As Integer = SQL_RecuperaIDCategoriaCliente(intIDAnagr)

        '------VARIABILI DI FATTURAPA-----
        Dim bitFatturaPA As Boolean = False 'Se trattasi di FatturaPA e quindi se è stato importato correttamente '
        ' Both flags are always False on this screen.
        Dim bitFatturaPASTIPULA As Boolean = False

        ' An empty cost-centre combo gives 0. Otherwise the bound id is used.
        Dim id_centrocosto As Integer
        If Len2(cmbCentriDiCosto.Text) = 0 Then
            id_centrocosto = 0
        Else
            id_centrocosto = Convert.ToInt32(cmbCentriDiCosto.SelectedValue)
        End If

        ' Further values this screen does not edit, always passed as zero or empty.
        Dim IDstatoPrimaNota As Integer = 0
        Dim dblSpeseSpedizione As Decimal = 0
        Dim dblSpeseBancarie As Decimal = 0

        'NUOVE VARIABILI LIBERE E TIPO DOCUMENTO PER RITENUTE
        Dim strLibero1 As String = Trim(txtLibero1.Text)
        Dim strLibero2 As String = Trim(txtLibero2.Text)
        Dim strLibero3 As String = Trim(txtLibero3.Text)
        ' Always 0 on this screen.
        Dim intTipoDocRitenute As Integer = 0
        Dim strDescrizione As String = ""

        ' Positional call. The argument order must match SQL_ModificaDoc exactly. txtNumDoc is
        ' converted to Integer here, so it must be numeric, while num_doc carries the combined
        ' text form.
        ModSQL_AggDocumenti.SQL_ModificaDoc(intIDDoc, intTipoDocumento, "", intIDAnagr, intTempIDTipoContatto, intTempIDTipoSoggetto, strNomeInModifica, strIndirizzo, strCitta, strProvincia, strCAP, strNazione, strPiva, strCF, strRagSoc2, strIndirizzo2, strCitta2, strProvincia2, strCAP2, strNazione2,
                                            intDescrDoc, Convert.ToInt32(Trim(txtNumDoc.Text)), strNum2, num_doc, intAnnoDocumento, dateDataRegDoc, cmbPagamento.Text, "", "", "", "", "", "",
                                            Convert.ToSingle(decSpeseTrasp), decImponibile, decIva, decTotivato, decNetto_a_pagare, "", strNotaDescrMemo, datdataSaldoDOC, strProgBanca, intCondizPag, intIDUtenteConnesso, 0, strCodProtIVA, decSconto1, decSconto2, strCodDest, decSpese, decIncassato,
                                            sngPercRitAcc, sngPercRitAccSuImp, Convert.ToSingle(decPercRivalsa), Convert.ToSingle(decRivalsa), Convert.ToSingle(decAccRitenuta), decImportoSaldato, decImportoDaSaldare, decAcconto, blCheckPagato, strNumFattura, dateDataFattura, strDescrizione, datDataRiferimento, strSigla, "", False, cliente_categoria_id, bitFatturaPA, bitFatturaPASTIPULA, id_centrocosto, "", 0, IDstatoPrimaNota, 0, dblSpeseSpedizione, dblSpeseBancarie, opzInsPrzIvato.Checked, strLibero1, strLibero2, strLibero3, intTipoDocRitenute, "")

        ' The description built here is the payment and accounting text. Example: "<type
        ' description> N° 45 (supplier name)  del <invoice date> - Reg. Doc. N. 12 effettuato il
        ' <registration date>".
        Dim strPrimaNotaDescr As String = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)
        Dim strPrimaNotaSpiegazione As String = strPrimaNotaDescr & " N° " & Trim(txtNumFatt.Text) & " (" & Trim(txtNomInModifica.Text) & ")  del " & dteDataFattura.Text & " - Reg. Doc. N. " & txtNumDoc.Text & " effettuato il " & dteDataRegDoc.Text

        ' The old detail rows are deleted before ScriviNeiDettagli writes the grid again, so each
        ' save replaces rather than appends.
        SQL_DeleteDettagliFattFornitore(intIDDoc)
        ScriviNeiDettagli(intIDDoc)

        ' Removes every payment for this document id and type, then every accounting entry, before
        ' ScriviNeiPagamenti writes them again. Without these deletions the old and new rows would
        ' both remain.
        SQL_EliminaPagamento("AND IDDocumento = '" & intIDDoc & "' AND TipoDocumento = '" & intTipoDocumento & "'")

        SQL_EliminaInPrimaNotaContabile(intIDDoc, intTipoDocumento)

        ScriviNeiPagamenti(intIDDoc, strPrimaNotaSpiegazione)

        ' Runs after the payments are rewritten, storing the net amount and the settlement date
        ' read earlier.
        SQL_AggiornaDataSaldoTotNeiDoc(intIDDoc, decNetto_a_pagare, DateDataSaldoDoc)
        Try
            ' Errors while refreshing the archive row are swallowed, so a refresh failure cannot
            ' undo or interrupt a save that has already completed.
            If VerificaFormAperto("ArchivioDocumenti") Then CType(Owner, ArchivioDocumenti).AggiornaRigaModificata()
        Catch ex As Exception

        End Try


        ' Reads Owner.Name, so the form must have an owner when saving. Only these two owner forms
        ' are refreshed.
        If Owner.Name = "SituazionePagamenti" Then
            CType(Owner, SituazionePagamenti).Filtra()
        ElseIf Owner.Name = "Form_RiepilogoSaldo" Then
            CType(Owner, Form_RiepilogoSaldo).filtra()
        End If

        Cursor = Cursors.Default
        Attendere.Close()

        ' The same per-type flag that skips the save confirmation also skips this success message.
        If Not Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then
            MessageBox.Show("Il documento N° " & num_doc & " è stato modificato correttamente! ")
        End If
        ' After the first successful save the form stays in modify mode, and the button text
        ' follows.
        Registra = False
        btnRegistra.Text = "Modifica"

        ' Updated after the save so that a second save from the same form compares against the
        ' stored values.
        _dataRegistrazioneOriginale = dateDataRegDoc
        _dataDocumentoFornitoreOriginale = dateDataFattura

    End Sub

    ''' <summary>
    ''' Opens quick supplier registration. When it returns an id, that id becomes the document's
    ''' supplier, the supplier data is loaded and default payments are inserted. Any exception is
    ''' silently ignored.
    ''' </summary>
    Private Sub lblRegNuovo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRegNuovo.LinkClicked
        'APERTURA GESTIONE ANAGRAFICA
        Try
            ' Cleared first so that an id left from an earlier selection is not taken as a new
            ' choice.
            intElementoSel = Nothing

            Call ApriRegRapidaNOminativo(Me, intTipoDocumento, 2, True, 0)

            Dim strNomInModifica As String = Trim(txtNomInModifica.Text)

            ' Nothing for an Integer is 0, so this tests for no selection. The trimmed name is
            ' then written back, or cleared if it was empty.
            If intElementoSel = Nothing Or intElementoSel = Nothing Then
                If Len2(strNomInModifica) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = strNomInModifica
                End If
            Else
                intIDFornitore = intElementoSel
                txtIDFornitore.Text = intIDFornitore
                FiltraDatiFornitore(intElementoSel)
                ' Runs only after FiltraDatiFornitore has loaded the newly chosen supplier.
                InserisciPagamentiPredefinitiAutom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Panel6_Paint(sender As Object, e As PaintEventArgs) Handles Panel6.Paint

    End Sub

    Private Sub lnkCancellaDataSaldo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCancellaDataSaldo.LinkClicked
        ' Clears the masked box, which then shows only its separators.
        txtDataSaldoDoc.Text = ""
    End Sub

    Private Sub linkModDataSaldoDoc_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkModDataSaldoDoc.LinkClicked

        Dim FrmAggDataSaldoDoc As New FrmAggDataSaldoDoc

        ' Implicit conversion: txtIDFattura must hold a number, or this line throws.
        Dim intIDFatt As Integer = txtIDFattura.Text
        FrmAggDataSaldoDoc.Owner = Me

        Dim strDataSaldoDoc As String

        ' "  /  /" is the empty masked display, passed as Nothing. Otherwise the trimmed date text
        ' is passed.
        If txtDataSaldoDoc.Text = "  /  /" Then strDataSaldoDoc = Nothing Else strDataSaldoDoc = Trim(txtDataSaldoDoc.Text)

        FrmAggDataSaldoDoc.Inizializza(Me, intIDFatt, strDataSaldoDoc)          ' VARIABILE DI INIZIALIZZAZIONE PER FORM AGG DATA SALDO DOC

        FrmAggDataSaldoDoc.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns True when another document of the same type, for the same supplier, has the same
    ''' supplier invoice number and date. In that case it can show a message and moves focus to the
    ''' number box. An empty date returns False; so does a database error, unless VisMsgBox is set
    ''' (the save path): then the error is shown and True stops the save.
    ''' </summary>
    Public Function SQL_VerifEsistFatturaFornitore(ByVal VisMsgBox As Boolean) As Boolean
        Dim objSQLConnection As SqlClient.SqlConnection
        Dim objSQLCommand As SqlClient.SqlCommand
        Dim sSQL As String
        Dim sStrAddWHERE As New System.Text.StringBuilder
        Dim intNumPerno As Integer
        Dim intIDFattura, intIDAnagrafica As Integer
        Dim StrNumeroFatt As String
        Dim strDataFatt As String


        If Len2(txtIDFattura.Text) = 0 Then
            ' Nothing for an Integer is 0, so an empty id box leaves 0, and no exclusion is added
            ' below.
            intIDFattura = Nothing
        Else
            intIDFattura = Convert.ToInt32(txtIDFattura.Text)
        End If


        If Len2(txtIDFornitore.Text) = 0 Then
            intIDAnagrafica = Nothing
        Else
            intIDAnagrafica = Convert.ToInt32(txtIDFornitore.Text)
        End If

        StrNumeroFatt = Trim(txtNumFatt.Text)
        strDataFatt = Convert.ToString(dteDataFattura.Text)


        ' The query is skipped when the date text is empty, and the function returns False.
        If Len2(strDataFatt) = 0 Then Exit Function

        ' When the document already has an id, that id is excluded, so a document being edited
        ' never matches itself.
        If intIDFattura = Nothing Or intIDFattura = Nothing Then

        Else

            sStrAddWHERE.Append(" AND IDDocumento <> '" & intIDFattura & "'")

        End If

        ' Number and date are parameters, while the supplier and type are concatenated integers.
        ' The date is sent as the picker's Date value; the display text is used for the message.
        sSQL = " SELECT COUNT(*)" &
               " FROM TabDocumenti" &
               " WHERE NumFattFornitore = @NumFattFornitore AND DataFattFornitore = @DataFattFornitore AND IDAnagrafica = " & intIDAnagrafica & "  AND TipoDocumento = " & intTipoDocumento & " " & sStrAddWHERE.ToString.Substring(0)

        objSQLConnection = New SqlClient.SqlConnection(GetConnectionString)
        Using objSQLConnection
            objSQLCommand = New SqlClient.SqlCommand(sSQL, objSQLConnection)
            objSQLCommand.Parameters.AddWithValue("@NumFattFornitore", StrNumeroFatt)
            objSQLCommand.Parameters.AddWithValue("@DataFattFornitore", dteDataFattura.Value.Date)
            Try
                objSQLConnection.Open()

                ' COUNT(*) always returns one row. Any count above zero means a duplicate.
                If objSQLCommand.ExecuteScalar = Nothing Then
                    intNumPerno = Nothing
                Else
                    intNumPerno = Convert.ToInt32(objSQLCommand.ExecuteScalar)
                End If
                objSQLConnection.Close()
                If intNumPerno > 0 Then
                    If VisMsgBox = True Then MessageBox.Show("La Fattura N° " & Trim(txtNumFatt.Text) + " " & "Data : " & strDataFatt & " del Fornitore: " & Trim(txtNomInModifica.Text) & " già risulta registrata!" & vbCrLf &
                               vbCrLf &
                               "E' necessario assegnare un altro numero" & vbCrLf &
                               "", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' Focus moves to the number box even when no message is shown.
                    txtNumFatt.Focus()
                    Return True
                Else
                    Return False
                End If

            Catch ex As Exception
                ' Any failure returns False, the same answer as "no duplicate", except on the
                ' save path (VisMsgBox), where the error is shown and True stops the save.
                If VisMsgBox Then
                    MessageBox.Show("Errore durante la verifica della fattura fornitore." & vbCrLf & ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogErrore(ex)
                    Return True
                End If
                Exit Function

            End Try
        End Using
    End Function

    ''' <summary>
    ''' Keeps the year in step with the registration date. Only for a new document it asks
    ''' SQL_NuovoNumeroDoc for the next number for that year, suffix and type. For example, moving
    ''' into another year renumbers within that year's sequence.
    ''' </summary>
    Private Sub dteDataRegDoc_Validated(sender As Object, e As EventArgs) Handles dteDataRegDoc.Validated
        Dim dataRegDoc As Date = dteDataRegDoc.Value
        intAnnoDocumento = Convert.ToInt32(dataRegDoc.Year())

        If Registra = True Then
            Dim strNumSec As String
            If Len2(cmbNr2.Text) = 0 Then strNumSec = "" Else strNumSec = Trim(cmbNr2.Text)
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumSec, intTipoDocumento)
        End If
    End Sub

    Private Sub btnAggiungiPagamento_Click(sender As Object, e As EventArgs) Handles btnAggiungiPagamento.Click
        ' Form_Pagamento is modal, so the totals are recalculated only after the user closes it.
        AggiungiAccontoEScadenza("Scadenza")
        RicalcolaSaldoPagamenti()
    End Sub

    Private Sub btnAcconto_Click(sender As Object, e As EventArgs) Handles btnAcconto.Click
        ' After a deposit, the unpaid instalments are recalculated rather than the paid totals.
        AggiungiAccontoEScadenza("Acconto")
        RIcalcolaRAteNonSaldate()
    End Sub
    ''' <summary>
    ''' Checks the supplier, the detail rows and the outstanding amount, then opens Form_Pagamento
    ''' in insert mode, set up either as a due date or as a deposit. Any error is shown to the user
    ''' instead of being raised.
    ''' </summary>
    Sub AggiungiAccontoEScadenza(tipoPag As String)
        Try

            If VerificaInserimentoFornitore() = False Then Exit Sub

            If dgDettagli.RowCount = 0 Then
                MessageBox.Show("Non sono presenti articoli!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Only an outstanding amount of exactly zero blocks the insertion.
            If DbDecimal(txtDaSaldare.Text) = 0 Then
                MessageBox.Show("Il documento risulta già saldato!" & vbCrLf &
                                "Non è possibile aggiungere acconti o pagamenti" & vbCrLf &
                                vbCrLf &
                                "Per ulteriori modifiche è necessario modificare " & vbCrLf &
                                "lo stato saldato dei pagamenti già inseriti.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            '=========================
            Dim bitAcc As Boolean = False
            Dim frmPagamento As Form_Pagamento
            frmPagamento = New Form_Pagamento
            frmPagamento.Owner = Me


            frmPagamento.PopolaTipoPagamentoFattPA()


            frmPagamento.cmbTipoPagamento.Text = vbNullString
            ' A null argument becomes an empty string. The comparison ignores case, and any value
            ' other than "Scadenza" sets up a deposit, which is the only mode where the payment
            ' type can be chosen.
            tipoPag = If(tipoPag, "").Trim()
            If String.Compare(tipoPag, "Scadenza", ignoreCase:=True) = 0 Then
                frmPagamento.lblTipoPagamento.Text = "Scadenza"
                frmPagamento.bitAcconto = False
                frmPagamento.cmbTipoPagamento.Enabled = False
                bitAcc = False
            Else
                frmPagamento.lblTipoPagamento.Text = "Acconto"
                frmPagamento.bitAcconto = True
                frmPagamento.cmbTipoPagamento.Enabled = True
                bitAcc = True
            End If
            ' New payment id 0, combined with the "INSERIMENTO" mode below, makes the dialog
            ' create a payment rather than edit one.
            Dim intIDFatt As Integer = DbInteger(txtIDFattura.Text)
            Dim intIDPAg As Integer = 0
            Dim intIDanagr As Integer = DbInteger(txtIDFornitore.Text)
            Dim strDescAnagr As String = If(txtNomInModifica.Text, "").Trim
            Dim numdoc As String = ""
            Dim strnumsec As String = ""
            Dim strDescModPag As String = ""
            ' All start without a value, so the dialog begins with no amount or dates filled in.
            Dim dblImportoSaldo As New DateTime?
            Dim dblAccontoPaga As New DateTime?
            Dim datDataSaldo As New DateTime?
            Dim datScadOrig As New DateTime?
            Dim dblScontoPaga As New Decimal
            Dim dblContributo_CP As New Decimal
            Dim intIDmodalitapag As Integer = 0
            Dim idconto As Integer = 0
            Dim pagamprocessato As Boolean = False
            Dim intcheckpagato As Boolean = True
            Dim intIDtipoDOc As Integer = 0
            ' These three totals give the dialog its starting figures for the new instalment.
            Dim dblTotaleIva As Decimal = DbDecimal(txtTotImportoPagamento.Text)
            Dim dblSaldato As Decimal = DbDecimal(txtSaldato.Text)
            Dim dblDaSaldare As Decimal = DbDecimal(txtDaSaldare.Text)

            ' No selected payment method gives id 0 and an empty description. The description is
            ' looked up only for a non-zero id.
            If Len2(cmbPagamento.Text) = 0 OrElse cmbPagamento.SelectedValue Is Nothing Then
                intIDmodalitapag = 0
                strDescModPag = ""
            Else
                intIDmodalitapag = DbInteger(cmbPagamento.SelectedValue)
                If intIDmodalitapag <> 0 Then
                    strDescModPag = If(ModSQL_TabModalitaPagamento.SQL_AccreditoIn_InTabModalitaPagamento(intIDmodalitapag), "").Trim
                Else
                    strDescModPag = ""
                End If
            End If
            ' The account is resolved from the payment method, with the type argument always 0
            ' here.
            idconto = VariabiliGlobali.cl.IDContoPerModalitàPag(intIDmodalitapag, intIDtipoDOc)


            If Len2(cmbNr2.Text) = 0 Then strnumsec = "" Else strnumsec = Trim(cmbNr2.Text)

            numdoc = Trim(txtNumDoc.Text & strnumsec)
            Dim datadoc As DateTime? = ToNullableDate(dteDataFattura.Value)
            Dim descdoc As String = ""
            If datadoc.HasValue Then descdoc = datadoc.Value.ToString("dd/MM/yyyy")
            ' Example: invoice "F12" dated the 5th gives "Fattura Fornitore N° F12 - 05/MM/yyyy".
            ' Without a date, the text ends after the dash.
            Dim strnote2 As String = "Fattura Fornitore N° " & Trim(txtNumFatt.Text) & " - " & descdoc
            Dim datareg As DateTime? = ToNullableDate(dteDataRegDoc.Value)
            ' Without a valid registration date no payment can be dated, so the insertion stops
            ' here.
            If datareg.HasValue = False Then
                MessageBox.Show("La data del documento non è valida.", "Pagamento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The settlement date is passed only when the masked box actually holds a date.
            If Not MaskedDateIsEmpty(txtDataSaldoDoc) Then
                datDataSaldo = ToNullableDate(txtDataSaldoDoc.Text)
            Else
                datDataSaldo = Nothing
            End If
            Dim checkariba As Boolean = False

            ' The registration date is passed with its time part removed.
            frmPagamento.VisualizzaDati(intIDPAg, intIDFatt, intTipoDocumento, strDescAnagr, strnote2, New DateTime?(datareg.Value.Date), numdoc, dblImportoSaldo, dblScontoPaga, intIDmodalitapag, idconto, dblAccontoPaga, strDescModPag, bitAcc, dblTotaleIva, "INSERIMENTO", dblSaldato, dblDaSaldare, intIDanagr, dblContributo_CP, pagamprocessato, intcheckpagato, datDataSaldo, intIDtipoDOc, "", Nothing, datScadOrig, checkariba, 0D)
            frmPagamento.btnConfermaPagato.Text = "Inserisci"
            ' Computes the proposed instalment before the dialog is shown, so the user sees it
            ' already filled in.
            frmPagamento.CalcolaRataInizialePerInserimento()
            frmPagamento.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento dell'acconto o della scadenza." & vbCrLf & ex.Message, "Acconto / Scadenza", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgRatePagamenti_DoubleClick(sender As Object, e As EventArgs) Handles dgRatePagamenti.DoubleClick
        ' Double-click and the edit button share one path to the payment editor.
        ApriFormGestPagamento()
    End Sub

    Private Sub btnModificaPagamento_Click(sender As Object, e As EventArgs) Handles btnModificaPagamento.Click
        ApriFormGestPagamento()
    End Sub


End Class
