Imports System.Data.SqlClient
Imports ClosedXML
Imports ClosedXML.Excel


Partial Public Class Form_SituazioniScorte
    Inherits System.Windows.Forms.Form

#Region "Funzioni minori"

    Private Sub Form_SituazioniScorte_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Empties CollectionArtInDoc when the form closes, so its articles do not carry over to
        ' the next use.
        CollectionArtInDoc.Clear()
    End Sub

    ''' <summary>
    ''' Handles both the label and its panel, so a click anywhere on the header switches the view.
    ''' </summary>
    Private Sub LBL_PanSituazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBL_PanSituazione.Click, PanelSituazione.Click

        TabControl1.SelectedTab = TabSituazione
        PanelBTnPanel.Location = New Point(PanelSituazione.Location.X, PanelBTnPanel.Location.Y)

        ' Reruns the filter on every click, so switching back refreshes the grid instead of
        ' showing the earlier result.
        Call FiltraSituazioneScorte()

    End Sub

    Private Sub LBL_PanAndamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBL_PanAndamento.Click, PanelAndamento.Click

        ' The wait window and wait cursor stay up until the filter and the tab switch below are
        ' done.
        Attendere.Show()
        Me.Cursor = Cursors.WaitCursor

        ' The filter runs before the date option is reset below, so this run uses whichever date
        ' option was active when the header was clicked.
        Call FiltraAndamentoScorte()

        TabControl1.SelectedTab = TabAndamento
        PanelBTnPanel.Location = New Point(PanelAndamento.Location.X, PanelBTnPanel.Location.Y)

        ' Returns the date choice to the up-to-today option, highlighted in the same blue used for
        ' QtàMinima, while the date-range option goes back to a transparent background with black
        ' text and the date panel is hidden. Nothing changes if it is already checked.
        If opzAdOggi.Checked = False Then
            opzAdOggi.Checked = True
            opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
            opzAdOggi.ForeColor = Color.White
            opzDate.BackColor = Color.Transparent
            opzDate.ForeColor = Color.Black
            panDateRicerca.Visible = False
        End If

        Attendere.Close()
        Me.Cursor = Cursors.Default

    End Sub

#End Region

    Private Sub Form_SituazioniScorte_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Flat buttons, a one-pixel item height and fixed sizing collapse the tab strip, so the
        ' header panels do the switching.
        TabControl1.Appearance = TabAppearance.FlatButtons
        TabControl1.ItemSize = New Size(0, 1)
        TabControl1.SizeMode = TabSizeMode.Fixed
        TabControl1.SelectedTab = TabSituazione
        ' Stays False while the combo boxes and text boxes get their defaults below, and becomes
        ' True only after the first filter has run.
        bitAvviaFiltro = False

        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()

        Icon = IconaProgramma()

        Call PopolaSceltaMagazzini()

        ' Index 0 requires PopolaSceltaMagazzini to have added at least one item; on an empty list
        ' this assignment throws ArgumentOutOfRangeException.
        cmbMagazzino.SelectedIndex = 0
        cmbMagazzino2.SelectedIndex = 0

        cmbStatoScorte.SelectedIndex = 0

        ' panQtaCaricare is visible only if VerificaFormAperto reports Form_Ordini open at the
        ' moment this form loads.
        If VerificaFormAperto("Form_Ordini") Then
            panQtaCaricare.Visible = True
        Else
            panQtaCaricare.Visible = False
        End If

        txtFornitore.Text = Nothing
        txtDescrizione.Text = Nothing

        ' First fill of the situation grid, run only after the warehouse, stock-state and text
        ' filters hold their defaults.
        Call FiltraSituazioneScorte()

        bitAvviaFiltro = True


        Me.Cursor = Cursors.Default
        Attendere.Close()

        'HO STABILITO CHE QTA DISPONIBILE SIA VEDE SEMPRE E IN TUTTI I CASI PER CHIAREZZA
        QtàDisponibile.DefaultCellStyle.ForeColor = Color.Red
        QtàDisponibile.DefaultCellStyle.BackColor = SystemColors.ControlLight
        ' The format is N followed by the decimal count, so with SQL_intNumDecQta = 2 the format
        ' is N2 and 1234.5 shows as 1,234.50 under an English culture; only the display is
        ' rounded, not the stored value.
        QtàDisponibile.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)

        ' Minimum, ordered, reorder and end-of-stock date columns share the ControlLight
        ' background with available quantity, and each has its own text colour except reorder and
        ' the date.
        QtàMinima.DefaultCellStyle.ForeColor = Color.FromArgb(44, 149, 207)
        QtàMinima.DefaultCellStyle.BackColor = SystemColors.ControlLight
        QtàMinima.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)

        col_QtàOrdinata.DefaultCellStyle.ForeColor = Color.Green
        col_QtàOrdinata.DefaultCellStyle.BackColor = SystemColors.ControlLight
        col_QtàOrdinata.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)

        col_QtàRiordino.DefaultCellStyle.BackColor = SystemColors.ControlLight
        col_QtàRiordino.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)

        ' Sold and daily sold quantities get only the quantity format and keep the default
        ' colours.
        col_QtàVenduta.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)

        col_QtàVendutaGiornaliera.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)

        col_DataFinescorta.DefaultCellStyle.BackColor = SystemColors.ControlLight


        colPrezzoUnitarioMedio2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz)

        colCaricato2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
        colScaricato2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)
        colGiacenzaForn2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecQta)

        ' Money totals use SQL_intNumDecTotDoc regardless of the price decimals, so with a value
        ' of 2 a stock value of 1500 shows as 1,500.00.
        colValoreMerceInMag2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecTotDoc)
        colTotaleAcquistato2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecTotDoc)
        colTotaleScaricato2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecTotDoc)
        colTotRicavo2.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecTotDoc)


    End Sub

    Private Sub txtDescrizione_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescrizione.GotFocus
        ' Highlights the description box with YellowColor when it gains focus.
        Call YellowColor(txtDescrizione)
    End Sub

End Class
