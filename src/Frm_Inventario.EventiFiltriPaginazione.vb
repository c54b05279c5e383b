Imports GalsaNor.VariabiliGlobali
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Collections.ObjectModel
Imports Microsoft.Reporting.WinForms
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing
Imports ClosedXML.Excel
Imports System.Linq
Partial Public Class Frm_Inventario
    Inherits Form

    ''' <summary>
    ''' Adjusts stock for the focused grid row in the chosen warehouse. The article type, read from
    ''' ARTICOLI, picks the path: type 4 opens the variant quick-movement dialog prefilled from the
    ''' row, and types 2 and 3 are refused. Any other type goes to the multi-article adjustment when
    ''' more than one selected row qualifies, and to the single-article adjustment otherwise.
    ''' Afterwards the grid is refiltered and the same row position is selected again.
    ''' </summary>
    Private Sub btnRettiGiacenza_Click(sender As Object, e As EventArgs) Handles btnRettiGiacenza.Click
        Dim intIndiceMagazzino As Integer
        Dim intIDArticolo As Integer
        Dim intidRigaArt As Integer
        Dim strDescrizione As String
        Dim intIDDescr2 As Integer
        Dim strTaglia As String
        Dim strColore As String
        Dim SngGiacenza As Decimal
        Dim DblPrzFornit As Decimal
        Dim intIDMagazzino As Integer
        Dim intTipologiaArt As Integer
        Dim IntIDIva As Integer
        Dim IntIDContoVendita As Integer
        Dim IntIDContoAcquisti As Integer
        Dim intIDTaglia As Integer
        Dim mColl As New Collection
        Dim intIDArtSel As Integer
        Dim intAlertLotti As Integer
        ' An empty warehouse combo counts as index 0, the all-warehouses view, which sends control
        ' to the refusal message at the end. The index is also copied into txtIndicePrzBase.
        intIndiceMagazzino = If(Len2(cmbMagazzino.Text) = 0, 0, CInt(cmbMagazzino.SelectedIndex))
        txtIndicePrzBase.Text = intIndiceMagazzino
        If intIndiceMagazzino <> 0 Then '0 = visualizzazione generale
            intIDMagazzino = Mod_FunzioniSQL.SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
            If (dgInventario.RowCount <> 0) Then
                ' CurrentRow is the focused row, not necessarily a selected one. Its index is kept
                ' so the same position can be reselected after FiltraRecord rebuilds the grid.
                ' Column 0 is read as the article ID.
                intidRigaArt = dgInventario.CurrentRow.Index
                intIDArticolo = dgInventario(0, intidRigaArt).Value
                strDescrizione = dgInventario("Descrizione", intidRigaArt).Value
                intIDDescr2 = 0
                strColore = String.Empty
                strTaglia = String.Empty
                If CheckBoxVisTaglie.Checked = True Then 'al momento solo per articoli con taglie
                    ' Without the size breakdown both strings stay empty, so the variant dialog
                    ' receives no colour or size.
                    strColore = dgInventario("col_Colore", intidRigaArt).Value.ToString
                    strTaglia = dgInventario("col_Taglia", intidRigaArt).Value.ToString
                End If

                ' Stock and supplier price come straight from the visible grid cells, so they
                ' reflect the period and valuation of the last filter. SngGiacenza is a Decimal
                ' and is narrowed to Single only when passed to the variant dialog.
                SngGiacenza = dgInventario("Giacenza", intidRigaArt).Value
                DblPrzFornit = dgInventario("PrezzoFornitore", intidRigaArt).Value

                ' Each field of the article is read with its own scalar query keyed on the article
                ' ID. Type 4, type 2/3 and all other values decide the three branches below.
                intTipologiaArt = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'", Nothing)
                If intTipologiaArt = 4 Then 'variante semplice
                    IntIDIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'", Nothing)
                    IntIDContoVendita = cl._sqlScalar_int("SELECT IDContoVendita FROM ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'", Nothing)
                    IntIDContoAcquisti = cl._sqlScalar_int("SELECT IDContoAcquisti FROM ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'", Nothing)
                    intIDTaglia = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo ='" & intIDArticolo & "'", Nothing)
                    ' The dialog is modal with this form as owner, so the refilter at the end runs
                    ' only after the user closes it.
                    Dim frmRett As New frmMovRapidoArtConVarianti
                    frmRett.Owner = Me
                    frmRett.Inizializza(Me, strDescrizione, intIDTaglia, intIDArticolo, intIDDescr2, strColore, strTaglia, CSng(SngGiacenza), IntIDContoVendita, IntIDContoAcquisti, IntIDIva, DblPrzFornit)
                    frmRett.ShowDialog()
                ElseIf intTipologiaArt = 2 Or intTipologiaArt = 3 Then 'articolo a lotti  o seriale 
                    MessageBox.Show("La rettifica per gli articoli con Lotti e seriale non è ancora disponibile", "Funzione non disponibile", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    ' Only selected rows whose article type reads 0 are collected. Rows of any
                    ' other type are skipped without notice. For example, three selected rows
                    ' where one article has type 4 leave two IDs in mColl, and the
                    ' multi-adjustment opens for just those two.
                    For Each r As DataGridViewRow In dgInventario.SelectedRows
                        intIDArtSel = r.Cells("IDArticolo").Value
                        intAlertLotti = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo ='" & intIDArtSel & "'", Nothing)
                        If intAlertLotti = 0 Then
                            mColl.Add(intIDArtSel)
                        End If

                    Next
                    ' With zero or one collected ID the single-article adjustment runs for the
                    ' focused row's article, which is not necessarily the one collected.
                    If mColl.Count > 1 Then
                        RettificaArticoliSelezionati(intIDMagazzino, mColl)
                    Else
                        visRettificaQta(Me, intIDArticolo)
                    End If
                End If
                ' The grid is reloaded with the current filters. The saved index points to the
                ' same article only if the reloaded rows keep the same order.
                FiltraRecord(False)
                If (dgInventario.RowCount <> 0) Then
                    dgInventario.Rows(0).Selected = False
                    dgInventario.Rows(Math.Min(intidRigaArt, dgInventario.RowCount - 1)).Selected = True
                End If
            End If
        Else
            MessageBox.Show("La rettifica per tutti i magazzini non è possibile!" & vbNewLine & "Selezionare un Magazzino di riferimento", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Opens the multi-article adjustment dialog modally for the collected IDs. The warehouse combo
    ''' is populated before SelectedValue is set, because the value can only match an item that is
    ''' already in the list.
    ''' </summary>
    Sub RettificaArticoliSelezionati(intIDMagazzino As Integer, CollectionArtSelect As Collection)
        Dim frm = New RettificaMultipla
        frm.Owner = Me
        frm.Text = My.Application.Info.Title & " - Rettifica Giacenza"
        frm.PopolaCmbMagazzino()
        frm.CollectionArtSelect = CollectionArtSelect
        frm.cmbMagazzino.SelectedValue = intIDMagazzino
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prints the inventory using the SQL and reference period kept at form level by the last
    ''' filter (strStringaSQL, strPeriodoDiRiferimento), so the report matches what the grid was
    ''' built from. The valuation label and the VAT flag come from the inventory mode. The print
    ''' form is shown non-modally.
    ''' </summary>
    Private Sub btStampa_Click(sender As Object, e As EventArgs) Handles btStampa.Click
        Try

            ' With an empty grid nothing is printed and no print form is created.
            If dgInventario.RowCount = 0 Then Exit Sub
            Dim frmSend As FrmStampaInventario
            Dim isIvato As Boolean = opzInsPrzIvato.Checked
            Dim criterioValorizzazione As String

            Select Case Trim(cmbTipoInventario.Text)
                ' Physical count and book inventory always print without VAT, whatever the
                ' checkbox says.
                Case MODALITA_GIACENZA_FISICA
                    isIvato = False
                    criterioValorizzazione = "Giacenza fisica - nessuna valorizzazione"
                Case MODALITA_INVENTARIO_CONTABILE
                    isIvato = False
                    criterioValorizzazione = "Inventario contabile - costo medio ponderato IVA esclusa"
                Case Else
                    ' Any criterion other than last cost is labelled as weighted average. For
                    ' example, last cost with the VAT box checked gives "Ultimo costo di acquisto
                    ' storico ivato", and isIvato stays True.
                    If (cmbValorizzazione.Text = CRITERIO_ULTIMO_COSTO) Then
                        If (opzInsPrzIvato.Checked) Then
                            criterioValorizzazione = "Ultimo costo di acquisto storico ivato"
                        Else
                            criterioValorizzazione = "Ultimo costo di acquisto storico"
                        End If
                    Else
                        If (opzInsPrzIvato.Checked) Then
                            criterioValorizzazione = "Costo medio ponderato ivato"
                        Else
                            ' The non-VAT weighted-average label reuses the criterion constant
                            ' itself.
                            criterioValorizzazione = CRITERIO_COSTO_MEDIO
                        End If
                    End If
            End Select

            frmSend = New FrmStampaInventario
            frmSend.StampaFiltroInventario(strStringaSQL, strPeriodoDiRiferimento, isIvato, criterioValorizzazione)
            frmSend.Show()
        Catch ex As Exception
            MessageBox.Show("Errore durante la preparazione della stampa inventario." & vbCrLf & ex.Message, _
                            "Inventario di magazzino", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub opzInsPrzIvato_CheckedChanged(sender As Object, e As EventArgs) Handles opzInsPrzIvato.CheckedChanged
        SelezionaIvatoNonIvato()
    End Sub

    ''' <summary>
    ''' Sets which price and value columns the grid shows for the current mode. Physical count hides
    ''' every price and value column. Book inventory forces the VAT box off and shows the net pair.
    ''' The other modes show either the VAT pair or the net pair, following the checkbox. The two
    ''' unit-price columns are always hidden here, and the total labels are refreshed last.
    ''' </summary>
    Sub SelezionaIvatoNonIvato()
        Dim modalita As String = Trim(cmbTipoInventario.Text)
        Dim isGiacenzaFisica As Boolean = (modalita = MODALITA_GIACENZA_FISICA)
        Dim isInventarioContabile As Boolean = (modalita = MODALITA_INVENTARIO_CONTABILE)

        If isInventarioContabile Then
            ' If the box was checked, this raises CheckedChanged and calls this method again. The
            ' nested run sees the box unchecked and the same mode, so it produces the same layout.
            opzInsPrzIvato.Checked = False
        End If

        dgInventario.Columns("colPrezzoUnitario").Visible = False
        dgInventario.Columns("colPrzUnitarioIvato").Visible = False

        If isGiacenzaFisica Then
            dgInventario.Columns(nCol_PrezzoFornitore).Visible = False
            dgInventario.Columns(nCol_PrezzoFornitoreIvato).Visible = False
            dgInventario.Columns(nCol_Valore_Totale).Visible = False
            dgInventario.Columns(nCol_Valore_TotaleIvato).Visible = False
            dgInventario.Columns("col_CostoEffettivo").Visible = False
            dgInventario.Columns("col_ValTotaleEffettivo").Visible = False
        ElseIf opzInsPrzIvato.Checked AndAlso Not isInventarioContabile Then
            dgInventario.Columns(nCol_PrezzoFornitore).Visible = False
            dgInventario.Columns(nCol_PrezzoFornitoreIvato).Visible = True
            dgInventario.Columns(nCol_Valore_Totale).Visible = False
            dgInventario.Columns(nCol_Valore_TotaleIvato).Visible = True
        Else
            dgInventario.Columns(nCol_PrezzoFornitore).Visible = True
            dgInventario.Columns(nCol_PrezzoFornitoreIvato).Visible = False
            dgInventario.Columns(nCol_Valore_Totale).Visible = True
            dgInventario.Columns(nCol_Valore_TotaleIvato).Visible = False
        End If

        ' The effective-cost columns are made visible only outside physical count and book
        ' inventory, and only when the licence check passes.
        If (Not isGiacenzaFisica AndAlso Not isInventarioContabile AndAlso AbilitaPerCodiceLicenza()) Then
            dgInventario.Columns("col_CostoEffettivo").Visible = True
            dgInventario.Columns("col_ValTotaleEffettivo").Visible = True
        End If
        AggiornaEtichetteTotali()
    End Sub
    Private Sub cmbValorizzazione_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbValorizzazione.SelectedIndexChanged
        ' The flag filters out combo changes made by AggiornaModalitaInventario, which sets the
        ' criterion itself. Changes before filtering is enabled do not query either.
        If _aggiornamentoModalitaInventarioInCorso OrElse Not bitAvviaFiltro Then Exit Sub
        FiltraRecord(False)
    End Sub

    Private Sub cmbTipoInventario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoInventario.SelectedIndexChanged
        If _aggiornamentoModalitaInventarioInCorso Then Exit Sub
        AggiornaModalitaInventario(True)
    End Sub

    ''' <summary>
    ''' Aligns the valuation combo and the VAT box with the inventory mode, then optionally
    ''' refilters. The flag blocks re-entry, because setting cmbTipoInventario.Text or
    ''' cmbValorizzazione.Text here raises their change events. Finally clears the flag even if a
    ''' step throws. The filter runs after the flag is cleared, so it runs once per mode change.
    ''' </summary>
    Private Sub AggiornaModalitaInventario(Optional avviaFiltro As Boolean = True)
        If _aggiornamentoModalitaInventarioInCorso Then Exit Sub
        _aggiornamentoModalitaInventarioInCorso = True
        Try

            Dim modalita As String = Trim(cmbTipoInventario.Text)
            ' Book inventory is not allowed on the backup archive. For example, with the backup
            ' box checked and book inventory chosen, both the combo and the local mode switch to
            ' management valuation before the Select Case.
            If chkArtBackup.Checked AndAlso modalita = MODALITA_INVENTARIO_CONTABILE Then
                cmbTipoInventario.Text = MODALITA_VALORIZZAZIONE_GESTIONALE
                modalita = MODALITA_VALORIZZAZIONE_GESTIONALE
            End If
            Select Case modalita
                Case MODALITA_GIACENZA_FISICA
                    cmbValorizzazione.Enabled = False
                    opzInsPrzIvato.Checked = False
                    opzInsPrzIvato.Enabled = False
                Case MODALITA_INVENTARIO_CONTABILE
                    cmbValorizzazione.Text = CRITERIO_COSTO_MEDIO
                    cmbValorizzazione.Enabled = False
                    opzInsPrzIvato.Checked = False
                    opzInsPrzIvato.Enabled = False
                Case Else
                    ' The backup archive always forces the last-cost criterion and locks the
                    ' combo. Otherwise the user's criterion is kept, with last cost as the default
                    ' only when the combo is empty.
                    If chkArtBackup.Checked Then
                        cmbValorizzazione.Text = CRITERIO_ULTIMO_COSTO
                    ElseIf Len2(cmbValorizzazione.Text) = 0 Then
                        cmbValorizzazione.Text = CRITERIO_ULTIMO_COSTO
                    End If
                    cmbValorizzazione.Enabled = Not chkArtBackup.Checked
                    opzInsPrzIvato.Enabled = True
            End Select
            SelezionaIvatoNonIvato()
        Finally
            _aggiornamentoModalitaInventarioInCorso = False
        End Try
        If avviaFiltro AndAlso bitAvviaFiltro Then
            FiltraRecord(False)
        End If
    End Sub

    ''' <summary>
    ''' Debounces filtering. Restarting the timer on every call postpones the tick, so a burst of
    ''' calls within the interval ends in a single FiltraRecord. Nothing is scheduled until
    ''' filtering is enabled.
    ''' </summary>
    Private Sub ProgrammaFiltroDebounce()
        If Not bitAvviaFiltro Then Exit Sub
        _timerFiltroInventario.Stop()
        _timerFiltroInventario.Start()
    End Sub

    Private Sub _timerFiltroInventario_Tick(sender As Object, e As EventArgs) Handles _timerFiltroInventario.Tick
        ' Stopping first makes the timer fire once per burst instead of repeating every interval.
        _timerFiltroInventario.Stop()
        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' Enables filtering for all other triggers and runs the filter at once.
    ''' </summary>
    Private Sub btnFiltraInventario_Click(sender As Object, e As EventArgs)
        bitAvviaFiltro = True
        FiltraRecord(False)
    End Sub
    ''' <summary>
    ''' The four period options behave as one radio group: the clicked one gets the highlight
    ''' colours and the other three are reset. Each option shows only its own input, and this one
    ''' shows none. The chosen period key is written to txtFiltraPeriodo. The visual state is
    ''' updated even before filtering is enabled.
    ''' </summary>
    Private Sub opzFinoAdOggi_Click(sender As Object, e As EventArgs) Handles opzFinoAdOggi.Click
        opzFinoAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzFinoAdOggi.ForeColor = Color.White
        opzFinoAlMeseScorso.BackColor = Color.Transparent
        opzFinoAlMeseScorso.ForeColor = Color.Black
        opzFinoAllAnno.BackColor = Color.Transparent
        opzFinoAllAnno.ForeColor = Color.Black
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black
        cmbAnno1.Visible = False
        cmbAnno1.Enabled = False
        panDateRicerca.Visible = False
        lblDate.Visible = False
        txtFiltraPeriodo.Text = "FiltraAdOggi"
        If bitAvviaFiltro = False Then Exit Sub
        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' This is the only period option that shows lblDate.
    ''' </summary>
    Private Sub opzFinoAlMeseScorso_Click(sender As Object, e As EventArgs) Handles opzFinoAlMeseScorso.Click
        opzFinoAdOggi.BackColor = Color.Transparent
        opzFinoAdOggi.ForeColor = Color.Black
        opzFinoAlMeseScorso.BackColor = Color.FromArgb(44, 149, 207)
        opzFinoAlMeseScorso.ForeColor = Color.White
        opzFinoAllAnno.BackColor = Color.Transparent
        opzFinoAllAnno.ForeColor = Color.Black
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black

        cmbAnno1.Visible = False
        cmbAnno1.Enabled = False
        panDateRicerca.Visible = False
        lblDate.Visible = True
        txtFiltraPeriodo.Text = "FiltraFinoAlMeseScorso"
        If bitAvviaFiltro = False Then Exit Sub

        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' Only this option shows and enables the year combo, cmbAnno1.
    ''' </summary>
    Private Sub opzFinoAllAnno_Click(sender As Object, e As EventArgs) Handles opzFinoAllAnno.Click
        opzFinoAdOggi.BackColor = Color.Transparent
        opzFinoAdOggi.ForeColor = Color.Black
        opzFinoAlMeseScorso.BackColor = Color.Transparent
        opzFinoAlMeseScorso.ForeColor = Color.Black
        opzFinoAllAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzFinoAllAnno.ForeColor = Color.White
        opzFinoAllaData.BackColor = Color.Transparent
        opzFinoAllaData.ForeColor = Color.Black

        cmbAnno1.Visible = True
        cmbAnno1.Enabled = True
        panDateRicerca.Visible = False
        lblDate.Visible = False
        txtFiltraPeriodo.Text = "FiltraFinoAllAnno"
        If bitAvviaFiltro = False Then Exit Sub
        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' Only this option shows the date panel, panDateRicerca.
    ''' </summary>
    Private Sub opzFinoAllaData_Click(sender As Object, e As EventArgs) Handles opzFinoAllaData.Click
        opzFinoAdOggi.BackColor = Color.Transparent
        opzFinoAdOggi.ForeColor = Color.Black
        opzFinoAlMeseScorso.BackColor = Color.Transparent
        opzFinoAlMeseScorso.ForeColor = Color.Black
        opzFinoAllAnno.BackColor = Color.Transparent
        opzFinoAllAnno.ForeColor = Color.Black
        opzFinoAllaData.BackColor = Color.FromArgb(44, 149, 207)
        opzFinoAllaData.ForeColor = Color.White

        cmbAnno1.Visible = False
        cmbAnno1.Enabled = False
        panDateRicerca.Visible = True
        lblDate.Visible = False
        txtFiltraPeriodo.Text = "FiltraFinoAllaData"
        If bitAvviaFiltro = False Then Exit Sub
        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' Changing the code match mode refilters only when a code has been typed. With an empty box
    ''' the mode cannot change the result, so no query runs.
    ''' </summary>
    Private Sub opzCheIniziaPerCodArt_Click(sender As Object, e As EventArgs) Handles opzCheIniziaPerCodArt.Click
        If bitAvviaFiltro = False Then Exit Sub

        If Len2(txtCodArticolo.Text) <> 0 Then
            FiltraRecord(False)
        End If

    End Sub
    Private Sub opzCheContieneCodArt_Click(sender As Object, e As EventArgs) Handles opzCheContieneCodArt.Click
        If bitAvviaFiltro = False Then Exit Sub

        If Len2(txtCodArticolo.Text) <> 0 Then
            FiltraRecord(False)
        End If

    End Sub

    Private Sub opzUgualeACodArt_Click(sender As Object, e As EventArgs) Handles opzUgualeACodArt.Click
        If bitAvviaFiltro = False Then Exit Sub

        If Len2(txtCodArticolo.Text) <> 0 Then
            FiltraRecord(False)
        End If

    End Sub

    ''' <summary>
    ''' Changing the description match mode refilters only when a description has been typed, for
    ''' the same reason as the code options.
    ''' </summary>
    Private Sub opzCheiniziaPerDescr_Click_1(sender As Object, e As EventArgs) Handles opzCheiniziaPerDescr.Click
        If bitAvviaFiltro = False Then Exit Sub

        If Len2(txtDescrizione.Text) <> 0 Then
            FiltraRecord(False)
        End If

    End Sub

    Private Sub opzCheContieneDescr_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescr.Click
        If bitAvviaFiltro = False Then Exit Sub

        If Len2(txtDescrizione.Text) <> 0 Then
            FiltraRecord(False)
        End If

    End Sub

    Private Sub opzUgualeDescr_Click(sender As Object, e As EventArgs) Handles opzUgualeDescr.Click
        If bitAvviaFiltro = False Then Exit Sub

        If Len2(txtDescrizione.Text) <> 0 Then
            FiltraRecord(False)
        End If

    End Sub
 

    ''' <summary>
    ''' Maximizes the window on first show when the stored state of the check named
    ''' "chkMaxInventario" is True.
    ''' </summary>
    Private Sub Frm_Inventario_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If _VisStatoCheckBox("chkMaxInventario", "") = True Then
            Me.WindowState = FormWindowState.Maximized
        End If

    End Sub
    ''' <summary>
    ''' Shows the number of selected rows and then each row's IDArticolo, one message box per row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim intNumRowSel As Integer = dgInventario.SelectedRows.Count
        MessageBox.Show("righe selezionate :" & intNumRowSel)
        For Each r As DataGridViewRow In dgInventario.SelectedRows
            Dim intIDArtSel As Integer = r.Cells("IDArticolo").Value
            MessageBox.Show("IDArticolo :" & intIDArtSel)
        Next
    End Sub

    ''' <summary>
    ''' Resets the article-type filter to show everything and refilters. Unlike the other triggers,
    ''' this does not check bitAvviaFiltro.
    ''' </summary>
    Private Sub LinkAnnulla_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkAnnulla.LinkClicked
        cmbTipologiaArticolo.Text = "Visualizza Tutti"
        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user selections, not when Text is set in code. The
    ''' reset in LinkAnnulla therefore does not cause a second filter.
    ''' </summary>
    Private Sub cmbTipologiaArticolo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipologiaArticolo.SelectionChangeCommitted
        If bitAvviaFiltro Then
            FiltraRecord(False)
        End If
    End Sub

    ''' <summary>
    ''' Toggling the lot breakdown reloads the grid once filtering is enabled.
    ''' </summary>
    Private Sub CheckBoxVisLotti_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVisLotti.CheckedChanged
        If bitAvviaFiltro Then
            FiltraRecord(False)
        End If
    End Sub

    ''' <summary>
    ''' Toggling the size breakdown reloads the grid. The adjustment reads the colour and size cells
    ''' only when this box is checked.
    ''' </summary>
    Private Sub CheckBoxVisTaglie_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxVisTaglie.CheckedChanged
        If bitAvviaFiltro Then
            FiltraRecord(False)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a customer from the contact list. The choice is read from the shared
    ''' intElementoSel, which is reset to 0 first so that 0 means nothing was picked. With no pick,
    ''' the typed text is kept trimmed, or cleared if blank, and no filter runs. With a pick, the ID
    ''' is stored, the name is loaded, and the grid is refiltered.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Try
            intElementoSel = 0
            visElencoNominativiPerDoc(Me, 0, 0)

            Dim strRagSociale As String = Trim(txtCercaXNominativo.Text)
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strRagSociale) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strRagSociale
                End If
            Else
                txtIDAnagr.Text = intElementoSel
                strRagSociale = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strRagSociale)
                FiltraRecord(False)
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante la selezione del nominativo." & vbCrLf & ex.Message, _
                            "Inventario di magazzino", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)

    End Sub

    ''' <summary>
    ''' Opens the search dialog only if it is not already open, clearing intElementoSel first so a
    ''' stale selection is not reused.
    ''' </summary>
    Public Sub ApriDLgRicerca(strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    ''' <summary>
    ''' Places the non-modal search dialog at the screen position of txtCercaXNominativo, as wide as
    ''' the textbox and 300 pixels tall. The typed character is prefilled with the caret at the end,
    ''' so the user keeps typing in the dialog.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim dlg = New dlgAnagrafica
        dlg.txtCercaXRagSociale.Text = strCarattere & ""
        dlg.txtCercaXRagSociale.SelectionStart = dlg.txtCercaXRagSociale.Text.Length
        Dim StrCoordinataX = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim StrCoordinataY = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        Dim intLarghezzaCbo As Integer = txtCercaXNominativo.Width
        dlg.ClientSize = New System.Drawing.Size(intLarghezzaCbo, 300)
        dlg.Owner = Me
        dlg.Location = New System.Drawing.Point(StrCoordinataX, StrCoordinataY)
        dlg.Visualizza(Me, 0, 0, "Rag Sociale")
        dlg.Show()
    End Sub

    ''' <summary>
    ''' Backspace clears both the name and the hidden ID and refilters. This drops the whole
    ''' customer filter in one key instead of deleting one character.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                FiltraRecord(False)
        End Select
    End Sub

    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        ' Backspace is excluded because KeyDown already handles it and KeyPress also reports it as
        ' a character. Space is also excluded. Any other key opens the search dialog seeded with
        ' that character.
        If e.KeyChar <> Convert.ToChar(Keys.Back) Then
            If e.KeyChar <> Convert.ToChar(Keys.Space) Then
                ApriDLgRicerca(e.KeyChar)
            End If
        End If
    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    ''' <summary>
    ''' Clears the customer name and ID, then refilters without a customer condition.
    ''' </summary>
    Private Sub lnk_AnnullaFiltreoAnagr_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_AnnullaFiltreoAnagr.LinkClicked
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing
        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' Switches between the live and the backup archive. The backup archive hides the barcode
    ''' column, disables the barcode box and switches away from book inventory. The mode update runs
    ''' without its own filter, and FiltraRecord is then called directly, so the grid reloads even
    ''' if filtering was not yet enabled.
    ''' </summary>
    Private Sub chkArtBackup_Click(sender As Object, e As EventArgs) Handles chkArtBackup.Click
        Try
            If chkArtBackup.Checked Then
                dgInventario.Columns("colBarcode").Visible = False
                txtBarcode.Enabled = False
                chkArtBackup.BackColor = Color.FromArgb(44, 149, 207)
                chkArtBackup.ForeColor = Color.White
                If cmbTipoInventario.Text = MODALITA_INVENTARIO_CONTABILE Then
                    cmbTipoInventario.Text = MODALITA_VALORIZZAZIONE_GESTIONALE
                End If
            Else
                dgInventario.Columns("colBarcode").Visible = True
                txtBarcode.Enabled = True
                chkArtBackup.BackColor = Color.Transparent
                chkArtBackup.ForeColor = Color.Black
            End If
            AggiornaModalitaInventario(False)
            FiltraRecord(False)
        Catch ex As Exception
            MessageBox.Show("Errore durante il cambio dell'archivio inventario." & vbCrLf & ex.Message, _
                            "Inventario di magazzino", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stopping and disposing the timer prevents a pending debounce tick from firing after close.
    ''' Interlocked makes the increment of _idRichiestaInventario atomic.
    ''' </summary>
    Private Sub Frm_Inventario_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _timerFiltroInventario.Stop()
        _timerFiltroInventario.Dispose()
        Interlocked.Increment(_idRichiestaInventario)
    End Sub

    ''' <summary>
    ''' The search dialog is positioned at the textbox's screen coordinates, so it is closed when
    ''' the form moves instead of being left behind.
    ''' </summary>
    Private Sub Frm_Inventario_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
    End Sub

    ''' <summary>
    ''' Stores the paging choice for this form, resets to page 1 and reloads.
    ''' </summary>
    Private Sub chkAttivaPaginazione_Click(sender As Object, e As EventArgs) Handles chkAttivaPaginazione.Click
        _Agg_StatoCheckBox("chkAttivaPaginazione", Me.Name, chkAttivaPaginazione.Checked)
        StatoPaginazioneDati(True)
        FiltraRecord(False)
    End Sub

    ''' <summary>
    ''' The pager panel is visible only when paging is on. With paging off, the total shows a single
    ''' page.
    ''' </summary>
    Private Sub StatoPaginazioneDati(Optional reimpostaPagina As Boolean = True)
        panScrollRecord.Visible = chkAttivaPaginazione.Checked
        If reimpostaPagina Then
            lblPageStart.Text = "1"
        End If
        If Not chkAttivaPaginazione.Checked Then
            lblTotRows.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Computes the page count and clamps the current page. Without paging there is one page when
    ''' any record exists, and none otherwise.
    ''' </summary>
    Private Sub CountRows(totaleRecord As Integer)
        If Not chkAttivaPaginazione.Checked Then
            pageRows = If(totaleRecord > 0, 1, 0)
            lblPageStart.Text = If(totaleRecord > 0, "1", "0")
            lblTotRows.Text = pageRows.ToString()
            Exit Sub
        End If

        If totaleRecord <= 0 Then
            pageRows = 0
            lblPageStart.Text = "0"
            lblTotRows.Text = "0"
            Exit Sub
        End If

        ' Pages hold 100 records. For example, 250 records give Ceiling(2.5) = 3 pages, and a
        ' current page of 5 is then clamped to 3.
        pageRows = Math.Ceiling(totaleRecord / INVENTARIO_RIGHE_PER_PAGINA)
        Dim paginaCorrente As Integer = RicavaPaginaCorrente()
        If paginaCorrente > pageRows Then
            paginaCorrente = pageRows
            lblPageStart.Text = paginaCorrente.ToString()
        End If
        lblTotRows.Text = pageRows.ToString()
    End Sub

    ''' <summary>
    ''' The navigation buttons only change lblPageStart and call FiltraRecord(True), while every
    ''' other trigger passes False. Both First and Last do nothing when there are no pages.
    ''' </summary>
    Private Sub btnPrimo_Click(sender As Object, e As EventArgs) Handles btnPrimo.Click
        If pageRows <= 0 Then Exit Sub
        lblPageStart.Text = "1"
        FiltraRecord(True)
    End Sub
    Private Sub btnPrecedente_Click(sender As Object, e As EventArgs) Handles btnPrecedente.Click
        ' Previous stops at page 1.
        Dim paginaCorrente As Integer = RicavaPaginaCorrente()
        If paginaCorrente <= 1 Then Exit Sub
        lblPageStart.Text = (paginaCorrente - 1).ToString()
        FiltraRecord(True)
    End Sub
    Private Sub btnSuccessivo_Click(sender As Object, e As EventArgs) Handles btnSuccessivo.Click
        ' Next stops on the last page and when no pages exist.
        Dim paginaCorrente As Integer = RicavaPaginaCorrente()
        If paginaCorrente >= pageRows OrElse pageRows <= 0 Then Exit Sub
        lblPageStart.Text = (paginaCorrente + 1).ToString()
        FiltraRecord(True)
    End Sub
    Private Sub btnUltimo_Click(sender As Object, e As EventArgs) Handles btnUltimo.Click
        If pageRows <= 0 Then Exit Sub
        ' Jumps to the page count computed by CountRows on the last filter.
        lblPageStart.Text = pageRows.ToString()
        FiltraRecord(True)
    End Sub


End Class
