Imports System.IO

Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the second settings tab from four sources: the settings store (_VisStatoCampoTesto and
    ''' _VisStatoCheckBox), the TAB_PARAMETRI rows, Tab_TipoConto lookups, and module-level values.
    ''' Only after every control is filled is intNUmApertureSk2 set to 1.
    ''' </summary>
    Sub DatiScheda2()
        '-------DETTAGLI

        txtPercRicaricoMinimo.Text = _VisStatoCampoTesto("txtPercRicaricoMinimo", "")
        ' The option is restored before the enable check further down, so the text box's Enabled
        ' state follows the stored value rather than the designer default.
        opzPercRicaricoMinimo.Checked = _VisStatoCheckBox("opzPercRicaricoMinimo", "")

        ' Indexes 0 to 5 map to fixed combo labels; for example 3 shows "Articolo con Numero
        ' Seriale". Any other index matches no Case and leaves the combo text as it was.
        Dim varIdTipologia As Integer = _IndicePredefinito("IDTipologiaArticoloPredef")
        Select Case varIdTipologia
            Case 0
                cmbTipologiaArticoloPredef.Text = "Articolo con Magazzino"
            Case 1
                cmbTipologiaArticoloPredef.Text = "Articolo Assemblato"
            Case 2
                cmbTipologiaArticoloPredef.Text = "Articolo Con Lotti/Scadenze"
            Case 3
                cmbTipologiaArticoloPredef.Text = "Articolo con Numero Seriale"
            Case 4
                cmbTipologiaArticoloPredef.Text = "Articolo Taglie e Colori"
            Case 5
                cmbTipologiaArticoloPredef.Text = "Articolo/Servizio Senza Magazzino"
        End Select

        ' Each of these checkboxes is stored under a key equal to its own control name, with an
        ' empty second argument.
        chkMaxDocVendita.Checked = _VisStatoCheckBox("chkMaxDocVendita", "")
        chkMaxDocAcquisti.Checked = _VisStatoCheckBox("chkMaxDocAcquisti", "")
        chkMaxRicercaArticoli.Checked = _VisStatoCheckBox("chkMaxRicercaArticoli", "")
        chkMaxElencoArticoli.Checked = _VisStatoCheckBox("chkMaxElencoArticoli", "")
        chkMaxMovimentiArticoli.Checked = _VisStatoCheckBox("chkMaxMovimentiArticoli", "")
        chkMaxInventario.Checked = _VisStatoCheckBox("chkMaxInventario", "")
        chkMaxArchivioDoc.Checked = _VisStatoCheckBox("chkMaxArchivioDoc", "")
        chkMaxGestPagamenti.Checked = _VisStatoCheckBox("chkMaxGestPagamenti", "")

        ' The minimum-markup text box is editable only while its option is checked.
        If opzPercRicaricoMinimo.Checked Then
            txtPercRicaricoMinimo.Enabled = True
        Else
            txtPercRicaricoMinimo.Enabled = False
        End If

        ' The stored value is the name of the radio button to select, and each branch checks
        ' exactly one of the three. If the value matches none of the names, all three keep their
        ' current state. Each ElseIf calls _VisStatoCampoTesto again, so the setting can be read
        ' up to three times.
        If _VisStatoCampoTesto("PrezzoArticoloInDoc", "") = "opzPrzListinoEScNominativo" Then
            opzPrzListinoEScNominativo.Checked = True
            opzPrzEScAssociati.Checked = False
            opzUltimoPrezzoCliente.Checked = False
        ElseIf _VisStatoCampoTesto("PrezzoArticoloInDoc", "") = "opzPrzEScAssociati" Then
            opzPrzListinoEScNominativo.Checked = False
            opzPrzEScAssociati.Checked = True
            opzUltimoPrezzoCliente.Checked = False
        ElseIf _VisStatoCampoTesto("PrezzoArticoloInDoc", "") = "opzUltimoPrezzoCliente" Then
            opzPrzListinoEScNominativo.Checked = False
            opzPrzEScAssociati.Checked = False
            opzUltimoPrezzoCliente.Checked = True
        End If


        ' The HTTP timeout is shown in the combo as text.
        Dim TimeOutValue As String = Convert.ToString(StatoConnessione._timeHttpValue)

        cmbTimeout.Text = TimeOutValue

        '_____________________________________________________________
        Dim i As Integer
        Dim CodContoCassa As String
        Dim CodContoContanti As String
        Dim CodContoCassaP As String
        Dim CodContoContantiP As String
        Dim Ds_ParametriF As Data.DataSet = New Data.DataSet
        ' The returned dataset replaces the empty one created above. The loop runs once per row,
        ' so with several rows the last row's values remain in the controls. With no rows, none of
        ' the four account codes used by the Tab_TipoConto query below is assigned.
        Ds_ParametriF = cl._DataSet("SELECT * FROM TAB_PARAMETRI", "TAB_PARAMETRI")
        For i = 0 To Ds_ParametriF.Tables(0).Rows.Count - 1
            ' OrElse skips the comparison with 0 when the field is DBNull. A null or 0 rate falls
            ' back to SQL_RicavaIDCodIvaPredef. A stored 7 instead puts "7" in txtIDCodIva and the
            ' description for id 7 beside it.
            If Ds_ParametriF.Tables(0).Rows(i)("AliquotaPredef") Is DBNull.Value OrElse Ds_ParametriF.Tables(0).Rows(i)("AliquotaPredef") = 0 Then
                Dim varDatoPred As Integer = SQL_RicavaIDCodIvaPredef()
                txtIDCodIva.Text = varDatoPred
                txtAliqIvaPredef.Text = SQL_RicavaDescrIva(varDatoPred)
            Else
                Dim varDatoPred As Integer = Ds_ParametriF.Tables(0).Rows(i)("AliquotaPredef")
                txtIDCodIva.Text = varDatoPred
                txtAliqIvaPredef.Text = SQL_RicavaDescrIva(varDatoPred)
            End If

            If Ds_ParametriF.Tables(0).Rows(i)("IDUmPredef") Is DBNull.Value Then
                txtIDUMPredef.Text = Nothing
                txtUmPredef.Text = Nothing
            Else
                ' The id is written to the text box and then read back with CInt for the unit
                ' lookup, so the lookup uses the text box content.
                txtIDUMPredef.Text = Ds_ParametriF.Tables(0).Rows(i)("IDUmPredef")
                txtUmPredef.Text = SQL_RicavaUMdaId(CInt(txtIDUMPredef.Text))
            End If

            ' The weight unit is shown as stored, with no id lookup.
            If Ds_ParametriF.Tables(0).Rows(i)("UmPesoPredef") Is DBNull.Value Then
                txtUmPredefPeso.Text = Nothing
            Else
                txtUmPredefPeso.Text = Ds_ParametriF.Tables(0).Rows(i)("UmPesoPredef")
            End If


            If Ds_ParametriF.Tables(0).Rows(i)("IDCategoriaPredef") Is DBNull.Value Then
                txtIDCategPredef.Text = Nothing
                txtCategPredef.Text = Nothing
            Else
                txtIDCategPredef.Text = Ds_ParametriF.Tables(0).Rows(i)("IDCategoriaPredef")
                txtCategPredef.Text = SQL_RicavacategoriaXID(CInt(txtIDCategPredef.Text))
            End If

            If Ds_ParametriF.Tables(0).Rows(i)("IDMagazzinoPredef") Is DBNull.Value Then
                txtIDMagazzinoPredef.Text = Nothing
                txtMagPredef.Text = Nothing
            Else
                txtIDMagazzinoPredef.Text = Ds_ParametriF.Tables(0).Rows(i)("IDMagazzinoPredef")
                txtMagPredef.Text = SQL_RicavaNomeMagazzino(CInt(txtIDMagazzinoPredef.Text))
            End If
            ' A null value here defaults to checked, unlike the other nullable flags in this loop,
            ' which default to unchecked.
            If Ds_ParametriF.Tables(0).Rows(i)("MovimentaArticoloQtaZero") Is DBNull.Value Then
                opzMovimentaArtSottoScorta.Checked = True
            Else
                opzMovimentaArtSottoScorta.Checked = Ds_ParametriF.Tables(0).Rows(i)("MovimentaArticoloQtaZero")
            End If
            ' These three fields are assigned with no DBNull check, unlike the flags around them.
            opzIncrQuantitòSullaRiga.Checked = Ds_ParametriF.Tables(0).Rows(i)("IncrementaQtaInRigaDoc")
            opzInsLottoConScadImmediata.Checked = Ds_ParametriF.Tables(0).Rows(i)("ProponiLottoScadImmediata")
            ' When DisabilitaPerSmart returns True, login is forced off whatever the row holds.
            If DisabilitaPerSmart() = True Then
                opzLogin.Checked = False
            Else
                opzLogin.Checked = Ds_ParametriF.Tables(0).Rows(i)("DBAttivaLogin")
            End If


            If Ds_ParametriF.Tables(0).Rows(i)("verificaInsCodFiscale") Is DBNull.Value Then
                opzCodFiscaleObbligatorio.Checked = False
            Else
                opzCodFiscaleObbligatorio.Checked = Ds_ParametriF.Tables(0).Rows(i)("verificaInsCodFiscale")
            End If

            If Ds_ParametriF.Tables(0).Rows(i)("verificaInsPiva") Is DBNull.Value Then
                opzPivaObbligatorio.Checked = False
            Else
                opzPivaObbligatorio.Checked = Ds_ParametriF.Tables(0).Rows(i)("verificaInsPiva")
            End If

            ' Runs once per row, but its values come from cl properties, not from the row, so
            ' every pass shows the same accounts.
            ReadTextContiPredef()


            ' The four contropartita codes are kept for the Tab_TipoConto query after the loop.
            ' UBanca goes into CodContoContantiP, EBanca into CodContoCassaP, ECassa into
            ' CodContoCassa and UCassa into CodContoContanti, and the matching loop below relies
            ' on this pairing.
            CodContoContantiP = Ds_ParametriF.Tables(0).Rows(i)("CodContoUBanca")
            CodContoCassaP = Ds_ParametriF.Tables(0).Rows(i)("CodContoEBanca")
            CodContoCassa = Ds_ParametriF.Tables(0).Rows(i)("CodContoECassa")
            CodContoContanti = Ds_ParametriF.Tables(0).Rows(i)("CodContoUCassa")

            ' The withholding percentage is shown as stored, with no DBNull check.
            txtRitAcconto.Text = Ds_ParametriF.Tables(0).Rows(i)("PercRitAcconto")

            opzAvvisaQtaInferiore.Checked = Ds_ParametriF.Tables(0).Rows(i)("AvvisaQtaInferiore")

            If Ds_ParametriF.Tables(0).Rows(i)("AvvisaQtaInferioreAConfezione") Is DBNull.Value Then
                chkAvvisaQtaInseritainferioreColle.Checked = False
            Else
                chkAvvisaQtaInseritainferioreColle.Checked = Ds_ParametriF.Tables(0).Rows(i)("AvvisaQtaInferioreAConfezione")
            End If

            ' The eco-contribution flag is assigned directly, so a null value is not given a
            ' default here.
            opzEcoContributo.Checked = Ds_ParametriF.Tables(0).Rows(i)("EcoContributo")

            If Ds_ParametriF.Tables(0).Rows(i)("CentriDiCosto") Is DBNull.Value Then
                opzCentriDiCosto.Checked = False
            Else
                opzCentriDiCosto.Checked = Ds_ParametriF.Tables(0).Rows(i)("CentriDiCosto")
            End If

            'Legge visualizzazione numeri
            cmbNumDecPrezzi.Text = Ds_ParametriF.Tables(0).Rows(i)("NumDecPrezzo")
            ' Price, quantity and document-total decimals come from the row. Colli and discount
            ' decimals come from the settings store.
            cmbNumDecimaliQta.Text = Ds_ParametriF.Tables(0).Rows(i)("NumDecQta")
            cmbNumDecTotDoc.Text = Ds_ParametriF.Tables(0).Rows(i)("NumDecTotaliDoc")
            ' Only these two decimal combos are read through _VisStatoCampoTesto, keyed by their
            ' own control names.
            cmbNumDecimaliColli.Text = _VisStatoCampoTesto("cmbNumDecimaliColli", "")
            cmbNumDecimaliSconti.Text = _VisStatoCampoTesto("cmbNumDecimaliSconti", "")

            If Ds_ParametriF.Tables(0).Rows(i)("GeneraBarcode") Is DBNull.Value Then
                opzBarcodeAutom.Checked = False
            Else
                opzBarcodeAutom.Checked = Ds_ParametriF.Tables(0).Rows(i)("GeneraBarcode")
            End If

            'parametri per RDM
            Dim bitUsaRDMv As Boolean = False
            ' A null UsaRDMPerArticolo is treated as False.
            If Ds_ParametriF.Tables(0).Rows(i)("UsaRDMPerArticolo") Is DBNull.Value Then
                bitUsaRDMv = False
            Else
                bitUsaRDMv = Ds_ParametriF.Tables(0).Rows(i)("UsaRDMPerArticolo")
            End If
            ' When true, the single global code box is shown and filled, with null becoming an
            ' empty string. Otherwise the box is hidden and cleared, and the per-article option is
            ' checked. The true branch does not touch chkRMDspecificoPerArticolo.
            If bitUsaRDMv = True Then
                chkRMDunico.Checked = True
                txtCodRDMUnico.Visible = True
                Dim strCodiceRDMGlobalev As String = ""

                If Ds_ParametriF.Tables(0).Rows(i)("CodiceRDMGlobale") Is DBNull.Value Then
                    strCodiceRDMGlobalev = ""
                Else
                    strCodiceRDMGlobalev = Ds_ParametriF.Tables(0).Rows(i)("CodiceRDMGlobale")
                End If

                txtCodRDMUnico.Text = strCodiceRDMGlobalev

            Else
                chkRMDunico.Checked = False
                txtCodRDMUnico.Visible = False
                txtCodRDMUnico.Text = ""
                chkRMDspecificoPerArticolo.Checked = True
            End If

        Next
        ' From here on the values come from module-level settings, outside the row loop.
        txtPathArticoliDaOrdinare.Text = Mod_CreaFileConfig._PathFileRegNoteArtDaOrdinare

        opzAutoSizeRows.Checked = _ReadAutoSizeRows

        ' Lot and serial options are usable only when DisabilitaPerSmart is False and
        ' _GestLottiSeriali is on. In the smart branch the Checked states of the lot-date and
        ' quick-load options are left as they are.
        If DisabilitaPerSmart() = False Then
            chkAbiitaLottiSeriali.Checked = _GestLottiSeriali
            If _GestLottiSeriali = False Then
                opzDataProduzLotto.Enabled = False
                opzInsLottoConScadImmediata.Enabled = False
                opzCaricoRapArtConSeriale.Enabled = False
                lnkImpostaBarcodeSeriale.Enabled = False
            Else
                opzDataProduzLotto.Enabled = True
                opzInsLottoConScadImmediata.Enabled = True
                opzCaricoRapArtConSeriale.Enabled = True
                lnkImpostaBarcodeSeriale.Enabled = True
            End If
            opzDataProduzLotto.Checked = _DataProdLottoUgualeADataDoc()
            opzCaricoRapArtConSeriale.Checked = _CaricoScaricoRapidoArtSeriale()
        Else
            chkAbiitaLottiSeriali.Checked = False
            chkAbiitaLottiSeriali.Enabled = False
            opzDataProduzLotto.Enabled = False
            opzInsLottoConScadImmediata.Enabled = False
            opzCaricoRapArtConSeriale.Enabled = False
            lnkImpostaBarcodeSeriale.Enabled = False
        End If

        ' "Locale" and "NoCopia" both select the local option and show the fixed folder, for
        ' example DirectoryPath\strCartellaArchivio\AllegatiArticoli. Only "Personalizzato" shows
        ' the browse button and the stored path. Any other value leaves these controls unchanged.
        Select Case _tipologiaPathArticoli()
            Case "Locale"
                opzParCopyImgLocalArt.Checked = True
                btnPathAllegatiArticoli.Visible = False
                txtPathAllegatiImgArticoli.Visible = True
                Dim pathAllegatiArti As String = Path.Combine(My.Application.Info.DirectoryPath, strCartellaArchivio, "AllegatiArticoli")
                txtPathAllegatiImgArticoli.Text = pathAllegatiArti
            Case "NoCopia"
                opzParCopyImgLocalArt.Checked = True
                btnPathAllegatiArticoli.Visible = False
                txtPathAllegatiImgArticoli.Visible = True
                Dim pathAllegatiArti As String = Path.Combine(My.Application.Info.DirectoryPath, strCartellaArchivio, "AllegatiArticoli")
                txtPathAllegatiImgArticoli.Text = pathAllegatiArti
            Case "Personalizzato"
                opzParCopyImgPathPersonArt.Checked = True
                btnPathAllegatiArticoli.Visible = True
                txtPathAllegatiImgArticoli.Visible = True
                txtPathAllegatiImgArticoli.Text = Trim(_pathAllegatiArticoli)
        End Select

        'REPAIR E TICKET
        If DisabilitaPerSmart() = True Then
            ' In smart mode the days-before-expiry box is not loaded.
            opzAvvisaScadenze.Checked = False
        Else
            txtNumGGPreavvScad.Text = _NumGGPreavvScad()
            opzAvvisaScadenze.Checked = _AvvisaScadenze()
        End If

        ' imposto la tipologia valuta
        Dim s As String = "SELECT * FROM  Tab_TipoConto WHERE CodContropartita = '" & Replace(CodContoContantiP, "'", "''") & "' OR CodContropartita = '" & Replace(CodContoCassaP, "'", "''") & "' OR CodContropartita = '" & Replace(CodContoContanti, "'", "''") & "' OR CodContropartita = '" & Replace(CodContoCassa, "'", "''") & "'"
        ' The query above doubles single quotes, so a code such as O'1 becomes 'O''1' and stays a
        ' valid string literal.
        Dim ds As New Data.DataSet
        ds = cl._DataSet(s, "Tab_TipoConto")

        Dim i1 As Integer
        Dim resp As String
        ' Each returned row fills the first slot whose code it equals, checked in the order
        ' UBanca, EBanca, UCassa, ECassa. If two settings share one code, only the earliest slot
        ' is filled and the later ones stay unchanged. Slots whose code is not found in
        ' Tab_TipoConto are left as they were.
        For i1 = 0 To ds.Tables(0).Rows.Count - 1
            resp = ds.Tables(0).Rows(i1)("CodContropartita")
            If resp = CodContoContantiP Then
                txtCodContropUBanca.Text = ds.Tables(0).Rows(i1)("CodContropartita")
                txtDescrContropUBanca.Text = ds.Tables(0).Rows(i1)("Descrizione")
                txtTipologiaUBanca.Text = ds.Tables(0).Rows(i1)("Tipologia")
            ElseIf resp = CodContoCassaP Then
                txtCodContropEBanca.Text = ds.Tables(0).Rows(i1)("CodContropartita")
                txtDescrContropEBanca.Text = ds.Tables(0).Rows(i1)("Descrizione")
                txtTipologiaEBanca.Text = ds.Tables(0).Rows(i1)("Tipologia")
            ElseIf resp = CodContoContanti Then
                txtCodContropUCassa.Text = ds.Tables(0).Rows(i1)("CodContropartita")
                txtDescrContropUCassa.Text = ds.Tables(0).Rows(i1)("Descrizione")
                txtTipologiaUCassa.Text = ds.Tables(0).Rows(i1)("Tipologia")
            ElseIf resp = CodContoCassa Then
                txtCodContropECassa.Text = ds.Tables(0).Rows(i1)("CodContropartita")
                txtDescrContropECassa.Text = ds.Tables(0).Rows(i1)("Descrizione")
                txtTipologiaECassa.Text = ds.Tables(0).Rows(i1)("Tipologia")
            End If
        Next

        'Legge la tipologia di valuta
        Dim varDato As String
        varDato = _TipoValuta
        ' A currency symbol maps to a combo label, for example "CHF" gives "CHF (Franco
        ' Svizzero)". An unrecognised symbol clears the combo.
        Select Case varDato
            Case "€"
                cmbValuta.Text = "€ (Euro)"
            Case "$"
                cmbValuta.Text = "$ (Dollaro)"
            Case "£"
                cmbValuta.Text = "£ (Sterlina)"
            Case "¥"
                cmbValuta.Text = "¥ (Yen)"
            Case "CHF"
                cmbValuta.Text = "CHF (Franco Svizzero)"
            Case "Fr"
                cmbValuta.Text = "Fr (Franco Svizzero)"
            Case Else
                cmbValuta.Text = ""
        End Select

        ' Percorso FILE PDF
        txtPercorsoFilePDF.Text = _PathFilePDF


        'Legge tipo path Cartella Documenti
        Select Case _tipologiaPathDocumenti()
            ' For documents, "NoCopia" hides both path controls. For articles, the same value
            ' shows the local folder.
            Case "NoCopia"
                opzParNoCopiaDoc.Checked = True
                btnPathAllegatiDoc.Visible = False
                txtPathAllegatiDoc.Visible = False
            Case "Locale"
                opzParLocaleDoc.Checked = True
                btnPathAllegatiDoc.Visible = False
                txtPathAllegatiDoc.Visible = True
                ' The local document folder is built by joining DirectoryPath, strCartellaArchivio
                ' and "AllegatiDoc" with backslashes.
                Dim pathAllegatiDoc = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiDoc"
                txtPathAllegatiDoc.Text = pathAllegatiDoc
            Case "Personalizzato"
                opzParPersonalizzDoc.Checked = True
                btnPathAllegatiDoc.Visible = True
                txtPathAllegatiDoc.Visible = True
                txtPathAllegatiDoc.Text = Trim(_pathAllegatoDocumenti)

        End Select

        'Legge le descrizioni dei pulsanti MODALITA' DI PAGAMENTI
        txtDescrBtn1ModPagVB.Text = _MostraDescrTipoPag1
        ' Four payment-button descriptions and their ids are shown in pairs, button n with id n.
        txtDescrBtn2ModPagVB.Text = _MostraDescrTipoPag2
        txtDescrBtn3ModPagVB.Text = _MostraDescrTipoPag3
        txtDescrBtn4ModPagVB.Text = _MostraDescrTipoPag4
        txtIDModPag1.Text = _MostraIDTipoPag1
        txtIDModPag2.Text = _MostraIDTipoPag2
        txtIDModPag3.Text = _MostraIDTipoPag3
        txtIDModPag4.Text = _MostraIDTipoPag4


        'DATA GRID DETTAGLIO
        dgTestDoc.BackgroundColor = Color.FromArgb(CInt(_BackColorDgDettagli("ColSfondoDGDettagli")))
        ' Both grid colours are stored as ARGB integers, and CInt converts the stored values
        ' before Color.FromArgb.
        dgTestDoc.RowsDefaultCellStyle.BackColor = Color.FromArgb(CInt(_BackColorDgDettagli("ColRIgheDgDettagli")))

        'BARCODE
        PopolaTipoBarcode()

        ' PopolaTipoBarcode runs first, so the combo list is filled before the default type is
        ' set. The default is the Tipo of the row whose predefinito equals 'True'.
        Dim strTipoBarcode As String = cl.sqlScalar_str("SELECT Tipo FROM TabTipiBarcode WHERE predefinito = 'True'").ToString
        cmbTipoBarcode.Text = Trim(strTipoBarcode)

        SelezionaBarcodePredefinito()
        chkInsRapidoBarcodeInDOc.Checked = _InsRapidoBarcodeInDoc()

        ' Set to 1 only after the tab's controls are filled, before the last three checkbox reads.
        intNUmApertureSk2 = 1
        chkLineeDescrInclusione.Checked = _VisStatoCheckBox("chkLineeDescrInclusione", "")
        chkMostraImpostazProdottiCombinati.Checked = _VisStatoCheckBox("chkMostraImpostazProdottiCombinati", "")
        chkTesseraPunti.Checked = _VisStatoCheckBox("chkTesseraPunti", "")


        ' Read by a separate scalar query, not from the dataset used in the loop above.
        Dim boolUpdCodArtiInMov As Boolean = cl.sqlScalar_bit("SELECT AggiornaCodArtInMovimenti FROM TAB_PARAMETRI")
        opzUpdCodArtInMov.Checked = boolUpdCodArtiInMov

        ' This key differs from the control name, unlike the other checkbox keys in this method.
        Dim varBitCodArt As Boolean = _VisStatoCheckBox("SetCodArticoloUgualeBarcode_FormArticoli", "")
        chkCodArticoloUgualeBarcode.Checked = varBitCodArt

    End Sub

    ''' <summary>
    ''' Takes six account ids from cl properties and shows five of them as ids. For all six it runs
    ''' two scalar queries on Tab_TipoConto by IDTipoConto, one for CodConto and one for
    ''' Descrizione, twelve queries in all. The id is placed in the SQL as a quoted literal, for
    ''' example id 12 gives IDTipoConto = '12'.
    ''' </summary>
    Sub ReadTextContiPredef()
        ''LEGGE IDCONTO E CODICE CONTO
        Dim idcontoAcq As Integer = cl.idAcquistoMerce
        Dim idcontoVendita As Integer = cl.idVenditaMerce
        Dim idcontoSpeseAcc As Integer = cl.idSpeseAccessorie
        Dim idContoCassa As Integer = cl.idContoCassaPredefinito
        Dim idContoBanca As Integer = cl.idContoBancaPredefinito
        Dim idCorrispVendita As Integer = cl.idCorrispettiviVenditaPredef

        ' The corrispettivi id has no id text box; only its code and description are shown below.
        txtIDContoAcq.Text = idcontoAcq
        txtIDContoVendite.Text = idcontoVendita
        txtIDContoServizi.Text = idcontoSpeseAcc
        txtIDContoBanca.Text = idContoBanca
        txtIDContoCassa.Text = idContoCassa


        ''Contropartite
        txtCodAcqMerci.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = '" & idcontoAcq & "'")
        txtDescrContropAcqMerce.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & idcontoAcq & "'")

        txtCodVenditaMerci.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = '" & idcontoVendita & "'")
        txtDescrContropVMerce.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & idcontoVendita & "'")

        txtCodVenditaServizi.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = '" & idcontoSpeseAcc & "'")
        txtDescrContropServ.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & idcontoSpeseAcc & "'")

        txtContoCassa.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = '" & idContoCassa & "'")
        txtDescrContoCassa.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & idContoCassa & "'")

        txtContoBanca.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = '" & idContoBanca & "'")
        txtDescrContoBanca.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & idContoBanca & "'")

        txtCodCorrispVendita.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = '" & idCorrispVendita & "'")
        txtDescrCorrispV.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & idCorrispVendita & "'")

    End Sub

    ''' <summary>
    ''' Fills the price-list tab by showing the enabled lists and the rounding flag from
    ''' TAB_PARAMETRI. It then sets intNUmApertureSk3 to 1 once both are loaded.
    ''' </summary>
    Sub DatiScheda3()
        '---------scheda LISTINI

        VisualizzaListiniAbilitati()

        chkArrotondaPrzListini.Checked = cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ")

        intNUmApertureSk3 = 1

    End Sub


End Class
