Imports System.Data.SqlClient
Imports System.Data
Imports System.Math
Imports GalsaNor.VerificaLunghezzaNulla
Imports ClosedXML.Excel

Partial Public Class Form_FattCaricoMagazzino

    '********************************* SCRITTURA DEI DATI **************************************

    Public Sub SQL_InsDettagliDocIncluso(DSDettagli As DataSet, intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer,
                                         strDescrizioneDocIncluso As String, bitDuplicazioneDoc As Boolean)   'popola la griglia dei dettagli inserendo le informazioni degli articoli selezionati

        ' Copies every row of the first table in DSDettagli into a new row of dgDettagli,
        ' converting nullable columns to defaults, turning lookup IDs into "(Apri...)"
        ' descriptions and storing the included document's ID and type on the row.
        ' EliminaDocIncluso later relies on that stored ID pair to find and remove these rows.
        ' Columns read without a DBNull check (IDRiga, IDDocumento, Carica, CodiceArticolo,
        ' Descrizione, UnitàMisura, IDCodiceIva, AliquotaIVA, the prices, discounts, totals,
        ' Provvigione, IDMagazzino) must hold a value, because assigning DBNull to these typed
        ' variables throws.
        Dim dblPrzIvaEscl, dblTotImponibile, dblTotImposta As Decimal
        Dim dblSconto1, dblSconto2, dblSconto3, dblSconto4, dblSconto5, dblQtaConsegnato, dblQtaDaConseganre As Single
        Dim dblQtàDaEvadere, dblQtàCaricata, dblAliquotaIVA, dblPercRic, dblPrzAcquisto, dblPercProv As Single
        Dim strCodArticolo, strCategoria, strDescrizione, strUnitàMisura As String
        Dim bitCalcRitAcconto, bitCarica As Boolean
        Dim lngIDRiga, lngIDDocumento, lngIDArticolo, dblListino, lngIDCodiceIva, bitPromoSconto, bitDaCatalogo As Integer
        Dim IDMagazzino, IDCategorie, IDTipoConto, intIDCentroDiCosto, lngIDTipologiaArt As Integer
        Dim intIDTaglia, intIDColore As Integer
        Dim strSerialeLotto, strScadenza, strDataProduzioneLotto As String
        Dim strTaglia, strColore As String
        Dim intIDFormato, indice As Integer

        indice = 0
        ' One grid row is appended per source row, so an empty table adds nothing and leaves the
        ' grid and totals untouched.
        For ind = 0 To DSDettagli.Tables(0).Rows.Count - 1      'ciclo che memorizza i dettagli nella griglia

            'inserisci in ogni campo le variabili
            If (DSDettagli.Tables(0).Rows(ind).Item("IDFormato") Is DBNull.Value) Then
                ' A missing format is stored as 0, which is the same value used for "no format",
                ' so the grid never holds DBNull here.
                intIDFormato = 0
            Else
                intIDFormato = DSDettagli.Tables(0).Rows(ind).Item("IDFormato")
            End If

            lngIDRiga = DSDettagli.Tables(0).Rows(ind).Item("IDRiga")
            lngIDDocumento = DSDettagli.Tables(0).Rows(ind).Item("IDDocumento")
            bitCarica = DSDettagli.Tables(0).Rows(ind).Item("Carica")
            strCodArticolo = DSDettagli.Tables(0).Rows(ind).Item("CodiceArticolo")
            strDescrizione = DSDettagli.Tables(0).Rows(ind).Item("Descrizione")

            If (DSDettagli.Tables(0).Rows(ind).Item("Categoria") Is DBNull.Value) Then
                strCategoria = ""
            Else
                strCategoria = DSDettagli.Tables(0).Rows(ind).Item("Categoria")
            End If

            ' IDArticolo 0 marks a line with no catalogue article; that value later selects the
            ' disabled edit icon and blanks the warehouse and price history cells.
            If (DSDettagli.Tables(0).Rows(ind).Item("IDarticolo") Is DBNull.Value) Then
                intIDArticolo = 0
            Else
                intIDArticolo = DSDettagli.Tables(0).Rows(ind).Item("IDarticolo")
            End If

            strUnitàMisura = DSDettagli.Tables(0).Rows(ind).Item("UnitàMisura")
            lngIDCodiceIva = DSDettagli.Tables(0).Rows(ind).Item("IDCodiceIva")
            dblAliquotaIVA = DSDettagli.Tables(0).Rows(ind).Item("AliquotaIVA")

            ' For document types 4 and 5 the quantity carried over is the QtaDaConsegnare column,
            ' not the original Quantità. Every other included type copies Quantità unchanged.
            If intIDTipoDocIncluso = 4 Or intIDTipoDocIncluso = 5 Then      'gestione doc DDt e Ordini
                dblQtaDaConseganre = DSDettagli.Tables(0).Rows(ind).Item("QtaDaConsegnare")
            Else
                dblQtaDaConseganre = DSDettagli.Tables(0).Rows(ind).Item("Quantità")
            End If

            dblListino = DSDettagli.Tables(0).Rows(ind).Item("Listino")
            dblPrzIvaEscl = DSDettagli.Tables(0).Rows(ind).Item("PrezzoUnitario")
            dblSconto1 = DSDettagli.Tables(0).Rows(ind).Item("Sconto1")
            dblSconto2 = DSDettagli.Tables(0).Rows(ind).Item("Sconto2")
            dblSconto3 = DSDettagli.Tables(0).Rows(ind).Item("Sconto3")
            dblSconto4 = DSDettagli.Tables(0).Rows(ind).Item("Sconto4")
            dblSconto5 = DSDettagli.Tables(0).Rows(ind).Item("Sconto5")
            dblTotImponibile = DSDettagli.Tables(0).Rows(ind).Item("TotaleImponibile")
            dblTotImposta = DSDettagli.Tables(0).Rows(ind).Item("TotaleImposta")
            dblPrzAcquisto = DSDettagli.Tables(0).Rows(ind).Item("PrezzoAcquisto")
            dblPercProv = DSDettagli.Tables(0).Rows(ind).Item("Provvigione")

            If Not (DSDettagli.Tables(0).Rows(ind).Item("CalcRitAcconto") Is DBNull.Value) Then
                bitCalcRitAcconto = DSDettagli.Tables(0).Rows(ind).Item("CalcRitAcconto")
            End If

            IDMagazzino = DSDettagli.Tables(0).Rows(ind).Item("IDMagazzino")

            If (DSDettagli.Tables(0).Rows(ind).Item("IDCategorie") Is DBNull.Value) Then   'gestione idcategorie
                IDCategorie = 0
            Else
                IDCategorie = DSDettagli.Tables(0).Rows(ind).Item("IDCategorie")
            End If

            If (DSDettagli.Tables(0).Rows(ind).Item("IDTipoConto") Is DBNull.Value) Then    'gestione IDTIpoConto
                IDTipoConto = 0
            Else
                IDTipoConto = DSDettagli.Tables(0).Rows(ind).Item("IDTipoConto")
            End If

            If (DSDettagli.Tables(0).Rows(ind).Item("IDTipologiaArticolo") Is DBNull.Value) Then
                lngIDTipologiaArt = 0
            Else
                lngIDTipologiaArt = DSDettagli.Tables(0).Rows(ind).Item("IDTipologiaArticolo")
            End If

            If (DSDettagli.Tables(0).Rows(ind).Item("SerialeLotto") Is DBNull.Value) Then
                strSerialeLotto = ""
            Else
                strSerialeLotto = DSDettagli.Tables(0).Rows(ind).Item("SerialeLotto")
            End If

            If (DSDettagli.Tables(0).Rows(ind).Item("Scadenza") Is DBNull.Value) Then
                ' Missing expiry and production dates become Nothing, not an empty string, so the
                ' lot date cells stay empty rather than holding text.
                strScadenza = Nothing
            Else
                strScadenza = DSDettagli.Tables(0).Rows(ind).Item("Scadenza")
            End If

            If (DSDettagli.Tables(0).Rows(ind).Item("DataProduzioneLotto") Is DBNull.Value) Then
                strDataProduzioneLotto = Nothing
            Else
                strDataProduzioneLotto = DSDettagli.Tables(0).Rows(ind).Item("DataProduzioneLotto")
            End If


            If (DSDettagli.Tables(0).Rows(ind).Item("IDCentroDicosto") Is DBNull.Value) Then
                intIDCentroDiCosto = 0
            Else
                intIDCentroDiCosto = DSDettagli.Tables(0).Rows(ind).Item("IDCentroDicosto")
            End If

            dblPercRic = SQL_ricavaPercRic(intIDArticolo, dblListino)


            If (DSDettagli.Tables(0).Rows(ind).Item("IDTaglia") Is DBNull.Value) Then
                intIDTaglia = 0
            Else
                intIDTaglia = DSDettagli.Tables(0).Rows(ind).Item("IDTaglia")
            End If
            If (DSDettagli.Tables(0).Rows(ind).Item("IDColore") Is DBNull.Value) Then
                intIDColore = 0
            Else
                intIDColore = DSDettagli.Tables(0).Rows(ind).Item("IDColore")
            End If

            ' ToString turns a DBNull size or colour into an empty string, so these two text
            ' columns need no explicit null check.
            strTaglia = DSDettagli.Tables(0).Rows(ind).Item("Taglia").ToString
            strColore = DSDettagli.Tables(0).Rows(ind).Item("Colore").ToString

            ' The new row's index is the row count read just before Add. With 3 rows already in
            ' the grid, indice is 3 and the row added next is row 3; every cell write below
            ' targets it.
            indice = dgDettagli.RowCount    'assegna l'indice = conteggio dei record
            dgDettagli.Rows.Add()           'aggiunge nuova riga

            '#############################   popola nel flexcell le informazioni #####################################

            dgDettagli("colIDFormato", indice).Value = intIDFormato                         'IDFormato
            dgDettagli("IDRiga", indice).Value = lngIDRiga                                  'IDRiga
            dgDettagli("IDFattura", indice).Value = lngIDDocumento                          'IDDocumento
            ' The document number is the trimmed number box followed by the trimmed series box.
            ' For example "15" and "/A" give "15/A".
            dgDettagli(nCol_NumDoc, indice).Value = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text) 'Numero Doc
            dgDettagli(nCol_CodArticolo, indice).Value = strCodArticolo                     'Codice articolo
            dgDettagli(nCol_categoria, indice).Value = strCategoria                         'Categoria
            dgDettagli(nCol_Descrizione, indice).Value = strDescrizione                     'Descrizione
            dgDettagli(nCol_UnitàM, indice).Value = strUnitàMisura                          'Unità di Misura

            '>>>>>>>>>>>> gestione in riga per tipologia 5   <<<<<<<<<<<<<<<<<<<<<
            If intIDArticolo = 0 And lngIDTipologiaArt = 5 Then
                ' The row edit icon is disabled only when the line has no article and the
                ' tipologia is 99 or 0. Every other combination, including a catalogue article of
                ' any tipologia, gets the enabled icon.
                dgDettagli("col_ModArticolo", indice).Value = My.Resources.edita_InRiga
            ElseIf intIDArticolo = 0 And lngIDTipologiaArt = 99 Then
                dgDettagli("col_ModArticolo", indice).Value = My.Resources.edita_InRigaDIsabled
            ElseIf intIDArticolo = 0 And lngIDTipologiaArt = 0 Then ' inserimento articolo manuale 
                dgDettagli("col_ModArticolo", indice).Value = My.Resources.edita_InRigaDIsabled
            Else
                dgDettagli("col_ModArticolo", indice).Value = My.Resources.edita_InRiga
            End If

            ' For tipologia 99 the VAT, cost centre and account type cells are set to empty text,
            ' so no "(Apri...)" prompt appears on that row.
            If lngIDTipologiaArt <> 99 Then    'nasconde gli sconti se la tipologia articolo e' = 99
                If lngIDCodiceIva = 0 Then
                    dgDettagli(nCol_AliquotaIVA, indice).Value = "Selezionare Aliquota"
                Else
                    ' A nonzero VAT code is shown as its description plus "(Apri...)". Code 0
                    ' shows a prompt asking the user to choose a rate instead.
                    dgDettagli(nCol_AliquotaIVA, indice).Value = SQL_RicavaDescrIva(lngIDCodiceIva).ToString & "  (Apri...)"
                End If

                If intIDCentroDiCosto = 0 Then
                    dgDettagli(ncol_CentroDiCosto, indice).Value = "Centri di Costo  (Apri...)" 'immisasce Centri di costo
                Else
                    Dim strDescrCentroDiCosto As String
                    ' Each nonzero lookup ID costs one scalar query per row. The returned
                    ' description is trimmed and given the same "(Apri...)" suffix as the
                    ' placeholder text.
                    strDescrCentroDiCosto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCentroDiCosto & "'"))
                    dgDettagli(ncol_CentroDiCosto, indice).Value = strDescrCentroDiCosto & "  (Apri...)"
                End If

                If IDTipoConto = 0 Then
                    dgDettagli(ncol_TipoConto, indice).Value = "Tipo di Conto  (Apri...)" 'immisasce tipologia conto
                Else
                    Dim strDescrTipoConto As String
                    strDescrTipoConto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto ='" & IDTipoConto & "'"))
                    dgDettagli(ncol_TipoConto, indice).Value = strDescrTipoConto & "  (Apri...)"
                End If
            Else
                dgDettagli(nCol_AliquotaIVA, indice).Value = ""
                dgDettagli(ncol_CentroDiCosto, indice).Value = ""
                dgDettagli(ncol_TipoConto, indice).Value = ""
            End If

            ' Warehouse and price history cells are filled only for real articles. When IDArticolo
            ' is 0 the warehouse cell is not written here, and the history cell is set to empty
            ' text.
            If intIDArticolo <> 0 Then
                If IDMagazzino = 0 Then
                    dgDettagli(nCol_Magazzino, indice).Value = "Magazzino  (Apri...)"
                Else
                    Dim strDescrMagazzino As String
                    strDescrMagazzino = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino ='" & IDMagazzino & "'"))
                    dgDettagli(nCol_Magazzino, indice).Value = strDescrMagazzino & "  (Apri...)"
                End If
                dgDettagli(nCol_StoricoPrz, indice).Value = "Storico Prezzi"   'Storico prezzi
            Else
                dgDettagli(nCol_StoricoPrz, indice).Value = ""   'Storico prezzi
            End If

            dgDettagli(ncol_IDCentroDiCosto, indice).Value = intIDCentroDiCosto
            dgDettagli("colIDMagazzino", indice).Value = IDMagazzino

            dgDettagli(nCol_Quantità, indice).Value = dblQtaDaConseganre                    'Quantità da consegnare
            ' The same imported unit price goes into both the four-decimal column and the
            ' VAT-excluded column. The VAT-included column is derived from it through CalcoloIVA
            ' with the row's VAT code.
            dgDettagli(nCol_PrzUnit4dec, indice).Value = dblPrzIvaEscl                      'Prezzo unitario arrotondato al num di decimali del documento
            dgDettagli(ncol_PrzIvaEscl, indice).Value = dblPrzIvaEscl                       'prezzo IVA escl
            dgDettagli(ncol_PrzIvaIncl, indice).Value = CalcoloIVA(dblPrzIvaEscl, lngIDCodiceIva)     'prezzo iva incl.
            dgDettagli(nCol_Sconto1, indice).Value = dblSconto1                             'sconto1
            dgDettagli(nCol_Sconto2, indice).Value = dblSconto2                             'sconto 2
            dgDettagli(nCol_Sconto3, indice).Value = dblSconto3                             'sconto 3
            dgDettagli(nCol_Sconto4, indice).Value = dblSconto4                             'sconto 4
            dgDettagli(nCol_Sconto5, indice).Value = dblSconto5                             'sconto 5
            dgDettagli(nCol_TotImponibile, indice).Value = dblTotImponibile                 'Totale Imponibile
            dgDettagli(nCol_TotImposta, indice).Value = dblTotImposta                       'Totale dell'imposta
            dgDettagli(nCol_IDarticolo, indice).Value = intIDArticolo                       'IDArticolo
            dgDettagli(nCol_IDCodIva, indice).Value = lngIDCodiceIva                        'IDCodiceiva
            dgDettagli(nCol_Anno, indice).Value = intAnnoDocumento                          'Anno
            dgDettagli(nCol_IDCategorie, indice).Value = IDCategorie
            dgDettagli(nCol_IDTipoConto, indice).Value = IDTipoConto
            ' These two IDs are the key EliminaDocIncluso matches on. Both must be set before the
            ' duplication branch, which may overwrite them.
            dgDettagli(nCol_IDDocIncluso, indice).Value = intIDDocIncluso
            dgDettagli(nCol_IDTipoDocIncluso, indice).Value = intIDTipoDocIncluso

            If bitDuplicazioneDoc = False Then
                ' When a document is included rather than duplicated, the stock-load checkbox is
                ' the inverse of the source line's Carica flag: a source line with Carica True
                ' arrives unticked, and one with False arrives ticked.
                If bitCarica = True Then
                    dgDettagli(nCol_CaricaMagazzino, indice).Value = False              'CaricaMagazzino
                Else
                    dgDettagli(nCol_CaricaMagazzino, indice).Value = True               'CaricaMagazzino
                End If
            Else
                ' When duplicating, the Carica flag is copied as is. The included-document ID and
                ' type are zeroed, so these rows are not tied to any entry in dgDocInclusi and
                ' excluding a document never removes them.
                dgDettagli(nCol_CaricaMagazzino, indice).Value = bitCarica              'CaricaMagazzino
                dgDettagli(nCol_IDDocIncluso, indice).Value = 0
                dgDettagli(nCol_IDTipoDocIncluso, indice).Value = 0
            End If

            ' The two formatting calls run before the lot, serial, date and tipologia values are
            ' written. The tipologia is passed in directly because its cell is still empty at this
            ' point.
            FormattaCellaLottiEScadenze(indice, lngIDTipologiaArt)
            FormattaCellaPrezziEImporti(indice)

            dgDettagli(nCol_SerialeLotto, indice).Value = strSerialeLotto                    'SerialeLotto
            dgDettagli(ncol_DataScadLotto, indice).Value = strScadenza                       'DataScadenzaLotto
            dgDettagli(nCol_DataProdLotto, indice).Value = strDataProduzioneLotto            'DataProduzioneLotto
            dgDettagli(nCol_IDTipologiaArt, indice).Value = lngIDTipologiaArt               'IDTipologiaArticolo

            dgDettagli(ncol_IDTaglia, indice).Value = intIDTaglia                    'idTaglia
            dgDettagli(ncol_IDColore, indice).Value = intIDColore                    'idColore

            dgDettagli(ncol_Colore, indice).Value = strColore                    'Colore
            dgDettagli(ncol_Taglia, indice).Value = strTaglia                    'Taglia

            ' The row calculation runs last, after every cell (quantity, price, discounts, VAT
            ' code) has been written, so it works on a fully populated row.
            CalcoliInDettagli(indice)       'calcoli riga => Totale imponibile, imposta e totale doc

            indice = indice + 1
        Next

    End Sub

    Private Sub dgDocInclusi_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDocInclusi.CellClick
        Try
            ' Only a click in column 11 whose "Elimina" cell is selected removes the included
            ' document. Any exception is shown in an auto-closing message instead of propagating.
            If dgDocInclusi.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim dgCell As DataGridViewCell
            dgCell = dgDocInclusi.CurrentCell
            Dim intCol As Integer = dgCell.ColumnIndex
            Dim intRow As Integer = dgCell.RowIndex

            ' richiamato con il tasto Elimina articolo selezionato
            If intCol = 11 Then
                If dgDocInclusi.Rows(intRow).Cells("Elimina").Selected = True Then
                    EliminaDocIncluso()
                End If
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub

    Private Sub btnEscludiSelezionato_Click(sender As Object, e As EventArgs) Handles btnEscludiSelezionato.Click
        EliminaDocIncluso()
    End Sub

    ''' <summary>
    ''' Removes the included document on the current row of dgDocInclusi, then deletes every detail
    ''' line carrying the same included-document ID and type pair, and finally recomputes totals and
    ''' payment instalments. It reads the current cell, so it needs one to be set when the grid is
    ''' not empty.
    ''' </summary>
    Public Sub EliminaDocIncluso()
        Dim intCol, intID, intTipoDocIncluso, intIndexGrigliaDettagli, i, indice, ii As Integer
        If dgDocInclusi.Rows.Count = 0 Then Exit Sub
        Dim dgCell As DataGridViewCell
        dgCell = dgDocInclusi.CurrentCell
        intCol = dgCell.ColumnIndex
        intID = dgCell.RowIndex        '  della riga cliccata

        ' Full-row multi-selection is needed so the matching rows can be marked as selected and
        ' then removed through SelectedRows. Row-header selection is restored once the deletions
        ' are done.
        dgDettagli.MultiSelect = True
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect      'imposta la selezione integrale

        Dim intIDDocincluso, intIDTipoDocIncluso As Integer

        ' Cells 1 and 2 of the clicked row hold the document ID and type. They are read before the
        ' row is removed, because the index no longer refers to that document afterwards.
        intIDDocincluso = dgDocInclusi.Item(1, intID).Value                     'id documento incluso
        intIDTipoDocIncluso = dgDocInclusi.Item(2, intID).Value                 'idTipoDoc incluso

        dgDocInclusi.Rows.RemoveAt(intID)           'elimina la riga

        ' i is not assigned before the loop, so it starts from the Integer default of 0 and the
        ' scan covers every detail row.
        Do While i < dgDettagli.RowCount
            Dim intIDDocIncluso_DaGriDef, intIDTipoDocIncluso_DaGrigliaDef As Integer
            intIDDocIncluso_DaGriDef = dgDettagli.Item(nCol_IDDocIncluso, i).Value
            intIDTipoDocIncluso_DaGrigliaDef = dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value

            ' A row is selected only when both the document ID and the type match, since IDs of
            ' different document types can be equal. Every other row is explicitly deselected so
            ' that earlier user selections are not deleted too.
            If intIDDocIncluso_DaGriDef = intIDDocincluso And intIDTipoDocIncluso_DaGrigliaDef = intIDTipoDocIncluso Then
                intIndexGrigliaDettagli = dgDettagli("IDRiga", i).RowIndex      'elimina le righe associante al doc eliminato dalla dg_documenti
                dgDettagli.Rows(intIndexGrigliaDettagli).Selected = True        'seleziona la riga trovata

            Else
                intIndexGrigliaDettagli = dgDettagli("IDRiga", i).RowIndex      'elimina le righe associante al doc eliminato dalla dg_documenti
                dgDettagli.Rows(intIndexGrigliaDettagli).Selected = False        'seleziona la riga trovata
            End If

            i = i + 1

        Loop

        For Each Row As DataGridViewRow In Me.dgDettagli.SelectedRows       'ciclo che elimina le righe selezionate
            indice = Row.Index
            dgDettagli.Rows.RemoveAt(indice)
        Next
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

        ' Once the last detail line is gone the instalment grid is cleared, so the next branch
        ' takes the path without instalments.
        If dgDettagli.RowCount = 0 Then dgRatePagamenti.Rows.Clear()   'se tutti gli articoli sono stati eliminati pulisce la griglia delle rate

        ' With instalments still present, totals are recalculated first. In insert mode (Registra)
        ' the instalments are then rebuilt; otherwise only the paid balance is recalculated.
        If dgRatePagamenti.RowCount <> 0 Then    'verifica se ci sono articoli inseriti e Calcola la rata unica
            Call CalcoloTotali()
            If Registra = True Then
                Call InserisciRateInCollection()      'Inserisce rata in collection esterno
            Else
                Call RicalcolaSaldoPagamenti()      'ricalcola se ci sono dati in griglia
            End If
        Else
            Call CalcoloTotali()      'aggiornamento totali piede doc
            Call RicalcolaSaldoPagamenti()      'ricalcola se ci sono dati in griglia
        End If


    End Sub

    Private Sub ContextMenuVisColonne_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        ' The menu item's check mark and the column's visibility are toggled separately, so they
        ' agree only while both start in the same state.
        If (CType(e.ClickedItem, ToolStripMenuItem)).Checked Then       'rimuove la selezione della voce
            CType(e.ClickedItem, ToolStripMenuItem).Checked = False
        Else
            CType(e.ClickedItem, ToolStripMenuItem).Checked = True      'aggiunge la selezione alla voce
        End If

        ' The item text selects the column. Text not listed here changes the check mark but leaves
        ' every column as it is.
        Select Case e.ClickedItem.ToString      'visualizza o meno la colonna scelta
            Case "Sconto 2"
                If dgDettagli.Columns("Sconto2").Visible = True Then
                    dgDettagli.Columns("Sconto2").Visible = False
                Else
                    dgDettagli.Columns("Sconto2").Visible = True
                End If
            Case "Sconto 3"
                If dgDettagli.Columns("Sconto3").Visible = True Then
                    dgDettagli.Columns("Sconto3").Visible = False
                Else
                    dgDettagli.Columns("Sconto3").Visible = True
                End If
            Case "Tot. Imponibile"
                If dgDettagli.Columns("TotaleImponibile").Visible = True Then
                    dgDettagli.Columns("TotaleImponibile").Visible = False
                Else
                    dgDettagli.Columns("TotaleImponibile").Visible = True
                End If
            Case "Tot. Imposta"
                If dgDettagli.Columns("TotaleImposta").Visible = True Then
                    dgDettagli.Columns("TotaleImposta").Visible = False
                Else
                    dgDettagli.Columns("TotaleImposta").Visible = True
                End If

            Case "Taglie e Colori"
                ' Size and colour are shown or hidden together, with the Colore column's current
                ' state deciding the new state of both.
                If dgDettagli.Columns("Colore").Visible = True Then
                    dgDettagli.Columns("Colore").Visible = False
                    dgDettagli.Columns("Taglia").Visible = False
                Else
                    dgDettagli.Columns("Colore").Visible = True
                    dgDettagli.Columns("Taglia").Visible = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Generates the default payment instalments only in insert mode, and only when a payment
    ''' method is entered and the grid has at least one detail line.
    ''' </summary>
    Public Sub InserisciPagamentiPredefinitiAutom()
        If Registra = True Then   'solo in inserimento
            If Len2(cmbPagamento.Text) = 0 Then Exit Sub
            If dgDettagli.RowCount = 0 Then Exit Sub
            InserisciRateInCollection()      'Inserisce rata in collection esterno
            RicalcolaSaldoPagamenti()      'ricalcola se ci sono dati in griglia
        End If
    End Sub

    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click
        ValorizzaVariabiliPrzManuali()
        AggiungiDaPannelloInsRapido()
        txtDescrArticolo.Focus()
    End Sub

    ''' <summary>
    ''' Adds the article chosen in the quick-insert panel, then resets the panel for the next entry.
    ''' It stops early without a supplier, a description or an article ID.
    ''' </summary>
    Public Sub AggiungiDaPannelloInsRapido()
        If VerificaInserimentoFornitore() = False Then Exit Sub
        Dim dblQtaInsArticolo As Single
        Dim intIDMagazzino, intRicIDMagazzinoPredef As Integer

        ' insPrzManuale stays True only while this article is being added. Every early exit below
        ' sets it back to False, and so does the reset after a successful addition.
        insPrzManuale = True    'indica che il prezzo di acquisizione è inserito manualmente

        If Len2(txtDescrArticolo.Text) = 0 Then MessageBoxAutoClose.Show("Inserire la descrizione!", "Attenzione") : txtDescrArticolo.Focus() : insPrzManuale = False : Exit Sub
        If Len2(txtIDArticolo.Text) = 0 Then MessageBoxAutoClose.Show("Articolo non caricato correttamente, Provare a selezionarlo dall'elenco a discesa!", "Attenzione") : txtDescrArticolo.Focus() : insPrzManuale = False : Exit Sub

        intIDMagazzino = cmbMagazzino.SelectedValue
        ' An empty quantity box gives quantity 0. Non-numeric text shows a message and stops the
        ' addition.
        If Len2(txtQta.Text) = 0 Then
            dblQtaInsArticolo = 0
        ElseIf Not Single.TryParse(txtQta.Text, dblQtaInsArticolo) Then        'legge la quantità immessa
            MessageBoxAutoClose.Show("Inserire una quantità valida!", "Attenzione") : txtQta.Focus() : insPrzManuale = False : Exit Sub
        End If

        ' The article ID is stored in intIDArticolo, a variable outside this method, and then
        ' passed on as the argument.
        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

            'ATTENZIONE: va prima di questa funzione il settaggio della quantità
            VerificaTipologiaArt(intIDArticolo, intIDMagazzino, dblQtaInsArticolo)


        txtCodArticolo.Text = Nothing
        ' bitAvviaFiltro is turned off while the article text boxes are cleared and back on
        ' afterwards, so any code that checks it sees it as off during the reset. Prices are reset
        ' to zero using the document's price decimal count.
        bitAvviaFiltro = False
        txtDescrArticolo.Text = Nothing
        txtIDArticolo.Text = Nothing
        txtPrz4Dec.Text = 0
        txtPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz())
        txtPrezzoIvato.Text = FormatNumber(0, SQL_intNumDecPrz())
        txtQta.Text = "1"
        txtDescrArticolo.Focus()
        insPrzManuale = False
        bitAvviaFiltro = True

        ' After each addition the warehouse goes back to the default from TAB_PARAMETRI. When that
        ' value is 0, warehouse 1 is used.
        intRicIDMagazzinoPredef = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
        If intRicIDMagazzinoPredef <> 0 Then cmbMagazzino.SelectedValue = intRicIDMagazzinoPredef Else cmbMagazzino.SelectedValue = 1
    End Sub

    ''' <summary>
    ''' Routes an article by its tipologia. Serial (2) and lot (3) articles go to the serial/lot
    ''' loading screen, variant (4) articles go to the size/colour movement screen, and all others
    ''' are added to the grid directly or by increasing an existing line's quantity.
    ''' </summary>
    Sub VerificaTipologiaArt(intIDArt As Integer, intIDMagazzino As Integer, QtaInsArticolo As Single)
        Dim lngIDTipologiaArt, intIDTaglia, intIDColore As Integer
        Dim dblQtaDisponib As Single
        Dim strDescr As String
        Dim IDCategorie, IDTipoConto As Integer
        Dim dtmScadenza As Date? = Nothing        'variabile che memorizza la data di scadenza del prodotto (solo se serializzato e ha la scadenza gestita)
        Dim dtmDataProduzione As Date? = Nothing
        Dim ListinoCliente As String = Nothing

        If intIDArt = 0 Then
            MessageBoxAutoClose.Show("Inserire l'Articolo correttamente!", "Attenzione")
            txtDescrArticolo.Focus()
            Exit Sub
        End If

        ' The tipologia is read from the database for the article, not taken from the panel, so
        ' the routing always follows the article's stored type.
        lngIDTipologiaArt = SQL_RicavaIDTipologiaArticolo(intIDArt)

        If lngIDTipologiaArt = 2 Then         'se tipologia = 2 => seriale = apre il datagrid che gestisce i serial
            ' Types 2 and 3 make the same call with the tipologia passed through, so the opened
            ' screen is what tells serials and lots apart. No row is added here.
            visCaricaSerialiLotto(Me, intIDArt, lngIDTipologiaArt, intTipoDocumento, intIDMagazzino, QtaInsArticolo, intIDFattura)
            Exit Sub
        End If

        If lngIDTipologiaArt = 3 Then         'se tipologia = 3 => lotto = apre il datagrid che gestisce i lotti
            visCaricaSerialiLotto(Me, intIDArt, lngIDTipologiaArt, intTipoDocumento, intIDMagazzino, QtaInsArticolo, intIDFattura)
            Exit Sub
        End If

        If lngIDTipologiaArt = 4 Then         'se tipologia = 4 => varianti = apre il datagrid che gestisce le varianti
            intIDTaglia = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'", Nothing)
            strDescr = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'")
            dblQtaDisponib = cl._sqlScalar_snl("SELECT QtàDisponibile FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'", Nothing)

            ' An article with no size type first gets the size dialog. The size type is then read
            ' again from ARTICOLI, because the dialog may have assigned one.
            If intIDTaglia = 0 Then
                MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")
                Dim f As New DlgTaglie
                f.Owner = Me
                f.intIDarticolo = intIDArt
                f.Text = My.Application.Info.Title & " - Elenco Taglie"
                f.Owner = Me
                f.ShowDialog()
            End If
            intIDTaglia = cl._sqlScalar_int("Select IDTaglia From ARTICOLI Where IDArticolo ='" & intIDArt & "'", Nothing)

            If intIDTaglia <> 0 Then   'verifica se ci sono taglie associate
                ' If the size type has no sizes, a restricted dialog filtered on that type is
                ' opened (no new, delete or OK). The check is repeated afterwards because the
                ' dialog may have added sizes.
                If VerificaTaglieInseritePerTipologiaTaglie(intIDTaglia) = False Then
                    MessageBoxAutoClose.Show("Associare le taglie per la tipologia scelta", "Attenzione")
                    Dim f As New DlgTaglie
                    f.Owner = Me
                    f.intIDarticolo = intIDArticolo
                    f.strCOndizWhere = "WHERE IDTaglia = '" & intIDTaglia & "'"
                    f.Text = My.Application.Info.Title & " - Elenco Taglie"
                    f.btnNuovo.Visible = False
                    f.btnDel.Enabled = False
                    f.btnOK.Visible = False
                    f.ShowDialog()
                End If

                If VerificaTaglieInseritePerTipologiaTaglie(intIDTaglia) = True Then
                    ' Document type 21 opens the size/colour screen in "Scarico" mode; every other
                    ' type opens it in "Carico" mode. If a size type or its sizes are still
                    ' missing, nothing is added and no further message is shown.
                    If intTipoDocumento = Enumeratore.DDT_Carico Then
                        visMOvimArtTAglieEColori(Me, strDescr, intIDTaglia, intIDArt, intIDMagazzino, dblQtaDisponib, "Scarico", intTipoDocumento)
                        Exit Sub
                    Else
                        visMOvimArtTAglieEColori(Me, strDescr, intIDTaglia, intIDArt, intIDMagazzino, dblQtaDisponib, "Carico", intTipoDocumento)
                        Exit Sub
                    End If
                End If
            End If
        Else
            ' INSERT ARTICOLO IN RIGA    
            If dgDettagli.RowCount = 0 Then
                ' With an empty grid there is nothing to merge, so a new line is always inserted.
                InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, ListinoCliente, dtmScadenza, 0, 0,
                                    Nothing, Nothing, 0, "", dtmDataProduzione)
            Else
                If bitmodificaInRiga = False Then
                    ' Outside in-line editing, the setting checked by verificaIncremQtaNeiDoc
                    ' decides whether the quantity is added to an existing line for the same
                    ' article or a separate line is appended.
                    If verificaIncremQtaNeiDoc() = True Then    'verifica se deve incrementare la qta al posto di aggiungere una nuova riga
                        VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino)
                    Else
                        ' ListinoCliente and dtmScadenza are never assigned in this method, so all
                        ' three insert calls pass Nothing for the price list and the expiry date.
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, Nothing, Nothing, 0, 0,
                                            Nothing, Nothing, 0, "", dtmDataProduzione)
                    End If
                Else
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, ListinoCliente, dtmScadenza, 0, 0,
                                            Nothing, Nothing, 0, "", dtmDataProduzione)
                End If
            End If
        End If
    End Sub


End Class
