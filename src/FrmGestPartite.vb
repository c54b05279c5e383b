Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Builds a ledger for customer or supplier accounts in three background stages that always run in
''' the same order. Thread_Elaborazione works out the opening balance of each account into
''' SALDO_INIZIALE_CLIENTI or SALDO_INIZIALE_FORNITORI. ThreadMovimenti writes one row per opening
''' balance, document and cash-book entry into REPORTCLIENTI or REPORTFORNITORI. ThreadReport reads
''' those rows back account by account into dtReportDareAvere and adds total rows. Each stage is
''' started from the RunWorkerCompleted handler of the stage before it. The finished table is bound
''' to dgReport and passed to the print preview.
''' </summary>
Public Class FrmGestPartite

    ''' <summary>
    ''' Suffix added to every work table name. The four tables created at load are found, emptied
    ''' and filled under the same names by all three stages. It is computed once, when the form
    ''' instance is created.
    ''' </summary>
    Dim strCodHD As String = GetHddID()
    ''' <summary>
    ''' In-memory report that ThreadReport fills with string cells. Its table name
    ''' "TabReportDareAvere" is the name that dsElenco.Tables.Contains checks and the data member
    ''' the BindingSource binds to, so a rename has to change all three places.
    ''' </summary>
    Dim dtReportDareAvere As New DataTable("TabReportDareAvere")
    ''' <summary>
    ''' Start of the period, always one year before DATAFINALE. Opening balances use documents and
    ''' cash-book rows filtered up to this date, and the year's movements start the day after it.
    ''' Example: a reference date at the end of year Y gives an end-of-year-(Y-1) start, so
    ''' movements run from the first day of Y.
    ''' </summary>
    Dim DATAINIZIALE As Date
    ''' <summary>
    ''' End of the period, taken from dteDataRif without its time part. Its year is written as
    ''' ANNORIFERIMENTO into the opening-balance table.
    ''' </summary>
    Dim DATAFINALE As Date
    ''' <summary>
    ''' True builds the customer ledger and False the supplier ledger. It chooses both the document
    ''' types that are queried and which pair of work tables is used. It is re-read from opzCliente
    ''' before the first and second stages start.
    ''' </summary>
    Private _FiltraPerCliente As Boolean = True
    ''' <summary>
    ''' Holds dtReportDareAvere only after ThreadReport has finished. A DataTable can belong to just
    ''' one DataSet, so btnAvviaElab detaches the table before a new run, and the Add at the end of
    ''' ThreadReport can succeed again.
    ''' </summary>
    Dim dsElenco As New DataSet
    ''' <summary>
    ''' Created at the end of ThreadReport. It stays Nothing until the first complete run, and that
    ''' Nothing is what btnAnteprimaStampa passes to the preview before then.
    ''' </summary>
    Dim bsDati As BindingSource
    ''' <summary>
    ''' Row total of the stage that is running. The three ProgressChanged handlers use it as
    ''' ProgressBar1.Maximum. Each DoWork overwrites it before its first ReportProgress call.
    ''' </summary>
    Private _RigheElaborate As Integer
    ''' <summary>
    ''' Gate for the combo handlers. It is False while the list is being rebound, so the selection
    ''' changes raised by data binding do not overwrite _FiltraPerIDAnagrafica.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
    Dim dteData As Date
    ''' <summary>
    ''' Account filter used by all SQL built in the workers. 0 selects every account of the chosen
    ''' type, and any other value adds an IDAnagrafica condition.
    ''' </summary>
    Dim _FiltraPerIDAnagrafica As Integer
    ''' <summary>
    ''' Captured when the form is created. Only its year is used, to set the default reference date.
    ''' </summary>
    Private _dteDataCorr As Date = Now

    ''' <summary>
    ''' Prepares the window. It sets the default reference date, loads the account list, hides the
    ''' progress controls and makes sure the four work tables exist and are empty, then defines the
    ''' report columns. Each work table is either created or emptied, so a new window never starts
    ''' with rows from an earlier run.
    ''' </summary>
    Private Sub FrmGestPartite_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Month 12, day 31 of the year before the current one, so the default period is the whole
        ' previous calendar year.
        dteDataRif.Value = New Date(_dteDataCorr.Year - 1, 12, 31)

        ' Binding the list raises SelectedIndexChanged. With the gate closed, the account filter
        ' keeps its default of 0, which means all accounts.
        bitAvviaFiltro = False
        ' Loads contact type 1 while opzCliente is checked by default in the designer. The option
        ' handlers pass Tipo_Contatto values instead.
        PopolacmbNominativo(1)
        bitAvviaFiltro = True

        lblAvanzamento.Visible = False
        lblCompletato.Visible = False
        ProgressBar1.Visible = False

        ' A result of 0 from verificaEsistTabellaInDB means the table is missing and is created.
        ' Otherwise its rows are deleted. Each row holds one account's two running totals,
        ' TOTALEMOVA and TOTALEMOVD, and SALDOINIZIALE, which is their difference as written by
        ' Thread_Elaborazione.
        If verificaEsistTabellaInDB("SALDO_INIZIALE_CLIENTI" & strCodHD) = 0 Then
            Dim sSQL As String
            'CREA TABELLA INIZIALE NEL DB
            sSQL = "CREATE TABLE SALDO_INIZIALE_CLIENTI" & strCodHD &
                   " ( [IDANAGRAFICA] [int] NULL, " &
                   "[TOTALEMOVA] [decimal](18, 6) NULL, " &
                   "[TOTALEMOVD] [decimal](18, 6) NULL, " &
                   "[SALDOINIZIALE] [decimal](18, 6) NULL, " &
                   "[ANNORIFERIMENTO] [int] NULL); "

            Dim myDataSet As New DataSet

            ' The CREATE TABLE text goes through the same helper that runs queries. The DataSet it
            ' returns is not read afterwards.
            myDataSet = cl._DataSet(sSQL,
                                         "Information_SCHEMA.tables")
        Else
            cl._sql_comando("DELETE FROM SALDO_INIZIALE_CLIENTI" & strCodHD, "")
        End If

        ' Same layout as the customer table. It is filled by the supplier branch of
        ' Thread_Elaborazione_DoWork.
        If verificaEsistTabellaInDB("SALDO_INIZIALE_FORNITORI" & strCodHD) = 0 Then
            Dim sSQL As String
            'CREA TABELLA INIZIALE NEL DB
            sSQL = "CREATE TABLE SALDO_INIZIALE_FORNITORI" & strCodHD &
                   " ( [IDANAGRAFICA] [int] NULL, " &
                   "[TOTALEMOVA] [decimal](18, 6) NULL, " &
                   "[TOTALEMOVD] [decimal](18, 6) NULL, " &
                   "[SALDOINIZIALE] [decimal](18, 6) NULL, " &
                   "[ANNORIFERIMENTO] [int] NULL); "

            Dim myDataSet As New DataSet

            myDataSet = cl._DataSet(sSQL,
                                         "Information_SCHEMA.tables")
        Else
            cl._sql_comando("DELETE FROM SALDO_INIZIALE_FORNITORI" & strCodHD, "")
        End If

        ' One row per ledger line. MOVIMENTID carries the Dare amount and MOVIMENTIA the Avere
        ' amount. DESCRIZIONE "APERTURA CONTI" marks opening rows, and IDANAGRAFICA groups the
        ' rows per account in ThreadReport.
        If verificaEsistTabellaInDB("REPORTCLIENTI" & strCodHD) = 0 Then
            Dim sSQL As String
            'CREA TABELLA INIZIALE NEL DB
            sSQL = "CREATE TABLE REPORTCLIENTI" & strCodHD &
                   " ( [IDANAGRAFICA] [int] NULL, " &
                   "[RAGSOCIALE1] [nvarchar](500) NULL, " &
                   "[RAGSOCIALE] [nvarchar](500) NULL, " &
                   "[NUMDOC] [nvarchar](30) NULL, " &
                   "[DATA] [datetime] NULL, " &
                   "[MOVIMENTID] [decimal](18, 6) NULL, " &
                   "[MOVIMENTIA] [decimal](18, 6) NULL, " &
                   "[DESCRIZIONE] [nvarchar](500) NULL, " &
                   "[TOTMOVIMENTID] [decimal](18, 6) NULL, " &
                   "[TOTMOVIMENTIA] [decimal](18, 6) NULL, " &
                   "[SALDOINIZIALE] [decimal](18, 6) NULL, " &
                   "[SALDOFINALE] [decimal](18, 6) NULL); "

            Dim myDataSet As New DataSet

            myDataSet = cl._DataSet(sSQL,
                                         "Information_SCHEMA.tables")
        Else
            cl._sql_comando("DELETE FROM REPORTCLIENTI" & strCodHD, "")
        End If

        ' Same columns as the customer report table in a different order. Every insert names its
        ' columns, so the column order has no effect.
        If verificaEsistTabellaInDB("REPORTFORNITORI" & strCodHD) = 0 Then
            Dim sSQL As String
            'CREA TABELLA INIZIALE NEL DB
            sSQL = "CREATE TABLE REPORTFORNITORI" & strCodHD &
                   " ( [IDANAGRAFICA] [int] NULL, " &
                   "[RAGSOCIALE1] [nvarchar](500) NULL, " &
                   "[RAGSOCIALE] [nvarchar](500) NULL, " &
                   "[NUMDOC] [nvarchar](30) NULL, " &
                   "[DATA] [datetime] NULL, " &
                   "[MOVIMENTIA] [decimal](18, 6) NULL, " &
                   "[MOVIMENTID] [decimal](18, 6) NULL, " &
                   "[DESCRIZIONE] [nvarchar](500) NULL, " &
                   "[TOTMOVIMENTIA] [decimal](18, 6) NULL, " &
                   "[TOTMOVIMENTID] [decimal](18, 6) NULL, " &
                   "[SALDOINIZIALE] [decimal](18, 6) NULL, " &
                   "[SALDOFINALE] [decimal](18, 6) NULL); "

            Dim myDataSet As New DataSet

            myDataSet = cl._DataSet(sSQL,
                                         "Information_SCHEMA.tables")
        Else
            cl._sql_comando("DELETE FROM REPORTFORNITORI" & strCodHD, "")
        End If
        '----------------------------------DATATABLE TABREPORTDAREAVERE--------------------------------------------
        CreaDtReport()
    End Sub
    ''' <summary>
    ''' Adds the eight report columns, all typed as String, because ThreadReport writes formatted
    ''' amounts and labels such as "Totale Dare" into the same cells. The names match the
    ''' DataPropertyName of the dgReport columns, and that is how the grid finds them with
    ''' AutoGenerateColumns off. A second call on the same table throws, because
    ''' DataColumnCollection rejects duplicate names.
    ''' </summary>
    Public Sub CreaDtReport()
        dtReportDareAvere.Columns.Add(New DataColumn("IDANAGRAFICA", GetType(String)))
        dtReportDareAvere.Columns.Add(New DataColumn("RAGSOCIALE", GetType(String)))
        dtReportDareAvere.Columns.Add(New DataColumn("NUMDOC", GetType(String)))
        dtReportDareAvere.Columns.Add(New DataColumn("DATA", GetType(String)))
        dtReportDareAvere.Columns.Add(New DataColumn("Dare", GetType(String)))
        dtReportDareAvere.Columns.Add(New DataColumn("Avere", GetType(String)))
        dtReportDareAvere.Columns.Add(New DataColumn("DESCRIZIONE", GetType(String)))
        dtReportDareAvere.Columns.Add(New DataColumn("SALDOINIZIALE", GetType(String)))
    End Sub

    ''' <summary>
    ''' Rebinds cmbNominativo to the accounts of one contact type, sorted by name. For one
    ''' particular main database name it also leaves out accounts flagged EscludiInPartitario.
    ''' Clearing Text after binding leaves no account shown, even though binding selects the first
    ''' row.
    ''' </summary>
    Public Sub PopolacmbNominativo(TipoContatto As Integer)
        Dim strSql2 As String = " "
        Dim esclPartitario As Boolean

        If _nomeDBPrincipale = "BelbeRel.mdf" Then
            esclPartitario = True
            ' The Boolean is joined into the SQL text, so the condition reads EscludiInPartitario
            ' <> 'True'.
            strSql2 = " AND EscludiInPartitario <> " & "'" & esclPartitario & "' "
        End If

        Dim ds As New DataSet
        Dim sSQL As String = "SELECT DescrizioneNominativo, IDAnagrafica " &
                   "FROM ANAGRAFICA " &
                   "WHERE TipoContatto =" & TipoContatto & strSql2 & " ORDER BY DescrizioneNominativo"
        ds = cl._DataSet(sSQL, "ANAGRAFICA")
        ' The DisplayMember and ValueMember set in the designer are replaced here with the two
        ' columns of this query.
        cmbNominativo.DataSource = ds.Tables("ANAGRAFICA")
        cmbNominativo.DisplayMember = "DescrizioneNominativo"
        cmbNominativo.ValueMember = "IDAnagrafica"
        cmbNominativo.Text = Nothing
    End Sub
    ''' <summary>
    ''' Returns an instalment balance from TabPagamenti as of the last day of the year given as
    ''' text. It takes unpaid incoming instalments, subtracts unpaid outgoing ones, and subtracts
    ''' paid outgoing instalments of TipoDocumento 12. Example: unpaid incoming 800, unpaid outgoing
    ''' 300 and paid type-12 outgoing 100 return 800 - 300 - 100 = 400.
    ''' </summary>
    Public Function CalcolaSAldoAnnoPreced(intIDAnagrafica As Integer, strAnnoPreced As String) As Decimal
        Dim sSQL As String
        Dim ScaduteInBiancoEntrate = 0D
        Dim ScaduteInBiancoUscite = 0D
        Dim TotalePagatoInBianco = 0D
        ' strAnnoPreced must be a year written in digits; any other text makes Convert.ToInt32
        ' throw FormatException.
        Dim calcoloDataAnnoPrec As Integer = Convert.ToInt32(strAnnoPreced)
        ' Each query limits DataFattura to this date and DataScadenzaRata to one year later.
        ' Instalments of invoices up to this year-end that fall due in the following year are
        ' still counted.
        Dim dataRif As Date = New Date(calcoloDataAnnoPrec, 12, 31)


        'ScaduteInBiancoTOT
        sSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo " &
                "FROM TabPagamenti " &
                "WHERE IDAnagrafica = " & intIDAnagrafica & " " &
                "AND Uscita = 1 AND Saldato = 1 AND TipoDocumento = 12 " & FiltroDataFinoA("DataScadenzaRata", dataRif.AddYears(1)) &
                FiltroDataFinoA("DataFattura", dataRif)

        ' Paid outgoing instalments of type 12, subtracted in the final result.
        TotalePagatoInBianco = cl._sqlScalar_dec(sSQL)

        sSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo " &
                "FROM TabPagamenti " &
                "WHERE IDAnagrafica = " & intIDAnagrafica & " " &
                "AND Entrata = 1 AND Saldato = 0 AND TipoDocumento <> 7 " & FiltroDataFinoA("DataScadenzaRata", dataRif.AddYears(1)) &
                FiltroDataFinoA("DataFattura", dataRif)

        ' Unpaid incoming instalments of every type except 7; this is the only positive term.
        ScaduteInBiancoEntrate = cl._sqlScalar_dec(sSQL)

        sSQL = "SELECT SUM(ImportoRata) AS ImportoResiduo " &
                "FROM TabPagamenti " &
                "WHERE IDAnagrafica = " & intIDAnagrafica & " " &
                "AND Uscita = 1 AND Saldato = 0 AND TipoDocumento <> 7 AND TipoDocumento <> 12 " & FiltroDataFinoA("DataScadenzaRata", dataRif.AddYears(1)) &
                FiltroDataFinoA("DataFattura", dataRif)

        ' Unpaid outgoing instalments, leaving out type 7 and also type 12, which the first query
        ' already counts as paid.
        ScaduteInBiancoUscite = cl._sqlScalar_dec(sSQL)

        ' Each sum comes from cl._sqlScalar_dec, so the three terms combine as decimals.
        Return ScaduteInBiancoEntrate - ScaduteInBiancoUscite - TotalePagatoInBianco

    End Function

    ''' <summary>
    ''' Sorts by setting the Sort of the table's DefaultView and returns a new sorted copy. The Sort
    ''' stays set on the caller's DefaultView. Campo is a DataView sort expression such as a column
    ''' name optionally followed by DESC, and an unknown column throws.
    ''' </summary>
    Private Function OrdinaTabella(ByVal tabella As DataTable, ByVal Campo As String) As DataTable
        Dim dataView As DataView = tabella.DefaultView
        dataView.Sort = Campo
        OrdinaTabella = dataView.ToTable()
    End Function

    ''' <summary>
    ''' Handles both option buttons. It reloads the list for the checked type and resets the account
    ''' filter to 0, so an ID chosen from the other list is never applied. It also records which
    ''' ledger the next run builds.
    ''' </summary>
    Private Sub opzDocEntrataUscita_Click(sender As Object, e As EventArgs) Handles opzFornitore.Click, opzCliente.Click
        bitAvviaFiltro = False
        _FiltraPerIDAnagrafica = 0
        ' Click is raised after the clicked button has become checked, so this test sees the new
        ' choice.
        If opzCliente.Checked = True Then
            Call PopolacmbNominativo(Tipo_Contatto.Cliente)
        ElseIf opzFornitore.Checked = True Then
            Call PopolacmbNominativo(Tipo_Contatto.Fornitore)
        End If
        bitAvviaFiltro = True

        If opzCliente.Checked = True Then
            _FiltraPerCliente = True
        Else
            _FiltraPerCliente = False
        End If
    End Sub
    ''' <summary>
    ''' Keeps _FiltraPerIDAnagrafica in step with the selected account, and empty text means all
    ''' accounts. SelectedValue is an Object that is converted implicitly to Integer.
    ''' </summary>
    Private Sub cmbNominativo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNominativo.SelectedIndexChanged
        If bitAvviaFiltro Then
            If Len2(cmbNominativo.Text) = 0 Then
                _FiltraPerIDAnagrafica = 0
            Else
                _FiltraPerIDAnagrafica = cmbNominativo.SelectedValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs while the user types and applies the same rule as the selection handler, using Len
    ''' instead of Len2. An emptied box resets the filter to 0. Otherwise the filter takes whatever
    ''' SelectedValue the combo holds at that moment.
    ''' </summary>
    Private Sub cmbNominativo_TextUpdate(sender As Object, e As EventArgs) Handles cmbNominativo.TextUpdate
        If bitAvviaFiltro Then
            If Len(cmbNominativo.Text) = 0 Then
                _FiltraPerIDAnagrafica = 0
            Else
                _FiltraPerIDAnagrafica = cmbNominativo.SelectedValue
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the name-search dialog for the checked contact type, then reloads the list and
    ''' restores a selection. A non-zero intElementoSel after the dialog selects that account by ID;
    ''' otherwise the text typed before the search is put back. Any exception is caught and ignored,
    ''' which leaves the form as it was.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Dim intTContatto As Integer
        Dim strFiltro As String

        Try
            ' Reset before the dialog, so a value left by an earlier search is not read as this
            ' search's choice.
            intElementoSel = 0

            Dim frm_ricerca_Nominativi As New Form_RicercaNominativi

            If opzCliente.Checked = True Then
                intTContatto = Tipo_Contatto.Cliente
            ElseIf opzFornitore.Checked = True Then
                intTContatto = Tipo_Contatto.Fornitore
            End If

            frm_ricerca_Nominativi.Visualizza(Me, 0, intTContatto)
            frm_ricerca_Nominativi.ShowDialog()

            ' Saved before rebinding, because PopolacmbNominativo clears the combo text.
            strFiltro = cmbNominativo.Text
            bitAvviaFiltro = False
            Call PopolacmbNominativo(intTContatto)
            bitAvviaFiltro = True
            ' 0 means no account ID came back from the dialog.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strFiltro) = 0 Then
                    cmbNominativo.Text = Nothing
                Else
                    cmbNominativo.Text = strFiltro
                End If
            Else
                ' Setting SelectedValue raises SelectedIndexChanged with the gate open, which
                ' updates _FiltraPerIDAnagrafica.
                cmbNominativo.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes at once when no stage is running; otherwise it asks for confirmation first and
    ''' cancels the running stage. Rows already written stay in the work tables until the next load
    ''' or the next start deletes them.
    ''' </summary>
    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnCloseCL.Click
        If Thread_Elaborazione.IsBusy = False AndAlso ThreadMovimenti.IsBusy = False AndAlso ThreadReport.IsBusy = False Then
            Me.Close()
        Else
            If MessageBox.Show("Fermare la procedura non annullerà l'associazione degli articoli eseguita fino a questo momento." & vbCrLf &
                vbCrLf &
                vbCrLf &
                "Vuoi fermarla comunque?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If Me.Thread_Elaborazione.IsBusy = True Then
                    If Me.Thread_Elaborazione.WorkerSupportsCancellation = True Then
                        ' CancelAsync only sets CancellationPending on the worker. The form closes
                        ' right after the request.
                        Me.Thread_Elaborazione.CancelAsync()
                    End If
                End If
                lblAvanzamento.Visible = False
                ProgressBar1.Visible = False
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rewrites a cell value as month/day/two-digit year, without zero padding. The value is parsed
    ''' with the current culture. When parsing fails, FormattingApplied is set to False and the
    ''' value is left for any other formatting handler.
    ''' </summary>
    Private Shared Sub ShortFormDateFormat(ByVal formatting As DataGridViewCellFormattingEventArgs)
        If formatting.Value IsNot Nothing Then
            Try
                Dim shortDateString As New StringBuilder()
                Dim inputDate = DateTime.Parse(formatting.Value.ToString())

                shortDateString.Append(inputDate.Month)
                shortDateString.Append("/")
                shortDateString.Append(inputDate.Day)
                shortDateString.Append("/")
                ' Substring(2) drops the first two characters of the year text, which keeps the
                ' last two digits of a four-digit year.
                shortDateString.Append(inputDate.Year.ToString().Substring(2))

                formatting.Value = shortDateString.ToString()
                formatting.FormattingApplied = True
            Catch ex As FormatException
                ' Set to false in case there are other handlers interested trying to
                ' format this DataGridViewCellFormattingEventArgs instance.
                formatting.FormattingApplied = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the print preview as a modal dialog owned by this form and passes it the current
    ''' bsDati, which is Nothing until a run has completed.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click

        Dim formStampa As New StampaGestPartite() With {
            .Owner = Me
        }
        formStampa.StampaProspetto(bsDati)
        formStampa.ShowDialog()

    End Sub

    ''' <summary>
    ''' Starts the three-stage run. It sets the period and the mode, discards the previous report,
    ''' empties all four work tables and starts Thread_Elaborazione. Clicks while the first stage is
    ''' busy do nothing, and exceptions are caught and shown in a message box.
    ''' </summary>
    Private Sub btnAvviaElab_Click(sender As Object, e As EventArgs) Handles btnAvviaElab.Click
        Try
            'avvia thread di elaborazione asincrona
            If Me.Thread_Elaborazione.IsBusy = False Then
                ProgressBar1.Visible = True
                lblAvanzamento.Visible = True
                lblCompletato.Visible = False
                ProgressBar1.Value = 0
                ' .Date drops the time of day, so the date filters compare against midnight of the
                ' chosen day.
                DATAFINALE = dteDataRif.Value.Date
                ' AddYears(-1) moves a leap day to the last day of February of the earlier year.
                ' The period is always one calendar year long.
                DATAINIZIALE = DATAFINALE.AddYears(-1).Date
                If opzCliente.Checked = True Then
                    _FiltraPerCliente = True
                Else
                    _FiltraPerCliente = False
                End If
                ' Detaches the table and drops its old rows, so the new report does not add to the
                ' previous one and ThreadReport can add the table back.
                If dsElenco.Tables.Contains("TabReportDareAvere") Then
                    dsElenco.Tables.Remove(dtReportDareAvere)
                    dtReportDareAvere.Rows.Clear()
                End If

                ' With nothing selected, SelectedValue is Nothing, and Nothing compares equal to 0
                ' here, so the filter falls back to all accounts.
                If cmbNominativo.SelectedValue = 0 Then
                    _FiltraPerIDAnagrafica = 0
                End If
                ' Clears the rows of any tables still in the DataSet.
                dsElenco.Clear()
                'Pulire la tabella creata SALDO_INIZIALE_CLIENTI&strCodHD e SALDO_INIZIALE_FORNITORI&strCodHD 
                cl._sql_comando("DELETE FROM SALDO_INIZIALE_CLIENTI" & strCodHD, "")
                ' Both pairs of tables are emptied whatever the mode. The first stage decides
                ' between insert and update by looking for existing rows. The last pass of the
                ' second stage picks accounts by what is already in the report table. Leftover
                ' rows would mix into both.
                cl._sql_comando("DELETE FROM SALDO_INIZIALE_FORNITORI" & strCodHD, "")
                cl._sql_comando("DELETE FROM REPORTCLIENTI" & strCodHD, "")
                cl._sql_comando("DELETE FROM REPORTFORNITORI" & strCodHD, "")
                ' Thread_Elaborazione_RunWorkerCompleted starts ThreadMovimenti, and that stage's
                ' completion starts ThreadReport.
                Thread_Elaborazione.RunWorkerAsync()
            End If
        Catch ex As Exception
            ProgressBar1.Visible = False
            lblAvanzamento.Visible = False
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Maps a document type code to a display name in Italian. Type 2 is split further by the
    ''' document code FIMM, FACC or FNDA. Any other combination returns Nothing, because
    ''' strTipoDocumento is never assigned.
    ''' </summary>
    Public Function RecuperaNOmeDoc(intiDTipologiaDoc As Integer, strCodDocumento As String) As String
        Dim strTipoDocumento As String
        Select Case intiDTipologiaDoc
            Case 2
                If strCodDocumento = "FIMM" Then
                    strTipoDocumento = "Fattura Immediata"
                End If
                If strCodDocumento = "FACC" Then
                    strTipoDocumento = "Fattura Accompagnatoria"
                End If
                If strCodDocumento = "FNDA" Then
                    strTipoDocumento = "Nota di Addebito"
                End If
            Case 8
                strTipoDocumento = "Vendita a Banco"
            Case 9
                strTipoDocumento = "Ricevuta Fiscale"
            Case 10
                strTipoDocumento = "Reg. Fattura con carico magazzino"
            Case 3
                strTipoDocumento = "Reg. Fatt. da Fornitore"
            Case 12
                strTipoDocumento = "Nota di Credito"
            Case 13
                strTipoDocumento = "Reg. Nota di Accredito da Fornitore"
        End Select
        Return strTipoDocumento
    End Function

    'THREAD DI ELABORAZIONE ASINCRONA
    Private Sub Thread_Elaborazione_DoWork(sender As Object, e As DoWorkEventArgs) Handles Thread_Elaborazione.DoWork
        ' First stage: builds each account's opening balance from rows dated up to DATAINIZIALE.
        ' For customers it runs three passes in order: document type 2, then type 12, then the net
        ' cash-book amount. For suppliers it runs one pass over types 3, 10 and 13, then the
        ' cash-book. Each later pass reads back the total that an earlier pass wrote into the same
        ' work table row, so the passes cannot be reordered.
        Dim sSQL As String
        Dim sqlSaldoIniCliente As String
        Dim sqlSaldoIniNotaCredCliente As String
        Dim sqlMovimentiDurantQuestAnno As String
        Dim sqlSaldoIniFornitore As String
        Dim sqlMovimentiDurantQuestAnno_Forni As String
        Dim ModifStr As String = " "
        Dim ModifStr2 As String = " "

        ' The filter is built in two forms: an unqualified one for the single-table queries and
        ' one qualified with TabDocumenti for the joins.
        If _FiltraPerIDAnagrafica <> 0 Then
            ModifStr = " AND (IDAnagrafica = '" & _FiltraPerIDAnagrafica & "')"
            ModifStr2 = " AND (TabDocumenti.IDAnagrafica = '" & _FiltraPerIDAnagrafica & "')"
        End If

        'QUERRY PER CLIENTI
        sqlSaldoIniCliente = "SELECT IDAnagrafica, SUM(TotaleIvato) AS SommaDiTotaleIvato FROM TabDocumenti WHERE TipoDocumento = 2 " & FiltroDataFinoA("DataDocumento", DATAINIZIALE) & ModifStr & " GROUP BY IDAnagrafica"

        ' Same grouped sum as the type-2 query, for type 12. It feeds the second customer pass.
        sqlSaldoIniNotaCredCliente = "SELECT IDAnagrafica, SUM(TotaleIvato) AS SommaDiTotaleIvato FROM TabDocumenti WHERE TipoDocumento = 12 " & FiltroDataFinoA("DataDocumento", DATAINIZIALE) & ModifStr & " GROUP BY IDAnagrafica"

        ' Net cash-book amount per account, Entrate minus Uscite, over entries linked to type 2 or
        ' 12 documents and filtered on the entry Data. Example: Entrate 500 and Uscite 100 give
        ' differenzamovimenti 400.
        sqlMovimentiDurantQuestAnno = "SELECT TabDocumenti.IDAnagrafica, SUM(TabPrimaNotaContabile.Entrate) AS SommaDiEntrate, SUM(TabPrimaNotaContabile.Uscite) AS SommaDiUscite, SUM(TabPrimaNotaContabile.Entrate) - SUM(TabPrimaNotaContabile.Uscite) AS differenzamovimenti FROM TabDocumenti INNER JOIN TabPrimaNotaContabile ON TabDocumenti.IDDocumento = TabPrimaNotaContabile.IDDocumento WHERE TabDocumenti.TipoDocumento IN (2, 12) " & FiltroDataFinoA("TabPrimaNotaContabile.Data", DATAINIZIALE) & ModifStr2 & " GROUP BY TabDocumenti.IDAnagrafica "

        'QUERRY PER FORNITORI
        sqlSaldoIniFornitore = "SELECT IDAnagrafica, SUM(TotaleIvato) AS SommaDiTotaleIvato FROM TabDocumenti WHERE TipoDocumento IN (3, 10, 13) " & FiltroDataFinoA("DataDocumento", DATAINIZIALE) & ModifStr & " GROUP BY IDAnagrafica"

        ' For suppliers the net is reversed, Uscite minus Entrate. An outgoing payment of 600
        ' gives differenzamovimenti 600.
        sqlMovimentiDurantQuestAnno_Forni = "SELECT TabDocumenti.IDAnagrafica, SUM(TabPrimaNotaContabile.Entrate) AS SommaDiEntrate, SUM(TabPrimaNotaContabile.Uscite) AS SommaDiUscite, SUM(TabPrimaNotaContabile.Uscite) - SUM(TabPrimaNotaContabile.Entrate) AS differenzamovimenti FROM TabDocumenti INNER JOIN TabPrimaNotaContabile ON TabDocumenti.IDDocumento = TabPrimaNotaContabile.IDDocumento WHERE TabDocumenti.TipoDocumento IN (3, 10, 13) " & FiltroDataFinoA("TabPrimaNotaContabile.Data", DATAINIZIALE) & ModifStr2 & " GROUP BY TabDocumenti.IDAnagrafica "



        If _FiltraPerCliente Then
            'QUERRY PER I SALDI INIZIALI DEI CLIENTI
            'DELETE FROM SALDO_INIZIALE_CLIENTI BEFORE STARTING BACKGROUD FILLING ( DURANT QUESTA ELABORAZIONE CICLO READER IDANAGRAFICA DEI CLIENTI E FILLING RECORD)

            Dim DireaderSaldoIniziale As SqlDataReader =
                cl._command_for_SqlDataReader(sqlSaldoIniCliente).ExecuteReader(CommandBehavior.CloseConnection)
            ' Progress total for this stage: the account groups of the type-2 and type-12 passes plus the
            ' number of accounts with cash-book rows.
            Dim righeDaelaborareSaldoIniz As Integer = cl._sqlScalar_int("select count(*) from(" & sqlMovimentiDurantQuestAnno & ") AS src")
            ' Set before the first ReportProgress, because the progress handler reads it as the
            ' bar maximum.
            _RigheElaborate = cl._sqlScalar_int("select count(*) from(" & sqlSaldoIniCliente & ") AS src") + cl._sqlScalar_int("select count(*) from(" & sqlSaldoIniNotaCredCliente & ") AS src") + righeDaelaborareSaldoIniz
            Dim CountSaldoIni As Integer = 0

            ' First customer pass. TOTALEMOVA gets the type-2 sum, and TOTALEMOVD comes from any
            ' row already stored for the account. SALDOINIZIALE is TOTALEMOVA minus TOTALEMOVD.
            ' Example: a type-2 sum of 1000 and no stored TOTALEMOVD gives 1000 / 0 / 1000.
            While Not Thread_Elaborazione.CancellationPending AndAlso DireaderSaldoIniziale.Read
                Dim intIDANAGRAFICA As Integer
                Dim curTotaleDocFatt As Decimal
                Dim curTotaleDocNotaCred As Decimal
                ' The reader values are Objects converted implicitly; a NULL IDAnagrafica throws
                ' and ends the stage.
                intIDANAGRAFICA = DireaderSaldoIniziale("IDAnagrafica")
                curTotaleDocFatt = DireaderSaldoIniziale("sommaditotaleivato")


                'prendere il valore TOTALE MOVIMENTI DARE E AVERE dal DB di questo anno ( fattura emessa + entrate - (fattura emessa + uscite(girocontoincludere?))
                curTotaleDocNotaCred = cl._sqlScalar_dec("SELECT TOTALEMOVD FROM SALDO_INIZIALE_CLIENTI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")
                Dim intANNORIFERIMENTO = DATAFINALE.Year
                ' Insert or update keyed on IDANAGRAFICA, so each account keeps a single row
                ' through all the passes.
                If cl._sqlScalar_int("SELECT COUNT(IDAnagrafica) FROM SALDO_INIZIALE_CLIENTI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'") = 0 Then
                    sSQL = "INSERT INTO SALDO_INIZIALE_CLIENTI" & strCodHD &
                            " ([IDANAGRAFICA],[TOTALEMOVA],[TOTALEMOVD],[SALDOINIZIALE],[ANNORIFERIMENTO])" &
                            " VALUES" &
                            " (@IDANAGRAFICA, @TOTALEMOVA, @TOTALEMOVD, @SALDOINIZIALE, @ANNORIFERIMENTO) "
                Else
                    sSQL = "UPDATE SALDO_INIZIALE_CLIENTI" & strCodHD &
                            " SET" &
                            " [IDANAGRAFICA] = @IDANAGRAFICA" &
                            " ,[TOTALEMOVA] = @TOTALEMOVA" &
                            " ,[TOTALEMOVD] = @TOTALEMOVD" &
                            " ,[SALDOINIZIALE] = @SALDOINIZIALE" &
                            " ,[ANNORIFERIMENTO] = @ANNORIFERIMENTO " &
                            " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'"
                End If

                ' The amounts travel as parameters, while the account ID in the WHERE clause of
                ' the update is part of the SQL text.
                Dim cmdFatt As SqlCommand = cl._command_for_SqlCommand(sSQL)
                cmdFatt.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                cmdFatt.Parameters.AddWithValue("@TOTALEMOVA", curTotaleDocFatt)
                cmdFatt.Parameters.AddWithValue("@TOTALEMOVD", curTotaleDocNotaCred)
                cmdFatt.Parameters.AddWithValue("@SALDOINIZIALE", curTotaleDocFatt - curTotaleDocNotaCred)
                cmdFatt.Parameters.AddWithValue("@ANNORIFERIMENTO", intANNORIFERIMENTO)

                ' Each command opens and closes its own connection. A failure shows its
                ' message and the loop moves on to the next account, so that account's row
                ' keeps whatever an earlier pass wrote.
                EseguiComando(cmdFatt)
                ' The counter continues through all the passes of this stage, so the bar moves
                ' forward without restarting.
                CountSaldoIni += 1
                Thread_Elaborazione.ReportProgress(CountSaldoIni)
            End While
            DireaderSaldoIniziale.Close()

            'QUERRY PER LE NOTE DI CREDITO DEI CLIENTI
            Dim DireaderNoteCreditoCliente As SqlDataReader =
                cl._command_for_SqlDataReader(sqlSaldoIniNotaCredCliente).ExecuteReader(CommandBehavior.CloseConnection)

            ' Second customer pass. TOTALEMOVD is replaced by the type-12 sum, and TOTALEMOVA is
            ' read back from the first pass. Continuing the example, a type-12 sum of 200 gives
            ' 1000 / 200 / 800. An account that has only type-12 documents gets a newly inserted
            ' row.
            While Not Thread_Elaborazione.CancellationPending AndAlso DireaderNoteCreditoCliente.Read
                Dim intIDANAGRAFICA As Integer
                Dim curTotaleNotaCred As Decimal
                Dim curTotaleMovA As Decimal
                intIDANAGRAFICA = DireaderNoteCreditoCliente("IDAnagrafica")
                curTotaleNotaCred = DireaderNoteCreditoCliente("sommaditotaleivato")

                curTotaleMovA = cl._sqlScalar_dec("SELECT TOTALEMOVA FROM SALDO_INIZIALE_CLIENTI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")
                Dim intANNORIFERIMENTO = DATAFINALE.Year
                If cl._sqlScalar_int("SELECT COUNT(IDAnagrafica) FROM SALDO_INIZIALE_CLIENTI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'") = 0 Then
                    sSQL = "INSERT INTO SALDO_INIZIALE_CLIENTI" & strCodHD &
                            " ([IDANAGRAFICA],[TOTALEMOVA],[TOTALEMOVD],[SALDOINIZIALE],[ANNORIFERIMENTO])" &
                            " VALUES" &
                            " (@IDANAGRAFICA, @TOTALEMOVA, @TOTALEMOVD, @SALDOINIZIALE, @ANNORIFERIMENTO) "
                Else
                    sSQL = "UPDATE SALDO_INIZIALE_CLIENTI" & strCodHD &
                            " SET" &
                            " [IDANAGRAFICA] = @IDANAGRAFICA" &
                            " ,[TOTALEMOVA] = @TOTALEMOVA" &
                            " ,[TOTALEMOVD] = @TOTALEMOVD" &
                            " ,[SALDOINIZIALE] = @SALDOINIZIALE" &
                            " ,[ANNORIFERIMENTO] = @ANNORIFERIMENTO " &
                            " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'"
                End If

                Dim cmdNotaCred As SqlCommand = cl._command_for_SqlCommand(sSQL)
                cmdNotaCred.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                cmdNotaCred.Parameters.AddWithValue("@TOTALEMOVA", curTotaleMovA)
                cmdNotaCred.Parameters.AddWithValue("@TOTALEMOVD", curTotaleNotaCred)
                cmdNotaCred.Parameters.AddWithValue("@SALDOINIZIALE", curTotaleMovA - curTotaleNotaCred)
                cmdNotaCred.Parameters.AddWithValue("@ANNORIFERIMENTO", intANNORIFERIMENTO)

                EseguiComando(cmdNotaCred)
                CountSaldoIni += 1
                Thread_Elaborazione.ReportProgress(CountSaldoIni)
            End While
            DireaderNoteCreditoCliente.Close()

            'QUERRY PER I MOVIMENTI IN DARE E AVERE DI QUESTO ANNO DEI CLIENTI
            Dim DireaderMovimentiDurantQuestAnno_cliente As SqlDataReader =
                cl._command_for_SqlDataReader(sqlMovimentiDurantQuestAnno).ExecuteReader(CommandBehavior.CloseConnection)

            ' Third customer pass, which folds the net cash-book amount into one of the two
            ' totals. Its sign decides which total changes and which columns the statement writes.
            While Not Thread_Elaborazione.CancellationPending AndAlso DireaderMovimentiDurantQuestAnno_cliente.Read
                Dim intIDANAGRAFICA As Integer
                Dim curTotaleDocFatt As Decimal
                Dim curTotaleDocNotaCred As Decimal
                intIDANAGRAFICA = DireaderMovimentiDurantQuestAnno_cliente("IDAnagrafica")
                curTotaleDocFatt = DireaderMovimentiDurantQuestAnno_cliente("differenzamovimenti")

                'prendere il valore dal DB TOTALE MOVIMENTI   ( fattura emessa + entrate - (fattura emessa + uscite(girocontoincludere?))
                curTotaleDocNotaCred = cl._sqlScalar_dec("SELECT TOTALEMOVD FROM SALDO_INIZIALE_CLIENTI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")
                Dim SAldoIniDB As Decimal = cl._sqlScalar_dec("SELECT TOTALEMOVA FROM SALDO_INIZIALE_CLIENTI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")
                Dim intANNORIFERIMENTO = DATAFINALE.Year
                Dim conteggioRec As Integer = cl._sqlScalar_int("SELECT COUNT(IDAnagrafica) FROM SALDO_INIZIALE_CLIENTI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")

                Dim sTotDare As Decimal
                Dim sTotAvere As Decimal
                Dim sSalIni As Decimal

                ' A non-negative net is added to TOTALEMOVD, and SALDOINIZIALE becomes TOTALEMOVA
                ' minus the new total. Continuing the example, a net of 500 gives TOTALEMOVD 700
                ' and SALDOINIZIALE 1000 - 700 = 300.
                If curTotaleDocFatt >= 0 Then
                    sTotAvere = SAldoIniDB
                    sTotDare = curTotaleDocNotaCred + curTotaleDocFatt
                    sSalIni = SAldoIniDB - sTotDare
                    ' This insert names only TOTALEMOVD, SALDOINIZIALE and the year, so a new row
                    ' leaves TOTALEMOVA empty. The second stage reads only SALDOINIZIALE.
                    If conteggioRec = 0 Then
                        sSQL = "INSERT INTO SALDO_INIZIALE_CLIENTI" & strCodHD &
                                " ([IDANAGRAFICA],[TOTALEMOVD],[SALDOINIZIALE],[ANNORIFERIMENTO])" &
                                " VALUES" &
                                " (@IDANAGRAFICA, @TOTALEMOVD, @SALDOINIZIALE, @ANNORIFERIMENTO) "
                    Else
                        sSQL = "UPDATE SALDO_INIZIALE_CLIENTI" & strCodHD &
                             " SET" &
                             " [IDANAGRAFICA] = @IDANAGRAFICA" &
                             " ,[TOTALEMOVD] = @TOTALEMOVD" &
                             " ,[SALDOINIZIALE] = @SALDOINIZIALE" &
                             " ,[ANNORIFERIMENTO] = @ANNORIFERIMENTO " &
                             " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'"
                    End If

                    Dim cmdFatt As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdFatt.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdFatt.Parameters.AddWithValue("@TOTALEMOVD", sTotDare)
                    cmdFatt.Parameters.AddWithValue("@SALDOINIZIALE", sSalIni)
                    cmdFatt.Parameters.AddWithValue("@ANNORIFERIMENTO", intANNORIFERIMENTO)

                    EseguiComando(cmdFatt)
                Else
                    ' A negative net is subtracted from TOTALEMOVA, which raises it. Example: with 1000 /
                    ' 200 and a net of -100, TOTALEMOVA becomes 1100 and SALDOINIZIALE 1100 - 200 =
                    ' 900.
                    sTotDare = curTotaleDocNotaCred
                    sTotAvere = SAldoIniDB - curTotaleDocFatt
                    sSalIni = sTotAvere - curTotaleDocNotaCred

                    If conteggioRec = 0 Then
                        sSQL = "INSERT INTO SALDO_INIZIALE_CLIENTI" & strCodHD &
                                "([IDANAGRAFICA],[TOTALEMOVA],[SALDOINIZIALE],[ANNORIFERIMENTO])" &
                                " VALUES" &
                                " (@IDANAGRAFICA, @TOTALEMOVA, @SALDOINIZIALE, @ANNORIFERIMENTO) "
                    Else
                        sSQL = "UPDATE SALDO_INIZIALE_CLIENTI" & strCodHD &
                                " SET" &
                                " [IDANAGRAFICA] = @IDANAGRAFICA" &
                                " ,[TOTALEMOVA] = @TOTALEMOVA" &
                                " ,[SALDOINIZIALE] = @SALDOINIZIALE" &
                                " ,[ANNORIFERIMENTO] = @ANNORIFERIMENTO " &
                                " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'"
                    End If

                    Dim cmdFatt As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdFatt.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdFatt.Parameters.AddWithValue("@TOTALEMOVA", sTotAvere)
                    cmdFatt.Parameters.AddWithValue("@TOTALEMOVD", sTotDare)
                    cmdFatt.Parameters.AddWithValue("@SALDOINIZIALE", sSalIni)
                    cmdFatt.Parameters.AddWithValue("@ANNORIFERIMENTO", intANNORIFERIMENTO)

                    EseguiComando(cmdFatt)
                End If


                CountSaldoIni += 1
                Thread_Elaborazione.ReportProgress(CountSaldoIni)
            End While
            DireaderMovimentiDurantQuestAnno_cliente.Close()
        Else
            'QUERRY PER I SALDI INIZIALI DEI FORNITORI
            Dim DireaderSaldoInizialeForn As SqlDataReader =
                cl._command_for_SqlDataReader(sqlSaldoIniFornitore).ExecuteReader(CommandBehavior.CloseConnection)
            ' Progress total for suppliers: the account groups of the first supplier pass plus the
            ' number of accounts with cash-book rows.
            Dim righeDaelaborareSaldoIniz As Integer = cl._sqlScalar_int("select count(*) from(" & sqlMovimentiDurantQuestAnno_Forni & ") AS src")
            _RigheElaborate = cl._sqlScalar_int("select count(*) from(" & sqlSaldoIniFornitore & ") AS src") + righeDaelaborareSaldoIniz
            Dim CountSaldoIniForn As Integer = 0

            ' First supplier pass. TOTALEMOVA gets the combined sum of types 3, 10 and 13,
            ' TOTALEMOVD comes from any stored row, and SALDOINIZIALE is the difference. Example:
            ' documents worth 1500 give 1500 / 0 / 1500.
            While Not Thread_Elaborazione.CancellationPending AndAlso DireaderSaldoInizialeForn.Read
                Dim intIDANAGRAFICA As Integer
                Dim curTotaleDocFatt As Decimal
                Dim curTotaleDocNotaCred As Decimal
                intIDANAGRAFICA = DireaderSaldoInizialeForn("IDAnagrafica")
                curTotaleDocFatt = DireaderSaldoInizialeForn("sommaditotaleivato")


                'prendere il valore TOTALE MOVIMENTI DARE E AVERE dal DB di questo anno ( fattura emessa + entrate - (fattura emessa + uscite(girocontoincludere?))
                curTotaleDocNotaCred = cl._sqlScalar_dec("SELECT TOTALEMOVD FROM SALDO_INIZIALE_FORNITORI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")
                Dim intANNORIFERIMENTO = DATAFINALE.Year
                If cl._sqlScalar_int("SELECT COUNT(IDAnagrafica) FROM SALDO_INIZIALE_FORNITORI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'") = 0 Then
                    sSQL = "INSERT INTO SALDO_INIZIALE_FORNITORI" & strCodHD &
                            " ([IDANAGRAFICA],[TOTALEMOVA],[TOTALEMOVD],[SALDOINIZIALE],[ANNORIFERIMENTO])" &
                            " VALUES" &
                            " (@IDANAGRAFICA, @TOTALEMOVA, @TOTALEMOVD, @SALDOINIZIALE, @ANNORIFERIMENTO) "
                Else
                    sSQL = "UPDATE SALDO_INIZIALE_FORNITORI" & strCodHD &
                            " SET" &
                            " [IDANAGRAFICA] = @IDANAGRAFICA" &
                            " ,[TOTALEMOVA] = @TOTALEMOVA" &
                            " ,[TOTALEMOVD] = @TOTALEMOVD" &
                            " ,[SALDOINIZIALE] = @SALDOINIZIALE" &
                            " ,[ANNORIFERIMENTO] = @ANNORIFERIMENTO " &
                            " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'"
                End If

                Dim cmdFatt As SqlCommand = cl._command_for_SqlCommand(sSQL)
                cmdFatt.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                cmdFatt.Parameters.AddWithValue("@TOTALEMOVA", curTotaleDocFatt)
                cmdFatt.Parameters.AddWithValue("@TOTALEMOVD", curTotaleDocNotaCred)
                cmdFatt.Parameters.AddWithValue("@SALDOINIZIALE", curTotaleDocFatt - curTotaleDocNotaCred)
                cmdFatt.Parameters.AddWithValue("@ANNORIFERIMENTO", intANNORIFERIMENTO)

                EseguiComando(cmdFatt)
                CountSaldoIniForn += 1
                Thread_Elaborazione.ReportProgress(CountSaldoIniForn)
            End While
            DireaderSaldoInizialeForn.Close()

            'QUERRY PER I MOVIMENTI IN DARE E AVERE DI QUESTO ANNO DEI FORNITORI
            Dim DireaderMovimentiDurantQuestAnno_fornitore As SqlDataReader =
                cl._command_for_SqlDataReader(sqlMovimentiDurantQuestAnno_Forni).ExecuteReader(CommandBehavior.CloseConnection)

            ' Second supplier pass, applying the customer rule to Uscite minus Entrate. Example:
            ' with 1500 / 0, payments of 600 give TOTALEMOVD 600 and SALDOINIZIALE 900. A net of
            ' -100 would instead give TOTALEMOVA 1600 and SALDOINIZIALE 1600.
            While Not Thread_Elaborazione.CancellationPending AndAlso DireaderMovimentiDurantQuestAnno_fornitore.Read
                Dim intIDANAGRAFICA As Integer
                Dim curTotaleDocAvere As Decimal
                Dim curTotaleDocDare As Decimal
                intIDANAGRAFICA = DireaderMovimentiDurantQuestAnno_fornitore("IDAnagrafica")
                curTotaleDocAvere = DireaderMovimentiDurantQuestAnno_fornitore("differenzamovimenti")

                'prendere il valore dal DB TOTALE MOVIMENTI   ( fattura emessa + entrate - (fattura emessa + uscite(girocontoincludere?))
                curTotaleDocDare = cl._sqlScalar_dec("SELECT TOTALEMOVD FROM SALDO_INIZIALE_FORNITORI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")
                Dim SAldoIniDB As Decimal = cl._sqlScalar_dec("SELECT TOTALEMOVA FROM SALDO_INIZIALE_FORNITORI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")
                Dim intANNORIFERIMENTO = DATAFINALE.Year
                Dim conteggioRec As Integer = cl._sqlScalar_int("SELECT COUNT(IDAnagrafica) FROM SALDO_INIZIALE_FORNITORI" & strCodHD & " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'")

                Dim sTotDare As Decimal
                Dim sTotAvere As Decimal
                Dim sSalIni As Decimal

                If curTotaleDocAvere >= 0 Then
                    sTotAvere = SAldoIniDB
                    sTotDare = curTotaleDocDare + curTotaleDocAvere
                    sSalIni = SAldoIniDB - sTotDare

                    If conteggioRec = 0 Then
                        sSQL = "INSERT INTO SALDO_INIZIALE_FORNITORI" & strCodHD &
                                " ([IDANAGRAFICA],[TOTALEMOVD],[SALDOINIZIALE],[ANNORIFERIMENTO])" &
                                " VALUES" &
                                " (@IDANAGRAFICA, @TOTALEMOVD, @SALDOINIZIALE, @ANNORIFERIMENTO) "
                    Else
                        sSQL = "UPDATE SALDO_INIZIALE_FORNITORI" & strCodHD &
                             " SET" &
                             " [IDANAGRAFICA] = @IDANAGRAFICA" &
                             " ,[TOTALEMOVD] = @TOTALEMOVD" &
                             " ,[SALDOINIZIALE] = @SALDOINIZIALE" &
                             " ,[ANNORIFERIMENTO] = @ANNORIFERIMENTO " &
                             " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'"
                    End If

                    Dim cmdFatt As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdFatt.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdFatt.Parameters.AddWithValue("@TOTALEMOVD", sTotDare)
                    cmdFatt.Parameters.AddWithValue("@SALDOINIZIALE", sSalIni)
                    cmdFatt.Parameters.AddWithValue("@ANNORIFERIMENTO", intANNORIFERIMENTO)

                    EseguiComando(cmdFatt)
                Else
                    sTotDare = curTotaleDocDare
                    sTotAvere = SAldoIniDB - curTotaleDocAvere
                    sSalIni = sTotAvere - curTotaleDocDare

                    If conteggioRec = 0 Then
                        sSQL = "INSERT INTO SALDO_INIZIALE_FORNITORI" & strCodHD &
                                " ([IDANAGRAFICA],[TOTALEMOVA],[SALDOINIZIALE],[ANNORIFERIMENTO])" &
                                " VALUES" &
                                " (@IDANAGRAFICA, @TOTALEMOVA, @SALDOINIZIALE, @ANNORIFERIMENTO) "
                    Else
                        sSQL = "UPDATE SALDO_INIZIALE_FORNITORI" & strCodHD &
                            " SET" &
                            " [IDANAGRAFICA] = @IDANAGRAFICA" &
                            " ,[TOTALEMOVA] = @TOTALEMOVA" &
                            " ,[SALDOINIZIALE] = @SALDOINIZIALE" &
                            " ,[ANNORIFERIMENTO] = @ANNORIFERIMENTO " &
                            " WHERE IDANAGRAFICA = '" & intIDANAGRAFICA & "'"
                    End If

                    Dim cmdFatt As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdFatt.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdFatt.Parameters.AddWithValue("@TOTALEMOVA", sTotAvere)
                    cmdFatt.Parameters.AddWithValue("@TOTALEMOVD", sTotDare)
                    cmdFatt.Parameters.AddWithValue("@SALDOINIZIALE", sSalIni)
                    cmdFatt.Parameters.AddWithValue("@ANNORIFERIMENTO", intANNORIFERIMENTO)

                    EseguiComando(cmdFatt)
                End If

                CountSaldoIniForn += 1
                Thread_Elaborazione.ReportProgress(CountSaldoIniForn)
            End While
            DireaderMovimentiDurantQuestAnno_fornitore.Close()

        End If
        e.Cancel = Thread_Elaborazione.CancellationPending
    End Sub

    ''' <summary>
    ''' Returns how many rows of dt have the given IDANAGRAFICA; 0 means the account is absent. The
    ''' ID is compared as a quoted literal, which matches string columns such as those of
    ''' dtReportDareAvere.
    ''' </summary>
    Public Function VerificaIDAnagrInDt(intIDAnagraf As Integer, dt As DataTable) As Integer
        Dim strSel As String = "IDANAGRAFICA = '"
        strSel = "IDANAGRAFICA  = '" & intIDAnagraf & "'"
        Dim dataRow() As DataRow = dt.Select(strSel)
        Return dataRow.Length
    End Function
    ''' <summary>
    ''' Progress handler for the first stage. A report of 0 shows 1 of 1; any other value uses
    ''' _RigheElaborate as the maximum. If the count goes past the maximum, the ProgressBar throws
    ''' ArgumentOutOfRangeException, the empty Catch absorbs it, and the bar keeps its last value.
    ''' </summary>
    Private Sub Thread_Elaborazione_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles Thread_Elaborazione.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True
            If e.ProgressPercentage = 0 Then
                ProgressBar1.Maximum = 1
                ProgressBar1.Value = 1
                lblAvanzamento.Text = "Stato elaborazione: 1 su 1"
            Else
                ProgressBar1.Maximum = _RigheElaborate
                ProgressBar1.Value = e.ProgressPercentage
                Dim conta As Integer = e.ProgressPercentage
                lblAvanzamento.Text = "Stato elaborazione: " & conta & " su " & _RigheElaborate
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' After the first stage, a cancelled run only shows a warning and a failed run shows its error. Otherwise "Completato!" is
    ''' shown for 1.5 seconds and then the second stage starts.
    ''' </summary>
    Private Sub Thread_Elaborazione_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Thread_Elaborazione.RunWorkerCompleted

        If (e.Cancelled) Then
            MessageBox.Show("Operazione Annullata!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf e.Error IsNot Nothing Then
            ProgressBar1.Visible = False
            lblAvanzamento.Visible = False
            MessageBox.Show(e.Error.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            lblCompletato.Visible = True
            wait(1.5)
            ' Chiudi may be clicked during the pause: the next stage is then not started.
            If Me.IsDisposed Then Exit Sub
            ProgressBar1.Visible = False
            lblAvanzamento.Visible = False
            lblCompletato.Visible = False
            ProgressBar1.Value = 0

            'avvia thread associa articoli
            If Me.ThreadMovimenti.IsBusy = False Then
                ProgressBar1.Visible = True
                lblAvanzamento.Visible = True
                lblCompletato.Visible = False
                ProgressBar1.Value = 0
                ' The period is read from the picker again here. The opening balances and the
                ' movements cover the same year only if the date was not changed while the first
                ' stage ran.
                DATAFINALE = dteDataRif.Value.Date
                DATAINIZIALE = DATAFINALE.AddYears(-1).Date
                If opzCliente.Checked = True Then
                    _FiltraPerCliente = True
                Else
                    _FiltraPerCliente = False
                End If
                ' Reset so that no report from the new stage is drawn against the first stage's
                ' total before ThreadMovimenti sets its own.
                _RigheElaborate = 0
                ThreadMovimenti.RunWorkerAsync()
            End If
        End If


    End Sub
    ''' <summary>
    ''' Pauses without freezing the window. Timer returns the seconds since midnight, and DoEvents
    ''' keeps painting and input flowing, so events such as button clicks can run during the pause.
    ''' </summary>
    Public Sub wait(seconds As Single)
        Static start As Single
        start = Microsoft.VisualBasic.Timer
        Do While Microsoft.VisualBasic.Timer < start + seconds
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Closing the window asks the running stage to cancel.
    ''' </summary>
    Private Sub FrmGestPartite_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.Thread_Elaborazione.IsBusy = True Then
            If Me.Thread_Elaborazione.WorkerSupportsCancellation = True Then
                Me.Thread_Elaborazione.CancelAsync()
            End If
        End If
        If Me.ThreadMovimenti.IsBusy = True Then Me.ThreadMovimenti.CancelAsync()
        If Me.ThreadReport.IsBusy = True Then Me.ThreadReport.CancelAsync()

    End Sub

    ''' <summary>
    ''' Runs one of the ledger's commands on its own connection, opened for it and closed
    ''' again whatever happens; a failure shows its message and the caller goes on.
    ''' </summary>
    Private Sub EseguiComando(cmd As SqlCommand)
        Try
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try
    End Sub

    '---------------------------------PRIMA NOTA CONTABILE----------------------------------------
    'THREAD DI ELABORAZIONE ASINCRONA
    Private Sub ThreadMovimenti_DoWork(sender As Object, e As DoWorkEventArgs) Handles ThreadMovimenti.DoWork
        ' Second stage: fills the report table in a fixed order of passes: opening rows from the
        ' opening-balance table, documents in the period, type 12 documents for customers,
        ' cash-book entries, and finally a zero opening row for every listed account that has no
        ' opening balance. Movements are filtered from the day after DATAINIZIALE, so the opening
        ' rows, dated DATAINIZIALE, sort before them.
        Dim sSQL As String
        Dim ModifStr As String = " "

        ' Only the qualified form of the filter is needed here, because every query in this stage
        ' joins TabDocumenti.
        If _FiltraPerIDAnagrafica <> 0 Then
            ModifStr = " AND (TabDocumenti.IDAnagrafica = '" & _FiltraPerIDAnagrafica & "')"
        End If

        If _FiltraPerCliente Then


            ' Type-2 documents dated inside the period, each with its account name from
            ' ANAGRAFICA.
            Dim sqlMovimentiDurant_Cliente_Semplice As String =
        "SELECT ANAGRAFICA.IDAnagrafica, ANAGRAFICA.DescrizioneNominativo, TabDocumenti.TipoDocumento, TabDocumenti.DataDocumento, TabDocumenti.NumeroDocumento, TabDocumenti.TotaleIvato, " &
        " TabDocumenti.DescrizioneDoc" &
        " FROM TabDocumenti INNER JOIN ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica" &
        " WHERE TabDocumenti.TipoDocumento = 2 " & FiltroDataDaA("TabDocumenti.DataDocumento", DATAINIZIALE.AddDays(1), DATAFINALE) &
        ModifStr

            ' Type-12 documents inside the period. Like the query above, it reads only
            ' TabDocumenti and ANAGRAFICA.
            Dim sqlMovimentiDurant_Cliente_PN As String =
        "SELECT ANAGRAFICA.IDAnagrafica, ANAGRAFICA.DescrizioneNominativo, TabDocumenti.TipoDocumento, TabDocumenti.DataDocumento, TabDocumenti.NumeroDocumento, TabDocumenti.TotaleIvato, " &
        " TabDocumenti.DescrizioneDoc" &
        " FROM TabDocumenti INNER JOIN ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica" &
        " WHERE TabDocumenti.TipoDocumento = 12 " & FiltroDataDaA("TabDocumenti.DataDocumento", DATAINIZIALE.AddDays(1), DATAFINALE) &
        ModifStr

            ' Cash-book entries for type 2 and 12 documents, filtered on the entry Data rather
            ' than the document date. A payment made in the period against an earlier document is
            ' listed.
            Dim sqlMovimentiDurant_Cliente_PN_EntrateUscite As String =
        "SELECT ANAGRAFICA.IDAnagrafica, ANAGRAFICA.DescrizioneNominativo, TabDocumenti.TipoDocumento, TabPrimaNotaContabile.Entrate, TabPrimaNotaContabile.Uscite, TabDocumenti.DataDocumento, TabPrimaNotaContabile.Data, " &
        "TabPrimaNotaContabile.Operazione, TabPrimaNotaContabile.Note" &
        " FROM TabDocumenti INNER JOIN" &
        " ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica INNER JOIN" &
        " TabPrimaNotaContabile ON TabDocumenti.IDDocumento = TabPrimaNotaContabile.IDDocumento" &
        " WHERE TabDocumenti.TipoDocumento IN (2, 12) " & FiltroDataDaA("TabPrimaNotaContabile.Data", DATAINIZIALE.AddDays(1), DATAFINALE) &
        ModifStr

            ' Accounts already in the report table that have no opening-balance row, found by a
            ' LEFT JOIN kept only where the joined ID is NULL. It is grouped so each account and
            ' name appears once.
            Dim sqlClientiDAEscludere As String = "SELECT REPORTCLIENTI" & strCodHD & ".IDANAGRAFICA, REPORTCLIENTI" & strCodHD & ".RAGSOCIALE" &
            " FROM REPORTCLIENTI" & strCodHD & " LEFT OUTER JOIN" &
            " SALDO_INIZIALE_CLIENTI" & strCodHD & " ON REPORTCLIENTI" & strCodHD & ".IDANAGRAFICA = SALDO_INIZIALE_CLIENTI" & strCodHD & ".IDANAGRAFICA" &
            " GROUP BY REPORTCLIENTI" & strCodHD & ".IDANAGRAFICA, REPORTCLIENTI" & strCodHD & ".RAGSOCIALE," &
            " SALDO_INIZIALE_CLIENTI" & strCodHD & ".IDANAGRAFICA" &
            " HAVING  (SALDO_INIZIALE_CLIENTI" & strCodHD & ".IDANAGRAFICA IS NULL) "

            ' All the counts are taken before the first insert, so the last count reflects the
            ' report table as it stands at this point.
            Dim righeDaEliminare As Integer = cl._sqlScalar_int("SELECT  COUNT (*) FROM SALDO_INIZIALE_CLIENTI" & strCodHD)
            Dim righeDaelaborareMov As Integer = cl._sqlScalar_int("select count(*) from(" & sqlMovimentiDurant_Cliente_Semplice & ") AS src")
            Dim righeDaelaborareMovPN As Integer = cl._sqlScalar_int("select count(*) from(" & sqlMovimentiDurant_Cliente_PN & ") AS src")
            Dim righeDaELaborarePN_EntrateUscite As Integer = cl._sqlScalar_int("select count(*) from(" & sqlMovimentiDurant_Cliente_PN_EntrateUscite & ") AS src")
            Dim righeClientiSenzaSaldoINI As Integer = cl._sqlScalar_int("select count(*) from(" & sqlClientiDAEscludere & ") AS src")

            _RigheElaborate = righeDaEliminare + righeDaelaborareMov + righeDaelaborareMovPN + righeDaELaborarePN_EntrateUscite + righeClientiSenzaSaldoINI

            Dim CountMovim As Integer = 0

            ' First pass: one opening row per account in the opening-balance table, dated
            ' DATAINIZIALE.
            Dim direaderPulisciDB_Saldiinizialilement As SqlDataReader =
                cl._command_for_SqlDataReader("SELECT * FROM SALDO_INIZIALE_CLIENTI" & strCodHD).ExecuteReader(CommandBehavior.CloseConnection)
            While Not ThreadMovimenti.CancellationPending AndAlso direaderPulisciDB_Saldiinizialilement.Read
                Dim intIDANAGRAFICA As Integer
                intIDANAGRAFICA = direaderPulisciDB_Saldiinizialilement("IDAnagrafica")
                Dim nomecliente As String = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                Dim curSaldoIniziale As Decimal
                curSaldoIniziale = direaderPulisciDB_Saldiinizialilement("SALDOINIZIALE")
                Dim ANNO As Integer = DATAFINALE.Year
                Dim esclPartitario As Boolean = False
                ' The exclusion flag is read only for that one main database name; with any other
                ' database every account is listed.
                If _nomeDBPrincipale = "BelbeRel.mdf" Then
                    esclPartitario = cl.sqlScalar_bit("SELECT EscludiInPartitario  FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                End If

                If esclPartitario = False Then
                    sSQL = "INSERT INTO REPORTCLIENTI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1],[RAGSOCIALE],[NUMDOC],[DATA],[MOVIMENTID],[MOVIMENTIA],[DESCRIZIONE],[TOTMOVIMENTID], [TOTMOVIMENTIA],[SALDOINIZIALE],[SALDOFINALE])" &
                    " VALUES (@IDANAGRAFICA, @RAGSOCIALE1, @RAGSOCIALE, @NUMDOC, @DATA, @MOVIMENTID,@MOVIMENTIA, @DESCRIZIONE, @TOTMOVIMENTID,  @TOTMOVIMENTIA, @SALDOINIZIALE, @SALDOFINALE) "

                    Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", nomecliente)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", nomecliente)
                    cmdMovim.Parameters.AddWithValue("@NUMDOC", "")
                    cmdMovim.Parameters.AddWithValue("@DATA", DATAINIZIALE)
                    cmdMovim.Parameters.AddWithValue("@SALDOINIZIALE", curSaldoIniziale)
                    ' A positive or zero opening balance goes to Dare and a negative one to Avere
                    ' with its sign removed, so both columns stay non-negative. Example: 300 gives
                    ' Dare 300, Avere 0, and -150 gives Dare 0, Avere 150. SALDOINIZIALE keeps the
                    ' sign.
                    If curSaldoIniziale >= 0 Then
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTID", curSaldoIniziale)
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", 0)
                    ElseIf curSaldoIniziale < 0 Then
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", (curSaldoIniziale * (-1)))
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTID", 0)
                    End If
                    ' This literal text is compared exactly by ThreadReport and
                    ' dgReport_CellFormatting to pick out opening rows, so all three must stay
                    ' identical.
                    cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", "APERTURA CONTI")
                    cmdMovim.Parameters.AddWithValue("@TOTMOVIMENTIA", 0)
                    cmdMovim.Parameters.AddWithValue("@TOTMOVIMENTID", 0)
                    ' Zero placeholders. The per-account totals are recomputed in ThreadReport
                    ' from MOVIMENTID and MOVIMENTIA, not taken from these columns.
                    cmdMovim.Parameters.AddWithValue("@SALDOFINALE", 0)

                    EseguiComando(cmdMovim)
                End If

                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderPulisciDB_Saldiinizialilement.Close()

            'QUERRY PER I MOVIMENTI IN DARE E AVERE DI QUESTO ANNO DEI CLIENTI
            Dim direaderMov_ListinoClienti As SqlDataReader =
                cl._command_for_SqlDataReader(sqlMovimentiDurant_Cliente_Semplice).ExecuteReader(CommandBehavior.CloseConnection)
            ' Second pass: one row per type-2 document, with TotaleIvato in Dare. Columns left out
            ' of the insert stay NULL, and ThreadReport shows them as blank.
            While Not ThreadMovimenti.CancellationPending AndAlso direaderMov_ListinoClienti.Read
                Dim intIDANAGRAFICA As Integer
                Dim nomecliente As String
                Dim strDataDocumento As Date
                Dim strNumDocumento As String
                Dim curTotaleDoc As Decimal
                Dim strDescrizione As String
                intIDANAGRAFICA = direaderMov_ListinoClienti("IDAnagrafica")
                nomecliente = direaderMov_ListinoClienti("DescrizioneNominativo")
                strDataDocumento = direaderMov_ListinoClienti("DataDocumento")
                ' These values are converted implicitly from the reader; a NULL number or
                ' description throws and ends the stage.
                strNumDocumento = direaderMov_ListinoClienti("NumeroDocumento")
                curTotaleDoc = direaderMov_ListinoClienti("TotaleIvato")
                strDescrizione = direaderMov_ListinoClienti("DescrizioneDoc")

                Dim esclPartitario As Boolean = False
                If _nomeDBPrincipale = "BelbeRel.mdf" Then
                    esclPartitario = cl.sqlScalar_bit("SELECT EscludiInPartitario  FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                End If

                If esclPartitario = False Then
                    sSQL = "INSERT INTO REPORTCLIENTI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1], [RAGSOCIALE],[NUMDOC],[DATA],[MOVIMENTID],[DESCRIZIONE])" &
                                    " VALUES (@IDANAGRAFICA, @RAGSOCIALE1 ,@RAGSOCIALE, @NUMDOC, @DATA, @MOVIMENTID, @DESCRIZIONE) "

                    Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", "")
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", nomecliente)
                    cmdMovim.Parameters.AddWithValue("@DATA", strDataDocumento)
                    cmdMovim.Parameters.AddWithValue("@NUMDOC", strNumDocumento)
                    cmdMovim.Parameters.AddWithValue("@MOVIMENTID", curTotaleDoc)
                    cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", strDescrizione)


                    EseguiComando(cmdMovim)
                End If

                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderMov_ListinoClienti.Close()

            'QUERRY PER I MOVIMENTI PN IN DARE E AVERE DI QUESTO ANNO DEI CLIENTI CHE SONO NOTE DI CREDITO
            Dim direaderMov_NoteCreditoClienti As SqlDataReader =
                cl._command_for_SqlDataReader(sqlMovimentiDurant_Cliente_PN).ExecuteReader(CommandBehavior.CloseConnection)
            ' Third pass: one row per type-12 document, with TotaleIvato in Avere.
            While Not ThreadMovimenti.CancellationPending AndAlso direaderMov_NoteCreditoClienti.Read
                Dim intIDANAGRAFICA As Integer
                Dim nomecliente As String
                Dim strDataDocumento As Date
                Dim strNumDocumento As String
                Dim curTotaleDoc As Decimal
                Dim strDescrizione As String
                intIDANAGRAFICA = direaderMov_NoteCreditoClienti("IDAnagrafica")
                nomecliente = direaderMov_NoteCreditoClienti("DescrizioneNominativo")
                strDataDocumento = direaderMov_NoteCreditoClienti("DataDocumento")
                strNumDocumento = direaderMov_NoteCreditoClienti("NumeroDocumento")
                curTotaleDoc = direaderMov_NoteCreditoClienti("TotaleIvato")
                strDescrizione = direaderMov_NoteCreditoClienti("DescrizioneDoc")

                Dim esclPartitario As Boolean = False
                If _nomeDBPrincipale = "BelbeRel.mdf" Then
                    esclPartitario = cl.sqlScalar_bit("SELECT EscludiInPartitario  FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                End If

                If esclPartitario = False Then

                    sSQL = "INSERT INTO REPORTCLIENTI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1], [RAGSOCIALE],[NUMDOC],[DATA],[MOVIMENTIA],[DESCRIZIONE])" &
                                    " VALUES (@IDANAGRAFICA, @RAGSOCIALE1, @RAGSOCIALE, @NUMDOC, @DATA, @MOVIMENTIA, @DESCRIZIONE) "

                    Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", "")
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", nomecliente)
                    cmdMovim.Parameters.AddWithValue("@DATA", strDataDocumento)
                    cmdMovim.Parameters.AddWithValue("@NUMDOC", strNumDocumento)
                    cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", curTotaleDoc)
                    cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", strDescrizione)


                    EseguiComando(cmdMovim)
                End If

                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderMov_NoteCreditoClienti.Close()

            'QUERRY PER I MOVIMENTI PN IN DARE E AVERE DEI CLIENTI ( ENTRATE ed USCITE)
            Dim direaderMov_EntrateUscite As SqlDataReader =
                cl._command_for_SqlDataReader(sqlMovimentiDurant_Cliente_PN_EntrateUscite).ExecuteReader(CommandBehavior.CloseConnection)
            ' Fourth pass: cash-book entries. Uscite goes to Dare and Entrate to Avere, and the
            ' description joins Operazione and Note with " - ". Example: Entrate 500 gives Dare 0,
            ' Avere 500.
            While Not ThreadMovimenti.CancellationPending AndAlso direaderMov_EntrateUscite.Read
                Dim intIDANAGRAFICA As Integer
                Dim nomecliente As String
                Dim strDatainserim As Date
                Dim strOpe_Note As String
                Dim curEntrate As Decimal
                Dim curUscite As Decimal

                intIDANAGRAFICA = direaderMov_EntrateUscite("IDAnagrafica")
                nomecliente = direaderMov_EntrateUscite("DescrizioneNominativo")
                strDatainserim = direaderMov_EntrateUscite("Data")
                strOpe_Note = direaderMov_EntrateUscite("Operazione") + " - " + direaderMov_EntrateUscite("Note")
                curEntrate = direaderMov_EntrateUscite("Entrate")
                curUscite = direaderMov_EntrateUscite("Uscite")

                Dim esclPartitario As Boolean = False
                If _nomeDBPrincipale = "BelbeRel.mdf" Then
                    esclPartitario = cl.sqlScalar_bit("SELECT EscludiInPartitario  FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                End If

                If esclPartitario = False Then

                    sSQL = "INSERT INTO REPORTCLIENTI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1], [RAGSOCIALE],[DATA],[MOVIMENTIA], " &
                            "[MOVIMENTID], [DESCRIZIONE])" &
                            " VALUES (@IDANAGRAFICA,@RAGSOCIALE1, @RAGSOCIALE, @DATA, @MOVIMENTIA, @MOVIMENTID, @DESCRIZIONE) "

                    Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", "")
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", nomecliente)
                    cmdMovim.Parameters.AddWithValue("@DATA", strDatainserim)

                    ' Uscite goes to Dare and Entrate to Avere, an entry with both amounts writing both.
                    cmdMovim.Parameters.AddWithValue("@MOVIMENTID", curUscite)
                    cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", curEntrate)
                    cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", strOpe_Note)

                    EseguiComando(cmdMovim)
                End If

                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderMov_EntrateUscite.Close()

            ' Last pass, which depends on the three before it. It gives each account that has
            ' movements but no opening balance an opening row with Dare 0. Every account in the
            ' report then starts with an "APERTURA CONTI" row, which is the row where ThreadReport
            ' shows the account name.
            Dim direaderSaldoIniCliE As SqlDataReader =
                cl._command_for_SqlDataReader(sqlClientiDAEscludere).ExecuteReader(CommandBehavior.CloseConnection)
            While Not ThreadMovimenti.CancellationPending AndAlso direaderSaldoIniCliE.Read
                Dim sSqlClientiSaldoIniz As String = "INSERT INTO REPORTCLIENTI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1],[RAGSOCIALE],[DATA], [MOVIMENTID], [DESCRIZIONE])" &
                                           " VALUES (@IDANAGRAFICA, @RAGSOCIALE1, @RAGSOCIALE, @DATA, @MOVIMENTID, @DESCRIZIONE) "

                Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSqlClientiSaldoIniz)
                cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", direaderSaldoIniCliE("IDANAGRAFICA"))
                cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", "")
                cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", direaderSaldoIniCliE("RAGSOCIALE"))
                cmdMovim.Parameters.AddWithValue("@DATA", DATAINIZIALE)
                cmdMovim.Parameters.AddWithValue("@SALDOINIZIALE", 0)
                cmdMovim.Parameters.AddWithValue("@MOVIMENTID", 0)
                cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", "APERTURA CONTI")

                EseguiComando(cmdMovim)

                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderSaldoIniCliE.Close()

        Else
            'FORNITORI
            Dim sqlMovimentiDurant_Fornitore_Semplice As String =
        "SELECT ANAGRAFICA.IDAnagrafica, ANAGRAFICA.DescrizioneNominativo, TabDocumenti.TipoDocumento, TabDocumenti.DataDocumento, TabDocumenti.NumeroDocumento, TabDocumenti.TotaleIvato, " &
        " TabDocumenti.DescrizioneDoc" &
        " FROM TabDocumenti INNER JOIN ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica" &
        " WHERE TabDocumenti.TipoDocumento IN (3, 10, 13) " & FiltroDataDaA("TabDocumenti.DataDocumento", DATAINIZIALE.AddDays(1), DATAFINALE) &
        ModifStr

            ' Suppliers have no separate query for type 13: types 3, 10 and 13 come through one
            ' pass, and the sign of TotaleIvato chooses the column.
            Dim sqlMovimentiDurant_Fornitore_PN_EntrateUscite As String =
        "SELECT ANAGRAFICA.IDAnagrafica, ANAGRAFICA.DescrizioneNominativo, TabDocumenti.TipoDocumento, TabPrimaNotaContabile.Entrate, TabPrimaNotaContabile.Uscite, TabDocumenti.DataDocumento, TabPrimaNotaContabile.Data, " &
        "TabPrimaNotaContabile.Operazione, TabPrimaNotaContabile.Note" &
        " FROM TabDocumenti INNER JOIN" &
        " ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica INNER JOIN" &
        " TabPrimaNotaContabile ON TabDocumenti.IDDocumento = TabPrimaNotaContabile.IDDocumento" &
        " WHERE TabDocumenti.TipoDocumento IN (3, 10, 13) " & FiltroDataDaA("TabPrimaNotaContabile.Data", DATAINIZIALE.AddDays(1), DATAFINALE) &
        ModifStr

            ' Same left-join query as for customers, run against the supplier tables.
            Dim sqlfornitoredaescludere As String = "SELECT REPORTFORNITORI" & strCodHD & ".IDANAGRAFICA, REPORTFORNITORI" & strCodHD & ".RAGSOCIALE" &
        " FROM REPORTFORNITORI" & strCodHD & " LEFT OUTER JOIN" &
        " SALDO_INIZIALE_FORNITORI" & strCodHD & " ON REPORTFORNITORI" & strCodHD & ".IDANAGRAFICA = SALDO_INIZIALE_FORNITORI" & strCodHD & ".IDANAGRAFICA" &
        " GROUP BY REPORTFORNITORI" & strCodHD & ".IDANAGRAFICA, REPORTFORNITORI" & strCodHD & ".RAGSOCIALE," &
        " SALDO_INIZIALE_FORNITORI" & strCodHD & ".IDANAGRAFICA" &
        " HAVING  (SALDO_INIZIALE_FORNITORI" & strCodHD & ".IDANAGRAFICA IS NULL) "

            Dim righeDaEliminare As Integer = cl._sqlScalar_int("SELECT  COUNT (*) FROM SALDO_INIZIALE_FORNITORI" & strCodHD)
            Dim righeDaelaborareMov As Integer = cl._sqlScalar_int("select count(*) from(" & sqlMovimentiDurant_Fornitore_Semplice & ") AS src")
            Dim righeDaELaborarePN_EntrateUscite As Integer = cl._sqlScalar_int("select count(*) from(" & sqlMovimentiDurant_Fornitore_PN_EntrateUscite & ") AS src")
            Dim righeClientiSenzaSaldoINI As Integer = cl._sqlScalar_int("select count(*) from(" & sqlfornitoredaescludere & ") AS src")

            ' Four counts instead of five, matching the four supplier passes.
            _RigheElaborate = righeDaEliminare + righeDaelaborareMov + righeDaELaborarePN_EntrateUscite + righeClientiSenzaSaldoINI

            Dim CountMovim As Integer = 0

            Dim direaderPulisciDB_Saldiinizialilement As SqlDataReader =
                cl._command_for_SqlDataReader("SELECT * FROM SALDO_INIZIALE_FORNITORI" & strCodHD).ExecuteReader(CommandBehavior.CloseConnection)
            ' Supplier opening rows use the opposite sign to customers. SALDOINIZIALE is stored
            ' negated, and a positive balance goes to Avere. Example: 900 gives SALDOINIZIALE -900
            ' and Avere 900, and -200 gives SALDOINIZIALE 200 and Dare 200.
            While Not ThreadMovimenti.CancellationPending AndAlso direaderPulisciDB_Saldiinizialilement.Read
                Dim intIDANAGRAFICA As Integer
                intIDANAGRAFICA = direaderPulisciDB_Saldiinizialilement("IDAnagrafica")
                Dim nomecliente As String = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                Dim curSaldoIniziale As Decimal
                curSaldoIniziale = direaderPulisciDB_Saldiinizialilement("SALDOINIZIALE")
                Dim ANNO As Integer = DATAFINALE.Year
                Dim esclPartitario As Boolean = False
                If _nomeDBPrincipale = "BelbeRel.mdf" Then
                    esclPartitario = cl.sqlScalar_bit("SELECT EscludiInPartitario  FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                End If
                If esclPartitario = False Then
                    sSQL = "INSERT INTO REPORTFORNITORI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1],[RAGSOCIALE],[NUMDOC],[DATA],[MOVIMENTID],[MOVIMENTIA],[DESCRIZIONE],[TOTMOVIMENTID], [TOTMOVIMENTIA],[SALDOINIZIALE],[SALDOFINALE])" &
                    " VALUES (@IDANAGRAFICA, @RAGSOCIALE1, @RAGSOCIALE, @NUMDOC, @DATA, @MOVIMENTID,@MOVIMENTIA, @DESCRIZIONE, @TOTMOVIMENTID,  @TOTMOVIMENTIA, @SALDOINIZIALE, @SALDOFINALE) "

                    Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", nomecliente)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", nomecliente)
                    cmdMovim.Parameters.AddWithValue("@NUMDOC", "")
                    cmdMovim.Parameters.AddWithValue("@DATA", DATAINIZIALE)
                    cmdMovim.Parameters.AddWithValue("@SALDOINIZIALE", curSaldoIniziale * (-1))
                    If curSaldoIniziale >= 0 Then
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", curSaldoIniziale)
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTID", 0)
                    ElseIf curSaldoIniziale < 0 Then
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTID", curSaldoIniziale * (-1))
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", 0)
                    End If
                    cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", "APERTURA CONTI")
                    cmdMovim.Parameters.AddWithValue("@TOTMOVIMENTIA", 0)
                    cmdMovim.Parameters.AddWithValue("@TOTMOVIMENTID", 0)
                    cmdMovim.Parameters.AddWithValue("@SALDOFINALE", 0)

                    EseguiComando(cmdMovim)
                End If
                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderPulisciDB_Saldiinizialilement.Close()

            'QUERRY PER I MOVIMENTI IN DARE E AVERE DI QUESTO ANNO DEI FORNITORI
            Dim direaderMov_ListinoFornitori As SqlDataReader =
                cl._command_for_SqlDataReader(sqlMovimentiDurant_Fornitore_Semplice).ExecuteReader(CommandBehavior.CloseConnection)
            ' Supplier documents: a total of zero or more goes to Avere, and a negative total goes
            ' to Dare with its sign removed. Example: 1500 gives Avere 1500, and -100 gives Dare
            ' 100.
            While Not ThreadMovimenti.CancellationPending AndAlso direaderMov_ListinoFornitori.Read
                Dim intIDANAGRAFICA As Integer
                Dim nomeFornitore As String
                Dim strDataDocumento As Date
                Dim strNumDocumento As String
                Dim strDescrizione As String
                Dim curTotaleDoc As Decimal
                intIDANAGRAFICA = direaderMov_ListinoFornitori("IDAnagrafica")
                nomeFornitore = direaderMov_ListinoFornitori("DescrizioneNominativo")
                strDataDocumento = direaderMov_ListinoFornitori("DataDocumento")
                strNumDocumento = direaderMov_ListinoFornitori("NumeroDocumento")
                strDescrizione = direaderMov_ListinoFornitori("DescrizioneDoc")
                curTotaleDoc = direaderMov_ListinoFornitori("TotaleIvato")

                Dim esclPartitario As Boolean = False
                If _nomeDBPrincipale = "BelbeRel.mdf" Then
                    esclPartitario = cl.sqlScalar_bit("SELECT EscludiInPartitario  FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                End If

                If esclPartitario = False Then
                    sSQL = "INSERT INTO REPORTFORNITORI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1], [RAGSOCIALE],[NUMDOC],[DATA],[MOVIMENTIA],[MOVIMENTID],[DESCRIZIONE])" &
                                   " VALUES (@IDANAGRAFICA, @RAGSOCIALE1 ,@RAGSOCIALE, @NUMDOC, @DATA, @MOVIMENTIA, @MOVIMENTID, @DESCRIZIONE) "

                    Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", "")
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", nomeFornitore)
                    cmdMovim.Parameters.AddWithValue("@DATA", strDataDocumento)
                    cmdMovim.Parameters.AddWithValue("@NUMDOC", strNumDocumento)

                    If curTotaleDoc >= 0 Then
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", curTotaleDoc)
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTID", 0)
                    ElseIf curTotaleDoc < 0 Then
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTID", curTotaleDoc * (-1))
                        cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", 0)
                    End If


                    cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", strDescrizione)

                    EseguiComando(cmdMovim)
                End If
                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderMov_ListinoFornitori.Close()

            'QUERRY PER I MOVIMENTI PN IN DARE E AVERE DEI FORNITORI ( ENTRATE ed USCITE)
            Dim direaderMov_Fornitori_EntrateUscite As SqlDataReader =
                cl._command_for_SqlDataReader(sqlMovimentiDurant_Fornitore_PN_EntrateUscite).ExecuteReader(CommandBehavior.CloseConnection)
            ' Supplier cash-book entries follow the customer mapping. Example: a payment with
            ' Uscite 600 gives Dare 600, which balances a document of 600 in Avere.
            While Not ThreadMovimenti.CancellationPending AndAlso direaderMov_Fornitori_EntrateUscite.Read
                Dim intIDANAGRAFICA As Integer
                Dim nomeFornitore As String
                Dim strDatainserim As Date
                Dim strOpe_Note As String
                Dim curEntrate As Decimal
                Dim curUscite As Decimal

                intIDANAGRAFICA = direaderMov_Fornitori_EntrateUscite("IDAnagrafica")
                nomeFornitore = direaderMov_Fornitori_EntrateUscite("DescrizioneNominativo")
                strDatainserim = direaderMov_Fornitori_EntrateUscite("Data")
                strOpe_Note = direaderMov_Fornitori_EntrateUscite("Operazione") + " - " + direaderMov_Fornitori_EntrateUscite("Note")
                curEntrate = direaderMov_Fornitori_EntrateUscite("Entrate")
                curUscite = direaderMov_Fornitori_EntrateUscite("Uscite")

                Dim esclPartitario As Boolean = False
                If _nomeDBPrincipale = "BelbeRel.mdf" Then
                    esclPartitario = cl.sqlScalar_bit("SELECT EscludiInPartitario  FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDANAGRAFICA & "'")
                End If

                If esclPartitario = False Then
                    sSQL = "INSERT INTO REPORTFORNITORI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1], [RAGSOCIALE],[DATA],[MOVIMENTIA], " &
                           "[MOVIMENTID], [DESCRIZIONE])" &
                           " VALUES (@IDANAGRAFICA,@RAGSOCIALE1, @RAGSOCIALE, @DATA, @MOVIMENTIA, @MOVIMENTID, @DESCRIZIONE) "

                    Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSQL)
                    cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", intIDANAGRAFICA)
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", "")
                    cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", nomeFornitore)
                    cmdMovim.Parameters.AddWithValue("@DATA", strDatainserim)

                    ' Uscite goes to Dare and Entrate to Avere, an entry with both amounts writing both.
                    cmdMovim.Parameters.AddWithValue("@MOVIMENTID", curUscite)
                    cmdMovim.Parameters.AddWithValue("@MOVIMENTIA", curEntrate)

                    cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", strOpe_Note)

                    EseguiComando(cmdMovim)
                End If

                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderMov_Fornitori_EntrateUscite.Close()

            ' Zero opening rows for suppliers that have movements but no opening balance, for the
            ' same reason as with customers.
            Dim direaderSaldoIniForn As SqlDataReader =
                cl._command_for_SqlDataReader(sqlfornitoredaescludere).ExecuteReader(CommandBehavior.CloseConnection)
            While Not ThreadMovimenti.CancellationPending AndAlso direaderSaldoIniForn.Read
                Dim sSqlClientiSaldoIniz As String = "INSERT INTO REPORTFORNITORI" & strCodHD & " ([IDANAGRAFICA],[RAGSOCIALE1],[RAGSOCIALE],[DATA], [MOVIMENTID], [DESCRIZIONE])" &
                                           " VALUES (@IDANAGRAFICA, @RAGSOCIALE1, @RAGSOCIALE, @DATA, @MOVIMENTID, @DESCRIZIONE) "

                Dim cmdMovim As SqlCommand = cl._command_for_SqlCommand(sSqlClientiSaldoIniz)
                cmdMovim.Parameters.AddWithValue("@IDANAGRAFICA", direaderSaldoIniForn("IDANAGRAFICA"))
                cmdMovim.Parameters.AddWithValue("@RAGSOCIALE1", "")
                cmdMovim.Parameters.AddWithValue("@RAGSOCIALE", direaderSaldoIniForn("RAGSOCIALE"))
                cmdMovim.Parameters.AddWithValue("@DATA", DATAINIZIALE)
                cmdMovim.Parameters.AddWithValue("@SALDOINIZIALE", 0)
                cmdMovim.Parameters.AddWithValue("@MOVIMENTID", 0)
                cmdMovim.Parameters.AddWithValue("@DESCRIZIONE", "APERTURA CONTI")

                EseguiComando(cmdMovim)

                CountMovim += 1
                ThreadMovimenti.ReportProgress(CountMovim)
            End While
            direaderSaldoIniForn.Close()
        End If

        e.Cancel = ThreadMovimenti.CancellationPending
    End Sub

    ''' <summary>
    ''' Progress handler for the second stage. It follows the same rules as the first-stage handler,
    ''' with its own label text.
    ''' </summary>
    Private Sub ThreadMovimenti_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles ThreadMovimenti.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True
            If e.ProgressPercentage = 0 Then
                ProgressBar1.Maximum = 1
                ProgressBar1.Value = 1
                lblAvanzamento.Text = "Stato elaborazione movimenti: 1 su 1"
            Else
                ProgressBar1.Maximum = _RigheElaborate
                ProgressBar1.Value = e.ProgressPercentage
                Dim conta As Integer = e.ProgressPercentage
                lblAvanzamento.Text = "Stato elaborazione movimenti : " & conta & " su " & _RigheElaborate
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' After the second stage, a cancelled run only shows a warning and a failed run shows its error. Otherwise the completion label
    ''' is shown briefly and the third stage is started. Any exception here is caught and ignored.
    ''' </summary>
    Private Sub ThreadMovimenti_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles ThreadMovimenti.RunWorkerCompleted
        Try
            If (e.Cancelled) Then
                MessageBox.Show("Operazione Annullata!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf e.Error IsNot Nothing Then
                ProgressBar1.Visible = False
                lblAvanzamento.Visible = False
                MessageBox.Show(e.Error.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                lblCompletato.Visible = True
                wait(1.5)
                If Me.IsDisposed Then Exit Sub
                ProgressBar1.Visible = False
                lblAvanzamento.Visible = False
                lblCompletato.Visible = False
                ProgressBar1.Value = 0

                Dim dtReport As New DataTable
                Dim sSQL As String

                If _FiltraPerCliente Then
                    ' The aliases Dare and Avere match the names used in the report table and in
                    ' the grid columns.
                    sSQL = "SELECT IDANAGRAFICA, RAGSOCIALE1, RAGSOCIALE, NUMDOC, DATA, MOVIMENTID AS Dare, MOVIMENTIA AS Avere, " &
                    "DESCRIZIONE, TOTMOVIMENTID, TOTMOVIMENTIA, SALDOINIZIALE, SALDOFINALE FROM REPORTCLIENTI" & strCodHD & " ORDER BY RAGSOCIALE, DATA"
                    cl._DataTable(sSQL, DB_connessione.GetConnectionString)
                Else
                    sSQL = "SELECT IDANAGRAFICA, RAGSOCIALE1, RAGSOCIALE, NUMDOC, DATA, MOVIMENTID AS Dare, MOVIMENTIA AS Avere, " &
                    "DESCRIZIONE, TOTMOVIMENTID, TOTMOVIMENTIA, SALDOINIZIALE, SALDOFINALE FROM REPORTFORNITORI" & strCodHD & " ORDER BY RAGSOCIALE, DATA"
                    cl._DataTable(sSQL, DB_connessione.GetConnectionString)
                End If
                ' ThreadReport queries the work tables itself, so this only starts it.
                ThreadReport.RunWorkerAsync()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Third stage: walks the report table account by account. It copies each account's rows into
    ''' dtReportDareAvere, then adds a label row and a totals row. Example: opening Dare 300,
    ''' document Dare 1000, type-12 document Avere 200 and receipt Avere 500 give Totale Dare 1300,
    ''' Totale Avere 700 and SALDO FINALE 600.
    ''' </summary>
    Private Sub ThreadReport_DoWork(sender As Object, e As DoWorkEventArgs) Handles ThreadReport.DoWork
        _RigheElaborate = 0
        Dim tabella As String
        If _FiltraPerCliente Then
            tabella = "REPORTCLIENTI" & strCodHD
        Else
            tabella = "REPORTFORNITORI" & strCodHD
        End If
        ' One row per account and name. Only IDANAGRAFICA is read from it, and the totals are
        ' recomputed per account further down. With no ORDER BY, accounts appear in whatever order
        ' the server returns them.
        Dim sqlretrive As String = "SELECT IDANAGRAFICA, RAGSOCIALE, SUM(MOVIMENTID) AS Dare, SUM(MOVIMENTIA) AS Avere, SUM(MOVIMENTID) - SUM(MOVIMENTIA) AS [Saldo Finale], SUM(SALDOINIZIALE) AS [Saldo Iniziale]  FROM " & tabella & " GROUP BY IDANAGRAFICA, RAGSOCIALE "
        Dim RigheGruppiDaElaborare As Integer = cl._sqlScalar_int("select count(*) from(" & sqlretrive & ") AS src")
        ' One progress step per account group.
        _RigheElaborate = RigheGruppiDaElaborare

        Dim direaderGestPartite As SqlDataReader = cl._command_for_SqlDataReader(sqlretrive).ExecuteReader(CommandBehavior.CloseConnection)
        Dim countMovim As Integer = 0
        While Not ThreadReport.CancellationPending AndAlso direaderGestPartite.Read
            Dim IDAnagrafica As Integer = direaderGestPartite("IDANAGRAFICA")
            ' Each account's rows are sorted by DATA. Opening rows are dated DATAINIZIALE and
            ' every movement falls on a later day, so the opening row comes first.
            Dim Datatableretrive As String = "SELECT IDANAGRAFICA, RAGSOCIALE, NUMDOC, DATA, MOVIMENTID AS Dare, MOVIMENTIA AS Avere, DESCRIZIONE, TOTMOVIMENTID, TOTMOVIMENTIA, SALDOINIZIALE, SALDOFINALE FROM " & tabella & "  WHERE(IDANAGRAFICA = '" & IDAnagrafica & "') ORDER BY RAGSOCIALE, DATA"
            Dim dsSaldoGruppo As DataSet
            dsSaldoGruppo = cl._DataSet(Datatableretrive, tabella)

            For i = 0 To dsSaldoGruppo.Tables(0).Rows.Count - 1
                Dim drReport As DataRow
                Dim RagSociale As String
                ' The account name is filled in only on the opening row, so each account shows its
                ' name once, at its top.
                If CStr(dsSaldoGruppo.Tables(0).Rows(i)("DESCRIZIONE")) = "APERTURA CONTI" Then
                    RagSociale = dsSaldoGruppo.Tables(0).Rows(i)("RAGSOCIALE")
                Else
                    RagSociale = ""
                End If

                Dim NumDoc As String
                ' NULL columns become empty strings, which later stay blank instead of being
                ' formatted.
                If dsSaldoGruppo.Tables(0).Rows(i)("NUMDOC") Is DBNull.Value Then
                    NumDoc = ""
                Else
                    NumDoc = dsSaldoGruppo.Tables(0).Rows(i)("NUMDOC")
                End If
                Dim Dare As String
                If dsSaldoGruppo.Tables(0).Rows(i)("Dare") Is DBNull.Value Then
                    Dare = ""
                Else
                    Dare = dsSaldoGruppo.Tables(0).Rows(i)("Dare")
                End If
                Dim avere As String
                If dsSaldoGruppo.Tables(0).Rows(i)("Avere") Is DBNull.Value Then
                    avere = ""
                Else
                    avere = dsSaldoGruppo.Tables(0).Rows(i)("Avere")
                End If
                Dim SalIni As String
                If dsSaldoGruppo.Tables(0).Rows(i)("SALDOINIZIALE") Is DBNull.Value Then
                    SalIni = ""
                Else
                    SalIni = dsSaldoGruppo.Tables(0).Rows(i)("SALDOINIZIALE")
                End If
                ' The date is converted to text in the current culture, because every report cell
                ' is a string.
                Dim Dataoper As String = dsSaldoGruppo.Tables(0).Rows(i)("DATA")
                Dim descrizio As String = dsSaldoGruppo.Tables(0).Rows(i)("DESCRIZIONE")

                drReport = dtReportDareAvere.NewRow
                drReport.Item("IDANAGRAFICA") = IDAnagrafica
                drReport.Item("RAGSOCIALE") = RagSociale
                drReport.Item("NUMDOC") = NumDoc
                drReport.Item("DATA") = Dataoper
                ' Non-empty amounts are formatted with two decimals and the current culture's
                ' grouping. Empty ones stay blank.
                If Len2(Dare) = 0 Then
                    drReport.Item("Dare") = Dare
                Else
                    drReport.Item("Dare") = FormatNumber(Convert.ToDecimal(Dare), 2)
                End If
                If Len2(avere) = 0 Then
                    drReport.Item("Avere") = avere
                Else
                    drReport.Item("Avere") = FormatNumber(Convert.ToDecimal(avere), 2)
                End If
                drReport.Item("DESCRIZIONE") = descrizio
                If Len2(SalIni) = 0 Then
                    drReport.Item("SALDOINIZIALE") = SalIni
                Else
                    ' The opening balance uses the number format from RicavaFormattazioneNumeri,
                    ' the same format as the totals row.
                    drReport.Item("SALDOINIZIALE") = Format(Convert.ToDecimal(SalIni), RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
                End If


                dtReportDareAvere.Rows.Add(drReport)

            Next

            ' Label row: dgReport_CellFormatting recognises these texts in the Dare, Avere and
            ' balance columns and makes them bold.
            Dim drTotale As DataRow
            drTotale = dtReportDareAvere.NewRow
            drTotale.Item("IDANAGRAFICA") = IDAnagrafica
            drTotale.Item("RAGSOCIALE") = ""
            drTotale.Item("NUMDOC") = ""
            drTotale.Item("DATA") = ""
            drTotale.Item("Dare") = "Totale Dare"
            drTotale.Item("Avere") = "Totale Avere"
            drTotale.Item("DESCRIZIONE") = ""
            drTotale.Item("SALDOINIZIALE") = "SALDO FINALE"
            dtReportDareAvere.Rows.Add(drTotale)

            ' Sums over every row of the account, including its opening row, so the opening
            ' balance is part of both totals.
            Dim totaleDare As Decimal = cl._sqlScalar_dec("SELECT SUM(MOVIMENTID) AS Dare FROM " & tabella & " WHERE IDANAGRAFICA = '" & IDAnagrafica & "'")
            Dim totaleAvere As Decimal = cl._sqlScalar_dec("SELECT SUM(MOVIMENTIA) AS Avere FROM " & tabella & " WHERE IDANAGRAFICA = '" & IDAnagrafica & "'")
            ' Dare minus Avere, for customers and suppliers alike. Supplier opening rows and
            ' documents sit in Avere, so a supplier's result is usually negative.
            Dim SaldoFinale As Decimal = totaleDare - totaleAvere

            drTotale = dtReportDareAvere.NewRow
            drTotale.Item("IDANAGRAFICA") = IDAnagrafica
            drTotale.Item("RAGSOCIALE") = ""
            drTotale.Item("NUMDOC") = ""
            drTotale.Item("DATA") = ""
            drTotale.Item("Dare") = Format(totaleDare, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            drTotale.Item("Avere") = Format(totaleAvere, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            drTotale.Item("DESCRIZIONE") = ""
            drTotale.Item("SALDOINIZIALE") = Format(SaldoFinale, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            dtReportDareAvere.Rows.Add(drTotale)

            countMovim += 1
            ' Progress advances once per account, after both total rows have been added.
            ThreadReport.ReportProgress(countMovim)
        End While
        direaderGestPartite.Close()

        ' The table is added to the DataSet and the binding is built here, on the worker thread.
        ' The grid is bound only on completion, on the UI thread.
        dsElenco.Tables.Add(dtReportDareAvere)
        bsDati = New BindingSource(dsElenco, "TabReportDareAvere")
        e.Cancel = ThreadReport.CancellationPending

    End Sub

    ''' <summary>
    ''' Progress handler for the third stage, using the per-account total set at the start of
    ''' ThreadReport_DoWork.
    ''' </summary>
    Private Sub ThreadReport_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles ThreadReport.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True
            If e.ProgressPercentage = 0 Then
                ProgressBar1.Maximum = 1
                ProgressBar1.Value = 1
                lblAvanzamento.Text = "Stato elaborazione report: 1 su 1"
            Else
                ProgressBar1.Maximum = _RigheElaborate
                ProgressBar1.Value = e.ProgressPercentage
                Dim conta As Integer = e.ProgressPercentage
                lblAvanzamento.Text = "Stato elaborazione report : " & conta & " su " & _RigheElaborate
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Binds the grid on the UI thread, unless the stage was cancelled or failed, which shows its error. With AutoGenerateColumns off, only the designer columns
    ''' appear, matched to the report by DataPropertyName.
    ''' </summary>
    Private Sub ThreadReport_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles ThreadReport.RunWorkerCompleted

        If (e.Cancelled) Then
            MessageBox.Show("Operazione Annullata!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        dgReport.AutoGenerateColumns = False
        dgReport.DataSource = bsDati

    End Sub

    ''' <summary>
    ''' Rebuilds only the report stage from the rows already in the work tables, and does nothing
    ''' while that stage is busy.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)

        If Me.ThreadReport.IsBusy = False Then
            ThreadReport.RunWorkerAsync()
        End If

    End Sub

    Private ReadOnly fntGrassetto As New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

    ''' <summary>
    ''' Styles the report by matching the texts ThreadReport wrote. Opening rows get a bold font and
    ''' a grey background. The label cells are bold, as are numeric cells in the balance column,
    ''' which hold values only on opening rows and totals rows. Any error is shown in a message box.
    ''' </summary>
    Private Sub dgReport_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgReport.CellFormatting
        Try
            Dim Indice As Integer = e.RowIndex
            If dgReport.Columns(e.ColumnIndex).Name = "colDescrizione" Then
                If CStr(e.Value) = "APERTURA CONTI" Then
                    e.CellStyle.Font = fntGrassetto
                    ' Setting the row's DefaultCellStyle carries the opening-row look across all
                    ' its cells, not just the description cell being formatted.
                    dgReport.Rows(Indice).DefaultCellStyle.BackColor = SystemColors.ControlLight
                    dgReport.Rows(Indice).DefaultCellStyle.Font = fntGrassetto
                End If
            ElseIf dgReport.Columns(e.ColumnIndex).Name = "colDare" Then
                If CStr(e.Value) = "Totale Dare" Then
                    e.CellStyle.Font = fntGrassetto
                End If
            ElseIf dgReport.Columns(e.ColumnIndex).Name = "colAvere" Then
                If CStr(e.Value) = "Totale Avere" Then
                    e.CellStyle.Font = fntGrassetto
                End If
            ElseIf dgReport.Columns(e.ColumnIndex).Name = "colSaldoIniziale" Then
                Dim saldo As String = CStr(e.Value)
                ' The same test bolds both the "SALDO FINALE" label and the numbers under it.
                If saldo = "SALDO FINALE" Or IsNumeric(saldo) Then
                    e.CellStyle.Font = fntGrassetto
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
