Imports System.Drawing.Printing
Imports Zen.Barcode

Imports GalsaNor.ClassFatture
Imports GalsaNor.ClsCliente
Imports Zen

Imports System.ComponentModel

Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per form load, in this order: it creates missing database columns, starts the
    ''' background status refresh, applies the warehouse and operator locks, and formats the amount
    ''' columns. It then restores the saved sort order and date filter and picks the paging mode. An
    ''' Exit Sub or an exception inside the Try still reaches the Finally block, so the account type
    ''' and carrier lists are always filled and bitAvviaFiltro is always set to True at the end.
    ''' </summary>
    Private Sub ArchivioDocumenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        '*********************** Colonne da aggiungere in database
        If verificaEsistColonnaInDB("TabElencoFatturePA", "token") = 0 Then
            CreaColonnaInDB("TabElencoFatturePA", "token", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [token] = ''", "")

            CreaColonnaInDB("TabElencoFatturePA", "status", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [status] = ''", "")

            CreaColonnaInDB("TabElencoFatturePA", "status_desc", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [status_desc] = ''", "")
        End If

        ' When SincrWMS is first created, every document already stored gets the value 1 in it.
        ' Documents added later are not set here.
        If verificaEsistColonnaInDB("TabDocumenti", "SincrWMS") = 0 Then
            CreaColonnaInDB("TabDocumenti", "SincrWMS", "[int] NULL")
            cl._sql_comando("UPDATE TabDocumenti SET [SincrWMS] = '1'", "")
        End If

        ' RunWorkerAsync throws if the worker is already running, so it is started only when
        ' IsBusy is false. The button handler uses the same guard. At load the refresh starts
        ' whatever the service package is; the worker itself stops early when no API key is
        ' configured.
        If ThreadAggiornaStatoXML.IsBusy <> True Then
            ThreadAggiornaStatoXML.RunWorkerAsync()
        End If

        ' A user tied to a warehouse gets the combo locked to that warehouse's name. Everyone else
        ' gets index 0, which is the "Tutti i Magazzini" entry that PopolaSceltaMagazzini always
        ' adds first.
        If MagazzinoAssociatoUtente() Then
            cmbMagazzino.Enabled = False
            Dim strMagazzinoUser As String = SQL_RicavaNomeMagazzino(cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing))
            cmbMagazzino.Text = strMagazzinoUser
        Else
            cmbMagazzino.SelectedIndex = 0
        End If

        ' When the Smart restriction applies, the panel is only disabled. Its Visible state is
        ' left as it was.
        If DisabilitaPerSmart() = False Then
            panUtentePostazione.Visible = True
        Else
            panUtentePostazione.Enabled = False
        End If

        ' Users without user-management privileges can filter only their own documents, because
        ' the operator combo is fixed to the connected user and locked.
        If verificaPrivilegiGestioneUtenti(intIDUtenteConnesso) = False Then
            cmbOperatore.Enabled = False
            cmbOperatore.SelectedValue = intIDUtenteConnesso
        End If

        Try


            ' Every amount column shares one format, built from the document-total decimal count
            ' and the currency type. If any named column is absent, an exception jumps to the
            ' empty Catch. The sort, filter and paging steps below are then skipped, while the
            ' Finally block still runs.
            dgElenco.Columns("TotaleImponibile").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("TotaleIVA").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("TotaleIvato").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("NettoAPagare").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("TotaleCosto").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("TotaleRicavo").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("Contante").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("Resto").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("TotaleSaldato").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("TotaleSaldoResiduo").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("Acconto").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            dgElenco.Columns("RitAcconto").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)

            ' The saved text is looked up by control name together with the form name, so each
            ' form keeps its own stored value.
            cmbOrdinaPer.Text = _VisStatoCampoTesto("cmbOrdinaPer", Me.Name)
            Dim StrScelta1 As String = _VisStatoCampoTesto("FiltraPer", Me.Name)
            ' PerformClick runs the same click handlers a user would trigger, so a restored filter
            ' behaves like a manual choice. An empty or unrecognised saved value clicks nothing
            ' and leaves the current filter in place.
            Select Case StrScelta1
                Case "Fino ad Oggi"
                    opzAdOggi.PerformClick()
                Case "Mese corrente"
                    opzMeseCorrente.PerformClick()
                Case "Per Anno"
                    opzAnno.PerformClick()
                Case "Giorno corrente"
                    opzGiornoCorr.PerformClick()
            End Select

            Dim attivaPag As Boolean

            ' Paging comes from the user settings. When it is off, StatoPaginazioneDati runs and
            ' Exit Sub leaves the Try block; the Finally block still executes. When it is on, the
            ' page counter restarts at "1".
            attivaPag = My.Settings.paginazioneArchivioDoc
            chkAttivaPaginazione.Checked = attivaPag

            If attivaPag = False Then
                StatoPaginazioneDati()

                Exit Sub
            End If

            lblPageStart.Text = "1"

        Catch ex As Exception

        Finally
            ' Each list is filled first and then its text and ID box are cleared, so no account
            ' type or carrier is preselected as a filter. bitAvviaFiltro, which ApriTipoArchivio
            ' sets to False at its start, is raised only after all of this.
            LeggiParametriAltezzaMenuRicerca()
            PopolaTipoConto()
            cmbTipoConto.Text = Nothing
            txtIDConto.Text = Nothing

            PopolaVettori()
            cmbVettori.Text = Nothing
            txtIDVettore.Text = Nothing

            bitAvviaFiltro = True

        End Try
    End Sub

    ''' <summary>
    ''' A manual refresh is allowed only when the active invoicing service is "PremiumPlus". Any
    ''' other value shows a message and starts nothing.
    ''' </summary>
    Private Sub btnAggStatoInvio_Click(sender As Object, e As EventArgs) Handles btnAggStatoInvio.Click
        Dim TipoService As String = _TipoServizioFattProAttivo()
        If TipoService <> "PremiumPlus" Then
            MessageBox.Show("Il servizio di importazione diretta dalla piattaforma è disponibile solo attivando il pacchetto Premium Plus", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The same IsBusy guard as at load, so repeated clicks while a refresh is running are
        ' ignored.
        If ThreadAggiornaStatoXML.IsBusy <> True Then
            ThreadAggiornaStatoXML.RunWorkerAsync()
        End If


    End Sub

    ''' <summary>
    ''' Runs on the BackgroundWorker thread and touches only the database, never the controls. For
    ''' each non-empty token it sends a "getStatus" request to the invoicing service, extracts the
    ''' status and status_desc tags from the reply, and writes both back to every row with that
    ''' token. The reader is opened with CloseConnection, so closing the reader also closes its
    ''' connection.
    ''' </summary>
    Private Sub ThreadAggiornaStatoXML_DoWork(sender As Object, e As DoWorkEventArgs) Handles ThreadAggiornaStatoXML.DoWork
        Dim drToken As SqlClient.SqlDataReader
        Dim SQL_Query = "SELECT token FROM TabElencoFatturePA WHERE (LEN(token) > 0)"
        drToken = cl._command_for_SqlDataReader(SQL_Query, Nothing, Nothing, 0).ExecuteReader(Data.CommandBehavior.CloseConnection)
        Try

        Dim ApiKey As String = _ApiKeyFattPro()

        Dim token As String

        ' With no API key configured, no request is sent and no row is updated.
        If ApiKey = "" Then
            Exit Sub
        End If

        Do While drToken.Read
            ' In SQL, LEN(NULL) is NULL, so the query already excludes NULL tokens. This DBNull
            ' test repeats that guard on the client side.
            If drToken("token") IsNot DBNull.Value Then
                token = Trim(drToken("token"))

                Dim response As String = _postXMLFattPro(ApiKey, Nothing, "getStatus", token)

                ' Both tag values are trimmed before they are stored, so padding around the text
                ' in the service reply is not saved.
                Dim status As String = Trim(_ricavaTag(response, "status"))
                Dim status_desc As String = Trim(_ricavaTag(response, "status_desc"))

                ' Single quotes are doubled so the values fit inside SQL string literals; for
                ' example a'b becomes a''b. The WHERE clause matches on token alone, so rows that
                ' share a token all receive the same status.
                cl._sql_comando("UPDATE TabElencoFatturePA SET [status] = '" & Replace(status, "'", "''") & "' WHERE token = '" & Replace(token, "'", "''") & "'", "")
                cl._sql_comando("UPDATE TabElencoFatturePA SET [status_desc] = '" & Replace(status_desc, "'", "''") & "' WHERE token = '" & Replace(token, "'", "''") & "'", "")
            End If
        Loop
        Finally
            drToken.Close()
        End Try

        ' Forces a full collection, waits for pending finalizers, then collects again, once all
        ' tokens have been processed.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' The combo is bound to enabled document types only, with IDTipoDocumento as its value. This
    ''' lets ApriTipoArchivio select a type by ID and lets SelezionaTipoDoc read the ID back from
    ''' SelectedValue.
    ''' </summary>
    Public Sub PopolacmbTipoDocumenti()

        Dim strElenco As String
        strElenco = "SELECT Descrizione,IDTipoDocumento FROM TipoDocumento WHERE Abilitato = 'True' "
        Dim ds As New DataSet
        ds = cl._DataSet(strElenco, "TipoDocumento")
        Me.cmbTipoDoc.DataSource = ds.Tables("TipoDocumento")
        Me.cmbTipoDoc.DisplayMember = "Descrizione"
        Me.cmbTipoDoc.ValueMember = "IDTipoDocumento"

    End Sub

    ''' <summary>
    ''' Lists non-disabled ANAGRAFICA rows whose TipoContatto is '3', sorted by name. The combo
    ''' shows the name and carries IDAnagrafica as its value.
    ''' </summary>
    Public Sub PopolaAgenti()
        Dim Sql_Query As String
        Sql_Query = ("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitDisabilita = 'false' AND TipoContatto = '3' Order by DescrizioneNominativo")

        Dim ds As DataSet
        ds = cl._DataSet(Sql_Query, "ANAGRAFICA")

        cmbAgente.DataSource = ds.Tables("ANAGRAFICA")
        cmbAgente.DisplayMember = "DescrizioneNominativo"
        cmbAgente.ValueMember = "IDAnagrafica"

    End Sub
    ''' <summary>
    ''' Opens the archive for one document type. bitAvviaFiltro is lowered first, while every combo
    ''' is repopulated. The cost-centre panel is enabled and filled only when TAB_PARAMETRI turns
    ''' cost centres on for the current company. The type list must be filled before
    ''' cmbTipoDoc.SelectedValue is set, because SelezionaTipoDoc takes the type from the combo
    ''' rather than from the parameter.
    ''' </summary>
    Public Sub ApriTipoArchivio(ByVal intIDTipoDoc As Integer)

        bitAvviaFiltro = False
        PopolaCmbCausale()
        PopolaAgenti()
        PopolaUtenti()
        PopolacmbTipoDocumenti()
        PopolaSceltaMagazzini()

        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaCorrente & "'") = True Then
            PanCentroDiCosto.Enabled = True
            PopolaCentroDiCosto()
        Else
            PanCentroDiCosto.Enabled = False
        End If

        ' Each call appends menu entries without clearing the menu first.
        IMpostaMenuContext()
        intTipoDocumento = intIDTipoDoc
        cmbTipoDoc.SelectedValue = intTipoDocumento

        ' SelezionaTipoDoc clears txtPostazioneVendita, which is why the register identifier is
        ' written back after it returns.
        SelezionaTipoDoc()

        '----------------- Preso da Pannello principale
        txtPostazioneVendita.Text = Trim(_IdentificativoCASSA)

        ' An empty saved value means no sort order was ever stored, so the first entry of
        ' cmbOrdinaPer becomes the default.
        If Len2(_VisStatoCampoTesto("cmbOrdinaPer", Me.Name)) = 0 Then 'Se il valore non c'è mai stato...
            cmbOrdinaPer.SelectedIndex = 0 'setto la voce di default che ordina per numero
        End If ' attivo il filtro SOLO se c'è già un criterio salvato

        ' "Today" becomes the active date filter. The colour changes below mark it as the selected
        ' button and return the other date buttons to their plain look. The year and month
        ' selectors and the date-range panel are hidden.
        opzGiornoCorr.Checked = True
        '----------------------------------------

        txtCercaXNominativo.Text = Nothing
        txtNumDoc.Text = Nothing
        cmbCentriDiCosto.Text = Nothing

        ' The year selector is preset to the current year, taken from DataNow.
        cmbAnno1.Text = DataNow.Year

        cmbAgente.Text = Nothing

        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        cmbFiltraMese.Visible = False
        ' The month selector is reset to its first entry while hidden, so it starts from there
        ' when it is shown again.
        cmbFiltraMese.SelectedIndex = 0
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        opzGiornoCorr.Focus()

        cmbOperatore.Text = Nothing

        '***************** Di default mette il controllo su questa postazione.
        txtPostazioneVendita.Text = Trim(_IdentificativoCassa)
        '*********************************************************************

        If _DataProdLottoUgualeADataDoc() = True Then
            ' The panel appears only when the setting is on, and the checkbox then mirrors it,
            ' which makes it checked. When the setting is off, the panel is hidden and the box
            ' unchecked.
            panDataProduzLotto.Visible = True
            chkDataProdLottoUgualeDataDoc.Checked = _DataProdLottoUgualeADataDoc()
        Else
            panDataProduzLotto.Visible = False
            chkDataProdLottoUgualeDataDoc.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the "new document" menu. The fixed entries are always added. "Ricevuta Fiscale" and
    ''' "Nota di Accredito" are added only when the DSTipoDocumenti row with that exact description
    ''' is marked Abilitato. The order of Add calls is the order shown in the menu.
    ''' </summary>
    Public Sub IMpostaMenuContext()

        ContextMenuNuovo.Items.Add("Documento di Trasporto")
        ContextMenuNuovo.Items.Add("Fattura Immediata")
        ContextMenuNuovo.Items.Add("Fattura Accompagnatoria")
        ContextMenuNuovo.Items.Add("Fattura Proforma")
        ContextMenuNuovo.Items.Add("Preventivo di Vendita")
        ContextMenuNuovo.Items.Add("Ordine di Acquisto al Fornitore")

        ContextMenuNuovo.Items.Add("Vendita a Banco")

        Dim I9 As Integer
        ' The rows are matched by their Descrizione text, so a renamed type in the table would not
        ' be recognised here.
        For I9 = 0 To DSTipoDocumenti.Tables(0).Rows.Count - 1
            strDescrizioneDoc = DSTipoDocumenti.Tables(0).Rows(I9).Item("Descrizione")
            Select Case strDescrizioneDoc
                Case "Ricevuta Fiscale"
                    If DSTipoDocumenti.Tables(0).Rows(I9).Item("Abilitato") = True Then
                        ContextMenuNuovo.Items.Add("Ricevuta Fiscale")
                    End If
                Case "Nota di Accredito"
                    If DSTipoDocumenti.Tables(0).Rows(I9).Item("Abilitato") = True Then
                        ContextMenuNuovo.Items.Add("Nota di Accredito")
                    End If
            End Select
        Next
        ContextMenuNuovo.Items.Add("Ordine di Vendita Cliente")
        ContextMenuNuovo.Items.Add("Reg. Fatt. da Fornitore")
        ContextMenuNuovo.Items.Add("Reg. Fatt. da Fornitore (Carico Magazzino)")
        ContextMenuNuovo.Items.Add("Reg. D.D.T. Acquisto da Fornitore")
        ContextMenuNuovo.Items.Add("Reg. Nota di Accredito da Fornitore")
        ContextMenuNuovo.Items.Add("Doc. Reso al Fornitore / D.D.T. Emesso")

        ContextMenuNuovo.Items.Add("Doc. Carico Non Fiscale")

        ContextMenuNuovo.Items.Add("Doc. Reso da Cliente / D.D.T. Ricevuto")

    End Sub

    ''' <summary>
    ''' Lays out the screen for the selected type in three steps. First it hides the type-specific
    ''' columns and panels and disables the action buttons. The Select Case then turns on only what
    ''' the type uses. Finally every button's colour follows its final Enabled state. Any type not
    ''' listed in the Select Case keeps only that hidden, disabled starting layout.
    ''' </summary>
    Public Sub SelezionaTipoDoc()

        chkMostraNoSyncWMS.Visible = False
        btnWMSMovimenti.Visible = False

        ' The type ID is taken from the combo's SelectedValue, so a type must be selected in
        ' cmbTipoDoc before this runs.
        intTipoDocumento = cmbTipoDoc.SelectedValue

        lblRifDoc.Text = "N° Doc. Fornitore"

        chkNominativoInDestinazione.Visible = False

        '************************* TUTTE LE COLONNE VISIBILI DELLE TABELLE
        Col_RifOrdine.Visible = False
        CodDocumento.Visible = False
        xmlInviato.Visible = False
        XMLGenerato.Visible = False
        colDocStampato.Visible = False
        colXMLConsegnato.Visible = False
        col_status_Desc.Visible = False
        NumDDT.Visible = False
        DataDDT.Visible = False
        NumFattFornitore.Visible = False
        DataFattFornitore.Visible = False
        Ora.Visible = False
        ScontrinoEmesso.Visible = False
        IDCassa.Visible = False
        Pagato.Visible = False
        Acconto.Visible = False
        TotaleSaldato.Visible = False
        TotaleSaldoResiduo.Visible = False
        Contante.Visible = False
        Resto.Visible = False
        lnkReimpostaStatoXML.Visible = False
        lnkSelezionaTutto.Visible = False
        opzFiltraOrdiniNonEvasi.Visible = False
        opzDataFattFornitore.Visible = False

        panStatoPagamento.Visible = False
        panCausaleTrasporto.Visible = False
        opzVisDocGenerati.Visible = False
        pan_Costi_Ricavi.Visible = False
        '************************* FINE TUTTE LE COLONNE VISIBILI DELLE TABELLE

        txtNumDocRicevuto.Enabled = False
        txtNumDoc.Enabled = False

        btnGeneraFattAcq.Enabled = False
        btnGeneraDDT.Enabled = False
        btnFattPA.Enabled = False
        btnAggStatoInvio.Enabled = False
        btnGeneraNotaDiCredito.Enabled = False
        btnGeneraFatt.Enabled = False

        btnReportPdf.Enabled = False
        btnInviaMail.Enabled = False

        txtNumDocRicevuto.Clear()
        txtNumDoc.Clear()
        cmbCausale.Text = Nothing
        ' The register field is cleared here. Within this method only case 5 fills it again;
        ' ApriTipoArchivio refills it after calling this method.
        txtPostazioneVendita.Text = Nothing

        pan_TipoConto.Visible = False
        txtIDConto.Text = Nothing

        ' Default headers and date-filter label. The registration-based types below replace them.
        DataDocumento.HeaderText = "Data Doc."
        Numerazione.HeaderText = "N. Doc."
        opzDate.Text = "Data Documento"

        Select Case intTipoDocumento
            Case 1, 14 'DDT di Trasporto / Carico Non Fiscale
                ' The single-line If works out as follows: type 14 hides the cost and revenue
                ' panel, and type 1 shows it. Only type 1 also gets the WMS sync checkbox and
                ' movements button.
                If intTipoDocumento = 14 Then pan_Costi_Ricavi.Visible = False Else If pan_Costi_Ricavi.Visible = False Then pan_Costi_Ricavi.Visible = True

                If intTipoDocumento = 14 Then chkNominativoInDestinazione.Visible = False Else chkNominativoInDestinazione.Visible = True

                If intTipoDocumento = 1 Then
                    chkMostraNoSyncWMS.Visible = True
                    btnWMSMovimenti.Visible = True
                End If

                opzVisDocGenerati.Visible = True
                panCausaleTrasporto.Visible = True

                btnAnteprimaStampa.Enabled = True

                btnGeneraFatt.Enabled = True

                btnReportPdf.Enabled = True
                btnInviaMail.Enabled = True

                txtNumDoc.Enabled = True

            Case 2

                chkNominativoInDestinazione.Visible = True

                '************************* COLONNE VISIBILI DELLE TABELLE
                xmlInviato.Visible = True
                XMLGenerato.Visible = True
                colDocStampato.Visible = True
                colXMLConsegnato.Visible = True
                CodDocumento.Visible = True
                Pagato.Visible = True
                Acconto.Visible = True
                TotaleSaldato.Visible = True
                TotaleSaldoResiduo.Visible = True
                ' The delivery-status description column is shown only with the "PremiumPlus"
                ' service, the same package that is required for a manual refresh.
                If _TipoServizioFattProAttivo() = "PremiumPlus" Then
                    col_status_Desc.Visible = True
                Else
                    col_status_Desc.Visible = False
                End If
                '************************* FINE COLONNE VISIBILI DELLE TABELLE

                txtNumDoc.Enabled = True

                btnAnteprimaStampa.Enabled = True

                btnReportPdf.Enabled = True
                btnInviaMail.Enabled = True

                btnGeneraNotaDiCredito.Enabled = True

                panCausaleTrasporto.Visible = True
                lnkReimpostaStatoXML.Visible = True
                lnkSelezionaTutto.Visible = True

                panStatoPagamento.Visible = True

                If pan_Costi_Ricavi.Visible = False Then pan_Costi_Ricavi.Visible = True

                ' The e-invoice buttons need the electronic invoicing module
                ' (ModuloFatturaElettronica = 1) and no Smart restriction. VB's And evaluates both
                ' sides, so DisabilitaPerSmart is always called.
                If ModuloFatturaElettronica = 1 And DisabilitaPerSmart() = False Then
                    btnFattPA.Enabled = True
                    btnAggStatoInvio.Enabled = True
                Else
                    btnFattPA.Enabled = False
                    btnAggStatoInvio.Enabled = False
                End If

            Case 4 'Ordine a fornitore
                txtNumDoc.Enabled = True

                btnReportPdf.Enabled = True
                btnInviaMail.Enabled = True
                btnAnteprimaStampa.Enabled = True

                btnGeneraFattAcq.Enabled = True

                ' The unfulfilled-orders filter is shown and checked by default, so the list opens
                ' on open orders.
                opzFiltraOrdiniNonEvasi.Visible = True
                opzFiltraOrdiniNonEvasi.Checked = True
            Case 6 'Preventivo di vendita
                txtNumDoc.Enabled = True

                btnReportPdf.Enabled = True
                btnInviaMail.Enabled = True
                btnAnteprimaStampa.Enabled = True

                btnGeneraDDT.Enabled = True
                btnGeneraFatt.Enabled = True

                If pan_Costi_Ricavi.Visible = False Then pan_Costi_Ricavi.Visible = True

                opzVisDocGenerati.Visible = True

                chkNominativoInDestinazione.Visible = True

            Case 7 'ordine cliente

                If pan_Costi_Ricavi.Visible = False Then pan_Costi_Ricavi.Visible = True
                opzVisDocGenerati.Visible = True

                chkNominativoInDestinazione.Visible = True

                txtNumDoc.Enabled = True

                btnReportPdf.Enabled = True
                btnInviaMail.Enabled = True
                btnAnteprimaStampa.Enabled = True

                btnGeneraDDT.Enabled = True
                btnGeneraFatt.Enabled = True


            Case 8 'VB

                ' This type shows the time, receipt-issued, register, cash-received and change
                ' columns, along with the payment columns.
                Ora.Visible = True
                ScontrinoEmesso.Visible = True
                IDCassa.Visible = True
                Pagato.Visible = True
                Acconto.Visible = True
                TotaleSaldato.Visible = True
                TotaleSaldoResiduo.Visible = True
                Contante.Visible = True
                Resto.Visible = True
                If pan_Costi_Ricavi.Visible = False Then pan_Costi_Ricavi.Visible = True
                chkNominativoInDestinazione.Visible = True

                panStatoPagamento.Visible = True

                panUtentePostazione.Visible = True

                txtNumDoc.Enabled = True

                btnAnteprimaStampa.Enabled = True

                btnGeneraFatt.Enabled = True
                btnGeneraDDT.Enabled = True


            ' This case shows the XML columns and e-invoice actions, but unlike case 2 it has no
            ' payment columns, payment panel or credit-note generation.
            Case 12

                '************************* COLONNE VISIBILI DELLE TABELLE
                xmlInviato.Visible = True
                XMLGenerato.Visible = True
                colXMLConsegnato.Visible = True
                If _TipoServizioFattProAttivo() = "PremiumPlus" Then
                    col_status_Desc.Visible = True
                Else
                    col_status_Desc.Visible = False
                End If
                '************************* FINE COLONNE VISIBILI DELLE TABELLE

                lnkReimpostaStatoXML.Visible = True
                lnkSelezionaTutto.Visible = True

                chkNominativoInDestinazione.Visible = True

                If ModuloFatturaElettronica = 1 And DisabilitaPerSmart() = False Then
                    btnFattPA.Enabled = True
                    btnAggStatoInvio.Enabled = True
                Else
                    btnFattPA.Enabled = False
                    btnAggStatoInvio.Enabled = False
                End If


                txtNumDoc.Enabled = True

                btnReportPdf.Enabled = True
                btnInviaMail.Enabled = True

                btnAnteprimaStampa.Enabled = True

            ' Shows the order-reference column and relabels the document-reference filter. Like
            ' type 4, it starts with the unfulfilled-orders filter checked, and it presets the
            ' register field to this workstation.
            Case 5 'Solo x VB
                chkNominativoInDestinazione.Visible = False
                Col_RifOrdine.Visible = True

                If pan_Costi_Ricavi.Visible = False Then pan_Costi_Ricavi.Visible = True

                panUtentePostazione.Visible = True
                opzVisDocGenerati.Visible = False

                opzFiltraOrdiniNonEvasi.Visible = True
                opzFiltraOrdiniNonEvasi.Checked = True

                lblRifDoc.Text = "RIfer. Ordine"

                txtPostazioneVendita.Text = Trim(_IdentificativoCASSA)

                btnAnteprimaStampa.Enabled = True
                btnInviaMail.Enabled = True
                btnReportPdf.Enabled = True


                txtNumDoc.Enabled = True

                btnGeneraDDT.Enabled = True
                btnGeneraFatt.Enabled = True


            Case 3
                ' Only this type shows the account-type panel. Its filter uses the number the
                ' supplier issued, typed in txtNumDocRicevuto, rather than the internal number.
                pan_TipoConto.Visible = True
                NumFattFornitore.Visible = True
                DataFattFornitore.Visible = True

                Pagato.Visible = True
                Acconto.Visible = True
                TotaleSaldato.Visible = True
                TotaleSaldoResiduo.Visible = True

                btnAnteprimaStampa.Enabled = True

                txtNumDocRicevuto.Enabled = True

                panStatoPagamento.Visible = True
                opzDataFattFornitore.Visible = True

                ' For the registration-based types (3, 10, 11 and 13), the date and number columns
                ' are relabelled as registration date and number. The supplier's own number and
                ' date appear in separate columns.
                DataDocumento.HeaderText = "Data Reg."
                Numerazione.HeaderText = "N. Reg."
                opzDate.Text = "Data Reg. Doc."

            Case 10
                NumFattFornitore.Visible = True
                DataFattFornitore.Visible = True

                Pagato.Visible = True
                Acconto.Visible = True
                TotaleSaldato.Visible = True
                TotaleSaldoResiduo.Visible = True

                opzDataFattFornitore.Visible = True

                panStatoPagamento.Visible = True

                txtNumDocRicevuto.Enabled = True
                btnAnteprimaStampa.Enabled = True

                DataDocumento.HeaderText = "Data Reg."
                Numerazione.HeaderText = "N. Reg."
                opzDate.Text = "Data Reg. Doc."

            Case 11
                ' This type shows the DDT number and date columns instead of the supplier invoice
                ' columns. Like type 1, it offers the WMS sync checkbox and movements button.
                NumDDT.Visible = True
                DataDDT.Visible = True

                opzVisDocGenerati.Visible = True
                opzDataFattFornitore.Visible = True

                txtNumDocRicevuto.Enabled = True
                btnAnteprimaStampa.Enabled = True

                btnGeneraFattAcq.Enabled = True

                chkMostraNoSyncWMS.Visible = True
                btnWMSMovimenti.Visible = True

                DataDocumento.HeaderText = "Data Reg."
                Numerazione.HeaderText = "N. Reg."
                opzDate.Text = "Data Reg. Doc."

            Case 13
                NumFattFornitore.Visible = True
                DataFattFornitore.Visible = True

                Pagato.Visible = True
                Acconto.Visible = True
                TotaleSaldato.Visible = True
                TotaleSaldoResiduo.Visible = True

                panStatoPagamento.Visible = True

                txtNumDocRicevuto.Enabled = True
                btnAnteprimaStampa.Enabled = True

                DataDocumento.HeaderText = "Data Reg."
                Numerazione.HeaderText = "N. Reg."
                opzDate.Text = "Data Reg. Doc."

            Case 15, 21 'Preventivo di acquisto, Vendita Al Banco Differita
                txtNumDoc.Enabled = True
                btnAnteprimaStampa.Enabled = True
                panStatoPagamento.Visible = True

            Case 16 'Ordine Vb
                txtNumDoc.Enabled = True
                btnAnteprimaStampa.Enabled = True

        End Select

        ' Must run after the Select Case so the colours match the final Enabled states. Only
        ' Buttons placed directly in the two panels are recoloured; nested controls are not
        ' reached.
        For Each ctl As Control In panelPulsanti.Controls
            If TypeOf ctl Is Button Then
                If ctl.Enabled = True Then
                    ctl.BackColor = Color.GhostWhite
                Else
                    ctl.BackColor = SystemColors.InactiveCaption
                End If
            End If
        Next
        For Each ctl As Control In PanelStampe.Controls
            If TypeOf ctl Is Button Then
                If ctl.Enabled = True Then
                    ctl.BackColor = Color.GhostWhite
                Else
                    ctl.BackColor = SystemColors.InactiveCaption
                End If
            End If
        Next
        ' The title shows the type description and the current year from DataNow, not the year
        ' chosen in the filter.
        strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)
        Me.Text = "Archivio Documenti " & strDescrizioneDoc & " - Anno:" & Convert.ToInt32(DataNow.Year)

    End Sub

    ''' <summary>
    ''' The combo is cleared and rebuilt on each call. Index 0 is always "Tutti i Magazzini" and the
    ''' warehouse names follow in dataset order, which is the entry Load's SelectedIndex = 0
    ''' selects.
    ''' </summary>
    Public Sub PopolaSceltaMagazzini()
        cmbMagazzino.Items.Clear()
        cmbMagazzino.Items.Add("Tutti i Magazzini")
        Dim DsMagazzini As DataSet = SQL_DSTabMagazzini(Nothing)
        Dim strMagazzino As String
        Dim I2 As Int32
        For I2 = 0 To DsMagazzini.Tables(0).Rows.Count - 1
            strMagazzino = DsMagazzini.Tables(0).Rows(I2).Item("Magazzino")
            cmbMagazzino.Items.Add(strMagazzino)
        Next
    End Sub

    ''' <summary>
    ''' When the main panel is open, its open-documents summary is refreshed. Me.Owner is cast
    ''' directly, so this form must be owned by PannelloPrincipale whenever that panel is open. The
    ''' two selection collections are emptied so their contents do not carry over to the next
    ''' opening, and the settings are then exported.
    ''' </summary>
    Private Sub ArchivioDocumenti_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If VerificaFormAperto("PannelloPrincipale") Then
            DirectCast(Me.Owner, PannelloPrincipale).RiepilogoDocAperti()
        End If
        CollectionDocDaEsportare.Clear() '**************** RIsetta la collection vuota quando chiude
        CollectionDocSelect.Clear()

        SettingsManager.EsportaSettings()
    End Sub

    ''' <summary>
    ''' Closing with Cancel still raises FormClosed, so the cleanup in that handler runs here too.
    ''' </summary>
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
