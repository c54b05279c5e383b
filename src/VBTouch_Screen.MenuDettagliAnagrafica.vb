Imports GalsaNor.Common.Export
Imports GalsaNor.Common.Mail
Imports GalsaNor.Documenti.Stampa
Imports GalsaNor.Finestre
Imports System.ComponentModel
Imports System
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Windows.Forms.Timer
Imports System.Math
Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports GalsaNor.LibPubbliche
Imports GalsaNor.LibPubbliche.GestioneCstFissi
Imports System.ComponentModel.Design
Imports System.Drawing
Imports GalsaNor.Stampa
Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for every cell the grid paints, so the row colour is reset on each pass: white when
    ''' grid editing is enabled, light cyan when it is not. Header cells (row index below 0) only
    ''' get FormattingApplied set. Besides colouring, this handler also writes into cell values: it
    ''' puts a placeholder into empty serial or lot cells and rewrites numbers that begin with a
    ''' comma.
    ''' </summary>
    Private Sub dgDettagli_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgDettagli.CellFormatting
        Dim corrente As Integer = e.RowIndex
        Dim CurrCol As Integer = e.ColumnIndex
        If corrente >= 0 Then '<<--- HO INSERITO QUESTA RIGA PER IMPEDIRE CHE VENISSE ESEGUITO IL COLORE DELLA RIGA AL PRIMO CARICAMENTO DATI

            Dim rgRiga As DataGridViewRow = dgDettagli.Rows(corrente)
            If chkAbilitaScritturaInDg.Checked Then
                rgRiga.DefaultCellStyle.BackColor = System.Drawing.Color.White
            Else
                rgRiga.DefaultCellStyle.BackColor = System.Drawing.Color.LightCyan
            End If

            ' The column name picks which of the blocks below apply, so each block touches only
            ' the cell currently being formatted.
            Dim strName As String = dgDettagli.Columns(CurrCol).Name

            ' The amount cell is shaded grey on every row, whatever the article type.
            dgDettagli.Rows(corrente).Cells("Importo").Style.BackColor = System.Drawing.Color.Gainsboro
            ' The article type comes from the hidden type column and chooses which placeholder
            ' text, if any, the SerialeLotto cell gets.
            Dim intTipoArt As Integer = dgDettagli.Item(ncol_IDTipologiaArt, (corrente)).Value()
            If intTipoArt = VariabiliGlobali.TipoArticolo.ArticoloSerialeLotti Then
                If strName = "SerialeLotto" Then
                    ' An empty serial, either DBNull or zero length, is replaced by the
                    ' placeholder text itself. From then on the cell holds that text, so later
                    ' passes take the Else branch and keep it red until a real serial is typed.
                    If IsDBNull(dgDettagli.Item("SerialeLotto", corrente).Value) Or VerificaLunghezzaNulla.Len2(dgDettagli.Item("SerialeLotto", corrente).Value) = 0 Then
                        dgDettagli.Item("SerialeLotto", corrente).Value = "Seriale mancante"
                        dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.ForeColor = System.Drawing.Color.Red
                        dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.BackColor = System.Drawing.Color.LightYellow
                    Else
                        ' Any value other than the placeholder is treated as a real serial and
                        ' shown in black. The placeholder stays red. Both cases keep the light
                        ' yellow background that marks the cell as needing attention.
                        If dgDettagli.Item("SerialeLotto", corrente).Value <> "Seriale mancante" Then
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.ForeColor = System.Drawing.Color.Black
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.BackColor = System.Drawing.Color.LightYellow
                        ElseIf dgDettagli.Item("SerialeLotto", corrente).Value = "Seriale mancante" Then
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.ForeColor = System.Drawing.Color.Red
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.BackColor = System.Drawing.Color.LightYellow
                        End If
                    End If
                End If
            ElseIf intTipoArt = VariabiliGlobali.TipoArticolo.ArticoloConLotti Then
                If strName = "SerialeLotto" Then
                    ' This is the same rule as for serial articles, but with the lot placeholder.
                    ' A lot article with an empty cell shows the lot placeholder in red.
                    If IsDBNull(dgDettagli.Item("SerialeLotto", corrente).Value) Or VerificaLunghezzaNulla.Len2(dgDettagli.Item("SerialeLotto", corrente).Value) = 0 Then
                        dgDettagli.Item("SerialeLotto", corrente).Value = "Lotto mancante"
                        dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.ForeColor = System.Drawing.Color.Red
                        dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.BackColor = System.Drawing.Color.LightYellow
                    Else
                        If dgDettagli.Item("SerialeLotto", corrente).Value <> "Lotto mancante" Then
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.ForeColor = System.Drawing.Color.Black
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.BackColor = System.Drawing.Color.LightYellow
                        ElseIf dgDettagli.Item("SerialeLotto", corrente).Value = "Lotto mancante" Then
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.ForeColor = System.Drawing.Color.Red
                            dgDettagli.Rows(corrente).Cells("SerialeLotto").Style.BackColor = System.Drawing.Color.LightYellow
                        End If
                    End If
                End If
            End If

            ' A quantity typed with a leading comma, such as ",5", is passed back through
            ' FormatNumber with regional defaults for digits, leading zero and grouping. The
            ' stored value then becomes a full number instead of a bare fraction.
            If strName = "Quantità" Then
                If Convert.ToString(dgDettagli(nCol_Quantità, corrente).Value).ToString.StartsWith(",") Then
                    dgDettagli(nCol_Quantità, corrente).Value = FormatNumber(dgDettagli.Item("Quantità", corrente).Value, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
            End If

            ' The five discount columns follow the same leading-comma reformatting as the
            ' quantity, each one only when its own cell is being formatted.
            If strName = "Sconto1" Then
                If Convert.ToString(dgDettagli(nCol_Sconto1, corrente).Value).ToString.StartsWith(",") Then
                    dgDettagli(nCol_Sconto1, corrente).Value = FormatNumber(dgDettagli(nCol_Sconto1, corrente).Value, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
            End If
            If strName = "Sconto2" Then

                If Convert.ToString(dgDettagli(nCol_Sconto2, corrente).Value).ToString.StartsWith(",") Then
                    dgDettagli(nCol_Sconto2, corrente).Value = FormatNumber(dgDettagli(nCol_Sconto2, corrente).Value, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
            End If
            If strName = "Sconto3" Then

                If Convert.ToString(dgDettagli(nCol_Sconto3, corrente).Value).ToString.StartsWith(",") Then
                    dgDettagli(nCol_Sconto3, corrente).Value = FormatNumber(dgDettagli(nCol_Sconto3, corrente).Value, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
            End If

            If strName = "Sconto4" Then

                If Convert.ToString(dgDettagli(nCol_Sconto4, corrente).Value).ToString.StartsWith(",") Then
                    dgDettagli(nCol_Sconto4, corrente).Value = FormatNumber(dgDettagli(nCol_Sconto4, corrente).Value, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
            End If

            If strName = "Sconto5" Then
                If Convert.ToString(dgDettagli(nCol_Sconto5, corrente).Value).ToString.StartsWith(",") Then
                    dgDettagli(nCol_Sconto5, corrente).Value = FormatNumber(dgDettagli(nCol_Sconto5, corrente).Value, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                End If
            End If
        Else
            e.FormattingApplied = True
        End If
        Exit Sub

    End Sub

    ''' <summary>
    ''' Returns False and shows an auto-closing warning when no payment method is chosen in the
    ''' combo. It also returns False when the first instalment row has mode 0 and is not flagged as
    ''' a down payment. If there are no instalment rows, only the combo is checked.
    ''' </summary>
    Public Function TipologiaPagamenti_Inserita() As Boolean
        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then
            MessageBoxAutoClose.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" & vbCrLf & "Selezionarla dal menù a tendina e rigenerare i pagamenti nella scheda: Scadenze Pagamenti", "Attenzione")
            Return False
        End If
        If dgRatePagamenti.RowCount <> 0 Then
            ' Only row 0 is inspected. A first row with mode 0 but Acconto True passes, so a
            ' down-payment row does not need a payment mode.
            If (dgRatePagamenti.Item("dgIDModPagamento", 0).Value = 0 And dgRatePagamenti.Item("dgAcconto", 0).Value = False) Then
                MessageBoxAutoClose.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" & vbCrLf & "Selezionarla dal menù a tendina " & vbCrLf & "e rigenerare i pagamenti nella scheda: Scadenze Pagamenti.", "Attenzione")
                Return False
            Else
                Return True
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads the current row and cell instead of the event arguments, so the click acts on whatever
    ''' cell holds focus. Only the CalcRitAcconto and Reso columns react, and each one toggles its
    ''' own check value by hand.
    ''' </summary>
    Private Sub dgDettagli_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellContentClick
        If dgDettagli.Rows.Count <> 0 Then
            Dim RigaCorrente As Integer = dgDettagli.CurrentRow.Index
            Dim Curr_cell As DataGridViewCell = dgDettagli.CurrentCell
            Dim ColorrenteCell As Integer = Curr_cell.ColumnIndex
            ' Toggling the withholding flag changes which rows feed the document totals, so
            ' CalcoloTotali is run again straight away.
            If (dgDettagli.Rows(RigaCorrente).Cells("CalcRitAcconto").ColumnIndex = ColorrenteCell) Then
                If dgDettagli.Item("CalcRitAcconto", RigaCorrente).Value = False Then
                    dgDettagli.Item("CalcRitAcconto", RigaCorrente).Value = True
                Else
                    dgDettagli.Item("CalcRitAcconto", RigaCorrente).Value = False
                End If
                CalcoloTotali()
            End If
            'GESTISCO IL CAMBIO SEGNO PER IL RESO
            If (dgDettagli.Rows(RigaCorrente).Cells("Reso").ColumnIndex = ColorrenteCell) Then
                Dim Quantità As Decimal
                Dim Reso As Boolean

                ' The Reso flag is flipped first. Its new value then decides the sign of the
                ' quantity.
                If dgDettagli.Item("Reso", RigaCorrente).Value = True Then
                    dgDettagli.Item("Reso", RigaCorrente).Value = False
                Else
                    dgDettagli.Item("Reso", RigaCorrente).Value = True
                End If
                'Applica Il Segno (-) per il Reso
                Reso = dgDettagli.Item("Reso", RigaCorrente).Value
                ' Empty cells and cells holding only "," or "-" (a number still being typed) count
                ' as zero, so CDec is never called on them.
                If VerificaLunghezzaNulla.Len2(dgDettagli(nCol_Quantità, RigaCorrente).Value) = 0 Then
                    Quantità = 0
                ElseIf dgDettagli(nCol_Quantità, RigaCorrente).Value.ToString = "," Or dgDettagli(nCol_Quantità, RigaCorrente).Value.ToString = "-" Then
                    Quantità = 0
                Else
                    Quantità = CDec(dgDettagli(nCol_Quantità, RigaCorrente).Value)
                End If

                ' Turning Reso on multiplies by -1, so 3 becomes -3. Turning it off takes the
                ' absolute value, so -3 becomes 3. CalcoliInDettagli then recomputes that row's
                ' amounts with the new sign.
                If Reso = True Then
                    Quantità = Quantità * -1
                    dgDettagli(nCol_Quantità, RigaCorrente).Value = Quantità
                Else
                    Quantità = Math.Abs(Quantità)
                    dgDettagli(nCol_Quantità, RigaCorrente).Value = Quantità
                End If
                CalcoliInDettagli(RigaCorrente)
            End If
        End If
    End Sub

#Region "Gestione Datagrid Dettagli"
    ''' <summary>
    ''' Called from RowsAdded and RowsRemoved, so the item counter label follows the grid's RowCount
    ''' after each change.
    ''' </summary>
    Public Sub TotRigheInDatagrid()
        'Mostro l'argomento del contatore
        lblNumRighe.Text = "N.voci:  " & dgDettagli.RowCount
    End Sub

    Private Sub dgDettagli_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgDettagli.RowsAdded
        TotRigheInDatagrid()
    End Sub

    Private Sub dgDettagli_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgDettagli.RowsRemoved
        TotRigheInDatagrid()
    End Sub
#End Region

#Region "GESTIONE EVENTO KEYPRESS NEI CONTROLLI COLLOCATI IN DATAGRID"
    ''' <summary>
    ''' Filters keystrokes for the quantity, both price and five discount columns. Every other
    ''' column passes keys through unchanged. A rejected key is replaced by Chr(0), so no character
    ''' reaches the text box.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim colCorrente As Integer = dgDettagli.CurrentCell.ColumnIndex()
        If colCorrente = nCol_Quantità Or colCorrente = nCol_PrzIvaEscl Or colCorrente = ncol_PrzIvaIncl Or _
            colCorrente = nCol_Sconto1 Or colCorrente = nCol_Sconto2 Or colCorrente = nCol_Sconto3 Or _
            colCorrente = nCol_Sconto4 Or colCorrente = nCol_Sconto5 Then
            Dim tb As System.Windows.Forms.TextBox
            tb = CType(sender, System.Windows.Forms.TextBox)
            Dim nk As Short

            nk = Asc(e.KeyChar)
            ' Code points below 48 are dropped unless they are one of the listed exceptions, and
            ' anything above 57 is dropped. This leaves the 48–57 range plus the listed control
            ' codes and separators.
            If nk < 48 And nk <> 24 And nk <> 8 And nk <> 44 _
                And nk <> 45 And nk <> 46 And nk <> 3 And nk <> 22 Then
                nk = 0
            ElseIf nk > 57 Then
                nk = 0
            End If

            ' A "." is turned into code 44, the comma the code checks for below. For example,
            ' typing "." in "12" yields "12,".
            If e.KeyChar = "." Then nk = 44

            ' Only one comma and one minus sign are allowed. Typing "." or "," into "12,5" is
            ' rejected.
            If (nk = 44 And tb.Text.IndexOf(",") >= 0) Then
                nk = 0
            End If
            If (nk = 45 And tb.Text.IndexOf("-") >= 0) Then
                nk = 0
            End If
            ' Code 22 is let through only when the clipboard text is numeric. Any other clipboard
            ' content cancels it.
            If nk = 22 Then
                If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                    nk = 0
                End If

            End If

            e.KeyChar = Chr(nk)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub
#End Region

#Region "Gestione Controlli per Visualizzare Dlg Anagrafica"

    ''' <summary>
    ''' The checkbox state is saved under this form's name before the panels are switched, so the
    ''' same choice can be restored later.
    ''' </summary>
    Private Sub chkMostraCostiRicavi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMostraCostiRicavi.Click
        _Agg_StatoCheckBox("chkMostraCostiRicavi", Me.Name, chkMostraCostiRicavi.Checked)
        MostraNascondiTextEColonneCostiRIcavi()
    End Sub

    ''' <summary>
    ''' Switches between two sets of total boxes: the real cost and revenue totals with their panel,
    ''' or the placeholder "_Zero" boxes. The TotImponibileRicavo grid column is shown or hidden
    ''' along with them.
    ''' </summary>
    Sub MostraNascondiTextEColonneCostiRIcavi()
        If chkMostraCostiRicavi.Checked = True Then
            panCostiERicavi.Visible = True
            txtTotCosto_Zero.Visible = False
            txtTotRicavo_zero.Visible = False
            txtTotCosto.Visible = True
            txtTotRicavo.Visible = True
            'colonne Datagird
            dgDettagli.Columns("TotImponibileRicavo").Visible = True
        Else
            panCostiERicavi.Visible = False
            txtTotCosto_Zero.Visible = True
            txtTotRicavo_zero.Visible = True
            txtTotCosto.Visible = False
            txtTotRicavo.Visible = False
            'colonne Datagird
            dgDettagli.Columns("TotImponibileRicavo").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Handles both the button and a click in the customer box. When free-text customer mode is
    ''' checked, no lookup opens and the box just takes focus so a name can be typed.
    ''' </summary>
    Private Sub btnApriDlgAnagrafica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApriDlgAnagrafica.Click, txtCliente.Click
        If checkClienteLibero.Checked = False Then
            intElementoSel = 0
            ApriDLgRicerca(Nothing)
        Else
            txtCliente.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Apre il form di dlgAnagrafica e inizializza i dati
    ''' </summary>
    ''' <param name="strCarattere"></param>
    ''' <remarks></remarks>
    Sub ApriDLgRicerca(ByVal strCarattere As String)
        ' Checks by form name, so at most one customer lookup pop-up is open at a time. A second
        ' click while it is open does nothing.
        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    ''' <summary>
    ''' visualizza il form dlgAnagrafica
    ''' </summary>
    ''' <param name="strCarattere">carattere iniziale della ricerca</param>
    ''' <remarks></remarks>
    Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)

        ' The pop-up starts with the given text already typed and the caret at its end, so the
        ' search can continue from that first character. Nothing is typed when Nothing is passed.
        Dim FormDLGAnagrafica As New dlgAnagrafica
        FormDLGAnagrafica.txtCercaXRagSociale.Text = strCarattere & ""
        FormDLGAnagrafica.txtCercaXRagSociale.SelectionStart = FormDLGAnagrafica.txtCercaXRagSociale.Text.Length
        ' The pop-up is placed at the coordinates Recuperacoordinate_Oggetto gives for the
        ' customer box. It is made the same width and 300 high, so it drops down over that field.
        Dim strPosx As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(Me.txtCliente, "X")
        Dim strPosy As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(Me.txtCliente, "Y")

        Dim w As Integer = Me.txtCliente.Width
        FormDLGAnagrafica.ClientSize = New System.Drawing.Size(w, 300)
        FormDLGAnagrafica.Owner = Me
        FormDLGAnagrafica.Location = New Drawing.Point(strPosx, strPosy)
        FormDLGAnagrafica.Visualizza(Me, 0, 1, "Rag Sociale")
        ' Show is modeless, so the lines below run as soon as the pop-up appears, before the user
        ' picks anything.
        FormDLGAnagrafica.Show()

        ' While the customer ID is still 0, the generic customer is set up so the document has a
        ' customer until a real one is chosen.
        If Len2(txtIDCliente.Text) = 0 OrElse txtIDCliente.Text = 0 Then
            ImpostaXClienteGenerico()
        End If

    End Sub

    ''' <summary>
    ''' Builds the same customer pop-up, but positions it from the form's own location plus the
    ''' customer box offsets, with fixed 8 and 9 pixel shifts. It passes the document type to
    ''' Visualizza instead of 0, and shows the generic-customer button.
    ''' </summary>
    Sub VisualizzaFormDlgAnagrafica_OLD(ByVal strCarattere As String)
        Dim px As Integer
        Dim app As Integer
        Dim apppos As Integer = Me.Location.X
        Dim app0pos As Integer = Me.Location.Y
        Dim pos_x As Integer = Me.txtCliente.Location.X
        Dim pos_y As Integer = Me.txtCliente.Location.Y
        Dim lista As Boolean = False

        Dim largh As Integer = Me.txtCliente.Width

        px = apppos
        Dim py As Integer
        Dim minx As Integer
        Dim miny As Integer

        Dim FormDLGAnagrafica As New dlgAnagrafica
        FormDLGAnagrafica.btnCLienteGenerico.Visible = True


        '******************* IMPOSTA CARATTERE  *********************
        FormDLGAnagrafica.txtCercaXRagSociale.Text = strCarattere & ""
        FormDLGAnagrafica.txtCercaXRagSociale.SelectionStart = FormDLGAnagrafica.txtCercaXRagSociale.Text.Length
        '******************* IMPOSTA CARATTERE  *********************

        minx = px + Me.txtCliente.Location.X
        miny = app0pos + Me.txtCliente.Location.Y + py + Me.txtCliente.Height

        FormDLGAnagrafica.Owner = Me
        FormDLGAnagrafica.BackColor = Color.LightGray
        FormDLGAnagrafica.ClientSize = New System.Drawing.Size(largh, 298)
        FormDLGAnagrafica.Location = New System.Drawing.Point(minx + 8, miny + 9)
        FormDLGAnagrafica.Visualizza(Me, Me.intTipoDocumento, 1, "Rag Sociale")
        FormDLGAnagrafica.Show()

        If txtIDCliente.Text = 0 Then
            ImpostaXClienteGenerico()
        End If

    End Sub

    Private Sub txtCliente_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.GotFocus
        YellowColor(txtCliente)
    End Sub

    Private Sub txtCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.LostFocus
        WhiteColor(txtCliente)
    End Sub

    ''' <summary>
    ''' The pop-ups are placed at screen coordinates taken from controls on this form. When the form
    ''' moves, the open one is closed, since it would no longer line up with its field. Because of
    ''' the ElseIf chain, only the first open pop-up found is closed.
    ''' </summary>
    Private Sub VBTouch_ScreenMove(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgArticoli") Then
            ChiusuraForm_PerNome("dlgArticoli")
        ElseIf VerificaFormAperto("dlgAnagrafica") Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        ElseIf VerificaFormAperto("dlgNumSec") Then
            ChiusuraForm_PerNome("dlgNumSec")
        End If
    End Sub

#End Region

#Region "GESTIONE MENU IMPOSTA COLONNE DATAGRID"
    Private Sub dgDettagli_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgDettagli.CellMouseDown
        Dim ctrlRowC As Integer = dgDettagli.RowCount
    End Sub

    Private Sub dgDettagli_MouseClick(sender As Object, e As MouseEventArgs) Handles dgDettagli.MouseClick
        ' A right click clears any selection and hit-tests the mouse position. It then selects the
        ' cell under the pointer, so the menu commands, which read CurrentCell, act on the row
        ' that was clicked.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            sender.ClearSelection()
            Dim hti As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)

            ' Clicks on headers or empty grid area (index -1) open no menu.
            If Not hti.ColumnIndex = -1 And Not hti.RowIndex = -1 Then
                sender.Item(hti.ColumnIndex, hti.RowIndex).Selected = True
                Dim intIDarticolo As Integer = dgDettagli.Item("IDarticolo", hti.RowIndex).Value()
                Dim intTipoArt As Integer = dgDettagli.Item(ncol_IDTipologiaArt, hti.RowIndex).Value()
                'Apre di default il menù contestuale anche senza selezione e click in corrispondenza della riga che si vuole modificare
                MenuDettagli.Show(MousePosition.X, MousePosition.Y)
                'MENU ATTIVI SOLO QUANDO è STATA SELEZIONATA UNA RIGA
                Dim TipoArt As String
                ' The first menu item shows the article type of the clicked row as a read-only
                ' title. Any type that is not listed falls to "Nota/Servizio".
                Select Case intTipoArt
                    Case Is = VariabiliGlobali.TipoArticolo.ArticoloConMagazzino
                        TipoArt = "Articolo con Magazzino"
                    Case Is = VariabiliGlobali.TipoArticolo.ArticoloAssemblato
                        TipoArt = "Articolo Assemblato"
                    Case Is = VariabiliGlobali.TipoArticolo.ArticoloConLotti
                        TipoArt = "Articolo Con Lotti/Scadenze"
                    Case Is = VariabiliGlobali.TipoArticolo.ArticoloSerialeLotti
                        TipoArt = "Articolo con Numero Seriale"
                    Case Is = VariabiliGlobali.TipoArticolo.ArticoloTaglieColori
                        TipoArt = "Articolo Taglie e Colori"
                    Case Is = VariabiliGlobali.TipoArticolo.ArticoloSenzaMagazzino
                        TipoArt = "Articolo/Servizio Senza Magazzino"
                    Case Else
                        TipoArt = "Nota/Servizio"
                End Select
                MenuDettagli.Items(0).Text = TipoArt
                ' When the sizes-and-colours module is off, the variant stock entry is hidden.
                If VariabiliGlobali.ModuloTaglieEColori = 0 Then
                    MenuDettagli.Items("MnuGiacenzaVarianti").Visible = False
                End If
                ' IDarticolo 0 marks a row with no linked article, so all article lookups are
                ' disabled for it.
                If intIDarticolo = 0 Then
                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = False
                    MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    MenuDettagli.Items("MnuApriArticolo").Enabled = False
                Else
                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = True
                    MenuDettagli.Items("MnuApriArticolo").Enabled = True
                    If intTipoArt = VariabiliGlobali.TipoArticolo.ArticoloTaglieColori Then
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = True
                    Else
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    End If
                    ' The article editor is not offered for lot or serial articles, even when they
                    ' have an ID.
                    If intTipoArt = VariabiliGlobali.TipoArticolo.ArticoloConLotti Or intTipoArt = VariabiliGlobali.TipoArticolo.ArticoloSerialeLotti Then
                        MenuDettagli.Items("MnuApriArticolo").Enabled = False
                    End If
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' After the row is deleted, the display panel is reset to an empty department line with zero
    ''' quantity and price.
    ''' </summary>
    Private Sub MnuElimina_Click(sender As Object, e As EventArgs) Handles MnuElimina.Click
        EliminaRiga()
        txtDisplayDescr.Text = "REPARTO " & vbCrLf & "0 x 0,00"
        txtDisplay.Text = "0"

    End Sub
    'MOSTRA O NASCONDI COLONNE 
    Private Sub MnuImpostaColonne_Click(sender As Object, e As EventArgs) Handles MnuImpostaColonne.Click
        ' The column chooser is modal and gets this form's name and document type, so the column
        ' layout it edits belongs to this kind of document.
        Dim frmMostraNascondiColonne As New FrmImpostaCol With {
                .Owner = Me,
                .FormChiamante = Name,
                .intIDTipoDOc = intTipoDocumento
                }
        frmMostraNascondiColonne.ShowDialog()
    End Sub

    Private Sub MnuGiascenzaPerMagazzino_Click(sender As Object, e As EventArgs) Handles MnuGiascenzaPerMagazzino.Click
        Dim idRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim intIDarticolo As Integer = dgDettagli.Item(nCol_IDarticolo, idRiga).Value()
        ' Rows with article ID 0 or 99 do not open the stock detail.
        If intIDarticolo = 0 Or intIDarticolo = 99 Then Exit Sub
        Dim intIDCliente As Integer
        ' An empty customer box is passed on as customer 0.
        If Len2(txtIDCliente.Text) = 0 Then
            intIDCliente = 0
        Else
            intIDCliente = Convert.ToInt32(txtIDCliente.Text)
        End If
        visInfoDettArticolo(intIDarticolo, intIDCliente)
    End Sub

    Private Sub MnuGiacenzaVarianti_Click(sender As Object, e As EventArgs) Handles MnuGiacenzaVarianti.Click
        Dim idRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim strDescrizione As String
        Dim intIdArlioco As Integer = dgDettagli.Item(nCol_IDarticolo, idRiga).Value()
        strDescrizione = dgDettagli.Item(nCol_Descrizione, idRiga).Value()
        Dim IDTaglia As Integer = dgDettagli.Item(ncol_IDTaglia, idRiga).Value()
        Dim IDMagazzino As Integer = dgDettagli.Item("colIDMagazzino", idRiga).Value()
        ' The variant movements form is used as a read-only view here. Its add button is hidden
        ' and the stock value passed in is left at zero.
        Dim frmMovimArt As New frmMovimArtConVarianti With {
            .Owner = Me
        }
        Dim Giacenza As Decimal
        frmMovimArt.InizializzaForm(Me, strDescrizione, IDTaglia, intIdArlioco, IDMagazzino, Giacenza, "Scarico", intTipoDocumento)
        frmMovimArt.btnAggiungi.Visible = False
        frmMovimArt.btnAggiungi.Text = "Aggiorna"
        frmMovimArt.ShowDialog()
    End Sub

    Private Sub MnuApriArticolo_Click(sender As Object, e As EventArgs) Handles MnuApriArticolo.Click
        Dim idRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim intIDArticolo As Integer = dgDettagli.Item(nCol_IDarticolo, idRiga).Value()
        If intIDArticolo = 0 Then Exit Sub
        ' The current row index is saved before the modal editor opens, so the same row can be
        ' reselected when it closes.
        Dim riga = dgDettagli.CurrentRow.Index()
        ' The article must still exist in ARTICOLI. If it no longer exists, a warning is shown and
        ' the editor does not open.
        If cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = " & "'" & intIDArticolo & "'", Nothing) > 0 Then


            Dim frmArticoli As New Form_Articoli
            If verificaPrivilegi(3, intIDUtenteConnesso) Then
                frmArticoli.Text = "Anagrafica Articoli - " & My.Application.Info.Title
                frmArticoli.Owner = Me
                ' The combo filter is switched off while the combos are filled and back on
                ' afterwards. The editor is then loaded and filtered on this article before it is
                ' shown modally.
                frmArticoli.AttivaFiltroInCmb = 0
                frmArticoli.PopolaComboBox()
                frmArticoli.AttivaFiltroInCmb = 1
                frmArticoli.ImpostazioniInizialiMagazzino(intIDArticolo)
                frmArticoli.FIltraArticolo(intIDArticolo)
                frmArticoli.MOdalitaMOdificaInDocumento()
                frmArticoli.ShowDialog()
                bitmodificaInRiga = False
            Else
                Exit Sub
            End If
        Else
            MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
            Exit Sub
        End If

        ' After the editor closes, row 0's selection is cleared and the saved row is selected
        ' again.
        dgDettagli.Rows(0).Selected = False
        dgDettagli.Rows(riga).Selected = True
    End Sub

    Private Sub MnuSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaSu.Click
        SpostaRigaSù()
    End Sub

    Private Sub MnuSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaGiù.Click
        SpostaRigaGiù()
    End Sub
    ''' <summary>
    ''' Moves the current row up one place by removing the row object and inserting it again at
    ''' index minus one. For example, row 3 becomes row 2. The first row, or an empty grid, is left
    ''' as is.
    ''' </summary>
    Public Sub SpostaRigaSù()
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim idRiga As Integer = dgDettagli.CurrentCell.RowIndex
        If idRiga <= 0 Then Return
        ' Nel caso di selezione in cella si forza la selezione di riga
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect ' Selezione Di Riga
        Dim row As DataGridViewRow = dgDettagli.Rows(idRiga)
        dgDettagli.Rows.Remove(row)
        dgDettagli.Rows.Insert(idRiga - 1, row)
        Dim rowsel As Integer = idRiga - 1
        dgDettagli.Rows(rowsel).Selected = True
        ' The Descrizione cell of the moved row is selected as well, so the focus follows the row
        ' to its new place.
        dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns("Descrizione").Index, rowsel)
        dgDettagli(dgDettagli.Columns("Descrizione").Index, rowsel).Selected = True
        idRiga = idRiga - 1
        dgDettagli.Refresh()
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

        dgDettagli.CurrentRow.Selected = True

    End Sub

    ''' <summary>
    ''' This is the mirror of SpostaRigaSù. The row goes to index plus one, and the last row cannot
    ''' move down.
    ''' </summary>
    Public Sub SpostaRigaGiù()
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        Dim idRiga As Integer = dgDettagli.CurrentCell.RowIndex
        If idRiga >= dgDettagli.Rows.Count - 1 Then Return
        ' Nel caso di selezione in cella si forza la selezione di riga
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim row As DataGridViewRow = dgDettagli.Rows(idRiga)
        dgDettagli.Rows.Remove(row)
        dgDettagli.Rows.Insert(idRiga + 1, row)
        Dim rowsel As Integer = idRiga + 1
        dgDettagli.Rows(rowsel).Selected = True
        dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns("Descrizione").Index, rowsel)
        dgDettagli(dgDettagli.Columns("Descrizione").Index, rowsel).Selected = True
        idRiga = idRiga + 1
        dgDettagli.Refresh()
        ' Ripristino della selezione in cella per osservare il nuovo codice di colore
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

        dgDettagli.CurrentRow.Selected = True

    End Sub

#End Region

#Region "GESTIONE DLG RICERCA NUMERAZIONE"
    ''' <summary>
    ''' The numbering pop-up opens from both the button and a click on the series combo.
    ''' </summary>
    Private Sub dlgNumerazione_Click(sender As Object, e As EventArgs) Handles dlgNumerazione.Click, cmbNr2.Click
        ApriDlgRicercaNumSec(Nothing)
    End Sub

    ''' <summary>
    ''' The pop-up opens only if one is not already open. In either case the focus then goes back to
    ''' the barcode box, so scanning can continue while the pop-up is open.
    ''' </summary>
    Public Sub ApriDLgRicercaNumSec(ByVal strCarattere As String)
        If VerificaFormAperto("dlgNumSec") = False Then
            intElementoSel = 0
            VisualizzaDlgNumSec(strCarattere)
        End If
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Works like the customer pop-up. It drops down at the series combo's screen coordinates with
    ''' the combo's width and a height of 300, and lists the series for the current document type.
    ''' It is modeless.
    ''' </summary>
    Public Sub VisualizzaDlgNumSec(ByVal strCarattere As String)
        Dim FormDLGRIcercaNum As New dlgNumSec
        FormDLGRIcercaNum.txtCercaXDescr.Text = strCarattere
        FormDLGRIcercaNum.txtCercaXDescr.SelectionStart = FormDLGRIcercaNum.txtCercaXDescr.Text.Length

        Dim strPosx As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(cmbNr2, "X")
        Dim strPosy As String = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(cmbNr2, "Y")
        Dim w As Integer = Me.cmbNr2.Width
        FormDLGRIcercaNum.ClientSize = New System.Drawing.Size(w, 300)
        FormDLGRIcercaNum.Owner = Me
        FormDLGRIcercaNum.Location = New Drawing.Point(strPosx, strPosy)
        FormDLGRIcercaNum.BackColor = Color.LightGray
        FormDLGRIcercaNum.Visualizza(Me, intTipoDocumento)
        FormDLGRIcercaNum.Show()
    End Sub

#End Region


    ''' <summary>
    ''' Does nothing unless Registra is set. Otherwise it asks SQL_NuovoNumeroDoc for the next
    ''' number, using the year of the document date, the trimmed series (empty when blank) and the
    ''' document type. The year is then shown after a slash.
    ''' </summary>
    Private Sub cmbNr2_Validating(sender As Object, e As CancelEventArgs) Handles cmbNr2.Validating
        Try
            If Registra = False Then Exit Sub

            Dim dtData As Date = DataDoc.Value.Date
            intAnnoDocumento = dtData.Year
            Dim SerieNumerazione As String = ""
            If Not String.IsNullOrWhiteSpace(Me.cmbNr2.Text) Then
                SerieNumerazione = Me.cmbNr2.Text.Trim()
            End If
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, SerieNumerazione, intTipoDocumento)
            txtNumerazAnno.Text = "/" & intAnnoDocumento.ToString()
        Catch ex As Exception
            e.Cancel = True
            MessageBox.Show("Errore durante il calcolo del nuovo numero documento." & vbCrLf & ex.Message, "Numerazione documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
