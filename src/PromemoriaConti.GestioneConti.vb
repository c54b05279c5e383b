Imports System.Data.SqlClient
Imports System.Text

Partial Public Class PromemoriaConti
    Inherits System.Windows.Forms.Form

    'Gestione Pannelli filtro
    Private Sub gestPannelliFiltro()
        ' With no single contact chosen (intIDAnagrafica 0) the grid shows one summary row per
        ' contact. In that case the period and sort panels are hidden, the residual-balance panel
        ' is shown, and print preview and export are disabled and greyed. A chosen contact
        ' reverses all of this. AggiornaDatagrid calls this first, so the visible panels match the
        ' query it then builds.
        If intIDAnagrafica = 0 Then
            panPeriodo.Visible = False
            panOrdinamento.Visible = False
            panStatoSaldoResiduo.Visible = True

            btnAnteprimaStampa.Enabled = False
            btnExport.Enabled = False
            btnAnteprimaStampa.BackColor = SystemColors.InactiveCaption
            btnExport.BackColor = SystemColors.InactiveCaption

        Else
            panPeriodo.Visible = True
            panOrdinamento.Visible = True
            panStatoSaldoResiduo.Visible = False

            btnAnteprimaStampa.Enabled = True
            btnExport.Enabled = True
            btnAnteprimaStampa.BackColor = Color.GhostWhite
            btnExport.BackColor = Color.GhostWhite
        End If

    End Sub

    'Apre tutti i conti in scadenza
    Private Sub opzClienti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzClienti.Click, opzFornitori.Click
        ' Nothing runs while bitAvviaFiltro is false. Both option buttons share this handler: the
        ' checked one sets intIDTipoContatto to 1 or 2 and gets the highlight colours.
        ' AggiornaDatagrid then uses that value as the TipoContatto condition.
        If bitAvviaFiltro Then
            If opzClienti.Checked Then
                intIDTipoContatto = 1
                opzClienti.BackColor = Color.FromArgb(44, 149, 207) : opzClienti.ForeColor = Color.White
                opzFornitori.BackColor = Color.Transparent : opzFornitori.ForeColor = Color.Black
            ElseIf opzFornitori.Checked Then
                intIDTipoContatto = 2
                opzFornitori.BackColor = Color.FromArgb(44, 149, 207) : opzFornitori.ForeColor = Color.White
                opzClienti.BackColor = Color.Transparent : opzClienti.ForeColor = Color.Black
            End If

            ' Changing between customers and suppliers clears the chosen contact. With
            ' intIDAnagrafica back to 0, the refresh below loads the per-contact summary view.
            txtCercaXNominativo.Text = Nothing
            txtIDAnagrafica.Text = Nothing
            intIDAnagrafica = 0

            AggiornaDatagrid()


        End If
    End Sub


    ''' <summary>
    ''' The name and the contact type are not taken from the form. They are read from ANAGRAFICA by
    ''' id, so the stored Nominativo and TipoContatto follow the registry entry rather than the
    ''' option buttons. A new row starts with MostraOltrelaScadenza set to True.
    ''' </summary>
    Sub Inserisci(ByVal dteData As DateTime, ByVal dteDataAvvisoPromemoria As DateTime, ByVal strDesc As String, ByVal ValTotDaSaldare As Decimal, ByVal ValTotSaldato As Decimal, intIDAnagrafica As Integer)
        Dim SqlIns As String
        SqlIns = "INSERT INTO TabPromemoriaConti ([Data],[Descrizione],[TotAcquistato],[TotSaldato],[IDAnagrafica],[Nominativo],[TipoContatto],[DataAvvisoPromemoria],[MostraOltrelaScadenza]) VALUES (@Data,@Descrizione,@TotAcquistato,@TotSaldato,@IDAnagrafica,@Nominativo,@TipoContatto,@DataAvvisoPromemoria,@MostraOltrelaScadenza) "

        'DESCRIZIONE del nominativo inserito nell'anagrafica
        Dim strNominativo As String : strNominativo = Trim(cl.sqlScalar_str("select DescrizioneNominativo From ANAGRAFICA where IDAnagrafica ='" & intIDAnagrafica & "'"))
        'TIPO Cliente (1), Fornitore(2) del nominativo inserito nell'anagrafica
        Dim intTipoContatto As Integer
        ' The type is trimmed as text and then assigned to an Integer, so it goes through Visual
        ' Basic's implicit string-to-integer conversion.
        intTipoContatto = Trim(cl._sqlScalar_int("select TipoContatto From ANAGRAFICA where IDAnagrafica ='" & intIDAnagrafica & "'", Nothing))

        ' Parameters are bound by name, so the order of AddWithValue calls does not have to follow
        ' the column list in SqlIns.
        Using conn1 As New SqlConnection(DB_connessione.GetConnectionString())
            Dim cmd1 As New SqlCommand(SqlIns, conn1)

            cmd1.Parameters.AddWithValue("@Data", dteData)
            cmd1.Parameters.AddWithValue("@DataAvvisoPromemoria", dteDataAvvisoPromemoria)
            cmd1.Parameters.AddWithValue("@Descrizione", Trim(strDesc))
            cmd1.Parameters.AddWithValue("@TotAcquistato", ValTotDaSaldare)
            cmd1.Parameters.AddWithValue("@TotSaldato", ValTotSaldato)
            cmd1.Parameters.AddWithValue("@IDAnagrafica", intIDAnagrafica)
            cmd1.Parameters.AddWithValue("@Nominativo", Trim(strNominativo))
            cmd1.Parameters.AddWithValue("@TipoContatto", intTipoContatto)
            cmd1.Parameters.AddWithValue("@MostraOltrelaScadenza", True)

            ' A failure to open or insert is shown in a message box and not rethrown. The grid
            ' refresh after the Using block runs either way, so the grid shows whatever the table
            ' really holds.
            Try
                conn1.Open()

                Dim rowsAffected As Integer = cmd1.ExecuteNonQuery()

                ' The affected-row count is written to the console only; callers get no result
                ' from this method.
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                conn1.Close()
            Catch exc As Exception
                MessageBox.Show(exc.Message)
            End Try
        End Using

        AggiornaDatagrid()
    End Sub


    'Aggiornamento del datagrid - Carica tutti i conti in scadenza
    Sub AggiornaDatagrid()

        'Gestisce i pannelli dei filtri
        gestPannelliFiltro()

        ' strStatement collects extra SQL fragments. In detail view they go after the base WHERE;
        ' in summary view they go after the GROUP BY. Each fragment carries its own leading AND or
        ' HAVING.
        Dim strStatement As StringBuilder = New StringBuilder()

        'Se viene inserito un nominativo specifico elimina i pannelli dei filtri e mostra tutte le registrazioni
        If intIDAnagrafica <> 0 Then
            strStatement.Append(" AND IDAnagrafica = '" & intIDAnagrafica & "'")
        End If

        'Ordinamento registrazioni
        Dim strDataCorr As String
        Dim StrOrdinamento As String
        Dim SqlRicercaContiSenzaDataFiltro As String


        ' Detail view for one contact: date filters and sorting apply only here. Day, month and
        ' year come from DataNow.
        If intIDAnagrafica <> 0 Then
            Dim intGiorno As Integer = DataNow.Day
            Dim intMese As Integer = DataNow.Month
            Dim intAnno As Integer = DataNow.Year

            Dim intAnnoFiltro As Integer

            'ANNO FILTRO
            Integer.TryParse(cmbAnno1.Text, intAnnoFiltro)

            ' These are separate Ifs, so the last checked option in this order sets strDataCorr.
            ' Checking opzAdOggi, or checking none, leaves it Nothing, which matches no Case below
            ' and adds no date condition.
            If opzGiornoCorr.Checked Then strDataCorr = "GiornoCorr"
            If opzMeseCorrente.Checked Then strDataCorr = "MeseCorr"
            If opzAnno.Checked Then strDataCorr = "PerAnno"
            If opzDate.Checked Then strDataCorr = "PerDate"
            If opzAdOggi.Checked Then strDataCorr = Nothing

            'Filra per data inserimento del conto
            If opzDataRegistraz.Checked Then
                Select Case strDataCorr
                    Case "GiornoCorr"
                        strStatement.Append(" AND DATEPART(DAY, Data) = '" & intGiorno & "' AND DATEPART(month, Data) = '" & intMese & "' AND DATEPART(YEAR, Data) = '" & intAnno & "'")
                    Case "MeseCorr"
                        strStatement.Append(" AND DATEPART(month, Data) = '" & intMese & "' AND DATEPART(YEAR, Data) = '" & intAnno & "'")
                    Case "PerAnno"
                        strStatement.Append(" AND DATEPART(YEAR, Data) = '" & intAnnoFiltro & "'")
                    Case "PerDate"
                        ' DataInizio and DataFine, formatted by FormattaDataISO, are both
                        ' inclusive bounds (>= and <=).
                        strStatement.Append(" AND Data >= '" & FormattaDataISO(DataInizio) & "' AND Data <= '" & FormattaDataISO(DataFine) & "'")
                End Select
                'Filrta per data avvviso promemoria
            ElseIf opzDataNotifica.Checked Then
                Select Case strDataCorr
                    Case "GiornoCorr"
                        strStatement.Append(" AND DATEPART(DAY, DataAvvisoPromemoria) = '" & intGiorno & "' AND DATEPART(month, DataAvvisoPromemoria) = '" & intMese & "' AND DATEPART(YEAR, DataAvvisoPromemoria) = '" & intAnno & "'")
                    Case "MeseCorr"
                        strStatement.Append(" AND DATEPART(month, DataAvvisoPromemoria) = '" & intMese & "' AND DATEPART(YEAR, DataAvvisoPromemoria) = '" & intAnno & "'")
                    Case "PerAnno"
                        strStatement.Append(" AND DATEPART(YEAR, DataAvvisoPromemoria) = '" & intAnnoFiltro & "'")
                    Case "PerDate"
                        strStatement.Append(" AND DataAvvisoPromemoria >= '" & FormattaDataISO(DataInizio) & "' AND DataAvvisoPromemoria <= '" & FormattaDataISO(DataFine) & "'")
                End Select
            End If


            ' Indexes 0 to 3 sort ascending or descending on one of the two dates. Any other
            ' index, such as -1 when nothing is selected, leaves StrOrdinamento Nothing, so no
            ' ORDER BY is sent.
            Select Case Convert.ToInt32(cmbOrdinaPer.SelectedIndex)
                Case Is = 0
                    StrOrdinamento = " ORDER BY Data"
                Case Is = 1
                    StrOrdinamento = " ORDER BY Data DESC"
                Case Is = 2
                    StrOrdinamento = " ORDER BY DataAvvisoPromemoria"
                Case Is = 3
                    StrOrdinamento = " ORDER BY DataAvvisoPromemoria DESC"
                Case Else
                    StrOrdinamento = Nothing
            End Select

            ' Detail layout: the detail query computes no TotResiduo, so that column is hidden and
            ' unbound. The total columns are made editable because each row here is a single
            ' stored record.
            dgConti.Columns("col_Nominativo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            dgConti.Columns("col_Nominativo").Width = 150

            dgConti.Columns("colTotResiduo").Visible = False
            dgConti.Columns("colTotResiduo").DataPropertyName = ""   'valore associato alla colonna 

            dgConti.Columns("colTotResiduo").ReadOnly = False
            dgConti.Columns("col_TotSaldato").ReadOnly = False
            dgConti.Columns("col_TotAcquistato").ReadOnly = False

            dgConti.Columns("col_Data").Visible = True
            dgConti.Columns("Col_DataAvvisoPromemoria").Visible = True
            dgConti.Columns("colMostraOltreScadenza").Visible = True
            dgConti.Columns("col_Descrizione").Visible = True

            ' The condition IDConto > 0 gives the WHERE clause a first term, so every fragment in
            ' strStatement can begin with AND. Substring(0) returns the whole string.
            SqlRicercaContiSenzaDataFiltro = "SELECT * FROM TabPromemoriaConti WHERE IDConto > 0 AND TipoContatto = '" & intIDTipoContatto & "' " & strStatement.ToString().Substring(0) & " " & StrOrdinamento
        Else
            ' Summary layout: totals are sums over many records, so they are read-only. The date,
            ' flag and description columns have no single value per contact and are hidden.
            ' Nominativo fills the freed width.
            dgConti.Columns("colTotResiduo").Visible = True
            dgConti.Columns("colTotResiduo").DataPropertyName = "TotResiduo"   'valore associato alla colonna 
            dgConti.Columns("colTotResiduo").DefaultCellStyle.Format = "N2"
            dgConti.Columns("colTotResiduo").ReadOnly = True
            dgConti.Columns("col_TotSaldato").ReadOnly = True
            dgConti.Columns("col_TotAcquistato").ReadOnly = True

            dgConti.Columns("col_Data").Visible = False
            dgConti.Columns("Col_DataAvvisoPromemoria").Visible = False
            dgConti.Columns("colMostraOltreScadenza").Visible = False
            dgConti.Columns("col_Descrizione").Visible = False
            dgConti.Columns("col_Nominativo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' HAVING keeps contacts by their summed residual; with neither option checked, every
            ' contact is listed. Example: records 100/60 and 50/90 give 40 + (-40) = 0, so that
            ' contact appears only under the "equal to zero" option.
            If opzResiduoMaggDiZero.Checked Then
                strStatement.Append("HAVING (SUM(TotAcquistato - TotSaldato) > 0) ")
            ElseIf opzResiduoUgualeAZero.Checked Then
                strStatement.Append("HAVING (SUM(TotAcquistato - TotSaldato) = 0) ")
            End If

            ' The fragment is placed after GROUP BY, which is why a HAVING clause fits there.
            ' strStatement never holds the IDAnagrafica condition in this branch, because
            ' intIDAnagrafica is 0 here.
            SqlRicercaContiSenzaDataFiltro = "SELECT IDAnagrafica, Nominativo, SUM(TotAcquistato) AS TotAcquistato, SUM(TotSaldato) AS TotSaldato, SUM(TotAcquistato - TotSaldato) AS TotResiduo FROM TabPromemoriaConti WHERE (TipoContatto = '" & intIDTipoContatto & "') GROUP BY IDAnagrafica, Nominativo " & strStatement.ToString().Substring(0) & " "


        End If

        ' ds is a form-level field. Print preview reuses it, so the preview shows exactly what the
        ' last refresh loaded.
        ds = cl._DataSet(SqlRicercaContiSenzaDataFiltro, "TabPromemoriaConti")

        ' With automatic columns off, only the designer columns appear, each filled through its
        ' DataPropertyName. That is why colTotResiduo is bound or unbound above to suit the view.
        dgConti.AutoGenerateColumns = False   'Disabilita generazione automatica delle colonne - deve essere memorizzata nella proprietà del datagrid.
        dgConti.DataSource = ds
        dgConti.DataMember = "TabPromemoriaConti"

        'TOTALI
        CalcoloTotali()
    End Sub


    'Calcolo Totali
    Sub CalcoloTotali()
        ' Totals are summed from the grid cells, not from the database, so they follow the rows
        ' currently shown and any value just edited. A DBNull cell counts as 0. Example: rows
        ' 100/60 and 50/null give 150 to pay, 60 paid and 90 outstanding.
        Dim intConta As Integer

        Dim decTotSaldoResiduo, decTotDaSaldare, decTotSaldato As Decimal
        Dim decTotDaSaldareR As Decimal
        Dim decSaldato As Decimal
        intConta = 0
        decTotDaSaldareR = 0 : decTotSaldato = 0

        ' The loop stops when intConta reaches RowCount. An empty grid therefore shows zeros in
        ' all three labels.
        Do Until intConta = dgConti.RowCount
            If dgConti("col_TotAcquistato", intConta).Value Is DBNull.Value Then
                decTotDaSaldare = 0
            Else
                decTotDaSaldare = dgConti("col_TotAcquistato", intConta).Value
            End If

            If dgConti("col_TotSaldato", intConta).Value Is DBNull.Value Then
                decSaldato = 0
            Else
                decSaldato = dgConti("col_TotSaldato", intConta).Value
            End If

            decTotDaSaldareR += decTotDaSaldare
            decTotSaldato += decSaldato
            intConta += 1
        Loop

        decTotSaldoResiduo = decTotDaSaldareR - decTotSaldato

        ' The "N" format uses the current culture's number format for the separators and decimals.
        lblTotDaSaldare.Text = String.Format("{0:N}", decTotDaSaldareR)
        lblTotSaldoResiduo.Text = String.Format("{0:N}", decTotSaldoResiduo)
        lblTotSaldato.Text = String.Format("{0:N}", decTotSaldato)
    End Sub


    'Elimina Conto 
    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click
        If dgConti.CurrentRow IsNot Nothing Then numRiga = dgConti.CurrentRow.Index
        EliminaRigaCorrente()
    End Sub

    ''' <summary>
    ''' The target row comes from numRiga, which RowEnter, CellClick and the delete button set. In
    ''' detail view one IDConto is deleted. In summary view every record of that contact's
    ''' IDAnagrafica is deleted, and the warning text says so.
    ''' </summary>
    Sub EliminaRigaCorrente()
        If dgConti.Rows.Count = 0 Then
            Exit Sub
        End If

        intIDConto = dgConti.Rows(numRiga).Cells("col_IDConto").Value
        Dim intIDAnagraf As Integer = dgConti.Rows(numRiga).Cells("col_IDAnagrafica").Value

        Dim strSql As String
        Dim strDecision As String

        If intIDAnagrafica <> 0 Then
            ' In detail view a row whose id is 0 is left alone without asking.
            If intIDConto = 0 Or intIDConto = Nothing Then
                Exit Sub
            End If
            ' The dialog result is stored as text and later matched against vbYes and vbNo through
            ' Visual Basic's implicit conversions.
            strDecision = MessageBox.Show("Vuoi eliminare la registrazione selezionata?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            strSql = "DELETE FROM TabPromemoriaConti  WHERE IDConto = '" & intIDConto & "'"
        Else
            strDecision = MessageBox.Show("Vuoi eliminare la registrazione selezionata?" & vbCrLf & vbCrLf & "Attenzione, verranno eliminate tutte le registrazioni associate al nonminativo.", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            strSql = "DELETE FROM TabPromemoriaConti  WHERE IDAnagrafica = '" & intIDAnagraf & "'"
        End If

        Select Case strDecision
            Case vbYes
                Dim intRowNum As Integer
                ' The row index is remembered before deleting. The current cell is then placed on
                ' a column that is visible in the active view (col_Data in detail, col_Nominativo
                ' in summary), because the grid refuses a hidden cell as current.
                intRowNum = dgConti.CurrentRow.Index

                cl._sql_comando(strSql, "")

                If intIDAnagrafica <> 0 Then
                    dgConti.CurrentCell = dgConti.Item("col_Data", intRowNum)
                Else
                    dgConti.CurrentCell = dgConti.Item("col_Nominativo", intRowNum)
                End If


                ' Reloading runs the same query again, so a deleted row or group disappears and
                ' the totals are recomputed.
                intIDConto = 0
                AggiornaDatagrid()
                CalcoloTotali()
            Case vbNo

        End Select
    End Sub


    ''' <summary>
    ''' A click records the row in numRiga and its id in intIDConto. A click on the delete column
    ''' goes through the same confirmation path as the button. A click on colMostraOltreScadenza
    ''' flips the flag in both the cell and the table at once.
    ''' </summary>
    Private Sub dgConti_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConti.CellClick
        If dgConti.Rows.Count = 0 Then
            Exit Sub
        End If

        If e.RowIndex < 0 Then Exit Sub
        numRiga = e.RowIndex
        Dim intColumnIndex As Integer = e.ColumnIndex
        intIDConto = dgConti.Rows(numRiga).Cells("col_IDConto").Value

        If dgConti.Rows(numRiga).Cells("col_Elimina").ColumnIndex = intColumnIndex Then
            EliminaRigaCorrente()
            Exit Sub
        End If

        If dgConti.Rows(numRiga).Cells("colMostraOltreScadenza").ColumnIndex = intColumnIndex Then
            ' Example: a cell holding False becomes True, and the UPDATE writes 'True' for that
            ' IDConto.
            If dgConti.Rows(numRiga).Cells("colMostraOltreScadenza").Value = False Then
                dgConti.Rows(numRiga).Cells("colMostraOltreScadenza").Value = True
                cl._sql_comando("UPDATE TabPromemoriaConti SET MostraOltrelaScadenza = 'True' WHERE IDConto ='" & intIDConto & "'", "")
            Else
                dgConti.Rows(numRiga).Cells("colMostraOltreScadenza").Value = False
                cl._sql_comando("UPDATE TabPromemoriaConti SET MostraOltrelaScadenza = 'False' WHERE IDConto ='" & intIDConto & "'", "")
            End If
        End If

    End Sub


    'Intercetta il cambio di riga nel datagridview - su KeyUp e Click del mouse si attiva l'evento attivato da tastiera e mouse
    Private Sub dgConti_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConti.RowEnter
        ' This keeps intIDConto and numRiga in step with row changes made by keyboard or mouse, so
        ' the Delete key and the total edits act on the entered row. The id is read from column
        ' index 0, and TextBox1 echoes it.
        intIDConto = dgConti.Item(0, e.RowIndex).Value
        numRiga = 0
        numRiga = e.RowIndex
        TextBox1.Text = intIDConto
    End Sub

    Private Sub dgConti_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgConti.KeyDown
        ' The Delete key uses the same confirmation and refresh path as the delete button.
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the grid from showing its own error
    ''' dialog when a cell value cannot be formatted or parsed.
    ''' </summary>
    Private Sub dgConti_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgConti.DataError
    End Sub

    'Finestra di impostazione pre-esportazione dei dati
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' Export opens only when the grid has rows. FrmEsportaPromemoriaConti is shown modally
        ' through its default instance.
        If dgConti.RowCount = 0 Then
            Exit Sub
        Else
            FrmEsportaPromemoriaConti.ShowDialog()
        End If

    End Sub

    'Anteprima di stampa
    Private Sub btnAnteprimaStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnteprimaStampa.Click
        ' The preview is built from ds, the dataset of the last grid refresh, not from the cells
        ' as edited since then.
        Dim StampaPromemoria As StampaPromemoriaConti
        StampaPromemoria = New StampaPromemoriaConti
        StampaPromemoria.AnteprimaPromemoriaConti(ds)
        StampaPromemoria.ShowDialog()
        StampaPromemoria.Dispose()
    End Sub


    'Gestione tasto ESC (Chiude la finestra)
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Close()
    End Sub


    'Busrting end edit data grid
    Private Sub dgConti_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConti.CellEndEdit
        ' The edited column decides the branch: description, one of the two totals, or the
        ' reminder date. Each branch checks the new value before anything is written.
        If dgConti.RowCount = 0 Then
            Exit Sub
        End If

        Dim intRigaCorrente As Integer = dgConti.CurrentRow.Index
        Dim dgvCurrentCell As DataGridViewCell = dgConti.CurrentCell
        Dim intColIndex As Integer = dgvCurrentCell.ColumnIndex
        Dim strDatazPromem As String

        ' Aggiornamenti del datagrid e del DB: DESCRIZIONE------------------------------------------------------------

        If dgConti.Rows(intRigaCorrente).Cells("col_Descrizione").ColumnIndex = intColIndex Then
            Dim idConto As Integer
            Dim Descrizione As String

            ' txtValoreCelladescrizione holds the text captured by CellEnter. A null, blank or
            ' refused edit puts that text back into the cell. An unchanged description saves
            ' nothing.
            If IsDBNull(dgConti("col_Descrizione", intRigaCorrente).Value) Then
                MessageBox.Show("Valore nullo non consentito!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgConti("col_Descrizione", intRigaCorrente).Value = Trim(txtValoreCelladescrizione.Text)

                Exit Sub
            End If

            Descrizione = Trim(dgConti("col_Descrizione", intRigaCorrente).Value)

            If Descrizione.Length = 0 Then
                MessageBox.Show("Inserire una voce valida!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                dgConti("col_Descrizione", intRigaCorrente).Value = Trim(txtValoreCelladescrizione.Text)
                Exit Sub
            End If

            If Not Descrizione = Trim(txtValoreCelladescrizione.Text) Then
                If (MessageBox.Show("E' stata modificata la voce Descrizione" & vbCrLf & "Confermare la modifica?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then

                    ' The save uses this row's own col_IDConto value rather than the intIDConto
                    ' field.
                    idConto = dgConti("col_IDConto", intRigaCorrente).Value
                    'Salva la modifica nel DB
                    AggiornaCampoConto("UPDATE TabPromemoriaConti SET [Descrizione] = @Valore WHERE IDConto = @IDConto", Trim(Descrizione), idConto)
                Else
                    dgConti("col_Descrizione", intRigaCorrente).Value = Trim(txtValoreCelladescrizione.Text)
                End If
            End If
        End If

        '-------------------------------------------UPDATE PER TOTACQUISTATO -----------------------------------------------------------------
        Dim dbTotAcquistato As Decimal
        If dgConti.Rows(intRigaCorrente).Cells("col_TotAcquistato").ColumnIndex = intColIndex Then
            ' In the total cells "." is rewritten as ",", and a lone "," or "-" counts as no
            ' value. Assigning Nothing to a Decimal gives 0, so empty input saves 0. Example under
            ' a culture that uses a decimal comma: "12.5" becomes "12,5", then 12.5, then the text
            ' "12.5" in the UPDATE.
            If IsDBNull(dgConti("col_TotAcquistato", intRigaCorrente).Value) Then
                dbTotAcquistato = Nothing
            Else
                dgvCurrentCell.Value = dgvCurrentCell.Value.ToString.Replace(".", ",")

                If dgvCurrentCell.Value.ToString = "," Or dgvCurrentCell.Value.ToString = "-" Then 'ESCE CON "-" E ","
                    dbTotAcquistato = Nothing
                Else
                    ' Continua se è stato inserito un elemento che rappresenta un valore diverso da quello nullo
                    dbTotAcquistato = dgConti("col_TotAcquistato", intRigaCorrente).Value
                End If
            End If

            Dim dbAcquistato = Convert.ToString(dbTotAcquistato)
            dbAcquistato = dbAcquistato.ToString.Replace(",", ".")

            dgConti("col_TotAcquistato", intRigaCorrente).Value = dbTotAcquistato
            ' The record updated is the one in intIDConto, as set by RowEnter or CellClick. The
            ' totals labels are recomputed right after.
            cl.UpdateSql("UPDATE TabPromemoriaConti SET [TotAcquistato] = '" & dbAcquistato & "' WHERE IDConto ='" & intIDConto & "'", DB_connessione.GetConnectionString())
            CalcoloTotali()
        ElseIf dgConti.Rows(intRigaCorrente).Cells("col_TotSaldato").ColumnIndex = intColIndex Then  'Per TOTSALDATO
            If IsDBNull(dgConti("col_TotSaldato", intRigaCorrente).Value) Then
                dbTotAcquistato = Nothing
            Else
                dgvCurrentCell.Value = dgvCurrentCell.Value.ToString.Replace(".", ",")
                If dgvCurrentCell.Value.ToString = "," Or dgvCurrentCell.Value.ToString = "-" Then 'ESCE CON "-" E ","
                    dbTotAcquistato = Nothing
                Else
                    ' Continua se è stato inserito un elemento
                    dbTotAcquistato = dgConti("col_TotSaldato", intRigaCorrente).Value
                End If
            End If

            Dim strTotSaldato = Convert.ToString(dbTotAcquistato)
            strTotSaldato = strTotSaldato.ToString.Replace(",", ".")

            dgConti("col_TotSaldato", intRigaCorrente).Value = dbTotAcquistato
            cl.UpdateSql("UPDATE TabPromemoriaConti SET [TotSaldato] = '" & strTotSaldato & "' WHERE IDConto ='" & intIDConto & "'", DB_connessione.GetConnectionString())
            CalcoloTotali()
        End If

        '----------------------------DATA AVVISO PROMEMORIA------------------------------------
        If dgConti.Rows(intRigaCorrente).Cells("Col_DataAvvisoPromemoria").ColumnIndex = intColIndex Then
            ' A null date, or one that VerificaInserimentoData rejects, shows an error and writes
            ' nothing. Otherwise the text is sent as a parameter, and the server converts it to
            ' the column type.
            If dgConti("Col_DataAvvisoPromemoria", intRigaCorrente).Value Is DBNull.Value Then
                MessageBox.Show("Data Avviso Promemoria errata", "Errore di inserimento Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                strDatazPromem = dgConti("Col_DataAvvisoPromemoria", intRigaCorrente).Value
                If Not VerificaInserimentoData(strDatazPromem) Then
                    MessageBox.Show("Data Avviso Promemoria errata", "Errore di inserimento Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    AggiornaCampoConto("UPDATE TabPromemoriaConti SET [DataAvvisoPromemoria] = @Valore WHERE IDConto = @IDConto", Convert.ToDateTime(strDatazPromem).ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture), intIDConto)
                End If
            End If
        End If

    End Sub

    'Aggiorna un campo di testo del conto con parametri
    Private Sub AggiornaCampoConto(ByVal strSql As String, ByVal strValore As String, ByVal idConto As Integer)
        ' The new value is bound as a string through @Valore and the row through @IDConto. Errors
        ' are shown, not rethrown, so callers carry on either way.
        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim cmd As New SqlCommand(strSql, conn)
            cmd.Parameters.AddWithValue("@Valore", strValore)
            cmd.Parameters.AddWithValue("@IDConto", idConto)
            Try
                conn.Open()
                cmd.ExecuteNonQuery()
            Catch exc As Exception
                MessageBox.Show(exc.Message)
            End Try
        End Using
    End Sub

    'Busrting cell enter data grid
    Private Sub dgConti_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConti.CellEnter
        ' This captures the description before editing starts, for the comparisons in CellEndEdit.
        ' A null description leaves the box holding its previous text.
        If dgConti.RowCount = 0 Then
            Exit Sub
        End If

        Dim intRigaCorrente As Integer = dgConti.CurrentRow.Index
        Dim dgvCurrentCell As DataGridViewCell = dgConti.CurrentCell

        If dgConti.Rows(intRigaCorrente).Cells("col_Descrizione").ColumnIndex = dgvCurrentCell.ColumnIndex Then
            If IsDBNull(dgConti("col_Descrizione", intRigaCorrente).Value) Then
                Exit Sub
            Else
                Dim strTesto As String
                strTesto = dgConti("col_Descrizione", intRigaCorrente).Value
                txtValoreCelladescrizione.Text = Trim(strTesto)
            End If
        End If
    End Sub


    '-------------------------------------CONTROLLI DI INVIO DATI SU CELLE DELLA DATAGRID ---------------------------------------------
    Private Sub dgConti_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgConti.EditingControlShowing
        ' For the two total columns, TextBox_KeyPress is attached to the editing TextBox so typed
        ' characters are filtered.
        Dim intColIndex As Integer = dgConti.CurrentCell.ColumnIndex
        Dim colIndex_totAcquistato As Integer = FnumCol(dgConti, "col_TotAcquistato")
        Dim colIndex_totSaldato As Integer = FnumCol(dgConti, "col_TotSaldato")

        '---------------------------------TOTAL ACQUISTATO e TOTALE SALDATO------------------------------
        Dim tbEdit As TextBox = TryCast(e.Control, TextBox)
        If tbEdit IsNot Nothing Then RemoveHandler tbEdit.KeyPress, AddressOf TextBox_KeyPress
        If intColIndex = colIndex_totAcquistato Or intColIndex = colIndex_totSaldato Then
            Dim AcquistiSaldo As TextBox = CType(e.Control, TextBox)
            AddHandler AcquistiSaldo.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Codes below 48 become 0 unless they are 8, 24, 44, 45 or 46. Codes above 57 become 0. A "."
    ''' is mapped to 44 (","). A second "," or a second "-" is also set to 0. Example: typing "."
    ''' into "3,5" maps to 44, finds the comma already there, and is replaced by Chr(0).
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Per controllare l'immissione dei caratteri nella textbox
        Dim tb As TextBox = sender
        AddHandler tb.KeyPress, AddressOf TextBox_KeyPress

        Dim intKeyChar As Short
        intKeyChar = Asc(e.KeyChar)
        If intKeyChar < 48 And intKeyChar <> 24 And intKeyChar <> 8 And intKeyChar <> 44 And intKeyChar <> 45 And intKeyChar <> 46 Then intKeyChar = 0
        If intKeyChar > 57 Then intKeyChar = 0
        If e.KeyChar = "." Then intKeyChar = 44

        'Controllo se è già stato inserito un ","
        If intKeyChar = 44 And tb.Text.IndexOf(",") >= 0 Then
            intKeyChar = 0
        End If
        'Controllo se è già stato inserito un "-"
        If intKeyChar = 45 And tb.Text.IndexOf("-") >= 0 Then
            intKeyChar = 0
        End If

        e.KeyChar = Chr(intKeyChar)

        RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
    End Sub

    '--------------------------------ROW_ENTER E DATAGRID_CLICK DELLA DATAGRID2 (dgCompensi)------------------------------------
    Private Sub dgCompensi_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCompensi.RowEnter
        ' The row id for dgCompensi comes from col_IDDettDoc into intIDRiga, and TextBox2 echoes
        ' it. numRiga is shared with dgConti, so entering a row here changes the row
        ' EliminaRigaCorrente would read.
        intIDRiga = dgCompensi.Item("col_IDDettDoc", e.RowIndex).Value
        numRiga = 0
        numRiga = e.RowIndex
        TextBox2.Text = intIDRiga
    End Sub
    ''' <summary>
    ''' Clicking col_CompensoSaldato flips the cell and writes the new state to
    ''' CompensoServizioSaldato for intIDRiga. Every click, on any column, then recomputes the fees
    ''' total.
    ''' </summary>
    Private Sub dgCompensi_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCompensi.CellClick
        If dgCompensi.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim intRigaCorrente As Integer = dgCompensi.CurrentRow.Index
        Dim intColumnIndex As Integer = dgCompensi.CurrentCell.ColumnIndex

        '------- AGGIORNA DB PER COMPENSI SALDATI------(INSERITA LA CASELLA "CompensoSaldato" nella tabella TabDocumenti_Dettaglio)--------
        If dgCompensi.Rows(intRigaCorrente).Cells("col_CompensoSaldato").ColumnIndex = intColumnIndex Then
            Dim bitSaldato As Boolean
            If dgCompensi("col_CompensoSaldato", intRigaCorrente).Value = False Then
                bitSaldato = True
                dgCompensi("col_CompensoSaldato", intRigaCorrente).Value = True
            Else
                bitSaldato = False
                dgCompensi("col_CompensoSaldato", intRigaCorrente).Value = False
            End If
            ' bitSaldato is concatenated as the text True or False.
            cl.UpdateSql("UPDATE TabDocumenti_Dettaglio SET [CompensoServizioSaldato] = '" & bitSaldato & "' WHERE IDRiga ='" & intIDRiga & "'", DB_connessione.GetConnectionString())
        End If

        'Aggiorna il Totale dei Compensi
        Dim intIDForn As Integer
        ' The supplier id is 0 when Len2 of txtIDForn gives 0. Convert.ToInt32 throws on
        ' non-numeric text.
        If Len2(txtIDForn.Text) = 0 Then
            intIDForn = 0
        Else
            intIDForn = Convert.ToInt32(txtIDForn.Text)
        End If
        TotaliCOmpensi(intIDForn)
    End Sub

End Class
