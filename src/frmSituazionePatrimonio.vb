Imports System.Text

''' <summary>
''' Keeps ten decimal totals that CalcoliTotaliInRiga fills from the database. CreaDataTable then
''' copies them into one DataSet table, which both the grid and the print preview read. The fields
''' are copied by value when the rows are built, so the totals must be computed before the table is
''' created.
''' </summary>
Public Class frmSituazionePatrimonio
    ''' <summary>
    ''' Holds only the table "TabRiscontriContabili", created once in CreaDataTable and passed as-is
    ''' to the print preview, so the preview always shows the same values as the grid.
    ''' </summary>
    Private _DSTabRiscontriCOntabili As New DataSet
    ''' <summary>
    ''' Each total below is reset to zero and recomputed in CalcoliTotaliInRiga. If a query throws
    ''' partway through, the fields it has not reached yet keep that zero and appear as 0 in the
    ''' table.
    ''' </summary>
    Private _valTotPatrimonioReale As Decimal
    Private _valTotAttività As Decimal
    Private _valTotBancaEU As Decimal
    Private _valDebitiVsFornitori As Decimal
    Private _valDebitiVsClienti As Decimal
    Private _valTotSituazioneAttuale As Decimal
    Private _valTotValoreMerceinDeposito As Decimal
    Private _valTotPortafoglioAssegni As Decimal
    Private _valTotCassaEU As Decimal
    Private _valTotScadenzaClienti As Decimal
    Dim strStringaSQL As String
    Dim strPeriodoDiRiferimento As String
    ''' <summary>
    ''' The order of the three calls matters: totals first, then the table that copies them, then
    ''' the grid binding, which needs the table to exist before it can look up its columns by name.
    ''' </summary>
    Private Sub frmSituazionePatrimonio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        ' Concatenating a Date in Visual Basic converts it with the current culture's short date
        ' format, and because Date.Today has a midnight time, only the date is shown.
        lblSituazionePatrimoniale.Text = "SITUAZIONE PATRIMONIALE AL " & Date.Today()
        CalcoliTotaliInRiga()

        CreaDataTable()
        PopolaDg()
    End Sub
    ''' <summary>
    ''' Builds the fixed ten-row table. Tables.Add with a name that is already present throws a
    ''' DuplicateNameException, so this runs only once per form instance. Rows get IDs 1 to 10 in
    ''' this order, and dgTotali_CellFormatting picks colours by those IDs, so inserting or
    ''' reordering rows shifts the colours.
    ''' </summary>
    Public Sub CreaDataTable()
        Dim TabAperture As DataTable = _DSTabRiscontriCOntabili.Tables.Add("TabRiscontriContabili")

        TabAperture.Columns.Add(New DataColumn("ID", GetType(Integer)))
        TabAperture.Columns.Add(New DataColumn("DescrizioneContabile", GetType(String)))
        TabAperture.Columns.Add(New DataColumn("TotaleContabile", GetType(Decimal)))

        ' IndiceID is incremented before each row is built, so the first row gets ID 1 and the
        ' last gets ID 10.
        Dim IndiceID As Integer = 0
        Dim RowColonna As DataRow

        'CREDITI
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "CREDITI"
        RowColonna("TotaleContabile") = _valTotScadenzaClienti
        TabAperture.Rows.Add(RowColonna)

        'PORTAFOGLIO 
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "PORTAFOGLIO ASSEGNI"
        RowColonna("TotaleContabile") = _valTotPortafoglioAssegni
        TabAperture.Rows.Add(RowColonna)

        'CASSA
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "CONTANTI"
        RowColonna("TotaleContabile") = _valTotCassaEU
        TabAperture.Rows.Add(RowColonna)

        'BANCA
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "BANCA"
        RowColonna("TotaleContabile") = _valTotBancaEU
        TabAperture.Rows.Add(RowColonna)

        'TOTALE ATTIVO
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "TOTALE ATTIVITA'"
        ' Row 5 is the sum of rows 1 to 4, as computed in CalcoliTotaliInRiga.
        RowColonna("TotaleContabile") = _valTotAttività
        TabAperture.Rows.Add(RowColonna)

        'FORNITORI
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "DEBITI VS. FORNITORI"
        RowColonna("TotaleContabile") = _valDebitiVsFornitori
        TabAperture.Rows.Add(RowColonna)

        'CLIENTI
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "DEBITI VS. CLIENTI"
        RowColonna("TotaleContabile") = _valDebitiVsClienti
        TabAperture.Rows.Add(RowColonna)

        'SITUAZIONE ATTUALE
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "SITUAZIONE ATTUALE"
        ' Row 8 is row 5 minus rows 6 and 7, for example 10,000 - 3,000 - 500 = 6,500.
        RowColonna("TotaleContabile") = _valTotSituazioneAttuale
        TabAperture.Rows.Add(RowColonna)

        'VALORE MERCE IN DEPOSITO
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "VALORE MERCE"
        RowColonna("TotaleContabile") = _valTotValoreMerceinDeposito
        TabAperture.Rows.Add(RowColonna)

        'VALORE PATRIMONIALE
        IndiceID += 1
        RowColonna = TabAperture.NewRow
        RowColonna("ID") = IndiceID
        RowColonna("DescrizioneContabile") = "SITUAZIONE PATRIMONIO"
        ' Row 10 is row 8 plus row 9, for example 6,500 + 2,000 = 8,500.
        RowColonna("TotaleContabile") = _valTotPatrimonioReale
        TabAperture.Rows.Add(RowColonna)
    End Sub
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every total is reset to zero, then filled in dependency order: the four asset sources before
    ''' their sum, both debts before the current situation, and the stock value before the final net
    ''' worth. On any exception, the Catch restores the default cursor, closes Attendere and shows
    ''' the error message.
    ''' </summary>
    Sub CalcoliTotaliInRiga()
        _valTotPatrimonioReale = 0
        _valDebitiVsFornitori = 0
        _valDebitiVsClienti = 0
        _valTotSituazioneAttuale = 0
        _valTotAttività = 0
        _valTotBancaEU = 0
        _valTotPortafoglioAssegni = 0
        _valTotCassaEU = 0
        _valTotScadenzaClienti = 0
        _valTotValoreMerceinDeposito = 0
        Try

            'Attivo (Crediti+Banca+Cassa)
            _valTotScadenzaClienti = SQL_CalcoloScadenza()
            _valTotPortafoglioAssegni = SQL_CalcoloPortafoglioAssegni()
            _valTotCassaEU = SQL_CalcoloCassaBanca_EU("Cassa")
            _valTotBancaEU = SQL_CalcoloCassaBanca_EU("Banca")
            ' Example: receivables 4,000 + cheques 1,000 + cash 2,000 + bank 3,000 gives assets of
            ' 10,000.
            _valTotAttività = _valTotScadenzaClienti + _valTotPortafoglioAssegni + _valTotCassaEU + _valTotBancaEU
            'Debiti vs 
            _valDebitiVsFornitori = SQL_DebitiVsFornitori()

            _valDebitiVsClienti = SQL_DebitiVsClienti()
            ' Both debt totals come back as positive sums of instalments, so here they are
            ' subtracted rather than added.
            _valTotSituazioneAttuale = _valTotAttività - _valDebitiVsFornitori - _valDebitiVsClienti

            _valTotValoreMerceinDeposito = SQL_ValoreMerceinDeposito()
            _valTotPatrimonioReale = _valTotSituazioneAttuale + _valTotValoreMerceinDeposito

        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show("Errore nel calcolo dei totali: " & ex.Message, "Situazione Patrimoniale", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Builds an AccreditoIn filter from the requested type and loads prima nota rows through
    ''' ModSQL_TabPrimaNotaContabile with no account number. The returned balance comes only from
    ''' the two running totals that every row updates, whatever its AccreditoIn. The per-type
    ''' accumulators inside the Select are not part of the result.
    ''' </summary>
    Function SQL_CalcoloCassaBanca_EU(strTipoMovimento As String) As Decimal
        Dim strFiltroSaldo As New System.Text.StringBuilder
        Dim strAccreditoIn As String
        Dim strNumeroConto As String = Nothing
        Dim DsTabPrimaNota As New DataSet
        Dim EntrateCassa As Decimal
        Dim UsciteCassa As Decimal
        Dim EntrateBanca As Decimal
        Dim UsciteBanca As Decimal
        Dim FuoriCassa As Decimal
        Dim UsciteFuoriCassa As Decimal
        Dim entrateFuoriCassa As Decimal
        Dim UsciteStornoFattura As Decimal
        Select Case strTipoMovimento
            Case "Cassa"
                strFiltroSaldo.Append(" AND (TabPrimaNotaContabile.AccreditoIn = 'Cassa') ")
            Case "Banca"
                strFiltroSaldo.Append(" AND (TabPrimaNotaContabile.AccreditoIn = 'Banca' )")
            Case "Fuori Cassa\Storno Fattura"
                strFiltroSaldo.Append(" AND (TabPrimaNotaContabile.AccreditoIn = 'Fuori Cassa\Storno Fattura' )")
        End Select

        ' Trim removes the filter's leading space. Substring(0) returns the whole string
        ' unchanged.
        DsTabPrimaNota = ModSQL_TabPrimaNotaContabile.SQL_DSTabPrimaNotaContabile(Trim(strFiltroSaldo.ToString.Substring(0)), strNumeroConto)

        For index = 0 To DsTabPrimaNota.Tables(0).Rows.Count - 1
            ' Row values are converted by late binding, so a DBNull in AccreditoIn, Entrate or
            ' Uscite raises an InvalidCastException. That exception reaches the Catch in
            ' CalcoliTotaliInRiga.
            strAccreditoIn = DsTabPrimaNota.Tables(0).Rows(index)("AccreditoIn")
            Select Case strAccreditoIn
                Case "Cassa"
                    EntrateCassa += DsTabPrimaNota.Tables(0).Rows(index)("Entrate")
                    UsciteCassa += DsTabPrimaNota.Tables(0).Rows(index)("Uscite")
                Case "Banca"
                    EntrateBanca += DsTabPrimaNota.Tables(0).Rows(index)("Entrate")
                    UsciteBanca += DsTabPrimaNota.Tables(0).Rows(index)("Uscite")
                Case "Fuori Cassa\Storno Fattura"
                    FuoriCassa += DsTabPrimaNota.Tables(0).Rows(index)("Entrate")
                    UsciteStornoFattura += DsTabPrimaNota.Tables(0).Rows(index)("Uscite")


            End Select
            'SOMMO TUTTI I MOVIMENTI
            entrateFuoriCassa += DsTabPrimaNota.Tables(0).Rows(index)("Entrate")
            ' Example: two rows with Entrate 500 and 0 and Uscite 0 and 200 give a balance of 500
            ' - 200 = 300.
            UsciteFuoriCassa += DsTabPrimaNota.Tables(0).Rows(index)("Uscite")

        Next
        'SALDO EURO 
        Return entrateFuoriCassa - UsciteFuoriCassa
    End Function
    ''' <summary>
    ''' Sums ImportoRata over unpaid incoming instalments (Entrata = 1, Saldato = 0), skipping
    ''' TipoDocumento 7. The scalar is returned through cl._sqlScalar_dec.
    ''' </summary>
    Function SQL_CalcoloScadenza() As Decimal
        Dim SqlStringaSQL As String
        SqlStringaSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo " &
                         "FROM  TabPagamenti  WHERE (Entrata = 1) AND (Saldato = 0) AND (TipoDocumento <> 7) "

        Return cl._sqlScalar_dec(SqlStringaSQL)
    End Function
    ''' <summary>
    ''' Unpaid outgoing instalments, excluding types 7 and 12. SQL_DebitiVsClienti takes exactly
    ''' type 12, so the two debt totals split the unpaid outgoing rows without overlap.
    ''' </summary>
    Function SQL_DebitiVsFornitori() As Decimal
        Dim SqlStringaSQL As String
        SqlStringaSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo " &
                         "FROM  TabPagamenti  WHERE (Uscita = 1) AND (Saldato = 0) AND (TipoDocumento <> 7) AND (TipoDocumento <> 12) "

        Return cl._sqlScalar_dec(SqlStringaSQL)
    End Function
    Function SQL_DebitiVsClienti() As Decimal
        Dim SqlStringaSQL As String
        SqlStringaSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo " &
                         "FROM  TabPagamenti  WHERE (Uscita = 1) AND (Saldato = 0) AND (TipoDocumento <> 7) AND (TipoDocumento = 12) "

        Return cl._sqlScalar_dec(SqlStringaSQL)
    End Function
    ''' <summary>
    ''' Groups stock movements per article and values each article's stock (loaded minus unloaded)
    ''' at PrezzoFornitore. Example: price 2.50, loaded 10, unloaded 4 gives stock 6 and a value of
    ''' 15.00. Negative stock lowers the total. The HAVING clause drops articles whose left-joined
    ''' movements give a NULL sum.
    ''' </summary>
    Function SQL_ValoreMerceinDeposito() As Decimal
        Dim cmdsql As New System.Text.StringBuilder
        Dim sstringaSQl As String
        sstringaSQl = "SELECT ARTICOLI.IDArticolo, ARTICOLI.IDcategorie, ARTICOLI.IDAnagraficaFornitore, ANAGRAFICA.DescrizioneNominativo, " &
                       "CATEGORIE.categoria, ARTICOLI.CodiceArticolo, ARTICOLI.Barcode, ARTICOLI.IDTipologiaArticolo, ARTICOLI.Descrizione, " &
                       "ARTICOLI.UM, ARTICOLI.PrezzoFornitore, ARTICOLI.PrezzoFornitoreIvato, MAX(MovimentazioneArticoli.DataOperazione)  AS DataOperazione, " &
                       "SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) AS Giacenza, " &
                       "SUM(ARTICOLI.PrezzoFornitore * (MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato)) AS Valore_Totale, " &
                       "SUM(ARTICOLI.PrezzoFornitoreIvato * (MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato)) " &
                       "AS Valore_TotaleIvato, " &
                       "ARTICOLI.CostoEffettivo  " &
                       "FROM ARTICOLI LEFT OUTER JOIN CATEGORIE ON ARTICOLI.IDcategorie = CATEGORIE.IDcategorie LEFT OUTER JOIN ANAGRAFICA ON " &
                       "ARTICOLI.IDAnagraficaFornitore = ANAGRAFICA.IDAnagrafica LEFT OUTER JOIN MovimentazioneArticoli ON " &
                       "ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " &
                       "WHERE ARTICOLI.IDArticolo > '0' " &
                        cmdsql.ToString.Substring(0) &
                        "GROUP BY ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.IDcategorie, ARTICOLI.Descrizione, ARTICOLI.UM, " &
                        "ARTICOLI.IDAnagraficaFornitore, ARTICOLI.PrezzoFornitore, ARTICOLI.Barcode, ARTICOLI.PrezzoFornitoreIvato, " &
                        "ANAGRAFICA.DescrizioneNominativo, " &
                        "CATEGORIE.categoria, ARTICOLI.CostoEffettivo, ARTICOLI.IDTipologiaArticolo " &
                        "HAVING (SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) IS NOT NULL) "
        Dim DsLista As New DataSet
        ' The whole per-article list is read into memory and summed here rather than in SQL.
        DsLista = cl._DataSet(sstringaSQl, "MovimentazioneArticoli")
        Dim TotaleValManodopera As Decimal
        Dim TotaleManodoperaIvata As Decimal
        ' A NULL PrezzoFornitore yields a DBNull Valore_Totale. Adding that to the decimal throws,
        ' and the exception is caught in CalcoliTotaliInRiga.
        For k = 0 To DsLista.Tables(0).Rows.Count - 1
            TotaleValManodopera += DsLista.Tables(0).Rows(k)("Valore_Totale")
            TotaleManodoperaIvata += DsLista.Tables(0).Rows(k)("Valore_TotaleIvato")
        Next

        ' Only the amount without VAT, Valore_Totale, becomes the stock value. The VAT-inclusive
        ' sum is accumulated but not returned.
        Return TotaleValManodopera
    End Function
    ''' <summary>
    ''' Selects instalments of document types 2 or 8 whose cheque has not been cashed and whose
    ''' payment type is 'Assegno' or 'Assegno circolare', then sums their ImportoRata. The INNER
    ''' JOIN leaves out instalments with no matching row in TabDocumenti.
    ''' </summary>
    Function SQL_CalcoloPortafoglioAssegni() As Decimal
        Dim cmdsql As New System.Text.StringBuilder
        'Periodo
        Dim strSQLPeriodo As String
        Dim strEsigibilita As String

        cmdsql.Append(" AND (TabPagamenti.TipoDocumento = 2 OR TabPagamenti.TipoDocumento = 8) ")
        cmdsql.Append(" AND  TabPagamenti.AssegnoIncassato = 0 ")

        strEsigibilita = "AND (TabPagamenti.TipoPagamento IN ('Assegno', 'Assegno circolare')) AND (LEN(TabPagamenti.TipoPagamento) <> 0) "
        ' This local variable shadows the class field of the same name, so the field is never
        ' touched here.
        Dim strStringaSQL As String
        strStringaSQL = "SELECT  TabPagamenti.IDPagamento,  TabPagamenti.IDModPagamento,  TabPagamenti.IDAnagrafica, " _
                                & "TabPagamenti.RagSociale_Nominativo, TabPagamenti.IDDocumento, TabPagamenti.TipoDocumento, TabPagamenti.NumeroDocumento, " _
                                & "TabPagamenti.DescrizioneDoc, TabPagamenti.ImportoDocumento, TabPagamenti.DataFattura, TabPagamenti.ImportoRata, " _
                                & "TabPagamenti.AccreditoIn, TabPagamenti.DescrizionePagamento, TabPagamenti.ImportoSaldato, TabPagamenti.DataPagamento, " _
                                & "TabPagamenti.Saldato, TabPagamenti.Entrata, TabPagamenti.Uscita, TabPagamenti.DataScadenzaRata, TabPagamenti.TipoPagamento, " _
                                & "TabDocumenti.Pagato, TabPagamenti.Acconto, TabPagamenti.AssegnoIncassato, TabPagamenti.DataVersamentoAssegno " _
                                & " FROM   TabPagamenti INNER JOIN  TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " _
                                & " WHERE (TabPagamenti.IDPagamento > 0) " & cmdsql.ToString.Substring(0) & strEsigibilita & strSQLPeriodo

        Dim DsLista As New DataSet
        DsLista = cl._DataSet(strStringaSQL, "TabPagamenti")
        Dim Totale As Decimal
        For k = 0 To DsLista.Tables(0).Rows.Count - 1
            ' The loop repeats the SQL condition AssegnoIncassato = 0, so every returned row is
            ' counted.
            If CBool(DsLista.Tables(0).Rows(k)("AssegnoIncassato")) = False Then
                Totale += DsLista.Tables(0).Rows(k)("ImportoRata")
            End If
        Next

        Return Totale
    End Function
    ''' <summary>
    ''' The grid builds its columns automatically from the bound table. The column settings below
    ''' can therefore only follow the DataSource and DataMember assignments. Headers are switched on
    ''' and then off again, so they end up hidden.
    ''' </summary>
    Sub PopolaDg()
        dgTotali.ColumnHeadersVisible = True
        dgTotali.AutoGenerateColumns = True
        dgTotali.MultiSelect = False
        dgTotali.ReadOnly = True
        dgTotali.ColumnHeadersVisible = False
        dgTotali.AllowUserToResizeColumns = False
        dgTotali.AllowUserToResizeRows = False

        dgTotali.DataSource = _DSTabRiscontriCOntabili
        dgTotali.DataMember = "TabRiscontriContabili"

        ' The ID column is hidden, but dgTotali_CellFormatting still reads it to choose each row's
        ' colour.
        dgTotali.Columns("ID").Visible = False

        dgTotali.Columns("DescrizioneContabile").Width = 360
        dgTotali.Columns("DescrizioneContabile").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dgTotali.Columns("TotaleContabile").Width = 200
        dgTotali.Columns("TotaleContabile").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The number format comes from the configured count of decimals for document totals and
        ' from the currency type, so amounts match the rest of the program.
        dgTotali.Columns("TotaleContabile").DefaultCellStyle.Format = ModuloFunzioniVarie2.RicavaFormattazioneNumeri(ModSQL_TabParametri.SQL_intNumDecTotDoc, Mod_CreaFileConfig._TipoValuta)

    End Sub


    ''' <summary>
    ''' Runs for each cell being formatted and colours both cells of its row by the row's ID. IDs 1
    ''' and 3 get LightGreen, 2 and 4 AliceBlue, 5, 8 and 10 GreenYellow, 6 and 7 Orange, and 9
    ''' LightYellow. Despite their names, thisCol holds the row index and thisRow holds the column
    ''' index. A negative row index is skipped, and any exception is swallowed, so that cell keeps
    ''' its default colour.
    ''' </summary>
    Private Sub dgTotali_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgTotali.CellFormatting
        Try
            Dim thisCol As Integer = e.RowIndex
            Dim thisRow As Integer = e.ColumnIndex
            If thisCol >= 0 Then
                Dim IDriga As DataGridViewRow = dgTotali.Rows(thisCol)
                ' The hidden ID is read by late binding and decides the Select Case below. IDs
                ' outside 1 to 10 leave the row's style untouched.
                Dim ID As Integer = dgTotali.Item("ID", thisCol).Value
                Dim NomeColonna As String = dgTotali.Columns(thisRow).Name
                Select Case ID
                    Case 1
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.LightGreen
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.LightGreen
                    Case 2
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.AliceBlue
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.AliceBlue
                    Case 3
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.LightGreen
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.LightGreen
                    Case 4
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.AliceBlue
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.AliceBlue
                    Case 5
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.GreenYellow
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.GreenYellow
                    Case 6
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.Orange
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.Orange
                    Case 7 'DEBITI VS CLIENTI
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.Orange
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.Orange
                    Case 8
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.GreenYellow
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.GreenYellow
                    Case 9 'VALORE MERCE'
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.LightYellow
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.LightYellow
                    Case 10
                        dgTotali.Rows(thisCol).Cells("DescrizioneContabile").Style.BackColor = Color.GreenYellow
                        dgTotali.Rows(thisCol).Cells("TotaleContabile").Style.BackColor = Color.GreenYellow
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands the same DataSet to AnteprimaStampa on a new StampaSitPatrimonio. It then shows that
    ''' form modally, with this form as its owner.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        Dim Report As New StampaSitPatrimonio
        Report.AnteprimaStampa(_DSTabRiscontriCOntabili)
        Report.Owner = Me
        Report.ShowDialog()
    End Sub

End Class
