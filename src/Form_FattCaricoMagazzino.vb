Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports System.IO
Imports System.Linq
Imports System.Data

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    Friend WithEvents colIDFormato As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Sets intAnnoDocumento to the new year before any check, so it changes even when the user
    ''' later picks Annulla. Returns False only for Annulla, and the caller should then stop the
    ''' save. Yes replaces the number, and No keeps the number already in txtNumDoc. When Registra
    ''' is True, or no original registration date was stored, there is nothing to compare, so the
    ''' change is accepted without asking.
    ''' </summary>
    Private Function ConfermaCambioAnnoRegistrazione(ByVal nuovaDataRegistrazione As Date) As Boolean
        intAnnoDocumento = nuovaDataRegistrazione.Year

        If Registra OrElse _dataRegistrazioneOriginale.HasValue = False Then Return True
        ' Only a change of year matters. Moving the date inside the same year keeps the number and
        ' shows no dialog.
        If _dataRegistrazioneOriginale.Value.Year = nuovaDataRegistrazione.Year Then Return True

        Dim ris As DialogResult = MessageBox.Show("La data di registrazione passa dall'anno " & _dataRegistrazioneOriginale.Value.Year.ToString & " all'anno " & nuovaDataRegistrazione.Year.ToString & "." & vbCrLf & vbCrLf & _
                                                  "Sì = assegna il prossimo numero disponibile del nuovo anno" & vbCrLf & _
                                                  "No = conserva il numero attuale" & vbCrLf & _
                                                  "Annulla = non salvare il documento", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Annulla leaves txtNumDoc as it was. Only intAnnoDocumento has already been changed.
        If ris = DialogResult.Cancel Then
            Return False
        ElseIf ris = DialogResult.Yes Then
            ' A secondary series whose Len2 is zero becomes an empty string, and any other value
            ' is trimmed. The next free number is then looked up for that series, the new year and
            ' the current document type. For example, changing to a later year with series "B"
            ' asks SQL_NuovoNumeroDoc for the first free "B" number in that year.
            Dim strSecondaria As String = If(VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0, "", cmbNr2.Text.Trim)
            txtNumDoc.Text = SQL_NuovoNumeroDoc(nuovaDataRegistrazione.Year, strSecondaria, intTipoDocumento)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Follows the Try pattern. The return value says whether the field could be read, and
    ''' dataSaldoDoc carries the date. A blank field gives True with Nothing. Unreadable text shows
    ''' an error and gives False, so the caller can stop.
    ''' </summary>
    Private Function TryLeggiDataSaldoDocumento(ByRef dataSaldoDoc As Date?) As Boolean
        ' Cleared first so that every exit path, including the error path, leaves a defined value
        ' in the ByRef argument.
        dataSaldoDoc = Nothing

        Dim testoData As String = txtDataSaldoDoc.Text.Trim
        ' These strings are the shapes an empty masked date field can take, so they count as no
        ' date rather than as bad input.
        If testoData = "" OrElse testoData = "  /  /" OrElse testoData = "/  /" OrElse testoData = "__/__/____" Then
            Return True
        End If

        ' Only text that ToNullableDate can turn into a date gets past here. Anything else is
        ' reported as invalid instead of being saved as a date.
        Dim parsedDate As Date? = ToNullableDate(testoData)
        If parsedDate Is Nothing Then
            MessageBox.Show("Data saldo documento non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Keeps only the date part, so any time of day read from the text is dropped.
        dataSaldoDoc = parsedDate.Value.Date
        Return True
    End Function

    ''' <summary>
    ''' Returns True as soon as any payment installment has progressed past plain scheduling. That
    ''' covers settled, locked, partly paid, with a payment date, or with a RiBa already issued. The
    ''' grid is checked first so that edits not yet saved count. The database is checked afterwards
    ''' so that stored installments count too.
    ''' </summary>
    Private Function PagamentiProtettiPresenti(ByVal intIDDoc As Integer) As Boolean
        For Each rigaPg As DataGridViewRow In dgRatePagamenti.Rows
            ' The grid's blank new-entry row has no data and would be read as empty values, so it
            ' is skipped.
            If rigaPg Is Nothing OrElse rigaPg.IsNewRow Then Continue For

            ' Any one condition is enough. For example, a row with dgImportoSaldato of 0.01 and
            ' every flag false still counts as protected.
            If DbBoolean(GetGridCellValue(rigaPg, "dgSaldato")) _
            OrElse DbBoolean(GetGridCellValue(rigaPg, "dgBloccato")) _
            OrElse DbDecimal(GetGridCellValue(rigaPg, "dgImportoSaldato")) > 0D _
            OrElse ToNullableDate(GetGridCellValue(rigaPg, "dgDataPagamento")) IsNot Nothing _
            OrElse DbBoolean(GetGridCellValue(rigaPg, "colRibaEmessa")) Then
                Return True
            End If
        Next

        ' A document id of zero or less skips the database query, so only the grid rows decide.
        If intIDDoc > 0 Then
            ' Applies the same five conditions as the grid check. ISNULL turns missing flags and
            ' amounts into 0, so NULL columns never make an installment protected. Rows are
            ' matched on both the document id and intTipoDocumento.
            Dim sql As String = "SELECT COUNT(*) FROM TabPagamenti WHERE IDDocumento = " & intIDDoc & _
                                " AND TipoDocumento = " & intTipoDocumento & _
                                " AND (ISNULL(Saldato, 0) = 1 OR ISNULL(Bloccato, 0) = 1 OR ISNULL(ImportoSaldato, 0) > 0 OR DataPagamento IS NOT NULL OR ISNULL(RibaEmessa, 0) = 1)"
            ' Any count above zero means at least one stored installment is protected.
            If cl._sqlScalar_int(sql, Nothing) > 0 Then Return True
        End If

        Return False
    End Function

    Private Sub Form_FattCaricoMagazzino_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The backup flag is copied only when the USB service reports it active. A False value
        ' here never clears a flag that is already set.
        Me.Icon = IconaProgramma()
        If clUSB.USB_Serv_Backup_Active Then _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        ' Formats and colors the detail grid before the other setup steps below.
        SetUpDataGridView()

        'AGGIUNGO UNA COLONNA ALLA DT PER GESTIRE GLI AUMENTI DI PREZZO AGGIUNTI PER OGNI FORMULA
        'ad ogni ciclo delle formule vengono aggiunti i nuovi prezzi nella DT
        'che verrà usata per la selezione delle categorie senza
        'ricorrere un altra volta al query che riporta gli stessi risultati
        'la query del lunedi che calcolava gli aumenti
        DTListini.Columns.Clear()
        ' The four columns are rebuilt after Clear. Adding a column whose name already exists
        ' would throw on a second run.
        DTListini.Columns.Add(New System.Data.DataColumn("IDArticolo", GetType(System.Int32)))
        DTListini.Columns.Add(New System.Data.DataColumn("IDListino", GetType(System.Int32)))
        DTListini.Columns.Add(New System.Data.DataColumn("Prezzo", GetType(System.Decimal)))
        DTListini.Columns.Add(New System.Data.DataColumn("PrezzoIvato", GetType(System.Decimal)))

        '-----------------------------------------------
        'oact -  gestione collegamento e visualizzazione cartella predefinita ------------------------------------
        If _tipologiaPathDocumenti() = "NoCopia" Then
            ' With NoCopia, both folder links are hidden. For any value other than the three
            ' handled here, the links keep their designer settings.
            lnk_ApriCartellaPredef.Visible = False
            lnk_visPathPredefinito.Visible = False
        ElseIf _tipologiaPathDocumenti() = "Locale" Then
            lnk_visPathPredefinito.Text = "Visualizza percorso locale"
            lnk_ApriCartellaPredef.Visible = True
        ElseIf _tipologiaPathDocumenti() = "Personalizzato" Then
            lnk_ApriCartellaPredef.Visible = True
        End If

        'oact - se il magazzino è bloccato disattiva combo magazzino
        If MagazzinoAssociatoUtente() <> 0 Then
            ' The user is tied to one warehouse, so the combo is locked to that user's IDMagazzino
            ' from UTENTI.
            cmbMagazzino.Enabled = False
            Dim IDMag As Integer
            IDMag = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
            cmbMagazzino.SelectedValue = IDMag
            'pone la colonna readonly nella griglia - così evita possibili errori sulle giacenze magazzini - cmq modificando la data registrazione si lascia la gestione delle giacenze
            dgDettagli.Columns(nCol_Magazzino).ReadOnly = True
        Else
            'imposta il magazzino predefinito
            Dim IDMagPredef As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            ' A non-zero IDMagazzinoPredef becomes the selected warehouse. Zero, which is what an
            ' empty parameter gives, falls back to warehouse 1.
            If IDMagPredef Then
                cmbMagazzino.SelectedValue = IDMagPredef
            Else
                cmbMagazzino.SelectedValue = 1
            End If

        End If

        ' Selects the first discount option. The combo must already hold at least one item, or
        ' setting index 0 throws.
        cmbSelSconto.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Hides the installments grid, its totals panel and the credit and residual labels.
    ''' SelezionaTipoDoc calls it for document types 15 and 21.
    ''' </summary>
    Public Sub NascondiGrpPagamenti()
        'nasconde la parte inferiore in cui si inseriscono i pagamenti della fattura
        dgRatePagamenti.Visible = False
        PanTotaliRate.Visible = False 'pannello dove si alimentano i pagamenti
        lblAccredito.Visible = False
        dbPagNotaAccredito.Visible = False
        lblResiduo.Visible = False
        lblREsiduoDare.Visible = False

    End Sub

    Public Sub SelezionaTipoDoc()
        ' Every per-machine column name below ends in the GetHddID value. For example, an id of
        ' "X1" gives "_selezionaX1" and "_InsQtàX1", so each machine keeps its own temporary entry
        ' columns in ARTICOLI.
        strCodHD = GetHddID()

        Col_seleziona = "_seleziona" & strCodHD
        Col_InsQtà = "_InsQtà" & strCodHD
        Col_InsPrzImp = "_InsPrzImp" & strCodHD
        Col_InsPrzIvato = "_InsPrzIvato" & strCodHD
        Col_InsSc1 = "_InsSc1" & strCodHD
        Col_InsSc2 = "_InsSc2" & strCodHD
        Col_InsSc3 = "_InsSc3" & strCodHD

        'crea colonne articoli provvisori relative all'HD
        If verificaEsistColonnaInDB("ARTICOLI", Col_seleziona) = 0 Then
            ' Only the _seleziona column is tested, but all seven are created together. If that
            ' column exists, the others are assumed to exist as well.
            CreaColonnaInDB("ARTICOLI", Col_seleziona, "bit NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsQtà, "real NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsPrzImp, "decimal(18, 6) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsPrzIvato, "decimal(18, 6) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc1, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc2, "decimal(18, 3) NULL")
            CreaColonnaInDB("ARTICOLI", Col_InsSc3, "decimal(18, 3) NULL")
        End If

        ' Shows the type code that decides which branch below sets up the grid.
        txtIDTipoDoc.Text = intTipoDocumento


        '--------------------------------------------------------------------------------
        If intTipoDocumento = 10 Then
            'oact 
            opzInsPrzIvato.Checked = _MostraPrzIvatiInFattCarico()
            'prende il dato relativo alla colonna giacenza e se deve essere visibile
            'la giacenza verrà vista dall'utentente ma lui potrà solo visualizzarla
            'perchè il valore viene aggiornato da programma analizzando gli effettivi scariti e caricamenti
            'e inserendo quindi il valore giusto in maniera certa. Se fai l'inventario questo
            'dato va poi messo manualmente infatti prende il dato da ARTICOLI almeno sino a quando non avrò un suo db
            'generico
            bitMostraGiacenza = _MostraColInFattAcq("vis_Giacenza")
            'COLONNE ANTEPRIMA-----------------------------------------------------
            dgDettagli.Columns("CodArticolo").Visible = _MostraColInFattAcq("vis_CodArticolo")
            ' For type 10, each column's visibility comes from its own vis_ setting read through
            ' _MostraColInFattAcq.
            dgDettagli.Columns("categoria").Visible = _MostraColInFattAcq("vis_categoria")
            'SCONTI
            dgDettagli.Columns("AliquotaIVA").Visible = _MostraColInFattAcq("vis_AliquotaIVA")
            dgDettagli.Columns("Sconto1").Visible = _MostraColInFattAcq("vis_Sconto1")
            dgDettagli.Columns("Sconto2").Visible = _MostraColInFattAcq("vis_Sconto2")
            dgDettagli.Columns("Sconto3").Visible = _MostraColInFattAcq("vis_Sconto3")
            dgDettagli.Columns("Sconto4").Visible = _MostraColInFattAcq("vis_Sconto4")
            dgDettagli.Columns("Sconto5").Visible = _MostraColInFattAcq("vis_Sconto5")

            ' This global CentriDiCosto check is repeated per company further down, which decides
            ' the final visibility of CentroDiCosto.
            If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattAcq("vis_CentroDiCosto")
            Else
                dgDettagli.Columns("CentroDiCosto").Visible = False
            End If

            dgDettagli.Columns("TotaleImponibile").Visible = _MostraColInFattAcq("vis_TotaleImponibile")
            dgDettagli.Columns("TotaleImposta").Visible = _MostraColInFattAcq("vis_TotaleImposta")
            dgDettagli.Columns("Magazzino").Visible = _MostraColInFattAcq("vis_Magazzino")
            If ModuloTaglieEColori = 1 Then
                ' Colour and size share a single vis_TagliaColore setting, and they are shown only
                ' when ModuloTaglieEColori is 1.
                dgDettagli.Columns("Colore").Visible = _MostraColInFattAcq("vis_TagliaColore")
                dgDettagli.Columns("Taglia").Visible = _MostraColInFattAcq("vis_TagliaColore")
            Else
                dgDettagli.Columns("Colore").Visible = False
                dgDettagli.Columns("Taglia").Visible = False
            End If

            dgDettagli.Columns("MovimentaMag").Visible = _MostraColInFattAcq("vis_ScaricaMagazzino")
            dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza

            ' When lot and serial tracking is off, all three lot columns are forced hidden
            ' whatever the vis_ settings say.
            If _GestLottiSeriali() Then
                dgDettagli.Columns("SerialeLotto").Visible = _MostraColInFattAcq("vis_SerialeLotto")
                dgDettagli.Columns("DataScadLotto").Visible = _MostraColInFattAcq("vis_DataScadLotto")
                dgDettagli.Columns("DataProdLotto").Visible = _MostraColInFattAcq("vis_DataProdLotto")

            Else
                dgDettagli.Columns("SerialeLotto").Visible = False
                dgDettagli.Columns("DataScadLotto").Visible = False
                dgDettagli.Columns("DataProdLotto").Visible = False

            End If

        ElseIf intTipoDocumento = Enumeratore.CaricoNonFiscale Or intTipoDocumento = Enumeratore.DDT_Carico Then    'ORDINI A FORNITORE  oact ------------

            '****** visualizzazione colonne e opzioni *******oact 
            'oact  - LE COLONNE VISIBILI NEL CICLO ATTIVO VENGONO INIZIALIZZATE IN FORM DDTRIEPILOGO     *************
            '-------------------------------------------------------------------------------------
            '******** IMPOSTA INSER LIBERO *********
            'NASCONDE LA PARTE PAGAMENTI
            'NASCONDE LA COLONNA NUMDOCFORN PERCHE' IN FASE DI ORDINE LA COMPILAZIONE LA FA IL FORNITORE
            NascondiGrpPagamenti()
            ' Orders have no supplier invoice number field, but the document date stays visible.
            lblNumFattForn.Visible = False
            txtNumFatt.Visible = False
            dteDataFattura.Visible = True
            lblDataFattura.Visible = True
            grp_InsLiberoPag.Visible = False
            btnInsModPagDaElenco.Visible = False

            ' The totals panel was already hidden by NascondiGrpPagamenti.
            PanTotaliRate.Visible = False

            'rimuove la tab dei documenti collegati (inclusi)
            TabControl1.TabPages.Remove(TabPageDocInclusi)

            'disabilita l'aggiornamento automatico dei prezzi fornitore
            opzAggPrzForn.Checked = False

            'MOSTRO LE COLONNE RICHIESTE
            opzInsPrzIvato.Checked = _MostraPrezziIvatiInDoc(Enumeratore.CaricoNonFiscale)

            ' Types 15 and 21 both read the settings stored under "15", so type 21 shares type
            ' 15's column layout.
            bitMostraGiacenza = _MostraColonna("vis_Giacenza", "15")
            'COLONNE ANTEPRIMA------------------------------------------
            dgDettagli.Columns("CodArticolo").Visible = _MostraColonna("vis_CodArticolo", "15")
            dgDettagli.Columns("categoria").Visible = _MostraColonna("vis_categoria", "15")
            dgDettagli.Columns("AliquotaIVA").Visible = _MostraColonna("vis_AliquotaIVA", "15")
            'SCONTI
            dgDettagli.Columns("Sconto1").Visible = _MostraColonna("vis_Sconto1", "15")
            dgDettagli.Columns("Sconto2").Visible = _MostraColonna("vis_Sconto2", "15")
            dgDettagli.Columns("Sconto3").Visible = _MostraColonna("vis_Sconto3", "15")
            dgDettagli.Columns("Sconto4").Visible = _MostraColonna("vis_Sconto4", "15")
            dgDettagli.Columns("Sconto5").Visible = _MostraColonna("vis_Sconto5", "15")

            If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColonna("vis_CentroDiCosto", "15")
            Else
                dgDettagli.Columns("CentroDiCosto").Visible = False
            End If

            dgDettagli.Columns("TotaleImponibile").Visible = _MostraColonna("vis_TotaleImponibile", "15")
            dgDettagli.Columns("TotaleImposta").Visible = _MostraColonna("vis_TotaleImposta", "15")
            dgDettagli.Columns("Magazzino").Visible = _MostraColonna("vis_Magazzino", "15")
            'gestione con moduloTaglie e colori
            If ModuloTaglieEColori = 1 Then
                dgDettagli.Columns("Colore").Visible = _MostraColonna("vis_TagliaColore", "15")
                dgDettagli.Columns("Taglia").Visible = _MostraColonna("vis_TagliaColore", "15")
            Else
                dgDettagli.Columns("Colore").Visible = False
                dgDettagli.Columns("Taglia").Visible = False
            End If

            dgDettagli.Columns("MovimentaMag").Visible = _MostraColonna("vis_ScaricaMagazzino", "15")
            dgDettagli.Columns("Giacenza").Visible = bitMostraGiacenza


            If _GestLottiSeriali() Then
                dgDettagli.Columns("SerialeLotto").Visible = _MostraColonna("vis_SerialeLotto", "15")
                dgDettagli.Columns("DataScadLotto").Visible = _MostraColonna("vis_DataScadLotto", "15")
                dgDettagli.Columns("DataProdLotto").Visible = _MostraColonna("vis_DataProdLotto", "15")

            Else
                dgDettagli.Columns("SerialeLotto").Visible = False
                dgDettagli.Columns("DataScadLotto").Visible = False
                dgDettagli.Columns("DataProdLotto").Visible = False

            End If

            ' Type 21 keeps the type 15 layout and only relabels the party fields from supplier to
            ' a generic name.
            If intTipoDocumento = Enumeratore.DDT_Carico Then
                LabelNominativo.Text = "Nominativo"
                lblNumFattForn.Text = "N° Fatt. "
                lbl_IIntestazioneSKIndirizzi.Text = "Dati Nominativo"
                lnkApriSkFornitore.Text = "Apri Scheda Nominativo"
            End If

        End If

        ' The window title shows the current year from DataNow, not the year of the document.
        strNomeDocumento = DSFiltraDescrDocumento(intTipoDocumento)
        Me.Text = My.Application.Info.Title & " - " & strNomeDocumento & " - Anno:" & Convert.ToInt32(DataNow.Year)

        ' Each nCol_ field holds the index FnumCol finds for that column name. Other code reads
        ' cells by these indexes, so renaming a grid column means updating its name here.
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
        ncol_TipoConto = FnumCol(dgDettagli, "colTipoConto")
        nCol_IDDocIncluso = FnumCol(dgDettagli, "IDDocIncluso")
        nCol_IDTipoDocIncluso = FnumCol(dgDettagli, "IDTipoDocIncluso")
        nCol_CaricaMagazzino = FnumCol(dgDettagli, "MovimentaMag")
        nCol_SerialeLotto = FnumCol(dgDettagli, "SerialeLotto")
        ncol_DataScadLotto = FnumCol(dgDettagli, "DataScadLotto")
        nCol_IDTipologiaArt = FnumCol(dgDettagli, "IDTipologiaArt")
        ncol_Giacenza = FnumCol(dgDettagli, "Giacenza")
        ncol_Taglia = FnumCol(dgDettagli, "Taglia")
        ncol_Colore = FnumCol(dgDettagli, "Colore")
        ncol_IDColore = FnumCol(dgDettagli, "IDColore")
        ncol_IDTaglia = FnumCol(dgDettagli, "IDTaglia")
        nCol_DataProdLotto = FnumCol(dgDettagli, "DataProdLotto")
        ncol_CentroDiCosto = FnumCol(dgDettagli, "CentroDiCosto")
        ncol_IDCentroDiCosto = FnumCol(dgDettagli, "IDCentroDiCosto")
        nCol_StoricoPrz = FnumCol(dgDettagli, "StoricoPrezzi") ' aggiunta per gestione storico prezzi articoli

        'CONTROLLA SE è NONIVATO E SE LO E' SELEZIONA DI DEFAULT UN'ALIQUOTA ZERO NEL DETTAGLIO
        SelezionaIvatoNonIvato()

        ' This check is filtered by the current company and runs after both type branches, so it
        ' gives the final answer for the CentroDiCosto column and the cost-centre controls.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaCorrente & "'") Then
            If intTipoDocumento = 10 Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColInFattAcq("vis_CentroDiCosto")
            ElseIf intTipoDocumento = Enumeratore.CaricoNonFiscale Or intTipoDocumento = Enumeratore.DDT_Carico Then
                dgDettagli.Columns("CentroDiCosto").Visible = _MostraColonna("vis_CentroDiCosto", "15")
            Else
                dgDettagli.Columns("CentroDiCosto").Visible = True
            End If
            btnCentriDiCosto.Visible = True
            cmbCentriDiCosto.Visible = True
            lnkcancellaCentriCosto.Visible = True
            lblCentriDiCosto.Visible = True

            ' The cost-centre combo is filled only when cost centres are enabled.
            PopolaCentroDiCosto()
        Else
            dgDettagli.Columns("CentroDiCosto").Visible = False
            btnCentriDiCosto.Visible = False
            cmbCentriDiCosto.Visible = False
            lnkcancellaCentriCosto.Visible = False
            lblCentriDiCosto.Visible = False
        End If

        'imposta il FLAG per i controlli di fiusore
        bitAvviaFiltro = False  'disabilita il controllo qtà filtro che modifica la griglia successivamente

        'carica le modalità di pagamento nella combo
        PopolaModPagamenti()

        'carica le note relative al piè di pagina
        PopolaNotePièDiPagina()

        PopolaCmbMagazzino()

        'popola la combo del numero secondaria
        PopolaNumSecondaria()
        ' Handlers that check bitAvviaFiltro act again from this point on.
        bitAvviaFiltro = True

    End Sub
    Private Sub SetUpDataGridView()

        With Me.dgDettagli
            ' The grid allows one selected row at a time, chosen through the row header.
            .ColumnHeadersHeight = 30
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            'colore di sfondo del body
            .RowsDefaultCellStyle.BackColor = Color.FromArgb(_BackColorDgDettagli("ColRIgheDgDettagli"))
            .BackgroundColor = Color.FromArgb(_BackColorDgDettagli("ColSfondoDGDettagli"))
            ' The column is picked by position, so reordering the designer columns changes which
            ' one gets this background.
            .Columns(1).DefaultCellStyle.BackColor = SystemColors.InactiveBorder
            'Colonne sconti

            Sconto1.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto2.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto3.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto4.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto5.DefaultCellStyle.Format = "N" & _NumDecSconti()

            Quantità.DefaultCellStyle.Format = "N" & SQL_intNumDecQta()

            PrzIvaEscl.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrzIvaIncl.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            Importo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ImportoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrzUnitScontato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrzUnitScontatoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            TotaleImponibile.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ' The tax total uses a fixed eight decimals instead of the configured price decimals.
            TotaleImposta.DefaultCellStyle.Format = "N" & 8

            Importo.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            ImportoIvato.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()

            'visualizza le colonne seriale lotto e scadenza lotto con sfondo grigio chiaro
            .Columns("SerialeLotto").DefaultCellStyle.BackColor = SystemColors.ControlLight
            .Columns("DataScadLotto").DefaultCellStyle.BackColor = SystemColors.ControlLight

            'impostazioni per visualizzare tutte le righe anche se hanno i dati su due righe nelle celle accorpate
            ' verifica è attiva, cambia se nel file di configurazione ho attivato o disattivato la gest descrizione su = righe
            If _ReadAutoSizeRows() Then
                ' Rows grow to fit wrapped text only when the configuration enables it. Otherwise
                ' they keep a fixed height.
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
                .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            End If

            ' Applies the column positions saved for dgDettagli after the formats are set.
            AggiornaPosizioneColonne("dgDettagli")

        End With

    End Sub

    ''' <summary>
    ''' Adds the three unit-conversion columns to ARTICOLI if they are missing, then sets any NULL
    ''' values to 0. After that, readers always get a number and never NULL.
    ''' </summary>
    Private Sub VerificaCampiConversioneScaricoMagazzino()
        Try
            ' Once a full run has succeeded, later calls return at once without touching the
            ' database.
            If _campiConversioneScaricoMagazzinoVerificati Then Exit Sub

            ' Each column is checked and created separately, so a database missing only some of
            ' them gets only those added.
            If verificaEsistColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM") = 0 Then
                CreaColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM", "bit NULL")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "PesoUnitarioGrammi") = 0 Then
                CreaColonnaInDB("ARTICOLI", "PesoUnitarioGrammi", "decimal(18,3) NULL")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "FattoreConversioneScarico") = 0 Then
                CreaColonnaInDB("ARTICOLI", "FattoreConversioneScarico", "decimal(18,6) NULL")
            End If

            ' Sets existing NULL values to 0. This covers rows created before the column existed
            ' and rows saved without a value.
            cl._sql_comando("UPDATE ARTICOLI SET [ScaricoMagazzinoConConversioneUM] = 0 WHERE [ScaricoMagazzinoConConversioneUM] IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI SET [PesoUnitarioGrammi] = 0 WHERE [PesoUnitarioGrammi] IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI SET [FattoreConversioneScarico] = 0 WHERE [FattoreConversioneScarico] IS NULL", "")
            ' The flag is set only after every step succeeds. After an error it stays False, so
            ' the next call tries the whole check again.
            _campiConversioneScaricoMagazzinoVerificati = True
        Catch ex As Exception
            ' The error is shown but not passed on, so the caller carries on as normal.
            MessageBox.Show("Errore durante la verifica dei campi per lo scarico magazzino con conversione unità." & vbCrLf & ex.Message, "Scarico magazzino con conversione unità", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
