Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports ClosedXML.Excel
Imports Zen.Barcode
Imports GalsaNor.Modulo_FattureElettronicheXML
Imports GalsaNor.Mod_FunzioniSQL
Imports GalsaNor.Modulo_ProtoFatture

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'INSERISCI MODIFICA'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub ModificaDoc(intIDDoc As Integer)

        ' With an empty details grid the save stops here, before the confirmation prompt, so
        ' nothing is written and the user never sees the question.
        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Non sono presenti i dettagli del documento! Impossibile salvare!", "Attenzione")
            Exit Sub
        End If

        ' The per-type setting read from Mod_CreaFileConfig decides whether to ask first. When it
        ' is false, any answer other than Yes aborts with nothing saved. The same setting is read
        ' again at the end to decide whether the success message appears.
        If Not Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then
            If MessageBox.Show("Salvare eventuali modifiche apportate al documento?", My.Application.Info.Title, MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If


        ' The registration date is taken from the picker before the two checks below, so both
        ' check the date the user has just chosen, not the one the document was loaded with.
        DataDocumento = dteDataRegDoc.Value.Date

        ' A False from the year-change confirmation stops the save. So does a True from the
        ' document-number check below. Both stops happen before any value is parsed or written.
        If ConfermaCambioAnnoRegistrazione(DataDocumento) = False Then
            Exit Sub
        End If

        If VerificaEsistNumDoc() = True Then
            Exit Sub
        End If

        Dim nIDFornitore As Integer
        Dim intIDDestDoc As Integer
        Dim strNr2 As String
        Dim strNumCompleto As String
        Dim varDataDDT As String
        Dim dtDataDDT As Date?
        Dim dtInizioTrasporto As Date?
        Dim intPagam As Integer
        Dim sngScontoTot As Single
        Dim decAliqIvaSpesa As Decimal
        Dim decImportoSpese As Decimal
        Dim decDaSaldare As Decimal
        Dim bitDocSaldato As Boolean
        Dim TotaleScontoImponib As Decimal
        Dim TotaleScontoIva As Decimal
        Dim decSaldato As Decimal
        Dim decTotImponibile As Decimal
        Dim decTotIVA As Decimal
        Dim decTotImportoLordo As Decimal
        Dim decTotImporto As Decimal
        Dim intGeneraDocColl As Integer
        Dim intTipoContatto As Integer
        Dim intIDTipologiaSoggettoFatturazi As Integer
        Dim decCosto As Decimal
        Dim strValPeso As String
        Dim strOraTrasporto As String
        Dim dtOra As Date
        Dim decTotMOBE_Ivato As Decimal
        Dim decTotMOBE_NonIvato As Decimal
        Dim decTotExtra_NonIvato As Decimal
        Dim sngRitenuta As Single
        Dim sngAliqRitenuta As Single
        Dim strScadInserita As String

        'DDT
        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            ' An empty second number part becomes Nothing. Trim(Nothing) gives an empty string, so
            ' the full number below falls back to the main number alone.
            strNr2 = Nothing
        Else
            strNr2 = Trim(cmbNr2.Text)
        End If

        ' Example: txtNumDoc "15" with cmbNr2 "/A" gives "15/A". With cmbNr2 empty the result is
        ' "15". The full number is sent with the header and shown in the success message.
        strNumCompleto = Trim(txtNumDoc.Text) & Trim(strNr2) 'numero comprensivo del nr2

        DataDocumento = dteDataRegDoc.Value.Date
        dtInizioTrasporto = dteInizioTrasporto.Value.Date


        Dim strDataDoc As String
        strDataDoc = DataPerDescrizione(DataDocumento)

        ' Type 16 is treated as an order. The supplier document number, the supplier document
        ' date, the transport start and the date text are all cleared, so the nullable dates go to
        ' SQL_ModificaDoc as Nothing and the description ends with an empty "del" part.
        If intTipoDocumento = TDocumento.DDT_VENDITA Then 'ordine
            varDataDDT = ""
            dtDataDDT = Nothing
            dtInizioTrasporto = Nothing
            strDataDoc = ""
        Else
            varDataDDT = Trim(txtNumDDT.Text)
            dtDataDDT = dteDataDDT.Value.Date
            dtInizioTrasporto = dteInizioTrasporto.Value
            ' For these types the description date comes from the supplier document date, not from
            ' the registration date.
            strDataDoc = DataPerDescrizione(dtDataDDT)
        End If

        ' The year always comes from the registration date, so a supplier note dated in December
        ' but registered in January belongs to the new year. intAnnoDocumento is a form-level
        ' value and is also written into each detail row added by SQL_InsDettagliDocIncluso.
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
        ' txtIDFornitore must hold an integer. Convert.ToInt32 throws on empty or non-numeric
        ' text, and it does so before anything is written.
        nIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
        intIDDestDoc = 0

        If VerificaLunghezzaNulla.Len2(txtNumDDT.Text) = 0 Then 'num.documento del fornit.
            varDataDDT = ""
        Else
            varDataDDT = Trim(txtNumDDT.Text)
        End If


        ' The payment ID comes from SelectedValue only when the combo shows text; otherwise it is
        ' 0. The combo's visible text is also passed separately to SQL_ModificaDoc.
        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then
            intPagam = 0
        Else
            intPagam = Convert.ToInt32(cmbPagamento.SelectedValue)
        End If

        ' Each optional numeric field gives 0 when empty or blank. Otherwise Convert parses it
        ' with the current culture, and it throws on text that is not a number.
        If VerificaLunghezzaNulla.Len2(txtScontoTot.Text) = 0 Then
            sngScontoTot = 0
        Else
            sngScontoTot = Convert.ToSingle(txtScontoTot.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtAliqIvaSpesa.Text) = 0 Then
            decAliqIvaSpesa = 0
        Else
            decAliqIvaSpesa = Convert.ToDecimal(txtAliqIvaSpesa.Text)
        End If


        If VerificaLunghezzaNulla.Len2(txtImportoSpese.Text) = 0 Then
            decImportoSpese = 0
        Else
            decImportoSpese = Convert.ToDecimal(txtImportoSpese.Text)
        End If


        If VerificaLunghezzaNulla.Len2(txtDaSaldare.Text) = 0 Then
            decDaSaldare = 0
        Else
            decDaSaldare = Convert.ToDecimal(txtDaSaldare.Text)
        End If

        ' Zero or a negative amount marks the document as settled. For example, "0" or "-3" gives
        ' True, while "12,50" gives False.
        If decDaSaldare <= 0 Then
            bitDocSaldato = True
        Else
            bitDocSaldato = False
        End If


        ' Like the amount still owed, the paid amount defaults to 0 when the box is empty.
        If VerificaLunghezzaNulla.Len2(txtSaldato.Text) = 0 Then
            decSaldato = 0
        Else
            decSaldato = Convert.ToDecimal(txtSaldato.Text) 'importo saldato
        End If

        ' The totals are parsed without the empty check used above, so these three boxes must
        ' already hold numbers. The total amount is simply the gross total.
        decTotImponibile = Convert.ToDecimal(txtTotImponibile.Text)
        decTotIVA = Convert.ToDecimal(txtTotIVA.Text)
        decTotImportoLordo = Convert.ToDecimal(txtTotIvato.Text)
        decTotImporto = decTotImportoLordo


        ' The party-type and contact-type IDs follow the same rule: 0 when the box is empty,
        ' otherwise an integer conversion that throws on non-integer text.
        If VerificaLunghezzaNulla.Len2(txtIDTipologiaSoggetto.Text) = 0 Then
            intIDTipologiaSoggettoFatturazi = 0
        Else
            intIDTipologiaSoggettoFatturazi = Convert.ToInt32(txtIDTipologiaSoggetto.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTipoContatto.Text) = 0 Then
            intTipoContatto = 0
        Else
            intTipoContatto = Convert.ToInt32(txtTipoContatto.Text)
        End If

        ' Example: with the document name "DDT", supplier number "123" and the date text for the
        ' supplier note, the result is "DDT N° 123 (<name in txtNomInModifica>)  - del <date
        ' text>". For an order with no supplier number, the "N° " part is followed directly by the
        ' space and parenthesis.
        strDescrizioneDocumento = strNomeDocumento & " N° " & varDataDDT & " (" & Trim(txtNomInModifica.Text) & ")  - del " & strDataDoc

        ' These discount and extra totals are always sent as zero from this method.
        TotaleScontoImponib = 0
        TotaleScontoIva = 0
        decTotMOBE_Ivato = 0
        decTotMOBE_NonIvato = 0
        decTotExtra_NonIvato = 0

        strValPeso = Trim(txtPeso.Text)
        strOraTrasporto = Trim(txtOraTrasporto.Text)
        dtOra = Now
        ' Hours, minutes and seconds are joined with zero padding, so 9:05:07 gives "09:05:07".
        ' The same text is saved as strScadInserita.
        dteOra.Text = dtOra.Hour.ToString("00") + ":" + dtOra.Minute.ToString("00") + ":" + dtOra.Second.ToString("00")

        strScadInserita = dteOra.Text

        ' When this check returns False, the whole save is skipped without a message here, and the
        ' cursor and wait window are left untouched.
        If verificaInsDataScadenzaLotto() = True Then
            ' The wait cursor and the Attendere window are cleared only at the end of this block,
            ' after the archive list refresh.
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            Dim Identificativo As String
            ' The trimmed identifier from _IdentificativoCASSA is stored with the header.
            Identificativo = Trim(_IdentificativoCASSA())

            Dim IDCategCliente As Integer
            ' The category is looked up from the supplier's registry ID taken from txtIDFornitore.
            IDCategCliente = SQL_RecuperaIDCategoriaCliente(nIDFornitore) 'recupera l'ID della categoria cliente- o fornitore dal suo ID Anagrafico

            ' Both flags are always False when saving from this form.
            Dim bitSpessometro As Boolean = False
            Dim bitAddFatturaElettr As Boolean = False

            Dim intCentroCosto As Integer

            ' The cost centre and the warehouse follow the payment rule: 0 when the combo shows no
            ' text, otherwise the converted SelectedValue.
            If VerificaLunghezzaNulla.Len2(cmbCentriDiCosto.Text) = 0 Then
                intCentroCosto = 0
            Else
                intCentroCosto = Convert.ToInt32(cmbCentriDiCosto.SelectedValue)
            End If

            Dim intIDMagazzino As Integer
            If VerificaLunghezzaNulla.Len2(cmbMagazzino.Text) = 0 Then
                intIDMagazzino = 0
            Else
                intIDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
            End If


            ' Assigning Nothing to a Decimal gives zero, so both values reach SQL_ModificaDoc as
            ' 0.
            Dim dcRitenutaRivalsaInps As Decimal = Nothing
            Dim dcAliqRivalsaInps As Decimal = Nothing

            Dim strLibero1 As String
            Dim strLibero2 As String
            Dim strLibero3 As String
            Dim intIDIntestazDest As Integer
            strLibero1 = Trim(txtLibero1.Text)
            strLibero2 = Trim(txtLibero2.Text)
            strLibero3 = Trim(txtLibero3.Text)

            intIDIntestazDest = 0
            ' The text passes through Decimal first, so "7" and "7,00" both work. Convert.ToInt32
            ' on a Decimal rounds half to even: "7,5" gives 8 and "6,5" gives 6, in a culture that
            ' uses comma decimals. An empty box gives 0.
            If VerificaLunghezzaNulla.Len2(txtIdSpesa.Text) = 0 Then 'ok
                intIDIntestazDest = 0
            Else
                intIDIntestazDest = Convert.ToInt32(Convert.ToDecimal(txtIdSpesa.Text))
            End If

            ' No deposit due date and no linked invoice number are sent from here.
            Dim dtmDataScadAcconto As Date? = Nothing
            Dim strNumFatturaCollegata As String = ""


            '''QUI AGGIORNAMENTO -----------------------------------------------------------------------------------------------
            SQL_ModificaDoc(intIDDoc, intTipoDocumento, "", nIDFornitore, intTipoContatto, intIDTipologiaSoggettoFatturazi,
                                Trim(txtRagSoc_D.Text), Trim(txtIndirizzo_D.Text), Trim(txtCittà_D.Text), Trim(txtProvincia_D.Text), Trim(txtCap_D.Text),
                                Trim(cmbNazione_D.Text), Trim(txtPIVA_D.Text), Trim(txtCF_D.Text), Trim(txtRagSoc_D.Text), Trim(txtIndirizzo_D.Text), Trim(txtCittà_D.Text),
                                Trim(txtProvincia_D.Text), Trim(txtCap_D.Text), Trim(cmbNazione_D.Text), intIDDestDoc, Convert.ToInt32(Trim(txtNumDoc.Text)),
                                strNr2, strNumCompleto, intAnnoDocumento, DataDocumento, cmbPagamento.Text, Trim(cmbAMezzo.Text), Trim(cmbCausale.Text),
                                Trim(cmbPorto.Text), Trim(cmbVettore.Text), Trim(cmbAspetto.Text), Trim(txtNumColli.Text), sngScontoTot, decTotImponibile, decTotIVA,
                                decTotImportoLordo, decTotImporto, strValPeso, Trim(txtNoteGeneriche.Text), dtInizioTrasporto, strOraTrasporto,
                                intPagam, intIDUtenteConnesso, intGeneraDocColl, Trim(txtSpesa.Text), decAliqIvaSpesa, decImportoSpese,
                                Trim(cmbNotePieDiPagina.Text), TotaleScontoImponib, TotaleScontoIva, sngRitenuta, sngAliqRitenuta,
                                CSng(decTotMOBE_Ivato), CSng(decTotMOBE_NonIvato), CSng(decTotExtra_NonIvato), decSaldato, decDaSaldare, decCosto, bitDocSaldato, strNumFatturaCollegata,
                                dtmDataScadAcconto, varDataDDT, dtDataDDT, Identificativo, strScadInserita, False,
                                IDCategCliente, bitSpessometro, bitAddFatturaElettr, intCentroCosto, "", 0, intIDMagazzino, 0, dcRitenutaRivalsaInps, dcAliqRivalsaInps,
                                opzInsPrzIvato.Checked, strLibero1, strLibero2, strLibero3, intIDIntestazDest, "")


            ''Aggiorna i documenti inclusi nel documento------------------------------------------------------------------------------------------
            AggRiferimNegliOrdiniInclusidopoEliminazioneOMOdifica(intIDDoc, intTipoDocumento)
            ' This runs after the header update and the refresh of the included documents, and
            ' before SQL_DeleteDettagliDocumento. It therefore runs while the previously stored
            ' detail rows still exist.
            ScorriDettegliDocPerProcedura(intIDDoc)


            ''Aggiorna i Dettagli-----------------------------------------------------------------------------------------------------------------------
            SQL_DeleteDettagliDocumento(intIDDoc, intTipoDocumento)

            ''Elimina eventuali movimenti relativi al documento -------------------------------------------------------------------------------------------------
            SQL_EliminaMovimento(intIDDoc, intTipoDocumento, Nothing)
            'va evidenziato che qui come parametri opzionali prima della cancellazione non sono indicati, per cui , nella verifica se è il caso .. di cancellare
            'vengono passati NOTHING. Dopo la fatturazione si puo' andare in modifiza di articoli e magari levare il carico o lo scarico di magazzono.
            'In questo caso teoricamente si puo' agire direttamente in modifica articolo per levare la scorta..avanzata apportando MODIFICHE DOPO FATTURATO.
            'ma effettuamo il controllo e la cancellazione in tal senso, in maniera da discernere se la cancellazione diventa obbligatoria


            ScriviNeiDettagli(intIDDoc)

            'eventuale aggioirnamento dei prezzi in anagrafica articoli in seguito a modifica della proposta d'ordine!---------------------------------------
            If opzAggPrzForn.Checked = True Then
                ' Prices are refreshed only when the option is ticked. The call comes after
                ' ScriviNeiDettagli, so the new detail rows are already stored when it runs.
                AggiornaListiniMOdificati()
            End If

            'rif ai documenti generati
            SQL_AnnullaRiferimentoDocGenerati(intIDDoc, intTipoDocumento)

            ' The references to included documents are written after
            ' SQL_AnnullaRiferimentoDocGenerati has cleared the old ones. Reversing the two calls
            ' would clear what was just written.
            ScriviRifDocIncluso(intIDDoc, intTipoDocumento)


            'AGGIORNAMETO ELENCO FORM SOTTO  !!!!!!!!!!!!!!!
            Try
                ' The empty Catch swallows any failure here, including a failed cast when the
                ' owner is not an ArchivioDocumenti. A failed list refresh therefore never blocks
                ' the rest of the save.
                If VerificaFormAperto("ArchivioDocumenti") Then
                    CType(Me.Owner, ArchivioDocumenti).AggiornaRigaModificata()
                End If
            Catch
            End Try

            Me.Cursor = Cursors.Default
            Attendere.Close()
            ' The same setting as the opening prompt suppresses the success message, so a save
            ' with no confirmation also ends silently.
            If Not Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then
                MessageBoxAutoClose.Show("Il documento N° " & strNumCompleto & " è stato modificato correttamente! ", "Attenzione")
            End If
            ' From here on the form is in edit mode, and the button offers modification rather
            ' than first registration.
            Registra = False
            btnRegistra.Text = "Modifica"

            ' The reference dates are set to the values just saved, so they now hold the
            ' registration date and supplier document date stored by this save.
            _dataRegistrazioneOriginale = DataDocumento ''era la data registrazione gestione modifiche
            _dataDDTOriginale = dtDataDDT ''era la data registrazione gestione modifiche

        End If

    End Sub
    'INSERISCI MODIFCA'''''''''''''''''''''''''''''


    Private Sub MnuIncludiDDT_Click(sender As Object, e As EventArgs)
        ' The list of documents to include opens only when a supplier is set. The supplier ID is
        ' passed as text together with the current document type.
        If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) <> 0 Then
            ApriElencoDocDaIncludere(Me, txtIDFornitore.Text, intTipoDocumento, 1)
        Else
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Returns True for the first row in dgDocInclusi whose included-document ID and type both
    ''' match. When no row matches, the result is never assigned and stays Nothing, which a Boolean
    ''' test reads as False.
    ''' </summary>
    Public Function VerificaInsDocInDoc(intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer)
        Dim i As Integer
        For i = 0 To dgDocInclusi.RowCount - 1
            ' Column 1 holds the included document's ID and column 2 its type, as written by
            ' InserisciRifDocIncluso. The same ID with a different type counts as a different
            ' document.
            If dgDocInclusi.Item(1, i).Value = intIDDocIncluso And dgDocInclusi.Item(2, i).Value = intIDTipoDocIncluso Then
                VerificaInsDocInDoc = True
                Exit For
            End If
        Next
    End Function


    ''' <summary>
    ''' Appends one reference row to dgDocInclusi, with no duplicate check here. VerificaInsDocInDoc
    ''' is the test on the same ID and type columns.
    ''' </summary>
    Public Sub InserisciRifDocIncluso(intIDRifDoc As Integer, intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer,
                                  strNominativo As String, strDescrDocIncluso As String, strNumDocIncluso As String,
                                  strDataDocIncluso As String, intIDAnagrafica As Integer, ImpIvatoDOc As Decimal,
                                  valAcconto As Decimal)
        Dim intIDDoc As Integer
        Dim intIDTipoDoc As Integer
        Dim i As Integer

        ' txtIDBolla must hold an integer. The current document's ID and type fill columns 8 and
        ' 9, so each row pairs an included document with this one.
        intIDDoc = Convert.ToInt32(txtIDBolla.Text)
        intIDTipoDoc = intTipoDocumento

        ' RowCount read before Add is the index of the new row. For example, with 2 existing rows
        ' i is 2 and the added row is the third.
        i = dgDocInclusi.RowCount
        dgDocInclusi.Rows.Add()
        'qui normalmente deve essere sempre a zero e perciò non preoccupa
        dgDocInclusi.Item(0, i).Value = intIDRifDoc
        dgDocInclusi.Item(1, i).Value = intIDDocIncluso
        dgDocInclusi.Item(2, i).Value = intIDTipoDocIncluso
        dgDocInclusi.Item(3, i).Value = strNominativo
        dgDocInclusi.Item(4, i).Value = strDescrDocIncluso
        dgDocInclusi.Item(5, i).Value = strNumDocIncluso
        dgDocInclusi.Item(6, i).Value = strDataDocIncluso
        dgDocInclusi.Item(7, i).Value = intIDAnagrafica
        dgDocInclusi.Item(8, i).Value = intIDDoc
        dgDocInclusi.Item(9, i).Value = intIDTipoDoc
        dgDocInclusi.Item(10, i).Value = ImpIvatoDOc

        ' The deposit box is overwritten on every call, so after several inclusions it shows only
        ' the last value passed. The "N" format gives two decimals with group separators in the
        ' current culture, so 1234.5 becomes "1.234,50" under Italian settings.
        txtAcconto.Text = String.Format("{0:N}", valAcconto)


    End Sub


    ''' <summary>
    ''' Adds a heading row that carries only a description for an included document, with zero
    ''' quantity, price and totals. Type 99 marks it so that SQL_InsDettagliDocIncluso leaves its
    ''' VAT and cost-centre cells blank.
    ''' </summary>
    Public Sub InsIntestazInDettagli(intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer, strDescrizioneDocIncluso As String)
        Dim i As Integer


        i = dgDettagli.RowCount
        dgDettagli.Rows.Add()
        ' IDRiga is not set here, unlike the rows copied by SQL_InsDettagliDocIncluso.
        dgDettagli.Item("IDFattura", i).Value = 0
        ' The document number is rebuilt from the same two controls as the full number saved with
        ' the header.
        dgDettagli.Item(nCol_NumDoc, i).Value = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text) 'è la colonna NumDocFatt
        dgDettagli.Item(nCol_CodArticolo, i).Value = "---"
        dgDettagli.Item(nCol_Descrizione, i).Value = strDescrizioneDocIncluso
        dgDettagli.Item(nCol_UnitàM, i).Value = "---"
        dgDettagli.Item(nCol_AliquotaIVA, i).Value = ""
        dgDettagli.Item(nCol_StoricoPrz, i).Value = ""
        dgDettagli.Item(nCol_Quantità, i).Value = 0
        dgDettagli.Item(nCol_PrzUnit4dec, i).Value = 0
        dgDettagli.Item(nCol_Sconto1, i).Value = 0
        dgDettagli.Item(nCol_Sconto2, i).Value = 0
        dgDettagli.Item(nCol_Sconto3, i).Value = 0
        dgDettagli.Item(nCol_TotImponibile, i).Value = 0
        dgDettagli.Item(nCol_TotImposta, i).Value = 0
        dgDettagli.Item("ImportoIvato", i).Value = 0
        dgDettagli.Item(nCol_IDarticolo, i).Value = 0
        dgDettagli.Item(nCol_IDCodIva, i).Value = 0
        dgDettagli.Item(nCol_IDCategorie, i).Value = 0
        dgDettagli.Item("colIDMagazzino", i).Value = 0
        dgDettagli.Item(nCol_IDTipoConto, i).Value = 0
        ' The heading keeps the included document's ID and type, so it is grouped with the rows
        ' copied from that document.
        dgDettagli.Item(nCol_IDDocIncluso, i).Value = intIDDocIncluso
        dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value = intIDTipoDocIncluso
        ' 99 is the type that SQL_InsDettagliDocIncluso also recognises as a heading row.
        dgDettagli.Item(nCol_IDTipologiaArt, i).Value = 99
    End Sub

    ''' <summary>
    ''' Appends every row of the first table in DSDettagli to dgDettagli, with one round of
    ''' description lookups per row. The only database reads are the scalar lookups for cost centre,
    ''' account type and warehouse descriptions. Nothing is written back.
    ''' </summary>
    Public Sub SQL_InsDettagliDocIncluso(DSDettagli As DataSet, intIDDocIncluso As Integer,
                                         intIDTipoDocIncluso As Integer, strDescrizioneDocIncluso As String, bitDuplicazioneDoc As Boolean)

        Dim i As Integer = 0
        Dim intRigaDS As Integer
        Dim intIDTestata As Integer
        Dim decTotImponibDett As Decimal
        Dim decTotIvaDett As Decimal
        Dim strCodDett As String
        Dim strDescrizione As String
        Dim decPrzUnitDettaglio As Decimal
        Dim ncol1_Sconto1 As Single
        Dim ncol1_Sconto2 As Single
        Dim ncol1_Sconto3 As Single
        Dim ncol1_Sconto4 As Single
        Dim ncol1_Sconto5 As Single
        Dim bitCaricaScaricaMag As Boolean
        Dim strUmDett As String
        Dim dblQtà As Single
        Dim IDMagazzinoDettaglio As Integer
        Dim intIDDocumentoDett As Integer
        Dim intIDCodIvaDettaglio As Integer
        Dim sngAliquota As Single
        Dim intListino As Integer
        Dim sngCosto As Single
        Dim sngProvvig As Single
        Dim bitCalcRitAcc As Boolean
        Dim intIDCategoriaCli_Dett As Integer
        Dim intIDTipoConto As Integer
        Dim intIDTipologiaArt As Integer
        Dim strSerLotto As String
        Dim strDataScad As String
        Dim strDataProdLotto As String
        Dim intIDCentroCosto As Integer
        Dim intIDTaglia As Integer
        Dim intIDColore As Integer
        Dim strCol As String
        Dim strCulore As String


        For intRigaDS = 0 To (DSDettagli.Tables(0).Rows.Count - 1)

            ' Columns read without a DBNull check (IDRiga, IDDocumento, Carica, codes,
            ' description, unit, VAT fields, listino, prices, discounts, totals, cost, commission
            ' and IDMagazzino) must never be null. Assigning DBNull to these variables throws.
            intIDTestata = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDRiga")
            intIDDocumentoDett = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDDocumento")
            bitCaricaScaricaMag = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Carica")
            strCodDett = DSDettagli.Tables(0).Rows.Item(intRigaDS)("CodiceArticolo")
            strDescrizione = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Descrizione")


            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDarticolo") Is System.DBNull.Value Then
                ' intIDArticolo is not declared in this method, so it is shared with the rest of
                ' the form. After the loop it holds the last row's article ID.
                intIDArticolo = 0
            Else
                intIDArticolo = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDarticolo")
            End If

            strUmDett = DSDettagli.Tables(0).Rows.Item(intRigaDS)("UnitàMisura")
            'QUI : Aliquota = IDCodIva
            'Questa -Aliquota- va messa sempre in alto alla creazione della riga
            intIDCodIvaDettaglio = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDCodiceIva")
            ' The VAT code ID above, not this rate, drives the VAT cell text and the VAT-inclusive
            ' price.
            sngAliquota = DSDettagli.Tables(0).Rows.Item(intRigaDS)("AliquotaIVA")

            ' For included types 4 and 5, the quantity comes from QtaDaConsegnare rather than
            ' Quantità. For example, a row with Quantità 10 and QtaDaConsegnare 4 enters the grid
            ' with 4.
            If intIDTipoDocIncluso = 4 Or intIDTipoDocIncluso = 5 Then 'ORDINE
                dblQtà = DSDettagli.Tables(0).Rows.Item(intRigaDS)("QtaDaConsegnare")
            Else
                dblQtà = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Quantità")
            End If

            intListino = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Listino")
            decPrzUnitDettaglio = DSDettagli.Tables(0).Rows.Item(intRigaDS)("PrezzoUnitario")
            ncol1_Sconto1 = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Sconto1")
            ncol1_Sconto2 = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Sconto2")
            ncol1_Sconto3 = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Sconto3")
            ncol1_Sconto4 = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Sconto4")
            ncol1_Sconto5 = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Sconto5")
            decTotImponibDett = DSDettagli.Tables(0).Rows.Item(intRigaDS)("TotaleImponibile")
            decTotIvaDett = DSDettagli.Tables(0).Rows.Item(intRigaDS)("TotaleImposta")
            sngCosto = DSDettagli.Tables(0).Rows.Item(intRigaDS)("PrezzoAcquisto")
            sngProvvig = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Provvigione")
            If Not DSDettagli.Tables(0).Rows.Item(intRigaDS)("CalcRitAcconto") Is System.DBNull.Value Then
                bitCalcRitAcc = DSDettagli.Tables(0).Rows.Item(intRigaDS)("CalcRitAcconto")
            End If
            IDMagazzinoDettaglio = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDMagazzino")

            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDCategorie") Is System.DBNull.Value Then
                intIDCategoriaCli_Dett = 0
            Else
                intIDCategoriaCli_Dett = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDCategorie")
            End If

            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDTipoConto") Is System.DBNull.Value Then
                intIDTipoConto = 0

            Else
                intIDTipoConto = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDTipoConto")
            End If

            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDTipologiaArticolo") Is System.DBNull.Value Then
                intIDTipologiaArt = 0
            Else
                intIDTipologiaArt = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDTipologiaArticolo")
            End If

            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("SerialeLotto") Is System.DBNull.Value Then
                strSerLotto = ""
            Else
                strSerLotto = DSDettagli.Tables(0).Rows.Item(intRigaDS)("SerialeLotto")
            End If

            ' A null lot serial becomes an empty string, while null expiry and production dates
            ' stay Nothing.
            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("Scadenza") Is System.DBNull.Value Then
                strDataScad = Nothing
            Else
                strDataScad = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Scadenza")
            End If

            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("DataProduzioneLotto") Is System.DBNull.Value Then
                strDataProdLotto = Nothing
            Else
                strDataProdLotto = DSDettagli.Tables(0).Rows.Item(intRigaDS)("DataProduzioneLotto")
            End If


            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDCentroDicosto") Is System.DBNull.Value Then
                intIDCentroCosto = 0
            Else
                intIDCentroCosto = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDCentroDicosto")
            End If

            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDTaglia") Is System.DBNull.Value Then
                intIDTaglia = 0
            Else
                intIDTaglia = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDTaglia")
            End If

            If DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDColore") Is System.DBNull.Value Then
                intIDColore = 0
            Else
                intIDColore = DSDettagli.Tables(0).Rows.Item(intRigaDS)("IDColore")
            End If

            ' ToString on DBNull gives an empty string, so size and colour text need no null
            ' check.
            strCol = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Taglia").ToString
            strCulore = DSDettagli.Tables(0).Rows.Item(intRigaDS)("Colore").ToString


            ' The new row's index is taken from RowCount again on every pass, so each copied row
            ' lands after the rows already present.
            i = dgDettagli.RowCount
            dgDettagli.Rows.Add()
            dgDettagli.Item("IDRiga", i).Value = intIDTestata
            dgDettagli.Item("IDFattura", i).Value = intIDDocumentoDett
            dgDettagli.Item(nCol_NumDoc, i).Value = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text)
            dgDettagli.Item(nCol_CodArticolo, i).Value = strCodDett
            dgDettagli.Item(nCol_Descrizione, i).Value = strDescrizione
            dgDettagli.Item(nCol_UnitàM, i).Value = strUmDett
            ' Rows without an article get the disabled edit icon.
            If intIDArticolo = 0 Then
                dgDettagli.Item("col_ModArticolo", i).Value = My.Resources.Resources.edita_InRigaDIsabled 'icona
            Else
                dgDettagli.Item("col_ModArticolo", i).Value = My.Resources.Resources.edita_InRiga 'icona
            End If

            ' Heading rows of type 99 skip the VAT, cost-centre and account-type descriptions.
            ' Only the VAT and cost-centre cells are blanked, and the account-type cell keeps its
            ' default.
            If Not intIDTipologiaArt = 99 Then 'la 99 è riservata per le intestazioni del documento incluso, come ad esempio le accompagnatorie.
                If intIDCodIvaDettaglio = 0 Then 'senza aliquota selezinata
                    dgDettagli.Item(nCol_AliquotaIVA, i).Value = "Selezionare Aliquota"
                Else
                    dgDettagli.Item(nCol_AliquotaIVA, i).Value = SQL_RicavaDescrIva(intIDCodIvaDettaglio).ToString & "  (Apri...)"
                End If

                If intIDCentroCosto = 0 Then
                    dgDettagli.Item(ncol_CentroDiCosto, i).Value = "Centri di Costo  (Apri...)"
                Else
                    Dim strRifDecrCentroCosto As String
                    strRifDecrCentroCosto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCentroCosto & "'"))
                    dgDettagli.Item(ncol_CentroDiCosto, i).Value = strRifDecrCentroCosto & "  (Apri...)"
                End If
                dgDettagli.Item(ncol_IDCentroDiCosto, i).Value = intIDCentroCosto

                If intIDTipoConto = 0 Then
                    dgDettagli.Item(ncol_TipoConto, i).Value = "Tipo di Conto  (Apri...)"
                Else
                    Dim strRifDescrTipoConto As String
                    strRifDescrTipoConto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto ='" & intIDTipoConto & "'"))
                    dgDettagli.Item(ncol_TipoConto, i).Value = strRifDescrTipoConto & "  (Apri...)"
                End If

            Else
                dgDettagli.Item(nCol_AliquotaIVA, i).Value = ""
                dgDettagli.Item(ncol_CentroDiCosto, i).Value = ""
            End If


            ' The warehouse description and the price-history link appear only on rows tied to an
            ' article.
            If intIDArticolo <> 0 Then
                If IDMagazzinoDettaglio = 0 Then
                    dgDettagli.Item(nCol_Magazzino, i).Value = "Magazzino  (Apri...)"
                Else
                    Dim strRifDecrMagazz As String
                    strRifDecrMagazz = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino ='" & IDMagazzinoDettaglio & "'"))
                    dgDettagli.Item(nCol_Magazzino, i).Value = strRifDecrMagazz & "  (Apri...)"
                End If

                dgDettagli.Item(nCol_StoricoPrz, i).Value = "Storico Prezzi"
            Else
                dgDettagli.Item(nCol_StoricoPrz, i).Value = ""
            End If


            dgDettagli.Item("colIDMagazzino", i).Value = IDMagazzinoDettaglio
            dgDettagli.Item(nCol_Quantità, i).Value = dblQtà 'IMPORTANTE
            dgDettagli.Item(nCol_PrzUnit4dec, i).Value = decPrzUnitDettaglio
            ' The unit price is stored as the VAT-exclusive price. The VAT-inclusive price is
            ' computed by CalcoloIVA from that price and the row's VAT code ID.
            dgDettagli.Item(ncol_PrzIvaEscl, i).Value = decPrzUnitDettaglio
            dgDettagli.Item(ncol_PrzIvaIncl, i).Value = CalcoloIVA(decPrzUnitDettaglio, intIDCodIvaDettaglio)
            dgDettagli.Item(nCol_Sconto1, i).Value = ncol1_Sconto1
            dgDettagli.Item(nCol_Sconto2, i).Value = ncol1_Sconto2
            dgDettagli.Item(nCol_Sconto3, i).Value = ncol1_Sconto3
            dgDettagli.Item(nCol_Sconto4, i).Value = ncol1_Sconto4
            dgDettagli.Item(nCol_Sconto5, i).Value = ncol1_Sconto5
            dgDettagli.Item(nCol_TotImponibile, i).Value = decTotImponibDett
            dgDettagli.Item(nCol_TotImposta, i).Value = decTotIvaDett
            dgDettagli.Item(nCol_IDarticolo, i).Value = intIDArticolo
            dgDettagli.Item(nCol_IDCodIva, i).Value = intIDCodIvaDettaglio
            dgDettagli.Item(nCol_Anno, i).Value = intAnnoDocumento
            dgDettagli.Item(nCol_IDCategorie, i).Value = intIDCategoriaCli_Dett
            dgDettagli.Item("colIDMagazzino", i).Value = IDMagazzinoDettaglio
            dgDettagli.Item(nCol_IDTipoConto, i).Value = intIDTipoConto
            dgDettagli.Item(nCol_IDDocIncluso, i).Value = intIDDocIncluso
            dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value = intIDTipoDocIncluso
            ' For a normal inclusion, the load/unload flag is inverted: a source row with Carica
            ' True arrives as False, and False arrives as True. For a duplication, the flag is
            ' copied unchanged and the include link is reset to 0, so the rows no longer point to
            ' the source document.
            If bitDuplicazioneDoc = False Then
                If bitCaricaScaricaMag = True Then
                    dgDettagli.Item(nCol_CaricaMagazzino, i).Value = False
                Else
                    dgDettagli.Item(nCol_CaricaMagazzino, i).Value = True
                End If
            Else 'DA DOC A DOC , PREVEDE LA COPIA DI CARICO/SCARICO
                dgDettagli.Item(nCol_CaricaMagazzino, i).Value = bitCaricaScaricaMag
                dgDettagli.Item(nCol_IDDocIncluso, i).Value = 0
                dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value = 0
            End If


            ' Both formatting calls run before the lot values and the type column are written
            ' below. They see the type only through the argument passed here.
            FormattaCellaLottiEScadenze(i, intIDTipologiaArt)
            FormattaCellaPrezziEImporti(i)

            dgDettagli.Item(nCol_SerialeLotto, i).Value = strSerLotto
            dgDettagli.Item(ncol_DataScadLotto, i).Value = strDataScad
            dgDettagli.Item(nCol_DataProdLotto, i).Value = strDataProdLotto

            dgDettagli.Item(nCol_IDTipologiaArt, i).Value = intIDTipologiaArt
            dgDettagli.Item(ncol_IDTaglia, i).Value = intIDTaglia
            dgDettagli.Item(ncol_IDColore, i).Value = intIDColore
            dgDettagli.Item(ncol_Colore, i).Value = strCulore
            dgDettagli.Item(ncol_Taglia, i).Value = strCol

            ' The row calculations run last, once every cell of the row has been filled.
            CalcoliInDettagli(i)

            i = i + 1

        Next intRigaDS


    End Sub

End Class
