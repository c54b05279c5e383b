Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column indexes into dgDettagli, used with Item(column, row). Every fill method below
    ''' addresses cells through these, except a few columns reached by name such as "ImportoIvato",
    ''' "colIDMagazzino", "colIDFormato" and "col_ModArticolo".
    ''' </summary>
    Private nCol_IDRiga As Integer
    Private nCol_IDDocumento As Integer
    Private nCol_NumDoc As Integer
    Private nCol_CodArticolo As Integer
    Private nCol_categoria As Integer
    Private nCol_Descrizione As Integer
    Private nCol_UnitàM As Integer
    Private nCol_AliquotaIVA As Integer
    Private nCol_Quantità As Integer
    Private nCol_Listino As Integer
    Private nCol_PrzUnit4dec As Integer
    Private nCol_PrzIvaEscl As Integer
    Private ncol_PrzIvaIncl As Integer
    Private nCol_Sconto1 As Integer
    Private nCol_Sconto2 As Integer
    Private nCol_Sconto3 As Integer
    Private nCol_Sconto4 As Integer
    Private nCol_Sconto5 As Integer
    Private nCol_TotImponibile As Integer
    Private nCol_TotImposta As Integer
    Private nCol_IDarticolo As Integer
    Private nCol_IDCodIva As Integer
    Private nCol_Anno As Integer
    Private nCol_IDCategorie As Integer
    Private nCol_Provv As Integer
    Private nCol_percentRic As Integer
    Private nCol_prezzoAcquisto As Integer
    Private nCol_Magazzino As Integer
    Private nCol_IDTipoConto As Integer
    Private ncol_TipoConto As Integer
    Private nCol_IDDocIncluso As Integer
    Private nCol_IDTipoDocIncluso As Integer
    Private nCol_ScaricaMagazzino As Integer
    Private ncol_SerialeLotto As Integer
    Private ncol_DataScadLotto As Integer
    Private ncol_IDTipologiaArt As Integer
    Private ncol_Taglia As Integer
    Private ncol_Colore As Integer
    Private ncol_IDTaglia As Integer
    Private ncol_IDColore As Integer
    Private ncol_ModListino As Integer
    Private nCol_DataProdLotto As Integer
    Private ncol_IdFornRif As Integer
    Private ncol_NomeFornRif As Integer
    Private nCol_StoricoPrz As Integer
    Private ncol_IDCentroDiCosto As Integer
    Private ncol_CentroDiCosto As Integer
    Private ncol_NumColli As Integer

    ''' <summary>
    ''' Copies the sales agent of an included document into the agent fields. The agent ID is read
    ''' from TabDocumenti for that document, and a result of 0 is treated as no agent.
    ''' </summary>
    Public Sub ReadAgentiIndoc(intIDDocIncluso As Integer)
        Dim intIDAgente As Integer = cl._sqlScalar_int("SELECT IDAgente FROM TabDocumenti WHERE IDDocumento = " & intIDDocIncluso & "", Nothing)

        If intIDAgente = 0 Then
            intIDAgente = 0

            ' With no agent, the name, category and calculation-type fields are emptied and
            ' txtIDAgente shows "0". All three commission-mode buttons get the unselected image,
            ' so none stays highlighted from an earlier agent.
            txtAgenteInModifica.Text = Nothing
            txtIDAgente.Text = intIDAgente
            txtCodCategProvv.Text = Nothing
            txtDescrCategProvv.Text = Nothing
            txtTipoCalcoloProvv.Clear()

            btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
            btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
            btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
        Else
            ' With an agent, the name is read from ANAGRAFICA for the same ID. The commission
            ' calculation type is loaded from the included document before CalcolaProvvigioni
            ' runs, so the recalculation follows that document's settings.
            txtIDAgente.Text = intIDAgente
            txtAgenteInModifica.Text = cl.sqlScalar_str("select DescrizioneNominativo from ANAGRAFICA WHERE IDAnagrafica = " & intIDAgente & "").ToString
            TipoCalcoloProvvigionePerIDDocumento(intIDDocIncluso)
            CalcolaProvvigioni()
        End If
    End Sub

    ''' <summary>
    ''' Adds one descriptive line that names an included document. Nothing is added when
    ''' _VisStatoCheckBox returns True for "chkLineeDescrInclusione".
    ''' </summary>
    Public Sub InsIntestazInDettagli(intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer, strDescrizioneDocIncluso As String)

        If _VisStatoCheckBox("chkLineeDescrInclusione", "") = False Then


            ' RowCount is read before Rows.Add and then used as the index of the appended row.
            Dim RowCount As Integer = dgDettagli.RowCount
            dgDettagli.Rows.Add()

            dgDettagli.Item(nCol_IDDocumento, RowCount).Value = 0
            ' The document number is the three trimmed fields joined together; for example, " 15
            ' ", "A" and "" give "15A". Copied rows use the same expression.
            dgDettagli.Item(nCol_NumDoc, RowCount).Value = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
            ' The header line gets the placeholder "---" as code and unit, blank link cells, and
            ' zero amounts and IDs. It carries no article, VAT code or warehouse; its only real
            ' content is the description text.
            dgDettagli.Item(nCol_CodArticolo, RowCount).Value = "---"
            dgDettagli.Item(nCol_Descrizione, RowCount).Value = strDescrizioneDocIncluso
            dgDettagli.Item(nCol_UnitàM, RowCount).Value = "---"
            dgDettagli.Item(nCol_AliquotaIVA, RowCount).Value = ""
            dgDettagli.Item(ncol_ModListino, RowCount).Value = ""
            dgDettagli.Item(nCol_StoricoPrz, RowCount).Value = ""
            dgDettagli.Item(nCol_Quantità, RowCount).Value = 0
            dgDettagli.Item(nCol_Listino, RowCount).Value = 0
            dgDettagli.Item(nCol_PrzUnit4dec, RowCount).Value = 0
            dgDettagli.Item(nCol_Sconto1, RowCount).Value = 0
            dgDettagli.Item(nCol_Sconto2, RowCount).Value = 0
            dgDettagli.Item(nCol_Sconto3, RowCount).Value = 0
            dgDettagli.Item(nCol_Sconto4, RowCount).Value = 0
            dgDettagli.Item(nCol_Sconto5, RowCount).Value = 0
            dgDettagli.Item(nCol_TotImponibile, RowCount).Value = 0
            dgDettagli.Item(nCol_TotImposta, RowCount).Value = 0
            dgDettagli.Item("ImportoIvato", RowCount).Value = 0
            dgDettagli.Item(nCol_IDarticolo, RowCount).Value = 0
            dgDettagli.Item(nCol_IDCodIva, RowCount).Value = 0
            dgDettagli.Item(nCol_Anno, RowCount).Value = intAnnoDocumento
            dgDettagli.Item(nCol_IDCategorie, RowCount).Value = 0
            dgDettagli.Item(nCol_Provv, RowCount).Value = 0
            dgDettagli.Item(nCol_percentRic, RowCount).Value = 0
            dgDettagli.Item(nCol_prezzoAcquisto, RowCount).Value = 0
            dgDettagli.Item("colIDMagazzino", RowCount).Value = 0
            dgDettagli.Item(nCol_IDTipoConto, RowCount).Value = 0
            ' Links the header to the included document and its type, the same way the copied rows
            ' that follow are linked.
            dgDettagli.Item(nCol_IDDocIncluso, RowCount).Value = intIDDocIncluso
            dgDettagli.Item(nCol_IDTipoDocIncluso, RowCount).Value = intIDTipoDocIncluso

            ' Tipologia 99 is the value SQL_InsDettagliDocIncluso treats specially. Rows carrying
            ' it get blank VAT, cost-centre and account cells, zero origin IDs, and a disabled
            ' edit icon when they have no article.
            dgDettagli.Item(ncol_IDTipologiaArt, RowCount).Value = 99
        End If


    End Sub

    ''' <summary>
    ''' Appends one grid row for every row of DSDettagli.Tables(0), copying stored values and
    ''' filling lookup texts, then recalculates each row. After the loop it recalculates the payment
    ''' balance and destination. With bitDuplicazioneDoc True, the origin IDs and included-document
    ''' IDs stay 0 and the Scarica flag is copied unchanged. With False, they are set from the
    ''' included document and Scarica is inverted.
    ''' </summary>
    Public Sub SQL_InsDettagliDocIncluso(DSDettagli As DataSet, intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer, strDescrizioneDocIncluso As String, bitDuplicazioneDoc As Boolean)

        ' Every per-row value used below is reassigned on each pass before it is read, so nothing
        ' carries over from one source row to the next.
        Dim RowCount As Integer = 0

        Dim intIDFormato As Integer

        Dim curTotImponibile As Decimal
        Dim curTotImposta As Decimal
        Dim curPrezzoAcquisto As Decimal
        Dim curProvvigione As Decimal
        Dim curTotImponibileRicavo As Decimal
        Dim intIDTaglia As Integer
        Dim intIDColore As Integer
        Dim strTaglia As String
        Dim strColore As String
        Dim bitAzzera As Boolean
        Dim intColli As Integer
        Dim strLotto As String
        Dim dataScadLotto As String
        Dim dataProdLotto As String
        Dim intForn As Integer
        Dim strNomeForn As String
        Dim intCodProd As Integer
        Dim intIDCentroDiC As Integer
        Dim strCentroDiC As String
        Dim intIDTipoConto As Integer
        Dim decPercentRic As Decimal
        Dim curImpProvvCompensoServ As Decimal
        Dim bitSaldato As Boolean
        Dim intIDDocOrigineDDT As Integer
        Dim intIDDocOrigineOrdine As Integer

        ' An empty table adds no grid rows, but the steps after the loop still run.
        For i As Integer = 0 To DSDettagli.Tables(0).Rows.Count - 1

            ' Nullable columns are checked with IsDBNull and fall back to 0, "", False or Nothing.
            ' Columns read directly must be non-null, because converting DBNull to a number,
            ' string or Boolean throws InvalidCastException. These are IDDocumento, Scarica,
            ' CodiceArticolo, Descrizione, UnitàMisura, IDCodiceIva, AliquotaIVA, the quantity,
            ' Listino, PrezzoUnitario, Sconto1 to 3, the totals, PrezzoAcquisto, Provvigione and
            ' IDMagazzino.
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDFormato")) Then
                intIDFormato = 0
            Else
                intIDFormato = DSDettagli.Tables(0).Rows(i).Item("IDFormato")
            End If
            ' The source row's IDDocumento is placed in the new row's IDDocumento cell, whereas
            ' header lines get 0 there.
            Dim intIDOrigineDoc As Integer = DSDettagli.Tables(0).Rows(i).Item("IDDocumento")
            Dim bitScarica As Boolean = DSDettagli.Tables(0).Rows(i).Item("Scarica")
            Dim strCodiceArt As String = DSDettagli.Tables(0).Rows(i).Item("CodiceArticolo")

            Dim strCategoria As String
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("Categoria")) Then
                strCategoria = ""
            Else
                strCategoria = DSDettagli.Tables(0).Rows(i).Item("Categoria")
            End If

            Dim strDescrizione As String = DSDettagli.Tables(0).Rows(i).Item("Descrizione")

            ' This writes the form-level field, not a local variable, so the value outlives the
            ' loop.
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDarticolo")) Then
                intIDArticolo = 0
            Else
                intIDArticolo = DSDettagli.Tables(0).Rows(i).Item("IDarticolo")
            End If

            Dim strUnitàMis As String = DSDettagli.Tables(0).Rows(i).Item("UnitàMisura")
            Dim intIDCodiceIva As Integer = DSDettagli.Tables(0).Rows(i).Item("IDCodiceIva")
            Dim decAliquotaIVA As Decimal = DSDettagli.Tables(0).Rows(i).Item("AliquotaIVA")

            ' Any included type other than 4 or 5, including 1, takes the Quantità column.
            Dim decQta As Decimal
            If intIDTipoDocIncluso = eTipoDoc.OrdineAlFornitore Or intIDTipoDocIncluso = eTipoDoc.OrdiniCliente Then
                ' se il documento incluso è un ORDINE, figura la qta da consegnare in dettaglio
                decQta = DSDettagli.Tables(0).Rows(i).Item("QtaDaConsegnare")
            Else
                decQta = DSDettagli.Tables(0).Rows(i).Item("Quantità")
            End If

            ' The price-list ID is copied into the Listino cell and used for the markup lookup.
            ' For rows with an article it also provides the list name shown.
            Dim intListino As Integer = DSDettagli.Tables(0).Rows(i).Item("Listino")
            Dim curPrezzoUnitario As Decimal = DSDettagli.Tables(0).Rows(i).Item("PrezzoUnitario")
            Dim curSconto1 As Decimal = DSDettagli.Tables(0).Rows(i).Item("Sconto1")
            Dim curSconto2 As Decimal = DSDettagli.Tables(0).Rows(i).Item("Sconto2")
            Dim curSconto3 As Decimal = DSDettagli.Tables(0).Rows(i).Item("Sconto3")

            Dim curSconto4 As Decimal
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("Sconto4")) Then
                curSconto4 = 0
            Else
                curSconto4 = DSDettagli.Tables(0).Rows(i).Item("Sconto4")
            End If

            Dim curSconto5 As Decimal
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("Sconto5")) Then
                curSconto5 = 0
            Else
                curSconto5 = DSDettagli.Tables(0).Rows(i).Item("Sconto5")
            End If
            ' Totals, purchase price and commission are copied as stored. CalcoliInDettagli then
            ' runs on the row at the end of the pass.
            curTotImponibile = DSDettagli.Tables(0).Rows(i).Item("TotaleImponibile")
            curTotImposta = DSDettagli.Tables(0).Rows(i).Item("TotaleImposta")
            curPrezzoAcquisto = DSDettagli.Tables(0).Rows(i).Item("PrezzoAcquisto")
            curProvvigione = DSDettagli.Tables(0).Rows(i).Item("Provvigione")

            ' CalcRitAcconto is held in bitAzzera and written to the CalcRitAcconto cell; a null
            ' reads as unchecked.
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("CalcRitAcconto")) Then
                bitAzzera = False
            Else
                bitAzzera = DSDettagli.Tables(0).Rows(i).Item("CalcRitAcconto")
            End If

            Dim intIDMagazzino As Integer = DSDettagli.Tables(0).Rows(i).Item("IDMagazzino")

            Dim intIDCategorie As Integer
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDCategorie")) Then
                intIDCategorie = 0
            Else
                intIDCategorie = DSDettagli.Tables(0).Rows(i).Item("IDCategorie")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDTipoConto")) Then
                intIDTipoConto = 0
            Else
                intIDTipoConto = DSDettagli.Tables(0).Rows(i).Item("IDTipoConto")
            End If

            ' Tipologia drives most cell choices below. The value 99 blanks the VAT, cost-centre
            ' and account cells and clears the origin links. Together with the article ID,
            ' tipologia also picks the edit icon.
            Dim intIDTipoArt As Integer
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDTipologiaArticolo")) Then
                intIDTipoArt = 0
            Else
                intIDTipoArt = DSDettagli.Tables(0).Rows(i).Item("IDTipologiaArticolo")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("SerialeLotto")) Then
                strLotto = ""
            Else
                strLotto = DSDettagli.Tables(0).Rows(i).Item("SerialeLotto")
            End If

            ' Lot dates are kept as strings. A null date leaves Nothing in the cell rather than an
            ' empty string.
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("Scadenza")) Then
                dataScadLotto = Nothing
            Else
                dataScadLotto = DSDettagli.Tables(0).Rows(i).Item("Scadenza")
            End If
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("DataProduzioneLotto")) Then
                dataProdLotto = Nothing
            Else
                dataProdLotto = DSDettagli.Tables(0).Rows(i).Item("DataProduzioneLotto")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDCentroDicosto")) Then
                intIDCentroDiC = 0
            Else
                intIDCentroDiC = DSDettagli.Tables(0).Rows(i).Item("IDCentroDicosto")
            End If

            ' The markup percentage is not copied from the source row; it is looked up for this
            ' article and price list, one query per row. A row without an article passes 0 as the
            ' article ID.
            decPercentRic = SQL_ricavaPercRic(intIDArticolo, intListino)


            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("ImportoCompenso")) Then
                curImpProvvCompensoServ = 0
            Else
                curImpProvvCompensoServ = DSDettagli.Tables(0).Rows(i).Item("ImportoCompenso")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("CompensoServizioSaldato")) Then
                bitSaldato = False
            Else
                bitSaldato = DSDettagli.Tables(0).Rows(i).Item("CompensoServizioSaldato")
            End If

            ' The reference supplier's ID and trimmed name are copied into separate cells; nulls
            ' give 0 and "".
            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IdFornitoreRiferimento")) Then
                intForn = 0
            Else
                intForn = DSDettagli.Tables(0).Rows(i).Item("IdFornitoreRiferimento")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("NomeFornitoreRiferimento")) Then
                strNomeForn = ""
            Else
                strNomeForn = Trim(DSDettagli.Tables(0).Rows(i).Item("NomeFornitoreRiferimento"))
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("CodProduzione")) Then
                intCodProd = 0
            Else
                intCodProd = DSDettagli.Tables(0).Rows(i).Item("CodProduzione")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("NumColli")) Then
                intColli = 0
            Else
                intColli = DSDettagli.Tables(0).Rows(i).Item("NumColli")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDTaglia")) Then
                intIDTaglia = 0
            Else
                intIDTaglia = DSDettagli.Tables(0).Rows(i).Item("IDTaglia")
            End If

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDColore")) Then
                intIDColore = 0
            Else
                intIDColore = DSDettagli.Tables(0).Rows(i).Item("IDColore")
            End If

            ' ToString turns a null Taglia or Colore into an empty string, so these two need no
            ' IsDBNull check.
            strTaglia = DSDettagli.Tables(0).Rows(i).Item("Taglia").ToString
            strColore = DSDettagli.Tables(0).Rows(i).Item("Colore").ToString

            If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("TotImponibileRicavo")) Then
                curTotImponibileRicavo = 0
            Else
                curTotImponibileRicavo = DSDettagli.Tables(0).Rows(i).Item("TotImponibileRicavo")
            End If

            ' Both origin links restart at 0 on every pass. They are set only for inclusions of
            ' type 5 or 1, so type 4 and duplication leave both at 0.
            intIDDocOrigineOrdine = 0
            intIDDocOrigineDDT = 0
            If bitDuplicazioneDoc = False Then
                If intIDTipoDocIncluso = eTipoDoc.OrdiniCliente Then ' verifica se doc incluso è un ORDINE

                    intIDDocOrigineOrdine = intIDDocIncluso
                    intIDDocOrigineDDT = 0
                ElseIf intIDTipoDocIncluso = eTipoDoc.Ddt Then ' verifica se doc incluso è un DDT

                    ' Including a DDT keeps the order link stored on its row, so the chain reaches
                    ' back to the order. For example, including DDT 120 whose row came from order
                    ' 87 gives IDOrigineDDT 120 and IDOrigineOrdine 87.
                    intIDDocOrigineDDT = intIDDocIncluso

                    If IsDBNull(DSDettagli.Tables(0).Rows(i).Item("IDOrigineOrdine")) Then
                        intIDDocOrigineOrdine = 0
                    Else
                        intIDDocOrigineOrdine = DSDettagli.Tables(0).Rows(i).Item("IDOrigineOrdine")
                    End If
                End If
            End If

            ' RowCount is retaken from the grid on every pass, so it always addresses the row
            ' appended next.
            RowCount = dgDettagli.RowCount
            dgDettagli.Rows.Add()

            dgDettagli.Item("colIDFormato", RowCount).Value = intIDFormato

            ' Tipologia 99 rows, the kind InsIntestazInDettagli creates, get no origin links even
            ' when the included document has them.
            If intIDTipoArt = 99 Then

                dgDettagli.Item("IDOrigineDDT", RowCount).Value = 0
                dgDettagli.Item("IDOrigineOrdine", RowCount).Value = 0

            Else

                dgDettagli.Item("IDOrigineDDT", RowCount).Value = intIDDocOrigineDDT
                dgDettagli.Item("IDOrigineOrdine", RowCount).Value = intIDDocOrigineOrdine

            End If
            ' The row ID starts at 0; the source row's own ID is not copied.
            dgDettagli.Item(nCol_IDRiga, RowCount).Value = 0
            dgDettagli.Item(nCol_IDDocumento, RowCount).Value = intIDOrigineDoc
            dgDettagli.Item(nCol_NumDoc, RowCount).Value = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
            dgDettagli.Item(nCol_CodArticolo, RowCount).Value = strCodiceArt
            dgDettagli.Item(nCol_categoria, RowCount).Value = strCategoria
            dgDettagli.Item(nCol_Descrizione, RowCount).Value = strDescrizione
            dgDettagli.Item(nCol_UnitàM, RowCount).Value = strUnitàMis
            dgDettagli.Item(nCol_Listino, RowCount).Value = intListino

            ' The edit icon is disabled only for rows with no article and tipologia 99 or 0. Every
            ' other row gets the enabled icon: free lines with tipologia 5, any other tipologia
            ' without an article, and every row with an article.
            If intIDArticolo = 0 And intIDTipoArt = 5 Then

                dgDettagli.Item("col_ModArticolo", RowCount).Value = My.Resources.edita_InRiga

            ElseIf intIDArticolo = 0 And intIDTipoArt = 99 Then

                dgDettagli.Item("col_ModArticolo", RowCount).Value = My.Resources.edita_InRigaDIsabled

            ElseIf intIDArticolo = 0 And intIDTipoArt = 0 Then

                dgDettagli.Item("col_ModArticolo", RowCount).Value = My.Resources.edita_InRigaDIsabled

            Else
                dgDettagli.Item("col_ModArticolo", RowCount).Value = My.Resources.edita_InRiga
            End If

            ' Each link cell shows the looked-up description followed by "  (Apri...)", or a
            ' placeholder prompt when the ID is 0. Every non-zero ID costs one database query per
            ' row. Tipologia 99 rows get all three cells blank.
            If intIDTipoArt <> 99 Then

                If intIDCodiceIva = 0 Then

                    dgDettagli.Item(nCol_AliquotaIVA, RowCount).Value = "Selezionare Aliquota"

                Else

                    dgDettagli.Item(nCol_AliquotaIVA, RowCount).Value = Mod_TabCodiciIva.SQL_RicavaDescrIva(intIDCodiceIva).ToString & "  (Apri...)"
                End If

                Dim strNomeCentroDC As String
                If intIDCentroDiC = 0 Then
                    dgDettagli.Item(ncol_CentroDiCosto, RowCount).Value = "Centri di Costo  (Apri...)"
                Else
                    strNomeCentroDC = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & intIDCentroDiC & ""))
                    dgDettagli.Item(ncol_CentroDiCosto, RowCount).Value = strNomeCentroDC & "  (Apri...)"
                End If

                If intIDTipoConto = 0 Then
                    dgDettagli.Item(ncol_TipoConto, RowCount).Value = "Tipo di Conto  (Apri...)"
                Else
                    Dim strNomeTipoConto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intIDTipoConto & ""))
                    dgDettagli.Item(ncol_TipoConto, RowCount).Value = strNomeTipoConto & "  (Apri...)"
                End If
            Else
                dgDettagli.Item(nCol_AliquotaIVA, RowCount).Value = ""
                dgDettagli.Item(ncol_CentroDiCosto, RowCount).Value = ""
                dgDettagli.Item(ncol_TipoConto, RowCount).Value = ""
            End If


            ' The price-list, warehouse and price-history cells apply only to rows with an article
            ' and are blank otherwise. The price-list and warehouse IDs are still stored in their
            ' own cells.
            If intIDArticolo <> 0 Then

                If intListino = 0 Then
                    dgDettagli.Item(ncol_ModListino, RowCount).Value = "Nessun Listino"
                Else
                    dgDettagli.Item(ncol_ModListino, RowCount).Value = RicavaNomeListino(intListino) & "  (Apri...)"
                End If

                If intIDMagazzino = 0 Then
                    dgDettagli.Item(nCol_Magazzino, RowCount).Value = "Magazzino  (Apri...)"
                Else
                    Dim strNomeMag As String = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino & ""))
                    dgDettagli.Item(nCol_Magazzino, RowCount).Value = strNomeMag & "  (Apri...)"
                End If

                dgDettagli.Item(nCol_StoricoPrz, RowCount).Value = "Storico Prezzi"
            Else
                dgDettagli.Item(ncol_ModListino, RowCount).Value = ""
                dgDettagli.Item(nCol_StoricoPrz, RowCount).Value = ""
                dgDettagli.Item(nCol_Magazzino, RowCount).Value = ""
            End If

            ' Cost-centre and warehouse IDs are stored for every row, even where their display
            ' cells were left blank above.
            dgDettagli.Item(ncol_IDCentroDiCosto, RowCount).Value = intIDCentroDiC
            dgDettagli.Item("colIDMagazzino", RowCount).Value = intIDMagazzino
            dgDettagli.Item("TotImponibileRicavo", RowCount).Value = curTotImponibileRicavo
            ' The quantity is written as text, formatted to SQL_intNumDecQta decimals under the
            ' current regional settings. For example, 2.5 with 3 decimals becomes "2.500" or
            ' "2,500", so any code reading this cell gets a string.
            dgDettagli.Item(nCol_Quantità, RowCount).Value = FormatNumber(decQta, SQL_intNumDecQta).ToString
            dgDettagli.Item(ncol_NumColli, RowCount).Value = intColli
            ' The stored unit price goes into both the 4-decimal cell and the VAT-excluded cell.
            ' The VAT-included cell is derived by CalcoloIVA from that price and the row's VAT
            ' code.
            dgDettagli.Item(nCol_PrzUnit4dec, RowCount).Value = curPrezzoUnitario
            dgDettagli.Item(nCol_PrzIvaEscl, RowCount).Value = curPrezzoUnitario
            dgDettagli.Item(ncol_PrzIvaIncl, RowCount).Value = CalcoloIVA(curPrezzoUnitario, intIDCodiceIva)

            dgDettagli.Item(nCol_Sconto1, RowCount).Value = curSconto1
            dgDettagli.Item(nCol_Sconto2, RowCount).Value = curSconto2
            dgDettagli.Item(nCol_Sconto3, RowCount).Value = curSconto3
            dgDettagli.Item(nCol_Sconto4, RowCount).Value = curSconto4
            dgDettagli.Item(nCol_Sconto5, RowCount).Value = curSconto5
            dgDettagli.Item(nCol_TotImponibile, RowCount).Value = curTotImponibile
            dgDettagli.Item(nCol_TotImposta, RowCount).Value = curTotImposta
            dgDettagli.Item(nCol_IDarticolo, RowCount).Value = intIDArticolo
            dgDettagli.Item(nCol_IDCodIva, RowCount).Value = intIDCodiceIva
            ' Rows take the current document's year, not the year of the included document.
            dgDettagli.Item(nCol_Anno, RowCount).Value = intAnnoDocumento
            dgDettagli.Item(nCol_IDCategorie, RowCount).Value = intIDCategorie
            dgDettagli.Item(nCol_Provv, RowCount).Value = curProvvigione
            dgDettagli.Item(nCol_percentRic, RowCount).Value = decPercentRic
            dgDettagli.Item(nCol_prezzoAcquisto, RowCount).Value = curPrezzoAcquisto
            dgDettagli.Item(nCol_CalcRitAcconto, RowCount).Value = bitAzzera
            dgDettagli.Item(nCol_IDTipoConto, RowCount).Value = intIDTipoConto

            ' These are set for every row. On duplication they are overwritten with 0 further
            ' down, so this assignment must stay before that branch.
            dgDettagli.Item(nCol_IDDocIncluso, RowCount).Value = intIDDocIncluso
            dgDettagli.Item(nCol_IDTipoDocIncluso, RowCount).Value = intIDTipoDocIncluso


            ' On inclusion the source Scarica flag is inverted: a source row with True gets False
            ' in the new row, and one with False gets True. On duplication the flag is copied
            ' unchanged.
            If bitDuplicazioneDoc = False Then
                If bitScarica = True Then
                    dgDettagli.Item(nCol_ScaricaMagazzino, RowCount).Value = False
                Else
                    dgDettagli.Item(nCol_ScaricaMagazzino, RowCount).Value = True
                End If
            Else
                bitScarica = DSDettagli.Tables(0).Rows(i).Item("Scarica")
                dgDettagli.Item(nCol_ScaricaMagazzino, RowCount).Value = bitScarica
                ' Duplicated rows end up with no included-document link.
                dgDettagli.Item(nCol_IDDocIncluso, RowCount).Value = 0
                dgDettagli.Item(nCol_IDTipoDocIncluso, RowCount).Value = 0
            End If

            ' Tipologia is passed in here because its cell is still unset at this point; the lot
            ' and tipologia cells are filled only after the formatting calls.
            FormattaCellaLottiEScadenze(RowCount, intIDTipoArt)
            FormattaCellaPrezziEImporti(RowCount)

            dgDettagli.Item(ncol_SerialeLotto, RowCount).Value = strLotto
            dgDettagli.Item(ncol_DataScadLotto, RowCount).Value = dataScadLotto
            dgDettagli.Item(ncol_IDTipologiaArt, RowCount).Value = intIDTipoArt
            dgDettagli.Item(ncol_IdFornRif, RowCount).Value = intForn
            dgDettagli.Item(ncol_NomeFornRif, RowCount).Value = strNomeForn

            dgDettagli.Item(nCol_DataProdLotto, RowCount).Value = dataProdLotto
            dgDettagli.Item("colCodProduzione", RowCount).Value = intCodProd

            ' The service fee amount and its settled flag are copied; nulls give 0 and unchecked.
            dgDettagli.Item("col_CompSaldato", RowCount).Value = bitSaldato
            dgDettagli.Item("col_ImportoCompenso", RowCount).Value = curImpProvvCompensoServ
            dgDettagli.Item(ncol_IDTaglia, RowCount).Value = intIDTaglia
            dgDettagli.Item(ncol_IDColore, RowCount).Value = intIDColore
            dgDettagli.Item(ncol_Colore, RowCount).Value = strColore
            dgDettagli.Item(ncol_Taglia, RowCount).Value = strTaglia


            ' Recalculation comes last, so CalcoliInDettagli sees the fully filled row.
            CalcoliInDettagli(RowCount)

            RowCount += 1


        Next


        ' After all rows are added: when a type-1 document is included into a document of type 2
        ' and strTipoFatt is not "FNDA", GetCodificaFattPA is called once with "TD24".
        ' RicalcolaSaldoPagamenti and DestinazioneDocInclusi run in any case, even when the table
        ' was empty; DestinazioneDocInclusi receives the included document's ID.
        If intIDTipoDocIncluso = eTipoDoc.Ddt And intTipoDocumento = eTipoDoc.Fatture Then
            'FATTURA 04/02/2019
            If Not strTipoFatt = "FNDA" Then
                GetCodificaFattPA("TD24")
            End If
        End If


        ''RICALCOLA TOTALE DA SALDARE E NUMERO COMPENSI A SALDO SU FATTURE ALLEGATE OPPURE INSERITE NELLA NOTA DI ACCREDITO

        RicalcolaSaldoPagamenti()

        '''' DESTINAZIONE DERIVANTE DAL DOCUMENTO INCLUSO
        DestinazioneDocInclusi(intIDDocIncluso)

    End Sub

End Class
