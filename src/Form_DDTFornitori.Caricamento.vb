Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    'Colonne inserimento

    ''' <summary>
    ''' Loads the form, styles the grid, defines the price-list table's columns and picks the
    ''' starting warehouse. It reads nCol_Magazzino and selects warehouses in cmbMagazzino, both of
    ''' which TipoDoc prepares, so TipoDoc is expected to run before the form is shown.
    ''' </summary>
    Private Sub Form_DDTFornitori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = CType(IconaProgramma(), Icon)

        ' Grid styling runs first, before the warehouse column is made read-only further down.
        SetUpDataGridView()

        ' Only a True value is copied; otherwise the field keeps its default False.
        If clUSB.USB_Serv_Backup_Active = True Then
            _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        End If

        ' The columns are cleared before being added, because DataColumnCollection.Add throws on a
        ' duplicate column name if the handler runs again.
        DTListini.Columns.Clear()
        DTListini.Columns.Add(New DataColumn("IDArticolo", GetType(Integer)))
        DTListini.Columns.Add(New DataColumn("IDListino", GetType(Integer)))
        DTListini.Columns.Add(New DataColumn("Prezzo", GetType(Decimal)))
        DTListini.Columns.Add(New DataColumn("PrezzoIvato", GetType(Decimal)))
        'Default Magazzino
        If Mod_SQL_UTENTI.MagazzinoAssociatoUtente() <> 0 Then
            cmbMagazzino.Enabled = False
            Dim intMag As Integer
            ' Reads the warehouse stored for the connected user; it is assigned as SelectedValue,
            ' so it only shows if that ID is in the combo's list.
            intMag = VariabiliGlobali.cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
            cmbMagazzino.SelectedValue = intMag
            ' Uses the index cached by TipoDoc; if TipoDoc has not run, nCol_Magazzino is 0 and
            ' the first column is locked instead.
            dgDettagli.Columns(nCol_Magazzino).ReadOnly = True
        Else
            Dim intMagPredef As Integer

            ' With no user warehouse, the company default from TAB_PARAMETRI is used; a result of
            ' 0 means none is set and warehouse 1 is chosen.
            intMagPredef = VariabiliGlobali.cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            If intMagPredef <> 0 Then
                cmbMagazzino.SelectedValue = intMagPredef
            Else
                cmbMagazzino.SelectedValue = 1
            End If
        End If
        ' Starts the discount selector on its first entry; this throws if the combo has no items.
        cmbSelSconto.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Configures the form for one document type and must be called before the form is used. It
    ''' builds and, if needed, creates the workstation's helper columns. It then sets column
    ''' visibility and labels per type, caches column indexes, sets the cost-centre controls and
    ''' fills the lookup combos with filtering held off.
    ''' </summary>
    Public Sub TipoDoc(intIDTipoDoc As Integer)

        ' Price-list controls start hidden and are shown again only in the type 16 branch.
        lblListino.Visible = False
        cmbListino.Visible = False

        strCodHD = GetHddID()

        Col_seleziona = "_seleziona" & strCodHD
        Col_InsQtà = "_InsQtà" & strCodHD
        Col_InsPrzImp = "_InsPrzImp" & strCodHD
        Col_InsPrzIvato = "_InsPrzIvato" & strCodHD
        Col_InsSc1 = "_InsSc1" & strCodHD
        Col_InsSc2 = "_InsSc2" & strCodHD
        Col_InsSc3 = "_InsSc3" & strCodHD

        'Verifica se esiste la colonna altrimenti la crea
        If verificaEsistColonnaInDB("ARTICOLI", Col_seleziona) = False Then
            ' Column types match their use: bit for the selection flag, real for quantity,
            ' decimal(18, 6) for prices and decimal(18, 3) for the three discounts.
            CreaColonnaInDB("ARTICOLI", Col_seleziona, "bit NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsQtà, "real NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsPrzImp, "decimal(18, 6) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsPrzIvato, "decimal(18, 6) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc1, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc2, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc3, "decimal(18, 3) NULL")
        End If

        intTipoDocumento = intIDTipoDoc

        ' The integer type is shown in the text box as its decimal digits, e.g. 11 becomes "11".
        txtIDTipoDoc.Text = intTipoDocumento

        ' Supplier delivery note: column visibility comes from the _MostraColInFattAcq settings,
        ' looked up by vis_* key.
        If intIDTipoDoc = TDocumento.DDT_ACQUISTO Then 'DDT Fornitore

            ' Whether prices are entered VAT-inclusive starts from the setting for document type
            ' 11.
            opzInsPrzIvato.Checked = _MostraPrezziIvatiInDoc(TDocumento.DDT_ACQUISTO)

            bitMostraGiacenza = _MostraColInFattAcq("vis_Giacenza")
            dgDettagli.Columns("CodArticolo").Visible = _MostraColInFattAcq("vis_CodArticolo")
            dgDettagli.Columns("categoria").Visible = _MostraColInFattAcq("vis_categoria")
            dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInFattAcq("vis_AliquotaIVA")

            dgDettagli.Columns("Sconto1").Visible = _MostraColInFattAcq("vis_Sconto1")
            dgDettagli.Columns("Sconto2").Visible = _MostraColInFattAcq("vis_Sconto2")
            dgDettagli.Columns("Sconto3").Visible = _MostraColInFattAcq("vis_Sconto3")
            dgDettagli.Columns("Sconto4").Visible = _MostraColInFattAcq("vis_Sconto4")
            dgDettagli.Columns("Sconto5").Visible = _MostraColInFattAcq("vis_Sconto5")

            ' The cost-centre column can only show when the CentriDiCosto parameter is on; that
            ' check is repeated with a company filter after the column indexes are cached.
            If VariabiliGlobali.cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattAcq("vis_CentroDiCosto")
            Else
                dgDettagli.Columns("CentroDiCosto").Visible = False
            End If

            dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInFattAcq("vis_TotaleImponibile")
            dgDettagli.Columns("TotaleImposta").Visible = _MostraColInFattAcq("vis_TotaleImposta")
            dgDettagli.Columns("Magazzino").Visible = _MostraColInFattAcq("vis_Magazzino")

            ' Size and colour share one setting, vis_TagliaColore, and are shown only when
            ' ModuloTaglieEColori is 1.
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgDettagli.Columns("Colore").Visible = _MostraColInFattAcq("vis_TagliaColore")
                dgDettagli.Columns("Taglia").Visible = _MostraColInFattAcq("vis_TagliaColore")
            Else
                dgDettagli.Columns("Colore").Visible = False
                dgDettagli.Columns("Taglia").Visible = False
            End If
            dgDettagli.Columns("MovimentaMag").Visible = _MostraColInFattAcq("vis_ScaricaMagazzino")
            dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza


            ' Lot serial, expiry and production dates show only when lot/serial management is on;
            ' otherwise all three are hidden whatever their own settings say.
            If _GestLottiSeriali() = True Then
                dgDettagli.Columns("SerialeLotto").Visible = _MostraColInFattAcq("vis_SerialeLotto")
                dgDettagli.Columns("DataScadLotto").Visible = _MostraColInFattAcq("vis_DataScadLotto")

                dgDettagli.Columns("DataProdLotto").Visible = _MostraColInFattAcq("vis_DataProdLotto")

            Else
                dgDettagli.Columns("SerialeLotto").Visible = False
                dgDettagli.Columns("DataScadLotto").Visible = False
                dgDettagli.Columns("DataProdLotto").Visible = False
            End If

            ' "NoCopia" hides both folder links, "Locale" relabels the path link and shows the
            ' open-folder link, and "Personalizzato" shows the open-folder link; any other value
            ' leaves both links as they were. _tipologiaPathDocumenti is called again for each
            ' test.
            If _tipologiaPathDocumenti() = "NoCopia" Then
                lnk_ApriCartellaPredef.Visible = False
                lnk_visPathPredefinito.Visible = False
            ElseIf _tipologiaPathDocumenti() = "Locale" Then
                lnk_visPathPredefinito.Text = "Visualizza percorso locale"
                lnk_ApriCartellaPredef.Visible = True
            ElseIf _tipologiaPathDocumenti() = "Personalizzato" Then
                lnk_ApriCartellaPredef.Visible = True
            End If

        ElseIf intIDTipoDoc = TDocumento.DDT_VENDITA Then 'DDT CLIENTE PER LAVORO


            btnArticoliCLiente.Visible = True
            ' The supplier-price update option is unchecked before being hidden, so it can't stay
            ' on for this type without being visible.
            opzAggPrzForn.Checked = False
            opzAggPrzForn.Visible = False

            lblListino.Visible = True
            cmbListino.Visible = True
            ' The price-list combo is filled only for this type, because it is the only branch
            ' that makes it visible.
            PopolaCmbListino()

            opzInsPrzIvato.Checked = _MostraPrezziIvatiInDoc(TDocumento.DDT_VENDITA)
            bitMostraGiacenza = _MostraColonna("vis_Giacenza", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("CodArticolo").Visible = _MostraColonna("vis_CodArticolo", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("categoria").Visible = _MostraColonna("vis_categoria", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("AliquotaIVA").Visible = _MostraColonna("vis_AliquotaIVA", TDocumento.DDT_VENDITA)

            dgDettagli.Columns("Sconto1").Visible = _MostraColonna("vis_Sconto1", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("Sconto2").Visible = _MostraColonna("vis_Sconto2", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("Sconto3").Visible = _MostraColonna("vis_Sconto3", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("Sconto4").Visible = _MostraColonna("vis_Sconto4", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("Sconto5").Visible = _MostraColonna("vis_Sconto5", TDocumento.DDT_VENDITA)

            If VariabiliGlobali.cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColonna("vis_CentroDiCosto", TDocumento.DDT_VENDITA)
            Else
                dgDettagli.Columns("CentroDiCosto").Visible = False
            End If

            dgDettagli.Columns("TotaleImponibile").Visible = _MostraColonna("vis_TotaleImponibile", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("TotaleImposta").Visible = _MostraColonna("vis_TotaleImposta", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("Magazzino").Visible = _MostraColonna("vis_Magazzino", TDocumento.DDT_VENDITA)

            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgDettagli.Columns("Colore").Visible = _MostraColonna("vis_TagliaColore", TDocumento.DDT_VENDITA)
                dgDettagli.Columns("Taglia").Visible = _MostraColonna("vis_TagliaColore", TDocumento.DDT_VENDITA)
            Else
                dgDettagli.Columns("Colore").Visible = False
                dgDettagli.Columns("Taglia").Visible = False
            End If
            dgDettagli.Columns("MovimentaMag").Visible = _MostraColonna("vis_ScaricaMagazzino", TDocumento.DDT_VENDITA)
            dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

            If _GestLottiSeriali() = True Then
                dgDettagli.Columns("SerialeLotto").Visible = _MostraColonna("vis_SerialeLotto", TDocumento.DDT_VENDITA)
                dgDettagli.Columns("DataScadLotto").Visible = _MostraColonna("vis_DataScadLotto", TDocumento.DDT_VENDITA)

                dgDettagli.Columns("DataProdLotto").Visible = _MostraColonna("vis_DataProdLotto", TDocumento.DDT_VENDITA)

            Else
                dgDettagli.Columns("SerialeLotto").Visible = False
                dgDettagli.Columns("DataScadLotto").Visible = False
                dgDettagli.Columns("DataProdLotto").Visible = False
            End If

            If _tipologiaPathDocumenti() = "NoCopia" Then
                lnk_ApriCartellaPredef.Visible = False
                lnk_visPathPredefinito.Visible = False
            ElseIf _tipologiaPathDocumenti() = "Locale" Then
                lnk_visPathPredefinito.Text = "Visualizza percorso locale"
                lnk_ApriCartellaPredef.Visible = True
            ElseIf _tipologiaPathDocumenti() = "Personalizzato" Then
                lnk_ApriCartellaPredef.Visible = True
            End If

            ' Labels switch from supplier to customer wording for this document type.
            lnkApriSkFornitore.Text = "Aggiorna i dati del Cliente"
            lbl_IIntestazioneSKIndirizzi.Text = "Dati Cliente"
            lblNomeINtestatario.Text = "Nominativo Cliente"
            ' This type hides the delivery note number and date fields.
            txtNumDDT.Visible = False
            lblNumDDT.Visible = False
            dteDataDDT.Visible = False
            lblDataDDT.Visible = False
            ' Both tab pages are taken out of the tab control for this type.
            TabControl1.TabPages.Remove(TabPageDocInclusi)
            TabControl1.TabPages.Remove(TabPageSpedizioni)
        End If

        strNomeDocumento = DSFiltraDescrDocumento(intTipoDocumento)
        Me.Text = My.Application.Info.Title & " - " & strNomeDocumento & " - Anno:" & Convert.ToInt32(VariabiliGlobali.DataNow().Year)

        ' Every index is found by column name through FnumCol, so the code that uses these fields
        ' keeps working even if columns are added or reordered in the designer. They must be set
        ' before any code reads them by index, including the Load handler.
        nCol_NumDoc = FnumCol(dgDettagli, "NumDoc")
        nCol_categoria = FnumCol(dgDettagli, "categoria")
        nCol_CodArticolo = FnumCol(dgDettagli, "CodArticolo")
        nCol_Descrizione = FnumCol(dgDettagli, "Descrizione")
        nCol_UnitàM = FnumCol(dgDettagli, "UnitàM")
        nCol_AliquotaIVA = FnumCol(dgDettagli, "AliquotaIVA")
        nCol_Quantità = FnumCol(dgDettagli, "Quantità")
        nCol_PrzUnit4dec = FnumCol(dgDettagli, "PrzUnit4dec")
        ncol_PrzIvaEscl = FnumCol(dgDettagli, "PrzIvaEscl")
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
        nCol_Magazzino = FnumCol(dgDettagli, "Magazzino")
        nCol_IDTipoConto = FnumCol(dgDettagli, "IDTipoConto")
        ' The tipo conto link column is named "colTipoConto", unlike the other columns, whose
        ' names match their fields.
        ncol_TipoConto = FnumCol(dgDettagli, "colTipoConto")
        nCol_IDDocIncluso = FnumCol(dgDettagli, "IDDocIncluso")
        nCol_IDTipoDocIncluso = FnumCol(dgDettagli, "IDTipoDocIncluso")
        nCol_CaricaMagazzino = FnumCol(dgDettagli, "MovimentaMag")
        nCol_SerialeLotto = FnumCol(dgDettagli, "SerialeLotto")
        ncol_DataScadLotto = FnumCol(dgDettagli, "DataScadLotto")
        nCol_IDTipologiaArt = FnumCol(dgDettagli, "IDTipologiaArt")
        ncol_Giacenza = FnumCol(dgDettagli, "Giacenza")
        nCol_DataProdLotto = FnumCol(dgDettagli, "DataProdLotto")
        ncol_Taglia = FnumCol(dgDettagli, "Taglia")
        ncol_Colore = FnumCol(dgDettagli, "Colore")
        ncol_IDColore = FnumCol(dgDettagli, "IDColore")
        ncol_IDTaglia = FnumCol(dgDettagli, "IDTaglia")
        ncol_CentroDiCosto = FnumCol(dgDettagli, "CentroDiCosto")
        ncol_IDCentroDiCosto = FnumCol(dgDettagli, "IDCentroDiCosto")
        nCol_StoricoPrz = FnumCol(dgDettagli, "StoricoPrezzi")

        ' Runs after the per-type settings and filters by intIDAziendaCorrente. The result sets
        ' the CentroDiCosto column and the cost-centre button, combo, link and label together, and
        ' the combo is filled only when they are shown.
        If VariabiliGlobali.cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaCorrente & "'") = True Then

            If intIDTipoDoc = TDocumento.DDT_ACQUISTO Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattAcq("vis_CentroDiCosto")
            ElseIf intIDTipoDoc = TDocumento.DDT_VENDITA Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColonna("vis_CentroDiCosto", TDocumento.DDT_VENDITA)
            Else
                dgDettagli.Columns("CentroDiCosto").Visible = True
            End If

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

        ' Called after the column indexes are cached.
        SelezionaIvatoNonIvato()

        ' Filtering is held off while the combos below are filled and switched back on only after
        ' the last fill.
        bitAvviaFiltro = False

        PopolaModPagamenti()

        PopolaNotePièDiPagina()

        ' The warehouse combo is filled here, which is why the Load handler's SelectedValue choice
        ' depends on this method having run first.
        PopolaCmbMagazzino()
        PopolaNumSecondaria()
        PopolaCmbAMezzo()

        PopolaCmbCausale()
        PopolaCmbPorto()
        PopolaCmbVettore()
        PopolaCmbAspetto()

        bitAvviaFiltro = True

    End Sub

    ''' <summary>
    ''' Sets fixed grid behaviour, colours and numeric display formats, then lets
    ''' AggiornaPosizioneColonne arrange the columns for "dgDettagli". It is called from the Load
    ''' handler.
    ''' </summary>
    Private Sub SetUpDataGridView()

        With Me.dgDettagli

            .ColumnHeadersHeight = 30
            .MultiSelect = False
            ' Single row selection through the row header, so only one detail row is selected at a
            ' time.
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

            ' Both colours come from stored integers read by _BackColorDgDettagli and are passed
            ' to Color.FromArgb(Integer), which reads them as packed ARGB values.
            .RowsDefaultCellStyle.BackColor = Color.FromArgb(_BackColorDgDettagli("ColRIgheDgDettagli"))

            .BackgroundColor = Color.FromArgb(_BackColorDgDettagli("ColSfondoDGDettagli"))

            ' Formats are "N" plus a decimal count, e.g. a count of 2 makes 12.5 show as "12.50"
            ' with the culture's group separator. This changes only the display, not the stored
            ' value.
            Me.Sconto1.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Me.Sconto2.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Me.Sconto3.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Me.Sconto4.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Me.Sconto5.DefaultCellStyle.Format = "N" & _NumDecSconti()
            ' Quantity uses its own decimal count from the parameters, separate from prices.
            Me.Quantità.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecQta())
            ' Prices, discounted prices, taxable total and amounts all share the price decimal
            ' count.
            Me.PrzIvaEscl.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
            Me.PrzIvaIncl.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
            Me.PrzUnitScontato.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
            Me.PrzUnitScontatoIvato.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
            Me.TotaleImponibile.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
            ' Tax total always shows 8 decimals, independent of the parameter settings.
            Me.TotaleImposta.DefaultCellStyle.Format = "N" & Convert.ToString(8)
            Me.Importo.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())
            Me.ImportoIvato.DefaultCellStyle.Format = "N" & Convert.ToString(ModSQL_TabParametri.SQL_intNumDecPrz())


            ' When auto-sized rows are enabled, displayed rows grow to fit wrapped text, so long
            ' descriptions show on several lines.
            If _ReadAutoSizeRows() = True Then
                Me.dgDettagli.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
                Me.dgDettagli.DefaultCellStyle.WrapMode = DataGridViewTriState.[True]
            End If

            ' Column arrangement runs last, after every column's format has been set.
            AggiornaPosizioneColonne("dgDettagli")

        End With

    End Sub

End Class
