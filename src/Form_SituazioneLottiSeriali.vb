Imports GalsaNor.Mod_SqlDataHelper

''' <summary>
''' Every filter control's change or click handler leads to FiltraRecord, which rebuilds the whole
''' query from the current control values each time. The order in which the user touches the filters
''' therefore does not matter. The only state carried between calls is the article-type flag, the
''' start-up guard and the last result set.
''' </summary>
Public Class Form_SituazioneLottiSeriali
    ''' <summary>
    ''' Holds the result of the last successful FiltraRecord run. SommaTotali reads it for the
    ''' totals and btnStampa_Click hands it to the print preview, so the printout matches what the
    ''' grid last showed. A failed query leaves the previous set in place.
    ''' </summary>
    Dim DSSituazLottiSeriali As New DataSet
    ''' <summary>
    ''' True for lot-and-expiry articles, False for serial-number articles. FiltraRecord uses it to
    ''' pick article type 2 or 3, the column layout and whether any expiry condition is added. Only
    ''' Load and the two type option handlers set it.
    ''' </summary>
    Dim bitVisLottiEScadenze As Boolean

    Public Sub New()

        InitializeComponent()

        ' Lic. SMART - Abilita se MODULO presente. Disabilita altrimenti.
        If ModuloAttivaLicenza.DisabilitaPerSmart Then btnTrace.Enabled = False Else btnTrace.Enabled = True

    End Sub

    ''' <summary>
    ''' Start-up guard checked by every change handler. While it is False, the assignments made by
    ''' Load, PulisciCampi and the combo data binding do not each launch a query. Load sets it to
    ''' True only after its own single FiltraRecord call.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
    Private Sub Form_SituazioneLottiSeriali_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()
        bitAvviaFiltro = False

        ' The combos are bound first so that PulisciCampi can then blank their text.
        PopolaCategorie()
        PopolaFornitore()

        PulisciCampi()

        ' Mirrors the designer default, where opzInScadTra is checked: only the day-count box is
        ' editable, and both date boxes and pickers stay off until their option is clicked.
        txtDataScadenza.Enabled = False
        dteDataScad.Enabled = False
        txtDataScadenzaFIssa.Enabled = False
        dteDataScadFissa.Enabled = False

        txtNumGGAllaScad.Enabled = True

        bitVisLottiEScadenze = True

        ' With the default "10" days, the first grid lists lots expiring between today and today
        ' plus 10 days.
        FiltraRecord()
        bitAvviaFiltro = True

    End Sub

    ''' <summary>
    ''' Resets the text filters and the day count to "10". In the shown code it runs only from Load,
    ''' before bitAvviaFiltro is set, so none of these assignments triggers a query.
    ''' </summary>
    Sub PulisciCampi()

        Try

            txtDescrizione.Text = Nothing
            txtLottoSeriale.Text = Nothing
            cmbFornitore.Text = Nothing
            cmbCategoria.Text = Nothing
            txtNumGGAllaScad.Text = "10"

            txtDataScadenza.Clear()
            txtDataScadenzaFIssa.Clear()

        Catch ex As Exception

            MessageBox.Show("Errore durante la pulizia dei filtri lotti/seriali." & vbCrLf & ex.Message, "Situazione lotti/seriali", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    Sub PopolaCategorie()
        Dim DSCategorieArt As DataSet
        ' The category filter later uses the displayed category text, not the IDcategorie value
        ' bound here.
        DSCategorieArt = SQL_DSTabCATEGORIE(Nothing)
        cmbCategoria.DataSource = DSCategorieArt.Tables("CATEGORIE")

        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"

    End Sub
    Sub PopolaFornitore()

        Try

            Dim DSFornitore As DataSet
            ' Only active suppliers (bitFornitore = 1, bitDisabilita = 0), sorted by name for the
            ' auto-complete list.
            DSFornitore = cl._DataSet("SELECT DescrizioneNominativo, IDAnagrafica FROM ANAGRAFICA WHERE bitFornitore = 1 AND bitDisabilita = 0 " &
                                      "ORDER BY DescrizioneNominativo",
                                      "ANAGRAFICA")
            cmbFornitore.DataSource = DSFornitore.Tables("ANAGRAFICA")

            ' FiltraRecord matches on the displayed name through cmbFornitore.Text, so a partly
            ' typed name also filters.
            cmbFornitore.DisplayMember = "DescrizioneNominativo"
            cmbFornitore.ValueMember = "IDAnagrafica"

        Catch ex As Exception

            MessageBox.Show("Errore durante il caricamento dei fornitori." & vbCrLf & ex.Message, "Situazione lotti/seriali", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Focus handlers come in pairs: each GotFocus colours its control through YellowColor and the
    ''' matching LostFocus calls WhiteColor. They never touch the filters.
    ''' </summary>
    Private Sub cmbFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbFornitore.GotFocus
        YellowColor(cmbFornitore)
    End Sub
    Private Sub cmbFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbFornitore.LostFocus
        WhiteColor(cmbFornitore)
    End Sub
    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub

    Private Sub dteDataScad_ValueChanged(sender As Object, e As EventArgs) Handles dteDataScad.ValueChanged
        ' Assigning the picked date raises txtDataScadenza_TextChanged, which filters on its own
        ' when the text parses. This handler then calls FiltraRecord as well.
        txtDataScadenza.Text = dteDataScad.Text
        txtDataScadenza.Focus()
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub dteDataScad_CloseUp(sender As Object, e As EventArgs) Handles dteDataScad.CloseUp
        ' Picking the date the picker already holds (today at first) raises no ValueChanged.
        If txtDataScadenza.Text <> dteDataScad.Text Then dteDataScad_ValueChanged(sender, e)
    End Sub

    Private Sub txtDataScadenza_GotFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.GotFocus
        YellowColor(txtDataScadenza)
    End Sub

    Private Sub txtDataScadenza_LostFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.LostFocus
        WhiteColor(txtDataScadenza)
    End Sub

    Private Sub txtDataScadenzaFIssa_GotFocus(sender As Object, e As EventArgs) Handles txtDataScadenzaFIssa.GotFocus
        YellowColor(txtDataScadenzaFIssa)
    End Sub

    Private Sub txtDataScadenzaFIssa_LostFocus(sender As Object, e As EventArgs) Handles txtDataScadenzaFIssa.LostFocus
        WhiteColor(txtDataScadenzaFIssa)
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        ' Every keystroke re-runs the full query. The code, lot/serial, supplier and category
        ' handlers below follow the same pattern.
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtLottoSeriale_TextChanged(sender As Object, e As EventArgs) Handles txtLottoSeriale.TextChanged
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub cmbFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFornitore.SelectedIndexChanged
        ' A list selection also changes the combo text, so either this handler or TextChanged can
        ' start the refresh.
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub cmbFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbFornitore.TextChanged
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub txtDataScadenza_TextChanged(sender As Object, e As EventArgs) Handles txtDataScadenza.TextChanged

        Try

            ' Skips work during start-up, when PulisciCampi clears the mask before the form is
            ' ready.
            If Not bitAvviaFiltro Then Exit Sub

            ' An emptied mask must still refresh, so that removing the date drops the range
            ' condition. A partly typed date that does not parse yet is ignored until it becomes
            ' valid.
            If MaskedDateIsEmpty(txtDataScadenza) Then FiltraRecord() : Exit Sub

            If ToNullableDate(txtDataScadenza.Text).HasValue Then

                ' NB. Il Filtro sulla data verrà sempre effettuato 
                ' ed applicato sul campo "Scadenza" per confronto (<=). 
                FiltraRecord()

            End If

        Catch ex As Exception

            MessageBox.Show("Errore durante il filtro per data scadenza." & vbCrLf & ex.Message, "Situazione lotti/seriali", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click
        Dim TipologiaArt As Integer

        ' These are the same type codes FiltraRecord uses: 2 for lots and expiries, 3 for serial
        ' numbers. They are read from the option button, which the click handlers keep in step
        ' with bitVisLottiEScadenze.
        If opzArtLottiEScadenze.Checked Then
            TipologiaArt = 2
        Else
            TipologiaArt = 3
        End If

        Dim frp As StampaLottiSeriali
        frp = New StampaLottiSeriali()

        ' Passes the last query result as it is. The modal preview is shown only after it has
        ' received the data.
        frp.StampaLottiESeriali(DSSituazLottiSeriali, TipologiaArt, Nothing, False)
        frp.ShowDialog()

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only reports an unparsable date and moves focus back. It neither clears the text nor stops
    ''' other handlers.
    ''' </summary>
    Sub VerificaInsScadenza()

        Try

            If MaskedDateIsEmpty(txtDataScadenza) Then Exit Sub

            If ToNullableDate(txtDataScadenza.Text).HasValue = False Then
                MessageBox.Show("Data Scadenza errata", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDataScadenza.Focus()
            End If

        Catch ex As Exception

            MessageBox.Show("Errore durante la verifica della data scadenza." & vbCrLf & ex.Message, "Situazione lotti/seriali", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub
    ''' <summary>
    ''' Builds one SELECT from the current filters, runs it on a fresh connection, rebinds the grid
    ''' and refreshes the totals. User-typed text always travels as SqlParameter values, while the
    ''' article type and dates are written into the SQL text, as an integer and through
    ''' SqlDateLiteral. Any error goes to a message box and leaves the grid and DSSituazLottiSeriali
    ''' unchanged.
    ''' </summary>
    Sub FiltraRecord()

        Try

            ' Collects optional " AND (...)" conditions. Each one can start with AND because the
            ' fixed WHERE clause always has two conditions before them.
            Dim sqlOptFiltraLotti As New System.Text.StringBuilder
            Dim SqlParametri As New List(Of SqlClient.SqlParameter)

            Dim sql As String = ""
            Dim ORDERBY As String = ""
            Dim IDTipologiaArticolo As Integer = 0

            Dim filtroSitGiacenza As String = ""
            Dim Gruppby As String = ""

            'FILTRO Descrizione Articolo
            If Trim(txtDescrizione.Text) <> String.Empty Then
                If opzCheiniziaPerDescr.Checked Then
                    ' Prefix match: with "vite" the condition becomes LIKE 'vite%', which matches
                    ' "Vite M6" but not "Bullone vite". The contains option puts '%' on both
                    ' sides. Case sensitivity follows the database collation.
                    sqlOptFiltraLotti.Append(" AND (B.Descrizione LIKE @Descrizione + '%' )")
                Else
                    sqlOptFiltraLotti.Append(" AND (B.Descrizione LIKE '%' + @Descrizione + '%' )")
                End If
                ' One parameter serves both branches, since only one LIKE form is appended.
                SqlParametri.Add(New SqlClient.SqlParameter("@Descrizione", Trim(txtDescrizione.Text)))
            End If

            'FILTRO Cod. Articolo
            If Trim(txtCodArticolo.Text) <> String.Empty Then
                If opzCheIniziaPerCodArt.Checked Then
                    sqlOptFiltraLotti.Append(" AND (B.CodiceArticolo LIKE @CodiceArticolo + '%' )")
                    SqlParametri.Add(New SqlClient.SqlParameter("@CodiceArticolo", Trim(txtCodArticolo.Text)))

                ElseIf opzCheContieneCodArt.Checked Then
                    sqlOptFiltraLotti.Append(" AND (B.CodiceArticolo LIKE '%' + @CodiceArticolo + '%' )")
                    SqlParametri.Add(New SqlClient.SqlParameter("@CodiceArticolo", Trim(txtCodArticolo.Text)))

                End If

            End If

            'FILTRO Lotto / Seriale
            If Trim(txtLottoSeriale.Text) <> String.Empty Then
                If opzCheiniziaPer_SerialeLotto.Checked Then
                    ' Prefix or exact match on the lot/serial stored on the movement rows, with
                    ' the trimmed text as the parameter.
                    sqlOptFiltraLotti.Append(" AND (A.SerialeLotto LIKE @SerialeLotto + '%' )")
                    SqlParametri.Add(New SqlClient.SqlParameter("@SerialeLotto", Trim(txtLottoSeriale.Text)))

                ElseIf opzUgualeA_SerialeLotto.Checked Then
                    sqlOptFiltraLotti.Append(" AND (A.SerialeLotto = @SerialeLotto)")
                    SqlParametri.Add(New SqlClient.SqlParameter("@SerialeLotto", Trim(txtLottoSeriale.Text)))

                End If
            End If

            'FILTRO Fornitore
            If Len2(cmbFornitore.Text) Then
                ' Matches the reference name stored on each movement, so typing "Ros" keeps every
                ' group whose NomeFornitoreRiferimento begins with "Ros".
                sqlOptFiltraLotti.Append(" AND (A.NomeFornitoreRiferimento LIKE @Fornitore + '%' )")
                SqlParametri.Add(New SqlClient.SqlParameter("@Fornitore", Trim(cmbFornitore.Text)))
            End If


            'FILTRO categoria
            If Len2(cmbCategoria.Text) Then
                ' Category is matched against the categoria text on the movement rows (A), not on
                ' ARTICOLI.
                sqlOptFiltraLotti.Append(" AND (A.categoria LIKE @Categoria + '%' )")
                SqlParametri.Add(New SqlClient.SqlParameter("@Categoria", Trim(cmbCategoria.Text)))
            End If

            ' The expiry options take effect only in lot mode. In serial mode this whole block is
            ' skipped, whatever expiry option is checked.
            If bitVisLottiEScadenze = True Then
                ' Visualizza LOTTI e SCADENZE

                dgSerialiLotti.Columns("_SerialeLotto").HeaderText = "Lotto"

                dgSerialiLotti.Columns("_Scadenza").Visible = True
                dgSerialiLotti.Columns("DataProdLotto_").Visible = True

                IDTipologiaArticolo = 2 ' Tipo articolo che ha bisogno di un lotto, data prod., data di scad.

                ' Lots are listed soonest-expiring first.
                ORDERBY = " ORDER BY A.Scadenza"

                ' Range from today to the typed date, both inclusive. A typed date before today
                ' yields no rows, and an empty or invalid date adds no condition at all.
                If opzConScadenzaEntroIl.Checked Then
                    Dim DtScad As Date? = ToNullableDate(txtDataScadenza.Text)
                    If DtScad IsNot Nothing Then sqlOptFiltraLotti.Append(" AND (A.Scadenza >= " & SqlDateLiteral(Date.Today) & ")")
                    If DtScad IsNot Nothing Then sqlOptFiltraLotti.Append(" AND (A.Scadenza <= " & SqlDateLiteral(DtScad.Value.Date) & ")")
                End If

                If opzCheScadonoIl.Checked Then

                    Dim DtScad As Date? = ToNullableDate(txtDataScadenzaFIssa.Text)
                    ' Half-open day window: for a date D a lot matches when D <= Scadenza < D+1,
                    ' so a stored time of day on D still matches.
                    If DtScad IsNot Nothing Then sqlOptFiltraLotti.Append(" AND (A.Scadenza >= " & SqlDateLiteral(DtScad.Value.Date) & ")")
                    If DtScad IsNot Nothing Then sqlOptFiltraLotti.Append(" AND (A.Scadenza < " & SqlDateLiteral(DtScad.Value.Date.AddDays(1)) & ")")

                End If

                If opzInScadTra.Checked Then
                    ' Example: with text "10" and today T, the window is T <= Scadenza <= T+10.
                    ' With "0" the window shrinks to today alone.
                    Dim NumGGAllaScad As Integer = DbInteger(txtNumGGAllaScad.Text)
                    Dim DataFinale As Date = Date.Today.AddDays(NumGGAllaScad)
                    sqlOptFiltraLotti.Append(" AND (A.Scadenza >= " & SqlDateLiteral(Date.Today) & ")")
                    sqlOptFiltraLotti.Append(" AND (A.Scadenza <= " & SqlDateLiteral(DataFinale) & ")")
                End If

                ' Strictly before today, so lots expiring today do not count as expired. Rows with
                ' a null Scadenza fail every date comparison in SQL and appear only under "Tutti".
                If opzScaduti.Checked Then
                    sqlOptFiltraLotti.Append(" AND (A.Scadenza < " & SqlDateLiteral(Date.Today) & ")")
                End If


                '  A = MovimentazioneArticoli
                '  B = ARTICOLI

            Else

                ' Solo Numeri Seriali

                dgSerialiLotti.Columns("_SerialeLotto").HeaderText = "Num. Seriale"
                ' Serial layout: the two date columns are hidden and the lot header is renamed.
                dgSerialiLotti.Columns("DataProdLotto_").Visible = False
                dgSerialiLotti.Columns("_Scadenza").Visible = False

                IDTipologiaArticolo = 3
                ' With no ORDER BY, SQL Server returns the rows in no guaranteed order.
                ORDERBY = ""

            End If


            ' 8 Ottobre 2020
            ' Introdotto SerialeLottoPadre per seriale lotto padre. 
            sql = " SELECT B.IDArticolo, B.Descrizione, B.UM, A.categoria, B.CodiceArticolo, A.SerialeLotto, A.SerialeLottoPadre, A.Scadenza, A.IdFornitoreRiferimento, A.NomeFornitoreRiferimento, A.DataProduzioneLotto, SUM(A.Caricato) AS Caricato, SUM(A.Scaricato) AS Scaricato " & filtroSitGiacenza &
                  " FROM MovimentazioneArticoli AS A INNER JOIN ARTICOLI AS B ON A.IDArticolo = B.IDArticolo WHERE (A.SerialeLotto IS NOT NULL) AND (B.IDTipologiaArticolo = " & IDTipologiaArticolo & ") " &
                  sqlOptFiltraLotti.ToString &
                  " GROUP BY B.IDArticolo, B.Descrizione, B.UM, A.categoria, B.CodiceArticolo, A.SerialeLotto, A.SerialeLottoPadre, A.Scadenza, A.IdFornitoreRiferimento, A.NomeFornitoreRiferimento, A.DataProduzioneLotto " &
                  Gruppby & ORDERBY

            ' Each row is one group of the query above: article, lot/serial, parent lot, expiry,
            ' supplier and production date, with Caricato and Scaricato summed. The same lot
            ' bought from two suppliers therefore shows as two rows. Only movements with a
            ' non-null SerialeLotto on articles of the chosen type are included.
            Dim ds As New DataSet

            ' Both Using blocks dispose the connection and adapter on exit. Fill opens and closes
            ' the connection itself.
            Using CN As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

                Using DASituaz_LottiSeriali As New SqlClient.SqlDataAdapter(sql, CN)
                    ' The parameter list matches the placeholders appended above exactly, because
                    ' each parameter is added in the same branch as its condition.
                    DASituaz_LottiSeriali.SelectCommand.Parameters.AddRange(SqlParametri.ToArray())
                    DASituaz_LottiSeriali.Fill(ds, "MovimentazioneArticoli")
                End Using

            End Using

            ' Without this the grid would add a column for every result field. Instead only the
            ' designer columns show, matched by DataPropertyName: col_Caricato shows "Caricato",
            ' col_Fornitore shows NomeFornitoreRiferimento, and IdFornitoreRiferimento stays in
            ' the data but off screen.
            dgSerialiLotti.AutoGenerateColumns = False
            dgSerialiLotti.DataSource = ds
            dgSerialiLotti.DataMember = "MovimentazioneArticoli"

            ' Stored only after a successful fill, so an earlier error keeps the old result for
            ' printing.
            DSSituazLottiSeriali = ds
            SommaTotali(DSSituazLottiSeriali)

        Catch ex As Exception

            MessageBox.Show("Errore durante il filtro dei lotti/seriali." & vbCrLf & ex.Message, "Situazione lotti/seriali", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub
    ''' <summary>
    ''' Sums Caricato and Scaricato over every row of the first table and formats the three totals
    ''' with SQL_intNumDecQta decimals. The parameter hides the field of the same name.
    ''' </summary>
    Sub SommaTotali(ByVal DSSituazLottiSeriali As DataSet)

        Try

            ' Popola campi testuali con totale colonne caricati/scaricati/Giacenza

            Dim intRow As Integer

            Dim decTotCaricato As Decimal = 0
            Dim decTotScaricato As Decimal = 0
            Dim decTotGiacenza As Decimal = 0

            ' With no data set or no table, all three totals show zero. Exit Try skips to the end
            ' of the Try block.
            If DSSituazLottiSeriali Is Nothing OrElse DSSituazLottiSeriali.Tables.Count = 0 Then

                txtTotcaricato.Text = FormatNumber(0, SQL_intNumDecQta)
                txtTotScaricato.Text = FormatNumber(0, SQL_intNumDecQta)
                txtTotGiacenza.Text = FormatNumber(0, SQL_intNumDecQta)

                Exit Try

            End If

            For intRow = 0 To DSSituazLottiSeriali.Tables(0).Rows.Count - 1

                decTotCaricato = decTotCaricato + DbDecimal(DSSituazLottiSeriali.Tables(0).Rows(intRow).Item("Caricato"))
                decTotScaricato = decTotScaricato + DbDecimal(DSSituazLottiSeriali.Tables(0).Rows(intRow).Item("Scaricato"))

            Next

            ' On-hand is derived here, not read from the query. Example: rows with Caricato 50 and
            ' 20 and Scaricato 15 and 5 give 70, 20 and 50. The result can be negative.
            decTotGiacenza = decTotCaricato - decTotScaricato

            txtTotcaricato.Text = FormatNumber(decTotCaricato, SQL_intNumDecQta)
            txtTotScaricato.Text = FormatNumber(decTotScaricato, SQL_intNumDecQta)
            txtTotGiacenza.Text = FormatNumber(decTotGiacenza, SQL_intNumDecQta)

        Catch ex As Exception

            MessageBox.Show("Errore durante il calcolo dei totali lotti/seriali." & vbCrLf & ex.Message, "Situazione lotti/seriali", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    Private Sub opzArtLottiEScadenze_Click(sender As Object, e As EventArgs) Handles opzArtLottiEScadenze.Click

        ' Back to lot mode. The date text boxes keep the state the serial handler left them in,
        ' cleared and disabled. So a checked "entro il" or "che scadono il" option adds no date
        ' condition until it is clicked again and a date is entered.
        BoxScadenzeLotti.Enabled = True

        ' RadioButton has no selected colour of its own, so the handlers paint the chosen option
        ' blue with white text and reset the others. The expiry handlers below do the same.
        opzArtNumSeriali.BackColor = Color.Transparent
        opzArtNumSeriali.ForeColor = Color.Black

        opzArtLottiEScadenze.BackColor = Color.FromArgb(44, 149, 207)
        opzArtLottiEScadenze.ForeColor = Color.White

        bitVisLottiEScadenze = True
        ' FiltraRecord also sets the header and visibility. They are set here too so the layout
        ' changes even while bitAvviaFiltro is False.
        dgSerialiLotti.Columns("_SerialeLotto").HeaderText = "Lotto"
        dgSerialiLotti.Columns("_Scadenza").Visible = True
        dgSerialiLotti.Columns("DataProdLotto_").Visible = True

        If bitAvviaFiltro Then FiltraRecord()

    End Sub

    Private Sub opzArtNumSeriali_Click(sender As Object, e As EventArgs) Handles opzArtNumSeriali.Click

        opzArtNumSeriali.BackColor = Color.FromArgb(44, 149, 207)
        opzArtNumSeriali.ForeColor = Color.White

        opzArtLottiEScadenze.BackColor = Color.Transparent
        opzArtLottiEScadenze.ForeColor = Color.Black

        txtDataScadenza.Enabled = False
        dteDataScad.Enabled = False
        txtDataScadenza.Clear()
        txtDataScadenzaFIssa.Enabled = False
        dteDataScadFissa.Enabled = False
        txtDataScadenzaFIssa.Clear()

        ' Must be set before FiltraRecord so the query switches to article type 3.
        bitVisLottiEScadenze = False

        ' Disabling the group box also disables every expiry control inside it.
        BoxScadenzeLotti.Enabled = False

        dgSerialiLotti.Columns("_SerialeLotto").HeaderText = "Num. Seriale"
        dgSerialiLotti.Columns("DataProdLotto_").Visible = False
        dgSerialiLotti.Columns("_Scadenza").Visible = False

        If bitAvviaFiltro Then FiltraRecord()

    End Sub

    Private Sub txtNumGGAllaScad_GotFocus(sender As Object, e As EventArgs) Handles txtNumGGAllaScad.GotFocus
        YellowColor(txtNumGGAllaScad)
    End Sub

    Private Sub txtNumGGAllaScad_LostFocus(sender As Object, e As EventArgs) Handles txtNumGGAllaScad.LostFocus
        WhiteColor(txtNumGGAllaScad)
    End Sub

    Private Sub txtNumGGAllaScad_TextChanged(sender As Object, e As EventArgs) Handles txtNumGGAllaScad.TextChanged
        ' The day count affects the query only while opzInScadTra is checked.
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    ''' <summary>
    ''' RadioButton sets Checked before raising Click, so FiltraRecord below sees the new option.
    ''' Clearing the date boxes raises their TextChanged handlers, which may refresh before the
    ''' final call.
    ''' </summary>
    Private Sub opzInScadTra_Click(sender As Object, e As EventArgs) Handles opzInScadTra.Click
        opzInScadTra.BackColor = Color.FromArgb(44, 149, 207)
        opzInScadTra.ForeColor = Color.White

        opzConScadenzaEntroIl.BackColor = Color.Transparent
        opzConScadenzaEntroIl.ForeColor = Color.Black

        opzScaduti.BackColor = Color.Transparent
        opzScaduti.ForeColor = Color.Black

        opzCheScadonoIl.BackColor = Color.Transparent
        opzCheScadonoIl.ForeColor = Color.Black

        opzNessunFiltroScad.BackColor = Color.Transparent
        opzNessunFiltroScad.ForeColor = Color.Black

        txtDataScadenza.Enabled = False
        dteDataScad.Enabled = False
        txtDataScadenza.Clear()
        txtDataScadenzaFIssa.Enabled = False
        dteDataScadFissa.Enabled = False
        txtDataScadenzaFIssa.Clear()

        txtNumGGAllaScad.Enabled = True
        txtNumGGAllaScad.Focus()

        If bitAvviaFiltro Then FiltraRecord()

    End Sub

    Private Sub opzConScadenzaEntroIl_Click(sender As Object, e As EventArgs) Handles opzConScadenzaEntroIl.Click
        opzInScadTra.BackColor = Color.Transparent
        opzInScadTra.ForeColor = Color.Black

        opzConScadenzaEntroIl.BackColor = Color.FromArgb(44, 149, 207)
        opzConScadenzaEntroIl.ForeColor = Color.White

        opzCheScadonoIl.BackColor = Color.Transparent
        opzCheScadonoIl.ForeColor = Color.Black

        opzScaduti.BackColor = Color.Transparent
        opzScaduti.ForeColor = Color.Black

        opzNessunFiltroScad.BackColor = Color.Transparent
        opzNessunFiltroScad.ForeColor = Color.Black

        ' Only the fixed date is cleared. The range date keeps any text it still has, which is
        ' none once another option has cleared it.
        txtDataScadenzaFIssa.Clear()

        dteDataScadFissa.Enabled = False
        txtDataScadenzaFIssa.Enabled = False

        dteDataScad.Enabled = True
        txtDataScadenza.Enabled = True
        ' Focus moves to the date so the user can type at once. The query below runs with whatever
        ' date is already there.
        txtDataScadenza.Focus()

        If bitAvviaFiltro Then FiltraRecord()

    End Sub

    Private Sub opzCheScadonoIl_Click(sender As Object, e As EventArgs) Handles opzCheScadonoIl.Click
        opzInScadTra.BackColor = Color.Transparent
        opzInScadTra.ForeColor = Color.Black

        opzConScadenzaEntroIl.BackColor = Color.Transparent
        opzConScadenzaEntroIl.ForeColor = Color.Black

        opzCheScadonoIl.BackColor = Color.FromArgb(44, 149, 207)
        opzCheScadonoIl.ForeColor = Color.White

        opzScaduti.BackColor = Color.Transparent
        opzScaduti.ForeColor = Color.Black

        opzNessunFiltroScad.BackColor = Color.Transparent
        opzNessunFiltroScad.ForeColor = Color.Black

        ' Like the range handler with the roles swapped: the range date is cleared and the fixed
        ' date box is enabled.
        txtDataScadenza.Clear()

        dteDataScad.Enabled = False
        txtDataScadenza.Enabled = False

        dteDataScadFissa.Enabled = True
        txtDataScadenzaFIssa.Enabled = True
        txtDataScadenzaFIssa.Focus()

        If bitAvviaFiltro Then FiltraRecord()

    End Sub

    Private Sub opzScaduti_Click(sender As Object, e As EventArgs) Handles opzScaduti.Click
        opzInScadTra.BackColor = Color.Transparent
        opzInScadTra.ForeColor = Color.Black

        opzConScadenzaEntroIl.BackColor = Color.Transparent
        opzConScadenzaEntroIl.ForeColor = Color.Black

        opzCheScadonoIl.BackColor = Color.Transparent
        opzCheScadonoIl.ForeColor = Color.Black

        opzScaduti.BackColor = Color.FromArgb(44, 149, 207)
        opzScaduti.ForeColor = Color.White

        opzNessunFiltroScad.BackColor = Color.Transparent
        opzNessunFiltroScad.ForeColor = Color.Black

        ' Both date boxes are cleared and disabled. The expired condition uses only today's date.
        txtDataScadenza.Clear()

        dteDataScad.Enabled = False
        txtDataScadenza.Enabled = False

        txtDataScadenzaFIssa.Clear()
        dteDataScadFissa.Enabled = False
        txtDataScadenzaFIssa.Enabled = False

        If bitAvviaFiltro Then FiltraRecord()

    End Sub

    Private Sub opzNessunFiltroScad_Click(sender As Object, e As EventArgs) Handles opzNessunFiltroScad.Click
        opzInScadTra.BackColor = Color.Transparent
        opzInScadTra.ForeColor = Color.Black

        opzConScadenzaEntroIl.BackColor = Color.Transparent
        opzConScadenzaEntroIl.ForeColor = Color.Black

        opzCheScadonoIl.BackColor = Color.Transparent
        opzCheScadonoIl.ForeColor = Color.Black

        opzScaduti.BackColor = Color.Transparent
        opzScaduti.ForeColor = Color.Black

        opzNessunFiltroScad.BackColor = Color.FromArgb(44, 149, 207)
        opzNessunFiltroScad.ForeColor = Color.White

        ' No expiry condition at all, so rows without a Scadenza also appear.
        txtDataScadenza.Clear()

        dteDataScad.Enabled = False
        txtDataScadenza.Enabled = False

        txtDataScadenzaFIssa.Clear()

        dteDataScadFissa.Enabled = False
        txtDataScadenzaFIssa.Enabled = False

        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub txtNumGGAllaScad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumGGAllaScad.KeyPress

        ' Accepts only digit keys and backspace (character code 8), so typed input stays a whole
        ' number without sign.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If

    End Sub

    Private Sub opzCheiniziaPer_SerialeLotto_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPer_SerialeLotto.Click
        ' The match-mode options refresh even when the text box is empty; FiltraRecord then adds
        ' no lot/serial condition.
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub opzUgualeA_SerialeLotto_Click(sender As Object, e As EventArgs) Handles opzUgualeA_SerialeLotto.Click
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub opzMostraComponenti_Click(sender As Object, e As EventArgs)
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub opzMostraElemPadre_Click(sender As Object, e As EventArgs)
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub opzCheiniziaPerDescr_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPerDescr.Click
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub opzCheContieneDescr_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescr.Click
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

    Private Sub btnTrace_Click(sender As Object, e As EventArgs) Handles btnTrace.Click
        ' Opens the traceability form modally with this form as owner. No grid selection is passed
        ' to it.
        Dim frmTrace As Form_TraceLottiSeriali
        frmTrace = New Form_TraceLottiSeriali()
        frmTrace.Owner = Me
        frmTrace.ShowDialog()
    End Sub


    ''' <summary>
    ''' Copia data scadenza fissa presente in Dte_picker
    ''' in textbox omonimo.
    ''' </summary>
    Private Sub dteDataScadFissa_ValueChanged(sender As Object, e As EventArgs) Handles dteDataScadFissa.ValueChanged
        ' Same flow as dteDataScad_ValueChanged: the assignment raises
        ' txtDataScadenzaFIssa_TextChanged, and then this handler filters too.
        txtDataScadenzaFIssa.Text = dteDataScadFissa.Text
        txtDataScadenzaFIssa.Focus()
        If bitAvviaFiltro Then FiltraRecord()

    End Sub

    Private Sub dteDataScadFissa_CloseUp(sender As Object, e As EventArgs) Handles dteDataScadFissa.CloseUp
        If txtDataScadenzaFIssa.Text <> dteDataScadFissa.Text Then dteDataScadFissa_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Data scadenza fissa
    ''' </summary>    
    Private Sub txtDataScadenzaFIssa_TextChanged(sender As Object, e As EventArgs) Handles txtDataScadenzaFIssa.TextChanged

        Try

            If Not bitAvviaFiltro Then Exit Sub

            ' Mirrors txtDataScadenza_TextChanged: an emptied mask refreshes to drop the day
            ' window, and a partial date waits until it parses.
            If MaskedDateIsEmpty(txtDataScadenzaFIssa) Then FiltraRecord() : Exit Sub

            If ToNullableDate(txtDataScadenzaFIssa.Text).HasValue Then

                ' NB. Il Filtro sulla data verrà sempre effettuato 
                ' ed applicato sul campo "Scadenza". 
                FiltraRecord()

            End If

        Catch ex As Exception

            MessageBox.Show("Errore durante il filtro per data scadenza fissa." & vbCrLf & ex.Message, "Situazione lotti/seriali", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

    Private Sub chkGiacMagg_di_zero_Click(sender As Object, e As EventArgs) Handles chkGiacMagg_di_zero.Click
        If bitAvviaFiltro Then FiltraRecord()
    End Sub

End Class
