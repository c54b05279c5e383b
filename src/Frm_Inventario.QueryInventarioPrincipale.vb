Imports System.Data.SqlClient

Partial Public Class Frm_Inventario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the default filters: the current year, valuation mode with last purchase cost, and
    ''' the first warehouse entry. PopolaSceltaMagazzini must have filled cmbMagazzino first,
    ''' because setting SelectedIndex to 0 on an empty ComboBox throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub PulisciCampi()
        cmbCategoria.Text = Nothing
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing
        txtCodArticolo.Text = Nothing
        txtDescrizione.Text = Nothing
        cmbAnno1.Text = DataNow.Year
        chkArtBackup.Checked = False
        chkArtBackup.BackColor = Color.Transparent
        chkArtBackup.ForeColor = Color.Black
        cmbTipoInventario.Text = MODALITA_VALORIZZAZIONE_GESTIONALE
        cmbValorizzazione.Text = CRITERIO_ULTIMO_COSTO
        ' Index 0 is the "Tutti i Magazzini" entry that PopolaSceltaMagazzini always inserts
        ' first.
        cmbMagazzino.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The GotFocus/LostFocus pairs below pass each filter control to YellowColor when it takes
    ''' focus and to WhiteColor when it loses it.
    ''' </summary>
    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)
    End Sub


    Private Sub txtBarcodeLostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    Private Sub cmbAnno1_GotFocus(sender As Object, e As EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_LostFocus(sender As Object, e As EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub

    ''' <summary>
    ''' Rebuilds the warehouse list from scratch. "Tutti i Magazzini" always sits at index 0, so
    ''' each warehouse from SQL_DSTabMagazzini lands one position after its row index in the
    ''' DataSet. Names are trimmed before they are added.
    ''' </summary>
    Public Sub PopolaSceltaMagazzini()
        Dim i As Integer
        cmbMagazzino.Items.Clear()
        cmbMagazzino.Items.Add("Tutti i Magazzini")
        Dim dstIDMaga As DataSet
        Dim recERP As String
        dstIDMaga = MosSQL_tabelle.SQL_DSTabMagazzini(Nothing)
        For i = 0 To dstIDMaga.Tables(0).Rows.Count - 1
            recERP = CType(dstIDMaga.Tables(0).Rows(i)("Magazzino"), String)
            cmbMagazzino.Items.Add(Trim(recERP))
        Next
    End Sub

    ''' <summary>
    ''' Binds the category combo to a fresh DataSet each call, ordered by name: the user sees
    ''' categoria, and SelectedValue gives IDcategorie. SqlDataAdapter.Fill opens and closes the
    ''' connection itself when it is closed.
    ''' </summary>
    Public Sub PopolaCategorie()
        Dim connString As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sqlString As New SqlCommand("SELECT * FROM CATEGORIE ORDER BY categoria", connString)
        Dim da As New SqlDataAdapter(sqlString)
        Dim dst As New DataSet()
        da.Fill(dst, "CATEGORIE")
        cmbCategoria.DataSource = dst.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"
    End Sub

    ''' <summary>
    ''' Synchronous entry point that hands the page-keeping flag straight to FiltraRecordAsync.
    ''' </summary>
    Public Sub FiltraRecord(Optional mantieniPaginaCorrente As Boolean = False)
        FiltraRecordAsync(mantieniPaginaCorrente)
    End Sub

    ''' <summary>
    ''' Chooses the backup or the main query builder from usaArchivioBackup. Both builders receive
    ''' the same page number, warehouse id and reference date, so paging and date filtering do not
    ''' depend on which archive is used.
    ''' </summary>
    Private Function CostruisciQueryInventario(
        applicaPaginazione As Boolean,
        usaArchivioBackup As Boolean) As String

        Dim intIDMagazzino As Integer = RicavaIDMagazzinoSelezionato()
        Dim paginaCorrente As Integer = RicavaPaginaCorrente()
        Dim testoQuery As String

        If usaArchivioBackup Then
            testoQuery = CostruisciQueryInventarioBackup(
                applicaPaginazione,
                paginaCorrente,
                intIDMagazzino,
                _dataRiferimentoInventario)
        Else
            testoQuery = CostruisciQueryInventarioPrincipale(
                applicaPaginazione,
                paginaCorrente,
                intIDMagazzino,
                _dataRiferimentoInventario)
        End If

        Return testoQuery
    End Function

    ''' <summary>
    ''' Builds one SQL batch of chained CTEs. Giacenze sums the movements, the optional CostoMedio
    ''' computes the average cost, CostiScelti picks the unit costs, Valorizzate multiplies them
    ''' out, and Filtrate applies the stock conditions. The final SELECT adds totals and paging.
    ''' </summary>
    Private Function CostruisciQueryInventarioPrincipale(
        applicaPaginazione As Boolean,
        paginaCorrente As Integer,
        intIDMagazzino As Integer,
        dataRiferimento As DateTime) As String

        Dim filtriArticolo As String = CostruisciFiltriArticoloPrincipale()

        Dim filtroGiacenza As New Text.StringBuilder
        ' Movements with a NULL IDAzienda are counted for every company, along with the current
        ' company's own.
        filtroGiacenza.Append(String.Format(" AND (MA.IDAzienda = {0} OR MA.IDAzienda IS NULL)", intIDAziendaCorrente))
        filtroGiacenza.Append(Mod_SqlDataHelper.FiltroDataFinoA("MA.DataOperazione", dataRiferimento))
        ' The warehouse restriction applies only to the stock sum. The MA2 and MA3 cost filters
        ' never get it, so costs are taken from loads in every warehouse.
        If intIDMagazzino > 0 Then
            filtroGiacenza.Append(String.Format(" AND MA.IDMagazzino = {0}", intIDMagazzino))
        End If

        ' The MA2 filter feeds the weighted-average CTE and the MA3 filter feeds the last-load
        ' lookup. Both keep the company and date conditions but have no warehouse condition.
        Dim filtroCopertura As New Text.StringBuilder
        filtroCopertura.Append(String.Format(" AND (MA2.IDAzienda = {0} OR MA2.IDAzienda IS NULL)", intIDAziendaCorrente))
        filtroCopertura.Append(Mod_SqlDataHelper.FiltroDataFinoA("MA2.DataOperazione", dataRiferimento))

        Dim filtroUltimoCarico As New Text.StringBuilder
        filtroUltimoCarico.Append(String.Format(" AND (MA3.IDAzienda = {0} OR MA3.IDAzienda IS NULL)", intIDAziendaCorrente))
        filtroUltimoCarico.Append(Mod_SqlDataHelper.FiltroDataFinoA("MA3.DataOperazione", dataRiferimento))

        ' The NULL placeholders keep SerialeLotto, Scadenza, Taglia and Colore present in Giacenze
        ' even when those details are hidden. CostiScelti always selects G.SerialeLotto,
        ' G.Scadenza, G.Taglia and G.Colore, and those references need the columns to exist.
        Dim selectColonneLotti As String = ", CAST(NULL AS nvarchar(50)) AS SerialeLotto, CAST(NULL AS datetime) AS Scadenza"
        Dim selectColonneTaglie As String = ", CAST(NULL AS nvarchar(50)) AS Taglia, CAST(NULL AS nvarchar(100)) AS Colore"
        Dim groupColonneLotti As String = ", CAST(NULL AS nvarchar(50)) AS SerialeLotto, CAST(NULL AS datetime) AS Scadenza"
        Dim groupColonneTaglie As String = ", CAST(NULL AS nvarchar(50)) AS Taglia, CAST(NULL AS nvarchar(100)) AS Colore"
        Dim gruppoGiacenza As String = String.Empty
        Dim gruppoCopertura As String = String.Empty
        Dim condizioniCostoMedio As String = String.Empty
        Dim condizioniUltimoCarico As String = String.Empty
        Dim selectOrdineGiacenza As String = String.Empty

        ' With lots shown, lot and expiry join the GROUP BY, so each lot/expiry pair becomes its
        ' own stock row. Cost rows are then matched on the same pair, and the pair is appended to
        ' the ORDER BY.
        If CheckBoxVisLotti.Checked Then
            selectColonneLotti = ", MA.SerialeLotto AS SerialeLotto, MA.Scadenza AS Scadenza"
            groupColonneLotti = ", MA2.SerialeLotto AS SerialeLotto, MA2.Scadenza AS Scadenza"
            gruppoGiacenza &= ", MA.SerialeLotto, MA.Scadenza"
            gruppoCopertura &= ", MA2.SerialeLotto, MA2.Scadenza"
            ' SQL's NULL = NULL is never true, so both sides are mapped through ISNULL to '' and a
            ' fixed sentinel date. A row without a lot then matches cost rows that also have no
            ' lot.
            condizioniCostoMedio &= " AND ISNULL(CM.SerialeLotto, '') = ISNULL(G.SerialeLotto, '') AND ISNULL(CM.Scadenza, CONVERT(datetime, '19000101', 112)) = ISNULL(G.Scadenza, CONVERT(datetime, '19000101', 112))"
            condizioniUltimoCarico &= " AND ISNULL(MA3.SerialeLotto, '') = ISNULL(G.SerialeLotto, '') AND ISNULL(MA3.Scadenza, CONVERT(datetime, '19000101', 112)) = ISNULL(G.Scadenza, CONVERT(datetime, '19000101', 112))"
            selectOrdineGiacenza &= ", SerialeLotto, Scadenza"
        End If

        ' Same pattern for size and colour. When both boxes are checked, grouping is by lot,
        ' expiry, size and colour together.
        If CheckBoxVisTaglie.Checked Then
            selectColonneTaglie = ", MA.Taglia AS Taglia, MA.Colore AS Colore"
            groupColonneTaglie = ", MA2.Taglia AS Taglia, MA2.Colore AS Colore"
            gruppoGiacenza &= ", MA.Taglia, MA.Colore"
            gruppoCopertura &= ", MA2.Taglia, MA2.Colore"
            condizioniCostoMedio &= " AND ISNULL(CM.Taglia, '') = ISNULL(G.Taglia, '') AND ISNULL(CM.Colore, '') = ISNULL(G.Colore, '')"
            condizioniUltimoCarico &= " AND ISNULL(MA3.Taglia, '') = ISNULL(G.Taglia, '') AND ISNULL(MA3.Colore, '') = ISNULL(G.Colore, '')"
            selectOrdineGiacenza &= ", Taglia, Colore"
        End If

        ' selectGiacenze carries the MA-aliased columns for Giacenze. selectGiacenzeRaw carries
        ' the MA2-aliased ones for CostoMedio, so both CTEs expose identically named detail
        ' columns for the join.
        Dim selectGiacenze As String = selectColonneLotti & selectColonneTaglie
        Dim selectGiacenzeRaw As String = groupColonneLotti & groupColonneTaglie
        Dim tipoInventarioSelezionato As String = Trim(cmbTipoInventario.Text)
        ' Any mode text other than MODALITA_GIACENZA_FISICA counts as a valuation, including an
        ' empty combo.
        Dim usaCostoFornitoreValorizzazione =
            tipoInventarioSelezionato <> MODALITA_GIACENZA_FISICA
        ' The weighted average applies only in valuation mode with CRITERIO_COSTO_MEDIO selected.
        ' Any other criterion text falls to the last-purchase branch.
        Dim usaCostoMedioPonderato =
            usaCostoFornitoreValorizzazione AndAlso
            Trim(cmbValorizzazione.Text) = CRITERIO_COSTO_MEDIO
        Dim cteCostoMedio As String = String.Empty
        Dim sqlJoinCostiArticoli As String = String.Empty
        ' These defaults stay in place in physical-stock mode, so PrezzoFornitore and
        ' Valore_Totale come out 0. Valore_TotaleEffettivo is still computed from CostoEffettivo.
        Dim selectPrezzoFornitore As String = "CAST(0 AS decimal(18, 6)) AS PrezzoFornitore"
        Dim selectPrezzoFornitoreIvato As String = "CAST(0 AS decimal(18, 6)) AS PrezzoFornitoreIvato"
        Dim selectIdFornitore As String = "G.IDAnagraficaFornitore"
        Dim selectUltimoFornitore As String = "G.UltimoFornitore"

        If usaCostoMedioPonderato Then
            ' The average is total amount divided by total loaded quantity over CARICO movements
            ' up to the date. For example, 10 units for 50 plus 30 units for 210 gives 260 / 40 =
            ' 6.5. NULLIF turns a zero quantity into NULL instead of a division error. The leading
            ' comma lets the text slot in before CostiScelti.
            cteCostoMedio = String.Format(",
CostoMedio AS
(
    SELECT
        MA2.IDArticolo
        {0},
        CAST(SUM(ISNULL(MA2.ImportoTotale, 0)) /
             NULLIF(SUM(ISNULL(MA2.Caricato, 0)), 0) AS decimal(18, 6)) AS PrezzoFornitore,
        CAST(SUM(ISNULL(MA2.ImportoTotIvato, 0)) /
             NULLIF(SUM(ISNULL(MA2.Caricato, 0)), 0) AS decimal(18, 6)) AS PrezzoFornitoreIvato
    FROM MovimentazioneArticoli MA2
    WHERE MA2.TipoMovimento = 'CARICO'
      AND MA2.TipologiaConto IN (N'Costo', N'Attività')
      AND ISNULL(MA2.Caricato, 0) > 0
      {1}
    GROUP BY MA2.IDArticolo {2}
)",
                selectGiacenzeRaw,
                filtroCopertura.ToString,
                gruppoCopertura)

            ' A LEFT JOIN keeps every stock row; rows with no matching average get NULL costs.
            sqlJoinCostiArticoli = String.Format("LEFT JOIN CostoMedio CM
    ON CM.IDArticolo = G.IDArticolo {0}",
                condizioniCostoMedio)

            ' ISNULL turns a missing average into 0, so articles without qualifying loads are
            ' valued at 0.
            selectPrezzoFornitore = "ISNULL(CM.PrezzoFornitore, 0) AS PrezzoFornitore"
            selectPrezzoFornitoreIvato = "ISNULL(CM.PrezzoFornitoreIvato, 0) AS PrezzoFornitoreIvato"
        ElseIf usaCostoFornitoreValorizzazione Then
            ' For each stock row, the latest qualifying load wins. Ties on DataOperazione are
            ' broken by the higher IDMovArticoli. The unit cost is PrezzoUnitario, or
            ' ImportoTotale / Caricato when that is 0 or NULL, or else 0. For example,
            ' PrezzoUnitario 0, ImportoTotale 120 and Caricato 8 give 15.
            sqlJoinCostiArticoli = String.Format("OUTER APPLY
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
) UC",
                filtroUltimoCarico.ToString,
                condizioniUltimoCarico)

            selectPrezzoFornitore = "ISNULL(UC.PrezzoFornitore, 0) AS PrezzoFornitore"
            selectPrezzoFornitoreIvato = "ISNULL(UC.PrezzoFornitoreIvato, 0) AS PrezzoFornitoreIvato"
            ' The supplier of the chosen load replaces the article's stored supplier. An empty or
            ' missing name falls back to A.UltimoFornitore.
            selectIdFornitore = "COALESCE(UC.IdFornitoreRiferimento, G.IDAnagraficaFornitore)"
            selectUltimoFornitore = "COALESCE(NULLIF(UC.NomeFornitoreRiferimento, ''), G.UltimoFornitore)"
        End If

        ' This condition goes into Filtrate, after valuation, so it can use computed columns such
        ' as Giacenza and the Valore_ columns.
        Dim filtriGiacenza As String = CostruisciCondizioneGiacenza()


        ' Pages are 1-based: page 3 gives (3 - 1) * 100 = 200, so rows 201 to 300 are returned.
        ' Page 0 or a negative page is clamped to offset 0.
        Dim offsetRighe As Integer = Math.Max(0, (paginaCorrente - 1) * INVENTARIO_RIGHE_PER_PAGINA)
        Dim clausolaPaginazione As String = String.Empty
        ' Paging needs both the caller's flag and chkAttivaPaginazione. Otherwise every filtered
        ' row is returned.
        If applicaPaginazione AndAlso chkAttivaPaginazione.Checked Then
            clausolaPaginazione = String.Format(" OFFSET {0} ROWS FETCH NEXT {1} ROWS ONLY",
                offsetRighe,
                INVENTARIO_RIGHE_PER_PAGINA)
        End If


        ' The INNER JOIN on movements means only articles with at least one movement passing the
        ' company, date and warehouse filters are listed. The OVER() totals are evaluated before
        ' OFFSET/FETCH, so the count and sums cover all filtered rows, not just the page.
        ' IDArticolo ends the ORDER BY so that equal descriptions and codes still page in a stable
        ' order.
        Return String.Format("
WITH Giacenze AS
(
    SELECT
        A.IDArticolo,
        A.IDcategorie,
        A.IDAnagraficaFornitore,
        A.UltimoFornitore,
        C.categoria,
        A.CodiceArticolo,
        A.Barcode,
        A.IDTipologiaArticolo,
        A.Descrizione,
        A.UM,
        A.CostoEffettivo,
        CAST({0} AS int) AS IDMagazzino,
        MAX(MA.DataOperazione) AS DataOperazione,
        SUM(ISNULL(MA.Caricato, 0) - ISNULL(MA.Scaricato, 0)) AS Giacenza
        {1}
    FROM ARTICOLI A
    INNER JOIN MovimentazioneArticoli MA
        ON MA.IDArticolo = A.IDArticolo
    LEFT JOIN CATEGORIE C
        ON C.IDcategorie = A.IDcategorie
    WHERE A.IDAzienda = {2}
      {3}
      {4}
    GROUP BY
        A.IDArticolo,
        A.IDcategorie,
        A.IDAnagraficaFornitore,
        A.UltimoFornitore,
        C.categoria,
        A.CodiceArticolo,
        A.Barcode,
        A.IDTipologiaArticolo,
        A.Descrizione,
        A.UM,
        A.CostoEffettivo
        {5}
)
{6},
CostiScelti AS
(
    SELECT
        G.IDArticolo,
        G.IDcategorie,
        {7} AS IDAnagraficaFornitore,
        {8} AS UltimoFornitore,
        G.categoria,
        G.CodiceArticolo,
        G.Barcode,
        G.IDTipologiaArticolo,
        G.Descrizione,
        G.UM,
        G.DataOperazione,
        G.Giacenza,
        G.SerialeLotto,
        G.Scadenza,
        G.Taglia,
        G.Colore,
        G.CostoEffettivo,
        G.IDMagazzino,
        {9},
        {10}
    FROM Giacenze G
    {11}
),
Valorizzate AS
(
    SELECT
        CS.*,
        CS.PrezzoFornitore AS PrezzoUnitario,
        CS.PrezzoFornitoreIvato AS PrzUnitarioIvato,
        CAST(CS.Giacenza * CS.PrezzoFornitore AS decimal(38, 6)) AS Valore_Totale,
        CAST(CS.Giacenza * CS.PrezzoFornitoreIvato AS decimal(38, 6)) AS Valore_TotaleIvato,
        CAST(CS.Giacenza * ISNULL(CS.CostoEffettivo, 0) AS decimal(38, 6)) AS Valore_TotaleEffettivo
    FROM CostiScelti CS
),
Filtrate AS
(
    SELECT *
    FROM Valorizzate
    WHERE 1 = 1
      {12}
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
ORDER BY Descrizione, CodiceArticolo, IDArticolo {13}
{14};",
            intIDMagazzino, selectGiacenze, intIDAziendaCorrente, filtroGiacenza.ToString, filtriArticolo, gruppoGiacenza,
            cteCostoMedio, selectIdFornitore, selectUltimoFornitore, selectPrezzoFornitore, selectPrezzoFornitoreIvato, sqlJoinCostiArticoli, filtriGiacenza, selectOrdineGiacenza, clausolaPaginazione)
    End Function


End Class
