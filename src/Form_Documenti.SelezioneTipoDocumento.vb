Imports System.Net.Mail
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports GalsaNor.ModSQL_AggDocumenti

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    'ID tipo documento (vedi Select Case intTipoDocumento in Form_Documenti.37)
    Private Enum eTipoDoc As Integer
        Ddt = 1
        Fatture = 2
        OrdineAlFornitore = 4
        OrdiniCliente = 5
        Preventivi = 6
        FatturaProforma = 7
        VenditaDiretta = 8
        RicevuteFiscale = 9
        notediAccredito = 12
        DocumentoDiTrasportoFornitore = 14
    End Enum

    ''' <summary>
    ''' Works out which secondary numbering the electronic invoice uses and fills cmbNr2, txtNumDoc
    ''' and txtNumerazAnno from it. If TAB_PARAMETRI already names one, that name is used directly.
    ''' Otherwise the user is warned, unless they chose earlier to continue without one. The user
    ''' can then continue without numbering or pick one in dlsNumFatture. The pick is saved back to
    ''' TAB_PARAMETRI, so later calls take the first branch.
    ''' </summary>
    Public Sub VerificaNumerazPerFattPA()

        ' Trim turns a value made only of spaces into an empty string, so the Len2 test below
        ' sends that case to the warning branch too.
        Dim NumSecondario As String = Trim(cl.sqlScalar_str("SELECT NumFattPA FROM TAB_PARAMETRI WHERE (IDAzienda = " & intIDAziendaCorrente & ")"))
        'se c'è una numerazione secondaria per Fattura PA
        If Len2(NumSecondario) <> 0 Then

            ' Round-tripping through the short date string drops the time part; only the year is
            ' kept, and it is stored in the shared intAnnoDocumento field.
            Dim l_DtDoc As Date = CDate(DataDocumento.ToShortDateString)
            intAnnoDocumento = CInt(l_DtDoc.Year)

            ' The numbering is keyed by its description text, not by an ID, so cmbNr2 and
            ' SQL_NuovoNumeroDoc both receive the same string that NumFattPA holds.
            cmbNr2.Text = NumSecondario
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, NumSecondario, intTipoDocumento)

            ' The year suffix comes from the document date, not the current date, so a document
            ' dated in a past year shows that year.
            txtNumerazAnno.Text = "/" & CStr(intAnnoDocumento)
        Else
            ' The "NumSecPA_NOIMPOSTATA" state is a remembered answer. True means the user already
            ' chose to go on without a numbering, so no prompt is shown and the number fields are
            ' left untouched.
            Dim bitNonMostPopUpVeni As Boolean = _VisStatoCheckBox("NumSecPA_NOIMPOSTATA", "")

            If bitNonMostPopUpVeni = False Then

                If (MessageBox.Show("Non è stata impostata una numerazione secondaria per la Fatturazione Elettronica." & vbCrLf & "Si desidera proseguire senza averla impostata?" _
                              , "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)) = Windows.Forms.DialogResult.Yes Then
                    _Agg_StatoCheckBox("NumSecPA_NOIMPOSTATA", "", True)
                Else

                    ' Answering No opens the selection dialog modally. dlsNumFatture is prepared
                    ' through IMpostaNumePerFattPA before ShowDialog so it opens in the
                    ' electronic-invoice mode.
                    Dim frm = New dlsNumFatture With {
                        .Text = My.Application.Info.Title & " - Numerazione Secondaria"
                    }
                    frm.IMpostaNumePerFattPA()
                    frm.ShowDialog()

                    ' intElementoSel is a shared field read after the dialog closes; 0 means no
                    ' row was chosen, and the method then leaves the parameters, the remembered
                    ' answer and the number fields unchanged.
                    If intElementoSel = 0 Then
                        MessageBoxAutoClose.Show("Non è stata selezionata nessuna numerazione", "attenzione")
                        Exit Sub
                    End If

                    ' A real choice was made, so the remembered answer goes back to False and the
                    ' warning can appear again if the numbering is ever cleared.
                    _Agg_StatoCheckBox("NumSecPA_NOIMPOSTATA", "", False)

                    Dim l_DtDoc As Date = CDate(DataDocumento.ToShortDateString)
                    intAnnoDocumento = CInt(l_DtDoc.Year)

                    ' Converts the chosen IDNumSec into its Descrizione, because everything
                    ' downstream works with the description string.
                    Dim celementoSel As String = Trim(cl.sqlScalar_str("select Descrizione from TabNumerazioneSec where IDNumSec = " & intElementoSel & "").ToString)
                    cmbNr2.Text = celementoSel

                    ' Single quotes are doubled so a description containing an apostrophe still
                    ' forms a valid SQL string literal.
                    cl.UpdateQuery("UPDATE TAB_PARAMETRI SET [NumFattPA] = '" & Replace(Trim(celementoSel), "'", "''") & "' WHERE (IDAzienda = " & intIDAziendaCorrente & ")")

                    txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, celementoSel, intTipoDocumento)

                    txtNumerazAnno.Text = "/" & CStr(intAnnoDocumento)

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prepares the form for one document type. Per-machine columns in ARTICOLI are ensured first
    ''' and grid column indexes are cached. Shared defaults are then applied, and one Impostazioni_
    ''' method adjusts panels and columns for the type. Settings applied after the Select Case, such
    ''' as cost centres, take precedence over what those methods set. str_TipoFatt only matters when
    ''' intIDTipoDoc is eTipoDoc.Fatture.
    ''' </summary>
    Public Sub SelezionaTipoDoc(ByVal intIDTipoDoc As Integer, ByVal str_TipoFatt As String)

        ' The value from GetHddID is appended to every per-machine column name, so each distinct
        ' value gets its own set of seven ARTICOLI columns.
        strCodHD = GetHddID()

        Col_seleziona = "_seleziona" & strCodHD
        Col_InsQtà = "_InsQtà" & strCodHD
        Col_InsPrzImp = "_InsPrzImp" & strCodHD
        Col_InsPrzIvato = "_InsPrzIvato" & strCodHD
        Col_InsSc1 = "_InsSc1" & strCodHD
        Col_InsSc2 = "_InsSc2" & strCodHD
        Col_InsSc3 = "_InsSc3" & strCodHD

        ' Only the _seleziona column is tested. The other six are created in the same block, so
        ' the code relies on the seven columns always being added together.
        Dim intEsistColonna As Integer = verificaEsistColonnaInDB("ARTICOLI", Col_seleziona)
        If intEsistColonna = 0 Then
            CreaColonnaInDB("ARTICOLI", Col_seleziona, "bit NULL")

            CreaColonnaInDB("ARTICOLI", Col_InsQtà, "real NULL")

            CreaColonnaInDB("ARTICOLI", Col_InsPrzImp, "decimal(18, 6) NULL")

            CreaColonnaInDB("ARTICOLI", Col_InsPrzIvato, "decimal(18, 6) NULL")

            CreaColonnaInDB("ARTICOLI", Col_InsSc1, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc2, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc3, "decimal(18, 3) NULL")

        End If


        'ncolonne del datagrid
        nCol_IDRiga = FnumCol(dgDettagli, "IDRiga")
        ' Each FnumCol result is kept in a form-level field that other code of the form uses to
        ' address dgDettagli cells. The lookups do not depend on visibility, so hiding columns
        ' afterwards does not change them.
        nCol_IDDocumento = FnumCol(dgDettagli, "IDDocumento")
        nCol_NumDoc = FnumCol(dgDettagli, "NumDoc")
        nCol_CodArticolo = FnumCol(dgDettagli, "CodArticolo")
        nCol_categoria = FnumCol(dgDettagli, "categoria")
        nCol_Descrizione = FnumCol(dgDettagli, "Descrizione")
        nCol_UnitàM = FnumCol(dgDettagli, "UnitàM")
        nCol_AliquotaIVA = FnumCol(dgDettagli, "AliquotaIVA")
        nCol_Quantità = FnumCol(dgDettagli, "Quantità")
        nCol_Listino = FnumCol(dgDettagli, "Listino")
        nCol_PrzUnit4dec = FnumCol(dgDettagli, "PrzUnit4dec")
        nCol_PrzIvaEscl = FnumCol(dgDettagli, "PrzIvaEscl")
        ncol_PrzIvaIncl = FnumCol(dgDettagli, "PrzIvaIncl")
        nCol_Sconto1 = FnumCol(dgDettagli, "Sconto1")
        nCol_Sconto2 = FnumCol(dgDettagli, "Sconto2")
        nCol_Sconto3 = FnumCol(dgDettagli, "Sconto3")
        nCol_Sconto4 = FnumCol(dgDettagli, "Sconto4")
        nCol_Sconto5 = FnumCol(dgDettagli, "Sconto5")
        nCol_TotImponibile = FnumCol(dgDettagli, "TotaleImponibile")
        nCol_TotImposta = FnumCol(dgDettagli, "TotaleImposta")
        nCol_IDarticolo = FnumCol(dgDettagli, "IDarticolo")
        nCol_IDCodIva = FnumCol(dgDettagli, "IDCodIva")
        nCol_Anno = FnumCol(dgDettagli, "Anno")
        nCol_IDCategorie = FnumCol(dgDettagli, "IDCategorie")
        nCol_Importo = FnumCol(dgDettagli, "Importo")
        ncol_ImportoIvato = FnumCol(dgDettagli, "ImportoIvato")
        nCol_Provv = FnumCol(dgDettagli, "Provv")
        nCol_percentRic = FnumCol(dgDettagli, "percentRic")
        nCol_prezzoAcquisto = FnumCol(dgDettagli, "prezzoAcquisto")
        ncol_przAcquistoIvato = FnumCol(dgDettagli, "przAcquistoIvato")
        nCol_CalcRitAcconto = FnumCol(dgDettagli, "CalcRitAcconto")
        nCol_Magazzino = FnumCol(dgDettagli, "Magazzino")
        nCol_IDTipoConto = FnumCol(dgDettagli, "IDTipoConto")
        ncol_TipoConto = FnumCol(dgDettagli, "colTipoConto")
        nCol_IDDocIncluso = FnumCol(dgDettagli, "IDDocIncluso")
        nCol_IDTipoDocIncluso = FnumCol(dgDettagli, "IDTipoDocIncluso")
        nCol_ScaricaMagazzino = FnumCol(dgDettagli, "ScaricaMagazzino")
        ncol_SerialeLotto = FnumCol(dgDettagli, "SerialeLotto")
        ncol_DataScadLotto = FnumCol(dgDettagli, "DataScadLotto")
        ncol_IDTipologiaArt = FnumCol(dgDettagli, "IDTipologiaArt")

        ncol_Giacenza = FnumCol(dgDettagli, "Giacenza")

        ncol_Taglia = FnumCol(dgDettagli, "Taglia")
        ncol_Colore = FnumCol(dgDettagli, "Colore")
        ncol_IDColore = FnumCol(dgDettagli, "IDColore")
        ncol_IDTaglia = FnumCol(dgDettagli, "IDTaglia")

        ' These are defaults for every type; Impostazioni_DDT and Impostazioni_VenditaABanco
        ' override Colore/Taglia again from their own column settings.
        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = True
            dgDettagli.Columns("Taglia").Visible = True
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        ' Lot and serial columns also stay hidden whenever _GestLottiSeriali() is False, whatever
        ' the per-type settings say.
        If Not _GestLottiSeriali() Then
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        Else
            dgDettagli.Columns("SerialeLotto").Visible = True
            dgDettagli.Columns("DataScadLotto").Visible = True
            dgDettagli.Columns("DataProdLotto").Visible = True
            dgDettagli.Columns("NomeFornitoreRif").Visible = True
        End If

        ncol_ModListino = FnumCol(dgDettagli, "ModListino")

        nCol_DataProdLotto = FnumCol(dgDettagli, "DataProdLotto")

        ncol_IdFornRif = FnumCol(dgDettagli, "IdFornRiferimento")
        ncol_NomeFornRif = FnumCol(dgDettagli, "NomeFornitoreRif")
        ncol_QtaConsegnata = FnumCol(dgDettagli, "QtaConsegnata")
        ncol_QtaDaConsegnare = FnumCol(dgDettagli, "QtaDaConsegnare")
        nCol_StoricoPrz = FnumCol(dgDettagli, "StoricoPrezzi")

        ncol_CentroDiCosto = FnumCol(dgDettagli, "CentroDiCosto")
        ncol_IDCentroDiCosto = FnumCol(dgDettagli, "IDCentroDiCosto")

        ncol_NumColli = FnumCol(dgDettagli, "NumColli")

        ncol_ProvvigioneFissa = FnumCol(dgDettagli, "col_ProvvigioneFissa")

        'rimuove dal tab la pagina Dati: Spedizione e Targa dei mezzi x i documenti diversi dal ddt 
        TabControl1.TabPages.Remove(TabPageSpedizioni)
        ' Both optional tab pages are removed before the per-type setup. Each Impostazioni_ method
        ' then starts from the same pages and adds back only the ones it needs, for example
        ' Spedizioni for DDT and FatturaElettronica for counter sales.
        TabControl1.TabPages.Remove(TabFatturaElettronica)

        btnCampiFattElttr.Visible = False
        btnMovWMS.Visible = False
        'al max li toglie
        'carica vars var globali

        intTipoDocumento = intIDTipoDoc
        ' The shared intTipoDocumento and strTipoFatt are set before the Impostazioni_ methods
        ' run, so they and any code they call see the new type.
        strTipoFatt = str_TipoFatt

        'setta x le fatture
        If intTipoDocumento = eTipoDoc.Fatture Then
            ' An invoice code other than the four listed leaves strNomeDocumento at whatever value
            ' it held before.
            If strTipoFatt = "FIMM" Then
                strNomeDocumento = "Fattura Immediata"
            ElseIf strTipoFatt = "FACC" Then
                strNomeDocumento = "Fattura Accompagnatoria"
            ElseIf strTipoFatt = "FPRO" Then
                strNomeDocumento = "Fattura Proforma"
            ElseIf strTipoFatt = "FNDA" Then
                strNomeDocumento = "Fattura Nota di Addebito"
            End If
        Else
            'risale alla descr da mostrare all'utente SQL_AggDocumenti
            strNomeDocumento = DSFiltraDescrDocumento(intTipoDocumento)
        End If

        txtIDTipoDoc.Text = CStr(intTipoDocumento)
        ' The title shows the current year from DataNow, while numbering uses the year of the
        ' document date.
        Me.Text = My.Application.Info.Title & " - " & strNomeDocumento & " - Anno:" & CInt(DataNow.Year)

        opzIvaSospesa.Visible = False
        opzIvaPerCassa.Visible = False
        lblSplitPayment.Visible = False
        PopolaCmbAMezzo()
        PopolaCmbCausale()
        PopolaCmbPorto()
        PopolaCmbAspetto()

        'Default: pannello totali rate nascosto
        PanTotaliRate.Visible = False

        'imposta la pagina in base al tipo Doc
        Select Case intTipoDocumento
            Case eTipoDoc.Ddt
                Impostazioni_DDT()

            Case eTipoDoc.Fatture
                Impostazioni_Fattura()
            Case eTipoDoc.FatturaProforma
                Impostazioni_FatturaProforma()

            Case eTipoDoc.OrdineAlFornitore
                Impostazioni_OrdineAlFornitore()

            Case eTipoDoc.OrdiniCliente
                Impostazioni_OrdineCliente()
            Case eTipoDoc.Preventivi
                Impostazioni_Preventivo()

            Case eTipoDoc.VenditaDiretta
                Impostazioni_VenditaABanco()
                ' PanTotaliRate is hidden by default just above and made visible only for counter
                ' sales.
                PanTotaliRate.Visible = True

            Case eTipoDoc.RicevuteFiscale
                Impostazioni_RicevutaFiscale()

            Case eTipoDoc.notediAccredito
                Impostazioni_NotaDiAccredito()

            Case eTipoDoc.DocumentoDiTrasportoFornitore
                Impostazioni_DocResoAFornitore()

        End Select

        ' Runs after the per-type setup; when cost centres are enabled for the company the
        ' CentroDiCosto column follows the per-type setting (counter sales have none and show it).
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI WHERE IDAzienda = " & intIDAziendaCorrente & "") = True Then
            Select Case intTipoDocumento
                Case eTipoDoc.Ddt
                    dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInDDT("vis_CentroDiCosto")
                Case eTipoDoc.Fatture
                    dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattureV("vis_CentroDiCosto")
                Case eTipoDoc.FatturaProforma
                    dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattProforma("vis_CentroDiCosto")
                Case eTipoDoc.OrdineAlFornitore
                    dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_CentroDiCosto")
                Case eTipoDoc.OrdiniCliente
                    dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_CentroDiCosto")
                Case eTipoDoc.Preventivi
                    dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInPrev("vis_CentroDiCosto")
                Case eTipoDoc.RicevuteFiscale
                    dgDettagli.Columns("CentroDiCosto").Visible = _MostraColonna("vis_CentroDiCosto", "9")
                Case eTipoDoc.notediAccredito
                    dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_CentroDiCosto")
                Case eTipoDoc.DocumentoDiTrasportoFornitore
                    dgDettagli.Columns("CentroDiCosto").Visible = Mod_CreaFileCfgDDT._MostraColInDDTResoAFornitore("vis_CentroDiCosto")
                Case Else
                    dgDettagli.Columns("CentroDiCosto").Visible = True
            End Select
            btnCentriDiCosto.Visible = True
            cmbCentriDiCosto.Visible = True
            lnkcancellaCentriCosto.Visible = True
            lblCentriDiCosto.Visible = True
            PopolaCentroDiCosto()
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
            btnCentriDiCosto.Visible = False
            cmbCentriDiCosto.Visible = False
            lnkcancellaCentriCosto.Visible = False
            lblCentriDiCosto.Visible = False
        End If

        ' bitAvviaFiltro is held False while the payment, price-list and warehouse lists are
        ' filled and restored afterwards, so any code checking it during the filling sees False.
        bitAvviaFiltro = False

        PopolaModPagamenti()
        PopolaCmbListino()
        PopolaCmbMagazzino()

        bitAvviaFiltro = True

    End Sub


    ''' <summary>
    ''' Adds the shipping tab and shows the transport and stock options. Grid columns are shown or
    ''' hidden from the vis_ keys read through _MostraColInDDT. It must run after SelezionaTipoDoc
    ''' has removed TabPageSpedizioni, because it adds that page back unconditionally.
    ''' </summary>
    Public Sub Impostazioni_DDT()

        btnMovWMS.Visible = True

        TabControl1.TabPages.Add(TabPageSpedizioni)

        opzCalcolaColliAut.Checked = _VisStatoCheckBox("opzCalcolaColliAut", Name)

        panelScadenze.Visible = False
        panelInsScadenzeEPagamenti.Visible = False
        btnInsModPagDaElenco.Visible = False
        opzStampaSchedaTrasporto.Visible = True
        opzMovimentaMagazzino.Visible = True

        ' The price-entry mode is set first and SelezionaIvatoNonIvato is called afterwards to
        ' apply it; reversing the two would apply the previous mode.
        opzInsPrzIvato.Checked = _MostraPrzIvatiInDDT()
        SelezionaIvatoNonIvato()

        'colonne griglia dettagli
        dgDettagli.Columns("CodArticolo").Visible = _MostraColInDDT("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = _MostraColInDDT("vis_categoria")
        dgDettagli.Columns("NumColli").Visible = _MostraColInDDT("vis_NumColli")

        ' The colli calculation button follows the same vis_NumColli setting as the NumColli
        ' column, so it is never offered when the column is hidden.
        If _MostraColInDDT("vis_NumColli") Then
            btnCalcolaNColli.Visible = True
        Else
            btnCalcolaNColli.Visible = False
        End If

        dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInDDT("vis_AliquotaIVA")
        dgDettagli.Columns("ModListino").Visible = _MostraColInDDT("vis_ModListino")
        dgDettagli.Columns("Sconto1").Visible = _MostraColInDDT("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = _MostraColInDDT("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = _MostraColInDDT("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = _MostraColInDDT("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = _MostraColInDDT("vis_Sconto5")
        dgDettagli.Columns("StoricoPrezzi").Visible = _MostraColInDDT("vis_StoricoPrezzi")

        'finchè ddt nn cambia tabella nn serve ma è buono a quando si decide di farlo
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
            dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInDDT("vis_CentroDiCosto")
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
        End If

        dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInDDT("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = _MostraColInDDT("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = _MostraColInDDT("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = _MostraColInDDT("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = _MostraColInDDT("vis_Magazzino")

        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = _MostraColInDDT("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = _MostraColInDDT("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        dgDettagli.Columns("ScaricaMagazzino").Visible = _MostraColInDDT("vis_ScaricaMagazzino")

        bitMostraGiacenza = _MostraColInDDT("vis_Giacenza")
        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

        If DisabilitaPerSmart() = False Then
            dgDettagli.Columns("Provv").Visible = _MostraColInDDT("vis_Provv")

            If _GestLottiSeriali() Then
                dgDettagli.Columns("SerialeLotto").Visible = _MostraColInDDT("vis_SerialeLotto")
                dgDettagli.Columns("DataScadLotto").Visible = _MostraColInDDT("vis_DataScadLotto")
                dgDettagli.Columns("DataProdLotto").Visible = _MostraColInDDT("vis_DataProdLotto")
                dgDettagli.Columns("NomeFornitoreRif").Visible = _MostraColInDDT("vis_NomeFornitoreRif")
            Else
                dgDettagli.Columns("SerialeLotto").Visible = False
                dgDettagli.Columns("DataScadLotto").Visible = False
                dgDettagli.Columns("DataProdLotto").Visible = False
                dgDettagli.Columns("NomeFornitoreRif").Visible = False
            End If
        End If


        ' Footer and general notes start from DDT-specific defaults in TAB_PARAMETRI, replacing
        ' any text left in these controls.
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagDDT FROM TAB_PARAMETRI")
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenDDT FROM TAB_PARAMETRI")

        ' A DDT can pull in proforma invoices, quotes and customer orders, but not invoices, other
        ' DDTs or supplier orders.
        MnuIncludiFattura.Visible = False
        MnuIncludiFatturaProforma.Visible = True
        MnuIncludiDDT.Visible = False
        MnuIncludiPrev.Visible = True
        MnuIncludiOrdine.Visible = True
        MnuIncludiOrdineAlFornitore.Visible = False

    End Sub

    ''' <summary>
    ''' Sets up the counter-sale layout. It drops the commissions and included-documents tabs and
    ''' adds the electronic-invoice tab. It colours the form and reads column visibility and note
    ''' defaults from the VB-specific settings.
    ''' </summary>
    Public Sub Impostazioni_VenditaABanco()

        txtNomInModifica.Visible = True
        lnk_ClienteGenerico.Visible = True

        'rimuove dal tab la pagina Dati: Spedizione e Targa dei mezzi x i documenti diversi dal ddt 
        TabControl1.TabPages.Remove(TabPageSpedizioni)
        TabControl1.TabPages.Remove(TabPageProvvigioni)
        TabControl1.TabPages.Remove(TabPageDocInclusi)
        ' Counter sales are the only type here that adds the electronic-invoice tab and enables
        ' btnCReaFatturaPA.
        TabControl1.TabPages.Add(TabFatturaElettronica)
        btnCReaFatturaPA.Enabled = True
        btnCampiFattElttr.Visible = True

        ' The green background comes from fixed RGB values and is not reset by the other
        ' Impostazioni_ methods shown.
        BackColor = Color.FromArgb(179, 216, 108)
        txtBarcode.Focus()

        dgDettagli.Columns("col_ImportoCompenso").Visible = False
        dgDettagli.Columns("col_CompSaldato").Visible = False

        'colonne griglia dettagli
        dgDettagli.Columns("CodArticolo").Visible = _MostraColInVBanco("vis_CodArticolo")
        dgDettagli.Columns("categoria").Visible = _MostraColInVBanco("vis_categoria")
        dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInVBanco("vis_AliquotaIVA")
        dgDettagli.Columns("ModListino").Visible = _MostraColInVBanco("vis_ModListino")
        dgDettagli.Columns("Sconto1").Visible = _MostraColInVBanco("vis_Sconto1")
        dgDettagli.Columns("Sconto2").Visible = _MostraColInVBanco("vis_Sconto2")
        dgDettagli.Columns("Sconto3").Visible = _MostraColInVBanco("vis_Sconto3")
        dgDettagli.Columns("Sconto4").Visible = _MostraColInVBanco("vis_Sconto4")
        dgDettagli.Columns("Sconto5").Visible = _MostraColInVBanco("vis_Sconto5")

        dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInVBanco("vis_TotaleImponibile")
        dgDettagli.Columns("TotaleImposta").Visible = _MostraColInVBanco("vis_TotaleImposta")
        dgDettagli.Columns("Provv").Visible = _MostraColInVBanco("vis_Provv")
        dgDettagli.Columns("prezzoAcquisto").Visible = _MostraColInVBanco("vis_prezzoAcquisto")
        dgDettagli.Columns("Magazzino").Visible = _MostraColInVBanco("vis_Magazzino")
        dgDettagli.Columns("ScaricaMagazzino").Visible = _MostraColInVBanco("vis_ScaricaMagazzino")

        ' Writes the shared bitMostraGiacenza field, which the Giacenza column reads next.
        bitMostraGiacenza = _MostraColInVBanco("vis_Giacenza")

        dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

        dgDettagli.Columns("Importo").Visible = _MostraColInVBanco("vis_Importo")

        If ModuloTaglieEColori = 1 Then
            dgDettagli.Columns("Colore").Visible = _MostraColInVBanco("vis_TagliaColore")
            dgDettagli.Columns("Taglia").Visible = _MostraColInVBanco("vis_TagliaColore")
        Else
            dgDettagli.Columns("Colore").Visible = False
            dgDettagli.Columns("Taglia").Visible = False
        End If

        If _GestLottiSeriali() Then
            dgDettagli.Columns("SerialeLotto").Visible = _MostraColInVBanco("vis_SerialeLotto")
            dgDettagli.Columns("DataScadLotto").Visible = _MostraColInVBanco("vis_DataScadLotto")
            dgDettagli.Columns("DataProdLotto").Visible = _MostraColInVBanco("vis_DataProdLotto")
            dgDettagli.Columns("NomeFornitoreRif").Visible = _MostraColInVBanco("vis_NomeFornitoreRif")
        Else
            dgDettagli.Columns("SerialeLotto").Visible = False
            dgDettagli.Columns("DataScadLotto").Visible = False
            dgDettagli.Columns("DataProdLotto").Visible = False
            dgDettagli.Columns("NomeFornitoreRif").Visible = False
        End If

        ' As in the DDT setup, the price-entry mode is set before SelezionaIvatoNonIvato so the
        ' grid is configured for it.
        opzInsPrzIvato.Checked = _MostralPrzIvatiInVB()
        SelezionaIvatoNonIvato()

        Dim bitGeneraDdtAlSaldoFattVB As Boolean = cl.sqlScalar_bit("SELECT DBAttivaLogin FROM TAB_PARAMETRI")

        ' Note defaults come from the VB columns of TAB_PARAMETRI and overwrite any previous text.
        cmbNotePieDiPagina.Text = cl.sqlScalar_str("SELECT NotaStampaPieDiPagVB FROM TAB_PARAMETRI")
        txtNoteGeneriche.Text = cl.sqlScalar_str("SELECT NotaStampaNotaGenVB FROM TAB_PARAMETRI")

        btnGeneraOrdineSottoscorta.Visible = True

    End Sub


End Class
