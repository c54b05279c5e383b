Imports System.Data.SqlClient
Imports System.Security
Imports System.Web.Services.Description
Imports System.Xml.Serialization
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports System.Threading

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    '        Andamento Vendite

    '        Andamento Vendite

#Region "DOC -------------------------------------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Picks the income chart for the active period mode: single-year mode passes the year text
    ''' straight to GraficoEntrateCrediti with no checks, while range mode validates both year
    ''' combos first and draws only when they hold two different, ascending years.
    ''' </summary>
    Private Sub ChekEntrate_Click(sender As Object, e As EventArgs) Handles ChekEntrate.Click
        If Me.ChekPerAnno.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            GraficoEntrateCrediti(Me.cmbPerAnno.Text)
            Me.Cursor = Cursors.Default
        ElseIf Me.ChekDaAnno_ad_Anno.Checked = True Then

            ' Controllo che l'anno di inizio sia minore dell'anno finale (Crescente)
            If Me.cmbAdAnno.Text <> "" Then
                ' Both years are compared as text; for two four-digit years, text order is the
                ' same as numeric order.
                If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                    MessageBox.Show("L'anno di partenza non può essere superiore all'anno finale.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                    MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If

            ' The chart is drawn only when both ends of the range are filled, so a half-filled
            ' range exits silently here after passing the checks above.
            If Me.cmbDaAnno.Text = "" Or Me.cmbAdAnno.Text = "" Then Exit Sub
            ' The wait cursor covers only the synchronous chart call and is restored as soon as it
            ' returns.
            Me.Cursor = Cursors.WaitCursor
            GraficoEntrateCreditiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Same flow as ChekEntrate_Click, but draws through the expense chart methods; any change to
    ''' the year checks must be repeated in all four handlers that carry them.
    ''' </summary>
    Private Sub ChekUscite_Click(sender As Object, e As EventArgs) Handles ChekUscite.Click
        If Me.ChekPerAnno.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            GraficoUsciteDebiti(Me.cmbPerAnno.Text)
            Me.Cursor = Cursors.Default
        ElseIf Me.ChekDaAnno_ad_Anno.Checked = True Then

            ' Controllo che l'anno di inizio sia minore dell'anno finale (Crescente)
            If Me.cmbAdAnno.Text <> "" Then
                If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                    MessageBox.Show("L'anno di partenza non può essere superiore all'anno finale.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                    MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If Me.cmbDaAnno.Text <> "" Then
                If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                    MessageBox.Show("L'anno finale non può essere inferiore all'anno di partenza.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                    MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If Me.cmbDaAnno.Text = "" Or Me.cmbAdAnno.Text = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            GraficoUsciteDebitiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Same flow as ChekEntrate_Click, drawing the combined income and expense chart for one year
    ''' or a range.
    ''' </summary>
    Private Sub ChekEntrateUscite_Click(sender As Object, e As EventArgs) Handles ChekEntrateUscite.Click
        If Me.ChekPerAnno.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            GraficoEntrateUscite(Me.cmbPerAnno.Text)
            Me.Cursor = Cursors.Default
        ElseIf Me.ChekDaAnno_ad_Anno.Checked = True Then

            ' Controllo che l'anno di inizio sia minore dell'anno finale (Crescente)
            If Me.cmbAdAnno.Text <> "" Then
                If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                    MessageBox.Show("L'anno di partenza non può essere superiore all'anno finale.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                    MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If Me.cmbDaAnno.Text <> "" Then
                If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                    MessageBox.Show("L'anno finale non può essere inferiore all'anno di partenza.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                    MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End If
            If Me.cmbDaAnno.Text = "" Or Me.cmbAdAnno.Text = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            GraficoEntrateUsciteDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Switches to single-year mode by enabling only cmbPerAnno, then redraws whichever chart kind
    ''' is selected. The year is not validated here, so an empty combo is passed as is to the chart
    ''' method.
    ''' </summary>
    Private Sub ChekPerAnno_Click(sender As Object, e As EventArgs) Handles ChekPerAnno.Click
        Me.cmbPerAnno.Enabled = True
        Me.cmbDaAnno.Enabled = False
        Me.cmbAdAnno.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' Only one of the three chart radio buttons is expected to be checked; if none is, the
        ' cursor flips and nothing is drawn.
        If Me.ChekEntrate.Checked = True Then
            GraficoEntrateCrediti(Me.cmbPerAnno.Text)
        ElseIf Me.ChekUscite.Checked = True Then
            GraficoUsciteDebiti(Me.cmbPerAnno.Text)
        ElseIf Me.ChekEntrateUscite.Checked = True Then
            GraficoEntrateUscite(Me.cmbPerAnno.Text)
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Switches to range mode by enabling only the two range combos, then redraws the selected
    ''' chart kind for the range, applying the same year checks as the chart-type handlers.
    ''' </summary>
    Private Sub ChekDaAnno_ad_Anno_Click(sender As Object, e As EventArgs) Handles ChekDaAnno_ad_Anno.Click
        Me.cmbPerAnno.Enabled = False
        Me.cmbDaAnno.Enabled = True
        Me.cmbAdAnno.Enabled = True

        ' Controllo che l'anno di inizio sia minore dell'anno finale (Crescente)
        If Me.cmbAdAnno.Text <> "" Then
            If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                MessageBox.Show("L'anno di partenza non può essere superiore all'anno finale.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If
        If Me.cmbDaAnno.Text <> "" Then
            If Me.cmbDaAnno.Text > Me.cmbAdAnno.Text Then
                MessageBox.Show("L'anno finale non può essere inferiore all'anno di partenza.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            ElseIf Me.cmbDaAnno.Text = Me.cmbAdAnno.Text Then
                MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        If Me.cmbDaAnno.Text = "" Or Me.cmbAdAnno.Text = "" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        If Me.ChekEntrate.Checked = True Then
            GraficoEntrateCreditiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
        ElseIf Me.ChekUscite.Checked = True Then
            GraficoUsciteDebitiDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
        ElseIf Me.ChekEntrateUscite.Checked = True Then
            GraficoEntrateUsciteDaAnno_A_Anno(Me.cmbDaAnno.Text, Me.cmbAdAnno.Text)
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Andamento Vendite articoli -------------------------------------------------------------------------------------------------------------------"
    ''' <summary>
    ''' Removes the year filter: clearing and disabling cmbAnno1 makes every Popola method skip its
    ''' AnnoDocumento clause, so the grids cover all years.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        Me.cmbAnno1.Text = Nothing
        Me.cmbAnno1.Enabled = False
        _Agg_StatoCampoTesto("UltimoFocusAndamento", "PannelloPrincipale", "opzAdOggi")
        ' BitAvviaAndamento gates the refresh, so while it is False an option click only updates
        ' the controls and the stored choice.
        If BitAvviaAndamento = True Then
            AvviaAndamento()
        End If
    End Sub
    ''' <summary>
    ''' Enables the year filter and preselects the current year from DataNow. Setting Text from code
    ''' does not raise SelectionChangeCommitted, so this handler triggers the only refresh.
    ''' </summary>
    Private Sub opzAnno1_Click(sender As Object, e As EventArgs) Handles opzAnno1.Click
        Me.cmbAnno1.Enabled = True
        Me.cmbAnno1.Text = DataNow.Year
        _Agg_StatoCampoTesto("UltimoFocusAndamento", "PannelloPrincipale", "opzAnno1")
        If BitAvviaAndamento = True Then
            AvviaAndamento()
        End If
    End Sub

    ''' <summary>
    ''' Bound to SelectionChangeCommitted, which fires only when the user commits a choice from the
    ''' list; typing a year or setting Text from code does not refresh the grids.
    ''' </summary>
    Private Sub cmbAnno1_TextChanged(sender As Object, e As EventArgs) Handles cmbAnno1.SelectionChangeCommitted
        If BitAvviaAndamento = True Then
            AvviaAndamento()
        End If
    End Sub
    ''' <summary>
    ''' The three Top handlers record the chosen count under the key UltimoFocusTop; the count
    ''' itself is read back from the radio buttons by each Popola method.
    ''' </summary>
    Private Sub ckTop3_Click(sender As Object, e As EventArgs) Handles ckTop3.Click
        _Agg_StatoCampoTesto("UltimoFocusTop", "PannelloPrincipale", "ckTop3")
        ' Unlike ckTop5 and ckTop10, this call is not gated by BitAvviaAndamento.
        AvviaAndamento()

    End Sub
    Private Sub ckTop5_Click(sender As Object, e As EventArgs) Handles ckTop5.Click
        _Agg_StatoCampoTesto("UltimoFocusTop", "PannelloPrincipale", "ckTop5")
        If BitAvviaAndamento = True Then
            AvviaAndamento()
        End If
    End Sub
    Private Sub Top10_Click(sender As Object, e As EventArgs) Handles ckTop10.Click
        _Agg_StatoCampoTesto("UltimoFocusTop", "PannelloPrincipale", "ckTop10")
        If BitAvviaAndamento = True Then
            AvviaAndamento()
        End If
    End Sub
    ''' <summary>
    ''' Each call starts a new thread; thAndamento keeps only the most recent one, and earlier
    ''' threads still run to completion, so quick clicks can queue several refreshes.
    ''' </summary>
    Public Sub AvviaAndamento()
        thAndamento = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf WorkAndamento))
        thAndamento.Start()
    End Sub
    Delegate Sub _Andamento()
    ''' <summary>
    ''' The worker thread waits half a second, then hands the whole refresh back to the UI thread
    ''' through Invoke. All queries and grid binding therefore run on the UI thread, and the worker
    ''' only delays the start. Any exception raised during the refresh is caught here and shown in
    ''' a message, so the refresh stops at the failing step.
    ''' </summary>
    Public Sub WorkAndamento()
        Dim DelAndamento As New _Andamento(AddressOf _ThrAndamento)
        Thread.Sleep(500)
        ' The method is reached through AvviaAndamento on a new thread, where InvokeRequired is
        ' True; if it were called on the UI thread, nothing would run.
        If Me.InvokeRequired Then
            Try
                ' Use the current thread to invoke the dialog on the GUI thread.
                Me.Invoke(DelAndamento)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the five dashboard grids in a fixed sequence on the UI thread, with Attendere
    ''' shown for the duration. Each Popola method reads the same year and Top controls, so all
    ''' grids agree on period and row count.
    ''' </summary>
    Public Sub _ThrAndamento()

        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()
        Try
            PopolaGridTopArticoli()
            PopolaGridTopClienti()
            PopolaGridTopFornitori()

            PopolaGridDebiti()
            PopolaGridCrediti()
        Finally
            Me.Cursor = Cursors.Default

            Attendere.Close()
        End Try
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Lists the articles with the highest summed quantity on detail rows of document types 2 and 8
    ''' that have a non-zero IDarticolo. Grouping by code, description and id means one article with
    ''' two different descriptions appears as two rows.
    ''' </summary>
    Sub PopolaGridTopArticoli()
        '-----------------------------------------------------------------------------
        '        ARTICOLI CON QUANTITà MAGGIORE
        Me.colTotaleImponibile.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
        Me.colTotImponibileRicavo.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
        Dim Filtro, gruppo As String
        ' For a year filter, AnnoDocumento is added to GROUP BY so the HAVING clause may reference
        ' it. If the year text is not a number, TryParse leaves anno at 0, so the clause becomes
        ' AnnoDocumento = 0. With no filter, both strings stay Nothing and concatenate as empty
        ' text.
        If Me.opzAnno1.Checked = True AndAlso Me.cmbAnno1.Text <> "" Then
            Dim anno As Integer
            Integer.TryParse(Me.cmbAnno1.Text, anno)
            Filtro = " HAVING (AnnoDocumento = " & anno & ") "
            gruppo = ",AnnoDocumento "
        End If

        ' The checked radio button sets the TOP count: 3, 5 or 10.
        Dim SelTop As String
        If Me.ckTop3.Checked = True Then
            SelTop = "3"
        ElseIf Me.ckTop5.Checked = True Then
            SelTop = "5"
        ElseIf Me.ckTop10.Checked = True Then
            SelTop = "10"
        End If
        ' Each of the three Top methods sets all three headings, so any one of them running alone
        ' leaves the labels consistent.
        Me.lblTopArt.Text = "Top " & SelTop & " Articoli più venduti"
        Me.lblTotClienti.Text = "Top " & SelTop & " Clienti"
        Me.lblTotFornitori.Text = "Top " & SelTop & " Fornitori"

        Dim sqlStm As String
        sqlStm = _
                    " SELECT TOP (" & SelTop & ") CodiceArticolo, Descrizione, SUM(Quantità) AS Quantità, SUM(TotaleImponibile) AS TotaleImponibile, SUM(TotImponibileRicavo) AS TotImponibileRicavo, IDarticolo " & _
                    " FROM TabDocumenti_Dettaglio " & _
                    " WHERE  (IDTipoDocumento IN (2, 8)) AND (IDarticolo <> 0) " & _
                    " GROUP BY CodiceArticolo, Descrizione, IDarticolo " & gruppo & Filtro & _
                    " ORDER BY Quantità DESC"

        ' AutoGenerateColumns is False, so only the designer columns bound to these result column
        ' names are shown.
        Dim dt As New DataTable
        dt = cl._DataTable(sqlStm, GetConnectionString)
        '———————————————————————————————————————————————————————————————————————————
        Me.dgTopArticoli.AutoGenerateColumns = False
        Me.dgTopArticoli.DataSource = dt
        '———————————————————————————————————————————————————————————————————————————
    End Sub
    ''' <summary>
    ''' Ranks customers by summed TotaleImponibile on header documents of types 2 and 8. Grouping
    ''' includes IDAnagrafica, so two records sharing a name appear as separate rows, and only the
    ''' name is returned.
    ''' </summary>
    Sub PopolaGridTopClienti()
        '-----------------------------------------------------------------------------
        '        CLIENTI CON FATTURATO MAGGIORE
        Me.colImponibile.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
        Me.colTotaleRicavo.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
        Dim Filtro, gruppo As String
        If Me.opzAnno1.Checked = True AndAlso Me.cmbAnno1.Text <> "" Then
            Dim anno As Integer
            Integer.TryParse(Me.cmbAnno1.Text, anno)
            Filtro = " HAVING (AnnoDocumento = " & anno & ") "
            gruppo = ",AnnoDocumento "
        End If
        Dim SelTop As String
        If Me.ckTop3.Checked = True Then
            SelTop = "3"
        ElseIf Me.ckTop5.Checked = True Then
            SelTop = "5"
        ElseIf Me.ckTop10.Checked = True Then
            SelTop = "10"
        End If
        Me.lblTopArt.Text = "Top " & SelTop & " Articoli più venduti"
        Me.lblTotClienti.Text = "Top " & SelTop & " Clienti"
        Me.lblTotFornitori.Text = "Top " & SelTop & " Fornitori"

        Dim sqlStm As String
        sqlStm = _
                    " SELECT  TOP (" & SelTop & ") RagSociale_Nominativo, SUM(TotaleImponibile) AS TotaleImponibile, SUM(TotaleRicavo) AS TotaleRicavo " & _
                    " FROM TabDocumenti " & _
                    " WHERE  (TipoDocumento = 2) OR (TipoDocumento = 8) " & _
                    " GROUP BY RagSociale_Nominativo, IDAnagrafica  " & gruppo & Filtro & _
                    " ORDER BY TotaleImponibile DESC"

        Dim dt As New DataTable
        dt = cl._DataTable(sqlStm, GetConnectionString)
        '———————————————————————————————————————————————————————————————————————————
        Me.dgTopClienti.AutoGenerateColumns = False
        Me.dgTopClienti.DataSource = dt
        '———————————————————————————————————————————————————————————————————————————
    End Sub
    ''' <summary>
    ''' Ranks suppliers by summed TotaleImponibile on documents of type 10, with the same optional
    ''' year filter and TOP count as the other Top grids.
    ''' </summary>
    Sub PopolaGridTopFornitori()
        '-----------------------------------------------------------------------------
        '        FORNITORI CON DA CUI SI è ACQUISTATO DI PIU'
        Me.col_ImponibileAcquistato.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)

        Dim Filtro, gruppo As String
        If Me.opzAnno1.Checked = True AndAlso Me.cmbAnno1.Text <> "" Then
            Dim anno As Integer
            Integer.TryParse(Me.cmbAnno1.Text, anno)
            Filtro = " HAVING (AnnoDocumento = " & anno & ") "
            gruppo = ",AnnoDocumento "
        End If
        Dim SelTop As String
        If Me.ckTop3.Checked = True Then
            SelTop = "3"
        ElseIf Me.ckTop5.Checked = True Then
            SelTop = "5"
        ElseIf Me.ckTop10.Checked = True Then
            SelTop = "10"
        End If
        Me.lblTopArt.Text = "Top " & SelTop & " Articoli più venduti"
        Me.lblTotClienti.Text = "Top " & SelTop & " Clienti"
        Me.lblTotFornitori.Text = "Top " & SelTop & " Fornitori"

        Dim sqlStm As String
        sqlStm = _
                    " SELECT  TOP (" & SelTop & ") RagSociale_Nominativo, SUM(TotaleImponibile) AS TotaleImponibile " & _
                    " FROM TabDocumenti " & _
                    " WHERE TipoDocumento = 10  " & _
                    " GROUP BY RagSociale_Nominativo, IDAnagrafica  " & gruppo & Filtro & _
                    " ORDER BY TotaleImponibile DESC"

        Dim dt As New DataTable
        dt = cl._DataTable(sqlStm, GetConnectionString)
        '———————————————————————————————————————————————————————————————————————————
        Me.dgTopFornitori.AutoGenerateColumns = False
        Me.dgTopFornitori.DataSource = dt
        '———————————————————————————————————————————————————————————————————————————
    End Sub
    ''' <summary>
    ''' Computes the outstanding credit total for the label and a per-customer breakdown for the
    ''' grid, both over unpaid documents. The year filter needs three fragments because the total
    ''' query and the two subqueries splice it in at different places.
    ''' </summary>
    Sub PopolaGridCrediti()

        Me.colTotAvere.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
        Dim Filtro, FiltroStm, gruppo As String
        If Me.opzAnno1.Checked = True AndAlso Me.cmbAnno1.Text <> "" Then
            Dim anno As Integer
            Integer.TryParse(Me.cmbAnno1.Text, anno)
            ' FiltroStm is appended after the HAVING name check inside each subquery, and gruppo
            ' adds AnnoDocumento to their GROUP BY. Filtro is used only in the single-row total
            ' query.
            FiltroStm = " AND (AnnoDocumento = " & anno & ") "
            gruppo = ", AnnoDocumento "
            Filtro = " GROUP BY AnnoDocumento HAVING(AnnoDocumento = " & anno & ") "
        End If


        ' TROVO IL TOTALE DEI CREDITI
        Dim sqlStm As String
        ' Sums TotaleSaldoResiduo over types 2, 8, 9 and 13 into one value. With a year filter,
        ' the GROUP BY and HAVING keep only that year's row. The type set differs from the
        ' breakdown below, so the grid rows need not add up to this total.
        sqlStm = _
                    "SELECT TOP (100) SUM(TotaleSaldoResiduo) AS TotaleSaldoResiduo " & _
                    "FROM TabDocumenti " & _
                    "WHERE (Pagato = 0) AND (TipoDocumento IN (2, 8, 9, 13)) " & _
                    Filtro & " " & _
                    "ORDER BY TotaleSaldoResiduo DESC"

        Dim TotalecreditoNETTO As Decimal = cl._sqlScalar_dec(sqlStm)
        ' The label always uses two decimals, while the grid columns use SQL_intNumDecQta.
        Me.lblTotCrediti.Text = "Totale Crediti: " & Format(TotalecreditoNETTO, RicavaFormattazioneNumeri(2, _TipoValuta))

        ' TOTALE PER SINGOLO CLIENTE
        sqlStm = _
                    " SELECT TOP (100) PERCENT AA.RagSociale_Nominativo, ISNULL(AA.TotaleSaldoResiduoPositivo, 0) - ISNULL(BB.TotaleSaldoResiduoNegativo, 0) AS TotaleSaldoResiduo " & _
                    " FROM (SELECT RagSociale_Nominativo, IDAnagrafica, SUM(TotaleSaldoResiduo) AS TotaleSaldoResiduoPositivo " & _
                    " FROM TabDocumenti " & _
                    " WHERE (Pagato = 0) AND (TipoDocumento IN (2, 8, 9)) " & _
                    " GROUP BY RagSociale_Nominativo, IDAnagrafica " & gruppo & " HAVING (LEN(RagSociale_Nominativo) <> 0) " & FiltroStm & " ) AS AA LEFT OUTER JOIN " & _
                    " (SELECT RagSociale_Nominativo, IDAnagrafica, SUM(TotaleSaldoResiduo) AS TotaleSaldoResiduoNegativo " & _
                    " FROM TabDocumenti AS TabDocumenti_1 " & _
                    " WHERE (Pagato = 0) AND (TipoDocumento = 12) " & _
                    " GROUP BY RagSociale_Nominativo, IDAnagrafica " & gruppo & " HAVING (LEN(RagSociale_Nominativo) <> 0) " & FiltroStm & " ) AS BB ON AA.IDAnagrafica = BB.IDAnagrafica " & _
                    " ORDER BY TotaleSaldoResiduo DESC"

        Dim dt As New DataTable
        dt = cl._DataTable(sqlStm, GetConnectionString)
        '———————————————————————————————————————————————————————————————————————————
        Me.dgTotCrediti.AutoGenerateColumns = False
        Me.dgTotCrediti.DataSource = dt
        '———————————————————————————————————————————————————————————————————————————
    End Sub
    ''' <summary>
    ''' Mirrors PopolaGridCrediti for debts: the total covers unpaid types 3, 10 and 12, and the
    ''' per-supplier grid nets types 10 and 3 against type 13.
    ''' </summary>
    Sub PopolaGridDebiti()

        Me.colTotDare.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
        Dim Filtro, FiltroStm, gruppo As String
        If Me.opzAnno1.Checked = True AndAlso Me.cmbAnno1.Text <> "" Then
            Dim anno As Integer
            Integer.TryParse(Me.cmbAnno1.Text, anno)
            FiltroStm = " AND (AnnoDocumento = " & anno & ") "
            gruppo = ", AnnoDocumento "
            Filtro = " GROUP BY AnnoDocumento HAVING(AnnoDocumento = " & anno & ") "
        End If


        ' TOTALE DEI DEBITI
        Dim sqlStm As String
        sqlStm = _
                    "SELECT TOP (100) PERCENT SUM(TotaleSaldoResiduo) AS TotaleSaldoResiduo " & _
                    "FROM TabDocumenti " & _
                    "WHERE (Pagato = 0) AND (TipoDocumento IN (3,10,12)) " & _
                    Filtro & " " & _
                    "ORDER BY TotaleSaldoResiduo DESC"

        ' Despite its name, this variable holds the debt total shown in lblTotDebiti.
        Dim TotalecreditoNETTO As Decimal = cl._sqlScalar_dec(sqlStm)
        Me.lblTotDebiti.Text = "Totale Debiti: " & Format(TotalecreditoNETTO, RicavaFormattazioneNumeri(2, _TipoValuta))

        ' TOTALE PER SINGOLO CLIENTE

        sqlStm = _
            " SELECT TOP (100) PERCENT AA.RagSociale_Nominativo, ISNULL(AA.TotaleSaldoResiduoPositivo, 0) - ISNULL(BB.TotaleSaldoResiduoNegativo, 0) AS TotaleSaldoResiduo " & _
            " FROM (SELECT RagSociale_Nominativo, IDAnagrafica, SUM(TotaleSaldoResiduo) AS TotaleSaldoResiduoPositivo " & _
            " FROM TabDocumenti " & _
            " WHERE (Pagato = 0) AND (TipoDocumento IN (10,3)) " & _
            " GROUP BY RagSociale_Nominativo, IDAnagrafica " & gruppo & " HAVING (LEN(RagSociale_Nominativo) <> 0) " & FiltroStm & " ) AS AA LEFT OUTER JOIN " & _
            " (SELECT RagSociale_Nominativo, IDAnagrafica, SUM(TotaleSaldoResiduo) AS TotaleSaldoResiduoNegativo " & _
            " FROM TabDocumenti AS TabDocumenti_1 " & _
            " WHERE (Pagato = 0) AND (TipoDocumento = 13) " & _
            " GROUP BY RagSociale_Nominativo, IDAnagrafica " & gruppo & " HAVING (LEN(RagSociale_Nominativo) <> 0) " & FiltroStm & " ) AS BB ON AA.IDAnagrafica = BB.IDAnagrafica " & _
            " ORDER BY TotaleSaldoResiduo DESC"

        Dim dt As New DataTable
        dt = cl._DataTable(sqlStm, GetConnectionString)
        '———————————————————————————————————————————————————————————————————————————
        Me.dgTotDebiti.AutoGenerateColumns = False
        Me.dgTotDebiti.DataSource = dt
        '———————————————————————————————————————————————————————————————————————————
    End Sub

    ''' <summary>
    ''' Brings the tab with the Top, credit and debit grids to the front.
    ''' </summary>
    Private Sub PBAndamentoArt_Click(sender As Object, e As EventArgs) Handles PBAndamentoArt.Click
        Me.TabControl1.SelectedTab = Me.TabPage_Andamento
    End Sub

    ''' <summary>
    ''' Opens the article sales tab and loads its grid only while it is empty, so later clicks keep
    ''' the rows already shown.
    ''' </summary>
    Private Sub PBAndamento_Click(sender As Object, e As EventArgs) Handles PBAndamento.Click
        Me.TabControl1.SelectedTab = Me.TabPage_FlussiArticoli
        If Me.dgArticoliAndamentoVendita.RowCount = 0 Then
            InizializzaAndamentoPerAnnoVenditaArticoli()
        End If
    End Sub

    ''' <summary>
    ''' Copies AnnoDocumento from each header in TabDocumenti onto its detail rows whose year value
    ''' is missing or shorter than four characters. PopolaGridTopArticoli filters detail rows by that column,
    ''' so detail years that are out of step with their header would drop those rows from a yearly
    ''' ranking.
    ''' </summary>
    Sub AggiornaValoriNulliAnno()
        Dim stm As String

        stm = "UPDATE TabDocumenti_Dettaglio " & _
        "SET [AnnoDocumento] = (SELECT AnnoDocumento  " & _
        "FROM  TabDocumenti " & _
         "Where IDDocumento = TabDocumenti_Dettaglio.IDDocumento)  " & _
        "WHERE TabDocumenti_Dettaglio.AnnoDocumento IS NULL OR LEN(TabDocumenti_Dettaglio.AnnoDocumento) < 4 "


        ' The statement is sent through cl._sql_comando with an empty second argument.
        cl._sql_comando(stm, "")
    End Sub



#End Region

End Class
