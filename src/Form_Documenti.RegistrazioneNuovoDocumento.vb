Imports System.Xml.Serialization
Imports Newtonsoft.Json.Linq
Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Taken from the document date, not from today. It is passed to numbering, to the detail rows
    ''' and to the header.
    ''' </summary>
    Private intAnnoDocumento As Integer

    ''' <summary>
    ''' Set together with DataDocumento at the end of a successful save, so both hold the same date.
    ''' </summary>
    Private _DataDocumentoOriginale As Date?

    Friend WithEvents txtLibero3 As TextBox 'Proprietà aggiunta in manutenzione 03/12/'09    
    Friend WithEvents txtLibero2 As TextBox
    Friend WithEvents txtLibero1 As TextBox 'Proprietà aggiunta in manutenzione 03/12/'09    

    ''' <summary>
    ''' Checks run first and any of them can stop the save before writing: rows present, payment
    ''' date, under-stock handling, VAT-inclusive prices, lot expiry and the demo limit. After that
    ''' the header is inserted and its ID is read back by type and cash identifier. Details,
    ''' payments, commissions, linked documents and attachments are written only if that ID is
    ''' confirmed. Finally the form switches to edit mode.
    ''' </summary>
    Public Sub RegistraNuovoDoc()
        Try

            ' Runs before any check, so it happens even when the save is later abandoned.
            Update_nPos_inRow()


            ' An empty grid stops the save before any database write.
            If dgDettagli.RowCount = 0 Then
                MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "attenzione")
                Exit Sub
            End If
            Dim DataFineSaldoDocumento As Date? = Nothing
            ' The date read here is used only for types 2, 8, 9 and 12, when the settlement totals
            ' are updated after the payments.
            If Not TryLeggiDataSaldoDocumento(DataFineSaldoDocumento) Then Exit Sub

            ' The option is read per document type. Order generation can change the grid, so the
            ' row count is checked again.
            If _VisStatoCheckBox("chkGenOrdineArtSottoscorta", intTipoDocumento) Then
                GeneraOrdineDaArtSottoscorta(False)
                If dgDettagli.RowCount = 0 Then
                    MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "attenzione")
                    Exit Sub
                End If
            Else
                VerificaSottoscorta()
            End If
            ' A False result abandons the save with nothing written.
            If Not SalvaDocConPrezziIvati() Then Exit Sub
            Dim Numerazione2 As String
            ' With no suffix, Trim(Nothing) adds nothing to the number. For example "15" & "/24" &
            ' "" gives "15/24".
            If Len2(cmbNr2.Text) = 0 Then
                Numerazione2 = Nothing

            Else
                Numerazione2 = Trim(cmbNr2.Text)
            End If
            Dim NumerazioneAnno As String = Trim(txtNumerazAnno.Text)
            Dim NumeroDocumento As String = Trim(txtNumDoc.Text) & NumerazioneAnno & Trim(Numerazione2)
            Dim intVerificaSeCnum As Integer
            Dim intIDAgente As Integer
            Dim intIDPagamento As Integer
            Dim dblAcconto As Decimal
            Dim sngScontoTot As Single
            Dim dblTotImponibile As Decimal
            Dim dblTotIVA As Decimal
            Dim dblTotIvato As Decimal
            Dim dblAliquotaIvaSpesa As Decimal
            Dim dblImportoSpese As Decimal
            Dim dblNettoAPagare As Decimal
            Dim sngPercRitAcconto As Single
            Dim sngPercRitAccSuImp As Single
            Dim sngRitAccontoSuImp As Single
            Dim dblDaSaldare As Decimal
            Dim dblSaldato As Decimal
            Dim blSaldata As Boolean
            Dim strDataDocumentoAnsi As String
            Dim intIDRubricaCliente As Integer
            Dim intIDRubricaCommittente As Integer
            Dim dataOrdineCliente As String = Trim(txtRifOrdineCliente.Text).ToString
            Dim intIDBancaNostra As Integer
            Dim dblTotCosto As Decimal
            Dim dblTotRicavo As Decimal
            Dim dblTotVenduto As Decimal
            Dim dblTotPercRIcavo As Decimal
            Dim BolloVirtuale As Single = 0
            Dim BolloVirtualeSpese As Single = 0
            Dim intID_ImballoFatturato As Integer
            ' Called before the withholding fields below are read.
            ImpostaRitAccTrue_False()

            Dim dataDocumentoDT As Date = DataDoc.Value.Date 'devo togliere le ore perchè altrimenti mi salva data e ora
            Dim DataInizioTrasportoDT As Date = dteInizioTrasporto.Value.Date
            ' The document date formatted for the description text. The transport-start text on
            ' the next line is derived the same way.
            Dim strDataDocumentoAnsiScad As String = DataPerDescrizione(dataDocumentoDT)
            strDataDocumentoAnsi = DataPerDescrizione(DataInizioTrasportoDT)
            intAnnoDocumento = dataDocumentoDT.Year
            intIDCliente = txtIDAnagrafica.Text
            ' The same pattern repeats below: empty text gives 0 (100 for the withholding base).
            ' Any other text goes through VB implicit conversion, which follows the current
            ' culture and throws on invalid input.
            If Len2(cmbPagamento.Text) = 0 Then
                intIDPagamento = 0
            Else
                intIDPagamento = cmbPagamento.SelectedValue
            End If

            If Len2(txtAcconto.Text) = 0 Then
                dblAcconto = 0
            Else
                dblAcconto = txtAcconto.Text
            End If
            If Len2(txtScontoTot.Text) = 0 Then
                sngScontoTot = 0
            Else
                sngScontoTot = txtScontoTot.Text
            End If
            If Len2(txtIDAgente.Text) = 0 Then
                intIDAgente = 0
            Else

                intIDAgente = txtIDAgente.Text
            End If

            If Len2(txtAliqIvaSpesa.Text) = 0 Then
                dblAliquotaIvaSpesa = 0
            Else
                dblAliquotaIvaSpesa = txtAliqIvaSpesa.Text
            End If
            If Len2(txtImportoSpese.Text) = 0 Then
                dblImportoSpese = 0
            Else

                dblImportoSpese = txtImportoSpese.Text
            End If
            If Len2(txtPercRitAcconto.Text) = 0 Then
                sngPercRitAcconto = 0
            Else

                sngPercRitAcconto = txtPercRitAcconto.Text
            End If
            ' An empty base defaults to 100, so withholding applies to the whole taxable amount.
            If Len2(txtPercRitAccSuImp.Text) = 0 Then
                sngPercRitAccSuImp = 100
            Else

                sngPercRitAccSuImp = txtPercRitAccSuImp.Text
            End If
            If Len2(txtNettoAPagare.Text) = 0 Then
                dblNettoAPagare = 0
            Else
                dblNettoAPagare = txtNettoAPagare.Text
            End If
            If Len2(txtDaSaldare.Text) = 0 Then
                dblDaSaldare = 0
            Else

                dblDaSaldare = txtDaSaldare.Text
            End If
            If Len2(txtSaldato.Text) = 0 Then
                dblSaldato = 0
            Else

                dblSaldato = txtSaldato.Text
            End If
            If Len2(txtIDBancaNs.Text) = 0 Then
                intIDBancaNostra = 0
            Else

                intIDBancaNostra = txtIDBancaNs.Text
            End If
            If Len2(txtRitAccontoSuImp.Text) = 0 Then
                sngRitAccontoSuImp = 0
            Else

                sngRitAccontoSuImp = txtRitAccontoSuImp.Text
            End If

            ' For example, a balance of 0 or -5 marks the document settled, and 0.01 leaves it
            ' open.
            If dblDaSaldare <= 0 Then
                blSaldata = True

            Else
                blSaldata = False
            End If

            dblTotImponibile = txtTotImponibile.Text
            dblTotIVA = txtTotIVA.Text
            dblTotIvato = txtTotIvato.Text

            If Len2(txtIDTipologiaSoggetto.Text) = 0 Then
                intIDRubricaCliente = 0
            Else
                intIDRubricaCliente = txtIDTipologiaSoggetto.Text
            End If
            If Len2(txtTipoContatto.Text) = 0 Then
                intIDRubricaCommittente = 0
            Else

                intIDRubricaCommittente = txtTipoContatto.Text
            End If

            ' For example, "Fattura N° 15/24 (Rossi)  - del " plus the formatted date. The double
            ' space comes from the literal.
            strDescrizioneDocumento = strNomeDocumento & " N° " & NumeroDocumento & " (" & Trim(txtNomInModifica.Text) & ")  - del " & strDataDocumentoAnsiScad

            If Len2(txtTotCosto.Text) = 0 Then
                dblTotCosto = 0
            Else
                dblTotCosto = txtTotCosto.Text
            End If
            If Len2(txtTotRicavo.Text) = 0 Then
                dblTotRicavo = 0
            Else
                dblTotRicavo = txtTotRicavo.Text
            End If
            If Len2(txtTotVenduto.Text) = 0 Then
                dblTotVenduto = 0
            Else
                dblTotVenduto = txtTotVenduto.Text
            End If
            If Len2(txtTotPercRIcavo.Text) = 0 Then
                dblTotPercRIcavo = 0
            Else

                ' "12,5%" becomes "12,5" before conversion, which then depends on the current
                ' culture's decimal separator.
                dblTotPercRIcavo = txtTotPercRIcavo.Text.Replace("%", "")
            End If
            ' For type 12, revenue, sold total and margin are always saved as 0, while cost is
            ' kept.
            If intTipoDocumento = eTipoDoc.notediAccredito Then
                dblTotRicavo = 0
                dblTotVenduto = 0
                dblTotPercRIcavo = 0
            End If

            ' Both stamp amounts are always 0 when the header is written.
            BolloVirtuale = 0
            BolloVirtualeSpese = 0


            'if generale che controlla se le date di scadenza del lotto
            If Not verificaInsDataScadenzaLotto() Then Exit Sub

            'IF UTILE PER DEMO PER LIMITARE L'INSERIMENTO DEI RECORD
            If LimiteMaxInserimentoSuperato(intTipoDocumento) = True Then
                ' When the demo limit is reached, a warning is shown and a web page is opened.
                ' Then the save ends with nothing written.
                System.Windows.Forms.MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf &
                                  "Per acquistare la versione completa contattare Vendorix " & vbCrLf &
                              "email: info@vendorix.example sito web: http://www.vendorix.example",
                              "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Try
                    ' A failure to open the page is ignored, so the user sees only the warning.
                    Process.Start("http://www.vendorix.example")
                Catch ex As Exception
                End Try
                ' This exit happens before the wait cursor and the wait form are shown, so there
                ' is nothing to restore.
                Exit Sub
            End If
            '-----------------------------------------
            ' QUI SALVO TUTTO COME NUOVO DOCUMENTO
            '-----------------------------------------

            'Scrivo ActivitIdentifier in mod da usarlo successivamente per aggiornare

            Me.Cursor = Cursors.WaitCursor
            ' From here the wait form is open. The failed-header path and the Catch block both
            ' close it.
            Attendere.Show()
            Dim fdataEOraAttuali As Date = Now
            ' Hours, minutes and seconds are zero-padded. For example 9:05:03 gives "09:05:03",
            ' and that text is saved as the time.
            dteOra.Text = fdataEOraAttuali.Hour.ToString("00") & ":" & fdataEOraAttuali.Minute.ToString("00") & ":" & fdataEOraAttuali.Second.ToString("00")
            Dim Ora As String = dteOra.Text

            intVerificaSeCnum = txtNumDoc.Text
            ' A result of 1 means the number is taken. A new one is fetched for the same year,
            ' suffix and type. The full number is rebuilt from it, and the header later reads the
            ' new txtNumDoc.
            If _VerificaNumerazioneEsistente(NumeroDocumento, 0, intTipoDocumento, True, intAnnoDocumento) = 1 Then 'passo attivo perché tanto stò dentro un form documenti
                'questo mct es. 09/2019 il 2
                intVerificaSeCnum = SQL_NuovoNumeroDoc(intAnnoDocumento, Numerazione2, intTipoDocumento)
                txtNumDoc.Text = intVerificaSeCnum
                NumeroDocumento = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(Numerazione2)
                strDescrizioneDocumento = strNomeDocumento & " N° " & NumeroDocumento & " (" & Trim(txtNomInModifica.Text) & ")  - del " & strDataDocumentoAnsiScad
            End If
            ' The same trimmed identifier is written into the header and then used to find that
            ' header's ID.
            Dim CodAttivita As String = Trim(_IdentificativoCASSA())

            ' The customer's category is stored on the header with the document.
            Dim intIDCategoria As Integer = SQL_RecuperaIDCategoriaCliente(intIDCliente)
            Dim strCausale As String

            Dim IvaSospesa As Boolean = opzIvaSospesa.Checked
            Dim IvaPerCassa As Boolean = opzIvaPerCassa.Checked
            Dim intIDCentroDC As Integer
            Dim intIDMagazzinoDiProvenienza As Integer
            Dim intIDNominativoAssociatoAlDoc As Integer
            Dim lngIDSpesa As Integer
            Dim cig As String

            If Len2(cmbCentriDiCosto.Text) = 0 Then
                intIDCentroDC = 0
            Else
                intIDCentroDC = cmbCentriDiCosto.SelectedValue
            End If
            If Len2(cmbMagazzino.Text) = 0 Then
                intIDMagazzinoDiProvenienza = 0
            Else
                intIDMagazzinoDiProvenienza = cmbMagazzino.SelectedValue

            End If

            ' DataInizioTrasportoDT was read earlier, so setting the picker here does not change
            ' the transport date that is saved.
            If Len2(txtOraTrasporto.Text) = 0 Then
                dteInizioTrasporto.Value = Now
                ' Built from the current time of day, then converted back to text for the
                ' transport time field.
                Dim OraAttuale As Date = Hour(CDate(TimeOfDay.ToString)) & ":" & Minute(CDate(TimeOfDay.ToString)) & ":" & Second(CDate(TimeOfDay.ToString))
                txtOraTrasporto.Text = OraAttuale
            End If

            Dim Libero1 As String = Trim(txtLibero1.Text)
            Dim Libero2 As String = Trim(txtLibero2.Text)
            Dim Libero3 As String = Trim(txtLibero3.Text)

            ' Runs before txtNumColli is read for the header, so the header uses the recalculated
            ' count.
            CalcNumColli() 'calcola num colli prima della registrazione si spera

            strCausale = Trim(cmbCausale.Text)
            If Len2(txtIDNominativoAssociatoAlDoc.Text) = 0 Then
                intIDNominativoAssociatoAlDoc = 0
            Else
                intIDNominativoAssociatoAlDoc = CInt(txtIDNominativoAssociatoAlDoc.Text)
            End If
            lngIDSpesa = 0
            If Len2(txtIdSpesa.Text) = 0 Then
                lngIDSpesa = 0

            Else
                ' The text is converted to Decimal, then stored in an Integer variable.
                lngIDSpesa = CDec(txtIdSpesa.Text)
            End If
            ' A new document is saved with an empty CIG and no original-document reference.
            cig = ""
            Dim ProvvDataDocumentoOriginale As Date? = Nothing
            Dim ProvvDataDocumento As Date? = Nothing
            Dim ProvvNumeroDocumento As String = ""
            ' The detail rows receive the document year before the header is written. False stops
            ' the save before any insert.
            If Not AggiornaAnnoNelleRigheDettaglio(intAnnoDocumento) Then
                Me.Cursor = Cursors.Default
                If Not Attendere.IsDisposed Then Attendere.Close()
                Exit Sub
            End If

            ' Inserts the header row. The call returns no ID, which is why the ID is read back
            ' next.
            SQL_RegistraNuovoDoc(intTipoDocumento, strTipoFatt, intIDCliente, intIDRubricaCommittente, intIDRubricaCliente, Trim(txtRagSoc_D.Text), Trim(txtIndirizzo_D.Text), Trim(txtCittà_D.Text),
                             Trim(txtProvincia_D.Text), Trim(txtCap_D.Text), Trim(cmbNazione_D.Text), Trim(txtPIVA_D.Text), Trim(txtCF_D.Text),
                             Trim(txtRagSociale_D2.Text), Trim(txtIndirizzo_D2.Text), Trim(txtCittà_D2.Text), Trim(txtProvincia_D2.Text),
                             Trim(txtCap_D2.Text), Trim(cmbNazione_D2.Text), intID_ImballoFatturato, CInt(Trim(txtNumDoc.Text)), Numerazione2, NumeroDocumento, intAnnoDocumento, dataDocumentoDT, cmbPagamento.Text, Trim(cmbAMezzo.Text), strCausale, Trim(cmbPorto.Text), Trim(txtVettore.Text), Trim(cmbAspetto.Text), Trim(txtNumColli.Text), sngScontoTot, dblTotImponibile, dblTotIVA, dblTotIvato, dblNettoAPagare, Trim(txtPeso.Text), Trim(txtNoteGeneriche.Text), DataInizioTrasportoDT, Trim(txtOraTrasporto.Text), intIDPagamento, intIDUtenteConnesso, intIDAgente, Trim(txtSpesa.Text), dblAliquotaIvaSpesa, dblImportoSpese, Trim(cmbNotePieDiPagina.Text), dblTotCosto, dblTotRicavo, sngPercRitAcconto, sngPercRitAccSuImp, sngRitAccontoSuImp, BolloVirtuale, BolloVirtualeSpese, dblSaldato, dblDaSaldare, dblAcconto, blSaldata, cig, ProvvDataDocumentoOriginale, ProvvNumeroDocumento, ProvvDataDocumento, CodAttivita, Ora, False, intIDCategoria, IvaSospesa, IvaPerCassa, intIDCentroDC, dataOrdineCliente, intIDBancaNostra, intIDMagazzinoDiProvenienza, intIDNominativoAssociatoAlDoc, dblTotVenduto, dblTotPercRIcavo, opzInsPrzIvato.Checked, Libero1, Libero2, Libero3, lngIDSpesa, Trim(txtCodNominativoCommittente.Text))

            ' The newest document of this type and cash identifier is taken as the one just
            ' inserted.
            intIDDocumento = SQL_UltimoIDDocRegistrato(intTipoDocumento, CodAttivita)
            txtIDDoc.Text = intIDDocumento

            ' The stored date is compared with the intended date. If the ID is missing or the
            ' dates differ, nothing else is written and the user is told.
            If intIDDocumento <= 0 OrElse Not VerificaDataDocumentoSalvata(intIDDocumento, dataDocumentoDT) Then
                Me.Cursor = Cursors.Default
                If Not Attendere.IsDisposed Then Attendere.Close()
                MessageBox.Show("La registrazione della testata documento non è stata confermata dal database." & vbCrLf &
                                "Dettagli, movimenti e pagamenti non sono stati scritti.", "Registrazione documento non completata",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            '- PER prima cosa scrivo nella tabella 'Dettagli' il nuovo documento
            ScriviNeiDettagli(intIDDocumento)

            ' Only payable types (2, 8, 9 and 12) get payment rows and a settlement update. Other
            ' types go straight to commissions.
            Select Case intTipoDocumento

                Case eTipoDoc.Fatture, eTipoDoc.VenditaDiretta, eTipoDoc.RicevuteFiscale, eTipoDoc.notediAccredito 'pagamenti 2 = fatture
                    ScriviNeiPagamenti(intIDDocumento, strDescrizioneDocumento)
                    ' Runs after the payments are written, using the net amount and the date read
                    ' at the start.
                    SQL_AggiornaDataSaldoTotNeiDoc(intIDDocumento, dblNettoAPagare, DataFineSaldoDocumento)

            End Select

            ' Commissions are recorded with the document date and the customer name.
            RegistraProvvigioni(dataDocumentoDT, Trim(txtRagSoc_D.Text))

            'PUNTO SE LA FATTURA È COLLEGATA A UN DDT LA ASSOCIA
            ScriviRifDocIncluso(intIDDocumento, intTipoDocumento)

            ' Attachments listed on the form are saved for the new document.
            LeggiFileAllegatiInDgERegistra()

            VerificaInBaseAIDTipoDocPerAggiornInSkTrasporto()
            Me.Cursor = Cursors.Default
            Attendere.Close()
            ' Shows the number actually used, which may differ from what was typed if the number
            ' was reassigned.
            MessageBoxAutoClose.Show("Il documento è stato registrato con il numero: " & NumeroDocumento, "Attenzione")

            Try
                ' Refreshes the open archive list. The form is assumed to be the owner, and any
                ' error is ignored.
                If VerificaFormAperto("ArchivioDocumenti") = True Then
                    CType(Owner, ArchivioDocumenti).FiltraRecord()
                End If
            Catch ex As Exception
            End Try

            'aggiorno inDirect tabFattureElettronichePA se intTipoDoc = 2
            RegistraInTabElencoFatturePA()

            ' From now on the form is in edit mode, so pressing the button again does not insert a
            ' second document.
            Registra = False
            btnRegistra.Text = "Modifica"
            txtNomInModifica.Text = Trim(txtRagSoc_D.Text)
            txtNomInModifica.Visible = True
            lblFatturaEmessa.Visible = True
            BtnFatturaEmessa.Visible = True

            ' Called after the issued-invoice controls become visible.
            FatturaEmessa()

            ' Both date fields now hold the saved date without its time.
            DataDocumento = dataDocumentoDT.Date
            _DataDocumentoOriginale = dataDocumentoDT.Date

        Catch ex As Exception
            ' Any exception during the save ends here. Writes that already succeeded are kept, and
            ' the cursor and the wait form are restored.
            Me.Cursor = Cursors.Default
            Try
                If Not Attendere.IsDisposed Then Attendere.Close()
            Catch
            End Try
            ' The message adds the exception text, so the user can see which conversion or call
            ' failed.
            MessageBox.Show("Errore durante la registrazione del documento." & vbCrLf & ex.Message,
                            "Registrazione documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
