Imports System.Convert
Imports System.Data.SqlClient


Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbNotePieDiPagina As TextBox

    ''' <summary>
    ''' Writes the sale on screen as a new document. It collects header values from the controls,
    ''' settles the document number and inserts the header. It then reads back the new ID by type
    ''' and till station and writes details and payments under that ID. Finally it sets the
    ''' settlement date and switches the form to edit mode. A _IDpagamDaScontrino above zero
    ''' overrides the payment method chosen in the combo.
    ''' </summary>
    Public Sub RegistraNuovoDoc(ByVal intIDTipoDoc As Integer, ByVal _IDpagamDaScontrino As Integer)
        '----------------------------------------------------
        'Procedura contenente istruzioni comuni a più bottoni
        '----------------------------------------------------

        Update_nPos_inRow()

        Dim strNumerazAnno, strNr2, strNumDoc, strNotePiePagina As String
        Dim strNote As String
        Dim _DataDoc, _DataScadenza As DateTime
        ' Both the document date and the due date come from the same picker with the time removed,
        ' so the due date sent always equals the document date.
        _DataDoc = DataDoc.Value.Date
        _DataScadenza = DataDoc.Value.Date
        Dim _DataDocumento As String = DataPerDescrizione(_DataDoc)
        Dim _DataScadDocumento As String = DataPerDescrizione(_DataScadenza)
        ' The year of the document date drives numbering and the duplicate check below.
        intAnnoDocumento = ToInt32(_DataDoc.Year)
        '============= modifica del 04 febbraio 2022 32) per la correzione della doppia numerazione ===============
        If Len2(cmbNr2.Text) = 0 Then
            strNr2 = Nothing
        Else
            strNr2 = Trim(cmbNr2.Text)
        End If
        strNumerazAnno = Trim(txtNumerazAnno.Text)

        ' Type 2 always takes a fresh progressive from SQL_NuovoNumeroDoc and is tagged "FACC";
        ' other types keep the number typed in txtNumDoc. Example: progressive 15, year suffix
        ' "/X" and series "B" give "15/XB"; with no series the result is "15/X".
        If intIDTipoDoc = 2 Then
            txtNumDoc.Text = Trim(Convert.ToString(SQL_NuovoNumeroDoc(intAnnoDocumento, strNr2, intIDTipoDoc)))
            strNumDoc = Trim(txtNumDoc.Text) & strNumerazAnno & Trim(strNr2)
            strNote = "FACC"
        Else
            strNote = ""
            strNumDoc = Trim(txtNumDoc.Text) & strNumerazAnno & Trim(strNr2)
        End If
        '==============================================================================================================

        '----------- inserimento ora ---------
        Dim myOra As DateTime = Now
        ' The time is built with zero padding, so 9:05:03 gives "09:05:03". The text read back
        ' from the picker on the next line is the value stored with the document.
        dteOra.Text = myOra.Hour.ToString("00") + ":" + myOra.Minute.ToString("00") + ":" + myOra.Second.ToString("00")
        Dim _ora_Inserimento As String = dteOra.Text
        '----------------------------------------------

        intIDCliente = ToInt32(txtIDCliente.Text)

        Dim _idComboModPagam As Integer
        '---------------------------------------------
        'modifica del 20 novembre 2023 per contempla l'inserimento del modo di pagamento leggendolo
        'dalla tabella Temp_Modalita_Scontrini e quindi impostando la variabile _IDpagamDaScontrino
        '---------------------------------------------
        If _IDpagamDaScontrino > 0 Then
            _idComboModPagam = _IDpagamDaScontrino
            cmbPagamento.SelectedValue = _idComboModPagam
        ElseIf Len2(cmbPagamento.Text) = 0 Then
            _idComboModPagam = 0
        Else
            _idComboModPagam = ToInt32(cmbPagamento.SelectedValue)
        End If
        '---------------------------------------------

        Dim intSconto_Tot As Single

        ' Every optional numeric box below follows the same rule: empty text counts as zero, and
        ' anything else is converted with the current culture.
        If Len2(lblScontoTot.Text) = 0 Then
            intSconto_Tot = 0
        Else
            intSconto_Tot = ToSingle(lblScontoTot.Text)
        End If

        If Len2(cmbNotePieDiPagina.Text) = 0 Then
            strNotePiePagina = ""
        Else
            strNotePiePagina = Trim(cmbNotePieDiPagina.Text)
        End If

        Dim dblTotCosto, dblTotRicavo As Decimal

        dblTotCosto = 0
        dblTotRicavo = 0

        ' These are fixed for this screen: no extra costs and a standard markup of 100 are always
        ' sent with the document.
        Dim intSpeseAccessorie As Single = 0
        Dim sngRicaricoStandard As Single = 100

        Dim sngDaSaldare As Decimal

        If Len2(txtDaSaldare.Text) = 0 Then
            sngDaSaldare = 0
        Else
            sngDaSaldare = ToDecimal(txtDaSaldare.Text)
        End If

        Dim bitInteramenteSaldato As Boolean

        ' The document is fully settled when nothing is left to pay, including negative amounts.
        ' An amount of 0 or -2.50 gives True; 0.01 gives False.
        If sngDaSaldare <= 0 Then
            bitInteramenteSaldato = True
        Else
            bitInteramenteSaldato = False
        End If

        Dim pIvato As Decimal
        Dim p_ImpostaLiquidata As Decimal

        Dim pTotaleIvato As Decimal
        ' These three totals have no empty-text guard, so the taxable, VAT and gross boxes must
        ' all hold numbers when saving.
        pIvato = ToDecimal(txtTotImponibile.Text)
        p_ImpostaLiquidata = ToDecimal(txtTotIVA.Text)
        pTotaleIvato = ToDecimal(lblTotIvato.Text)
        ' The gross total is sent twice, in the gross slot and in the tax-total slot. It is also
        ' the amount later written by SQL_AggiornaDataSaldoTotNeiDoc.
        Dim pTotaleImposta As Decimal = pTotaleIvato
        Dim IDTipologCliente As Integer
        Dim intIDTipoContatto As Integer
        If Len2(txtIDTipologiaSoggetto.Text) = 0 Then
            IDTipologCliente = 0
        Else
            IDTipologCliente = ToInt32(txtIDTipologiaSoggetto.Text)
        End If

        If Len2(txtTipoContatto.Text) = 0 Then
            intIDTipoContatto = 0
        Else
            intIDTipoContatto = ToInt32(txtTipoContatto.Text)
        End If

        Dim dblContante As Decimal

        If Len2(txtContante.Text) = 0 Then
            dblContante = ToDecimal(0)
        Else
            dblContante = ToDecimal(txtContante.Text)
        End If

        Dim dblResto As Decimal
        If Len2(txtResto.Text) = 0 Then
            dblResto = ToDecimal(0)
        Else
            dblResto = ToDecimal(txtResto.Text)
        End If
        '-----------------------------------------------------

        Dim intSaldato As Decimal
        If Len2(txtSaldato.Text) = 0 Then
            intSaldato = ToDecimal(0)
        Else
            intSaldato = ToDecimal(txtSaldato.Text)
        End If

        ' The typology sent with the document is the one looked up from the customer ID. It
        ' replaces the value just read from txtIDTipologiaSoggetto.
        IDTipologCliente = SQL_RicavaIDTipologia(intIDCliente)
        '-----------
        Dim descrCliente As String
        ' With the free-customer option the typed name is stored instead of the selected
        ' customer's name. Address, tax codes and nation still come from the detail boxes.
        If checkClienteLibero.Checked = True Then

            descrCliente = Trim(txtClienteManuale.Text)
        Else

            descrCliente = Trim(txtCliente.Text)
        End If
        Dim descrIndirizzo As String = Trim(txtIndirizzo_D.Text)
        Dim descrCittà As String = Trim(txtCittà_D.Text)
        Dim descrProvincia As String = Trim(txtProvincia_D.Text)
        Dim descrCap As String = Trim(txtCap_D.Text)
        Dim descrNazione As String = Trim(cmbNazione_D.Text)
        '-------------------------------------------
        Dim clPIVA As String = Trim(txtPIVA_D.Text)
        Dim strCF As String = Trim(txtCF_D.Text)
        '----------------------------------

        Dim ClPEC_D As String = ""
        Dim clPECSDI_D As String = ""
        Dim clIPA_D As String = ""

        Dim clIPA_Pubbl_Descri As String = ""
        Dim dataOrdineClienteDocCorr As String = ""
        Dim numOrdineClienteDocCorr As String = ""
        'numOrdineDocCorr= debba contenere un int, quindi ho impostato necessariamente uno 0
        Dim numOrdineDocCorr As Integer = 0
        '----------------------------------

        Dim numDocumento As Integer = ToInt32(Trim(txtNumDoc.Text))
        Dim modoPagamDoc As String = Trim(cmbPagamento.Text)

        ' When a payment ID is known, its description from TabModalitaPagamento replaces the combo
        ' text. A receipt-driven payment therefore stores the table's wording. An empty lookup
        ' result keeps the combo text.
        If _idComboModPagam > 0 Then
            Dim countModPagReggist As String = Mod_SqlDataHelper.SafeText(cl.sqlScalar_str("SELECT descrizione FROM TabModalitaPagamento WHERE IDModPagamento = " & _idComboModPagam)).Trim()
            If Len2(countModPagReggist) > 0 Then modoPagamDoc = countModPagReggist
        End If
        '----------------------

        Dim strCigDoc As String = ""
        Dim strCupDoc As String = ""
        Dim _idCommessa As String = ""
        Dim _idProgetto As String = ""
        Dim rigaOptional As String = ""

        Dim codice_Doc_As_String As String = ""
        Dim codice_Doc_As_String2 As String = ""  'creato il 12 novembre 2018
        Dim codice_Doc_As_String3 As String = ""  'creato l'8 aprile 2020
        Dim codice_Doc_As_String4 As String = "" 'beniPubblici_DeliberaNumero
        Dim codice_Doc_As_String5 As String = "" 'beniPubblici_DeliberaLink
        Dim countRelOf_ID As Integer = 0

        Dim sngRicavoTot As Decimal = 0

        Dim dblCostoTot As Decimal
        Dim dblRicavoTot As Decimal

        ' The cost and revenue totals come from labels filled elsewhere on the form; an empty
        ' label means zero.
        If Len2(txtTotCosto.Text) = 0 Then
            dblCostoTot = 0
        Else
            dblCostoTot = ToDecimal(txtTotCosto.Text)
        End If

        If Len2(txtTotRicavo.Text) = 0 Then
            dblRicavoTot = 0
        Else
            dblRicavoTot = ToDecimal(txtTotRicavo.Text)
        End If

        Dim sngTotLordo_venduto As Decimal
        Dim sngstrTotPercRicavo As Decimal

        If Len2(txtTotVenduto.Text) = 0 Then
            sngTotLordo_venduto = 0
        Else
            sngTotLordo_venduto = ToDecimal(txtTotVenduto.Text)
        End If

        If Len2(txtTotPercRIcavo.Text) = 0 Then
            sngstrTotPercRicavo = 0
        Else
            ' The percentage label may carry a % sign, which is stripped before conversion. For
            ' example, "12,5%" becomes 12,5 under a culture that uses comma decimals.
            sngstrTotPercRicavo = ToDecimal(Replace(txtTotPercRIcavo.Text, "%", ""))
        End If

        Dim strNoteGeneriche As String
        strNoteGeneriche = Trim(txtNoteGeneriche.Text)

        Dim noteDocContabil As String = ""
        Dim dblImportoDaSaldare2 As Decimal
        Dim DateA As DateTime? = Nothing
        Dim DateDa As DateTime? = Nothing

        ' The flag is copied into the form field so the same value reaches the insert call below.
        If opzScontrinoOK.Checked = True Then
            bitScontrinoEmesso = True
        Else
            bitScontrinoEmesso = False
        End If

        'Se il numero documento risulta già esistente lo modifica in automatico in tutti i parametri che dipendono dal campo
        'numDocumento
        If _VerificaNumerazioneEsistente(strNumDoc, 0, intTipoDocumento, True, intAnnoDocumento) = 1 Then
            numDocumento = SQL_NuovoNumeroDoc(intAnnoDocumento, strNr2, intIDTipoDoc)
            txtNumDoc.Text = numDocumento
            strNumDoc = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(strNr2)
        End If

        ' The till station name is stored with the document and is also the key used afterwards to
        ' find the ID just inserted.
        Dim clNOme_Postazione As String = Trim(_IdentificativoCASSA())

        ' The customer's category ID is sent in the payment-type slot of the insert.
        Dim clTipoPagamento As Integer = SQL_RecuperaIDCategoriaCliente(intIDCliente)

        Dim bytFa_Beni_Usati As Boolean = False
        Dim bytFa_Beni_Strumentali As Boolean = False
        Dim ID_New_RigaDest_TraDoc As Integer = 0

        Dim intIDBancaNs As Integer

        If Len2(txtIDBancaNs.Text) = 0 Then
            intIDBancaNs = 0
        Else
            intIDBancaNs = ToInt32(txtIDBancaNs.Text)
        End If

        Dim intIDMagazzino As Integer

        If Len2(cmbMagazzino.Text) = 0 Then
            intIDMagazzino = 0
        Else
            ' The warehouse ID is the combo's bound value; its text is only checked for emptiness.
            intIDMagazzino = ToInt32(cmbMagazzino.SelectedValue)
        End If

        Dim clCodDestinatario_Doc As String = ""
        Dim clPEC_Doc As String = "" 'creato il 5 luglio 2021
        Dim ritornoContrRitenuta As String = ""
        Dim ChiaveRagSoc_Sede As Integer = 0

        ' Inserts the header only. Arguments are positional and many share a type, so their order
        ' must match SQL_RegistraNuovoDoc exactly; a swap would still compile. Total revenue, cash
        ' and change are narrowed from Decimal to Single at this call.
        SQL_RegistraNuovoDoc(intIDTipoDoc, strNote, intIDCliente, intIDTipoContatto, IDTipologCliente, descrCliente, descrIndirizzo, descrCittà, descrProvincia, descrCap, descrNazione, clPIVA, strCF, ClPEC_D, clPECSDI_D, clIPA_D,
                       clIPA_Pubbl_Descri, dataOrdineClienteDocCorr, numOrdineClienteDocCorr, numOrdineDocCorr,
                       numDocumento, strNr2, strNumDoc, intAnnoDocumento, _DataDoc, modoPagamDoc,
                       strCigDoc, strCupDoc, codice_Doc_As_String, codice_Doc_As_String2, codice_Doc_As_String3, codice_Doc_As_String5,
                       intSconto_Tot, pIvato, p_ImpostaLiquidata, pTotaleIvato,
                       pTotaleImposta, _idCommessa, strNoteGeneriche, _DataScadenza,
                       _idProgetto, _idComboModPagam, VariabiliGlobali.intIDUtenteConnesso, countRelOf_ID, rigaOptional, dblTotCosto, dblTotRicavo,
                       strNotePiePagina, dblCostoTot, dblRicavoTot, intSpeseAccessorie,
                       sngRicaricoStandard, ToSingle(sngRicavoTot), ToSingle(dblContante), ToSingle(dblResto), intSaldato, sngDaSaldare,
                       dblImportoDaSaldare2, bitInteramenteSaldato, codice_Doc_As_String4, DateDa,
                       noteDocContabil, DateA,
                       clNOme_Postazione, _ora_Inserimento, bitScontrinoEmesso, clTipoPagamento, bytFa_Beni_Usati, bytFa_Beni_Strumentali, ID_New_RigaDest_TraDoc, "", intIDBancaNs, intIDMagazzino, 0,
                       sngTotLordo_venduto, sngstrTotPercRicavo, opzInsPrzIvato.Checked, clCodDestinatario_Doc, clPEC_Doc, ritornoContrRitenuta, ChiaveRagSoc_Sede, "")


        ' The payment description uses the selected customer's label even when a free-typed name
        ' was stored. Its shape is "<type> N° 15/XB (<customer>)  - del <date>".
        Dim strDescrPagam As String = _descrTipoDocumento & " N° " & strNumDoc & " (" & Trim(txtCliente.Text) & ")  - del " & _DataDocumento
        ' The new ID is read back as the latest document of this type from this station. Details,
        ' payments and the settlement update all need it, so this step must follow the insert and
        ' come before them.
        intIDFattura = SQL_UltimoIDDocRegistrato(intIDTipoDoc, clNOme_Postazione)

        ' Keeping the ID in txtIDFattura lets ModificaDoc and the print button find this document
        ' later.
        txtIDFattura.Text = intIDFattura
        '-------------------------------------------------------------

        Call ScriviNeiDettagli(intIDFattura, intIDTipoDoc)
        ' Details are written before payments, and both are keyed by the new ID and type. The
        ' payment rows receive strDescrPagam as their description.
        Call ScriviNeiPagamenti(intIDFattura, intIDTipoDoc, strDescrPagam)

        '&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&
        'aggiorno la dataPagam nella testata di fattura, altrimenti la trovo sbagliata (le opzioni di fatto sono andate in conflitto perchè le ho usate in contemporanea
        Dim dataSaldoTotNeiDoc As DateTime? = Nothing
        ' The placeholders "", "/  /" and "__/__/____" all mean no settlement date, so the value
        ' stays Nothing.
        Dim rawDataSaldo As String = txtDataSaldoDoc.Text.Trim()

        If rawDataSaldo <> "" AndAlso rawDataSaldo <> "/  /" AndAlso rawDataSaldo <> "__/__/____" Then
            Dim tmpDataSaldoDoc As DateTime
            ' Parsed with the current culture, keeping only the date. On a bad date the error is
            ' shown and the method returns. Header, details and payments are already written by
            ' then, so the form switches to edit mode, but the settlement update, print choice
            ' and archive refresh are skipped.
            If DateTime.TryParse(rawDataSaldo, tmpDataSaldoDoc) Then
                dataSaldoTotNeiDoc = tmpDataSaldoDoc.Date
            Else

                MessageBox.Show("Data saldo documento non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Registra = False
                btnRegistra.Text = "Modifica"
                Return
            End If
        End If

        ' Writes the settlement date, or Nothing, onto the header together with the gross total.
        SQL_AggiornaDataSaldoTotNeiDoc(intIDFattura, pTotaleImposta, dataSaldoTotNeiDoc)
        '&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&&
        'tentativo del 7 dicembre 2011 di correggere il bug della stampa duplicata
        If intIDTipoDoc = 2 Then
            ' Only type 2 opens the print choice straight after saving.
            ApriSceltaStampaFattDaVB(Me, strNumDoc, intIDFattura)
        End If

        Try
            ' Refreshes the archive list when that window is open. The cast treats it as this
            ' form's owner, and any exception is swallowed so a failed refresh never stops the
            ' remaining steps.
            If VerificaFormAperto("ArchivioDocumenti") = True Then

                CType(Me.Owner, ArchivioDocumenti).FiltraRecord()

            End If
        Catch ex As Exception
        End Try

        ' The flag and caption now mark edit mode, so the print button previews this document
        ' instead of registering it again.
        Registra = False
        btnRegistra.Text = "Modifica"

        Call _CalcolaPunti_VerificaCredito() 'attivo la verifica indicando di NON aggiornare la giacenza in caso di modifica del doc

        '----------------------------------------
    End Sub
    ''' <summary>
    ''' Rewrites a document that is already registered, and does so only when VerificaEsistNumDoc
    ''' allows it. The header is updated in place. Existing details, stock movements, payments and
    ''' first-note entries for the ID are then deleted and written again from the screen. Unlike
    ''' RegistraNuovoDoc, no new number is drawn and no receipt payment override applies.
    ''' </summary>
    Public Sub ModificaDoc()
        '---------------------------------------------------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------------------------------
        Update_nPos_inRow()

        Dim IDFatt As Integer
        Dim intNr2, intNumerazAnno As String
        Dim strNumDoc As String
        Dim modoPagamDoc As String
        Dim _DataDoc, _DataScadenza As Date


        ' The whole update runs only when VerificaEsistNumDoc returns False for the form's type;
        ' otherwise the method ends without writing anything.
        If VerificaEsistNumDoc(intTipoDocumento) = False Then
            '----------------------------
            IDFatt = intIDFattura

            ' Without an ID in txtIDFattura there is nothing to update. The field is reset, the
            ' user is warned, and the method stops before any write.
            If Len2(txtIDFattura.Text) = 0 Then
                intIDFattura = 0
                MessageBoxAutoClose.Show("Fare clic su Modifica", "Attenzione")
                Exit Sub
            Else
                IDFatt = ToInt32(txtIDFattura.Text)
            End If

            If Len2(cmbNr2.Text) = 0 Then
                intNr2 = Nothing
            Else
                intNr2 = Trim(cmbNr2.Text)
            End If

            intNumerazAnno = Trim(txtNumerazAnno.Text)
            ' The full number is rebuilt from the boxes as typed. No duplicate check or new
            ' progressive is done here, e.g. "15" with "/X" and no series stays "15/X".
            strNumDoc = Trim(txtNumDoc.Text) & intNumerazAnno & Trim(intNr2)


            Dim dblTotCosto, dblTotRicavo As Decimal
            Dim DataDocumento As String
            Dim DataScadDocumento As String
            Dim pIvato As Decimal
            Dim p_ImpostaLiquidata As Decimal
            Dim pTotaleIvato As Decimal
            Dim pTotaleImposta As Decimal
            Dim IDTipologCliente As Integer
            Dim intIDTipoContatto As Integer

            Dim intSaldato As Decimal
            Dim intSpeseAccessorie As Single
            Dim sngRicaricoStandard As Single
            Dim bitInteramenteSaldato As Boolean

            ' As when registering, the due date is the document date.
            _DataDoc = DataDoc.Value.Date
            _DataScadenza = DataDoc.Value.Date


            DataDocumento = DataPerDescrizione(_DataDoc)
            DataScadDocumento = DataPerDescrizione(_DataScadenza)

            '----------- inserimento ora ---------
            Dim myOra As DateTime = Now
            dteOra.Text = myOra.Hour.ToString("00") + ":" + myOra.Minute.ToString("00") + ":" + myOra.Second.ToString("00")
            Dim _ora_Inserimento As String = dteOra.Text
            '----------------------------------------------

            intAnnoDocumento = ToInt32(_DataDoc.Year)


            intIDCliente = ToInt32(txtIDCliente.Text)

            Dim _idComboModPagam As Integer
            ' Here the payment ID comes only from the combo; an empty combo stores 0.
            If Len2(cmbPagamento.Text) = 0 Then

                _idComboModPagam = 0
            Else

                _idComboModPagam = ToInt32(cmbPagamento.SelectedValue)
            End If
            '-----------------------------------------------------------

            Dim intSconto_Tot As Single

            If Len2(lblScontoTot.Text) = 0 Then
                intSconto_Tot = 0
            Else
                intSconto_Tot = ToSingle(lblScontoTot.Text)
            End If
            '-------------------------------------

            dblTotCosto = 0
            dblTotRicavo = 0

            Dim sngDaSaldare As Decimal

            If Len2(txtDaSaldare.Text) = 0 Then
                sngDaSaldare = 0
            Else
                sngDaSaldare = ToDecimal(txtDaSaldare.Text)
            End If

            If Len2(txtSaldato.Text) = 0 Then
                intSaldato = ToDecimal(0)
            Else
                intSaldato = ToDecimal(txtSaldato.Text)
            End If

            ' Same settlement rule as registration: zero or a negative remaining amount marks the
            ' document fully paid.
            If sngDaSaldare <= 0 Then
                bitInteramenteSaldato = True
            Else
                bitInteramenteSaldato = False
            End If

            pIvato = ToDecimal(txtTotImponibile.Text)
            p_ImpostaLiquidata = ToDecimal(txtTotIVA.Text)
            pTotaleIvato = ToDecimal(lblTotIvato.Text)
            pTotaleImposta = pTotaleIvato
            If Len2(txtIDTipologiaSoggetto.Text) = 0 Then
                IDTipologCliente = 0
            Else
                IDTipologCliente = ToInt32(txtIDTipologiaSoggetto.Text)
            End If
            If Len2(txtTipoContatto.Text) = 0 Then
                intIDTipoContatto = 0
            Else
                intIDTipoContatto = ToInt32(txtTipoContatto.Text)
            End If

            ' The looked-up typology replaces the text-box value, as in RegistraNuovoDoc.
            IDTipologCliente = SQL_RicavaIDTipologia(intIDCliente)
            '-----------
            Dim descrCliente As String
            If checkClienteLibero.Checked = True Then

                descrCliente = Trim(txtClienteManuale.Text)
            Else

                descrCliente = Trim(txtCliente.Text)
            End If
            Dim descrIndirizzo As String = Trim(txtIndirizzo_D.Text)
            Dim descrCittà As String = Trim(txtCittà_D.Text)
            Dim descrProvincia As String = Trim(txtProvincia_D.Text)
            Dim descrCap As String = Trim(txtCap_D.Text)
            Dim descrNazione As String = Trim(cmbNazione_D.Text)
            '-------------------------------------------
            Dim clPIVA As String = Trim(txtPIVA_D.Text)
            Dim strCF As String = Trim(txtCF_D.Text)
            '----------------------------------

            Dim ClPEC_D As String = ""
            Dim clPECSDI_D As String = ""
            Dim clIPA_D As String = ""

            Dim clIPA_Pubbl_Descri As String = ""

            Dim dataOrdineClienteDocCorr As String = ""
            Dim numOrdineClienteDocCorr As String = ""
            'numOrdineDocCorr= debba contenere un int, quindi ho impostato necessariamente uno 0
            Dim numOrdineDocCorr As Integer = 0
            '--------------

            modoPagamDoc = Trim(cmbPagamento.Text)

            Dim strCigDoc As String = ""
            Dim strCupDoc As String = ""
            Dim codice_Doc_As_String As String = ""
            Dim codice_Doc_As_String2 As String = ""
            Dim _idCommessa As String = ""
            Dim _idProgetto As String = ""
            Dim rigaOptional As String = ""

            Dim countRelOf_ID As Integer = 0

            '----------------------------------------------

            Dim sngRicavoTot As Decimal = 0

            Dim dblCostoTot As Decimal
            Dim dblRicavoTot As Decimal
            Dim sngTotLordo_venduto As Decimal
            Dim sngstrTotPercRicavo As Decimal

            If Len2(txtTotCosto.Text) = 0 Then
                dblCostoTot = 0
            Else
                dblCostoTot = ToDecimal(txtTotCosto.Text)
            End If

            If Len2(txtTotRicavo.Text) = 0 Then
                dblRicavoTot = 0
            Else
                dblRicavoTot = ToDecimal(txtTotRicavo.Text)
            End If

            If Len2(txtTotVenduto.Text) = 0 Then
                sngTotLordo_venduto = 0
            Else
                sngTotLordo_venduto = ToDecimal(txtTotVenduto.Text)
            End If

            If Len2(txtTotPercRIcavo.Text) = 0 Then
                sngstrTotPercRicavo = 0
            Else
                sngstrTotPercRicavo = ToDecimal(Replace(txtTotPercRIcavo.Text, "%", ""))
            End If

            Dim strNoteGeneriche As String


            strNoteGeneriche = Trim(txtNoteGeneriche.Text)

            Dim sngContant As Single
            Dim sngResto As Single
            Dim DateA As DateTime? = Nothing
            Dim DateDa As DateTime? = Nothing

            ' Cash and change are parsed as Single here, while RegistraNuovoDoc parses them as
            ' Decimal and narrows them at the call.
            If Len2(txtContante.Text) = 0 Then
                sngContant = 0
            Else
                sngContant = ToSingle(txtContante.Text)
            End If

            If Len2(txtResto.Text) = 0 Then
                sngResto = 0
            Else
                sngResto = ToSingle(txtResto.Text)
            End If

            '19 aprile 2023 - spostamento da NUOVO DOCUMENTO
            Dim clTipoPagamento As Integer

            clTipoPagamento = SQL_RecuperaIDCategoriaCliente(intIDCliente)
            '----------------------------------------------------------------

            Dim bytFa_Beni_Usati As Boolean = False
            Dim bytFa_Beni_Strumentali As Boolean = False
            Dim ID_New_RigaDest_TraDoc As Integer = 0

            Dim intIDMagazzino As Integer
            If Len2(cmbMagazzino.Text) = 0 Then
                intIDMagazzino = 0
            Else
                intIDMagazzino = ToInt32(cmbMagazzino.SelectedValue)
            End If

            Dim intIDBancaNs As Integer
            If Len2(txtIDBancaNs.Text) = 0 Then
                intIDBancaNs = 0
            Else
                intIDBancaNs = ToInt32(txtIDBancaNs.Text)
            End If

            If Len2(cmbMagazzino.Text) = 0 Then
                intIDMagazzino = 0
            Else
                intIDMagazzino = ToInt32(cmbMagazzino.SelectedValue)
            End If
            '-------------------------

            Dim clCodDestinatario_Doc As String = ""
            Dim clPEC_Doc As String = ""
            Dim ritornoContrRitenuta As String = ""
            Dim ChiaveRagSoc_Sede As Integer = 0

            ' Updates the header of IDFatt in place. Address and tax fields go straight from the
            ' trimmed boxes and the receipt flag straight from opzScontrinoOK. The type is the
            ' form's intTipoDocumento, so this call keeps the document's type.
            SQL_ModificaDoc(IDFatt, intTipoDocumento, "", intIDCliente, intIDTipoContatto, IDTipologCliente, descrCliente, Trim(txtIndirizzo_D.Text),
                      Trim(txtCittà_D.Text), Trim(txtProvincia_D.Text), Trim(txtCap_D.Text),
                     Trim(cmbNazione_D.Text), Trim(txtPIVA_D.Text), Trim(txtCF_D.Text), ClPEC_D, clPECSDI_D, clIPA_D, clIPA_Pubbl_Descri, dataOrdineClienteDocCorr, numOrdineClienteDocCorr,
                    numOrdineDocCorr, ToInt32(Trim(txtNumDoc.Text)), intNr2, strNumDoc,
                intAnnoDocumento, _DataDoc, cmbPagamento.Text, strCigDoc, strCupDoc, "", "", codice_Doc_As_String, codice_Doc_As_String2, intSconto_Tot,
               pIvato, p_ImpostaLiquidata, pTotaleIvato, pTotaleImposta,
              _idCommessa, Trim(txtNoteGeneriche.Text), _DataScadenza, _idProgetto, _idComboModPagam, VariabiliGlobali.intIDUtenteConnesso, countRelOf_ID, rigaOptional, dblTotCosto, dblTotRicavo,
             Trim(cmbNotePieDiPagina.Text), dblCostoTot, dblRicavoTot, intSpeseAccessorie, sngRicaricoStandard, ToSingle(sngRicavoTot), sngContant, sngResto, intSaldato, sngDaSaldare, CDec(0), bitInteramenteSaldato, "", DateDa, "", DateA, Trim(_IdentificativoCASSA()), _ora_Inserimento,
                    opzScontrinoOK.Checked, clTipoPagamento, bytFa_Beni_Usati, bytFa_Beni_Strumentali, ID_New_RigaDest_TraDoc, "", intIDBancaNs, intIDMagazzino, 0,
                    sngTotLordo_venduto, sngstrTotPercRicavo, opzInsPrzIvato.Checked, clCodDestinatario_Doc, clPEC_Doc, ritornoContrRitenuta, ChiaveRagSoc_Sede, "")
            '----------------------------------------------------------------------------------------

            ScorriDettegliDocPerProcedura(IDFatt)
            ' ScorriDettegliDocPerProcedura walks the stored details before they are deleted. The
            ' old detail rows and the document's stock movements are then removed and rewritten
            ' from the grid, so the stored rows end up matching the grid.
            SQL_DeleteDettagliDocumento(IDFatt, intTipoDocumento)

            '15 marzo 2024 - inserimento per eliminare gli eventuali movimenti caricati per il documento corrente
            SQL_EliminaMovimento(IDFatt, intTipoDocumento, Nothing)
            '----

            Call ScriviNeiDettagli(IDFatt, intTipoDocumento)
            ' This description matches the one built when registering, so rewritten payment rows
            ' read the same way.
            Dim strDescrPagam As String = _descrTipoDocumento & " N° " & strNumDoc & " (" & Trim(txtCliente.Text) & ")  - del " & DataDocumento
            ' The filter starts with AND, so SQL_EliminaPagamento appends it to its own condition;
            ' ID and type are compared as quoted text. Payments and first-note entries are cleared
            ' before ScriviNeiPagamenti runs, so repeated saves do not add duplicate rows.
            SQL_EliminaPagamento("AND IDDocumento = '" & IDFatt & "' AND TipoDocumento = '" & intTipoDocumento & "'")
            SQL_DeleteInTabPrimaNotaCont(0, Nothing, IDFatt, intTipoDocumento)
            Call ScriviNeiPagamenti(IDFatt, intTipoDocumento, strDescrPagam)

            Dim dataSaldoTotNeiDoc As DateTime? = Nothing
            Dim rawDataSaldoRA As String = txtDataSaldoDoc.Text.Trim()

            ' Same placeholder and parse rules as registration. A bad date returns after details
            ' and payments were already rewritten, skipping the settlement update and window
            ' refreshes.
            If rawDataSaldoRA <> "" AndAlso rawDataSaldoRA <> "/  /" AndAlso rawDataSaldoRA <> "__/__/____" Then
                Dim tmpDataSaldoDocRA As DateTime
                If DateTime.TryParse(rawDataSaldoRA, tmpDataSaldoDocRA) Then
                    dataSaldoTotNeiDoc = tmpDataSaldoDocRA.Date
                Else

                    MessageBox.Show("Data saldo documento non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

            ' Writes the settlement date, or Nothing, with the gross total onto the header.
            SQL_AggiornaDataSaldoTotNeiDoc(IDFatt, pTotaleImposta, dataSaldoTotNeiDoc)

            ' Me.Owner must be set, because its name is read outside any Try. Only the two payment
            ' windows are refreshed, chosen by owner name.
            If Me.Owner.Name = "SituazionePagamenti" Then
                ' 10 ottobre 2020 tentativo di aggiornamente dei record della finestra
                CType(Me.Owner, SituazionePagamenti).Filtra()

            ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
                CType(Me.Owner, Form_RiepilogoSaldo).filtra()
            End If

            Try
                ' When the archive is open, only the modified row is refreshed; any failure is
                ' swallowed.
                If VerificaFormAperto("ArchivioDocumenti") = True Then

                    CType(Me.Owner, ArchivioDocumenti).AggiornaRigaModificata()

                End If
            Catch ex As Exception
            End Try
            '--------------

            Registra = False
            btnRegistra.Text = "Modifica"

        End If

    End Sub

    ''' <summary>
    ''' Shows a print preview. A saved document (Registra False) is previewed directly. An unsaved
    ''' one is first registered, after the optional low-stock confirmation, then previewed, and
    ''' afterwards NuovoDocumento is called.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click

        ' The ID comes from txtIDFattura. A value of 0 means the screen holds no stored document,
        ' so the preview is refused.
        Dim IDFatt As Integer = If(Len2(txtIDFattura.Text) = 0, 0, ToInt32(txtIDFattura.Text))

        If IDFatt = 0 Then
            MessageBoxAutoClose.Show("Registrare prima il documento e richiamarlo tramite il tasto " & vbCrLf &
            " 'Ultima Vendita'. ", "Attenzione")
            Exit Sub
        End If
        '---------------
        'non esiste la possibilità di stampare un documento che non è stato salvato

        Dim CheckPrzIva As Boolean = opzInsPrzIvato.Checked
        '--------------------

        If Registra = False Then

            ' A document without grid rows is never previewed, whether saved or not.
            If dgDettagli.RowCount = 0 Then
                MessageBoxAutoClose.Show("Non sono presenti articoli!", "Attenzione")
                Exit Sub
            End If


            ' StampaVB receives the ID and whether prices include VAT. Stampa_VB(0) runs before
            ' the modal ShowDialog, which blocks until the preview closes.
            Dim _Stampa_Documento_Simplfd As New StampaVB(IDFatt, CheckPrzIva)

            _Stampa_Documento_Simplfd.Stampa_VB(0)
            _Stampa_Documento_Simplfd.ShowDialog()


        Else

            If dgDettagli.RowCount = 0 Then
                MessageBoxAutoClose.Show("Non sono presenti articoli!", "Attenzione")
                Exit Sub
            End If

            'inizio aggiunta 20 dicembre 2011 per il controllo su impostazione "AvvisaQtaInferiore"

            If cl.sqlScalar_bit("SELECT AvvisaQtaInferiore FROM TAB_PARAMETRI") = True Then


                ' When the AvvisaQtaInferiore parameter is set,
                ' ConsentiInserimento_ArticoliConGIacenzaInferiore must return True; otherwise
                ' nothing is saved or printed.
                If ConsentiInserimento_ArticoliConGIacenzaInferiore() = True Then

                    ' Registration comes before the preview and uses the form's type with no
                    ' receipt payment override.
                    Call RegistraNuovoDoc(intTipoDocumento, 0)

                    Dim _Stampa_Documento_Simplfd As New StampaVB(intIDFattura, CheckPrzIva)

                    _Stampa_Documento_Simplfd.Stampa_VB(0)
                    _Stampa_Documento_Simplfd.ShowDialog()


                    ' This runs only after the modal preview has closed.
                    Call NuovoDocumento()

                End If

            Else

                ' Without the stock setting, registration and preview happen with no confirmation
                ' step.
                Call RegistraNuovoDoc(intTipoDocumento, 0)

                Dim _Stampa_Documento_Simplfd As New StampaVB(intIDFattura, CheckPrzIva)

                _Stampa_Documento_Simplfd.Stampa_VB(0)
                _Stampa_Documento_Simplfd.ShowDialog()


                ' As in the other branch, this runs only after the preview dialog closes.
                Call NuovoDocumento()
            End If

        End If

    End Sub
End Class
