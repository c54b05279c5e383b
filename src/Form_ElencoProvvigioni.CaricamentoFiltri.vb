Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.DateTime
Imports System.Data.Sql
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Partial Public Class Form_ElencoProvvigioni
    Inherits System.Windows.Forms.Form

    Private Sub Form_ElencoProvvigioni_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Form_ElencoProvvigioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        'Funzione per attivazione della licenza modulo.
        If ModuloAttivaLicenza.DisabilitaPerSmart = False Then
            ' When DisabilitaPerSmart is False, the size and colour columns are shown only if
            ' ModuloTaglieEColori is 1, and any other value leaves them as the designer set them.
            ' The serial/lot column always follows _GestLottiSeriali().
            If ModuloTaglieEColori = 1 Then
                dgArticoliVenduti.Columns("col_Taglia").Visible = True
                dgArticoliVenduti.Columns("col_Colore").Visible = True
            End If
            If _GestLottiSeriali() = True Then
                dgArticoliVenduti.Columns("col_SerialeLotto").Visible = True
            Else
                dgArticoliVenduti.Columns("col_SerialeLotto").Visible = False
            End If
        Else
            ' Otherwise all three article-detail columns are hidden, whatever the module settings
            ' are.
            dgArticoliVenduti.Columns("col_Taglia").Visible = False
            dgArticoliVenduti.Columns("col_Colore").Visible = False

            dgArticoliVenduti.Columns("col_SerialeLotto").Visible = False
        End If


        ' Suspends combo-driven filtering until setup ends on the last line of Load.
        bitAvviaFiltro = False

        PopolaAgenti()
        PopolaNominativo()

        PopolaCategoria()
        ' Binding selects the first row of each list, so clearing Text leaves all three boxes
        ' blank at startup.
        cmbAgente.Text = Nothing
        cmbNominativo.Text = Nothing
        cmbCategoria.Text = Nothing

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        ' The year box stays hidden until opzAnno is clicked, but it already holds the current
        ' year when it appears.
        cmbAnno1.Visible = False
        cmbAnno1.Text = DataNow.Year
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black

        ' Current month is the default period: it gets the highlight colour, and the date-range
        ' panel stays disabled until opzDate is chosen.
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White

        panDateRicerca.Enabled = False

        ' Runs even though bitAvviaFiltro is False, so the tab's filter layout is set and its
        ' refresh runs before the formatting below.
        FiltriPerScheda()

        'Formattazione dati dgElencoProvvigioni
        With Me.dgElencoProvvigioni
            ' The four money columns share the totals' decimal count SQL_intNumDecTotDoc and the
            ' currency from _TipoValuta(), so they all display alike.
            .Columns("col_TotaleImponibileDoc").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta())
            .Columns("col_TotaleIvaDoc").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta())
            .Columns("col_TotaleIvatoDoc").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta())
            .Columns("col_TotImportoProvvigione").DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta())
            ' The quoted % is a literal suffix, not the percent specifier: a stored 12.5 shows as
            ' 12.50%, not 1,250.00%.
            .Columns("col_PercProvvSuInteroDoc").DefaultCellStyle.Format = "#,0.00'%'"
            ' Empty cells anywhere in this grid display 0 instead of blank.
            .DefaultCellStyle.NullValue = "0"
        End With

        FiltriPerScheda() 'filtro i dati per agente perchè non so perchè la prima tabella non me li filtra bene.
        ' Rows of both grids grow to fit wrapped text; DisplayedCells measures only the visible
        ' rows, which keeps resizing cheap on long lists.
        dgArticoliVenduti.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
        dgArticoliVenduti.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        dgElencoProvvigioni.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
        dgElencoProvvigioni.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' From here on, combo and year changes refresh the grids.
        bitAvviaFiltro = True
    End Sub

    ''' <summary>
    ''' Clicking the tab strip reruns the filters for whichever tab is now selected.
    ''' </summary>
    Private Sub TAbSchede_Click(sender As Object, e As EventArgs) Handles TAbSchede.Click
        FiltriPerScheda()
    End Sub
    ''' <summary>
    ''' Central refresh used by every filter handler. The switch works on the selected tab's Name,
    ''' so if TabElencoDoc or TabDettagliDoc is renamed, no case matches and neither the visibility
    ''' changes nor the refresh happen. The status group stays visible on both tabs, while the
    ''' customer filter, grouping, settle and delete belong only to the commission list.
    ''' </summary>
    Public Sub FiltriPerScheda()
        Select Case Me.TAbSchede.SelectedTab.Name
            Case "TabElencoDoc"
                Me.chkSoloFattureInteramenteSaldate.Visible = True
                Me.chkMostraProvvCorrispettivi.Visible = True

                Me.grpFiltriLottiESeriali.Visible = False
                Me.grpDatiArticolo.Visible = False
                Me.grp_StatoProvvigione.Visible = True
                Me.chkRaggruppaPerCliente.Visible = True
                Me.btnLiquida.Visible = True
                Me.btnElimina.Visible = True
                Me.lblFiltroCLiente.Visible = True
                Me.cmbNominativo.Visible = True
                Me.lnkDelFiltroCliente.Visible = True

                FiltraProvvigioni()
            Case "TabDettagliDoc"
                Me.chkSoloFattureInteramenteSaldate.Visible = False
                Me.chkMostraProvvCorrispettivi.Visible = False

                Me.grpFiltriLottiESeriali.Visible = True
                Me.grpDatiArticolo.Visible = True
                Me.grp_StatoProvvigione.Visible = True
                Me.chkRaggruppaPerCliente.Visible = False
                Me.btnLiquida.Visible = False
                Me.btnElimina.Visible = False
                Me.cmbNominativo.Visible = False
                Me.lblFiltroCLiente.Visible = False
                Me.lnkDelFiltroCliente.Visible = False


                ' The sold-items query shows a wait cursor and the Attendere window, and both are
                ' reset after FiltraArticoliVendutiPerAgente returns.
                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()

                FiltraArticoliVendutiPerAgente()

                Me.Cursor = Cursors.Default
                Attendere.Close()

        End Select
    End Sub

    ''' <summary>
    ''' Fills the agent combo with the enabled ANAGRAFICA rows whose TipoContatto is '3', sorted by
    ''' name. The combo shows DescrizioneNominativo, and its SelectedValue is IDAnagrafica.
    ''' </summary>
    Public Sub PopolaAgenti()
        Dim cercaNominativo As DataSet = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitDisabilita = 'false' AND TipoContatto = '3' Order by DescrizioneNominativo", "ANAGRAFICA")
        Me.cmbAgente.DataSource = cercaNominativo.Tables("ANAGRAFICA")
        Me.cmbAgente.DisplayMember = "DescrizioneNominativo"
        Me.cmbAgente.ValueMember = "IDAnagrafica"
    End Sub
    ''' <summary>
    ''' The customer combo takes the enabled rows whose TipoContatto is neither '3' nor '4', so a
    ''' contact listed in the agent combo never appears here.
    ''' </summary>
    Public Sub PopolaNominativo()
        Dim cercaNominativo As DataSet = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitDisabilita = 'false' AND TipoContatto <> '3' AND TipoContatto <> '4' Order by DescrizioneNominativo", "ANAGRAFICA")
        Me.cmbNominativo.DataSource = cercaNominativo.Tables("ANAGRAFICA")
        Me.cmbNominativo.DisplayMember = "DescrizioneNominativo"
        Me.cmbNominativo.ValueMember = "IDAnagrafica"
    End Sub

    ''' <summary>
    ''' Categories are bound with categoria as the display text and IDcategorie as the value; unlike
    ''' the contact lists, no disabled rows are filtered out.
    ''' </summary>
    Public Sub PopolaCategoria()
        Dim ds_Categ As New DataSet
        ds_Categ = cl._DataSet("SELECT categoria, IDcategorie FROM CATEGORIE ORDER BY categoria", "CATEGORIE")
        Me.cmbCategoria.DataSource = ds_Categ.Tables("CATEGORIE")
        Me.cmbCategoria.DisplayMember = "categoria"
        Me.cmbCategoria.ValueMember = "IDcategorie"
    End Sub

    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        Dim intIndice As Integer
        Dim intRisposta As Integer
        ' Nothing can be deleted from an empty grid, and leaving here also avoids reading
        ' CurrentRow when there are no rows.
        If Me.dgElencoProvvigioni.RowCount = 0 Then Exit Sub

        intIndice = Me.dgElencoProvvigioni.CurrentRow.Index
        ' Column 0 of the current row is taken as the IDElencoProvv key; for example, a row
        ' holding 57 leads to the condition WHERE IDElencoProvv = '57'.
        intElencoProvv = Me.dgElencoProvvigioni(0, intIndice).Value
        intRisposta = MessageBox.Show("Procedere con l'eliminazione della voce selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' MessageBox.Show returns a DialogResult, compared here through the Integer intRisposta.
        ' Only Yes deletes the entry, and the list is then reloaded so the removed row disappears.
        If intRisposta = DialogResult.Yes Then
            SQL_EliminaIn_ElencoProvvigioni("WHERE IDElencoProvv = '" & intElencoProvv & "'")

            FiltraProvvigioni()
        End If
    End Sub


    ''' <summary>
    ''' Enter in the year box calls FiltraProvvigioni directly, not through FiltriPerScheda, so it
    ''' refreshes the commission list even when the details tab is shown.
    ''' </summary>
    Private Sub cmbAnno1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltraProvvigioni()
        End If
    End Sub

    ''' <summary>
    ''' Choosing a year refreshes the commission list only after setup, so presetting the year
    ''' during Load triggers nothing.
    ''' </summary>
    Private Sub cmbAnno1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnno1.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraProvvigioni()
        End If
    End Sub


    ''' <summary>
    ''' Focus colouring only: the box is yellow while active and turns white when focus leaves.
    ''' </summary>
    Private Sub cmbAgente_GotFocus(sender As Object, e As EventArgs) Handles cmbAgente.GotFocus
        YellowColor(cmbAgente)
    End Sub
    Private Sub cmbAgente_LostFocus(sender As Object, e As EventArgs) Handles cmbAgente.LostFocus
        WhiteColor(cmbAgente)
    End Sub
    ''' <summary>
    ''' A change of agent refreshes whichever tab is shown, since the agent filter applies to both
    ''' grids.
    ''' </summary>
    Private Sub cmbAgente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAgente.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            Select Case Me.TAbSchede.SelectedTab.Name
                Case "TabElencoDoc"
                    FiltraProvvigioni()

                Case "TabDettagliDoc"
                    FiltraArticoliVendutiPerAgente()
            End Select

        End If
    End Sub

    Private Sub cmbCliente_GotFocus(sender As Object, e As EventArgs) Handles cmbNominativo.GotFocus
        YellowColor(cmbNominativo)
    End Sub
    Private Sub cmbCliente_LostFocus(sender As Object, e As EventArgs) Handles cmbNominativo.LostFocus
        WhiteColor(cmbNominativo)
    End Sub
    ''' <summary>
    ''' TextChanged also refilters, so typing narrows the results on every keystroke. Picking from
    ''' the list raises both this event and SelectedIndexChanged, so the grid refreshes twice.
    ''' </summary>
    Private Sub cmbAgente_TextChanged(sender As Object, e As EventArgs) Handles cmbAgente.TextChanged
        If bitAvviaFiltro = True Then
            Select Case Me.TAbSchede.SelectedTab.Name
                Case "TabElencoDoc"
                    FiltraProvvigioni()

                Case "TabDettagliDoc"
                    FiltraArticoliVendutiPerAgente()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The customer filter affects only the commission list, so both handlers call
    ''' FiltraProvvigioni whatever tab is shown; the combo itself is hidden on the details tab.
    ''' </summary>
    Private Sub cmbNominativo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNominativo.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraProvvigioni()
        End If
    End Sub
    Private Sub cmbNominativo_TextChanged(sender As Object, e As EventArgs) Handles cmbNominativo.TextChanged
        If bitAvviaFiltro = True Then
            FiltraProvvigioni()
        End If
    End Sub


    ''' <summary>
    ''' Any change in either picker revalidates and refreshes, whichever period option is active.
    ''' </summary>
    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub
    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub
    ''' <summary>
    ''' Copies the pickers' text into DataInizio and DataFine, then refreshes through
    ''' FiltriPerScheda. If the start is after the end, only an error is shown and the grids keep
    ''' their last results.
    ''' </summary>
    Public Sub SelezionaRicercaDate()
        DataInizio = Me.dteDataInizio.Text
        DataFine = Me.dteDataFine.Text

        ' When both dates are empty, nothing happens.
        If (DataInizio = Nothing) And (DataFine = Nothing) Then
        Else
            If DataInizio > DataFine Then
                MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                FiltriPerScheda()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Status options: each handler paints the clicked option with the highlight colour, resets the
    ''' other two and then refreshes the current tab.
    ''' </summary>
    Private Sub opzTutte_Click(sender As Object, e As EventArgs) Handles opzTutte.Click
        opzTutte.BackColor = Color.FromArgb(44, 149, 207)
        opzTutte.ForeColor = Color.White
        opzDaLiquidare.BackColor = Color.Transparent
        opzDaLiquidare.ForeColor = Color.Black
        opzLiquidate.BackColor = Color.Transparent
        opzLiquidate.ForeColor = Color.Black
        FiltriPerScheda()
    End Sub
    Private Sub opzDaLiquidare_Click(sender As Object, e As EventArgs) Handles opzDaLiquidare.Click
        opzTutte.BackColor = Color.Transparent
        opzTutte.ForeColor = Color.Black
        opzDaLiquidare.BackColor = Color.FromArgb(44, 149, 207)
        opzDaLiquidare.ForeColor = Color.White
        opzLiquidate.BackColor = Color.Transparent
        opzLiquidate.ForeColor = Color.Black
        FiltriPerScheda()
    End Sub
    Private Sub opzLiquidate_Click(sender As Object, e As EventArgs) Handles opzLiquidate.Click
        opzTutte.BackColor = Color.Transparent
        opzTutte.ForeColor = Color.Black
        opzDaLiquidare.BackColor = Color.Transparent
        opzDaLiquidare.ForeColor = Color.Black
        opzLiquidate.BackColor = Color.FromArgb(44, 149, 207)
        opzLiquidate.ForeColor = Color.White
        FiltriPerScheda()
    End Sub

    ''' <summary>
    ''' Period options follow the same pattern over four choices: the year box is visible only under
    ''' opzAnno, and the date panel is enabled only under opzDate.
    ''' </summary>
    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        panDateRicerca.Enabled = False
        FiltriPerScheda()
    End Sub

    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click
        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White
        cmbAnno1.Visible = True

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        panDateRicerca.Enabled = False
        FiltriPerScheda()
    End Sub
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        panDateRicerca.Enabled = False
        FiltriPerScheda()
    End Sub
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        ' Enables the panel and then validates the current dates. SelezionaRicercaDate already
        ' refreshes when the range is valid, so a valid range is refreshed twice here.
        panDateRicerca.Enabled = True
        SelezionaRicercaDate()
        FiltriPerScheda()
    End Sub

    ''' <summary>
    ''' Both checkboxes appear only on the commission tab and refresh on Click, which is raised
    ''' after Checked has toggled.
    ''' </summary>
    Private Sub chkMostraProvvCorrispettivi_Click(sender As Object, e As EventArgs) Handles chkMostraProvvCorrispettivi.Click
        FiltriPerScheda()
    End Sub

    Private Sub chkSoloFattureInteramenteSaldate_Click(sender As Object, e As EventArgs) Handles chkSoloFattureInteramenteSaldate.Click
        FiltriPerScheda()
    End Sub

End Class
