Imports System.Data.SqlClient
Imports System.Math
Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The saved maximize setting is applied before the font and focus steps, so those run against
    ''' the final window size.
    ''' </summary>
    Private Sub Elenco_Articoli_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.BringToFront()
        ' MEMORIZZO MAX ELENCO ARTICOLI
        If _VisStatoCheckBox("chkMaxElencoArticoli", "") = True Then Me.WindowState = FormWindowState.Maximized
        ' Font setup happens on every Shown event, after the window state is decided.
        ImpostaFontEDimensioniInDg()
        ultimoFocusSelezionato()
    End Sub

    ''' <summary>
    ''' Only the default style of the grid's rows gets the font; header cells keep their own style.
    ''' The size comes back per form name and goes through Convert.ToSingle, so a value that will
    ''' not convert throws here, and this method has no handler for it.
    ''' </summary>
    Sub ImpostaFontEDimensioniInDg()

        REM ******************** RIGHE DATAGRID *********************
        dgArticolo.RowsDefaultCellStyle.Font = New Font(_NomeFontInDGrid(Me.Name), Convert.ToSingle(_DimFontInDGrid(Me.Name)), FontStyle.Regular)

    End Sub


    ''' <summary>
    ''' Reloads one item's stock and both supplier prices from ARTICOLI into grid row numRiga, then
    ''' recomputes the totals. If no record matches intidArt, the row keeps its old values but the
    ''' totals are still recalculated. Any exception, such as a numRiga outside the grid's rows,
    ''' shows its message and leaves the method, and the total steps after the failure are skipped.
    ''' </summary>
    Sub UpdateColumnInRow(numRiga As Integer, intidArt As Integer)
        Dim strSQL As String
        Dim giacenza As Decimal
        Dim prezzoForn As Decimal
        Dim prezzoFornIVA As Decimal
        Dim Rec As DataRow

        Try
            Dim tb As New DataTable
            ' The Integer id is formatted straight into the query text, so 42 becomes "... WHERE
            ' IDArticolo = 42".
            strSQL = String.Format("SELECT QtàDisponibile, PrezzoFornitore, PrezzoFornitoreIvato FROM ARTICOLI WHERE IDArticolo = {0}", intidArt)
            tb = cl._DataTable(strSQL, DB_connessione.GetConnectionString)

            ' An empty result skips the grid update; the totals below still run.
            If tb.Rows.Count > 0 Then

                ' Only the first row is read, even if the query returns more than one.
                Rec = tb.Rows(0)

                ' A database NULL becomes 0 instead of failing in Convert.ToDecimal; for example,
                ' a NULL QtàDisponibile shows as 0 in the grid.
                giacenza = If(IsDBNull(Rec("QtàDisponibile")), 0, Convert.ToDecimal(Rec("QtàDisponibile")))
                prezzoForn = If(IsDBNull(Rec("PrezzoFornitore")), 0, Convert.ToDecimal(Rec("PrezzoFornitore")))
                prezzoFornIVA = If(IsDBNull(Rec("PrezzoFornitoreIvato")), 0, Convert.ToDecimal(Rec("PrezzoFornitoreIvato")))

                ' The cells are looked up by column name and row index. A row index outside the
                ' grid throws, and the exception is caught below.
                dgArticolo.Item("QtàDisponibile", numRiga).Value = giacenza
                dgArticolo.Item("PrezzoFornitore", numRiga).Value = prezzoForn
                dgArticolo.Item("PrezzoFornitoreIvato", numRiga).Value = prezzoFornIVA

            End If

            ' The stock total is turned into text and then formatted with two decimal places
            ' before it is shown.
            txtGiacTotaleArt.Text = FormatNumber(contaGiacenzaArt.ToString, 2)
            ' Runs only after the three cells are written, so any total it takes from the grid
            ' includes the reloaded row.
            _CalcQtaEValoreMagazzino()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    'Evento Timer per intercettare la Fine del Digitazione per la Ricerca
    Private Sub filtroTimer_Tick(sender As Object, e As EventArgs)
        ' Stopping first makes one pause in typing give exactly one FiltraRecord call; left
        ' running, the timer would filter again on every interval.
        filtroTimer.Stop()
        FiltraRecord()
    End Sub

    Private Sub Elenco_Articoli_Load(sender As Object, e As EventArgs) Handles Me.Load
        _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        _Drive_Backup_IsGone = clUSB.USB_Drive_Backup_IsGone
        chkArtBackup.Visible = _Serv_Backup_Active And _Drive_Backup_IsGone

        filtroTimer = New Timer
        filtroTimer.Interval = 500
        AddHandler filtroTimer.Tick, AddressOf filtroTimer_Tick

        Dim ds As DataSet = SQL_DSTabCATEGORIE(Nothing)
        cmbCategoria.DataSource = ds.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"
        cmbCategoria.Text = Nothing

        Dim bolFlag As Boolean = True
        Dim Lds As DataSet = SQL_DSTabListiniDescrizione(" AND abilitato = " & "'" & bolFlag & "'")
        cmbListino.DataSource = Lds.Tables("TabListiniDescrizione")

        PopolaCmbMarcaArticolo()
        cmbMarca.Text = Nothing
        cmbTipologiaArticolo.Text = "Visualizza Tutti"

        chkFiltraInTempoReale.Checked = _VisStatoCheckBox("chkFiltraInTempoReale", Name)
        chkAttivaPaginazione.Checked = _VisStatoCheckBox("chkAttivaPaginazione", Name)
        If chkAttivaPaginazione.Checked Then StatoPaginazioneDati()

        CreaColonnaSelect()
        AggiornaPosizioneColonne("dgArticolo")
        FormattaDGArticoli()

        bitAvviaFiltro = True
        FiltraRecord()
    End Sub

    Private Sub Elenco_Articoli_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If VoceSelezionata = False Then
            intElementoSel = Nothing
        End If
        If filtroTimer IsNot Nothing Then filtroTimer.Stop()
        CollectionArtInDoc.Clear()
    End Sub

    Private Sub chkArtBackup_Click(sender As Object, e As EventArgs) Handles chkArtBackup.Click
        FiltraRecord()
    End Sub

    Private Sub chkFiltraInTempoReale_Click(sender As Object, e As EventArgs) Handles chkFiltraInTempoReale.Click
        _Agg_StatoCheckBox("chkFiltraInTempoReale", Name, chkFiltraInTempoReale.Checked)
    End Sub

    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbMarca_GotFocus(sender As Object, e As EventArgs) Handles cmbMarca.GotFocus
        YellowColor(cmbMarca)
    End Sub

    Private Sub cmbMarca_LostFocus(sender As Object, e As EventArgs) Handles cmbMarca.LostFocus
        WhiteColor(cmbMarca)
    End Sub

    Private Sub dgArticolo_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticolo.RowEnter
        numriga = e.RowIndex
        intIDArticolo = dgArticolo.Item("IDArticolo", e.RowIndex).Value
        intElementoSel = dgArticolo.Item("IDArticolo", e.RowIndex).Value
    End Sub

    Private Sub dgArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles dgArticolo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If dgArticolo.RowCount = 0 Then Exit Sub
            SelezionaVoce()
        End If
    End Sub

    Private Sub dgArticolo_DoubleClick(sender As Object, e As EventArgs) Handles dgArticolo.DoubleClick
        If dgArticolo.RowCount = 0 Then Exit Sub
        SelezionaVoce()
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBarcode.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            e.Handled = True
            FiltraRecord()
        End If
    End Sub

    Private Sub txtBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyUp
        txtCodArticolo.Text = Nothing
        cmbCategoria.Text = Nothing
        cmbMarca.Text = Nothing
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    ' A box left empty shows the grey placeholder "Ricerca..."; FiltraRecord applies only a black text.
    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
        If txtCodArticolo.Text = "Ricerca..." Then txtCodArticolo.Text = Nothing
        txtCodArticolo.ForeColor = Color.Black
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
        If Trim(txtCodArticolo.Text) = String.Empty Then txtCodArticolo.Text = "Ricerca..." : txtCodArticolo.ForeColor = Color.Gray
    End Sub

    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged
        If chkFiltraInTempoReale.Checked = True Then
            filtroTimer.Stop()
            filtroTimer.Start()
        End If
    End Sub

    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            FiltraRecord()
        ElseIf e.KeyCode = Keys.Down Then
            dgArticolo.Focus()
        End If
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
        If txtDescrizione.Text = "Ricerca..." Then txtDescrizione.Text = Nothing
        txtDescrizione.ForeColor = Color.Black
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
        If Trim(txtDescrizione.Text) = String.Empty Then txtDescrizione.Text = "Ricerca..." : txtDescrizione.ForeColor = Color.Gray
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        If chkFiltraInTempoReale.Checked = True Then
            filtroTimer.Stop()
            filtroTimer.Start()
        End If
    End Sub

    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            FiltraRecord()
        ElseIf e.KeyCode = Keys.Down Then
            dgArticolo.Focus()
        End If
    End Sub

    ' trascinamento del testo di ricerca (codice o descrizione) verso un'altra finestra
    Private Sub txtRicerca_MouseDown(sender As Object, e As MouseEventArgs) Handles txtCodArticolo.MouseDown, txtDescrizione.MouseDown
        drag = (e.Button = MouseButtons.Left)
    End Sub

    Private Sub txtRicerca_MouseMove(sender As Object, e As MouseEventArgs) Handles txtCodArticolo.MouseMove, txtDescrizione.MouseMove
        If drag = True AndAlso GetAsyncKeyState(Keys.LButton) < 0 Then
            drag = False
            Dim txt As TextBox = CType(sender, TextBox)
            If Len2(txt.Text) <> 0 Then txt.DoDragDrop(txt.Text, DragDropEffects.Copy)
        End If
    End Sub

    Private Sub txtRicerca_MouseUp(sender As Object, e As MouseEventArgs) Handles txtCodArticolo.MouseUp, txtDescrizione.MouseUp
        drag = False
    End Sub

End Class
