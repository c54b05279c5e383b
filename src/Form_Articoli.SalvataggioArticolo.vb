Partial Public Class Form_Articoli
    Inherits Form

    Public Sub InserisciModificaArticolo()
        Try
            _InserisciModificaArticolo()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub _InserisciModificaArticolo()
        Try

            Dim vbArt_AbilitaGestColli As Boolean
            Dim dbColliPerConfez As Single
            Dim vbScaricoMagConConversioneUM As Boolean
            Dim dbPesoScaricoMag As Decimal
            Dim dbPesoGrUnitario As Decimal
            Dim strDescUM As String
            Dim dbFattoreConvUM As Decimal

            verificaInserimento()
            If campiOK = False Then Exit Sub
            campiOK = True


            'prende il testo da txtcodArticolo
            Dim strCodArt As String
            strCodArt = NormalizzaTestoArticolo(txtCodArticolo.Text, False)


            'prende il testo da txtDescrizione
            Dim strDescrizione As String
            strDescrizione = NormalizzaDescrizioneArticolo(txtDescrizione.Text)
            txtDescrizione.Text = strDescrizione


            'prende il testo da txtbarcode
            Dim strBarcode As String
            strBarcode = NormalizzaTestoArticolo(txtBarcode.Text, False)


            'prende la stringa scelta in cmbcatmerc
            Dim strCatMerc As String
            strCatMerc = ""

            Dim strUnitadimens As String
            strUnitadimens = NormalizzaTestoArticolo(cmbUmDimensione.Text, False)

            Dim StrUnitapeso As String
            StrUnitapeso = NormalizzaTestoArticolo(cmbUmPeso.Text, False)

            Dim IDTipArt As Integer
            IDTipArt = RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text))

            'prende la stringa immessa in dbcostoacq
            Dim dbCostoAcq As Single
            dbCostoAcq = 0

            'prende la stringa immessa in dbricarico%
            Dim strRicarico As String
            strRicarico = ""

            Dim strNoteArticolo As String
            strNoteArticolo = NormalizzaTestoArticolo(txtNoteArticolo.Text, False)

            Dim strCampoLibero1 As String
            strCampoLibero1 = NormalizzaTestoArticolo(txtCampoLibero1.Text, False)

            Dim strCampoLibero2 As String
            strCampoLibero2 = NormalizzaTestoArticolo(txtCampoLibero2.Text, False)

            Dim intImgArticolo As Boolean

            Dim sqQtàMinima As Single
            sqQtàMinima = Mod_SqlDataHelper.DbDecimal(txtQtàMinima.Text)

            Dim sqQtàRiordino As Single
            sqQtàRiordino = Mod_SqlDataHelper.DbDecimal(txtQtàRiordino.Text)


            Dim strFormStamp As String

            'prende il testo da cmbCodiceIva
            Dim IDCodtVendita As Integer
            IDCodtVendita = ValoreSelezionatoComboInteger(cmbCodiceIVA, 0)

            'prende il testo da cmbCodiceIva
            Dim IDCodtAcq As Integer
            IDCodtAcq = IDCodtVendita

            ' prende l'iva
            Dim percivavendita As Decimal
            percivavendita = Mod_TabCodiciIva.SQL_RicavaAliqIva(IDCodtVendita)

            'prende la stringa immessa in txtinventario
            Dim strInventario As String
            strInventario = ""

            Dim intIDSottoCat As Integer
            If Len2(cmbSottoCat.Text) = 0 Then
                intIDSottoCat = 0
            Else
                intIDSottoCat = ValoreSelezionatoComboInteger(cmbSottoCat, 0)
            End If


            Dim strNomeCollezione As String
            strNomeCollezione = NormalizzaTestoArticolo(cmbCollezione.Text, False)


            Dim intIDfornit As Integer

            Dim strNomeFornit As String


            If Len2(cmbUltimoFornitore.Text) = 0 Then
                intIDfornit = 0
            Else
                intIDfornit = ValoreSelezionatoComboInteger(cmbUltimoFornitore, 0)
            End If
            strNomeFornit = NormalizzaTestoArticolo(cmbUltimoFornitore.Text, False)

            'prende da combomarca
            Dim strNewMarca As String
            If Len2(cmbMarca.Text) = 0 Then
                strNewMarca = ""
            Else
                strNewMarca = NormalizzaTestoArticolo(cmbMarca.Text, False)
            End If

            Dim intIDTipoDiTaglia As Integer
            If Len2(cmbTipoDiTaglia.Text) = 0 Then
                intIDTipoDiTaglia = 0
            Else
                intIDTipoDiTaglia = ValoreSelezionatoComboInteger(cmbTipoDiTaglia, 0)
            End If

            Dim intIDCat As Integer
            If Len2(cmbCat.Text) = 0 Then
                intIDCat = 0
            Else
                intIDCat = ValoreSelezionatoComboInteger(cmbCat, 0)
            End If

            Dim IDcontoVend As Integer
            If Len2(txtIDContoVendita.Text) = 0 Then
                IDcontoVend = 0
            Else

                IDcontoVend = Mod_SqlDataHelper.DbInteger(txtIDContoVendita.Text)

            End If


            Dim IDcontoAcq As Integer
            If Len2(txtIDcontoAcq.Text) = 0 Then
                IDcontoAcq = 0
            Else

                IDcontoAcq = Mod_SqlDataHelper.DbInteger(txtIDcontoAcq.Text)
            End If

            Dim dbPrezzoAcq As Decimal
            If Len2(txtPrzAcq4Dec.Text) = 0 Then
                dbPrezzoAcq = 0.0
            Else
                dbPrezzoAcq = Mod_SqlDataHelper.DbDecimal(txtPrzAcq4Dec.Text)

            End If

            Dim dbSngEcoContributo As Single
            If Len2(txtEcoContributo.Text) = 0 Then
                dbSngEcoContributo = 0
            Else
                dbSngEcoContributo = System.Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtEcoContributo.Text))

            End If

            Dim strCodArtSostituito As String
            If Len2(txtCodArtSostituito.Text) = 0 Then
                strCodArtSostituito = Nothing
            Else
                strCodArtSostituito = NormalizzaTestoArticolo(txtCodArtSostituito.Text, False)
            End If


            Dim PercScontoForn1 As Single
            If Len2(txtScForn1.Text) = 0 Then
                PercScontoForn1 = Nothing
            Else
                PercScontoForn1 = Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtScForn1.Text))
            End If

            Dim PercScontoForn2 As Single
            If Len2(txtScForn2.Text) = 0 Then
                PercScontoForn2 = Nothing
            Else
                PercScontoForn2 = Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtScForn2.Text))
            End If

            Dim PercScontoForn3 As Single
            If Len2(txtScForn3.Text) = 0 Then
                PercScontoForn3 = Nothing
            Else
                PercScontoForn3 = Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtScForn3.Text))
            End If

            Dim PercScontoForn4 As Single
            If Len2(txtScForn4.Text) = 0 Then
                PercScontoForn4 = Nothing
            Else
                PercScontoForn4 = Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtScForn4.Text))
            End If

            Dim PercScontoForn5 As Single
            If Len2(txtScForn5.Text) = 0 Then
                PercScontoForn5 = Nothing
            Else
                PercScontoForn5 = Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtScForn5.Text))
            End If

            'dimensioni *************************************************************

            Dim dbcPeso As Decimal
            If Len2(txtPeso.Text) = 0 Then
                dbcPeso = 0.0
            Else
                dbcPeso = Mod_SqlDataHelper.DbDecimal(txtPeso.Text)
            End If

            Dim dbcAltezza As Decimal
            If Len2(txtAltezza.Text) = 0 Then
                dbcAltezza = 0.0
            Else
                dbcAltezza = Mod_SqlDataHelper.DbDecimal(txtAltezza.Text)
            End If

            Dim dbcLunghezza As Decimal
            If Len2(txtLunghezza.Text) = 0 Then
                dbcLunghezza = 0.0
            Else
                dbcLunghezza = Mod_SqlDataHelper.DbDecimal(txtLunghezza.Text)
            End If

            Dim dbcProfondita As Decimal
            If Len2(txtProfondità.Text) = 0 Then
                dbcProfondita = 0.0
            Else
                dbcProfondita = Mod_SqlDataHelper.DbDecimal(txtProfondità.Text)
            End If

            Dim dbcDiametro As Decimal
            If Len2(txtDiametro.Text) = 0 Then
                dbcDiametro = 0.0
            Else
                dbcDiametro = Mod_SqlDataHelper.DbDecimal(txtDiametro.Text)
            End If

            Dim blnProdAssemblato As Boolean

            If dgElementiArtAss.RowCount <> 0 Then
                blnProdAssemblato = True
            Else
                blnProdAssemblato = False
            End If

            Dim bln_ecommerce As Boolean
            If opzEcommerceTrue.Checked = True Then
                bln_ecommerce = True
            Else
                bln_ecommerce = False
            End If

            Dim curCostoEffettivo As Decimal
            If Len2(txtCostoEffettivo.Text) = 0 Then
                curCostoEffettivo = 0
            Else
                curCostoEffettivo = Mod_SqlDataHelper.DbDecimal(txtCostoEffettivo.Text)
            End If

            'provvigione 05.09.2018
            Dim curImportoFissoProntaCassa As Decimal
            If Len2(txtImportoFissoProvvigione.Text) = 0 Then
                curImportoFissoProntaCassa = 0
            Else
                curImportoFissoProntaCassa = Mod_SqlDataHelper.DbDecimal(txtImportoFissoProvvigione.Text)
            End If


            'dati detraz fiscale 192O% 
            Dim bln_soggDetrFiscale As Boolean
            Dim curPercDetraz As Decimal
            Dim bln_scaricaSoloPrezzListino_NoDetrazFisc As Boolean
            If chkSoggDetrFiscale.Checked = True Then
                bln_soggDetrFiscale = True
                If Len2(txtPercDetrFiscale.Text) = 0 Then
                    curPercDetraz = 0
                Else
                    curPercDetraz = Mod_SqlDataHelper.DbDecimal(CleanInput(txtPercDetrFiscale.Text))
                End If
                If chkScaricaPrzListinoConDetrFisc.Checked = True Then
                    bln_scaricaSoloPrezzListino_NoDetrazFisc = True
                Else
                    bln_scaricaSoloPrezzListino_NoDetrazFisc = False
                End If
            Else
                bln_soggDetrFiscale = False
                curPercDetraz = 0
                bln_scaricaSoloPrezzListino_NoDetrazFisc = False
            End If


            vbArt_AbilitaGestColli = chkAbilitaGestColli.Checked

            If Len2(txtQtaPerConfez.Text) = 0 Then
                dbColliPerConfez = 0.0
            Else
                dbColliPerConfez = System.Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtQtaPerConfez.Text))
            End If

            vbScaricoMagConConversioneUM = chkScaricoMagazzinoConConversioneUM.Checked


            dbPesoScaricoMag = Mod_SqlDataHelper.DbDecimal(txtPesoUnitarioGrammi.Text)


            dbFattoreConvUM = CalcolaFattoreConversioneScaricoMagazzino()


            Dim vbArtAbilitaGestMinFatt As Boolean
            Dim sglMinimoFatt As Single
            vbArtAbilitaGestMinFatt = chkAbilitaGestMinFatt.Checked


            If Len2(txtMIsuraMinimFatt.Text) = 0 Then
                sglMinimoFatt = 0.0!
            Else
                sglMinimoFatt = System.Convert.ToSingle(Mod_SqlDataHelper.DbDecimal(txtMIsuraMinimFatt.Text))
            End If

            'MAG ASSOCIATO
            Dim int_NumMagAssociato As Integer
            If cmbMagAssociato.SelectedIndex = 0 Then
                int_NumMagAssociato = 0
            Else
                int_NumMagAssociato = Mod_FunzioniSQL.SQL_RicavaIDMagazzino(cmbMagAssociato.Text)
            End If

            Dim bln_ArtBackup As Boolean
            bln_ArtBackup = chkArtBackup.Checked


            Dim str_ctsFabrikAcfOff As String
            str_ctsFabrikAcfOff = ""


            Dim strCodArtRDM As String
            strCodArtRDM = ""
            If Len2(txtCodRDM.Text) = 0 Then
                strCodArtRDM = ""
            Else
                strCodArtRDM = Mod_SqlDataHelper.NormalizzaTestoArticolo(txtCodRDM.Text, False)
            End If


            If Registra = True Then
                If LimiteMaxInserimentoSuperatoArticoli() = True Then
                    MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbNewLine &
                            "Per acquistare la versione completa contattare ExampleVendor " & vbNewLine &
                            "email: info@examplevendor.example sito web: http://www.examplevendor.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Try
                        System.Diagnostics.Process.Start("http://www.examplevendor.example")
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If

                If ((Mod_FunzioniSQL.SQL_VerEsistenzaCodArt(strCodArt, Nothing))) Then
                    MessageBoxAutoClose.Show("Codice Articolo esistente!", "Attenzione")
                    txtCodArticolo.Focus()
                    Exit Sub
                End If

                If ((Mod_FunzioniSQL.SQL_VerEsistenzaCodArt(txtCodArtSostituito.Text, Nothing))) Then
                    MessageBoxAutoClose.Show("Codice Articolo Sostituito esistente!", "Attenzione")
                    txtCodArtSostituito.Focus()
                    Exit Sub
                End If

                If Mod_GestBarcodeEVarianti.SQL_verEsistenzaBarcode(strBarcode, Nothing) = True Then
                    MessageBoxAutoClose.Show("Codice a Barre esistente!", "Attenzione")
                    txtBarcode.Focus()
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()
                '################ INSERIMENTO NUOVO ARTICOLO ##############

                Dim filtroRapportoVenditeAcq_IDFornitore As String = ""
                intIDArticolo = SQL_Registra_ARTICOLO(IDTipArt, strCodArt, strCodArtSostituito, Trim(txtCodFornitore.Text), intIDCat, strDescrizione, cmbUmDimensione.Text, IDCodtVendita, intIDfornit, dbPrezzoAcq, Modulo_IvaPredefinita.CalcoloIVA(dbPrezzoAcq, IDCodtVendita), strBarcode, strNoteArticolo, sqQtàMinima, blnProdAssemblato, "", "", "", dbCostoAcq, IDcontoAcq, IDcontoVend, strCampoLibero1, strCampoLibero2, dbSngEcoContributo, 0, PercScontoForn1, PercScontoForn2, PercScontoForn3, strInventario, percivavendita, dbcPeso, StrUnitapeso, intIDTipoDiTaglia, filtroRapportoVenditeAcq_IDFornitore, curCostoEffettivo, curImportoFissoProntaCassa, bln_soggDetrFiscale, bln_scaricaSoloPrezzListino_NoDetrazFisc, curPercDetraz, vbArt_AbilitaGestColli, dbColliPerConfez, vbArtAbilitaGestMinFatt, sglMinimoFatt, strNewMarca, intIDSottoCat, strNomeCollezione, strNomeFornit, int_NumMagAssociato, sqQtàRiordino, PercScontoForn4, PercScontoForn5, dbcAltezza, dbcLunghezza, dbcProfondita, dbcDiametro, bln_ecommerce, bln_ArtBackup, strCodArtRDM)

                txtIDArticolo.Text = intIDArticolo

                AggiornaCampiConversioneScaricoMagazzinoArticolo(intIDArticolo, vbScaricoMagConConversioneUM, dbPesoScaricoMag, dbFattoreConvUM)

                Me.lblEticFolderImage.Visible = True
                Me.lblPathFolderImage.Visible = True
                Me.lblPathFolderImage.Text = TextPathImage(intIDArticolo)

                Sql_InserisciInTabBARCODE_VARIANTI_Articoli(intIDArticolo, strBarcode)

                'aggiornamento lastcountbarcode (solo se barcode valorizzato nei parametri)
                If intLastCountBarcode <> 0 Then
                    cl._sql_comando_BelbeRel("UPDATE TAB_PARAMETRI SET LastCountBarcode = " & intLastCountBarcode)
                End If

                If dgElementiArtAss.RowCount <> 0 Then
                    RegistraElementiProdAssemblato(intIDArticolo)
                End If

                ConteggioTotArticoli()


                filldatasetandview(intIDArticolo)


                RegistraPrezziListino(intIDArticolo, IDCodtAcq)
                If IDTipArt <> 5 Then
                    If IDTipArt = 4 Then 'articolo con varianti ?
                        PopolaDgTaglieEColori(intIDArticolo, intIDTipoDiTaglia)


                    End If

                    panMovimentiArticolo.Enabled = True

                    If VariabiliGlobali._ServAttivoPrestaShop = 1 Then
                        ReimpStatoSincrPrestaShop(intIDArticolo)
                    End If

                End If
                Me.Cursor = Cursors.Default
                Attendere.Close()
                MessageBoxAutoClose.Show("Registrazione articolo effettuata!", My.Application.Info.Title)

                btnRegArt.Text = "Modifica" 'cambia il testo del pulsante
                MnuInseriscieDuplica.Text = "Duplica"
                Registra = False

                If VerificaFormAperto("selezionaArt") Then
                    Dim setFoc As selezionaArt = Me.Owner
                    setFoc.SpostaUltimaRiga()

                End If


            Else
                intIDArticolo = Mod_SqlDataHelper.DbInteger(txtIDArticolo.Text)

                Dim int_IDTipArt As Integer
                int_IDTipArt = Mod_FunzioniSQL.SQL_RicavaIDTipologiaArticolo(intIDArticolo)
                If int_IDTipArt <> IDTipArt Then
                    Dim sqlCountMovArt As String = "SELECT COUNT(*) FROM MovimentazioneArticoli WHERE (IDMovArticoli > 0) AND (IDArticolo = " & intIDArticolo & ")"
                    Dim cnt As Integer
                    If clUSB.USB_Serv_Backup_Active = True AndAlso bln_ArtBackup = True Then
                        If clUSB.USB_Drive_Backup_IsGone() Then
                            If bln_ArtBackup = True Then 'se sto modificando un articolo sul server
                                cnt = clUSB._sqlScalar_int(sqlCountMovArt)
                            End If
                        End If
                    Else
                        cnt = cl._sqlScalar_int(sqlCountMovArt, Nothing)
                    End If

                    If cnt > 0 Then

                        If MessageBox.Show("Attenzione è stata modificata la tipologia dell'articolo " & vbNewLine &
                                "ma esistono dei movimenti associati. " & vbNewLine &
                                " " & vbNewLine &
                                "Confermi anche la modifica della tipologia? " & vbNewLine, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                            cmbTipologiaArticolo.Text = RIcavaNomeTipologiaArt(int_IDTipArt)
                        End If
                    End If
                End If

                IDTipArt = RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text))

                'se esiste il barcode
                If Mod_GestBarcodeEVarianti.SQL_verEsistenzaBarcode(txtBarcode.Text, intIDArticolo) = True Then
                    MessageBoxAutoClose.Show("Codice a Barre esistente!", "Attenzione")
                    txtBarcode.Focus()
                    Exit Sub
                End If

                'aggiornamento immagine codice a barre (se cambiato)
                Mod_GestBarcodeEVarianti.ProcedAggiornImgBarcode(intIDArticolo, Trim(txtBarcode.Text))

                'se esiste il codice articolo
                If ((Mod_FunzioniSQL.SQL_VerEsistenzaCodArt(strCodArt, intIDArticolo))) Then
                    MessageBoxAutoClose.Show("Codice Articolo esistente!", "Attenzione")
                    txtCodArticolo.Focus()
                    Exit Sub
                End If

                If ((Mod_FunzioniSQL.SQL_VerEsistenzaCodArt(txtCodArtSostituito.Text, intIDArticolo))) Then
                    MessageBoxAutoClose.Show("Codice Articolo sostituito esistente!", "Attenzione")
                    txtCodArtSostituito.Focus()
                    Exit Sub
                End If


                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()

                SQL_AggARTICOLI(intIDArticolo, IDTipArt, strCodArt, strCodArtSostituito, Trim(txtCodFornitore.Text), intIDCat, strDescrizione, Trim(cmbUmDimensione.Text), IDCodtVendita, dbPrezzoAcq, Modulo_IvaPredefinita.CalcoloIVA(dbPrezzoAcq, IDCodtVendita), strBarcode, strNoteArticolo, sqQtàMinima, blnProdAssemblato, opzProdottoSfuso.Checked, "", "", "", dbCostoAcq, IDcontoAcq, IDcontoVend, strCampoLibero1, strCampoLibero2, dbSngEcoContributo, strInventario, PercScontoForn1, PercScontoForn2, PercScontoForn3, percivavendita, dbcPeso, StrUnitapeso, intIDTipoDiTaglia, curCostoEffettivo, curImportoFissoProntaCassa, bln_soggDetrFiscale, bln_scaricaSoloPrezzListino_NoDetrazFisc, curPercDetraz, vbArt_AbilitaGestColli, dbColliPerConfez, vbArtAbilitaGestMinFatt, sglMinimoFatt, strNewMarca, intIDSottoCat, strNomeCollezione, strNomeFornit, intIDfornit, int_NumMagAssociato, sqQtàRiordino, PercScontoForn4, PercScontoForn5, dbcAltezza, dbcLunghezza, dbcProfondita, dbcDiametro, bln_ecommerce, bln_ArtBackup, strCodArtRDM)


                'aggiornamento campi x conversione u.m. scarico magazzino
                AggiornaCampiConversioneScaricoMagazzinoArticolo(intIDArticolo, vbScaricoMagConConversioneUM, dbPesoScaricoMag, dbFattoreConvUM)


                Dim setting_aggCodArtInMov As Boolean = cl.sqlScalar_bit("SELECT AggiornaCodArtInMovimenti FROM TAB_PARAMETRI")
                If setting_aggCodArtInMov = True Then

                    If bln_ArtBackup = False Then 'articolo di BM

                        'aggiornamento codice articolo nella tabella dei movimenti (solo se è cambiato)
                        Dim Str_oldCodArt As String
                        Str_oldCodArt = cl.sqlScalar_str(String.Format("SELECT CodiceArticolo from MovimentazioneArticoli WHERE IDArticolo = {0}", intIDArticolo))

                        If Len2(Str_oldCodArt) <> 0 And Len2(strCodArt) <> 0 Then
                            If Trim(Str_oldCodArt) <> Trim(strCodArt) Then
                                If MessageBox.Show("Attenzione è stato modificato il codice articolo " & vbNewLine &
                                    "da: " & Str_oldCodArt & vbNewLine &
                                    "a: " & strCodArt & vbNewLine &
                                        " " & vbNewLine &
                                        "Confermi l'aggiornamento del codice articolo nella tabella dei movimenti? " & vbNewLine, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                    cl._sql_comando(String.Format("UPDATE MovimentazioneArticoli SET CodiceArticolo = '{0}' WHERE IDArticolo = {1}", Apici(strCodArt), intIDArticolo), "")
                                End If
                            End If
                        End If

                    Else 'articolo di BMCAL


                        'aggiornamento codice articolo nella tabella dei movimenti (solo se è cambiato)
                        Dim Str_oldCodArt As String = clUSB._sqlScalar_str(String.Format("SELECT CodiceArticolo from MovimentazioneArticoli WHERE IDArticolo = {0}", intIDArticolo))

                        If Len2(Str_oldCodArt) <> 0 And Len2(strCodArt) <> 0 Then
                            If Trim(Str_oldCodArt) <> Trim(strCodArt) Then
                                If MessageBox.Show("Attenzione è stato modificato il codice articolo " & vbNewLine &
                                    "da: " & Str_oldCodArt & vbNewLine &
                                    "a: " & strCodArt & vbNewLine &
                                        " " & vbNewLine &
                                        "Confermi l'aggiornamento del codice articolo nella tabella dei movimenti? " & vbNewLine, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                    cl._sql_comando(String.Format("UPDATE MovimentazioneArticoli SET CodiceArticolo = '{0}' WHERE IDArticolo = {1}", Apici(strCodArt), intIDArticolo), clUSB.USB_ConnStringDb)
                                End If
                            End If
                        End If

                    End If
                End If

                'aggiornamento descrizione in ARTICOLI_CLIENTE
                If cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI_CLIENTE WHERE IDArticolo = " & intIDArticolo, Nothing) > 0 Then
                    UpdateDescrizioneArtInARTICOLI_CLIENTE(intIDArticolo, strDescrizione)
                End If


                If cl.sqlScalar_bit("SELECT COUNT(*) FROM BARCODE_VARIANTI WHERE IDArticolo = " & intIDArticolo) Then 'se esiste vai in update, altrimenti vai in insert
                    'UPDATE
                    cl._sql_comando("UPDATE BARCODE_VARIANTI SET [Barcode] = '" & Trim(Apici(strBarcode)) & "' WHERE IDArticolo = " & intIDArticolo & " AND Tipologia = 'Articolo'", "")
                Else
                    If Len2(strBarcode) <> 0 Then
                        Sql_InserisciInTabBARCODE_VARIANTI_Articoli(intIDArticolo, strBarcode)
                    End If
                End If

                'aggiornamento lastcountbarcode (solo se barcode valorizzato nei parametri)
                If intLastCountBarcode <> 0 Then
                    cl._sql_comando_BelbeRel("UPDATE TAB_PARAMETRI SET LastCountBarcode = " & intLastCountBarcode)
                End If

                ModificaPrezziListino(intIDArticolo, IDCodtAcq)

                If SQL_VerifEsistIDArtInARTICOLI_PROD(intIDArticolo) Then
                    SQL_EliminaInArticolo_Prod(intIDArticolo)
                    RegistraElementiProdAssemblato(intIDArticolo)
                    dgElementiArtAss.Rows.Clear()
                    FiltraArtAssemblXIDArticolo(intIDArticolo)
                Else
                    RegistraElementiProdAssemblato(intIDArticolo)
                    dgElementiArtAss.Rows.Clear()
                    FiltraArtAssemblXIDArticolo(intIDArticolo)
                End If


                If IDTipArt = 4 Then 'articolo con varianti ?
                    Dim vbIDTipDiTaglia As Integer
                    If Len2(cmbTipoDiTaglia.Text) = 0 Then
                        vbIDTipDiTaglia = 0
                    Else
                        vbIDTipDiTaglia = ValoreSelezionatoComboInteger(cmbTipoDiTaglia, 0)
                    End If
                    PopolaDgTaglieEColori(intIDArticolo, vbIDTipDiTaglia)
                End If

                SQL_AggiornaPrezzoInARTICOLI_PROD(intIDArticolo, dbPrezzoAcq, IDCodtVendita, strCodArt, strDescrizione, intIDCat, IDTipArt)
                FiltraRapportoVenditeAcqXIDArt(intIDArticolo)


                CalcolaTotaliDett()

                If VariabiliGlobali._ServAttivoPrestaShop = 1 Then
                    ReimpStatoSincrPrestaShop(intIDArticolo)
                End If

                Me.Cursor = Cursors.Default
                Attendere.Close()

                MessageBoxAutoClose.Show("Variazione articolo effettuata", "Attenzione")
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message & vbNewLine & "Codice errore: " & Err.Number & vbNewLine & "Sub InserisciModificaArticolo", "Attenzione")
            Me.Cursor = Cursors.Default
            Attendere.Close()
        End Try
    End Sub

    Public Sub verificaInserimento()

        txtDescrizione.Text = NormalizzaDescrizioneArticolo(txtDescrizione.Text)

        If Len2(txtDescrizione.Text) = 0 Then
            MessageBoxAutoClose.Show("ATTENZIONE: Inserire la Descrizione.", "Attenzione")
            txtDescrizione.Focus()
            campiOK = False
            Exit Sub
        End If


        If Len2(cmbCodiceIVA.Text) = 0 Then
            MessageBoxAutoClose.Show("ATTENZIONE: Inserire l'Aliquota IVA.", "Attenzione")
            cmbCodiceIVA.Focus()
            campiOK = False
            Exit Sub
        End If

        If RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text)) = 4 Then 'articolo con varianti
            If ValoreSelezionatoComboInteger(cmbTipoDiTaglia, 0) = 0 Then
                MessageBoxAutoClose.Show("ATTENZIONE: Per gli articoli con varianti è necessario specificare il set di Taglie.", "Attenzione")

                Dim pageIndex As Integer = TabPanello.TabPages.IndexOf(TabTaglieEColori)
                TabPanello.SelectedIndex = pageIndex
                cmbTipoDiTaglia.Focus()
                campiOK = False
                Exit Sub
            End If
        End If


        If txtQtàMinima.Text = "" Then
            txtQtàMinima.Text = 0
            campiOK = True
        End If

        If txtQtàRiordino.Text = "" Then
            txtQtàRiordino.Text = 0
            campiOK = True
        End If

        If Not chkScaricoMagazzinoConConversioneUM Is Nothing Then
            If chkScaricoMagazzinoConConversioneUM.Checked = True Then
                If Len2(cmbUmDimensione.Text) = 0 Then
                    MessageBoxAutoClose.Show("ATTENZIONE: per usare lo scarico con conversione unità è necessario indicare la U.M. di vendita.", "Attenzione")
                    cmbUmDimensione.Focus()
                    campiOK = False
                    Exit Sub
                End If

                If Len2(cmbUmPeso.Text) = 0 Then
                    MessageBoxAutoClose.Show("ATTENZIONE: per usare lo scarico con conversione unità è necessario indicare la U.M. di scarico magazzino.", "Attenzione")
                    cmbUmPeso.Focus()
                    campiOK = False
                    Exit Sub
                End If
                If Mod_SqlDataHelper.DbDecimal(txtPesoUnitarioGrammi.Text) <= 0 Then
                    MessageBoxAutoClose.Show("ATTENZIONE: per usare lo scarico con conversione unità devi indicare il peso di 1 pezzo in grammi.", "Attenzione")
                    txtPesoUnitarioGrammi.Focus()
                    campiOK = False
                    Exit Sub
                End If
            End If
        End If

        campiOK = True

    End Sub


    Public Sub Elimina()
        If Len2(txtIDArticolo.Text) <> 0 Then

            If ModSQl_VerificaEliminazione.SQL_ConsentiEliminArticolo(txtIDArticolo.Text, False) = False Then Exit Sub

            Dim pressbutton As String
            pressbutton = MessageBox.Show("vuoi eliminare il record corrente?", "conferma eliminazione", MessageBoxButtons.YesNo)

            Select Case pressbutton
                Case vbYes


                    ModSQL_ProcEliminazArticolo.SQL_ProcEliminazioneArticolo(txtIDArticolo.Text)

                    ConteggioTotArticoli()

                    btnRegArt.Text = "Inserisci"

                    PulisciCampi()
                    NuovoArticolo()


                Case vbNo
                    Exit Sub
            End Select

        End If
    End Sub

    Private Sub btnEliminaArt_Click(sender As Object, e As EventArgs)
        Elimina()
        ConteggioTotArticoli()
    End Sub
    Public Sub NextControl(sender As Object, e As KeyPressEventArgs)
        If (e.KeyChar = ChrW(Keys.Enter)) Then
            e.Handled = True
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        YellowColor(Me.txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(Me.txtBarcode)
    End Sub

    Private Sub cmbCat_GotFocus(sender As Object, e As EventArgs) Handles cmbCat.GotFocus
        YellowColor(Me.cmbCat)
    End Sub

    Private Sub cmbCat_LostFocus(sender As Object, e As EventArgs) Handles cmbCat.LostFocus
        WhiteColor(Me.cmbCat)
    End Sub

End Class
