Imports GalsaNor.Mod_CreaFileConfig
Imports GalsaNor.VariabiliGlobali

Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

#Region "load"

    ''' <summary>
    ''' Order matters here: visibility and formats are applied before the first Filtrarecord call,
    ''' and bitAvviaFiltro stays False until that call returns.
    ''' </summary>
    Private Sub FrmStatisticheArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LeggiParametriAltezzaMenuRicerca()

        If _AbilitaInStatistiche() = True Then
            panTotQtaContiExtra.Visible = True
        Else
            panTotQtaContiExtra.Visible = False
        End If

        ' Reads whichever mode option is already checked; if none is checked, Giacenza keeps its
        ' current visibility.
        If opzVenduto.Checked = True Then
            dgStatistiche.Columns.Item("Giacenza").Visible = False
        ElseIf opzAcquistato.Checked = True Then
            dgStatistiche.Columns.Item("Giacenza").Visible = False
        ElseIf opzVendutoEAcquistato.Checked Then
            dgStatistiche.Columns.Item("Giacenza").Visible = True
        End If

        If ModuloTaglieEColori = 0 Then
            dgStatistiche.Columns.Item("col_Taglia").Visible = False
            dgStatistiche.Columns.Item("col_Colore").Visible = False
            pan_TagliaCOlori.Visible = False
        End If

        If _GestLottiSeriali() = False Then
            dgStatistiche.Columns.Item("colLottoSeriale").Visible = False
            pan_LottoSeriale.Visible = False
        End If

        Me.Icon = IconaProgramma()

        ' Must come before the Popola calls and the clearing of the combos. cmbCategoria's
        ' TextChanged still writes txtIDcategoria while the flag is False, but it skips
        ' Filtrarecord.
        bitAvviaFiltro = False

        dgStatistiche.Columns("Caricato").DefaultCellStyle.BackColor = Color.Linen
        dgStatistiche.Columns("Scaricato").DefaultCellStyle.BackColor = Color.FromArgb(192, 255, 192)

        lblCliente.Text = "Fornitore di riferimento"

        PopolaCategorie()
        PopolaCmbCliente()
        PopolaFornitore()
        PopolaCmbAgente()

        ' A bound combo shows its first row once DataSource is set; clearing Text leaves each
        ' filter empty, so no customer, supplier, agent or category starts out selected.
        txtDescrizione.Text = Nothing
        cmbCategoria.Text = Nothing
        cmbFornitore.Text = Nothing
        cmbCliente.Text = Nothing
        cmbAgente.Text = Nothing
        txtLottoSeriale.Text = Nothing
        txtTaglia.Text = Nothing
        txtColore.Text = Nothing

        ' The default period is the current day, highlighted in the blue that the period handlers
        ' also use for the chosen option.
        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        ' Runs before the first Filtrarecord, so the net or VAT-inclusive columns already match
        ' opzInsPrzIvato.
        SelezionaIvatoNonIvato()

        PopolaSceltaMagazzini()
        ' Setting SelectedIndex to 0 throws if PopolaSceltaMagazzini added no items; the same
        ' holds for cmbOrdinaPer.
        cmbMagazzino.SelectedIndex = 0
        cmbOrdinaPer.SelectedIndex = 0

        'formattazione numero decimali nella griglia risultato
        With dgStatistiche
            .Columns("colPrezzoUnitario").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta)
            .Columns("colPrzUnitarioIvato").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta)
            .Columns("col_ImportoTotale").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            .Columns("col_ImportoTotIvato").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
            .Columns("colTotImponibileRicavo").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)
        End With

        'rende mandatorio la visione dei simboli di interruzione di riga (RETURN)
        dgStatistiche.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
        ' DisplayedCells measures only the rows on screen, so row heights grow to show wrapped
        ' text without sizing every row of a long result.
        dgStatistiche.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' Both RaggruppaDati and Filtrarecord are called directly because the gated handlers are
        ' still inactive at this point.
        RaggruppaDati()

        Filtrarecord()

        ' From here on, every gated handler calls Filtrarecord when its control changes.
        bitAvviaFiltro = True

        ' A user tied to a warehouse gets the combo locked to that warehouse, read from UTENTI by
        ' intIDUtenteConnesso. Otherwise the first entry stays selected. Either assignment happens
        ' after the flag is already True.
        If MagazzinoAssociatoUtente() <> 0 Then
            cmbMagazzino.Enabled = False
            Dim intIDmagazzinoAutomatico As Integer = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
            cmbMagazzino.SelectedValue = intIDmagazzinoAutomatico
        Else
            cmbMagazzino.SelectedIndex = 0
        End If

    End Sub

#End Region

#Region "popola combo ricerca"

    ''' <summary>
    ''' Binds cmbCliente so each item displays DescrizioneNominativo and gives IDAnagrafica as
    ''' SelectedValue, sorted by name.
    ''' </summary>
    Public Sub PopolaCmbCliente()

        Dim cliente As Boolean = True
        ' The Boolean is concatenated as the text True, so the query matches rows whose bitCliente
        ' equals 'True' and whose bitDisabilita is 'false'. The table name passed here must match
        ' the one read back from ds.Tables.
        Dim ds As DataSet = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA Where bitCliente = '" & cliente & "' AND bitDisabilita = 'false' Order by DescrizioneNominativo", "ANAGRAFICA")
        With cmbCliente
            .DataSource = ds.Tables("ANAGRAFICA")
            .DisplayMember = "DescrizioneNominativo"
            .ValueMember = "IDAnagrafica"
        End With

    End Sub

    Public Sub PopolaFornitore()

        Dim fornitore As Boolean = True
        Dim sSQL As String

        ' String.Format also renders True as the text True, giving the same filter shape as the
        ' customer query but on bitFornitore.
        sSQL = String.Format("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitFornitore = '{0}' AND bitDisabilita = 'false' Order by DescrizioneNominativo", fornitore)
        Dim ds As DataSet = cl._DataSet(sSQL, "ANAGRAFICA")
        With cmbFornitore
            .DataSource = ds.Tables("ANAGRAFICA")
            .DisplayMember = "DescrizioneNominativo"
            .ValueMember = "IDAnagrafica"
        End With

    End Sub

    ''' <summary>
    ''' SQL_DSTabCATEGORIE must return a table named CATEGORIE with categoria and IDcategorie
    ''' columns; the cmbCategoria handlers read IDcategorie back through SelectedValue.
    ''' </summary>
    Public Sub PopolaCategorie()

        Dim ds As DataSet = SQL_DSTabCATEGORIE(Nothing)
        With cmbCategoria
            .DataSource = ds.Tables("CATEGORIE")
            .DisplayMember = "categoria"
            .ValueMember = "IDcategorie"
        End With

    End Sub

#End Region

#Region "ricerca date"

    ''' <summary>
    ''' Unlike the other period handlers, this one calls Filtrarecord without checking
    ''' bitAvviaFiltro.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click

        ' Height 68 is the collapsed period panel; opzDate raises it to 112 to make room for
        ' panDateRicerca.
        panPeriodo.Size = New Size(278, 68)

        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        Filtrarecord()

    End Sub

    ''' <summary>
    ''' Repaints all four period options so only this one is highlighted, and hides the custom date
    ''' panel before filtering.
    ''' </summary>
    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click

        panPeriodo.Size = New Size(278, 68)

        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        panDateRicerca.Visible = False

        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If

    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click

        panPeriodo.Size = New Size(278, 68)

        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        panDateRicerca.Visible = False

        If bitAvviaFiltro = True Then Filtrarecord()

    End Sub

    ''' <summary>
    ''' Ticking sets the count to 10 and overwrites any typed value; unticking leaves txtNumArt as
    ''' it is.
    ''' </summary>
    Private Sub chkVisIPrimi_Click(sender As Object, e As EventArgs) Handles chkVisIPrimi.Click

        If chkVisIPrimi.Checked = True Then txtNumArt.Text = "10"
        If bitAvviaFiltro = True Then Filtrarecord()

    End Sub

    ''' <summary>
    ''' Only reveals the date pickers and enlarges panPeriodo. No filter runs until a picker's value
    ''' changes and SelezionaRicercaDate is called.
    ''' </summary>
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click

        panPeriodo.Size = New Size(278, 112)

        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        panDateRicerca.Visible = True

    End Sub

    ''' <summary>
    ''' Both pickers share SelezionaRicercaDate, so a change to either end of the range is handled
    ''' the same way.
    ''' </summary>
    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Public Sub SelezionaRicercaDate()

        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text

        ' #12:00:00 AM# is the Visual Basic literal for midnight of 1 January of year 1, the
        ' default Date. The filter is skipped only when both ends still hold it, so setting one
        ' end is enough to run it.
        If DataInizio = #12:00:00 AM# And DataFine = #12:00:00 AM# Then
            'nothing to do
        Else
            If bitAvviaFiltro = True Then
                Filtrarecord()
            End If
        End If

    End Sub

#End Region

#Region "3.0.0"

    ''' <summary>
    ''' Sales mode ticks and enables every sales document type. It also unticks the purchase types
    ''' inside a disabled panel, so the user cannot re-tick them. All checkbox states are set before
    ''' Filtrarecord runs, which happens without the flag check.
    ''' </summary>
    Private Sub opzVenduto_Click(sender As Object, e As EventArgs) Handles opzVenduto.Click

        dgStatistiche.Columns.Item("Giacenza").Visible = False

        panDocVendite.Enabled = True
        chkDDT.Checked = True
        chkFattVendita.Checked = True
        chkScaricoNonfiscale.Checked = True
        chkResoAlFornitore.Checked = True
        chkNotaDiCredito.Checked = True
        chkVenditaBanco.Checked = True
        panDocAcquisto.Enabled = False
        chkDDTAcquisto.Checked = False
        chkFattCarico.Checked = False
        chkCaricoNonFiscale.Checked = False
        chkresoDaCliente.Checked = False

        ' Must follow the mode change, because SelezionaIvatoNonIvato reads opzAcquistato and
        ' opzVenduto to decide whether colTotImponibileRicavo is shown.
        SelezionaIvatoNonIvato()
        Filtrarecord()

    End Sub

    ''' <summary>
    ''' Purchase mode mirrors sales mode: the purchase types are ticked and enabled, and the sales
    ''' types are unticked and locked.
    ''' </summary>
    Private Sub opzAcquistato_Click(sender As Object, e As EventArgs) Handles opzAcquistato.Click

        dgStatistiche.Columns.Item("Giacenza").Visible = False

        panDocAcquisto.Enabled = True
        chkDDTAcquisto.Checked = True
        chkFattCarico.Checked = True
        chkCaricoNonFiscale.Checked = True
        chkresoDaCliente.Checked = True
        panDocVendite.Enabled = False
        chkDDT.Checked = False
        chkFattVendita.Checked = False
        chkScaricoNonfiscale.Checked = False
        chkResoAlFornitore.Checked = False
        chkNotaDiCredito.Checked = False
        chkVenditaBanco.Checked = False

        SelezionaIvatoNonIvato()
        Filtrarecord()

    End Sub

    ''' <summary>
    ''' Both-ways mode ticks and enables every document type in both groups, and it is the only mode
    ''' that shows Giacenza.
    ''' </summary>
    Private Sub opzVendutoEAcquistato_Click(sender As Object, e As EventArgs) Handles opzVendutoEAcquistato.Click

        dgStatistiche.Columns.Item("Giacenza").Visible = True

        panDocVendite.Enabled = True
        chkDDT.Checked = True
        chkFattVendita.Checked = True
        chkScaricoNonfiscale.Checked = True
        chkResoAlFornitore.Checked = True
        chkNotaDiCredito.Checked = True
        chkVenditaBanco.Checked = True
        panDocAcquisto.Enabled = True
        chkDDTAcquisto.Checked = True
        chkFattCarico.Checked = True
        chkCaricoNonFiscale.Checked = True
        chkresoDaCliente.Checked = True

        SelezionaIvatoNonIvato()
        Filtrarecord()

    End Sub

#End Region

#Region "focus and text changed"

    ''' <summary>
    ''' The focus handlers colour the active field yellow and restore white when focus leaves.
    ''' </summary>
    Private Sub txtCOdArt_GotFocus(sender As Object, e As EventArgs) Handles txtCOdArt.GotFocus
        YellowColor(txtCOdArt)
    End Sub

    Private Sub txtCOdArt_LostFocus(sender As Object, e As EventArgs) Handles txtCOdArt.LostFocus
        WhiteColor(txtCOdArt)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        If bitAvviaFiltro = True Then Filtrarecord()
    End Sub

    ''' <summary>
    ''' Copies the chosen category's ID to txtIDcategoria, or 0 when Len2 of the text is 0. Any
    ''' exception, such as SelectedValue failing to convert to Integer, is swallowed, leaving
    ''' txtIDcategoria and the filter as they were.
    ''' </summary>
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        Try
            Dim IDCategoria As Integer
            If Len2(cmbCategoria.Text) = 0 Then
                IDCategoria = 0
            Else
                IDCategoria = cmbCategoria.SelectedValue
            End If
            txtIDcategoria.Text = IDCategoria
            If bitAvviaFiltro = True Then Filtrarecord()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same logic as SelectedIndexChanged. Choosing an item also changes Text, so both handlers can
    ''' run for one selection, and each calls Filtrarecord when the flag is set.
    ''' </summary>
    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        Try
            Dim IDCategoria As Integer
            If Len2(cmbCategoria.Text) = 0 Then
                IDCategoria = 0
            Else
                IDCategoria = cmbCategoria.SelectedValue
            End If
            txtIDcategoria.Text = IDCategoria
            If bitAvviaFiltro = True Then Filtrarecord()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

#End Region

#Region "myBasket"

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Only column visibility and labels change; no Filtrarecord call follows.
    ''' </summary>
    Private Sub opzInsPrzIvato_Click(sender As Object, e As EventArgs) Handles opzInsPrzIvato.Click
        SelezionaIvatoNonIvato()
    End Sub

    ''' <summary>
    ''' Shows one price pair at a time: the VAT-inclusive unit price and total when opzInsPrzIvato
    ''' is checked, otherwise the net ones. It also sets the three total labels to match. For
    ''' example, purchases only with VAT included shows colPrzUnitarioIvato and col_ImportoTotIvato
    ''' and hides colTotImponibileRicavo.
    ''' </summary>
    Public Sub SelezionaIvatoNonIvato()
        Try
            If opzInsPrzIvato.Checked = True Then
                EticTotImportoMerceUscita.Text = "Importo (iva incl.)"
                EticTotImportoMerceEntrata.Text = "Importo (iva incl.)"
                lblTotRIcavo.Text = "RICAVO (iva incl.)"
                dgStatistiche.Columns("colPrezzoUnitario").Visible = False
                dgStatistiche.Columns("colPrzUnitarioIvato").Visible = True
                dgStatistiche.Columns("col_ImportoTotIvato").Visible = True
                dgStatistiche.Columns("col_ImportoTotale").Visible = False
                ' The ricavo column is hidden only in purchases-only mode; sales-only and
                ' both-ways show it, and the net branch repeats this rule.
                If opzAcquistato.Checked = True Then
                    dgStatistiche.Columns("colTotImponibileRicavo").Visible = False
                ElseIf opzVenduto.Checked = True Then
                    dgStatistiche.Columns("colTotImponibileRicavo").Visible = True
                Else
                    dgStatistiche.Columns("colTotImponibileRicavo").Visible = True
                End If
            Else
                EticTotImportoMerceUscita.Text = "Importo (iva escl.)"
                EticTotImportoMerceEntrata.Text = "Importo (iva escl.)"
                lblTotRIcavo.Text = "RICAVO (iva escl.)"
                dgStatistiche.Columns("colPrezzoUnitario").Visible = True
                dgStatistiche.Columns("colPrzUnitarioIvato").Visible = False
                dgStatistiche.Columns("col_ImportoTotIvato").Visible = False
                dgStatistiche.Columns("col_ImportoTotale").Visible = True
                If opzAcquistato.Checked = True Then
                    dgStatistiche.Columns("colTotImponibileRicavo").Visible = False
                ElseIf opzVenduto.Checked = True Then
                    dgStatistiche.Columns("colTotImponibileRicavo").Visible = True
                Else
                    dgStatistiche.Columns("colTotImponibileRicavo").Visible = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
