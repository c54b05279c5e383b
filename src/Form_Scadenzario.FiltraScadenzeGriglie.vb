Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports GalsaNor.ModuloAttivaLicenza
Imports System.Threading

Partial Public Class Form_Scadenzario
    Inherits System.Windows.Forms.Form

#Region "Procedure di visualizzazione degli elementi"
    ''' <summary>
    ''' Sums the unpaid outgoing instalments (Saldato = 0, Uscita = 1) into one row per due date.
    ''' When raggruppaNominativo is "per_nominativo" the sum is split further by anagrafica. Any
    ''' other value, including an empty string, groups by date alone.
    ''' </summary>
    Public Function SQL_DSTabPagamentiRaggruppatoUscita(ByVal raggruppaNominativo As String) As DataSet
        Dim strSQL As String = ""
        Try
            Dim dataAllaScadenza As Date = dteDataCorrente.Date
            Dim filtroRagsociale As String = ""

            ' FILTRO CLIENTE/FORNITORE
            If raggruppaNominativo = "per_nominativo" Then
                ' The same fragment is placed in both the SELECT list and the GROUP BY, so the
                ' extra columns are always grouped. Its trailing space keeps it apart from the
                ' following FROM.
                filtroRagsociale = ", IDAnagrafica, RagSociale_Nominativo "
            End If

            ' Upper bound of the window: with NumGiorniPreavviso = 7 and a current date of the
            ' 10th, the bound is "< 18th", so instalments due up to the 17th inclusive are kept.
            Dim filtroEntity As String = " AND DataScadenzaRata IS NOT NULL " &
                                          " AND DataScadenzaRata < " & SqlDateLiteral(dataAllaScadenza.AddDays(NumGiorniPreavviso + 1))

            ' Without the overdue option the window starts at the current date. With it there is
            ' no lower bound, so every past unpaid instalment is included.
            If visScadenzeScadute.Checked = False Then
                filtroEntity &= " AND DataScadenzaRata >= " & SqlDateLiteral(dataAllaScadenza)
            End If

            ' DiffDate is the number of days from the current date to the due date: an instalment
            ' due on the 12th viewed on the 10th gives 2, and one due on the 8th gives -2 (listed
            ' only when overdue items are shown).
            strSQL = "SELECT DATEDIFF(day, " & SqlDateLiteral(dataAllaScadenza) & ", DataScadenzaRata) AS DiffDate, SUM(ImportoRata) AS ImportoRata, DataScadenzaRata, Uscita " & filtroRagsociale &
            "FROM TabPagamenti WHERE IDPagamento > 0 AND Saldato = 0 AND Uscita = 1 " & filtroEntity &
            " GROUP BY DataScadenzaRata, Uscita " & filtroRagsociale &
            " ORDER BY DataScadenzaRata"

            Return cl._DataSet(strSQL, "TabPagamenti")
        Catch ex As Exception
            ' On any failure the generated SQL is shown for diagnosis and an empty DataSet with no
            ' tables is returned instead of throwing.
            MessageBox.Show("Errore in SQL_DSTabPagamentiRaggruppatoUscita:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & strSQL)
            Return New DataSet
        End Try
    End Function
    ''' <summary>
    ''' Incoming counterpart of the outgoing query: the same window, overdue rule and grouping,
    ''' filtered on Entrata = 1 instead of Uscita = 1.
    ''' </summary>
    Public Function SQL_DSTabPagamentiRaggruppatoEntrata(ByVal raggruppaNominativo As String) As DataSet
        Dim strSQL As String = ""
        Try
            Dim dataAllaScadenza As Date = dteDataCorrente.Date
            Dim filtroRagsociale As String = ""

            ' FILTRO CLIENTE/FORNITORE
            If raggruppaNominativo = "per_nominativo" Then
                filtroRagsociale = ", IDAnagrafica, RagSociale_Nominativo "
            End If

            Dim filtroEntity As String = " AND DataScadenzaRata IS NOT NULL " &
                                          " AND DataScadenzaRata < " & SqlDateLiteral(dataAllaScadenza.AddDays(NumGiorniPreavviso + 1))

            If visScadenzeScadute.Checked = False Then
                filtroEntity &= " AND DataScadenzaRata >= " & SqlDateLiteral(dataAllaScadenza)
            End If

            strSQL = "SELECT DATEDIFF(day, " & SqlDateLiteral(dataAllaScadenza) & ", DataScadenzaRata) AS DiffDate, SUM(ImportoRata) AS ImportoRata, DataScadenzaRata, Entrata " & filtroRagsociale &
            "FROM TabPagamenti WHERE IDPagamento > 0 AND Saldato = 0 AND Entrata = 1 " & filtroEntity &
            " GROUP BY DataScadenzaRata, Entrata " & filtroRagsociale &
            " ORDER BY DataScadenzaRata"
            Return cl._DataSet(strSQL, "TabPagamenti")
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_DSTabPagamentiRaggruppatoEntrata:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & strSQL)
            Return New DataSet
        End Try
    End Function
    ''' <summary>
    ''' Lists, one row each, the outgoing cheques not yet marked as cashed for the day given by
    ''' dataScadenza, sorted by name.
    ''' </summary>
    Public Function DS_Scad_AssegniNonRaggruppatoUscita(ByVal dataScadenza As Date, ByVal intIDAnagrafica As Integer) As DataSet
        Dim strSQL As String = ""
        Try
            Dim dataAllaScadenza As Date = dteDataCorrente.Date
            Dim filtroCliFor As String = ""
            ' An intIDAnagrafica of 0 means no customer/supplier filter, so every anagrafica is
            ' returned.
            If Not intIDAnagrafica = 0 Then
                filtroCliFor = " AND IDAnagrafica = " & intIDAnagrafica
            End If

            ' Cheques are windowed on DataVersamentoAssegno rather than on the instalment due
            ' date, using the same NumGiorniPreavviso + 1 exclusive upper bound.
            Dim filtroEntity As String = " AND DataVersamentoAssegno IS NOT NULL " &
                                     " AND DataVersamentoAssegno < " & SqlDateLiteral(dataAllaScadenza.AddDays(NumGiorniPreavviso + 1))

            ' Overdue cheques are governed by their own checkbox, visAssegniScaduti, independently
            ' of the instalment option.
            If visAssegniScaduti.Checked = False Then filtroEntity &= " AND DataVersamentoAssegno >= " & SqlDateLiteral(dataAllaScadenza)

            ' The FiltroDataGiorno result is placed between two fragments that each begin with
            ' their own " AND", so it must be either empty or a complete " AND ..." condition.
            strSQL = "SELECT DATEDIFF(day, " & SqlDateLiteral(dataAllaScadenza) & ", DataVersamentoAssegno) AS DiffDate, IDAnagrafica, TipoContatto, TipoDocumento, RagSociale_Nominativo, DescrizioneDoc, IDDocumento, " &
                     "ImportoRata, DataVersamentoAssegno, Uscita " &
                     "FROM TabPagamenti WHERE IDPagamento > 0 AND Uscita = 1 " &
                     "AND AssegnoIncassato = 0 " & FiltroDataGiorno("DataVersamentoAssegno", dataScadenza) &
                     filtroCliFor & filtroEntity &
                     " ORDER BY RagSociale_Nominativo"

            Return cl._DataSet(strSQL, "TabPagamenti")
        Catch ex As Exception
            MessageBox.Show("Errore in DS_Scad_AssegniNonRaggruppatoUscita:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & strSQL)
            Return New DataSet
        End Try
    End Function
    ''' <summary>
    ''' Incoming counterpart of the cheque list: identical filters, but on Entrata = 1.
    ''' </summary>
    Public Function DS_Scad_AssegniNonRaggruppatoEntrata(ByVal dataScadenza As Date, ByVal intIDAnagrafica As Integer) As DataSet
        Dim strSQL As String = ""
        Try
            Dim dataAllaScadenza As Date = dteDataCorrente.Date
            Dim filtroCliFor As String = ""
            If Not intIDAnagrafica = 0 Then
                filtroCliFor = " AND IDAnagrafica = " & intIDAnagrafica
            End If

            Dim filtroEntity As String = " AND DataVersamentoAssegno IS NOT NULL " &
                                     " AND DataVersamentoAssegno < " & SqlDateLiteral(dataAllaScadenza.AddDays(NumGiorniPreavviso + 1))

            If visAssegniScaduti.Checked = False Then filtroEntity &= " AND DataVersamentoAssegno >= " & SqlDateLiteral(dataAllaScadenza)

            strSQL = "SELECT DATEDIFF(day, " & SqlDateLiteral(dataAllaScadenza) & ", DataVersamentoAssegno) AS DiffDate, IDAnagrafica, TipoContatto, TipoDocumento, RagSociale_Nominativo, DescrizioneDoc, IDDocumento, " &
                     "ImportoRata, DataVersamentoAssegno, Entrata " &
                     "FROM TabPagamenti WHERE IDPagamento > 0 AND Entrata = 1 " &
                     "AND AssegnoIncassato = 0 " & FiltroDataGiorno("DataVersamentoAssegno", dataScadenza) &
                     filtroCliFor & filtroEntity &
                     " ORDER BY RagSociale_Nominativo"
            Return cl._DataSet(strSQL, "TabPagamenti")
        Catch ex As Exception
            MessageBox.Show("Errore in DS_Scad_AssegniNonRaggruppatoEntrata:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & strSQL)
            Return New DataSet
        End Try
    End Function
    ''' <summary>
    ''' Detail rows of unpaid outgoing instalments for one day, with no summing, so each document
    ''' (IDDocumento, DescrizioneDoc) appears separately.
    ''' </summary>
    Public Function SQL_DSTabPagamentiFattureU(ByVal dataScadenza As Date, ByVal intIDAnagrafica As Integer) As DataSet
        Dim strSQL As String = ""
        Try
            Dim dataAllaScadenza As Date = dteDataCorrente.Date
            Dim filtroCliFor As String = ""
            If Not intIDAnagrafica = 0 Then
                filtroCliFor = " AND IDAnagrafica = " & intIDAnagrafica
            End If

            ' The due-date window matches the grouped query, so these detail rows fall inside the
            ' same range as the daily totals.
            Dim filtroEntity As String = " AND DataScadenzaRata IS NOT NULL " &
                                         " AND DataScadenzaRata < " & SqlDateLiteral(dataAllaScadenza.AddDays(NumGiorniPreavviso + 1))

            If visScadenzeScadute.Checked = False Then filtroEntity &= " AND DataScadenzaRata >= " & SqlDateLiteral(dataAllaScadenza)

            strSQL = "SELECT DATEDIFF(day, " & SqlDateLiteral(dataAllaScadenza) & ", DataScadenzaRata) AS DiffDate, IDAnagrafica, TipoContatto, TipoDocumento, RagSociale_Nominativo, DescrizioneDoc, IDDocumento, ImportoRata, DataScadenzaRata, Uscita " &
                     "FROM TabPagamenti WHERE IDPagamento > 0 AND Uscita = 1 " &
                     "AND Saldato = 0 " & FiltroDataGiorno("DataScadenzaRata", dataScadenza) &
                     filtroCliFor & filtroEntity &
                     " ORDER BY RagSociale_Nominativo"

            Return cl._DataSet(strSQL, "TabPagamenti")
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_DSTabPagamentiFattureU:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & strSQL)
            Return New DataSet
        End Try
    End Function
    ''' <summary>
    ''' Incoming counterpart of the instalment detail query, filtered on Entrata = 1.
    ''' </summary>
    Public Function SQL_DSTabPagamentiFattureE(ByVal dataScadenza As Date, ByVal intIDAnagrafica As Integer) As DataSet
        Dim strSQL As String = ""
        Try
            Dim dataAllaScadenza As Date = dteDataCorrente.Date
            Dim filtroCliFor As String = ""
            If Not intIDAnagrafica = 0 Then
                filtroCliFor = " AND IDAnagrafica = " & intIDAnagrafica
            End If

            Dim filtroEntity As String = " AND DataScadenzaRata IS NOT NULL " &
                                         " AND DataScadenzaRata < " & SqlDateLiteral(dataAllaScadenza.AddDays(NumGiorniPreavviso + 1))

            If visScadenzeScadute.Checked = False Then filtroEntity &= " AND DataScadenzaRata >= " & SqlDateLiteral(dataAllaScadenza)

            strSQL = "SELECT DATEDIFF(day, " & SqlDateLiteral(dataAllaScadenza) & ", DataScadenzaRata) AS DiffDate, IDAnagrafica, TipoContatto, TipoDocumento, RagSociale_Nominativo, DescrizioneDoc, IDDocumento, ImportoRata, DataScadenzaRata, Entrata " &
                     "FROM TabPagamenti WHERE IDPagamento > 0 AND Entrata = 1 " &
                     "AND Saldato = 0 " & FiltroDataGiorno("DataScadenzaRata", dataScadenza) &
                     filtroCliFor & filtroEntity &
                     " ORDER BY RagSociale_Nominativo"

            Return cl._DataSet(strSQL, "TabPagamenti")
        Catch ex As Exception
            MessageBox.Show("Errore in SQL_DSTabPagamentiFattureE:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & strSQL)
            Return New DataSet
        End Try
    End Function
#End Region

#Region "Procedure di inserimento delle Scadenze nei Grid"
    ''' <summary>
    ''' Appends one row to the incoming or outgoing deadlines grid, chosen by strTipoScadenza.
    ''' "Entrata" and "AssegniE" go to the incoming grid, and "Uscita" and "AssegniU" go to the
    ''' outgoing grid. Any other value adds nothing.
    ''' </summary>
    Public Sub InseriscInGridRaggruppato(ByVal strMsg As String, ByVal strTipoScadenza As String, ByVal NumGGAllaScad As Integer)
        If strTipoScadenza = "Entrata" Then
            ' The template height is set before Rows.Add so that the new row is created 60 pixels
            ' tall to fit multi-line descriptions.
            dgScadenzeEntrata.RowTemplate.Height = 60
            Dim intNRig As Integer = 0
            ' The row count taken before Add is the index of the row about to be added: with 3
            ' rows present, the new row is at index 3.
            intNRig = dgScadenzeEntrata.RowCount
            dgScadenzeEntrata.Rows.Add()
            dgScadenzeEntrata.Item(ncol_Descrizione, intNRig).Value = strMsg
            dgScadenzeEntrata.Item(ncol_NGiorniScad, intNRig).Value = NumGGAllaScad
            ' The type is stored in a cell so the double-click handlers can later decide which
            ' management window to open for this row.
            dgScadenzeEntrata.Item(ncol_TipoScadenza, intNRig).Value = strTipoScadenza
            dgScadenzeEntrata.Refresh()
        ElseIf strTipoScadenza = "AssegniE" Then
            dgScadenzeEntrata.RowTemplate.Height = 60
            Dim intNRig As Integer = 0
            intNRig = dgScadenzeEntrata.RowCount
            dgScadenzeEntrata.Rows.Add()
            dgScadenzeEntrata.Item(ncol_Descrizione, intNRig).Value = strMsg
            dgScadenzeEntrata.Item(ncol_NGiorniScad, intNRig).Value = NumGGAllaScad
            dgScadenzeEntrata.Item(ncol_TipoScadenza, intNRig).Value = strTipoScadenza
            dgScadenzeEntrata.Refresh()
        ElseIf strTipoScadenza = "Uscita" Then
            dgScadenzeUscite.RowTemplate.Height = 60
            Dim intNRig As Integer = 0
            intNRig = dgScadenzeUscite.RowCount
            dgScadenzeUscite.Rows.Add()
            dgScadenzeUscite.Item("DescrizioneU", intNRig).Value = strMsg
            dgScadenzeUscite.Item("NGiorniScadU", intNRig).Value = NumGGAllaScad
            dgScadenzeUscite.Item(ncol_TipoScadenza, intNRig).Value = strTipoScadenza
            dgScadenzeUscite.Refresh()
        ElseIf strTipoScadenza = "AssegniU" Then
            dgScadenzeUscite.RowTemplate.Height = 60
            Dim intNRig As Integer = 0
            intNRig = dgScadenzeUscite.RowCount
            dgScadenzeUscite.Rows.Add()
            dgScadenzeUscite.Item("DescrizioneU", intNRig).Value = strMsg
            dgScadenzeUscite.Item("NGiorniScadU", intNRig).Value = NumGGAllaScad
            dgScadenzeUscite.Item("TipoScadenzaU", intNRig).Value = strTipoScadenza
            dgScadenzeUscite.Refresh()
        End If

    End Sub
#End Region

#Region "Grid dei planning - doppio click"
    ''' <summary>
    ''' Opens the appointment behind a planning row and then rebuilds the planning list from freshly
    ''' loaded data.
    ''' </summary>
    Private Sub dgPlanning_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPlanning.CellDoubleClick
        If dgPlanning.RowCount = 0 Then Exit Sub

        Dim currentCell As DataGridViewCell = dgPlanning.CurrentCell
        Dim intCol As Integer = currentCell.ColumnIndex
        Dim intRow As Integer = currentCell.RowIndex

        Dim currentRow As DataGridViewRow = dgPlanning.CurrentRow
        Dim iRig As Integer = currentRow.Index

        ' Only rows typed "ScadenzeAppuntamenti" react. Trim$ ignores padding in the stored type.
        If Trim$(dgPlanning.Item("TipoScadenza_PL", intRow).Value) = "ScadenzeAppuntamenti" Then
            Dim intIDAppuntamento As Integer = dgPlanning.Item("IDAppuntamento_PL", intRow).Value

            ' When DisabilitaPerSmart returns True, no appointment is opened and the grid is not
            ' reloaded.
            If DisabilitaPerSmart() = True Then Exit Sub

            ApriSkAppuntamento(Me, intIDAppuntamento)
            ' TabPlanning is reloaded into dsPlan before Scad_Appuntamenti runs, so the grid
            ' reflects any edits made in the appointment window.
            dsPlan = cl._DataSet("SELECT * FROM TabPlanning ", "TabPlanning")
            Scad_Appuntamenti()
        End If
    End Sub
#End Region

#Region "Grid dei promemoria - doppio click"
    ''' <summary>
    ''' Opens the account reminders window for the anagrafica of a "Promemoria" row, then reloads
    ''' and redisplays the reminders.
    ''' </summary>
    Private Sub dgPromemoria_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPromemoria.CellDoubleClick
        If dgPromemoria.RowCount = 0 Then Exit Sub

        Dim currentCell As DataGridViewCell = dgPromemoria.CurrentCell
        Dim intCol As Integer = currentCell.ColumnIndex
        Dim intRow As Integer = currentCell.RowIndex

        Dim currentRow As DataGridViewRow = dgPromemoria.CurrentRow
        Dim iRig As Integer = currentRow.Index

        If Trim$(dgPromemoria.Item("TipoScadenza_PR", intRow).Value) = "Promemoria" Then
            ' The form-level intIDCliente is overwritten here and also passed to the dialog, so it
            ' keeps this value after the handler ends.
            intIDCliente = dgPromemoria.Item("IDAnagrafica_PR", intRow).Value
            Dim FromPromemoriaPag As New PromemoriaConti
            With FromPromemoriaPag
                .Owner = Me
                .Text = My.Application.Info.Title & " - Promemoria Conti"
                .intIDAnagrafica = intIDCliente
                ' ShowDialog is modal, so the reload below runs only after the user closes the
                ' reminders window.
                .ShowDialog()
            End With

            ' TabPromemoriaConti is reloaded into dsProme before Promemoria runs, so changes made
            ' in the dialog appear in the grid.
            dsProme = cl._DataSet("SELECT * FROM TabPromemoriaConti ", "TabPromemoriaConti")
            Promemoria()
        End If
    End Sub

    ''' <summary>
    ''' Opens the general reminders window through AperturaForm, then reloads TabPromemoriaConti and
    ''' rebuilds the reminders grid.
    ''' </summary>
    Private Sub btnPromemoria_Click(sender As Object, e As EventArgs) Handles btnPromemoria.Click
        AperturaForm.visPromemoriaConti(Me, 0, 0)
        dsProme = cl._DataSet("SELECT * FROM TabPromemoriaConti ", "TabPromemoriaConti")
        Promemoria()
    End Sub

    ''' <summary>
    ''' Opens the appointment window in insert mode, prefilled for the date currently selected on
    ''' this screen with a 07:00–08:00 slot in the daily view.
    ''' </summary>
    Private Sub btnAppuntamento_Click(sender As Object, e As EventArgs) Handles btnAppuntamento.Click
        Dim FormAppuntamento As New frmInsertUpdateAppunt
        With FormAppuntamento
            .Owner = Me
            .FormChiamante = Me.Name
            ._Tipologia = "Inserimento"
            .TipoVisualizzazione = "Giornaliero"
            ._strOraInizioPG = "07:00"
            ._strOraFinePG = "08:00"
            ._contaCelleSelezionate = 0
            ' CStr formats the date with the current culture. Both the first and last date are the
            ' same day, so a single-day appointment is proposed.
            ._strPrimaData = CStr(dteDataCorrente)
            ._strUltimaData = CStr(dteDataCorrente)
            .ShowDialog()
        End With

        ' The modal dialog has closed by now, so reloading TabPlanning picks up any appointment
        ' just inserted.
        dsPlan = cl._DataSet("SELECT * FROM TabPlanning ", "TabPlanning")
        Scad_Appuntamenti()
    End Sub
#End Region

#Region "Grid delle scadenze"
    ''' <summary>
    ''' Toggles the "cashed" flag of an incoming cheque when its checkbox cell is clicked, and
    ''' writes the new value to TabPagamenti.
    ''' </summary>
    Private Sub dgAssegniDaVersare_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAssegniEntrata.CellClick
        Try
            ' Clicks on a header (index -1) are ignored.
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            If dgAssegniEntrata.Rows.Count = 0 Then Exit Sub

            Dim iRow As Integer = e.RowIndex
            Dim iCol As Integer = e.ColumnIndex

            ' Any click outside the ColAssegnoIncassato column leaves the data unchanged.
            If dgAssegniEntrata.Rows(iRow).Cells("ColAssegnoIncassato").ColumnIndex <> iCol Then Exit Sub

            Dim intIDAnagrafica As Integer = Convert.ToInt32(dgAssegniEntrata.Item("ncol_IDCliente", iRow).Value)
            ' The payment date is needed to locate the database rows. If it cannot be read as a
            ' date, the user is warned and nothing is changed.
            Dim datDataAssegno As Date? = ToNullableDate(dgAssegniEntrata.Item("ColDataVersamentoAssegno", iRow).Value)
            If Not datDataAssegno.HasValue Then
                MessageBox.Show("Data versamento assegno non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The new value is the negation of the cell's current value, so each click flips it:
            ' False becomes True, and True becomes False.
            Dim nuovoValore As Boolean = Not Convert.ToBoolean(dgAssegniEntrata.Item("ColAssegnoIncassato", iRow).Value)
            dgAssegniEntrata.Item("ColAssegnoIncassato", iRow).Value = nuovoValore

            ' The WHERE clause uses only the anagrafica and the payment day, not Entrata/Uscita or
            ' a document id. All matching TabPagamenti rows are set together, so two cheques of
            ' the same customer dated the same day flip as one.
            Dim sqlUpdate As String = "UPDATE TabPagamenti SET AssegnoIncassato = " & If(nuovoValore, "1", "0") &
                                      " WHERE IDAnagrafica = " & intIDAnagrafica & " " &
                                      FiltroDataGiorno("DataVersamentoAssegno", datDataAssegno.Value)
            cl.UpdateQuery(sqlUpdate, Nothing)
        Catch ex As Exception
            MessageBox.Show("Errore in dgAssegniDaVersare_CellClick:" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking an outgoing deadline opens the window matching the row's stored type.
    ''' </summary>
    Private Sub dgScadenzeUscite_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgScadenzeUscite.CellDoubleClick
        Try
            If dgScadenzeUscite.RowCount = 0 Then Exit Sub

            Dim currentCell As DataGridViewCell = dgScadenzeUscite.CurrentCell
            Dim intCol As Integer = currentCell.ColumnIndex
            Dim intRow As Integer = currentCell.RowIndex

            Dim currentRow As DataGridViewRow = dgScadenzeUscite.CurrentRow
            Dim iRig As Integer = currentRow.Index

            ' The type comes from the hidden TipoScadenzaU cell written when the row was added.
            Dim tipoScadenza As String = dgScadenzeUscite.Item("TipoScadenzaU", intRow).Value
            ' Instalment rows of either direction open the payment schedule window.
            If tipoScadenza = "Entrata" Or tipoScadenza = "Uscita" Then
                AperturaForm.visScadPagamenti()
            ElseIf tipoScadenza = "AssegniU" Then
                ' Cheque rows need verificaPrivilegi(30, intIDUtenteConnesso) to pass. Otherwise
                ' the handler returns without opening anything.
                If Not verificaPrivilegi(30, intIDUtenteConnesso) Then Exit Sub
                Dim FromSituAssegni As New FrmSituazioneAssegni
                With FromSituAssegni
                    .Owner = Me
                    .Text = My.Application.Info.Title & " - Gestione pagamenti con assegni"
                    .ShowDialog()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Errore in dgScadenzeUscite_CellDoubleClick:" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Incoming counterpart of the outgoing double-click handler. It reads the type from the
    ''' TipoScadenzaE cell and reacts to "AssegniE" cheque rows.
    ''' </summary>
    Private Sub dgScadenze_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgScadenzeEntrata.CellDoubleClick
        Try
            If dgScadenzeEntrata.RowCount = 0 Then Exit Sub

            Dim currentCell As DataGridViewCell = dgScadenzeEntrata.CurrentCell
            Dim intCol As Integer = currentCell.ColumnIndex
            Dim intRow As Integer = currentCell.RowIndex

            Dim currentRow As DataGridViewRow = dgScadenzeEntrata.CurrentRow
            Dim iRig As Integer = currentRow.Index

            Dim tipoScadenza As String = dgScadenzeEntrata.Item("TipoScadenzaE", intRow).Value
            If tipoScadenza = "Entrata" Or tipoScadenza = "Uscita" Then
                AperturaForm.visScadPagamenti()
            ElseIf tipoScadenza = "AssegniE" Then
                If Not verificaPrivilegi(30, intIDUtenteConnesso) Then Exit Sub
                Dim FromSituAssegni As New FrmSituazioneAssegni
                With FromSituAssegni
                    .Owner = Me
                    .Text = My.Application.Info.Title & " - Gestione pagamenti con assegni"
                    .ShowDialog()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Errore in dgScadenze_CellDoubleClick:" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the incoming cheques grid alternating row colours: even rows (0, 2, …) Gainsboro and
    ''' odd rows white.
    ''' </summary>
    Private Sub dgAssegniDaVersare_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgAssegniEntrata.CellFormatting
        Dim dgv As DataGridView = dgAssegniEntrata
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.Gainsboro
        Else
            e.CellStyle.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' A new date in the picker becomes the reference date for every query, then a refresh is
    ''' scheduled. The refresh runs about 1.5 seconds later rather than at once.
    ''' </summary>
    Private Sub strDataCorrente_ValueChanged(sender As Object, e As EventArgs) Handles strDataCorrente.ValueChanged
        dteDataCorrente = strDataCorrente.Value.Date
        FiltraScadenze()
    End Sub

    ''' <summary>
    ''' Applies the same alternating colours to the outgoing cheques grid, based only on the row
    ''' index.
    ''' </summary>
    Private Sub dgAssegniUscita_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgAssegniUscita.CellFormatting
        Dim dgv As DataGridView = dgAssegniEntrata
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.Gainsboro
        Else
            e.CellStyle.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Outgoing counterpart of the cheque toggle. It uses the ColAssegnoIncassatoU, ncol_IDClienteU
    ''' and ColDataVersamentoAssegnoU columns, and the update has the same scope: every row of that
    ''' anagrafica on that day.
    ''' </summary>
    Private Sub dgAssegniUscita_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAssegniUscita.CellClick
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            If dgAssegniUscita.Rows.Count = 0 Then Exit Sub

            Dim iRow As Integer = e.RowIndex
            Dim iCol As Integer = e.ColumnIndex

            If dgAssegniUscita.Rows(iRow).Cells("ColAssegnoIncassatoU").ColumnIndex <> iCol Then Exit Sub

            Dim intIDAnagrafica As Integer = Convert.ToInt32(dgAssegniUscita.Item("ncol_IDClienteU", iRow).Value)
            Dim datDataAssegno As Date? = ToNullableDate(dgAssegniUscita.Item("ColDataVersamentoAssegnoU", iRow).Value)
            If Not datDataAssegno.HasValue Then
                MessageBox.Show("Data versamento assegno non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim nuovoValore As Boolean = Not Convert.ToBoolean(dgAssegniUscita.Item("ColAssegnoIncassatoU", iRow).Value)
            dgAssegniUscita.Item("ColAssegnoIncassatoU", iRow).Value = nuovoValore

            Dim sqlUpdate As String = "UPDATE TabPagamenti SET AssegnoIncassato = " & If(nuovoValore, "1", "0") &
                                      " WHERE IDAnagrafica = " & intIDAnagrafica & " " &
                                      FiltroDataGiorno("DataVersamentoAssegno", datDataAssegno.Value)
            cl.UpdateQuery(sqlUpdate, Nothing)
        Catch ex As Exception
            MessageBox.Show("Errore in dgAssegniUscita_CellClick:" & vbCrLf & ex.Message)
        End Try
    End Sub
#End Region

#Region "Visualizza Scadenze scadute"
    ''' <summary>
    ''' Saves the "show overdue cheques" choice and refreshes. The cheque queries read
    ''' visAssegniScaduti.Checked on each run, so the refresh applies the new state.
    ''' </summary>
    Private Sub visAssegniScaduti_Click(sender As Object, e As EventArgs) Handles visAssegniScaduti.Click
        Dim valore As Boolean
        ' When Click is raised, the checkbox has already toggled, so Checked holds the state the
        ' user just chose.
        If visAssegniScaduti.Checked = True Then
            valore = True
        Else
            valore = False
        End If

        ' The state is saved under the key "visAssegniScaduti" through _Agg_StatoCheckBox.
        _Agg_StatoCheckBox("visAssegniScaduti", "", valore)
        FiltraScadenze()
    End Sub
    ''' <summary>
    ''' Saves the "show expired lots" choice under the key "visLottiScaduti", then rebuilds only the
    ''' lots grid, synchronously and without the delayed full refresh.
    ''' </summary>
    Private Sub ckboxLottiScaduti_Click(sender As Object, e As EventArgs) Handles ckboxLottiScaduti.Click

        Dim valore As Boolean
        If ckboxLottiScaduti.Checked = True Then
            valore = True
        Else
            valore = False
        End If

        _Agg_StatoCheckBox("visLottiScaduti", "", valore)

        ' When _GestLottiSeriali returns False, the lots tab is disabled and greyed out instead of
        ' being filled. The grid is cleared first so Scad_Articoli does not append to old rows.
        If _GestLottiSeriali() = True Then
            DgScadenzeArt.Rows.Clear()
            Scad_Articoli()
        Else
            TabArtLottiSeriali.Enabled = False
            DgScadenzeArt.BackgroundColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Saves the "show overdue instalments" choice and schedules a refresh. All four instalment
    ''' queries read visScadenzeScadute.Checked to decide whether to drop the lower date bound.
    ''' </summary>
    Private Sub visScadenzeScadute_Click(sender As Object, e As EventArgs) _
        Handles visScadenzeScadute.Click
        Dim valore As Boolean
        If visScadenzeScadute.Checked = True Then
            valore = True
        Else
            valore = False
        End If

        _Agg_StatoCheckBox("visScadenzeScadute", "", valore)
        FiltraScadenze()
    End Sub
#End Region

#Region "visualizza i promemoria nella scheda scadenze"
    ''' <summary>
    ''' Toggles "keep visible after the due date" for a reminder when its checkbox column is
    ''' clicked, stores it in TabPromemoriaConti and redisplays the reminders.
    ''' </summary>
    Private Sub dgPromemoria_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPromemoria.CellClick
        If dgPromemoria.Rows.Count = 0 Then Exit Sub

        Dim currentCell As DataGridViewCell = dgPromemoria.CurrentCell
        Dim iRig As Integer = currentCell.RowIndex
        Dim iCol As Integer = currentCell.ColumnIndex
        Dim intIDPromemoria As Integer

        ' The reminder id is read from the IDAppuntamento_PR cell before the column is checked, so
        ' it is read on every click.
        intIDPromemoria = dgPromemoria.Rows(iRig).Cells("IDAppuntamento_PR").Value

        ' Clicks outside colMostraDopoLaScadenza stop here, leaving the grid and database
        ' unchanged.
        If Not dgPromemoria.Rows(iRig).Cells("colMostraDopoLaScadenza").ColumnIndex = iCol Then Exit Sub

        ' The flag is stored as the text 'True' or 'False', keyed by IDConto, and the grid cell is
        ' updated to match.
        If dgPromemoria.Rows(iRig).Cells("colMostraDopoLaScadenza").Value = False Then
            dgPromemoria.Rows(iRig).Cells("colMostraDopoLaScadenza").Value = True
            cl._sql_comando("UPDATE TabPromemoriaConti SET MostraOltrelaScadenza = 'True' WHERE IDConto ='" & intIDPromemoria & "'", "")
        Else
            dgPromemoria.Rows(iRig).Cells("colMostraDopoLaScadenza").Value = False
            cl._sql_comando("UPDATE TabPromemoriaConti SET MostraOltrelaScadenza = 'False' WHERE IDConto ='" & intIDPromemoria & "'", "")
        End If

        ' dsProme is reloaded before Promemoria runs, so the grid is rebuilt from the value just
        ' written.
        dsProme = cl._DataSet("SELECT * FROM TabPromemoriaConti ", "TabPromemoriaConti")
        Promemoria()
    End Sub
#End Region

#Region "Filtraggio delle scadenze"
    ''' <summary>
    ''' Rebuilds the whole screen on the UI thread. It clears every grid, then refills the payments,
    ''' appointments, reminders and lots sections in turn.
    ''' </summary>
    Public Sub _FiltraScadenze()

        ' REFRESH DEL FILTRO E DELLE ALTRE PARTI DELLO SCADENZARIO
        dgScadenzeEntrata.Rows.Clear()
        ' Grids filled row by row are cleared first, because the insert routines append at
        ' RowCount and would otherwise add to old rows.
        dgScadenzeUscite.Rows.Clear()
        dgPlanning.Rows.Clear()
        dgPromemoria.Rows.Clear()
        DgScadenzeArt.Rows.Clear()

        ' The cheque grids are data-bound, so they are emptied by detaching their DataSource
        ' instead of clearing rows.
        dgAssegniEntrata.DataSource = Nothing
        dgAssegniUscita.DataSource = Nothing

        ' dteDataCorrente is refreshed before any query is built, because every query method
        ' computes its window from it.
        dteDataCorrente = strDataCorrente.Value.Date

        Scad_PagRaggruppati()

        ' Appointments are loaded only when DisabilitaPerSmart returns False. Otherwise the
        ' planning grid stays empty after the clear above.
        If DisabilitaPerSmart() = False Then Scad_Appuntamenti()

        Promemoria()

        ' Lots follow the same rule as the checkbox handler: filled when lot management is on,
        ' otherwise disabled and greyed.
        If _GestLottiSeriali() = True Then
            Scad_Articoli()
        Else
            TabArtLottiSeriali.Enabled = False
            DgScadenzeArt.BackgroundColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Starts a new background thread for each call and stores it in thFiltraScadenze, replacing
    ''' the previous reference. Two calls within 1.5 seconds therefore lead to two full refreshes.
    ''' </summary>
    Public Sub FiltraScadenze()
        thFiltraScadenze = New Thread(AddressOf Work)
        thFiltraScadenze.Start()
    End Sub

    ''' <summary>
    ''' Parameterless delegate matching _FiltraScadenze, so that method can be passed to
    ''' Control.Invoke.
    ''' </summary>
    Private Delegate Sub _DelFiltraScadenze()

    ''' <summary>
    ''' Runs on the background thread: it waits, then marshals _FiltraScadenze onto the UI thread,
    ''' because the grids may only be changed there.
    ''' </summary>
    Public Sub Work()
        Dim da As New _DelFiltraScadenze(AddressOf _FiltraScadenze)
        ' The 1.5-second pause delays the refresh. During it the background thread does nothing
        ' else.
        Thread.Sleep(1500)
        ' From a background thread, InvokeRequired is True once the form's handle exists. If the
        ' handle does not exist, it is False and no refresh happens. An exception from Invoke,
        ' such as one raised when the form was closed during the wait, is discarded.
        If Me.InvokeRequired Then
            Try
                Me.Invoke(da)
            Catch ex As Exception
            End Try
        End If
    End Sub
#End Region

End Class
