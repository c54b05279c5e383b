Option Explicit
Imports GalsaNor.VariabiliGlobali
Imports System.Text

''' <summary>
''' Lists document detail lines and their totals. Every filter control ends up calling
''' _selTipologiaDoc, which rebuilds a SQL WHERE clause from the current state of all the filters
''' and rebinds the grid. The same result set is kept in DSElencoDettagli, so the totals and the
''' print preview use exactly the rows on screen.
''' </summary>
Public Class frmTotaliPerCentriCosto

    ''' <summary>
    ''' Holds the result of the latest query, wrapped in a DataSet. SommaTotali sums it and
    ''' btStampa_Click hands it to the print form. It stays empty until the first query runs.
    ''' </summary>
    Dim DSElencoDettagli As New DataSet
    ''' <summary>
    ''' Gate for the query methods. While it is False, FiltraRegDocFornitore and FiltraDocEmessi
    ''' return at once. This lets Load set controls whose events would otherwise fire one query per
    ''' change.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
    ''' <summary>
    ''' Either "DocFornitori" or "DocEmessi". _selTipologiaDoc treats any value other than
    ''' "DocFornitori" as issued documents.
    ''' </summary>
    Dim _TipoDocSelected As String

    Private Sub frmTotaliPerCentriCosto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Matches the designer default, where opzRegDocFornitore starts checked, so the first
        ' query reads supplier registrations.
        _TipoDocSelected = "DocFornitori"

        ' Keeps the year text, the cost-centre binding and the PerformClick calls below from each
        ' running a query before the form is ready.
        bitAvviaFiltro = False

        ' Setting the year text can raise the combo's SelectedIndexChanged. It reaches the query
        ' methods but stops at the bitAvviaFiltro check.
        cmbAnno1.Text = DataNow.Year

        ' The company parameter decides whether filtering by cost centre is offered. When it is
        ' off, the panel stays disabled and the combo is never bound, so the cost-centre filter
        ' stays empty.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaCorrente & "'") = True Then
            PanCentroDiCosto.Enabled = True
            PopolaCentroDiCosto()
        Else
            PanCentroDiCosto.Enabled = False
        End If

        ' Replaces the designer's "C2" format on both money columns, so the grid uses the same
        ' decimals and currency as the footer totals in SommaTotali.
        dgDettagliDoc.Columns("TotaleImposta").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        dgDettagliDoc.Columns("TotaleImponibile").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)

        ' Restores the period choice saved for this form. The stored string must equal a radio
        ' button's Text exactly. If nothing matches, the designer default "Giorno corrente" stays
        ' checked.
        Dim strFiltraPer As String = _VisStatoCampoTesto("FiltraPer", Me.Name)

        If strFiltraPer = "Fino ad Oggi" Then
            ' PerformClick checks the radio and runs its Click handler, which resizes and
            ' recolours the period panel. The handler's query is skipped because the gate is still
            ' closed.
            opzAdOggi.PerformClick()
        ElseIf strFiltraPer = "Mese corrente" Then
            opzMeseCorrente.PerformClick()
        ElseIf strFiltraPer = "Per Anno" Then
            opzAnno.PerformClick()
        ElseIf strFiltraPer = "Giorno corrente" Then
            opzGiornoCorr.PerformClick()
        End If

        ' Starts with no cost centre selected, so the first query is not limited to whichever
        ' centre the binding selected first.
        cmbCentriDiCosto.Text = Nothing

        bitAvviaFiltro = True

        ' The single initial query, run once every filter holds its starting value.
        _selTipologiaDoc()

    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a document only when the click lands on the link column "colApriDoc". Clicks in other
    ''' columns only move the current row.
    ''' </summary>
    Private Sub dgDettagliDoc_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagliDoc.CellContentClick

        ' The grid does not allow a new-row placeholder, so a count of zero means the result is
        ' empty and CurrentRow would be Nothing.
        If dgDettagliDoc.Rows.Count = 0 Then Exit Sub

        Dim intRowsClick As Integer = dgDettagliDoc.CurrentRow.Index
        Dim intCell As Integer = dgDettagliDoc.CurrentCell.ColumnIndex

        If dgDettagliDoc.Rows(intRowsClick).Cells("colApriDoc").ColumnIndex <> intCell Then
            Exit Sub
        End If

        VisualizzaDoc()

    End Sub

    Private Sub btnVisualizzaDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizzaDoc.Click
        VisualizzaDoc()
    End Sub
    ''' <summary>
    ''' Opens the document behind the current grid row. It reads the hidden IDDocumento and
    ''' IDTipoDocumento columns and routes the document type code to the matching opener in
    ''' AperturaForm. Both the button and the grid link call this method.
    ''' </summary>
    Public Sub VisualizzaDoc()

        Try
            If dgDettagliDoc.RowCount = 0 Then
                MessageBox.Show("Nessun documento selezionato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim intCellClick As Integer = dgDettagliDoc.CurrentCell.ColumnIndex

            Dim intRow As Integer = dgDettagliDoc.CurrentRow.Index
            ' Hidden columns are still bound, so the IDs come from the current query's columns
            ' even though the user cannot see them.
            Dim intIDDocumento As Integer = dgDettagliDoc("IDDocumento", intRow).Value
            Dim intIDTipoDocumento As Integer = dgDettagliDoc("IDTipoDocumento", intRow).Value
            Dim strTipoFatt As String = Nothing

            Dim intRowFocus As Integer = dgDettagliDoc.CurrentRow.Index

            ' A zero ID means the row has no document to open. The wait window has not been shown
            ' yet, so leaving here needs no cleanup.
            If intIDDocumento = 0 Then
                MessageBox.Show("Selezionare un documento!")
                Exit Sub
            End If

            ' The wait cursor and Attendere are reset on both the normal path and the Catch path.
            ' Any new exit between here and the reset must restore them as well.
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            ' Each type code picks its own opener. Only code 2 first looks up an extra
            ' invoice-type value to pass along. Codes not listed fall back to
            ' ApriDocumentoDiVendita with no invoice type.
            Select Case intIDTipoDocumento
                Case 12 : Call AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, intIDTipoDocumento, Nothing)
                Case 2 : strTipoFatt = SQL_RicavaTipoFatt(intIDDocumento) : Call AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, intIDTipoDocumento, strTipoFatt)
                Case 8 : Call AperturaForm.ApriVenditaBanco(Me, intIDDocumento)
                Case 10 : Call AperturaForm.ApriRegFattCarico(Me, intIDDocumento, intIDTipoDocumento)
                Case 15 : Call AperturaForm.ApriMovCaricoNonFiscale(Me, intIDDocumento, intIDTipoDocumento)
                Case 11 : Call AperturaForm.ApriDDTDaFornitore(Me, intIDDocumento)
                Case 3 : Call AperturaForm.ApriFatturaFornitore(Me, intIDDocumento)
                Case 13 : Call AperturaForm.ApriRegNotaAccFornitore(Me, intIDDocumento)
                Case 16 : Call AperturaForm.ApriResoDaCliente(Me, intIDDocumento, intIDTipoDocumento)
                Case 20 : Call AperturaForm.ApriDocSpostamentoMagazzino(Me, intIDDocumento, False)
                Case 21 : Call AperturaForm.ApriDocScarico_NonFiscale(Me, intIDDocumento, intIDTipoDocumento)

                Case Else
                    Call AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, intIDTipoDocumento, Nothing)

            End Select

            Me.Cursor = Cursors.Default
            Attendere.Close()

            ' Re-highlights the row the user started from. Row 0 is cleared first because it can
            ' hold the selection after the opened form returns.
            dgDettagliDoc.Rows(0).Selected = False
            dgDettagliDoc.Rows(intRowFocus).Selected = True

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' All five period handlers follow one pattern. They paint the chosen option with the blue used
    ''' in the designer and white text, and reset the others to transparent and black. Only "Per
    ''' Anno" enables the year combo. Then they requery.
    ''' </summary>
    Private Sub opzGiornoCorr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzGiornoCorr.Click

        ' Height 90 hides panDateRicerca, which sits at y 87. Only opzDate_Click grows the panel
        ' to 150 to show the date pickers.
        panPeriodo.Size = New Size(278, 90)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        _selTipologiaDoc()

    End Sub

    Private Sub opzMeseCorrente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzMeseCorrente.Click

        panPeriodo.Size = New Size(278, 90)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        _selTipologiaDoc()

    End Sub

    Private Sub opzAdOggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzAdOggi.Click

        panPeriodo.Size = New Size(278, 90)

        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        _selTipologiaDoc()

    End Sub

    Private Sub opzAnno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzAnno.Click
        panPeriodo.Size = New Size(278, 90)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White
        cmbAnno1.Enabled = True
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        _selTipologiaDoc()

    End Sub

    Private Sub opzDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzDate.Click

        ' At 150 pixels the panel fits the date panel, which ends at 87 + 53 = 140.
        panPeriodo.Size = New Size(278, 150)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        panDateRicerca.Visible = True

        _selTipologiaDoc()

    End Sub

    Private Sub cmbAnno1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.TextChanged
    End Sub

    ''' <summary>
    ''' Only digits and backspace (character code 8) are accepted, so the year text normally parses
    ''' with Convert.ToInt32 in the query methods.
    ''' </summary>
    Private Sub cmbAnno1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbAnno1.KeyPress
        ' Verifica se il carattere è un numero o il tasto backspace
        If Not (IsNumeric(e.KeyChar)) And Not (Asc(e.KeyChar) = 8) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Choosing a year from the list requeries immediately. Typed years are applied on Enter
    ''' through the KeyDown handler below.
    ''' </summary>
    Private Sub cmbAnno1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnno1.SelectedIndexChanged
        _selTipologiaDoc()
    End Sub

    Private Sub cmbAnno1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(cmbAnno1)
    End Sub
    Private Sub cmbAnno1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Keys.Enter Then
            _selTipologiaDoc()
        End If
    End Sub

    Private Sub dteDataInizio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub
    ''' <summary>
    ''' Runs whenever either date picker changes. It validates the range before querying, so an
    ''' inverted range shows an error and the grid keeps its previous rows.
    ''' </summary>
    Sub SelezionaRicercaDate()

        ' The shared DataInizio and DataFine are filled from the pickers' display text. The query
        ' itself uses the pickers' Value properties.
        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text

        ' When both still hold the default Date value there is no range to validate or query yet.
        If DataInizio = #12:00:00 AM# And DataFine = #12:00:00 AM# Then Exit Sub

        ' Example: start 10/05 and end 02/05 shows the error on every change until the user fixes
        ' the range.
        If DataInizio > DataFine Then
            MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        _selTipologiaDoc()

    End Sub

    ''' <summary>
    ''' Shared by both document-type radios. It reads which one is now checked rather than which one
    ''' raised the event.
    ''' </summary>
    Private Sub opzRegDocFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzRegDocFornitore.Click, opzDocEmessi.Click

        If opzRegDocFornitore.Checked = True Then
            _TipoDocSelected = "DocFornitori"
        Else
            _TipoDocSelected = "DocEmessi"
        End If

        _selTipologiaDoc()

    End Sub
    ''' <summary>
    ''' Single entry point for every requery. It decides which detail table to query based on the
    ''' selected document source.
    ''' </summary>
    Public Sub _selTipologiaDoc()

        If _TipoDocSelected = "DocFornitori" Then

            FiltraRegDocFornitore()

        Else

            FiltraDocEmessi()

        End If

    End Sub
    ''' <summary>
    ''' Queries the detail lines of registered supplier documents. It builds the criteria in
    ''' strbCriterio from the period, cost centre, customer or supplier, account type and
    ''' description, then binds the grid and recomputes the totals.
    ''' </summary>
    Public Sub FiltraRegDocFornitore()

        If bitAvviaFiltro = False Then Exit Sub

        Dim intGiornoCorrente As Integer = Convert.ToInt32(DataNow.Day)
        Dim intMeseCorrente As Integer = DataNow.Month
        Dim intAnnoCorrente As Integer = DataNow.Year
        Dim strStartData As String = FormattaDataISO(CDate(Date.Today))

        Dim intAnno As Integer

        ' An empty year becomes 0. The "Per Anno" clause then compares against year 0.
        Integer.TryParse(cmbAnno1.Text, intAnno)

        Dim strIDCentroDiCosto As String

        ' Len2 on the visible text decides whether a centre is selected. The filter then uses
        ' SelectedValue, which is the TabRifCodici ID bound in PopolaCentroDiCosto.
        If Len2(cmbCentriDiCosto.Text) <> 0 Then
            strIDCentroDiCosto = Convert.ToString(cmbCentriDiCosto.SelectedValue)
        Else
            strIDCentroDiCosto = Nothing
        End If

        Dim strFPer As String

        ' The period radios share one panel, so at most one of these tests succeeds. If none is
        ' checked, strFPer stays Nothing and no date clause is added, exactly as with "Fino ad
        ' Oggi".
        If opzGiornoCorr.Checked = True Then
            strFPer = "GiornoCorr"
        End If

        If opzMeseCorrente.Checked = True Then
            strFPer = "MeseCorr"
        End If

        If opzAnno.Checked = True Then
            strFPer = "PerAnno"
        End If

        If opzDate.Checked = True Then
            strFPer = "PerDate"
        End If

        If opzAdOggi.Checked = True Then
            strFPer = Nothing
        End If

        Dim strbCriterio As New StringBuilder

        ' Every fragment is concatenated straight after the base condition IDRiga > 0, so each one
        ' has to start with " AND".
        Select Case strFPer

            Case "GiornoCorr"

                strbCriterio.Append(FiltroDataGiorno("TabDocumenti.DataDocumento", Date.Today))

            Case "MeseCorr"

                strbCriterio.Append(FiltroDataMese("TabDocumenti.DataDocumento", intAnnoCorrente, intMeseCorrente))

            Case "PerAnno"

                ' Example: year 2023 appends " AND DATEPART(YEAR, TabDocumenti.DataDocumento) =
                ' '2023'", which keeps only documents dated in that calendar year.
                strbCriterio.Append(" AND DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & intAnno & "'")

            Case "PerDate"

                strbCriterio.Append(FiltroDataDaA("TabDocumenti.DataDocumento", dteDataInizio.Value, dteDataFine.Value))

            Case "PerDateFattFornitore"
                strbCriterio.Append(FiltroDataDaA("TabDocumenti.DataFattFornitore", dteDataInizio.Value, dteDataFine.Value))

        End Select


        ' LIKE with a trailing % matches by prefix. Choosing ID 12, for example, also matches 120
        ' and 1234.
        If strIDCentroDiCosto <> vbNullString Then
            strbCriterio.Append(" AND (TabRegFatturaPagamenti_Dettaglio.IDCentroDiCosto LIKE '" & Trim(strIDCentroDiCosto) & "%')")
        End If

        Dim intIDCliente As Integer
        ' An empty hidden ID becomes 0, which means no customer or supplier filter. Otherwise the
        ' hidden text, filled by the lookup dialogs, is converted to Integer.
        If Len2(txtIDAnagr.Text) = 0 Then intIDCliente = Nothing Else intIDCliente = txtIDAnagr.Text

        If intIDCliente <> 0 Then
            strbCriterio.Append(" AND (TabDocumenti.IDAnagrafica = '" & intIDCliente & "')")
        End If

        Dim intIDConto As Integer
        ' Same rule for the account type: txtIDConto holds the IDTipoConto chosen through the
        ' code, the dialog or the list, and 0 means no filter.
        If Len2(txtIDConto.Text) = 0 Then intIDConto = Nothing Else intIDConto = txtIDConto.Text

        If intIDConto <> 0 Then
            strbCriterio.Append(" AND (TabRegFatturaPagamenti_Dettaglio.IDTipoConto = '" & intIDConto & "')")
        End If

        ' The search text goes through Apici and Trim before being quoted. Example: "carta" gives
        ' LIKE 'carta%' for "starts with", LIKE '%carta%' for "contains", and = 'carta' for "equal
        ' to".
        If Trim(txtDescrizioneArticolo.Text) <> String.Empty Then

            If opzCheiniziaPerDescr.Checked = True Then

                strbCriterio.Append(" AND (TabRegFatturaPagamenti_Dettaglio.Descrizione LIKE '" & Trim(Apici(txtDescrizioneArticolo.Text)) & "%')")

            ElseIf opzCheContieneDescr.Checked = True Then

                strbCriterio.Append(" AND (TabRegFatturaPagamenti_Dettaglio.Descrizione LIKE '%" & Trim(Apici(txtDescrizioneArticolo.Text)) & "%')")

            ElseIf opzUgualeDescr.Checked = True Then

                strbCriterio.Append(" AND (TabRegFatturaPagamenti_Dettaglio.Descrizione = '" & Trim(Apici(txtDescrizioneArticolo.Text)) & "')")

            End If

        End If

        ' INNER JOINs keep only lines that have a cost centre, an account type and a document
        ' header. Lines missing any of the three never appear. The aliases Centrodicosto, Conto
        ' and IDTipoDocumento match the grid columns' DataPropertyName values.
        Dim strSQL As String = "SELECT TabRegFatturaPagamenti_Dettaglio.IDRiga, " _
        & "TabRegFatturaPagamenti_Dettaglio.IDDocumento, " _
        & "TabRegFatturaPagamenti_Dettaglio.Importo, " _
        & "TabRegFatturaPagamenti_Dettaglio.Descrizione, " _
        & " TabRegFatturaPagamenti_Dettaglio.TotaleImponibile, " _
        & "TabRegFatturaPagamenti_Dettaglio.TotaleImposta, " _
        & "TabRegFatturaPagamenti_Dettaglio.IDTipoCOnto, " _
        & "TabRegFatturaPagamenti_Dettaglio.IDCentroDicosto, " _
        & " TabRegFatturaPagamenti_Dettaglio.IDCodiceIva, " _
        & "TabRifCodici.Codice, " _
        & "TabRifCodici.Descrizione AS Centrodicosto, " _
        & "Tab_TipoConto.CodConto, " _
        & "Tab_TipoConto.Descrizione AS Conto, " _
        & " TabDocumenti.IDAnagrafica, " _
        & "TabDocumenti.DataDocumento, " _
        & "TabDocumenti.NumeroDocumento, " _
        & "TabDocumenti.TipoDocumento AS IDTipoDocumento, " _
        & "TabDocumenti.RagSociale_Nominativo  " _
        & " FROM " _
        & " TabRegFatturaPagamenti_Dettaglio INNER JOIN " _
        & " TabRifCodici ON TabRegFatturaPagamenti_Dettaglio.IDCentroDicosto = TabRifCodici.ID INNER JOIN " _
        & " Tab_TipoConto ON TabRegFatturaPagamenti_Dettaglio.IDTipoCOnto = Tab_TipoConto.IDTipoConto INNER JOIN " _
        & " TabDocumenti ON TabRegFatturaPagamenti_Dettaglio.IDDocumento = TabDocumenti.IDDocumento " _
        & "Where (TabRegFatturaPagamenti_Dettaglio.IDRiga > 0) " & strbCriterio.ToString.Substring(0)

        Dim DTFiltraMovimenti As New DataTable
        DTFiltraMovimenti = cl._DataTable(strSQL, DB_connessione.GetConnectionString)

        ' With automatic columns off, only the designer columns show. They bind by
        ' DataPropertyName, so renaming a SELECT alias empties its column.
        dgDettagliDoc.AutoGenerateColumns = False
        dgDettagliDoc.DataSource = DTFiltraMovimenti

        Dim DSFiltraMovimenti As New DataSet
        DSFiltraMovimenti.Tables.Add(DTFiltraMovimenti)

        ' The table is kept so btStampa_Click prints the same rows that SommaTotali adds up.
        DSElencoDettagli = DSFiltraMovimenti

        SommaTotali(DSElencoDettagli)

    End Sub

    ''' <summary>
    ''' Same steps as FiltraRegDocFornitore, but on the issued documents' detail table
    ''' TabDocumenti_Dettaglio. The centre, account and description conditions target that table.
    ''' The type code comes from the detail row instead of the header.
    ''' </summary>
    Public Sub FiltraDocEmessi()

        If bitAvviaFiltro = False Then Exit Sub

        Dim intGiornoCorrente As Integer = Convert.ToInt32(DataNow.Day)
        Dim intMeseCorrente As Integer = DataNow.Month
        Dim intAnnoCorrente As Integer = DataNow.Year
        ' Like in FiltraRegDocFornitore, the start date is built but never referenced by the
        ' criteria below.
        Dim strStartData As String = Convert.ToDateTime(Convert.ToString(intAnnoCorrente) & "/" & Convert.ToString(intMeseCorrente) & "/" & Convert.ToString(intGiornoCorrente))

        Dim intAnno As Integer

        Integer.TryParse(cmbAnno1.Text, intAnno)

        Dim strIDCentroDiCosto As String

        If Len2(cmbCentriDiCosto.Text) <> 0 Then
            strIDCentroDiCosto = Convert.ToString(cmbCentriDiCosto.SelectedValue)
        Else
            strIDCentroDiCosto = Nothing
        End If

        Dim strFPer As String

        If opzGiornoCorr.Checked = True Then
            strFPer = "GiornoCorr"
        End If

        If opzMeseCorrente.Checked = True Then
            strFPer = "MeseCorr"
        End If

        If opzAnno.Checked = True Then
            strFPer = "PerAnno"
        End If

        If opzDate.Checked = True Then
            strFPer = "PerDate"
        End If

        If opzAdOggi.Checked = True Then
            strFPer = Nothing
        End If

        Dim strbCriterio As New StringBuilder

        Select Case strFPer

            Case "GiornoCorr"
                strbCriterio.Append(FiltroDataGiorno("TabDocumenti.DataDocumento", Date.Today))

            Case "MeseCorr"
                strbCriterio.Append(FiltroDataMese("TabDocumenti.DataDocumento", intAnnoCorrente, intMeseCorrente))

            Case "PerAnno"
                strbCriterio.Append(" AND DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & intAnno & "'")

            Case "PerDate"
                strbCriterio.Append(FiltroDataDaA("TabDocumenti.DataDocumento", dteDataInizio.Value, dteDataFine.Value))

            Case "PerDateFattFornitore"
                strbCriterio.Append(FiltroDataDaA("TabDocumenti.DataFattFornitore", dteDataInizio.Value, dteDataFine.Value))

        End Select


        If strIDCentroDiCosto <> vbNullString Then
            '30/07/2020 , affinchè se selezioniamo il centro di costo 150400
            'visualizza i dettagli documento relativi anche a 15040001-15040002... ecc.
            'quindi prendiamo sostanzialmente le sottovoci senza doverle selezionare una alla volta
            strbCriterio.Append(" AND (TabDocumenti_Dettaglio.IDCentroDiCosto LIKE '" & Trim(strIDCentroDiCosto) & "%')")


        End If

        Dim intIDCliente As Integer
        If Len2(txtIDAnagr.Text) = 0 Then intIDCliente = Nothing Else intIDCliente = txtIDAnagr.Text

        If intIDCliente <> 0 Then
            strbCriterio.Append(" AND (TabDocumenti.IDAnagrafica = '" & intIDCliente & "')")
        End If

        Dim intIDConto As Integer
        If Len2(txtIDConto.Text) = 0 Then intIDConto = Nothing Else intIDConto = txtIDConto.Text

        If intIDConto <> 0 Then
            strbCriterio.Append(" AND (TabDocumenti_Dettaglio.IDTipoConto = '" & intIDConto & "')")
        End If

        If Trim(txtDescrizioneArticolo.Text) <> String.Empty Then

            If opzCheiniziaPerDescr.Checked = True Then
                strbCriterio.Append(" AND (TabDocumenti_Dettaglio.Descrizione LIKE '" & Trim(Apici(txtDescrizioneArticolo.Text)) & "%')")
            ElseIf opzCheContieneDescr.Checked = True Then
                strbCriterio.Append(" AND (TabDocumenti_Dettaglio.Descrizione LIKE '%" & Trim(Apici(txtDescrizioneArticolo.Text)) & "%')")
            ElseIf opzUgualeDescr.Checked = True Then
                strbCriterio.Append(" AND (TabDocumenti_Dettaglio.Descrizione = '" & Trim(Apici(txtDescrizioneArticolo.Text)) & "')")
            End If

        End If

        ' IDTipoDocumento and NumeroDocumento are read from the detail row here. VisualizzaDoc
        ' depends on IDTipoDocumento being in the result under that exact name.
        Dim strSQL As String = "Select TabDocumenti_Dettaglio.IDRiga, " _
                            & "TabDocumenti_Dettaglio.IDDocumento, " _
                            & "TabDocumenti_Dettaglio.IDTipoDocumento, " _
                            & "TabDocumenti_Dettaglio.NumeroDocumento, " _
                            & "TabDocumenti_Dettaglio.Descrizione, " _
                            & "TabDocumenti_Dettaglio.IDCentroDicosto, " _
                            & "TabDocumenti_Dettaglio.TotaleImposta, " _
                            & "TabDocumenti_Dettaglio.IDTipoConto, " _
                            & "TabDocumenti_Dettaglio.TotaleImponibile,  " _
                            & "TabRifCodici.Codice, " _
                            & "TabRifCodici.Descrizione AS Centrodicosto, " _
                            & "TabDocumenti.DataDocumento, " _
                            & "TabDocumenti.IDAnagrafica, " _
                            & "Tab_TipoConto.CodConto, " _
                            & "Tab_TipoConto.Descrizione AS Conto, " _
                            & "TabDocumenti.RagSociale_Nominativo " _
                            & "From " _
                            & "TabDocumenti_Dettaglio " _
                            & "INNER Join TabRifCodici ON TabDocumenti_Dettaglio.IDCentroDicosto = TabRifCodici.ID " _
                            & "INNER JOIN TabDocumenti ON dbo.TabDocumenti_Dettaglio.IDDocumento = dbo.TabDocumenti.IDDocumento " _
                            & "INNER JOIN Tab_TipoConto ON dbo.TabDocumenti_Dettaglio.IDTipoConto = dbo.Tab_TipoConto.IDTipoConto " _
                            & "Where (TabDocumenti_Dettaglio.IDRiga > 0) " & strbCriterio.ToString.Substring(0)

        Dim DTFiltraMov As New DataTable
        DTFiltraMov = cl._DataTable(strSQL, DB_connessione.GetConnectionString)

        dgDettagliDoc.AutoGenerateColumns = False
        dgDettagliDoc.DataSource = DTFiltraMov

        Dim DSFiltraMov As New DataSet
        DSFiltraMov.Tables.Add(DTFiltraMov)

        DSElencoDettagli = DSFiltraMov

        SommaTotali(DSElencoDettagli)

    End Sub

    ''' <summary>
    ''' The footer labels are passed as already formatted text, so the printout repeats the
    ''' on-screen totals rather than recomputing them. PreviewStampa must run before ShowDialog so
    ''' the preview is ready when the form opens.
    ''' </summary>
    Private Sub btStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btStampa.Click

        Dim frms As New StampaTotCentriCosto() With {.Owner = Me}

        Dim strTotImponibile As String = lblTotImponibile.Text
        Dim strTotiva As String = lblTotIVA.Text
        Dim strTotIvato As String = lblTotIvato.Text

        frms.ds = DSElencoDettagli

        frms.PreviewStampa(strTotImponibile, strTotiva, strTotIvato)

        frms.ShowDialog()

    End Sub

    ''' <summary>
    ''' Adds up TotaleImponibile and TotaleImposta over every row of the first table. Gross equals
    ''' taxable plus VAT. Example: rows (100, 22) and (50, 11) give 150, 33 and 183. An empty result
    ''' shows zero in all three labels.
    ''' </summary>
    Public Sub SommaTotali(DSFiltraMovimenti As DataSet)

        Dim _totaleImponibile As Decimal
        Dim _totaleImposta As Decimal
        Dim _TotIvato As Decimal

        For i As Integer = 0 To DSFiltraMovimenti.Tables(0).Rows.Count - 1

            _totaleImponibile += DSFiltraMovimenti.Tables(0).Rows.Item(i).Item("TotaleImponibile")
            _totaleImposta += DSFiltraMovimenti.Tables(0).Rows.Item(i).Item("TotaleImposta")

        Next

        _TotIvato = _totaleImponibile + _totaleImposta

        ' Uses the same number format as the grid's money columns, so the footer and the rows show
        ' matching decimals.
        lblTotImponibile.Text = Format(_totaleImponibile, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        lblTotIVA.Text = Format(_totaleImposta, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        lblTotIvato.Text = Format(_TotIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

    End Sub

    ''' <summary>
    ''' Opens the cost-centre dialog modally, reloads the combo, then restores a selection. If the
    ''' dialog returned nothing, the previous text is put back; otherwise the centre whose ID the
    ''' dialog left in intElementoSel is selected.
    ''' </summary>
    Private Sub btnCentriDiCosto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCentriDiCosto.Click

        Try

            ' intElementoSel is shared with the lookup dialogs, so it is reset first. A value left
            ' over from an earlier lookup would otherwise be read as a fresh choice.
            intElementoSel = 0

            Dim frm As New DlgCentriDiCosto() With {.Owner = Me}

            frm.ShowDialog()

            ' Saved before PopolaCentroDiCosto, because rebinding the combo replaces its items and
            ' selection.
            Dim strMem As String = cmbCentriDiCosto.Text

            PopolaCentroDiCosto()

            ' Both comparisons test for zero, since Nothing is 0 for an Integer.
            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(strMem) = 0 Then
                    cmbCentriDiCosto.Text = Nothing
                Else
                    cmbCentriDiCosto.Text = strMem
                End If

            Else
                cmbCentriDiCosto.SelectedValue = intElementoSel
            End If

        Catch EX As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Binds the combo to the cost centres in TabRifCodici. It replaces the designer's display and
    ''' value members with Descrizione and ID, and the query methods read that ID as the filter
    ''' value.
    ''' </summary>
    Public Sub PopolaCentroDiCosto()

        Dim SQL As String = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE Oggetto ='CentriCosto'"
        Dim DS As DataSet = cl._DataSet(SQL, "TabRifCodici")
        cmbCentriDiCosto.DataSource = DS.Tables("TabRifCodici")
        cmbCentriDiCosto.DisplayMember = "Descrizione"
        cmbCentriDiCosto.ValueMember = "ID"

    End Sub

    Private Sub lnkcancellaCentriCosto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkcancellaCentriCosto.LinkClicked
        ' Clearing the text leaves no selection, so Len2 returns 0 and the next query drops the
        ' centre condition.
        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
    End Sub

    Private Sub cmbCentriDiCosto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCentriDiCosto.SelectedIndexChanged
        ' The guard matters during Load, when binding the combo raises this event before the
        ' filters are ready.
        If bitAvviaFiltro = True Then
            _selTipologiaDoc()
        End If
    End Sub


    ' ****************************************************************************
    ' ***************** RICERCA NOMINATIVI ***************************+
    ' ********************************************************************************
    Private Sub txtCercaXNominativo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCercaXNominativo.KeyDown

        ' The box is read-only, so Backspace works as "clear". It empties the visible name and the
        ' hidden ID, then requeries without that filter.
        Select Case e.KeyCode

            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                _selTipologiaDoc()

        End Select

    End Sub
    ''' <summary>
    ''' Any other key opens the name lookup, seeded with the typed character. Backspace and space
    ''' are excluded so they do not open it.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicercaNominativi(e.KeyChar)
        End If
    End Sub

    ''' <summary>
    ''' Opens at most one lookup at a time. intElementoSel is reset so an earlier choice is not
    ''' taken as the new result.
    ''' </summary>
    Sub ApriDLgRicercaNominativi(ByVal strCarattere As String)

        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)

        End If

    End Sub

    ''' <summary>
    ''' Shows the lookup as a modeless window placed on txtCercaXNominativo, as wide as the box and
    ''' 300 pixels tall. It is seeded with the typed character, with the caret placed after it.
    ''' </summary>
    Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)

        Dim frm As New dlgAnagrafica


        'Metti lettera nel campo ricerca
        frm.txtCercaXRagSociale.Text = strCarattere & ""

        ' Metti il cursore alla fine della parola
        frm.txtCercaXRagSociale.SelectionStart = frm.txtCercaXRagSociale.Text.Length()

        Dim strX As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim strY As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")

        Dim intWidth As Integer = txtCercaXNominativo.Width
        frm.ClientSize = New Size(intWidth, 300)

        frm.Owner = Me

        frm.Location = New Point(strX, strY)

        frm.Visualizza(Me, 0, 0, "Rag Sociale")

        frm.Show()

    End Sub

    Private Sub txtCercaXNominativo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub
    Private Sub txtCercaXNominativo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicercaNominativi(Nothing)
    End Sub

    ''' <summary>
    ''' visElencoNominativiPerDoc leaves its choice in intElementoSel. Zero keeps the previous name.
    ''' A real ID is stored in the hidden txtIDAnagr, which is what the query methods filter on, and
    ''' the name is looked up only for display.
    ''' </summary>
    Private Sub btnApriNominativi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriNominativi.Click

        Try

            intElementoSel = 0
            visElencoNominativiPerDoc(Me, 0, 0)
            Dim strCodArticoloMem As String = Trim(txtCercaXNominativo.Text)

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(strCodArticoloMem) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strCodArticoloMem
                End If

            Else

                txtIDAnagr.Text = intElementoSel
                Dim strSQL As String = "SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'"
                Dim strCodArticolo As String = cl.sqlScalar_str(strSQL)
                txtCercaXNominativo.Text = Trim(strCodArticolo)

                _selTipologiaDoc()

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub lnkDelFiltroNominativi_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroNominativi.LinkClicked
        ' Toglie il filtro sul nominativo selezionato
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing
        _selTipologiaDoc()

    End Sub

    ' MUOVI FORM
    Private Sub frmTotaliPerCentriCosto_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move

        ' The lookup windows were placed at the screen position of a textbox. They are closed when
        ' the form moves, so they never stay detached from their field.
        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If

        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

    End Sub

    ''' <summary>
    ''' visTipoConto reports its choice through intElementoSel. A nonzero ID fills the hidden ID,
    ''' code and description from Tab_TipoConto, hides the error label and requeries.
    ''' </summary>
    Private Sub btnApriElenco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriElenco.Click

        AperturaForm.visTipoConto("", Me)

        ' Comparisons bind left to right, so this exits when intElementoSel is 0, whichever way it
        ' is read.
        If intElementoSel = 0 Or intElementoSel = Nothing = True Then Exit Sub

        txtIDConto.Text = intElementoSel

        txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
        txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
        lblErr.Visible = False

        _selTipologiaDoc()

    End Sub

    Private Sub btnApriDlgConti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriDlgConti.Click
        ApriDLgRicerca(Nothing)
    End Sub
    ''' <summary>
    ''' Same pattern as ApriDLgRicercaNominativi, for the account-type lookup: one instance at a
    ''' time, with a freshly reset intElementoSel.
    ''' </summary>
    Sub ApriDLgRicerca(ByVal strCarattere As String)

        If VerificaFormAperto("dlgPianoConti") = False Then
            intElementoSel = 0
            VisualizzaFormDlgConti(strCarattere)

        End If

    End Sub
    ''' <summary>
    ''' Places the account lookup over txtDescrizione at that box's width, shown modeless like the
    ''' name lookup.
    ''' </summary>
    Sub VisualizzaFormDlgConti(ByVal strCarattere As String)

        Dim frm As New dlgPianoConti

        'Metti lettera nel campo ricerca
        frm.txtCercaXDescr.Text = strCarattere & ""

        ' Metti il cursore alla fine della parola
        frm.txtCercaXDescr.SelectionStart = frm.txtCercaXDescr.Text.Length()

        Dim strX As String = Recuperacoordinate_Oggetto(txtDescrizione, "X")
        Dim strY As String = Recuperacoordinate_Oggetto(txtDescrizione, "Y")

        Dim intWidth As Integer = txtDescrizione.Width
        frm.ClientSize = New Size(intWidth, 300)

        frm.Owner = Me
        frm.Location = New Point(strX, strY)

        frm.Visualizza(Me)

        frm.Show()

    End Sub
    ''' <summary>
    ''' A second Move handler with the same checks. When it runs after the first, the dialogs are
    ''' already closed and the checks find nothing open.
    ''' </summary>
    Private Sub PrimaNotaContabile_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move

        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If

        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

    End Sub
    Private Sub txtDescrizione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescrizione.KeyDown

        Select Case e.KeyCode

            ' Backspace clears the account code, description and hidden ID, but does not requery.
            ' The account filter is dropped on the next query another control starts.
            Case Keys.Back
                txtDescrizione.Text = Nothing
                txtIDConto.Text = Nothing
                txtConto.Text = Nothing
        End Select

    End Sub

    Private Sub txtDescrizione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescrizione.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescrizione.TextChanged
    End Sub
    ''' <summary>
    ''' KeyDown runs before the pressed key changes the text. In an empty box every key just
    ''' refocuses and returns, including Enter.
    ''' </summary>
    Private Sub txtConto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConto.KeyDown

        If Len2(txtConto.Text) = 0 Then
            txtConto.Focus()
            Exit Sub
        Else
            lblErr.Visible = False
        End If

        Select Case e.KeyCode
            Case Keys.Enter

                ' Looks up the typed code exactly after Trim and Apici. A result of 0 means the
                ' code is unknown: the error label shows and the hidden ID keeps its previous
                ' value.
                Dim strSQL As String = "SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto ='" & Apici(Trim(txtConto.Text)) & "'"
                Dim SQLIDConto As Integer = cl._sqlScalar_int(strSQL, Nothing)

                If SQLIDConto = 0 Then
                    lblErr.Visible = True
                    Exit Sub
                Else
                    txtIDConto.Text = SQLIDConto
                End If

                ' Looked up by code again rather than by the ID just found, so the description
                ' matches the same CodConto row.
                Dim StrSQL2 As String = "SELECT Descrizione FROM Tab_TipoConto WHERE CodConto ='" & Apici(Trim(txtConto.Text)) & "'"
                Dim strConto As String = cl.sqlScalar_str(StrSQL2)
                txtDescrizione.Text = Trim(strConto)

                _selTipologiaDoc()

        End Select

    End Sub

    Private Sub txtConto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConto.GotFocus
        YellowColor(txtConto)
    End Sub

    Private Sub txtConto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConto.LostFocus
        WhiteColor(txtConto)
    End Sub

    ''' <summary>
    ''' Emptying the code also empties the description and hidden ID, so the next query applies no
    ''' account filter.
    ''' </summary>
    Private Sub txtConto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConto.TextChanged

        If Len2(txtConto.Text) = 0 Then
            lblErr.Visible = False
            txtDescrizione.Text = Nothing
            txtIDConto.Text = Nothing
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Clears all three account fields, including the hidden ID that the query methods read, then
    ''' requeries.
    ''' </summary>
    Private Sub lnkDelFiltroTipoConto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroTipoConto.LinkClicked
        ' Toglie il filtro sul tipo conto selezionato
        txtIDConto.Text = Nothing
        txtConto.Text = Nothing
        txtDescrizione.Text = Nothing
        _selTipologiaDoc()

    End Sub

    Private Sub txtCodArticolo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If bitAvviaFiltro = True Then
            _selTipologiaDoc()
        End If
    End Sub

    ''' <summary>
    ''' Requeries on every keystroke once the form is loaded, so the description filter narrows as
    ''' the user types.
    ''' </summary>
    Private Sub txtDescrizioneArticolo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescrizioneArticolo.TextChanged
        If bitAvviaFiltro = True Then
            _selTipologiaDoc()
        End If
    End Sub

    ''' <summary>
    ''' The three match-mode radios requery only when there is search text, because the mode changes
    ''' nothing while the box is empty.
    ''' </summary>
    Private Sub opzCheiniziaPerDescr_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheiniziaPerDescr.Click
        If bitAvviaFiltro = True Then
            If Len2(txtDescrizioneArticolo.Text) <> 0 Then _selTipologiaDoc()

        End If
    End Sub

    Private Sub opzCheContieneDescr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheContieneDescr.Click

        If bitAvviaFiltro = True Then
            If Len2(txtDescrizioneArticolo.Text) <> 0 Then _selTipologiaDoc()

        End If


    End Sub

    Private Sub opzUgualeDescr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzUgualeDescr.Click
        If bitAvviaFiltro = True Then
            If Len2(txtDescrizioneArticolo.Text) <> 0 Then _selTipologiaDoc()

        End If
    End Sub

    Private Sub txtDescrizioneArticolo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneArticolo.GotFocus
        YellowColor(txtDescrizioneArticolo)
    End Sub
    Private Sub txtDescrizioneArticolo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizioneArticolo.LostFocus
        WhiteColor(txtDescrizioneArticolo)
    End Sub


End Class
