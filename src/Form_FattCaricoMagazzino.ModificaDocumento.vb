Imports System.Data.SqlClient

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared before the instalment dialog opens and compared after it closes: "AggRateSalvaDoc"
    ''' regenerates instalments, Nothing leads to the save confirmation, and any other value skips
    ''' both.
    ''' </summary>
    Public _ChooseAggRate As String

    ' Tipi documento (IDTipoDocumento) trattati da questa scheda: 15 e 21 (DDT fornitore).
    Private Enum Enumeratore
        CaricoNonFiscale = 15
        DDT_Carico = 21
    End Enum

    ' Variabili indici delle Colonne della dgDettagli
    Dim nCol_NumDoc As Integer
    Dim nCol_CodArticolo As Integer
    Dim nCol_Descrizione As Integer
    Dim nCol_UnitàM As Integer
    Dim nCol_AliquotaIVA As Integer
    Dim nCol_Quantità As Integer
    Dim nCol_PrzUnit4dec As Integer
    Dim nCol_Sconto1 As Integer
    Dim nCol_Sconto2 As Integer
    Dim nCol_Sconto3 As Integer
    Dim nCol_TotImponibile As Integer
    Dim nCol_TotImposta As Integer
    Dim nCol_IDarticolo As Integer
    Dim nCol_IDCodIva As Integer
    Dim nCol_IDCategorie As Integer
    Dim nCol_Magazzino As Integer
    Dim nCol_IDTipoConto As Integer
    Dim nCol_IDDocIncluso As Integer
    Dim nCol_IDTipoDocIncluso As Integer
    Dim nCol_IDTipologiaArt As Integer
    Dim nCol_StoricoPrz As Integer

    ''' <summary>
    ''' Rewrites the whole document: validation and the instalment choice come first, then the
    ''' header, then delete-and-rewrite of lines and stock movements, then (invoices only) payments,
    ''' accounting entries, saldo date and included-document references, and finally the owner forms
    ''' are refreshed.
    ''' </summary>
    Public Sub ModificaDocumento(ByVal intIDDoc As Integer)
        Dim intIDFornitore As Integer
        Dim intAnnoReg As Integer
        Dim sngSpeseGen As Single
        Dim sngTotSconto As Single
        Dim datDataUltimoSaldoTot As Date?
        Dim datScadenza As Date?

        ' A document with no lines is never saved; the method leaves before anything is written.
        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Non sono presenti i dettagli del documento! Impossibile salvare!", "Attenzione")
            Exit Sub
        End If
        ' Both dates are cut to .Date so that the change checks compare days only, ignoring the
        ' time part of the pickers.
        Dim datDataRegistrazioneModificata As Date = dteDataRegDoc.Value.Date
        Dim datDataFatturaFornitoreModificata As Date = dteDataFattura.Value.Date

        ' Everything else happens inside this If; when the year change is not confirmed, or
        ' VerificaEsistNumDoc returns True, nothing is written.
        If ConfermaCambioAnnoRegistrazione(datDataRegistrazioneModificata) Then
            If VerificaEsistNumDoc() = True Then Exit Sub

            ' Regeneration is offered when no original supplier date was recorded or the day
            ' differs, e.g. an original of 10 March against a picker showing 15 March gives True.
            Dim inviaAGGRate As Boolean = Not _dataDocumentoFornitoreOriginale.HasValue OrElse _dataDocumentoFornitoreOriginale.Value.Date <> datDataFatturaFornitoreModificata
            _ChooseAggRate = Nothing
            If inviaAGGRate OrElse Len2(lblNotaRate.Text) > 0 Then
                ' Delivery notes never show the instalment dialog, so for them _ChooseAggRate
                ' stays Nothing and only the confirmation applies.
                If intTipoDocumento <> Enumeratore.DDT_Carico Then
                    Dim frmAggRate As New frmMsgAggRate
                    With frmAggRate
                        .Owner = Me
                        .frmName = Me.Name
                        .ShowDialog()
                    End With
                End If
            End If

            ' Instalments are regenerated only if PagamentiProtettiPresenti finds no protected
            ' payment; otherwise the choice is switched to "NoAggRateSalvaDoc" and the existing
            ' instalments are kept.
            If _ChooseAggRate = "AggRateSalvaDoc" Then
                Dim paymentFound = PagamentiProtettiPresenti(intIDDoc)

                If paymentFound Then
                    MessageBox.Show("Le scadenze non possono essere rigenerate perché esistono pagamenti saldati, parzialmente saldati, bloccati, già pagati oppure associati a Ri.Ba." & vbNewLine &
                            "Il documento verrà salvato conservando le scadenze esistenti.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _ChooseAggRate = "NoAggRateSalvaDoc"
                Else
                    InserisciRateInCollectionDaPulsante(True)
                End If

            ElseIf _ChooseAggRate = Nothing Then
                ' With no choice made, the user is asked to confirm unless the no-confirmation
                ' setting for this document type is on; answering No leaves without writing.
                If Not _bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then
                    If MessageBox.Show("Salvare eventuali modifiche apportate al documento?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    End If
                End If
            End If

            Dim datDataSaldoOriginale As Date?

            ' For invoice types the current saldo date is read before any write; if it cannot be
            ' read the save stops, and the value is later handed to
            ' SQL_AggiornaDataSaldoTotNeiDoc.
            If intTipoDocumento <> Enumeratore.CaricoNonFiscale AndAlso intTipoDocumento <> Enumeratore.DDT_Carico AndAlso Not TryLeggiDataSaldoDocumento(datDataSaldoOriginale) Then Exit Sub

            Dim SiglaDoc = If(Len2(cmbNr2.Text) = 0, Nothing, Trim(cmbNr2.Text))
            Dim strNumCompletoDOc As String = Trim(txtNumDoc.Text) & Trim(SiglaDoc)

            DataDocumento = CDate(datDataRegistrazioneModificata)
            Dim NumFatturaFornitore = Trim(txtNumFatt.Text)
            Dim datDataDocumentoFornit As Date = dteDataFattura.Value.Date

            ' For DDT_Carico and CaricoNonFiscale the supplier number is replaced by the
            ' registration number, so the description and header carry the internal number.
            If intTipoDocumento = Enumeratore.DDT_Carico Or intTipoDocumento = Enumeratore.CaricoNonFiscale Then
                NumFatturaFornitore = Trim(txtNumDoc.Text)
            End If

            Dim strDataDocPerDescriz As String = DataPerDescrizione(DataDocumento)
            Dim strDataDocFornitorePerDescriz = DataPerDescrizione(datDataDocumentoFornit)

            intIDFornitore = CInt(txtIDFornitore.Text)
            intAnnoDocumento = Year(DataDocumento)

            intIDFornitore = CInt(txtIDFornitore.Text)

            Dim intIDTipoPagam As Integer
            ' Empty fields here and below become 0, otherwise they are converted, e.g. an empty
            ' payment combo gives type 0.
            If Len2(cmbPagamento.Text) = 0 Then
                intIDTipoPagam = 0
            Else
                intIDTipoPagam = cmbPagamento.SelectedValue
            End If

            Dim numAcconto As Decimal
            If Len2(txtAcconto.Text) = 0 Then
                numAcconto = 0
            Else
                numAcconto = CDec(txtAcconto.Text)
            End If

            Dim numScontoTot As Single
            If Len2(txtScontoTot.Text) = 0 Then
                numScontoTot = 0
            Else
                numScontoTot = CSng(txtScontoTot.Text)
            End If


            Dim numIDBancaNs As Integer

            Dim numAliqIvaSp As Decimal
            If Len2(txtAliqIvaSpesa.Text) = 0 Then
                numAliqIvaSp = 0
            Else
                numAliqIvaSp = CDec(txtAliqIvaSpesa.Text)
            End If

            Dim numImpSp As Decimal
            If Len2(txtImportoSpese.Text) = 0 Then
                numImpSp = 0
            Else
                numImpSp = CDec(txtImportoSpese.Text)
            End If

            Dim numDaSaldare As Decimal
            If Len2(txtDaSaldare.Text) = 0 Then
                numDaSaldare = 0
            Else
                numDaSaldare = CDec(txtDaSaldare.Text)
            End If

            If Len2(txtIDBancaNs.Text) = 0 Then
                numIDBancaNs = 0
            Else
                numIDBancaNs = CInt(txtIDBancaNs.Text)
            End If

            Dim boolSaldato As Boolean
            ' A remaining amount of 0 or below marks the document as settled, e.g. -5 gives True
            ' and 0.01 gives False.
            If numDaSaldare <= 0 Then boolSaldato = True Else boolSaldato = False

            Dim intIDTipologiaSoggetto As Integer
            If Len2(txtIDTipologiaSoggetto.Text) = 0 Then
                intIDTipologiaSoggetto = 0
            Else
                intIDTipologiaSoggetto = CInt(txtIDTipologiaSoggetto.Text)
            End If

            Dim intIDTipoContatto As Integer
            If Len2(txtTipoContatto.Text) = 0 Then
                intIDTipoContatto = 0
            Else
                intIDTipoContatto = CInt(txtTipoContatto.Text)
            End If

            Dim numTot4DirittoFissoImponibile As Decimal = CDec(txtTotImponibile.Text)
            Dim numTot4DirittoFissoImposta As Decimal = CDec(txtTotIVA.Text)
            Dim numTot4DirittoFissoIVato As Decimal = CDec(txtTotIvato.Text)
            ' The description combines supplier number, name, supplier date, registration number
            ' and the picker's date text; it is passed through Apici before ScriviNeiPagamenti
            ' uses it.
            strDescrizioneDocumento = Apici(strNomeDocumento & " N° " & NumFatturaFornitore & " (" & Trim(txtNomInModifica.Text) & ")  del " & strDataDocFornitorePerDescriz & " - Reg. Doc. N. " & txtNumDoc.Text & " effettuato il " & dteDataRegDoc.Text)

            Dim cn = New SqlConnection(GetConnectionString())
            cn.Open()
            cn.Close()

            Dim strCtrlAcconto As String = CStr(numAcconto).ToString.Replace(",", ".")
            Dim strCtrlImponibile As String = CStr(numTot4DirittoFissoImponibile).ToString.Replace(",", ".")
            Dim strCtrlImposta As String = CStr(numTot4DirittoFissoImposta).ToString.Replace(",", ".")
            Dim strCtrlIvato As String = CStr(numTot4DirittoFissoIVato).ToString.Replace(",", ".")

            Dim numSaldatoparz As Decimal

            If Len2(txtSaldato.Text) = 0 Then
                numSaldatoparz = 0
            Else
                numSaldatoparz = CDec(txtSaldato.Text)
            End If

            Dim strImportosaldato As String = CStr(numSaldatoparz).ToString.Replace(",", ".")
            Dim strCtrlDaSaldare As String = CStr(numDaSaldare).ToString.Replace(",", ".")
            Dim tot4segno = CDec(numTot4DirittoFissoIVato)
            Dim strCtrImportoSG As String = CStr(tot4segno).ToString.Replace(",", ".")
            Dim strCtrlScontoTot As String = CStr(numScontoTot).ToString.Replace(",", ".")
            Dim strCtrlAliqIvaSpese As String = CStr(numAliqIvaSp).ToString.Replace(",", ".")
            Dim strCtrlImpSpese As String = CStr(numImpSp).ToString.Replace(",", ".")

            Dim numUnion As Decimal = 0
            Dim numDifferenza As Decimal = 0
            Dim numValuta As Decimal = 0
            Dim numValutazione As Decimal = 0
            Dim numTassoCambio As Decimal = 0
            Dim strRimborso4DirittoFisso As String = ""
            ' Hour, minute and second are joined with padding, e.g. 9:05:03 gives "09:05:03";
            ' the time passed on is what dteOra.Text returns after this assignment.
            Dim datOraModifica As Date = Now
            Dim strOre_Mod = datOraModifica.Hour.ToString("00")
            Dim strMinuti_Mod = datOraModifica.Minute.ToString("00")
            Dim strSecondi_Mod = datOraModifica.Second.ToString("00")

            dteOra.Text = strOre_Mod & ":" & strMinuti_Mod & ":" & strSecondi_Mod

            Dim strOraModifica As String = dteOra.Text

            ' Lot expiry dates are checked before the wait cursor appears, so a failure leaves the
            ' form untouched.
            If verificaInsDataScadenzaLotto() = False Then Exit Sub

            ' The wait cursor and the Attendere form stay up until the owner forms have been
            ' refreshed below.
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            'Variabile del nº CASSA che effettua bollino, ddt, fattura accompagnatoria, ecc
            Dim IdentificCassa = Trim(_IdentificativoCASSA())
            Dim intIDCatCliente = SQL_RecuperaIDCategoriaCliente(intIDFornitore)
            Dim boolVariazIVA As Boolean = False
            Dim boolVariazPagamento As Boolean = False

            ' An empty combo gives 0; otherwise SelectedValue is converted, which needs a bound
            ' value.
            Dim intIDCentroCosto As Integer = If(Len2(cmbCentriDiCosto.Text) = 0, 0, CInt(cmbCentriDiCosto.SelectedValue))
            Dim intIDMagazzino As Integer = If(Len2(cmbMagazzino.Text) = 0, 0, CInt(cmbMagazzino.SelectedValue))
            Dim SconTotImpTot4dec As Decimal = 0
            Dim SconTotImpIvatoTot4dec As Decimal = 0
            Dim strlibero1 As String = Trim(txtLibero1.Text)
            Dim strlibero2 As String = Trim(txtLibero2.Text)
            Dim strlibero3 As String = Trim(txtLibero3.Text)
            Dim intIdSpesa As Integer = 0
            If Len2(txtIdSpesa.Text) = 0 Then
                intIdSpesa = 0
            Else
                ' The text is parsed as Decimal first so a value with decimals converts; CInt then
                ' rounds to the nearest integer, halves to even.
                intIdSpesa = CInt(CDec(txtIdSpesa.Text))
            End If

            ' The header is written first, with every value gathered above in the order
            ' SQL_ModificaDoc expects.
            ModSQL_AggDocumenti.SQL_ModificaDoc(intIDDoc, intTipoDocumento, "", intIDFornitore, intIDTipoContatto, intIDTipologiaSoggetto, Trim(txtRagSoc_D.Text), Trim(txtIndirizzo_D.Text), Trim(txtCittà_D.Text), Trim(txtProvincia_D.Text), Trim(txtCap_D.Text), Trim(cmbNazione_D.Text), Trim(txtPIVA_D.Text), Trim(txtCF_D.Text), Trim(txtRagSoc_D.Text), Trim(txtIndirizzo_D.Text), Trim(txtCittà_D.Text), Trim(txtProvincia_D.Text), Trim(txtCap_D.Text), Trim(cmbNazione_D.Text), _
                               intAnnoReg, CInt(Trim(txtNumDoc.Text)), SiglaDoc, strNumCompletoDOc, intAnnoDocumento, DataDocumento, cmbPagamento.Text, "", "", "", "", "", "", numScontoTot, numTot4DirittoFissoImponibile, numTot4DirittoFissoImposta, numTot4DirittoFissoIVato, tot4segno, "", Trim(txtNoteGeneriche.Text), datDataUltimoSaldoTot, strRimborso4DirittoFisso, intIDTipoPagam, intIDUtenteConnesso, 0, Trim(txtSpesa.Text), numAliqIvaSp, numImpSp, Trim(cmbNotePieDiPagina.Text), numUnion, numDifferenza, sngSpeseGen, sngTotSconto, CSng(numValuta), CSng(numValutazione), CSng(numTassoCambio), numSaldatoparz, numDaSaldare, numAcconto, boolSaldato, NumFatturaFornitore, datDataDocumentoFornit, "", datScadenza, IdentificCassa, strOraModifica, False, intIDCatCliente, boolVariazIVA, boolVariazPagamento, intIDCentroCosto, "", numIDBancaNs, intIDMagazzino, 0, SconTotImpTot4dec, SconTotImpIvatoTot4dec, opzInsPrzIvato.Checked, strlibero1, strlibero2, strlibero3, intIdSpesa, "")

            ' Included orders have their references updated before the lines are rewritten.
            If intTipoDocumento <> Enumeratore.CaricoNonFiscale And intTipoDocumento <> Enumeratore.DDT_Carico Then AggRiferimNegliOrdiniInclusidopoEliminazioneOMOdifica(intIDDoc, intTipoDocumento)

            ' Runs before the stored lines and stock movements are deleted.
            ScorriDettegliDocPerProcedura(intIDDoc)

            ' Lines and movements are deleted and then written again from the grid; writing first
            ' would have the fresh rows removed by these deletes.
            SQL_DeleteDettagliDocumento(intIDDoc, intTipoDocumento)

            ModSQL_ProcEliminazArticolo.SQL_EliminaMovimento(intIDDoc, intTipoDocumento, Nothing)

            ScriviNeiDettagli(intIDDoc)

            ' Price lists are updated only after the new lines exist.
            If Me.opzAggPrzForn.Checked = True Then
                AggiornaListiniMOdificati()
            End If

            If intTipoDocumento <> Enumeratore.CaricoNonFiscale And intTipoDocumento <> Enumeratore.DDT_Carico Then

                ' Payments and accounting entries for this document are removed before
                ' ScriviNeiPagamenti writes them again, so the payments are not duplicated.
                ModSQL_TabPagamenti.SQL_EliminaPagamento("AND IDDocumento = '" & intIDDoc & "' AND TipoDocumento = '" & intTipoDocumento & "'")

                ModSQL_AggDocumenti.SQL_EliminaInPrimaNotaContabile(intIDDoc, intTipoDocumento)

                ScriviNeiPagamenti(intIDDoc, strDescrizioneDocumento)

                ' The saldo date is recomputed from the taxed total and the date read before the
                ' save.
                Modulo_AggiornaSaldoTotali.SQL_AggiornaDataSaldoTotNeiDoc(intIDDoc, tot4segno, datDataSaldoOriginale)

                ' Generated-document references are cleared and then rebuilt from dgDocInclusi.
                ModSQL_AggDocumenti.SQL_AnnullaRiferimentoDocGenerati(intIDDoc, intTipoDocumento)

                ScriviRifDocIncluso(intIDDoc, intTipoDocumento)

            End If

            ' Any error while refreshing the archive row is swallowed, so the save already done is
            ' still reported.
            Try
                If VerificaFormAperto("ArchivioDocumenti") Then
                    CType(Owner, ArchivioDocumenti).AggiornaRigaModificata()
                End If
            Catch ex As Exception
            End Try

            ' The owner is matched by form name and its list is filtered again to show the new
            ' amounts.
            If Owner.Name = "SituazionePagamenti" Then
                CType(Owner, SituazionePagamenti).Filtra()
            ElseIf Owner.Name = "Form_RiepilogoSaldo" Then
                CType(Owner, Form_RiepilogoSaldo).filtra()
            End If

            Me.Cursor = Cursors.Default
            Attendere.Close()

            ' The success message is skipped when the no-confirmation setting for this type is on.
            If Not _bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then MessageBoxAutoClose.Show("Il documento N° " & strNumCompletoDOc & " è stato modificato correttamente! ", "Attenzione")
            Registra = False
            btnRegistra.Text = "Modifica"

            ' The saved dates become the new baseline for the change checks of the next save.
            _dataRegistrazioneOriginale = datDataRegistrazioneModificata
            _dataDocumentoFornitoreOriginale = datDataFatturaFornitoreModificata
        End If

    End Sub

    ''' <summary>
    ''' Len2 is used as a Boolean, so any non-zero length opens the list of includable documents for
    ''' this supplier and document type.
    ''' </summary>
    Private Sub MnuIncludiDDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Len2(txtIDFornitore.Text) Then
            AperturaForm.ApriElencoDocDaIncludere(Me, CInt(txtIDFornitore.Text), intTipoDocumento, 1)
        End If
    End Sub

    ''' <summary>
    ''' Scans dgDocInclusi row by row and returns True on the first row whose column 1 and column 2
    ''' equal the given id and type; with an empty grid the loop body never runs.
    ''' </summary>
    Public Function VerificaInsDocInDoc(ByVal intIDDocIncluso As Integer, _
                                        ByVal intIDTipoDocIncluso As Integer)

        Dim i As Integer

        Do Until i = dgDocInclusi.RowCount
            If dgDocInclusi.Item(1, i).Value = intIDDocIncluso And _
                dgDocInclusi.Item(2, i).Value = intIDTipoDocIncluso Then
                Return True
            End If
            i = i + 1
        Loop

    End Function

    ''' <summary>
    ''' Appends one row to dgDocInclusi, tying the included document to this document's id and type,
    ''' and overwrites the advance field with the given amount.
    ''' </summary>
    Public Sub InserisciRifDocIncluso(ByVal intIDRifDoc As Integer, _
                               ByVal intIDDocIncluso As Integer, _
                               ByVal intIDTipoDocIncluso As Integer, _
                               ByVal strNominativo As String, _
                               ByVal strDescrDocIncluso As String, _
                               ByVal strNumDocIncluso As String, _
                               ByVal strDataDocIncluso As String, _
                               ByVal intIDAnagrafica As Integer, _
                               ByVal ImpIvatoDOc As Decimal, _
                               ByVal valAcconto As Decimal)

        Dim intIDDocumento As Integer, intTipoDocumento As Integer, intRigA As Integer

        ' txtIDFattura must already hold the integer id of the document.
        intIDDocumento = CInt(txtIDFattura.Text)
        intTipoDocumento = Me.intTipoDocumento

        ' RowCount taken before Rows.Add serves as the index of the new row, e.g. with 3 rows the
        ' values go to row 3.
        intRigA = dgDocInclusi.RowCount

        dgDocInclusi.Rows.Add()
        dgDocInclusi.Item(0, intRigA).Value = intIDRifDoc
        dgDocInclusi.Item(1, intRigA).Value = intIDDocIncluso
        dgDocInclusi.Item(2, intRigA).Value = intIDTipoDocIncluso
        dgDocInclusi.Item(3, intRigA).Value = strNominativo
        dgDocInclusi.Item(4, intRigA).Value = strDescrDocIncluso
        dgDocInclusi.Item(5, intRigA).Value = strNumDocIncluso
        dgDocInclusi.Item(6, intRigA).Value = strDataDocIncluso
        dgDocInclusi.Item(7, intRigA).Value = intIDAnagrafica
        dgDocInclusi.Item(8, intRigA).Value = intIDDocumento
        dgDocInclusi.Item(9, intRigA).Value = intTipoDocumento
        dgDocInclusi.Item(10, intRigA).Value = ImpIvatoDOc
        ' The "N" format gives two decimals with the current culture's separators, e.g. 1234.5
        ' shows as 1.234,50 under Italian settings.
        txtAcconto.Text = String.Format("{0:N}", valAcconto)

    End Sub

    ''' <summary>
    ''' Adds a heading line to dgDettagli for an included document: text placeholders "---", zero
    ''' quantities, prices and ids, the included document's id and type, and tipologia set to 99.
    ''' </summary>
    Public Sub InsIntestazInDettagli(ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer, ByVal strDescrizioneDocIncluso As String)

        ' As in InserisciRifDocIncluso, the row count before Rows.Add is used as the new row's
        ' index.
        Dim intRigA As Integer = dgDettagli.RowCount
        dgDettagli.Rows.Add()
        dgDettagli.Item("IDFattura", intRigA).Value = 0
        ' The number is built the same way as the complete number in ModificaDocumento, e.g. "12"
        ' with suffix "/A" gives "12/A".
        dgDettagli.Item(nCol_NumDoc, intRigA).Value = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text)
        dgDettagli.Item(nCol_CodArticolo, intRigA).Value = "---"
        dgDettagli.Item(nCol_Descrizione, intRigA).Value = strDescrizioneDocIncluso
        dgDettagli.Item(nCol_UnitàM, intRigA).Value = "---"
        dgDettagli.Item(nCol_AliquotaIVA, intRigA).Value = ""
        dgDettagli.Item(nCol_StoricoPrz, intRigA).Value = ""
        dgDettagli.Item(nCol_Quantità, intRigA).Value = 0
        dgDettagli.Item(nCol_PrzUnit4dec, intRigA).Value = 0
        dgDettagli.Item(nCol_Sconto1, intRigA).Value = 0
        dgDettagli.Item(nCol_Sconto2, intRigA).Value = 0
        dgDettagli.Item(nCol_Sconto3, intRigA).Value = 0
        dgDettagli.Item(nCol_TotImponibile, intRigA).Value = 0
        dgDettagli.Item(nCol_TotImposta, intRigA).Value = 0
        dgDettagli.Item("ImportoIvato", intRigA).Value = 0
        dgDettagli.Item(nCol_IDarticolo, intRigA).Value = 0
        dgDettagli.Item(nCol_IDCodIva, intRigA).Value = 0
        dgDettagli.Item(nCol_IDCategorie, intRigA).Value = 0
        dgDettagli.Item(nCol_Magazzino, intRigA).Value = ""
        dgDettagli.Item("colIDMagazzino", intRigA).Value = 0
        dgDettagli.Item(nCol_IDTipoConto, intRigA).Value = 0
        ' These two cells link the heading line to the included document it introduces.
        dgDettagli.Item(nCol_IDDocIncluso, intRigA).Value = intIDDocIncluso
        dgDettagli.Item(nCol_IDTipoDocIncluso, intRigA).Value = intIDTipoDocIncluso
        dgDettagli.Item(nCol_IDTipologiaArt, intRigA).Value = 99

    End Sub

End Class
