Imports System.Text

Partial Public Class Frm_Inventario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one T-SQL batch from chained CTEs. Giacenze groups movements per article, plus
    ''' lot/expiry and size/colour when those checkboxes are on, summing loaded minus unloaded up to
    ''' the cutoff. CostiScelti attaches the last purchase cost in accounting mode. Valorizzate
    ''' multiplies stock by that cost. Filtrate applies the stock-level condition. The final SELECT
    ''' adds window totals, which are computed before OFFSET/FETCH, so every page carries the totals
    ''' of the whole filtered set.
    ''' </summary>
    Private Function CostruisciQueryInventarioBackup(applicaPaginazione As Boolean, paginaCorrente As Integer, intIDMagazzino As Integer, dataRiferimento As DateTime) As String
        Dim sqlFiltriArt As New StringBuilder()
        ' Rows with a NULL IDAzienda are kept alongside the current company. The MA alias must
        ' match the FROM in Giacenze, where this text is inserted as {2}.
        sqlFiltriArt.Append(String.Format(" AND (MA.IDAzienda = {0} OR MA.IDAzienda IS NULL)", intIDAziendaCorrente))
        sqlFiltriArt.Append(FiltroDataFinoA("MA.DataOperazione", dataRiferimento))
        ' A warehouse id of 0 or less adds no warehouse filter, so movements from all warehouses
        ' are summed; the output column IDMagazzino then reads 0.
        If intIDMagazzino > 0 Then sqlFiltriArt.Append(String.Format(" AND MA.IDMagazzino = {0}", intIDMagazzino))
        ' The article filters use MA columns, so they remove movement rows before grouping rather
        ' than filtering finished totals.
        sqlFiltriArt.Append(CostruisciFiltriArticoloBackup())

        Dim sqlFiltriFornitore As New StringBuilder()
        ' A separate builder with alias MA3 serves the cost subquery, with the same company and
        ' cutoff rules, so the cost found is never later than the cutoff date. No warehouse
        ' condition is added here, so the last cost can come from a load in any warehouse.
        sqlFiltriFornitore.Append(String.Format(" AND (MA3.IDAzienda = {0} OR MA3.IDAzienda IS NULL)", intIDAziendaCorrente))
        sqlFiltriFornitore.Append(FiltroDataFinoA("MA3.DataOperazione", dataRiferimento))

        ' These NULL placeholders keep the column list fixed. CostiScelti and the final SELECT
        ' always name Taglia, Colore, SerialeLotto and Scadenza, so the query would fail without
        ' them when the detail options are off.
        Dim strSerialeLottoSelect As String = ", CAST(NULL AS nvarchar(50)) AS SerialeLotto, CAST(NULL AS datetime) AS Scadenza"
        Dim strTagliaColoreSelect As String = ", CAST(NULL AS nvarchar(50)) AS Taglia, CAST(NULL AS nvarchar(100)) AS Colore"
        Dim StrGroupBySerialeLottoTagliaColore As String = String.Empty
        Dim strJoinCoster As String = String.Empty
        Dim strOrderByDettaglio As String = String.Empty

        ' Each detail column must be added to the select, the GROUP BY, the cost-subquery
        ' correlation and the ORDER BY together. A selected column missing from GROUP BY makes SQL
        ' Server reject the query.
        If CheckBoxVisLotti.Checked = True Then
            strSerialeLottoSelect = ", MA.SerialeLotto AS SerialeLotto, MA.Scadenza AS Scadenza"
            StrGroupBySerialeLottoTagliaColore &= ", MA.SerialeLotto, MA.Scadenza"
            ' NULL never equals NULL in SQL, so both sides are mapped to the same substitute value
            ' ('' and the fixed 112-format date). That lets a grouped row with no lot still match
            ' a load row with no lot.
            strJoinCoster &= " AND ISNULL(MA3.SerialeLotto, '') = ISNULL(G.SerialeLotto, '') AND ISNULL(MA3.Scadenza, CONVERT(datetime, '19000101', 112)) = ISNULL(G.Scadenza, CONVERT(datetime, '19000101', 112))"
            strOrderByDettaglio &= ", SerialeLotto, Scadenza"
        End If

        ' Size and colour follow the same four-part pattern as lots, with '' as the common
        ' substitute for NULL.
        If CheckBoxVisTaglie.Checked = True Then
            strTagliaColoreSelect = ", MA.Taglia AS Taglia, MA.Colore AS Colore"
            StrGroupBySerialeLottoTagliaColore &= ", MA.Taglia, MA.Colore"
            strJoinCoster &= " AND ISNULL(MA3.Taglia, '') = ISNULL(G.Taglia, '') AND ISNULL(MA3.Colore, '') = ISNULL(G.Colore, '')"
            strOrderByDettaglio &= ", Taglia, Colore"
        End If

        Dim strSerialeLottoTagliaColoreSelect As String = strSerialeLottoSelect & strTagliaColoreSelect

        ' Any inventory type other than MODALITA_GIACENZA_FISICA counts as accounting mode.
        ' Physical mode keeps zero prices and the supplier taken from the grouped movements.
        Dim blnModalitaContabile As Boolean = (Trim(cmbTipoInventario.Text) <> MODALITA_GIACENZA_FISICA)
        Dim strFiltroPrezziCoster As String = String.Empty
        Dim strPrzFornitoreExpr As String = "CAST(0 AS decimal(18, 6))"
        Dim strPrzFornitoreIvatoExpr As String = "CAST(0 AS decimal(18, 6))"
        Dim strIDFornitoreRiferimentoExpr As String = "G.IDAnagraficaFornitore"
        Dim strNomeFornitoreRiferimentoExpr As String = "G.UltimoFornitore"

        If blnModalitaContabile = True Then
            ' For each grouped row, OUTER APPLY takes the newest CARICO movement with a positive
            ' quantity and an account type of Costo or Attività. IDMovArticoli DESC breaks ties on
            ' the same date. A zero or NULL unit price falls back to total / quantity, and NULLIF
            ' avoids division by zero. Example: PrezzoUnitario 0, ImportoTotale 120, Caricato 10
            ' gives 12.000000. OUTER rather than CROSS keeps articles that have no qualifying
            ' load.
            strFiltroPrezziCoster = String.Format("OUTER APPLY
(
    SELECT TOP (1)
        CAST(COALESCE(NULLIF(MA3.PrezzoUnitario, 0),
                      MA3.ImportoTotale / NULLIF(MA3.Caricato, 0),
                      0) AS decimal(18, 6)) AS PrezzoFornitore,
        CAST(COALESCE(NULLIF(MA3.PrzUnitarioIvato, 0),
                      MA3.ImportoTotIvato / NULLIF(MA3.Caricato, 0),
                      0) AS decimal(18, 6)) AS PrezzoFornitoreIvato,
        MA3.IdFornitoreRiferimento,
        MA3.NomeFornitoreRiferimento
    FROM MovimentazioneArticoli MA3
    WHERE MA3.IDArticolo = G.IDArticolo
      AND MA3.TipoMovimento = 'CARICO'
      AND MA3.TipologiaConto IN (N'Costo', N'Attività')
      AND ISNULL(MA3.Caricato, 0) > 0
      {0}
      {1}
    ORDER BY MA3.DataOperazione DESC, MA3.IDMovArticoli DESC
) UC", sqlFiltriFornitore, strJoinCoster)

            ' Articles with no qualifying load get a price of 0 instead of NULL, so their value
            ' adds 0 to the window sums. The supplier falls back to the grouped value, and an
            ' empty supplier name counts as missing.
            strPrzFornitoreExpr = "ISNULL(UC.PrezzoFornitore, 0)"
            strPrzFornitoreIvatoExpr = "ISNULL(UC.PrezzoFornitoreIvato, 0)"
            strIDFornitoreRiferimentoExpr = "COALESCE(UC.IdFornitoreRiferimento, G.IDAnagraficaFornitore)"
            strNomeFornitoreRiferimentoExpr = "COALESCE(NULLIF(UC.NomeFornitoreRiferimento, ''), G.UltimoFornitore)"
        End If

        ' The condition refers to the Giacenza alias, which is valid only because it is placed in
        ' Filtrate, after Giacenze has defined that column.
        Dim strFiltroGiacenza As String = CostruisciCondizioneGiacenza()

        ' Page 1 gives offset 0; with 50 rows per page, page 3 gives offset 100. Math.Max stops a
        ' page of 0 or less from producing a negative OFFSET, which SQL Server rejects.
        Dim inizioPagina As Integer = Math.Max(0, (paginaCorrente - 1) * INVENTARIO_RIGHE_PER_PAGINA)
        Dim strSpostaRecord As String = String.Empty
        ' Paging needs both the caller's flag and the checkbox. OFFSET/FETCH is valid here because
        ' the final SELECT always ends with ORDER BY.
        If applicaPaginazione = True AndAlso chkAttivaPaginazione.Checked = True Then
            strSpostaRecord = String.Format(" OFFSET {0} ROWS FETCH NEXT {1} ROWS ONLY", inizioPagina, INVENTARIO_RIGHE_PER_PAGINA)
        End If

        ' The placeholders map to: {0} warehouse id, {1} detail columns, {2} movement filters, {3}
        ' extra grouping, {4}/{5} supplier expressions, {6}/{7} prices, {8} cost APPLY, {9} stock
        ' condition, {10} extra ordering, {11} paging. Barcode and CostoEffettivo are fixed to
        ' NULL/0, so Valore_TotaleEffettivo and TotaleCostoImpostato are always 0 from this query.
        ' Example: loads 10 and 5, unload 3 give Giacenza 12; at cost 8.50 Valore_Totale is
        ' 102.000000.
        Return String.Format("
WITH Giacenze AS
(
    SELECT
        MA.IDArticolo,
        MAX(MA.IDcategorie) AS IDcategorie,
        MAX(MA.IdFornitoreRiferimento) AS IDAnagraficaFornitore,
        MAX(MA.NomeFornitoreRiferimento) AS UltimoFornitore,
        MAX(MA.categoria) AS categoria,
        MAX(MA.CodiceArticolo) AS CodiceArticolo,
        CAST(NULL AS nvarchar(50)) AS Barcode,
        MAX(MA.IDTipologiaArticolo) AS IDTipologiaArticolo,
        MAX(MA.Descrizione) AS Descrizione,
        MAX(MA.UMPeso) AS UM,
        CAST(0 AS decimal(18, 6)) AS CostoEffettivo,
        CAST({0} AS int) AS IDMagazzino,
        MAX(MA.DataOperazione) AS DataOperazione,
        SUM(ISNULL(MA.Caricato, 0) - ISNULL(MA.Scaricato, 0)) AS Giacenza
        {1}
    FROM MovimentazioneArticoli MA
    WHERE MA.IDMovArticoli > 0
      {2}
    GROUP BY MA.IDArticolo {3}
),
CostiScelti AS
(
    SELECT
        G.IDArticolo,
        G.IDcategorie,
        {4} AS IDAnagraficaFornitore,
        {5} AS UltimoFornitore,
        G.categoria,
        G.CodiceArticolo,
        G.Barcode,
        G.IDTipologiaArticolo,
        G.Descrizione,
        G.UM,
        G.DataOperazione,
        G.Giacenza,
        G.Taglia,
        G.Colore,
        G.SerialeLotto,
        G.Scadenza,
        G.CostoEffettivo,
        G.IDMagazzino,
        {6} AS PrezzoFornitore,
        {7} AS PrezzoFornitoreIvato
    FROM Giacenze G
    {8}
),
Valorizzate AS
(
    SELECT
        CS.*,
        CS.PrezzoFornitore AS PrezzoUnitario,
        CS.PrezzoFornitoreIvato AS PrzUnitarioIvato,
        CAST(CS.Giacenza * CS.PrezzoFornitore AS decimal(38, 6)) AS Valore_Totale,
        CAST(CS.Giacenza * CS.PrezzoFornitoreIvato AS decimal(38, 6)) AS Valore_TotaleIvato,
        CAST(0 AS decimal(38, 6)) AS Valore_TotaleEffettivo
    FROM CostiScelti CS
),
Filtrate AS
(
    SELECT *
    FROM Valorizzate
    WHERE 1 = 1
      {9}
)
SELECT
    IDArticolo,
    IDcategorie,
    IDAnagraficaFornitore,
    UltimoFornitore,
    categoria,
    CodiceArticolo,
    Barcode,
    IDTipologiaArticolo,
    Descrizione,
    UM,
    DataOperazione,
    Giacenza,
    Taglia,
    Colore,
    SerialeLotto,
    Scadenza,
    PrezzoUnitario,
    PrzUnitarioIvato,
    PrezzoFornitore,
    PrezzoFornitoreIvato,
    Valore_Totale,
    Valore_TotaleIvato,
    CostoEffettivo,
    Valore_TotaleEffettivo,
    IDMagazzino,
    COUNT(*) OVER() AS TotaleFiltrati,
    SUM(Giacenza) OVER() AS TotaleGiacenza,
    SUM(Valore_Totale) OVER() AS TotaleValore,
    SUM(Valore_TotaleIvato) OVER() AS TotaleValoreIvato,
    SUM(Valore_TotaleEffettivo) OVER() AS TotaleCostoImpostato
FROM Filtrate
ORDER BY Descrizione, CodiceArticolo, IDArticolo {10}
{11};",
                intIDMagazzino,
                strSerialeLottoTagliaColoreSelect,
                sqlFiltriArt.ToString(),
                StrGroupBySerialeLottoTagliaColore,
                strIDFornitoreRiferimentoExpr,
                strNomeFornitoreRiferimentoExpr,
                strPrzFornitoreExpr,
                strPrzFornitoreIvatoExpr,
                strFiltroPrezziCoster,
                strFiltroGiacenza,
                strOrderByDettaglio,
                strSpostaRecord)

    End Function

    ''' <summary>
    ''' Returns the same user filters as CostruisciFiltriArticoloBackup, but against alias A, and
    ''' the code match also checks CodiceArtSostituito. Each fragment starts with " AND" so it can
    ''' be appended after an existing WHERE.
    ''' </summary>
    Private Function CostruisciFiltriArticoloPrincipale() As String
        Dim sqlFiltriArt As New StringBuilder()

        ' A supplier id of 0 or less adds no supplier condition.
        Dim intIDFornitore As Integer = DbInteger(txtIDAnagr.Text)

        Dim intIDCategoria As Integer = 0
        ' A category counts only when the combo has both text and a bound value. txtIDCategoria is
        ' always rewritten, with "0" when no category applies, so it mirrors the current filter.
        If Len2(cmbCategoria.Text) <> 0 AndAlso cmbCategoria.SelectedValue IsNot Nothing Then
            intIDCategoria = DbInteger(cmbCategoria.SelectedValue)
            txtIDCategoria.Text = intIDCategoria.ToString()
        Else
            txtIDCategoria.Text = "0"
        End If

        If intIDFornitore > 0 Then sqlFiltriArt.Append(String.Format(" AND A.IDAnagraficaFornitore = {0}", intIDFornitore))
        If Len2(cmbCategoria.Text) <> 0 AndAlso intIDCategoria > 0 Then sqlFiltriArt.Append(String.Format(" AND A.IDcategorie = {0}", intIDCategoria))
        ' "Visualizza Tutti" skips the type filter. A lookup result below 0 also skips it, while 0
        ' is accepted as an id.
        If cmbTipologiaArticolo.Text <> "Visualizza Tutti" Then
            Dim intIDTipoArt As Integer = RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text))
            If intIDTipoArt >= 0 Then sqlFiltriArt.Append(String.Format(" AND A.IDTipologiaArticolo = {0}", intIDTipoArt))
        End If

        Dim NewStrDescrizione As String = Trim(Apici(txtDescrizione.Text))
        If Len2(NewStrDescrizione) <> 0 Then
            ' The three radio buttons choose starts-with, contains or equals. If none is checked,
            ' no description condition is added even when text is present.
            If opzCheiniziaPerDescr.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND A.Descrizione LIKE '{0}%'", NewStrDescrizione))
            ElseIf opzCheContieneDescr.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND A.Descrizione LIKE '%{0}%'", NewStrDescrizione))
            ElseIf opzUgualeDescr.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND A.Descrizione = '{0}'", NewStrDescrizione))
            End If
        End If

        Dim NewStrCodArticolo As String = Trim(Apici(txtCodArticolo.Text))
        If Len2(NewStrCodArticolo) <> 0 Then
            If opzCheIniziaPerCodArt.Checked = True Then
                ' Both the current code and the substituted code are tested, so an article is also
                ' found by its previous code.
                sqlFiltriArt.Append(String.Format(" AND (A.CodiceArticolo LIKE '{0}%' OR A.CodiceArtSostituito LIKE '{1}%')", NewStrCodArticolo, NewStrCodArticolo))
            ElseIf opzCheContieneCodArt.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND (A.CodiceArticolo LIKE '%{0}%' OR A.CodiceArtSostituito LIKE '%{1}%')", NewStrCodArticolo, NewStrCodArticolo))
            ElseIf opzUgualeACodArt.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND (A.CodiceArticolo = '{0}' OR A.CodiceArtSostituito = '{1}')", NewStrCodArticolo, NewStrCodArticolo))
            End If
        End If

        ' The barcode is resolved to a single IDArticolo, and the condition is added whenever the
        ' box has text, whatever id the lookup returns.
        If Len2(txtBarcode.Text) <> 0 Then
            Dim intIDArtCorrentePerBarcode As Integer = RecuperaIDArtDaBarcode(Trim(txtBarcode.Text))
            sqlFiltriArt.Append(String.Format(" AND A.IDArticolo = {0}", intIDArtCorrentePerBarcode))
        End If

        Return sqlFiltriArt.ToString()
    End Function
    ''' <summary>
    ''' Filters movement rows (MA) inside Giacenze before grouping. The supplier is matched on the
    ''' movement's IdFornitoreRiferimento, and the code match ignores substituted codes.
    ''' </summary>
    Private Function CostruisciFiltriArticoloBackup() As String
        Dim sqlFiltriArt As New StringBuilder()

        Dim intIDFornitore As Integer = DbInteger(txtIDAnagr.Text)

        Dim intIDCategoria As Integer = 0
        If Len2(cmbCategoria.Text) <> 0 AndAlso cmbCategoria.SelectedValue IsNot Nothing Then
            intIDCategoria = DbInteger(cmbCategoria.SelectedValue)
            txtIDCategoria.Text = intIDCategoria.ToString()
        Else
            txtIDCategoria.Text = "0"
        End If

        ' Because the condition applies per movement, only movements recorded with that reference
        ' supplier contribute to the stock summed.
        If intIDFornitore > 0 Then sqlFiltriArt.Append(String.Format(" AND MA.IdFornitoreRiferimento = {0}", intIDFornitore))
        If Len2(cmbCategoria.Text) <> 0 AndAlso intIDCategoria > 0 Then sqlFiltriArt.Append(String.Format(" AND MA.IDcategorie = {0}", intIDCategoria))
        If cmbTipologiaArticolo.Text <> "Visualizza Tutti" Then
            Dim intIDTipoArt As Integer = RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text))
            If intIDTipoArt >= 0 Then sqlFiltriArt.Append(String.Format(" AND MA.IDTipologiaArticolo = {0}", intIDTipoArt))
        End If

        Dim NewStrDescrizione As String = Trim(Apici(txtDescrizione.Text))
        If Len2(NewStrDescrizione) <> 0 Then
            If opzCheiniziaPerDescr.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND MA.Descrizione LIKE '{0}%'", NewStrDescrizione))
            ElseIf opzCheContieneDescr.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND MA.Descrizione LIKE '%{0}%'", NewStrDescrizione))
            ElseIf opzUgualeDescr.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND MA.Descrizione = '{0}'", NewStrDescrizione))
            End If
        End If

        Dim NewStrCodArticolo As String = Trim(Apici(txtCodArticolo.Text))
        If Len2(NewStrCodArticolo) <> 0 Then
            If opzCheIniziaPerCodArt.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND MA.CodiceArticolo LIKE '{0}%'", NewStrCodArticolo))
            ElseIf opzCheContieneCodArt.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND MA.CodiceArticolo LIKE '%{0}%'", NewStrCodArticolo))
            ElseIf opzUgualeACodArt.Checked = True Then
                sqlFiltriArt.Append(String.Format(" AND MA.CodiceArticolo = '{0}'", NewStrCodArticolo))
            End If
        End If

        If Len2(txtBarcode.Text) <> 0 Then
            Dim intIDArtCorrentePerBarcode As Integer = RecuperaIDArtDaBarcode(Trim(txtBarcode.Text))
            sqlFiltriArt.Append(String.Format(" AND MA.IDArticolo = {0}", intIDArtCorrentePerBarcode))
        End If

        Return sqlFiltriArt.ToString()
    End Function
    ''' <summary>
    ''' Maps the combo text to a condition on Giacenza. Empty or unrecognised text returns no
    ''' condition. The leading AND follows "WHERE 1 = 1" in Filtrate.
    ''' </summary>
    Private Function CostruisciCondizioneGiacenza() As String
        Select Case Trim(cmbFiltraGiacenza.Text)
            Case "> 0"
                Return " AND Giacenza > 0"
            Case ">= 0"
                Return " AND Giacenza >= 0"
            Case "= 0"
                Return " AND Giacenza = 0"
            Case "< 0"
                Return " AND Giacenza < 0"
            Case "<= 0"
                Return " AND Giacenza <= 0"
            Case Else
                Return String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Besides returning the cutoff, this fills strPeriodoDiRiferimento with a description and
    ''' shows the date in lblDate.
    ''' </summary>
    Private Function RicavaDataRiferimentoInventario() As DateTime
        Dim dataRiferimento As DateTime = Date.Today

        Select Case Trim(txtFiltraPeriodo.Text)
            Case "FiltraFinoAlMeseScorso"
                ' Subtracting one day from the first of the current month always lands on the last
                ' day of the previous month, whatever its length.
                Dim primo As New DateTime(Date.Today.Year, Date.Today.Month, 1)
                dataRiferimento = primo.AddDays(-1)
                strPeriodoDiRiferimento = "Fino al mese precedente " & dataRiferimento.ToString("dd/MM/yyyy")
            Case "FiltraFinoAllaData"
                ' .Date drops the time part, so the cutoff is midnight of the chosen day.
                dataRiferimento = dteDataFine.Value.Date
                strPeriodoDiRiferimento = "Fino alla data " & dataRiferimento.ToString("dd/MM/yyyy")
            Case "FiltraFinoAllAnno"
                Dim annoConsentito As Integer
                ' Non-numeric text or a year before 1900 or beyond the last year DateTime supports
                ' falls back to the current year, which is
                ' written back into the combo. The cutoff is the last day of that year.
                If Not Integer.TryParse(cmbAnno1.Text, annoConsentito) OrElse annoConsentito < 1900 OrElse annoConsentito > DateTime.MaxValue.Year Then
                    annoConsentito = Date.Today.Year
                    cmbAnno1.Text = annoConsentito.ToString()
                End If
                dataRiferimento = New DateTime(annoConsentito, 12, 31)
                strPeriodoDiRiferimento = "Fino all'anno " & annoConsentito.ToString()
            ' Any other mode, including empty text, uses today.
            Case Else
                dataRiferimento = Date.Today
                strPeriodoDiRiferimento = "Fino ad oggi " & dataRiferimento.ToString("dd/MM/yyyy")
        End Select

        lblDate.Visible = True
        lblDate.Text = dataRiferimento.ToString("dd/MM/yyyy")

        Return dataRiferimento
    End Function
    Private Function RicavaIDMagazzinoSelezionato() As Integer
        ' Index 0 (the first entry), no selection or empty text all mean every warehouse. In that
        ' case 0 is returned, which the query builder treats as no filter, and txtIndicePrzBase
        ' mirrors the id.
        If cmbMagazzino.SelectedIndex <= 0 OrElse Len2(cmbMagazzino.Text) = 0 Then
            txtIndicePrzBase.Text = "0"
            Return 0
        End If

        Dim intIDMagazzino As Integer = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
        txtIndicePrzBase.Text = intIDMagazzino.ToString()
        Return intIDMagazzino
    End Function
    Private Function RicavaPaginaCorrente() As Integer
        Dim pagesCorr As Integer
        ' Non-numeric text or a page below 1 becomes 1, keeping the computed offset at 0 or above.
        If Not Integer.TryParse(lblPageStart.Text, pagesCorr) OrElse pagesCorr < 1 Then
            pagesCorr = 1
        End If

        Return pagesCorr
    End Function
    ''' <summary>
    ''' Headers change only outside physical mode; in physical mode they keep their previous text.
    ''' The last-cost header embeds _dataRiferimentoInventario, so that field must be set before
    ''' this runs.
    ''' </summary>
    Private Sub AggiornaIntestazioniValorizzazione()
        Dim tipoInventarioCorrente As String = Trim(cmbTipoInventario.Text)
        Dim strTipoValorizzazione As String = Trim(cmbValorizzazione.Text)

        ' Le intestazioni seguono il periodo e il criterio scelti dall'utente:
        ' se siamo in modalità contabile, la colonna storica deve dichiarare esplicitamente la data cutoff.
        If tipoInventarioCorrente <> MODALITA_GIACENZA_FISICA Then
            If strTipoValorizzazione = CRITERIO_COSTO_MEDIO Then
                dgInventario.Columns.Item(nCol_PrezzoFornitore).HeaderText = CRITERIO_COSTO_MEDIO
                dgInventario.Columns.Item(nCol_PrezzoFornitoreIvato).HeaderText = "Costo medio ponderato ivato"
            Else
                dgInventario.Columns.Item(nCol_PrezzoFornitore).HeaderText = "Ultimo costo acquisto al " & _dataRiferimentoInventario.ToString("dd/MM/yyyy")
                dgInventario.Columns.Item(nCol_PrezzoFornitoreIvato).HeaderText = "Ultimo costo acquisto ivato"
            End If

            If tipoInventarioCorrente = MODALITA_INVENTARIO_CONTABILE Then
                dgInventario.Columns.Item(nCol_Valore_Totale).HeaderText = "Valore inventario contabile"
                dgInventario.Columns.Item(nCol_Valore_TotaleIvato).HeaderText = "Valore contabile ivato"
            Else
                dgInventario.Columns.Item(nCol_Valore_Totale).HeaderText = "Valore gestionale"
                dgInventario.Columns.Item(nCol_Valore_TotaleIvato).HeaderText = "Valore gestionale ivato"
            End If
        End If

    End Sub
    Private Sub LoadData(ByVal sql As String, ByVal connString As String)
        ' Interlocked.Increment gives each load a number higher than any before it, and that
        ' number is passed to CaricaInventarioAsync along with the query.
        Dim requestId As Integer = Threading.Interlocked.Increment(_idRichiestaInventario)
        CaricaInventarioAsync(sql, connString, requestId)
    End Sub
    ''' <summary>
    ''' All totals are reset first, so a null or empty table leaves zeros. When the window columns
    ''' exist, the first row already holds totals for all filtered rows, including those on other
    ''' pages.
    ''' </summary>
    Private Sub AggiornaRiepilogoDaDataTable(dt As DataTable)
        _totaleFiltratiInventario = 0
        _totaleGiacenzaInventario = 0D
        _totaleValoreInventario = 0D
        _totaleValoreIvatoInventario = 0D
        _totaleCostoImpostatoInventario = 0D

        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub

        Dim rigaPrima As DataRow = dt.Rows(0)

        ' Only TotaleFiltrati is checked; the other four total columns are read on the assumption
        ' that they come together, as the query above always emits them.
        If dt.Columns.Contains("TotaleFiltrati") Then
            _totaleFiltratiInventario = DbInteger(rigaPrima("TotaleFiltrati"))
            _totaleGiacenzaInventario = DbDecimal(rigaPrima("TotaleGiacenza"))
            _totaleValoreInventario = DbDecimal(rigaPrima("TotaleValore"))
            _totaleValoreIvatoInventario = DbDecimal(rigaPrima("TotaleValoreIvato"))
            _totaleCostoImpostatoInventario = DbDecimal(rigaPrima("TotaleCostoImpostato"))
            Exit Sub
        End If

        ' Fallback for tables without window totals: sums only the rows actually loaded.
        ' Valore_TotaleEffettivo is added only if that column exists.
        For Each riga As DataRow In dt.Rows
            _totaleFiltratiInventario += 1
            _totaleGiacenzaInventario += DbDecimal(riga("Giacenza"))
            _totaleValoreInventario += DbDecimal(riga("Valore_Totale"))
            _totaleValoreIvatoInventario += DbDecimal(riga("Valore_TotaleIvato"))
            If dt.Columns.Contains("Valore_TotaleEffettivo") Then
                _totaleCostoImpostatoInventario += DbDecimal(riga("Valore_TotaleEffettivo"))
            End If
        Next
    End Sub
    Private Sub AggiornaEtichetteTotali()
        ' The row count (N0) and the stock total (N2) are always shown. The value labels are
        ' hidden in physical mode.
        lblTotFiltrati.Text = _totaleFiltratiInventario.ToString("N0")
        lblGiacenzaTot.Text = _totaleGiacenzaInventario.ToString("N2")

        Dim tipoInv As String = Trim(cmbTipoInventario.Text)

        Dim isTotaleMisto As Boolean = (tipoInv <> MODALITA_GIACENZA_FISICA)
        Label2.Visible = isTotaleMisto
        lblLabelTotale.Visible = isTotaleMisto
        lblTotale.Visible = isTotaleMisto

        If Not isTotaleMisto Then
            lblTotale.Text = String.Empty
            pan_ValCOstoEffettivo.Visible = False
            Exit Sub
        End If

        ' Accounting mode always shows the VAT-excluded value. Management mode follows
        ' opzInsPrzIvato, and its cost panel also depends on AbilitaPerCodiceLicenza.
        If tipoInv = MODALITA_INVENTARIO_CONTABILE Then
            Label2.Text = "Valore contabile"
            lblLabelTotale.Text = "IVA esclusa"
            lblTotale.Text = _totaleValoreInventario.ToString("N2")
            pan_ValCOstoEffettivo.Visible = False
        Else
            Label2.Text = "Valore gestionale"
            If opzInsPrzIvato.Checked = True Then
                lblLabelTotale.Text = "IVA inclusa"
                lblTotale.Text = _totaleValoreIvatoInventario.ToString("N2")
            Else
                lblLabelTotale.Text = "IVA esclusa"
                lblTotale.Text = _totaleValoreInventario.ToString("N2")
            End If
            pan_ValCOstoEffettivo.Visible = AbilitaPerCodiceLicenza()
        End If

        If pan_ValCOstoEffettivo.Visible = True Then
            Label6.Text = "Valore costo anagrafica"
            lblTotCostoEffettivo.Text = _totaleCostoImpostatoInventario.ToString("N2")
        End If

    End Sub

    ''' <summary>
    ''' A null dataset or one with no tables yields zero totals. Any exception raised while reading
    ''' or formatting is shown in a message box and not propagated.
    ''' </summary>
    Sub SommaTotali(ByVal DSInventario As System.Data.DataSet)
        Try
            If DSInventario Is Nothing OrElse DSInventario.Tables.Count = 0 Then
                AggiornaRiepilogoDaDataTable(Nothing)
            Else
                AggiornaRiepilogoDaDataTable(DSInventario.Tables(0))
            End If
            AggiornaEtichetteTotali()
        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo dei totali dell'inventario." & Environment.NewLine & ex.Message, "Inventario di magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbAnno1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbAnno1.KeyPress
        ' Filtra solo i caratteri numerici
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub dteDataFine_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dteDataFine.ValueChanged
        ' The reload goes through ProgrammaFiltroDebounce, like the text boxes, and only when
        ' bitAvviaFiltro is true.
        DataFine = CDate(dteDataFine.Text)
        If DataFine <> Nothing AndAlso bitAvviaFiltro = True Then
            ProgrammaFiltroDebounce()
        End If
    End Sub
    Private Sub cmbAnno1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnno1.SelectedIndexChanged
        ' Year and warehouse changes call FiltraRecord(False) directly, gated by bitAvviaFiltro.
        If bitAvviaFiltro = True Then FiltraRecord(False)
    End Sub

    Private Sub cmbMagazzino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectionChangeCommitted
        If bitAvviaFiltro = True Then FiltraRecord(False)
        ' The warehouse choice is saved under this form's name even when filtering is disabled.
        _Agg_StatoCampoTesto("ultimaSelezioneMagazzino", Me.Name, cmbMagazzino.Text)
    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCodArticolo.TextChanged
        ' The text and category handlers have no bitAvviaFiltro check; they always schedule
        ' through ProgrammaFiltroDebounce.
        ProgrammaFiltroDebounce()
    End Sub
    Private Sub txtBarcode_TextChanged(sender As Object, e As EventArgs) Handles txtBarcode.TextChanged
        ProgrammaFiltroDebounce()
    End Sub
    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        ProgrammaFiltroDebounce()
    End Sub
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        ProgrammaFiltroDebounce()
    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        ProgrammaFiltroDebounce()
    End Sub

    Private Sub cmbFiltraGiacenza_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFiltraGiacenza.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            Dim strFiltroGiacenza As String = ""
            ' Saves the trimmed selection, or an empty string when there is no text, before
            ' reloading.
            If Len2(cmbFiltraGiacenza.Text) <> 0 Then strFiltroGiacenza = Trim(cmbFiltraGiacenza.Text)
            _Agg_StatoCampoTesto("cmbFiltraGiacenza", Me.Name, strFiltroGiacenza)
            FiltraRecord(False)
        End If
    End Sub
    Function ContaNumeroRecord() As Integer
        Dim strQuery As String
        Dim NRecord As Integer

        Try
            ' Counts the current company's articles. On error a message is shown and 0 is
            ' returned, so callers cannot tell a failure from an empty list.
            strQuery = String.Format("SELECT COUNT(*) FROM ARTICOLI WHERE IDAzienda = {0}", intIDAziendaCorrente)
            NRecord = cl._sqlScalar_int(strQuery, Nothing)
            Return NRecord
        Catch ex As Exception
            MessageBox.Show("Errore durante il conteggio degli articoli presenti in anagrafica." & Environment.NewLine & ex.Message, "Inventario di magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try

    End Function

    Private Sub btnChiudi_Click(sender As System.Object, e As System.EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

    Private Sub btnSpostaInMag_Click(sender As Object, e As EventArgs) Handles btnSpostaInMag.Click
        ' ShowDialog blocks until the transfer dialog closes, so the reload afterwards reflects
        ' any stock that was moved.
        FormSpostaTraMagazzini.ShowDialog()
        FiltraRecord(False)
    End Sub


End Class
