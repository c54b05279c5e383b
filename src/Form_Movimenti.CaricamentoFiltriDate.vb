Partial Public Class Form_Movimenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stopping the timer before filtering means each start of filtroTimer gives at most one
    ''' FiltraRecord call, so a burst of changes within the interval ends in a single refresh.
    ''' </summary>
    Private Sub filtroTimer_Tick(sender As Object, e As EventArgs)
        filtroTimer.Stop()
        FiltraRecord()
    End Sub

    Private Sub Form_Movimenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        ' The timer is created here rather than by the designer, with a 400 ms interval, and wired
        ' to filtroTimer_Tick with AddHandler because it has no WithEvents field.
        filtroTimer = New Timer()
        filtroTimer.Interval = 400
        AddHandler filtroTimer.Tick, AddressOf filtroTimer_Tick

        ' Checkbox and field states are read back by control name and form name (Me.Name), so the
        ' same key stays separate across forms.
        opzInsPrzIvato.Checked = _VisStatoCheckBox("opzInsPrzIvato", Me.Name)

        ' When the USB backup service is active, its state is copied into form fields. The
        ' marked-movements checkbox is offered only in that case.
        If clUSB.USB_Serv_Backup_Active Then
            _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
            _paramFilterBackup = clUSB._paramFilterBackup
            _Drive_Backup_IsGone = clUSB.USB_Drive_Backup_IsGone()
            _USB_ConnStringDb = clUSB.USB_ConnStringDb
            chkMovimContrassegnati.Visible = True
        End If
        ' The backup-article checkbox and the grid's colBack column are shown or hidden together,
        ' so the column appears only when the checkbox that filters on it is available.
        If _Drive_Backup_IsGone = True Then
            chkArtBackup.Visible = True
            ': Disego su griglia la colonna per visualizzare gli articoli backuppati nella griglia
            dgMovimenti.Columns("colBack").Visible = True
        Else
            chkArtBackup.Visible = False
            ': Tolgo dalla griglia la colonna per visualizzare gli articoli backuppati nella griglia
            dgMovimenti.Columns("colBack").Visible = False
        End If

        ' bitAvviaFiltro stays False while the combos are filled and reset below, and is set to
        ' True only after the first FiltraRecord.
        bitAvviaFiltro = False

        ' PopolaSceltaMagazzini must run before any SelectedIndex = 0, because index 0 is the
        ' fixed "Tutti i Magazzini" entry it adds; setting it on an empty combo would throw
        ' ArgumentOutOfRangeException.
        PopolaSceltaMagazzini()
        cmbMagazzino.SelectedIndex = 0
        cmbOrdinaPer.SelectedIndex = 0

        ' Categories are bound before PulisciCampi, which clears cmbCategoria.Text and also resets
        ' the warehouse combo, so both combos must already hold their items.
        PopolaCategorie()
        PulisciCampi()
        SelezionaIvatoNonIvato()
        FormattaDgDettagli()

        ' The lot/serial filter panel follows _GestLottiSeriali, the same setting that decides the
        ' lot columns below.
        If _GestLottiSeriali() = False Then
            pan_LottoSeriale.Visible = False
        Else
            pan_LottoSeriale.Visible = True
        End If

        LeggiParametriAltezzaMenuRicerca()

        ' When DisabilitaPerSmart returns True, every size, colour and lot column is hidden
        ' regardless of other settings. Otherwise, size and colour are turned on only when
        ' ModuloTaglieEColori = 1; any other value leaves those two columns at their designer
        ' visibility. The lot columns are always set explicitly either way.
        If DisabilitaPerSmart() = False Then
            If ModuloTaglieEColori = 1 Then
                Me.dgMovimenti.Columns("col_Taglia").Visible = True
                Me.dgMovimenti.Columns("col_Colore").Visible = True
            End If
            If _GestLottiSeriali() = True Then
                Me.dgMovimenti.Columns("col_DataProduzioneLotto").Visible = True
                Me.dgMovimenti.Columns("col_SerialeLottoPadre").Visible = True
                Me.dgMovimenti.Columns("col_NomeFornitoreRifer").Visible = True
                Me.dgMovimenti.Columns("col_SerialeLotto").Visible = True
                Me.dgMovimenti.Columns("col_Scadenza").Visible = True
            Else
                Me.dgMovimenti.Columns("col_DataProduzioneLotto").Visible = False
                Me.dgMovimenti.Columns("col_SerialeLottoPadre").Visible = False
                Me.dgMovimenti.Columns("col_NomeFornitoreRifer").Visible = False
                Me.dgMovimenti.Columns("col_SerialeLotto").Visible = False
                Me.dgMovimenti.Columns("col_Scadenza").Visible = False
            End If
        Else
            Me.dgMovimenti.Columns("col_Taglia").Visible = False
            Me.dgMovimenti.Columns("col_Colore").Visible = False
            Me.dgMovimenti.Columns("col_DataProduzioneLotto").Visible = False
            Me.dgMovimenti.Columns("col_SerialeLottoPadre").Visible = False
            Me.dgMovimenti.Columns("col_NomeFornitoreRifer").Visible = False
            Me.dgMovimenti.Columns("col_SerialeLotto").Visible = False
            Me.dgMovimenti.Columns("col_Scadenza").Visible = False
        End If

        'Aggiunto 27-10-2022
        chkAttivaPaginazione.Checked = _VisStatoCheckBox("chkAttivaPaginazione", Me.Name)
        ' The paging checkbox is restored first, so StatoPaginazioneDati configures paging from
        ' the saved choice before the first FiltraRecord loads the grid.
        StatoPaginazioneDati()

        FiltraRecord()

        bitAvviaFiltro = True

        'Aggiunto 15-01-2023  Visualizza il Magazzino utilizzato l'ultima volta che si è usciti dal Form
        '... Si posiziona in TabellaParametri e l'ultima posizione del cmbMagazzino
        '...........................................................................................
        Dim XMagaz As String
        ' A non-zero warehouse tied to the logged-in user locks the warehouse combo and hides
        ' btnSpostaInMag. The combo's text is then set to that warehouse's name, looked up from
        ' the user's IDMagazzino in UTENTI. A zero result selects "Tutti i Magazzini" instead.
        Dim XIDMagaz As Integer = MagazzinoAssociatoUtente()
        If XIDMagaz <> 0 Then
            cmbMagazzino.Enabled = False
            Dim Magazzino As String
            Magazzino = Mod_FunzioniSQL.SQL_RicavaNomeMagazzino(cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing))
            cmbMagazzino.Text = Magazzino
            btnSpostaInMag.Visible = False
        Else
            cmbMagazzino.SelectedIndex = 0
        End If

        ' The last warehouse text saved for this form under "ultimaSelezioneMagazzino_Movimenti"
        ' is read back and written into cmbMagazzino as the final step of Load, when no warehouse
        ' is tied to the user.
        If XIDMagaz = 0 Then
            XMagaz = _VisStatoCampoTesto("ultimaSelezioneMagazzino_Movimenti", Me.Name)
            cmbMagazzino.Text = XMagaz
        End If
        '..........................................................................................

    End Sub

    ''' <summary>
    ''' Both branches refresh the grid; they differ only in colouring. The checked state uses the
    ''' same highlight colour as the selected period option, and the unchecked state returns to
    ''' transparent with black text.
    ''' </summary>
    Private Sub chkArtBackup_Click(sender As Object, e As EventArgs) Handles chkArtBackup.Click
        If chkArtBackup.Checked = True Then
            chkArtBackup.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
            chkArtBackup.ForeColor = Color.White
            FiltraRecord()
        Else
            chkArtBackup.BackColor = Color.Transparent
            chkArtBackup.ForeColor = Color.Black
            FiltraRecord()
        End If
    End Sub

    '...QUESTA SUB ELABORA E DIMENSIONA DBGRID DELLA VISTA DETTAGLIO
    Public Sub ImpostaFontEDimensioniInDg()
        ' Font name and size are read per form name. The size is converted to Single because the
        ' Font constructor takes the em size as Single.
        dgMovimenti.RowsDefaultCellStyle.Font = New Font(_NomeFontInDGrid(Me.Name), Convert.ToSingle(_DimFontInDGrid(Me.Name)), FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the font dialog closes, so ImpostaFontEDimensioniInDg reads the
    ''' settings the user has just saved.
    ''' </summary>
    Private Sub lnkDimCarattere_Click(sender As Object, e As EventArgs) Handles lnkDimCarattere.Click
        Dim frmFontInDg As New frmCarattereInDg
        frmFontInDg.Owner = Me
        frmFontInDg.ShowDialog()
        ImpostaFontEDimensioniInDg()
    End Sub

    '...   FORMATTAZIONE COLONNE DATAGRID
    Public Sub FormattaDgDettagli()
        Dim gridFormato As New DataGridViewCellStyle
        ' The format string is "N" followed by the price decimal count. For example,
        ' SQL_intNumDecPrz = 2 gives "N2", which shows 1234.5 as 1,234.50 under an English
        ' culture. NullValue makes empty cells display "0".
        gridFormato.Format = "N" & Convert.ToString(SQL_intNumDecPrz)
        gridFormato.NullValue = "0"
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets every filter to its default: backup filter off and unhighlighted, text boxes empty,
    ''' year set to the current year, all warehouses, and no category.
    ''' </summary>
    Public Sub PulisciCampi()
        chkArtBackup.Checked = False
        chkArtBackup.BackColor = Color.Transparent
        chkArtBackup.ForeColor = Color.Black
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing
        txtCodArticolo.Text = Nothing
        txtDescrizione.Text = Nothing
        txtLottoSeriale.Text = Nothing
        ' DataNow.Year is an Integer, which VB converts implicitly to the combo's text.
        cmbAnno1.Text = DataNow.Year
        cmbMagazzino.SelectedIndex = 0
        cmbCategoria.Text = Nothing
    End Sub

    ''' <summary>
    ''' Items are rebuilt from scratch on each call. Because the fixed "Tutti i Magazzini" entry
    ''' occupies index 0, the warehouse in data row r ends up at combo index r + 1.
    ''' </summary>
    Public Sub PopolaSceltaMagazzini()
        cmbMagazzino.Items.Clear()
        cmbMagazzino.Items.Add("Tutti i Magazzini")
        Dim dsMagazzino As DataSet = SQL_DSTabMagazzini(Nothing)
        Dim nomeMag As String
        For r As Integer = 0 To dsMagazzino.Tables(0).Rows.Count - 1
            nomeMag = dsMagazzino.Tables(0).Rows(r).Item("Magazzino")
            cmbMagazzino.Items.Add(nomeMag)
        Next
    End Sub

    ''' <summary>
    ''' The combo is data-bound to the CATEGORIE table, so it shows the categoria column while
    ''' SelectedValue returns IDcategorie.
    ''' </summary>
    Public Sub PopolaCategorie()
        Dim dsCategorie As DataSet = SQL_DSTabCATEGORIE(Nothing)
        cmbCategoria.DataSource = dsCategorie.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"
    End Sub

    ''' <summary>
    ''' Every period handler follows the same pattern: highlight its own option, clear the other
    ''' five, and enable cmbAnno1 only for the year option. The panel is shrunk to height 90 when no
    ''' date pickers are needed, or enlarged to 150 for the date options. Each handler then
    ''' refreshes the grid.
    ''' </summary>
    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click
        Me.panPeriodo.Size = New System.Drawing.Size(278, 90)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzGiornoCorr.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()
    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        Me.panPeriodo.Size = New System.Drawing.Size(278, 90)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzMeseCorrente.ForeColor = Color.White
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()

    End Sub

    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        Me.panPeriodo.Size = New System.Drawing.Size(278, 90)

        opzAdOggi.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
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
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()

    End Sub

    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click
        Me.panPeriodo.Size = New System.Drawing.Size(278, 90)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzAnno.ForeColor = Color.White
        cmbAnno1.Enabled = True
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black
        panDateRicerca.Visible = False
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' The date-range option needs both pickers, so the start-date label and picker are made
    ''' visible again after opzFinoAllaData may have hidden them.
    ''' </summary>
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        Me.panPeriodo.Size = New System.Drawing.Size(278, 150)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        eticDataInizio.Visible = True
        dteDataInizio.Visible = True
        opzDate.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzDate.ForeColor = Color.White
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black
        panDateRicerca.Visible = True
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' "Up to date" filters only on an end date, so the start label and picker are hidden and only
    ''' the end picker remains in the date panel.
    ''' </summary>
    Private Sub opzFinoAllaData_Click(sender As Object, e As EventArgs) Handles opzFinoAllaData.Click
        Me.panPeriodo.Size = New System.Drawing.Size(278, 150)

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzFinoAllaData.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzFinoAllaData.ForeColor = Color.White
        eticDataInizio.Visible = False
        dteDataInizio.Visible = False
        panDateRicerca.Visible = True
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' An emptied year box is refilled with the current year at once, so the year filter never sees
    ''' blank text.
    ''' </summary>
    Private Sub cmbAnno1_TextChanged(sender As Object, e As EventArgs) Handles cmbAnno1.TextChanged
        If Len2(cmbAnno1.Text) = 0 Then cmbAnno1.Text = DataNow.Year
    End Sub

    ''' <summary>
    ''' Only digit keys and Backspace (character code 8) are accepted; every other key is swallowed
    ''' by setting e.Handled.
    ''' </summary>
    Private Sub cmbAnno1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbAnno1.KeyPress
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both date pickers go through SelezionaRicercaDate, which does nothing unless one of the two
    ''' date options is checked.
    ''' </summary>
    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub

    ''' <summary>
    ''' In range mode, both picker values are copied into DataInizio and DataFine before filtering.
    ''' If the start is later than the end, an error message appears and FiltraRecord is skipped, so
    ''' the grid keeps its previous rows. In "up to date" mode, only DataFine is updated, so
    ''' DataInizio keeps whatever value it last held.
    ''' </summary>
    Public Sub SelezionaRicercaDate()

        If opzDate.Checked = True Then
            DataInizio = dteDataInizio.Text
            DataFine = dteDataFine.Text
            If DataInizio = Nothing And DataFine = Nothing Then Exit Sub
            If DataInizio > DataFine Then
                Dim missingTab As String = "La data Inizio non può essere maggiore della data Fine ricerca!"
                MessageBox.Show(missingTab, "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            FiltraRecord()

        ElseIf opzFinoAllaData.Checked = True Then
            DataFine = dteDataFine.Text
            FiltraRecord()
        End If

    End Sub

    ''' <summary>
    ''' The code, description and lot boxes are tinted yellow while they have focus and white when
    ''' focus leaves.
    ''' </summary>
    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs)
        YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs)
        WhiteColor(txtLottoSeriale)
    End Sub

End Class
