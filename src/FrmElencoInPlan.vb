Imports System.Text

''' <summary>
''' Every filter control feeds into FiltraRecord, which rebuilds the query on TabPlanning, rebinds
''' dgElenco and recolours it. Printing and deleting then work from the rows that query produced or
''' from the user's selection within them.
''' </summary>
Public Class FrmElencoInPlan
    Public _data As DateTime

    ''' <summary>
    ''' While False, the combo change handlers skip FiltraRecord. The Shown handler keeps it False
    ''' while it binds and clears the combos, so that setup does not run one query per event.
    ''' </summary>
    Private bitAvviaFiltro As Boolean
    ''' <summary>
    ''' btnElimina_Click compares this with "frmPlanning" before casting Owner to frmPlanning. A
    ''' caller that sets it to that value must also be that form and be set as Owner.
    ''' </summary>
    Public FormChiamante As String
    ''' <summary>
    ''' Holds the DataSet most recently bound by FiltraRecord. btnStampa passes this same object as
    ''' the "filtered" print set, so it matches the last query that succeeded.
    ''' </summary>
    Dim dsElenco As DataSet


    ''' <summary>
    ''' The order of steps matters. Filtering is disabled, both combos are bound and emptied, the
    ''' month option is set, filtering is enabled again, and then one explicit FiltraRecord loads
    ''' the first list.
    ''' </summary>
    Private Sub FrmElencoInPlan_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Icon = IconaProgramma
        bitAvviaFiltro = False
        PopolacmbRisorse()
        PopolaCmbEventi()

        ' Binding a DataSource normally selects the first item, which would filter by it. Clearing
        ' the text removes that filter, and no query runs because bitAvviaFiltro is still False.
        cmbRisorsaImpiegata.Text = Nothing
        cmbAttivitàEvento.Text = Nothing
        opzMeseCorrente.Checked = True
        bitAvviaFiltro = True
        ' Row cells wrap like the headers set in the designer, so long activity descriptions take
        ' several lines.
        dgElenco.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        FiltraRecord()

    End Sub

    Private Sub FrmElencoInPlan_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub


    ''' <summary>
    ''' The resource filter in FiltraRecord reads the combo's Text, not SelectedValue. So the
    ''' display member NominativoRisorsa is what actually filters; ID is only used to select an item
    ''' after the management dialog.
    ''' </summary>
    Sub PopolacmbRisorse()
        Dim dt As DataSet
        dt = cl._DataSet("SELECT * FROM TabRisorsePlanning WHERE Tipologia = 'Risorse Impiegate / Nominativi'", "TabRisorsePlanning")
        cmbRisorsaImpiegata.DataSource = dt.Tables("TabRisorsePlanning")
        cmbRisorsaImpiegata.DisplayMember = "NominativoRisorsa"
        cmbRisorsaImpiegata.ValueMember = "ID"

    End Sub

    ''' <summary>
    ''' Same pattern as PopolacmbRisorse, for the 'Attività / Luogo / Evento' rows. AttivitàLuogo is
    ''' the text matched against NomeAttivitàEvento.
    ''' </summary>
    Sub PopolaCmbEventi()
        Dim dt As DataSet
        dt = cl._DataSet("SELECT * FROM TabRisorsePlanning WHERE Tipologia = 'Attività / Luogo / Evento'", "TabRisorsePlanning")
        cmbAttivitàEvento.DataSource = dt.Tables("TabRisorsePlanning")
        cmbAttivitàEvento.DisplayMember = "AttivitàLuogo"
        cmbAttivitàEvento.ValueMember = "ID"

    End Sub


    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each period option handler gives the clicked option the highlight colour and resets the
    ''' other three. It enables the date panel only for opzDate, then refilters.
    ''' </summary>
    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White

        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black

        ' The pickers are disabled here because this option always uses today's date.
        panDateRicerca.Enabled = False
        FiltraRecord()
    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black

        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black

        panDateRicerca.Enabled = False
        FiltraRecord()
    End Sub

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black

        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White

        ' FiltraRecord runs at once with whatever the pickers currently hold.
        panDateRicerca.Enabled = True
        FiltraRecord()

    End Sub

    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()

    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged

        SelezionaRicercaDate()
    End Sub

    ''' <summary>
    ''' Shared by both pickers. It copies their text into DataInizio and DataFine, which only
    ''' _DSStampaElencoSelezionato reads. It then refilters even when opzDate is not checked;
    ''' FiltraRecord reads the picker Values only under opzDate.
    ''' </summary>
    Sub SelezionaRicercaDate()
        DataInizio = dteDataInizio.Text

        DataFine = dteDataFine.Text

        ' Leaves only when both values are empty; one filled date is enough to refilter.
        If DataInizio = Nothing And DataFine = Nothing Then
            Exit Sub
        End If
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' FiltraRecord has no branch for this option, so no date condition is added. Rows are then
    ''' limited only by the two combos.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White

        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black

        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black

        panDateRicerca.Enabled = False

        FiltraRecord()
    End Sub


    ''' <summary>
    ''' Choosing an item can raise both SelectedIndexChanged and TextChanged, so one choice may run
    ''' the query twice. Typing runs it once per keystroke.
    ''' </summary>
    Private Sub cmbAttivitàEvento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAttivitàEvento.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()

        End If
    End Sub

    Private Sub cmbRisorsaImpiegata_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRisorsaImpiegata.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbAttivitàEvento_TextChanged(sender As Object, e As EventArgs) Handles cmbAttivitàEvento.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbRisorsaImpiegata_TextChanged(sender As Object, e As EventArgs) Handles cmbRisorsaImpiegata.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' intElementoSel is reset to 0 before the modal dialog opens. A non-zero value afterwards
    ''' therefore means an item was picked while it was open.
    ''' </summary>
    Private Sub btnElencoRisorse_Click(sender As Object, e As EventArgs) Handles btnElencoRisorse.Click
        Try
            intElementoSel = 0
            Dim dlg1 As New frmTabRisorsaPlanning
            dlg1.Owner = Me
            dlg1.strTipologia = "Risorse Impiegate / Nominativi"
            dlg1.panAggiungi.Visible = True
            dlg1.ShowDialog()
            dlg1.Dispose()

            Dim x As String
            ' The typed text is saved first because PopolacmbRisorse rebinds the combo and resets
            ' its text and selection.
            x = Trim(cmbRisorsaImpiegata.Text)

            PopolacmbRisorse()

            ' For an Integer, comparing with Nothing is the same as comparing with 0, so both
            ' tests mean no item was picked.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(x) = 0 Then
                    cmbRisorsaImpiegata.Text = Nothing
                Else
                    cmbRisorsaImpiegata.Text = x
                End If
            Else
                ' This matches the picked ID against the ValueMember "ID", which selects that item
                ' and puts its name in Text.
                cmbRisorsaImpiegata.SelectedValue = intElementoSel
            End If
            ' This refreshes even when the text is unchanged, which would raise no TextChanged
            ' event.
            FiltraRecord()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnElencoRisorse_Click, for the activity list and combo.
    ''' </summary>
    Private Sub btnElencoAttività_Click(sender As Object, e As EventArgs) Handles btnElencoAttività.Click
        Try
            intElementoSel = 0
            Dim dlg1 As New frmTabRisorsaPlanning
            dlg1.Owner = Me
            dlg1.strTipologia = "Attività / Luogo / Evento"
            dlg1.panAggiungi.Visible = True
            dlg1.ShowDialog()
            dlg1.Dispose()

            Dim x As String
            x = Trim(cmbAttivitàEvento.Text)

            PopolaCmbEventi()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(x) = 0 Then
                    cmbAttivitàEvento.Text = Nothing
                Else
                    cmbAttivitàEvento.Text = x
                End If
            Else
                cmbAttivitàEvento.SelectedValue = intElementoSel
            End If
            FiltraRecord()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbRisorsaImpiegata_GotFocus(sender As Object, e As EventArgs) Handles cmbRisorsaImpiegata.GotFocus
        YellowColor(cmbRisorsaImpiegata)
    End Sub

    Private Sub cmbRisorsaImpiegata_LostFocus(sender As Object, e As EventArgs) Handles cmbRisorsaImpiegata.LostFocus
        WhiteColor(cmbRisorsaImpiegata)
    End Sub

    Private Sub cmbAttivitàEvento_GotFocus(sender As Object, e As EventArgs) Handles cmbAttivitàEvento.GotFocus
        YellowColor(cmbAttivitàEvento)
    End Sub

    Private Sub cmbAttivitàEvento_LostFocus(sender As Object, e As EventArgs) Handles cmbAttivitàEvento.LostFocus
        WhiteColor(cmbAttivitàEvento)
    End Sub

    ''' <summary>
    ''' With no rows, nothing is printed. "Filtered" passes the bound DataSet as it is. "Selected"
    ''' builds a new DataSet by re-querying each selected row under the current filters.
    ''' </summary>
    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If

        Dim dlgStampaEmail As New StampaElencoPlan
        dlgStampaEmail.Owner = Me

        If opzStampaFiltrati.Checked = True Then
            dlgStampaEmail.StampaElenco(dsElenco)
        Else
            dlgStampaEmail.StampaElenco(_DSStampaElencoSelezionato())
        End If

        dlgStampaEmail.ShowDialog()
        dlgStampaEmail.Dispose()
        Exit Sub
    End Sub


    ''' <summary>
    ''' The IDs are collected before the confirmation and before any delete, because FiltraRecord
    ''' rebinds the grid afterwards and the selected rows would be gone.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        Dim i As Integer
        Dim coll As New Collection

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If


        'Ad ogni riga selezionata nel DataGrid.. che viene aggiunte ad una collection. Questa collection verrà scorsa.. per cancellare ogni singolo elemento presente

        For Each r As DataGridViewRow In dgElenco.SelectedRows
            ' The hidden col_IDPlanning column is bound to IDPlanning, so this is the key used in
            ' the DELETE.
            i = (r.Cells("col_IDPlanning").Value)
            coll.Add(i)
        Next


        If MessageBox.Show("Procedere con l'eliminazione delle " & coll.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Each ID is deleted with its own statement. The count in the message is the number of
            ' selected rows; for example, three selected rows give three DELETEs.
            For Each x In coll
                cl.UpdateQuery("DELETE FROM TabPlanning WHERE IDPlanning ='" & x & "'", Nothing)
            Next
            FiltraRecord()
            ' Aggiorno Planning sulla maschera di Input
            If (FormChiamante = "frmPlanning") And VerificaFormAperto("frmPlanning") Then
                ' The owner is refreshed only if its monthly planning is still open, so it shows
                ' the removed appointments gone.
                CType(Owner, frmPlanning).PopolaDGPlanningMensile()
            End If
        Else
            coll.Clear()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' For each row, this looks up the stored colour of its resource and of its activity in
    ''' TabRisorsePlanning and paints the two name cells. That is two queries per row, so 40 rows
    ''' cost 80 lookups.
    ''' </summary>
    Sub FormattaDatagrid()

        For i = 0 To dgElenco.RowCount - 1
            Dim tmp As Integer
            Dim tmp2 As Integer
            tmp = dgElenco.Item("col_IDRIsorsa", i).Value
            tmp2 = dgElenco.Item("col_IDAttivitàEvento", i).Value
            Dim colore As String
            colore = cl.sqlScalar_str("SELECT ColoreAssociatoRisorsa FROM TabRisorsePlanning WHERE ID = '" & tmp & "'")
            ' The stored value is text for a signed 32-bit ARGB number. An empty value gets a
            ' fixed fallback. Text that is not a number makes Convert.ToInt32 throw, which under
            ' FiltraRecord ends in its error box.
            If Len2(colore) = 0 Then colore = "-8323200"

            dgElenco.Rows.Item(i).Cells.Item("col_NomeRIsorsa").Style.BackColor = Color.FromArgb(Convert.ToInt32(colore))

            Dim colore2 As String
            colore2 = cl.sqlScalar_str("SELECT ColoreAssociatoAttività FROM TabRisorsePlanning WHERE ID = '" & tmp2 & "'")
            ' Same lookup for the activity colour, with a different fixed fallback.
            If Len2(colore2) = 0 Then colore2 = "-1"

            dgElenco.Rows.Item(i).Cells.Item("colNOmeAttivitàEvento").Style.BackColor = Color.FromArgb(Convert.ToInt32(colore2))


        Next
    End Sub

    ''' <summary>
    ''' Builds a table named TabPlanning with the column names of the bound data, so StampaElenco
    ''' can take either set. Each selected ID is re-queried together with the current period and
    ''' name conditions, so a row that no longer matches them is left out.
    ''' </summary>
    Function _DSStampaElencoSelezionato() As DataSet


        Dim intIDPlanning As Integer
        Dim intIDRisorsa As Integer
        Dim intIDAttivitàEvento As Integer
        Dim dtData As DateTime
        Dim strOraInizio As String
        Dim strOraFine As String
        Dim strDataC As String
        Dim strNomeAttivitàEvento, strNomeRisorsa, strDescrAttivitàDaSvolgere As String

        Dim dsSelezionati As New DataSet
        Dim dtParteDGPlanning As New DataTable("TabPlanning")
        Dim rig As DataRow


        '-Aggiungi colonne alla tabella-----------------------------------
        Dim dccIDPlanning = New DataColumn("IDPlanning", GetType(Integer))
        dtParteDGPlanning.Columns.Add(dccIDPlanning)

        Dim dccIDRisorsa = New DataColumn("IDRisorsa", GetType(Integer))
        dtParteDGPlanning.Columns.Add(dccIDRisorsa)

        Dim dccIDAttivitàEvento = New DataColumn("IDAttivitàEvento", GetType(Integer))
        dtParteDGPlanning.Columns.Add(dccIDAttivitàEvento)

        Dim dccData = New DataColumn("Data", GetType(DateTime))
        dtParteDGPlanning.Columns.Add(dccData)

        Dim dccDOraInizio = New DataColumn("OraInizio", GetType(String))
        dtParteDGPlanning.Columns.Add(dccDOraInizio)

        Dim dccOraFine = New DataColumn("OraFine", GetType(String))
        dtParteDGPlanning.Columns.Add(dccOraFine)

        Dim dccNomeAttivitàEvento = New DataColumn("NomeAttivitàEvento", GetType(String))
        dtParteDGPlanning.Columns.Add(dccNomeAttivitàEvento)

        Dim dccNomeRisorsa = New DataColumn("NomeRisorsa", GetType(String))
        dtParteDGPlanning.Columns.Add(dccNomeRisorsa)

        Dim dccDescrAttivitàDaSvolgere = New DataColumn("DescrAttivitàDaSvolgere", GetType(String))
        dtParteDGPlanning.Columns.Add(dccDescrAttivitàDaSvolgere)


        ' ad un oggetto stringa aggiungo i filtri selezionati
        Dim sbFiltriPlanning = New StringBuilder

        ' Recupero delle variabili dalle opzioni di filtraggio
        Dim StrPeriodoSelezionato = ""
        ' These parts of today's date feed the DATEPART comparisons. For example, day 5 of month 3
        ' gives DATEPART(DAY, Data) = '5' AND DATEPART(month, Data) = '3', plus the year.
        Dim giorno = System.Convert.ToInt32(DataNow().Day)
        Dim mese = System.Convert.ToInt32(DataNow().Month)
        Dim anno = System.Convert.ToInt32(DataNow().Year)

        ' Only one option can be checked, so at most one assignment applies. With opzAdOggi the
        ' value stays empty, no Case matches, and no date clause is added, as in FiltraRecord.
        If opzGiornoCorr.Checked Then StrPeriodoSelezionato = "GiornoCorr"
        If opzMeseCorrente.Checked Then StrPeriodoSelezionato = "MeseCorr"
        If opzDate.Checked Then StrPeriodoSelezionato = "PerDate"
        If opzAdOggi.Checked Then StrPeriodoSelezionato = Nothing

        ' Recupero delle variabili dalle opzioni di filtraggio
        Dim strFTRisorsaImp As String
        Dim strFTAttivitàEvento As String


        ' A non-zero result from Len2 counts as True, so only non-empty combo text becomes a
        ' filter.
        If Len2(cmbAttivitàEvento.Text) Then
            strFTAttivitàEvento = Trim(cmbAttivitàEvento.Text)
        Else
            strFTAttivitàEvento = Nothing
        End If

        If Len2(cmbRisorsaImpiegata.Text) Then
            strFTRisorsaImp = Trim(cmbRisorsaImpiegata.Text)
        Else
            strFTRisorsaImp = Nothing
        End If

        Select Case StrPeriodoSelezionato
            Case Is = "GiornoCorr"
                sbFiltriPlanning.Append(" AND DATEPART(DAY, Data) = '" & giorno & "' AND DATEPART(month, Data) = '" & mese & "' AND DATEPART(YEAR, Data) = '" & anno & "'")
            Case Is = "MeseCorr"
                sbFiltriPlanning.Append(" AND DATEPART(month, Data) = '" & mese & "' AND DATEPART(YEAR, Data) = '" & anno & "'")
            Case Is = "PerDate"
                ' This reads the pickers directly and builds the same range as FiltraRecord.
                sbFiltriPlanning.Append(FiltroDataDaA("Data", dteDataInizio.Value.Date, dteDataFine.Value.Date.AddDays(1)))
            Case Is = "AdOggi"
        End Select

        ' LIKE with a trailing % is a prefix match, so "Tagl" selects "Tagliando".
        If strFTRisorsaImp <> Nothing Then sbFiltriPlanning.Append(" AND NomeRisorsa LIKE '" & Trim(Apici(strFTRisorsaImp)) & "%'")
        If strFTAttivitàEvento <> Nothing Then sbFiltriPlanning.Append(" AND NomeAttivitàEvento LIKE '" & Trim(Apici(strFTAttivitàEvento)) & "%'")

        '' Scorre le righe selezionate
        For Each seleziona As DataGridViewRow In dgElenco.SelectedRows

            ' The designer adds col_IDPlanning as the first column, so index 0 is always the
            ' planning key even though the column is hidden.
            intIDPlanning = seleziona.Cells(0).Value ' in posizione 0 nel dgPlanning è presente la chiave tabPlanning.. che indica anche il nome delle variabili  che contengono
            Dim rowIndex As Integer = seleziona.Index


            ' The ID condition comes first and the filter text supplies further " AND " clauses.
            ' At most one row is expected, so Order By does not order across selections. Output
            ' follows SelectedRows order.
            Dim SQLSTR As String = "SELECT * FROM TabPlanning WHERE IDPlanning = '" & intIDPlanning & "'" & sbFiltriPlanning.ToString.Substring(0) & " Order By Data "
            Dim dsORASELEZ As New DataSet
            dsORASELEZ = cl._DataSet(SQLSTR, "TabPlanning")


            For N As Integer = 0 To dsORASELEZ.Tables(0).Rows.Count - 1
                intIDPlanning = dsORASELEZ.Tables(0).Rows(N)("IDPlanning")
                intIDRisorsa = dsORASELEZ.Tables(0).Rows(N)("IDRisorsa").ToString()
                intIDAttivitàEvento = dsORASELEZ.Tables(0).Rows(N)("IDAttivitàEvento").ToString()
                If Not IsDBNull(dsORASELEZ.Tables(0).Rows(N)("Data")) Then dtData = dsORASELEZ.Tables(0).Rows(N)("Data")
                strOraInizio = dsORASELEZ.Tables(0).Rows(N)("OraInizio").ToString()
                strOraFine = dsORASELEZ.Tables(0).Rows(N)("OraFine").ToString()
                strNomeAttivitàEvento = dsORASELEZ.Tables(0).Rows(N)("NomeAttivitàEvento").ToString()
                strNomeRisorsa = dsORASELEZ.Tables(0).Rows(N)("NomeRisorsa").ToString()
                strDescrAttivitàDaSvolgere = dsORASELEZ.Tables(0).Rows(N)("DescrAttivitàDaSvolgere").ToString()


                '-----------------inserisci dati extra nelle colonne non vita aggiunte
                rig = dtParteDGPlanning.NewRow()

                If dsORASELEZ.Tables(0).Rows(N)("Data") Is System.DBNull.Value Then
                    strDataC = Nothing
                    rig("Data") = System.DBNull.Value
                Else
                    strDataC = dsORASELEZ.Tables(0).Rows(N)("Data")
                    rig("Data") = CType(strDataC, Date).ToShortDateString
                End If

                rig("IDPlanning") = intIDPlanning
                rig("IDRisorsa") = intIDRisorsa
                rig("IDAttivitàEvento") = intIDAttivitàEvento
                If Not IsDBNull(dsORASELEZ.Tables(0).Rows(N)("Data")) Then rig("Data") = dtData
                rig("OraInizio") = strOraInizio
                rig("OraFine") = strOraFine
                rig("NomeAttivitàEvento") = strNomeAttivitàEvento
                rig("NomeRisorsa") = strNomeRisorsa
                rig("DescrAttivitàDaSvolgere") = strDescrAttivitàDaSvolgere

                dtParteDGPlanning.Rows.Add(rig)
            Next
        Next

        ' The table keeps the name TabPlanning, the same name FiltraRecord uses as the grid's
        ' DataMember.
        dsSelezionati.Tables.Add(dtParteDGPlanning)

        Return dsSelezionati
    End Function

    ''' <summary>
    ''' "WHERE 1 = 1" lets every optional condition be appended as " AND ...". The query runs, is
    ''' stored in dsElenco, bound and then coloured. Any exception shows the message with the SQL
    ''' text, and the grid keeps its previous data.
    ''' </summary>
    Sub FiltraRecord()
        'Questa sub ha la funzione di filtrare i dati presenti sulla maschera di ricerca
        Dim sql As String = ""
        Try

            Dim sbFiltriPlanning = New Text.StringBuilder
            Dim dt2 As Date = Date.Today

            If opzGiornoCorr.Checked Then
                sbFiltriPlanning.Append(FiltroDataGiorno("Data", dt2))

            ElseIf opzMeseCorrente.Checked Then
                sbFiltriPlanning.Append(FiltroDataMese("Data", dt2.Year, dt2.Month))

            ElseIf opzDate.Checked = True Then
                Dim Dataini As Date = dteDataInizio.Value.Date
                ' For example, pickers set to the 1st and the 10th give Dataini = 1st 00:00 and
                ' Datafin = 11th 00:00.
                Dim Datafin As Date = dteDataFine.Value.Date.AddDays(1) 'aggiungo un giorno così comprendo anche tutta la giornata odierna

                ' The check uses the end date as picked, so equal dates pass and any start
                ' later than the end shows the error.
                If Dataini > dteDataFine.Value.Date Then
                    MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Leaving here skips the rebinding, so the grid keeps the previous results.
                    Exit Sub
                End If

                sbFiltriPlanning.Append(FiltroDataDaA("Data", Dataini, Datafin))

            End If

            '--------------------------------------------------------------------

            If Len2(cmbRisorsaImpiegata.Text) Then sbFiltriPlanning.Append(" AND NomeRisorsa LIKE '" & Apici(Trim(cmbRisorsaImpiegata.Text)) & "%'")
            If Len2(cmbAttivitàEvento.Text) Then sbFiltriPlanning.Append(" AND NomeAttivitàEvento LIKE '" & Apici(Trim(cmbAttivitàEvento.Text)) & "%'")

            sql = "SELECT * FROM TabPlanning WHERE 1 = 1 " & sbFiltriPlanning.ToString() & " ORDER BY Data"
            Dim ds As DataSet = cl._DataSet(sql, "TabPlanning")
            dsElenco = ds

            dgElenco.AutoGenerateColumns = False
            dgElenco.DataSource = ds
            dgElenco.DataMember = "TabPlanning"

            'formatta datagrid
            FormattaDatagrid()

        Catch ex As Exception

            MessageBox.Show("Errore in FiltraRecord:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & sql)
        End Try
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so the colouring is run again to match each row's own resource
    ''' and activity.
    ''' </summary>
    Private Sub dgElenco_Sorted(sender As Object, e As EventArgs) Handles dgElenco.Sorted
        FormattaDatagrid()

    End Sub


    ''' <summary>
    ''' After visElencoNominativiPerDoc returns, a non-zero intElementoSel is stored in the hidden
    ''' txtIDAnagr. Its DescrizioneNominativo is then looked up for display.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Try
            intElementoSel = 0

            visElencoNominativiPerDoc(Me, 0, 1)

            Dim x As String
            x = Trim(txtCercaXNominativo.Text)
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(x) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = x
                End If
            Else
                txtIDAnagr.Text = intElementoSel
                x = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(x)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The text box is read-only, so Backspace is the way to clear the chosen client. It empties
    ''' both the name and the hidden ID, then refilters.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                FiltraRecord()
        End Select
    End Sub

    ''' <summary>
    ''' The read-only box never takes typed characters. Any key except Backspace and Space instead
    ''' opens the search dialog seeded with that character.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        'all'apertura della form con il keypress se viene digitato BACKSPACE oppure lo SPAZIO, NON deve aprirsi la form di ricerca

        If e.KeyChar = Convert.ToChar(Keys.Back) Then Exit Sub
        If e.KeyChar = Convert.ToChar(Keys.Space) Then Exit Sub

        ApriDLgRicerca(e.KeyChar)

    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' Nothing happens if a dlgAnagrafica is already open, so repeated keystrokes do not open extra
    ''' dialogs.
    ''' </summary>
    Sub ApriDLgRicerca(strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") Then Exit Sub

        'apre la form in primo piano usando LA COORDINATA DELL'OGGETTO COstruttore di questa form
        intElementoSel = 0
        VisualizzaFormDlgAnagrafica(strCarattere)
    End Sub

    ''' <summary>
    ''' The typed character becomes the search text, with the caret at its end so further typing
    ''' appends. From the button, Nothing gives an empty search. The dialog takes the text box's
    ''' width and on-screen position. It is shown modeless, so this method returns before anything
    ''' is picked.
    ''' </summary>
    Sub VisualizzaFormDlgAnagrafica(strCarattere As String)

        Dim dlgAnagrafica As New dlgAnagrafica

        dlgAnagrafica.txtCercaXRagSociale.Text = strCarattere & ""
        dlgAnagrafica.txtCercaXRagSociale.SelectionStart = dlgAnagrafica.txtCercaXRagSociale.Text.Length

        Dim x As String
        Dim y As String
        Dim w As Integer

        x = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        y = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        w = txtCercaXNominativo.Width

        dlgAnagrafica.ClientSize = New Size(w, 300)

        dlgAnagrafica.Owner = Me
        dlgAnagrafica.Location = New Point(x, y)
        dlgAnagrafica.Visualizza(Me, 0, 1, "Rag Sociale")
        dlgAnagrafica.Show()

    End Sub

End Class
