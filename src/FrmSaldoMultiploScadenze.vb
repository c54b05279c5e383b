''' <summary>
''' Loads the open instalments of one party into dgElencoScad, spreads the paid amount across them
''' and writes the settlements to the database. ScadenzePerCliente binds the grid and totals the
''' residuals. CalcolaSaldiInriga runs again whenever the amount, the selection or the party
''' changes; it fills the status and allocated-value columns either in due-date order or only over
''' ticked rows. In manual mode the user types each row's value instead, and CellEndEdit checks it.
''' btnSaldaScadSelez_Click validates the totals, and SaldaScadenzaMultiple passes each row with a
''' positive value to _ConfermaPagato, which either closes an instalment that already has payment
''' details or hands it to Modificapagamento. The global intElementoSel carries the choice back from
''' the party and bank lookups, so each lookup zeroes it first.
''' </summary>
Public Class FrmSaldoMultiploScadenze
    ''' <summary>
    ''' Party ID taken from txtIDAnagr by ScadenzePerCliente; it is 0 (Nothing) when no party is
    ''' chosen, and that leaves the grid unbound.
    ''' </summary>
    Dim intIDAnagrafica As Integer
    Private Sub FrmSaldoMultiploScadenze_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' The payment-type list is bound before its text is blanked, so the combo starts with no
        ' method chosen and btnSaldaScadSelez_Click refuses to save until one is picked.
        PopolaTipoPagamentoFattPA()
        Me.cmbTipoPagamento.Text = vbNullString
        ' Amounts are shown everywhere on the form with SQL_intNumDecTotDoc decimals.
        Me.txtImportoPagato.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtTotResiduo.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        ' Manual entry starts hidden; chkCalcolaResiduoSuSelezione_Click also hides it when
        ' selection mode is switched on.
        chkInsManuale.Visible = False
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub lnkDelFiltroNominativi_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroNominativi.LinkClicked
        ' Clearing the ID makes ScadenzePerCliente unbind the grid and reset the residual total to
        ' zero.
        txtCercaXNominativo.Text = vbNullString
        txtIDAnagr.Text = vbNullString
        ScadenzePerCliente()
    End Sub

    Private Sub txtCercaXNominativo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            ' Backspace on the read-only name box resets the party filter, the same as the Rimuovi
            ' Filtro link.
            Case Keys.Back
                txtCercaXNominativo.Text = vbNullString
                txtIDAnagr.Text = vbNullString
                ScadenzePerCliente()
        End Select
    End Sub
    Private Sub txtCercaXNominativo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        ' Any other key opens the search dropdown seeded with that character, so typing into the
        ' read-only box starts a name search; space and backspace are excluded.
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            Call ApriDLgRicerca(e.KeyChar)
        End If
    End Sub
    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As System.EventArgs) Handles txtCercaXNominativo.GotFocus
        ' Highlights the box while it has focus; LostFocus restores the colour.
        Call YellowColor(txtCercaXNominativo)
    End Sub
    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As System.EventArgs) Handles txtCercaXNominativo.LostFocus
        Call WhiteColor(txtCercaXNominativo)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As System.EventArgs) Handles btnApriDlgAnagrafica.Click
        ' Opens the dropdown with an empty search string.
        Call ApriDLgRicerca(vbNullString)
    End Sub

    Public Sub ApriDLgRicerca(strCarattere As String)
        ' Only one dlgAnagrafica is opened at a time, and intElementoSel is zeroed so a choice
        ' left over from an earlier lookup is not read back.
        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim dlg As New dlgAnagrafica
        dlg.txtCercaXRagSociale.Text = strCarattere & ""
        dlg.txtCercaXRagSociale.SelectionStart = dlg.txtCercaXRagSociale.Text.Length
        Dim strX As String
        Dim strY As String
        Dim intLarghezza As Integer
        ' Places the dropdown at the position of the name box, as wide as the box and 300 pixels
        ' tall; the coordinates come back as strings and are converted to integers when the Point
        ' is built.
        strX = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(Me.txtCercaXNominativo, "X")
        strY = ModuloFunzioniVarie2.Recuperacoordinate_Oggetto(Me.txtCercaXNominativo, "Y")
        intLarghezza = Me.txtCercaXNominativo.Width
        dlg.ClientSize = New Size(intLarghezza, 300)
        dlg.Owner = Me
        dlg.Location = New Point(strX, strY)
        dlg.dgElencoNominativi.Visible = True
        ' The dialog is shown modeless, so this method returns before any name is picked.
        dlg.Visualizza(Me, 0, 0, "Rag Sociale")
        dlg.Show()
    End Sub

    Private Sub btnApriNominativi_Click(sender As Object, e As System.EventArgs) Handles btnApriNominativi.Click
        Dim strRagSociale As String
        ' Any exception from the lookup or the reload is caught and dropped without a message,
        ' leaving the fields as far as they were filled.
        Try
            ' Annullo la variabile globale
            intElementoSel = 0

            ' The chosen party is read back from intElementoSel after this call; zero means no
            ' choice, and then the typed name is kept, trimmed.
            visElencoNominativiPerDoc(Me, 0, 0)

            strRagSociale = Trim(txtCercaXNominativo.Text)
            ' Comparing an Integer with Nothing is the same as comparing it with 0, so both tests
            ' check for no choice.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strRagSociale) = 0 Then
                    txtCercaXNominativo.Text = vbNullString
                Else
                    txtCercaXNominativo.Text = Trim(strRagSociale)
                End If
            Else
                txtIDAnagr.Text = intElementoSel
                ' Fetches the display name for the chosen ID and then reloads the instalments of
                ' that party.
                strRagSociale = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strRagSociale)
                ScadenzePerCliente()
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtImportoPagato_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtImportoPagato.KeyPress
        ' Filters typed characters: digits, backspace (8), code 24, '.' and ',' pass, and every
        ' other key is replaced by character 0 to drop it.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        'converto il punto in una virgola

        If e.KeyChar = "." Then
            ' A dot is turned into a comma, so typing '12.5' gives '12,5'; Convert.ToDecimal and
            ' CDec elsewhere parse with the current culture.
            KeyAscii = 44    'virgola
        End If
        ' A comma can't be the first character and is refused once one is present; the first check
        ' keeps a comma from ever sitting at index 0, so IndexOf > 0 is enough for the second.
        If (Me.txtImportoPagato.TextLength = 0) And (KeyAscii = 44) Then
            KeyAscii = 0
        End If
        If KeyAscii = 44 And (Me.txtImportoPagato.Text.IndexOf(",") > 0) Then
            KeyAscii = 0
        End If
        ' Writing the adjusted code back into KeyChar is how a refused key is dropped or a dot is
        ' replaced.
        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub cmbAccreditoIn_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAccreditoIn.SelectedIndexChanged
        ' Only Cassa disables the bank panel; Banca and Fuori Cassa\Storno Fattura both enable it.
        If cmbAccreditoIn.Text = "Cassa" Then
            panBanca.Enabled = False
        Else
            panBanca.Enabled = True
        End If
    End Sub
    Private Sub cmbTipoPagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTipoPagamento.SelectedIndexChanged
        ' Only the two cheque methods enable the cheque panel; choosing any other method also
        ' clears Assegno Incassato.
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then
            panStatoAssegni.Enabled = True
            panStatoAssegni.BackColor = Color.LightGreen
        Else
            panStatoAssegni.Enabled = False
            panStatoAssegni.BackColor = Color.Transparent
            chkAssegnoIncassato.Checked = False
        End If
    End Sub
    Public Sub PopolaTipoPagamentoFattPA()
        Dim ds As New DataSet
        Dim cdd As New ClDatiDocumento
        ' Loads only codes of type MP; the combo shows Descrizione, and that text, not IDCodifica,
        ' is what the save paths store as TipoPagamento.
        cdd.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        ds = cdd.DS_TabCodificaFattPA
        cmbTipoPagamento.DataSource = ds.Tables("TabCodificaFattPA")
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"
    End Sub
    Private Sub btnBanca_Click(sender As System.Object, e As System.EventArgs) Handles btnBanca.Click
        Dim strConto As String
        ' Annullo la variabile globale
        intElementoSel = 0
        ' Remembers the current bank name so it can be put back if the lookup ends without a
        ' choice.
        strConto = Trim(txtBancaAzienda.Text)
        visElencoBanche(Me, 0)

        If intElementoSel = 0 Or intElementoSel = Nothing Then
            txtBancaAzienda.Text = strConto
        Else
            txtIDBancaNs.Text = intElementoSel
            ' Name and IBAN are fetched with two separate lookups on the same IDBanca.
            txtBancaAzienda.Text = Trim(cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & intElementoSel & "' Order by NomeBanca"))
            lblValIban.Text = Trim(cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'"))
        End If
    End Sub
    Private Sub lnkDelBanca_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDelBanca.LinkClicked
        ' Clears the ID, name and IBAN together so no half-filled bank remains.
        txtIDBancaNs.Text = vbNullString
        txtBancaAzienda.Text = ""
        lblValIban.Text = ""
    End Sub
    Private Sub txtImportoPagato_GotFocus(sender As Object, e As System.EventArgs) Handles txtImportoPagato.GotFocus
        Call YellowColor(txtImportoPagato)
    End Sub
    Private Sub txtImportoPagato_LostFocus(sender As Object, e As System.EventArgs) Handles txtImportoPagato.LostFocus
        Dim decImportoPagato As Decimal
        Call WhiteColor(txtImportoPagato)
        ' Empty text becomes 0 and the value is rewritten with the document decimals; when the
        ' text changes this way, TextChanged clears any ticked rows and runs the allocation again.
        If Len2(txtImportoPagato.Text) = 0 Then
            decImportoPagato = 0
        Else
            ' Convert.ToDecimal parses with the current culture; the KeyPress filter keeps the
            ' text to digits and one comma.
            decImportoPagato = Convert.ToDecimal(txtImportoPagato.Text)
        End If
        txtImportoPagato.Text = FormatNumber(decImportoPagato, SQL_intNumDecTotDoc)
    End Sub
    ''' <summary>
    ''' Handles both radio buttons, so switching between Entrate and Uscite reloads the list with
    ''' the other flag.
    ''' </summary>
    Private Sub opzEntrate_Click(sender As System.Object, e As System.EventArgs) Handles opzEntrate.Click, opzUscite.Click
        ScadenzePerCliente()
    End Sub
    ''' <summary>
    ''' Fills col_StatoPag and col_valoreInserito from the paid amount and updates the new-residual
    ''' and leftover boxes. Rows are taken in grid order, which is due date ascending: each row
    ''' whose residual fits is fully settled, and the first row that does not fit takes what is left
    ''' and ends the walk. Example: paid 150 over residuals 100, 80, 50 gives 100 Tot. saldato, 50
    ''' Tot. parziale and nothing on the third; allocated 150, new total 230 − 150 = 80.
    ''' </summary>
    Private Sub CalcolaSaldiInriga()
        Dim decImportoPagato, decImportoResiduoInriga, decTotaleImportoResiduoInCalcolo, decResiduoPagam, decImportoResiduoInTotale As Decimal
        ' RowCount compared with Nothing is a test for zero rows.
        If dgElencoScad.RowCount = Nothing Then Exit Sub
        decImportoPagato = 0
        decImportoResiduoInriga = 0
        decTotaleImportoResiduoInCalcolo = 0

        'provvedo ad azzerare eventuali dati precedentemente immessi
        For Each r_Elenco As DataGridViewRow In dgElencoScad.Rows
            ' Every run starts from blank cells and white backgrounds, so nothing from the
            ' previous allocation survives.
            r_Elenco.Cells("col_StatoPag").Value = ""
            r_Elenco.Cells("col_valoreInserito").Value = ""
            r_Elenco.Cells("col_StatoPag").Style.BackColor = Color.White
            r_Elenco.Cells("col_valoreInserito").Style.BackColor = Color.White
        Next

        'controllo se c'é un'importo pagato
        If Len2(txtImportoPagato.Text) <> 0 Then
            ' CDec uses the current culture, which matches the comma decimal typed in the amount
            ' box.
            decImportoPagato = CDec(txtImportoPagato.Text)
        Else
            txtTotNUovoResiduo.Text = ""
            Exit Sub
        End If

        ' Decimal Nothing is 0, so both tests are the same zero check; with nothing to allocate,
        ' the summary boxes are blanked.
        If decImportoPagato = Nothing Or decImportoPagato = 0 Then
            txtTotNUovoResiduo.Text = ""
            txtResiduoPagam.Text = ""
            Exit Sub
        End If
        'Calcolo senza selezione
        If chkCalcolaResiduoSuSelezione.Checked = False Then
            'Calcolo normale: Saldo le scadenze elencate senza alcuna selezione
            For x = 0 To dgElencoScad.RowCount - 1
                ' The row residual is ImportoResiduo as loaded, and the query has already turned
                ' NULL into 0.
                decImportoResiduoInriga = CDec(dgElencoScad.Item("col_ImportoResiduo", x).Value)

                ' A residual that the remaining money covers is fully settled and subtracted;
                ' decResiduoPagam tracks what is still unassigned, e.g. paid 250 over 100, 80, 50
                ' leaves 20.
                If decImportoPagato >= decImportoResiduoInriga Then
                    dgElencoScad.Item("col_StatoPag", x).Value = "Tot. saldato"

                    decImportoPagato = decImportoPagato - decImportoResiduoInriga
                    decResiduoPagam = decImportoPagato

                    dgElencoScad.Item("col_valoreInserito", x).Value = decImportoResiduoInriga
                    decTotaleImportoResiduoInCalcolo = decTotaleImportoResiduoInCalcolo + decImportoResiduoInriga
                    dgElencoScad.Rows.Item(x).Cells("col_valoreInserito").Style.BackColor = Color.AliceBlue
                    dgElencoScad.Rows.Item(x).Cells("col_StatoPag").Style.BackColor = Color.AliceBlue

                ElseIf decImportoPagato < decImportoResiduoInriga Then
                    ' The first row the money can't cover takes the whole remainder and ends the
                    ' walk, so later rows keep empty cells and decResiduoPagam is 0.
                    dgElencoScad.Item("col_StatoPag", x).Value = "Tot. parziale"
                    dgElencoScad.Item("col_valoreInserito", x).Value = decImportoPagato
                    decTotaleImportoResiduoInCalcolo = decTotaleImportoResiduoInCalcolo + decImportoPagato
                    decResiduoPagam = 0
                    dgElencoScad.Rows.Item(x).Cells("col_valoreInserito").Style.BackColor = Color.LightYellow
                    dgElencoScad.Rows.Item(x).Cells("col_StatoPag").Style.BackColor = Color.LightYellow
                    Exit For
                End If
            Next
        Else
            'Calcolo normale: Saldo le scadenze selezionate
            For x = 0 To dgElencoScad.RowCount - 1
                decImportoResiduoInriga = CDec(dgElencoScad.Item("col_ImportoResiduo", x).Value)
                ' Selection mode applies the same rule but skips unticked rows; a partial on a
                ' ticked row still ends the walk and leaves later ticked rows empty.
                If dgElencoScad.Item("col_Select", x).Value = True Then
                    ' The leftover box is shown only once some ticked row is reached.
                    lblResiduoPagam.Visible = True
                    txtResiduoPagam.Visible = True
                    If decImportoPagato >= decImportoResiduoInriga Then
                        dgElencoScad.Item("col_StatoPag", x).Value = "Tot. saldato"

                        decImportoPagato = decImportoPagato - decImportoResiduoInriga
                        decResiduoPagam = decImportoPagato

                        dgElencoScad.Item("col_valoreInserito", x).Value = decImportoResiduoInriga
                        decTotaleImportoResiduoInCalcolo = decTotaleImportoResiduoInCalcolo + decImportoResiduoInriga
                        dgElencoScad.Rows.Item(x).Cells("col_valoreInserito").Style.BackColor = Color.AliceBlue
                        dgElencoScad.Rows.Item(x).Cells("col_StatoPag").Style.BackColor = Color.AliceBlue
                    ElseIf decImportoPagato < decImportoResiduoInriga Then
                        dgElencoScad.Item("col_StatoPag", x).Value = "Tot. parziale"
                        dgElencoScad.Item("col_valoreInserito", x).Value = decImportoPagato
                        decTotaleImportoResiduoInCalcolo = decTotaleImportoResiduoInCalcolo + decImportoPagato
                        decResiduoPagam = 0
                        dgElencoScad.Rows.Item(x).Cells("col_valoreInserito").Style.BackColor = Color.LightYellow
                        dgElencoScad.Rows.Item(x).Cells("col_StatoPag").Style.BackColor = Color.LightYellow
                        Exit For
                    End If
                End If
            Next

        End If
        ' txtTotResiduo holds the sum of all listed residuals, written by ScadenzePerCliente.
        If Len2(txtTotResiduo.Text) <> 0 Then
            decImportoResiduoInTotale = Convert.ToDecimal(txtTotResiduo.Text)
        Else
            decImportoResiduoInTotale = 0
        End If
        'Calcolo il nuovo Totale da memorizzare
        If decTotaleImportoResiduoInCalcolo = Nothing Or decTotaleImportoResiduoInCalcolo = Nothing Then
            ' When nothing was allocated, the new total is blanked and the leftover box hidden;
            ' otherwise the new total is the listed residual minus the allocated sum.
            txtTotNUovoResiduo.Text = ""
            txtResiduoPagam.Visible = False
            lblResiduoPagam.Visible = False
        Else
            txtTotNUovoResiduo.Text = FormatNumber((decImportoResiduoInTotale - decTotaleImportoResiduoInCalcolo), SQL_intNumDecTotDoc)
        End If
        ' The leftover is written in every case; it is 0 when the last row reached was only partly
        ' paid.
        txtResiduoPagam.Text = FormatNumber(decResiduoPagam, SQL_intNumDecTotDoc)
    End Sub
    Private Sub txtImportoPagato_TextChanged(sender As Object, e As EventArgs) Handles txtImportoPagato.TextChanged
        ' Any change of the amount unticks every row before the allocation runs again, so in
        ' selection mode rows must be ticked after the amount is final.
        For Each r_Elenco As DataGridViewRow In dgElencoScad.Rows
            r_Elenco.Cells("col_Select").Value = False
        Next

        CalcolaSaldiInriga()
    End Sub
    Private Sub chkInsManuale_Click(sender As Object, e As EventArgs) Handles chkInsManuale.Click
        ' Toggling manual entry wipes statuses, values and ticks first, so automatic and manual
        ' values never mix.
        For Each r_Elenco As DataGridViewRow In dgElencoScad.Rows
            r_Elenco.Cells("col_StatoPag").Value = ""
            r_Elenco.Cells("col_valoreInserito").Value = ""
            r_Elenco.Cells("col_StatoPag").Style.BackColor = Color.White
            r_Elenco.Cells("col_valoreInserito").Style.BackColor = Color.White
            r_Elenco.Cells("col_Select").Value = False
        Next
        txtResiduoPagam.Text = ""
        txtTotNUovoResiduo.Text = ""
        If chkInsManuale.Checked = True Then
            chkInsManuale.Checked = True
            ' Manual mode makes col_valoreInserito editable, turns selection mode off, and forces
            ' the paid amount to 0 and locks it, so CalcolaSaldiInriga clears the cells and exits
            ' before the user types values.
            col_valoreInserito.ReadOnly = False
            chkCalcolaResiduoSuSelezione.Checked = False
            dgElencoScad.Columns("col_Select").Visible = False
            lblResiduoPagam.Visible = False
            txtImportoPagato.ReadOnly = True
            txtImportoPagato.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            txtImportoPagato.Enabled = False
            txtImportoPagato.BackColor = Color.WhiteSmoke
            txtResiduoPagam.Visible = False
            txtImportoPagato.ReadOnly = True
        ElseIf chkInsManuale.Checked = False Then
            chkInsManuale.Checked = False
            ' Leaving manual mode locks the column again and reopens the amount box with its usual
            ' green background.
            col_valoreInserito.ReadOnly = True
            txtImportoPagato.ReadOnly = False
            txtImportoPagato.Enabled = True
            txtImportoPagato.BackColor = Color.FromArgb(192, 255, 192)
        End If
    End Sub
    Private Sub chkCalcolaResiduoSuSelezione_Click(sender As System.Object, e As System.EventArgs) Handles chkCalcolaResiduoSuSelezione.Click
        ' Switching selection mode also wipes all statuses, values and ticks and reopens the
        ' amount box.
        For Each r_Elenco As DataGridViewRow In dgElencoScad.Rows
            r_Elenco.Cells("col_StatoPag").Value = ""
            r_Elenco.Cells("col_valoreInserito").Value = ""
            r_Elenco.Cells("col_StatoPag").Style.BackColor = Color.White
            r_Elenco.Cells("col_valoreInserito").Style.BackColor = Color.White
            r_Elenco.Cells("col_Select").Value = False

        Next
        txtResiduoPagam.Text = ""
        txtTotNUovoResiduo.Text = ""
        txtImportoPagato.ReadOnly = False
        txtImportoPagato.Enabled = True
        txtImportoPagato.BackColor = Color.FromArgb(192, 255, 192)
        If chkCalcolaResiduoSuSelezione.Checked = True Then
            ' Selection mode and manual entry exclude each other: turning selection on unchecks
            ' and hides manual entry and lets the user tick col_Select.
            chkInsManuale.Checked = False
            chkInsManuale.Visible = False
            col_valoreInserito.ReadOnly = True
            chkCalcolaResiduoSuSelezione.Checked = True
            dgElencoScad.Columns("col_Select").Visible = True
            dgElencoScad.Columns("col_Select").ReadOnly = False
        Else
            ' Turning selection off hides the tick column and the leftover box and resets the
            ' amount to 0, which clears the allocation.
            chkInsManuale.Checked = False
            chkCalcolaResiduoSuSelezione.Checked = False
            dgElencoScad.Columns("col_Select").Visible = False
            dgElencoScad.Columns("col_Select").ReadOnly = True
            lblResiduoPagam.Visible = False
            txtResiduoPagam.Visible = False
            txtImportoPagato.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        End If
    End Sub
    Private Sub dgElencoScad_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoScad.CellClick
        Dim intRigaDg, intColonnaDg As Integer
        Dim strValoreImportoIns As String
        If dgElencoScad.RowCount = Nothing Then Exit Sub

        intRigaDg = dgElencoScad.CurrentRow.Index
        intColonnaDg = dgElencoScad.CurrentCell.ColumnIndex
        ' Only clicks in col_Select matter; the tick is toggled in code because the column starts
        ' read-only, and then the allocation runs again.
        If dgElencoScad.Rows(intRigaDg).Cells("col_Select").ColumnIndex = intColonnaDg Then
            If dgElencoScad.Item("col_Select", intRigaDg).Value = True Then
                dgElencoScad.Item("col_Select", intRigaDg).Value = False
            Else
                dgElencoScad.Item("col_Select", intRigaDg).Value = True
            End If
            CalcolaSaldiInriga()
            ' A tick is kept only if the new allocation gave the row a value. With 50 paid and row
            ' A (residual 100) ticked, A gets a partial 50, so ticking row B leaves B empty and
            ' its tick is removed.
            strValoreImportoIns = dgElencoScad.Item("col_valoreInserito", intRigaDg).Value
            If Len2(strValoreImportoIns) = 0 Then
                dgElencoScad.Item("col_Select", intRigaDg).Value = False
            End If
        End If

    End Sub
    Private Sub dgElencoScad_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgElencoScad.EditingControlShowing
        Dim intValContCol, intDgCol As Integer
        ' When the editor opens on col_valoreInserito, TextBox_KeyPress is attached to the editing
        ' TextBox to filter the keys typed there.
        intDgCol = dgElencoScad.CurrentCell.ColumnIndex
        intValContCol = FnumCol(dgElencoScad, "col_valoreInserito")
        If intDgCol = intValContCol Then
            RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
            AddHandler CType(e.Control, TextBox).KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)
        End If
    End Sub

    ''' <summary>
    ''' Key filter for manual values: digits, backspace, '.', ',' and codes 3, 22 and 24 pass; a dot
    ''' becomes a comma, and a second comma is refused.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short
        Dim myNumericTextbox As TextBox
        myNumericTextbox = CType(sender, TextBox)
        ' The handler adds itself here and removes one subscription before returning, so each call
        ' leaves the number of subscriptions as it found it.
        AddHandler myNumericTextbox.KeyPress, New KeyPressEventHandler(AddressOf TextBox_KeyPress)
        KeyAscii = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 _
            And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 _
            And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        'converto il punto in una virgola
        If e.KeyChar = "." Then
            KeyAscii = 44    'virgola
        End If
        If KeyAscii = 44 And (myNumericTextbox.Text.IndexOf(",") >= 0) Then
            KeyAscii = 0
        End If
        If KeyAscii = 22 Then
            ' Code 22 is let through only when the clipboard holds numeric text.
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
        RemoveHandler myNumericTextbox.KeyPress, AddressOf TextBox_KeyPress

    End Sub
    ''' <summary>
    ''' Checks a manually typed value against the row residual and sets its status. With residual
    ''' 80: 80 gives Tot. saldato, 30 gives Tot. parziale, 0 leaves the row blank, and 90 shows a
    ''' warning and resets the value to 0.
    ''' </summary>
    Private Sub dgElencoScad_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoScad.CellEndEdit
        Dim dv As DataGridViewCell = dgElencoScad.CurrentCell
        Dim intColonnaDg, intRigaDg As Integer
        Dim intValContCol As Integer
        Dim decValoreIns, decImportoResiduoInriga As Decimal
        Dim strStatoPag As String
        'Recupero la posizione della cella
        intColonnaDg = dv.ColumnIndex
        intRigaDg = dv.RowIndex
        intValContCol = FnumCol(dgElencoScad, "col_valoreInserito")

        If intColonnaDg = intValContCol Then
            ' Empty text, a lone comma or a lone minus count as 0, so CDec is never given a bare
            ' sign.
            If Len2(dv.Value) = 0 Then
                decValoreIns = 0
            ElseIf dv.Value.ToString = "," Or dv.Value.ToString = "-" Then
                decValoreIns = 0
            Else
                decValoreIns = CDec(dgElencoScad.Item("col_valoreInserito", intRigaDg).Value)
            End If
            decImportoResiduoInriga = CDec(dgElencoScad.Item("col_ImportoResiduo", intRigaDg).Value)
            If decValoreIns > decImportoResiduoInriga Then
                Call MessageBoxAutoClose.Show("Il valore inserito è superiore all'importo residuo", "Attenzione")
                decValoreIns = 0
                strStatoPag = ""
                dgElencoScad.Rows.Item(intRigaDg).Cells("col_valoreInserito").Style.BackColor = Color.White
                dgElencoScad.Rows.Item(intRigaDg).Cells("col_StatoPag").Style.BackColor = Color.White

            ElseIf decValoreIns = decImportoResiduoInriga Then
                strStatoPag = "Tot. saldato"
                dgElencoScad.Rows.Item(intRigaDg).Cells("col_valoreInserito").Style.BackColor = Color.AliceBlue
                dgElencoScad.Rows.Item(intRigaDg).Cells("col_StatoPag").Style.BackColor = Color.AliceBlue
            ElseIf decValoreIns < decImportoResiduoInriga Then
                If decValoreIns = 0 Then
                    decValoreIns = 0
                    strStatoPag = ""
                    dgElencoScad.Rows.Item(intRigaDg).Cells("col_valoreInserito").Style.BackColor = Color.White
                    dgElencoScad.Rows.Item(intRigaDg).Cells("col_StatoPag").Style.BackColor = Color.White
                Else
                    strStatoPag = "Tot. parziale"
                    dgElencoScad.Rows.Item(intRigaDg).Cells("col_valoreInserito").Style.BackColor = Color.LightYellow
                    dgElencoScad.Rows.Item(intRigaDg).Cells("col_StatoPag").Style.BackColor = Color.LightYellow
                End If

            End If
            ' Status and value are written back together, so the cell ends up holding the checked
            ' decimal rather than the typed text.
            dgElencoScad.Item("col_StatoPag", intRigaDg).Value = strStatoPag
            dgElencoScad.Item("col_valoreInserito", intRigaDg).Value = decValoreIns
        End If
    End Sub
    Private Sub FrmSaldoMultiploScadenze_Move(sender As Object, e As System.EventArgs) Handles MyBase.Move
        ' The dropdown was placed at the position of the name box, so it is closed when the form
        ' moves rather than left behind.
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
    End Sub
    Private Sub btnSaldaScadSelez_Click(sender As Object, e As EventArgs) Handles btnSaldaScadSelez.Click
        Dim decImportoDocumento, decTotElencoScad, decImportoImputato As Decimal
        ' Saving needs a payment type, a non-zero amount equal to the full listed residual and, in
        ' selection mode, ticked values that add up to that amount; each failed check warns and
        ' returns before anything is written.
        If Len2(cmbTipoPagamento.Text) = 0 Then
            Call MessageBoxAutoClose.Show("Inserire il tipo di pagamento", "Attenzione")
            cmbTipoPagamento.Focus()
            Exit Sub
        End If
        decImportoImputato = Convert.ToDecimal(txtImportoPagato.Text)
        If decImportoImputato = Nothing Or decImportoImputato = 0 Then
            Call MessageBoxAutoClose.Show("Inserire l'importo pagato.", "Attenzione")
            txtImportoPagato.Focus()
            Exit Sub
        End If
        ' The amount is compared with txtTotResiduo, so a payment lower than the whole open
        ' balance of the listed instalments stops here.
        decImportoDocumento = Convert.ToDecimal(txtTotResiduo.Text)
        If decImportoImputato <> decImportoDocumento Then
            Call MessageBoxAutoClose.Show("L'importo pagato è diverso da quello inserito.", "Attenzione")
            txtImportoPagato.Focus()
            Exit Sub
        End If

        'Memorizzo i dati nel database
        If chkCalcolaResiduoSuSelezione.Checked = True Then

            'Controllo se é selezionata qualche scadenza per poter effettuare una selezione
            decTotElencoScad = 0

            ' Sums col_valoreInserito over ticked rows, skipping DBNull and empty cells; that
            ' column holds the allocation written by CalcolaSaldiInriga.
            For x = 0 To dgElencoScad.RowCount - 1
                If dgElencoScad.Item("col_Select", x).Value = True Then

                    'controllo se hanno inserito un'importo al posto della scadenza altrimenti termino senza fare nulla
                    'inserisco l'importo inserito nel totale degli scadenziario
                    'Inserito "If Not IsDBNull(dgElencoScad.Item("col_valoreInserito", x).Value) " per evitare errore in salva

                    If IsDBNull(dgElencoScad.Item("col_valoreInserito", x).Value) = False And Len2(dgElencoScad.Item("col_valoreInserito", x).Value) <> 0 Then
                        decTotElencoScad = decTotElencoScad + dgElencoScad.Item("col_valoreInserito", x).Value
                    End If
                End If
            Next
            If decImportoImputato <> decTotElencoScad Then
                Call MessageBoxAutoClose.Show("L'importo pagato deve essere uguale alla somma degli importi selezionati", "Attenzione")
                txtImportoPagato.Focus()
                Exit Sub
            End If
        End If
        SaldaScadenzaMultiple()
    End Sub
    Private Sub SaldaScadenzaMultiple()
        Dim intIDPag, intIDDoc As Integer
        Dim decValoreIns As Decimal
        ' Each row with a positive allocated value is settled through _ConfermaPagato; empty,
        ' DBNull and zero values are skipped.
        For x = 0 To dgElencoScad.RowCount - 1 Step 1
            intIDPag = dgElencoScad.Item("col_IDPagamento", x).Value
            intIDDoc = dgElencoScad.Item("col_IDDocumento", x).Value

            'Inserito "If IsDBNull(dgElencoScad.Item("col_valoreInserito", x).Value) = False And" per evitare errore in salva
            If IsDBNull(dgElencoScad.Item("col_valoreInserito", x).Value) = False And Len2(dgElencoScad.Item("col_valoreInserito", x).Value) <> 0 Then
                decValoreIns = dgElencoScad.Item("col_valoreInserito", x).Value
            Else
                decValoreIns = 0
            End If

            If decValoreIns > 0 Then
                _ConfermaPagato(intIDPag, intIDDoc, True, decValoreIns)
            End If
        Next x

        ' The reload afterwards drops instalments now marked Saldato, since ScadenzePerCliente
        ' selects only Saldato = 'False'.
        Call MessageBoxAutoClose.Show("Operazione conclusa", "Attenzione")
        Call ScadenzePerCliente()
    End Sub
    ''' <summary>
    ''' Settles one instalment. If TabPagamentiDettagli already holds rows for this document and
    ''' instalment, the stored residual is booked as a final detail row, the instalment is closed, the
    ''' document's totals are summed from its instalments and a cash-book entry is posted; with no detail rows the work goes to
    ''' Modificapagamento. Nothing is written when bitImpostaStatoPag is False.
    ''' </summary>
    Private Sub _ConfermaPagato(intIDPag As Integer, intIDDoc As Integer, bitImpostaStatoPag As Boolean, valoreIns As Decimal)
        Dim dteDataPag As Date
        Dim strDataPagamento As String
        Dim strAccreditoIn As String
        Dim strTipoPagamento As String
        Dim bitContaRighe As Integer
        Dim strSqlContaRighe As String

        ' The date text is converted to Date with the current culture.
        dteDataPag = dteDataPagamento.Text
        strAccreditoIn = Trim(cmbAccreditoIn.Text)
        strTipoPagamento = Trim(cmbTipoPagamento.Text)
        strSqlContaRighe = String.Format("SELECT COUNT(*) AS contaRighe FROM TabPagamentiDettagli WHERE IDDocumento = {0} And IDPagamento = {1}", intIDDoc, intIDPag)
        ' The count chooses the branch: above 0 means the instalment already has payment details.
        bitContaRighe = cl._sqlScalar_int(strSqlContaRighe, Nothing)
        If bitContaRighe > 0 Then
            If bitImpostaStatoPag = True Then
                'faccio l'update della scadenza specifica
                strDataPagamento = dteDataPagamento.Text

                Dim strCategoria As String = "Saldo / " & cmbTipoPagamento.Text

                Dim datDataPag As DateTime = dteDataPagamento.Value
                Dim decImportoRateoInCal As Decimal
                Dim decImportoRateoTOT As Decimal
                Dim intIDDettPagam As Integer

                'imposto la variabile di avvenuto saldo dell'importo (Pagato)


                decImportoRateoInCal = 0
                ' The detail row and the cash-book entry both use the ImportoResiduo read from
                ' TabPagamenti here, not valoreIns.
                decImportoRateoInCal = cl._sqlScalar_dec(String.Format("select ImportoResiduo from TabPagamenti where IDPagamento = {0}", intIDPag))

                ' Ins_TabPagamentiDettagliPerSaldo returns the new detail ID, which is passed on
                ' to InsPrimaNota.
                intIDDettPagam = Ins_TabPagamentiDettagliPerSaldo(intIDPag, datDataPag, strCategoria, decImportoRateoInCal, intIDDoc)

                Dim decImportoRata As Decimal
                decImportoRata = 0
                ' ImportoRata becomes the instalment's ImportoSaldato and its residual is set to 0;
                ' the document totals are then summed from all of its instalments.
                decImportoRata = cl._sqlScalar_dec(String.Format("select ImportoRata from TabPagamenti where IDPagamento = {0} AND IDDocumento = {1}", intIDPag, intIDDoc))
                cl.UpdateQuery("UPDATE TabPagamenti 
                                SET Saldato = @Saldato, DataPagamento = @DataPagamento, AccreditoIn = @AccreditoIn, TipoPagamento = @TipoPagamento,
                                ImportoSaldato = @ImportoSaldato, ImportoResiduo = @ImportoResiduo 
                                WHERE IDPagamento = @IDPagamento AND IDDocumento = @IDDocumento", New Dictionary(Of String, Object) From {
                                {"@Saldato", bitImpostaStatoPag},
                                {"@DataPagamento", strDataPagamento},
                                {"@AccreditoIn", strAccreditoIn},
                                {"@ImportoSaldato", decImportoRata},
                                {"@ImportoResiduo", 0},
                                {"@TipoPagamento", strTipoPagamento},
                                {"@IDDocumento", intIDDoc},
                                {"@IDPagamento", intIDPag}
                            })

                ' The document row is marked Pagato, with the same date string used for the
                ' instalment, once none of its instalments is left open.
                cl.UpdateQuery("UPDATE TabDocumenti 
                                SET TotaleSaldato = (SELECT ISNULL(SUM(ImportoSaldato), 0) FROM TabPagamenti WHERE IDDocumento = @IDDocumento),
                                        TotaleSaldoResiduo = (SELECT ISNULL(SUM(ImportoResiduo), 0) FROM TabPagamenti WHERE IDDocumento = @IDDocumento),
                                        Pagato = CASE WHEN EXISTS (SELECT 1 FROM TabPagamenti WHERE IDDocumento = @IDDocumento AND Saldato = 'False') THEN 0 ELSE 1 END,
                                        DataSaldoDoc = CASE WHEN EXISTS (SELECT 1 FROM TabPagamenti WHERE IDDocumento = @IDDocumento AND Saldato = 'False') THEN DataSaldoDoc ELSE @DataSaldoDoc END
                                WHERE IDDocumento = @IDDocumento", New Dictionary(Of String, Object) From {
                                {"@DataSaldoDoc", strDataPagamento},
                                {"@IDDocumento", intIDDoc}
                            })

                ' The cash-book entry gets the residual read before the update, the new detail ID
                ' and the payment date.
                Call InsPrimaNota(intIDPag, intIDDettPagam, decImportoRateoInCal, intIDDoc, dteDataPag)
            End If

        ElseIf bitContaRighe = 0 Then
            If bitImpostaStatoPag = True Then
                ' Without detail rows the whole instalment is settled by Modificapagamento; the
                ' strings passed here are read again from the controls inside it.
                strDataPagamento = dteDataPagamento.Text
                'chiamare la funzione Modifica pagamento con elemento specifico
                Call Modificapagamento(intIDPag, bitImpostaStatoPag, strAccreditoIn, strDataPagamento, strTipoPagamento, False)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Settles or reopens one instalment and keeps the document and the cash book in step. It reads
    ''' the instalment, stores the paid state, builds the cash-book description, then updates,
    ''' deletes or inserts the entry, and finally refreshes the document totals and its saldo date.
    ''' </summary>
    Public Sub Modificapagamento(ByVal intIDPag As Integer, ByVal bitStatoPagamento As Boolean, ByVal strAccreditoIn As String, ByVal strDataPagamento As String, ByVal strTipoPagamento As String, ByVal bitDataPagMultipli As Boolean)
        Dim bitEntrata As Boolean
        Dim strTipologia As String
        Dim decImportoSaldato, decImportoFatt As Decimal
        Dim lngIDTipoConto, intIDDocumento, intTipoDocumento, intIDAnagrafica, intIDBanca As Integer
        Dim strDescrPag, strRagSocN, strDescrBanca, strNote, strSqlSelectCodDoc, strTipoDoc, strScritta, strDescrizionePrimaNota, strDataFatt, strCodDoc, strDescrizioneDoc As String
        Dim dsPag As DataSet

        dsPag = SQL_DSTabPagamenti("AND IDPagamento = '" & intIDPag & "'", Nothing)
        ' Values come from the rows returned for this IDPagamento; with more than one row, the
        ' last one wins.
        For x = 0 To dsPag.Tables(0).Rows.Count - 1

            intIDDocumento = dsPag.Tables(0).Rows(x).Item("IDDocumento")
            strCodDoc = dsPag.Tables(0).Rows(x).Item("NumeroDocumento")
            strDataFatt = dsPag.Tables(0).Rows(x).Item("DataFattura")
            strRagSocN = dsPag.Tables(0).Rows(x).Item("RagSociale_Nominativo").ToString
            decImportoFatt = dsPag.Tables(0).Rows(x).Item("ImportoDocumento")
            ' ImportoRata, the full instalment amount, is what gets stored as the paid amount.
            decImportoSaldato = dsPag.Tables(0).Rows(x).Item("ImportoRata") 'Saldato
            bitEntrata = dsPag.Tables(0).Rows(x).Item("Entrata")
            Dim bitUscita As Boolean = dsPag.Tables(0).Rows(x).Item("Uscita")

            ' A NULL IDTipoConto or IDAnagrafica becomes 0 instead of failing the conversion.
            If dsPag.Tables(0).Rows(x).Item("IDTipoConto") Is System.DBNull.Value Then
                lngIDTipoConto = Nothing
            Else
                lngIDTipoConto = dsPag.Tables(0).Rows(x).Item("IDTipoConto")
            End If
            strDescrPag = dsPag.Tables(0).Rows(x).Item("DescrizionePagamento").ToString
            Dim strDescrDocRiga As String = dsPag.Tables(0).Rows(x).Item("DescrizioneDoc").ToString
            intTipoDocumento = dsPag.Tables(0).Rows(x).Item("TipoDocumento")

            If dsPag.Tables(0).Rows(x).Item("IDAnagrafica") Is System.DBNull.Value Then
                intIDAnagrafica = Nothing
            Else
                intIDAnagrafica = dsPag.Tables(0).Rows(x).Item("IDAnagrafica")
            End If
            intIDBanca = dsPag.Tables(0).Rows(x).Item("IDBancaAzienda")
            strDescrBanca = dsPag.Tables(0).Rows(x).Item("DescrBancaAzienda").ToString
            strNote = dsPag.Tables(0).Rows(x).Item("Note").ToString

            Dim datDataScadenzaRata As String = dsPag.Tables(0).Rows(x).Item("DataScadenzaRata")
        Next

        ' The cash-book type follows the Entrata flag of the last row read: True gives Entrata,
        ' anything else Uscita.
        If bitEntrata = True Then strTipologia = "Entrata" Else strTipologia = "Uscita"
        ' Method, account and date are read again from the form and replace the values passed in.
        strAccreditoIn = Trim(cmbAccreditoIn.Text)
        strTipoPagamento = Trim(cmbTipoPagamento.Text)
        strDataPagamento = dteDataPagamento.Text

        'inserita anche gestione assegni circolari
        Dim strDataversAssegni As String
        Dim bitAssegnoIncassato As Boolean
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then

            'Sostituito if sulla data inserita come in docDoc/AggDocumenti
            If ver_InserimentoData.VerificaInserimentoData(dteDataversAssegni.Text) = True Then
                If (dteDataversAssegni.Text = "  /  /") Then
                    strDataversAssegni = ""
                Else
                    strDataversAssegni = Trim(dteDataversAssegni.Text)
                End If
            Else
                MessageBox.Show("Data versamento assegni errata", "Errore di inserimento Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                dteDataversAssegni.Focus()
                Exit Sub
            End If
            If chkAssegnoIncassato.Checked = True Then
                bitAssegnoIncassato = True
            Else
                bitAssegnoIncassato = False
            End If
        Else
            strDataversAssegni = ""
            bitAssegnoIncassato = False
        End If

        Dim datDataversAssegni As Date? = Nothing
        ' An empty date is passed on as Nothing rather than converted.
        If strDataversAssegni <> "" Then datDataversAssegni = CDate(strDataversAssegni)

        'avvio la funzione per modificare nella tab. pagamenti 
        Call SQL_AggiornaPagato(intIDPag, bitStatoPagamento, strDataPagamento, decImportoSaldato, strAccreditoIn,
                           strTipoPagamento, bitAssegnoIncassato, datDataversAssegni)

        ' Da richiamare quando si effettua l'ultima operazione di salvataggio prima di modificare o salvare il documento originale
        If intTipoDocumento = 2 Then
            ' The cash-book text starts with Incasso for document types 2, 7 and 8 and with
            ' Pagamento for 3, 10, 12 and 13; type 2 maps CodDocumento to a fattura name, the
            ' others use DSFiltraDescrDocumento, and any other type leaves both parts empty.
            strSqlSelectCodDoc = "SELECT CodDocumento FROM TabDocumenti WHERE IDDocumento ='" & intIDDocumento & "'"
            strTipoDoc = cl.sqlScalar_str(strSqlSelectCodDoc).ToString
            strScritta = "Incasso - "
            If strTipoDoc = "FIMM" Then
                strDescrizioneDoc = "Fattura Immediata"
            ElseIf strTipoDoc = "FACC" Then
                strDescrizioneDoc = "Fattura Accompagnatoria"
            ElseIf strTipoDoc = "FPRO" Then
                strDescrizioneDoc = "Fattura Proforma"
            ElseIf strTipoDoc = "FNDA" Then
                strDescrizioneDoc = "Fattura Nota di Addebito"

            End If

        ElseIf intTipoDocumento = 8 Then
            strScritta = "Incasso - "
            strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)
        ElseIf intTipoDocumento = 7 Then
            strScritta = "Incasso - "
            strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)
        ElseIf intTipoDocumento = 12 Then
            strScritta = "Pagamento - "
            strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)
        ElseIf intTipoDocumento = 10 Then
            strScritta = "Pagamento - "
            strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)
        ElseIf intTipoDocumento = 3 Then
            strScritta = "Pagamento - "
            strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)
        ElseIf intTipoDocumento = 13 Then
            strScritta = "Pagamento - "
            strDescrizioneDoc = DSFiltraDescrDocumento(intTipoDocumento)

        End If

        ' Example: type 2 with code FIMM gives 'Incasso - Fattura Immediata N° ' followed by
        ' NumeroDocumento, ' del ' and DataFattura.
        strDescrizionePrimaNota = strScritta & strDescrizioneDoc &
                                  " N° " & strCodDoc & " del " & strDataFatt
        'periodico Primanotacontabile
        'imposto la variabile se é presente durante la modifica dell'evento nella Prima nota contabile
        Dim intContPrimaNota As Integer
        ' These stay at their default values when passed to SQL_RegistraPrimaNOtaContabile.
        Dim decCodIva As Decimal
        Dim decAliqIva As Decimal
        'Verifica se esiste in prima nota
        If SQL_verEsistRecordInPrimaNotaC(intIDPag) Then
            'Faccio UPDATE
            If bitStatoPagamento = True Then
                ' An existing entry for this payment is updated when the payment is settled and
                ' deleted when it is not.
                Call Sql_ModificaStatoPagamentoInPrimaNOtaContabile(strAccreditoIn, strDataPagamento, decImportoSaldato, strTipologia,
                                                                    intIDDocumento, intIDPag)
            Else
                'elimino l'elemento
                Call SQL_DeleteInTabPrimaNotaCont(Nothing, intIDPag, Nothing, Nothing)
            End If

        Else
            ' With no entry yet, one is inserted only for a settled payment, using the document
            ' year from TabDocumenti.
            If bitStatoPagamento = True Then
                'andrà fatto l'inserimento dell'elemento
                ' Inserisco nella Registrazione Prima Nota Automatica
                'comando per prendere l'Anno dell'elemento intAnnoPage
                Dim intAnnoPage As Integer = cl._sqlScalar_int(String.Format("SELECT AnnoDocumento FROM TabDocumenti WHERE IDDocumento = {0}", intIDDocumento), Nothing)

                SQL_RegistraPrimaNOtaContabile(strTipologia, strDataPagamento, Trim(strDescrizionePrimaNota), decImportoFatt, strDescrPag, intIDUtenteConnesso, intIDBanca,
                                               strDescrBanca, intAnnoPage, intIDDocumento, strAccreditoIn,
                                               intIDPag, intTipoDocumento, intIDAnagrafica,
                                               Trim(strRagSocN), lngIDTipoConto, decImportoSaldato, strTipoPagamento, strNote, intContPrimaNota,
                                               decCodIva, decAliqIva, 0, 0)
            End If

        End If ' Fine VerificaSeEsiste_RecordInPrimaNotaContabile
        'Richiamo la funzione per aggiornare il totale saldato nei documenti che siano collegati al pagamento e il relativo stato
        Call SQL_AggiornaTotaleSaldatoNeiDoc(intTipoDocumento, intIDDocumento, decImportoFatt)

        'Modificato per eliminare SQL_lettura_AggiornaTotaleSaldatoNeiDoc
        If cl.sqlScalar_bit("SELECT Pagato FROM TabDocumenti WHERE IDDocumento = '" & intIDDocumento & "'") = True Then
            ' The saldo date is passed only if TabDocumenti now shows the document as Pagato;
            ' otherwise Nothing is passed.
            strDataPagamento = dteDataPagamento.Text
        Else
            strDataPagamento = Nothing
        End If
        Call SQL_AggiornaDataSaldoTotNeiDoc(intIDDocumento, decImportoFatt, If(strDataPagamento Is Nothing, CType(Nothing, Date?), CDate(strDataPagamento)))

        ' Refreshes the owner list when the owner is one of two known forms; Owner is read without
        ' a Nothing check, so this path expects the form to have an owner.
        If Owner.Name = "SituazionePagamenti" Then
            CType(Owner, SituazionePagamenti).Filtra()
        ElseIf Owner.Name = "FrmSituazioneAssegni" Then
            CType(Owner, FrmSituazioneAssegni).Filtra()
        End If


    End Sub
    ''' <summary>
    ''' Books each row with a positive value as a detail row for its grid value, labelled Saldo for
    ''' Tot. saldato and Acconto for Tot. parziale, then reloads the list.
    ''' </summary>
    Private Sub old_SaldaScadenzaMultiple()
        Dim strStatoPag As String
        Dim strTipoPagamento, strCategoria As String
        Dim intIDPag, intIDDoc As Integer
        Dim dteDataPag As Date
        Dim intValContCol As Integer
        Dim decValoreIns As Decimal

        If Len2(cmbTipoPagamento.Text) = 0 Then
            Call MessageBoxAutoClose.Show("Inserire il tipo di pagamento", "Attenzione")
            cmbTipoPagamento.Focus()
            Exit Sub
        End If

        dteDataPag = dteDataPagamento.Value

        intValContCol = FnumCol(dgElencoScad, "col_valoreInserito")

        strTipoPagamento = cmbTipoPagamento.Text

        For x = 0 To dgElencoScad.RowCount - 1
            'Inserito "If IsDBNull(dgElencoScad.Item("col_valoreInserito", x).Value) = False And" per evitare errore in salva
            If IsDBNull(dgElencoScad.Item("col_valoreInserito", x).Value) = False And Len2(dgElencoScad.Item("col_valoreInserito", x).Value) <> 0 Then
                decValoreIns = dgElencoScad.Item("col_valoreInserito", x).Value
            Else
                decValoreIns = 0
            End If

            If decValoreIns > 0 Then
                intIDPag = dgElencoScad.Item("col_IDPagamento", x).Value
                intIDDoc = dgElencoScad.Item("col_IDDocumento", x).Value

                strStatoPag = dgElencoScad.Item("col_StatoPag", x).Value
                If strStatoPag = "Tot. saldato" Then
                    strCategoria = "Saldo / " & strTipoPagamento
                ElseIf strStatoPag = "Tot. parziale" Then
                    strCategoria = "Acconto / " & strTipoPagamento
                End If
                Call Ins_TabPagamentiDettagli(intIDPag, dteDataPag, strCategoria, decValoreIns, intIDDoc)
            End If
        Next

        Call MessageBoxAutoClose.Show("Operazione conclusa", "Attenzione")
        Call ScadenzePerCliente()
    End Sub
    ''' <summary>
    ''' Loads the party's unsettled instalments (income or expense, by the radio buttons) with the
    ''' oldest due date first, sums their residuals into txtTotResiduo and runs the allocation
    ''' again. The ascending order is what makes automatic allocation pay the earliest instalments
    ''' first.
    ''' </summary>
    Public Sub ScadenzePerCliente()

        Dim strSQL As String
        Dim intContRighe As Integer
        Dim decTotImportoScad As Decimal

        ' An empty ID gives 0, which unbinds the grid below.
        If Len2(txtIDAnagr.Text) = 0 Then
            intIDAnagrafica = Nothing
        Else
            intIDAnagrafica = Convert.ToInt32(txtIDAnagr.Text)
        End If
        ' RECUPERARE GLI AVVISI CON GLI IMPORTI RESIDUI
        ' lo stato vuol dire che son incompleti e che possono esserci ancora possibilità di pagamenti anche parziali

        If intIDAnagrafica <> Nothing Then

            Dim strSegno As String

            If opzEntrate.Checked = True Then
                strSegno = " AND Entrata = 'True' "
            Else
                strSegno = " AND Uscita = 'True' "
            End If

            ' ISNULL turns a missing residual into 0, so the sums and CDec calls get numbers.
            strSQL = "SELECT IDPagamento, IDDocumento, DataScadenzaRata, DescrizioneDoc, ImportoSaldato, " &
                "ISNULL(ImportoResiduo, 0) AS ImportoResiduo, Entrata, Uscita, IDAnagrafica, TipoDocumento " &
                "FROM TabPagamenti " &
                "WHERE IDAnagrafica= '" & intIDAnagrafica & "' AND Saldato = 'False'" & strSegno &
                " Order by DataScadenzaRata ASC "
            ' Turning AutoGenerateColumns off keeps the designer columns; their DataPropertyName
            ' ties them to the query fields, while col_Select, col_StatoPag and col_valoreInserito
            ' stay unbound working columns.
            dgElencoScad.AutoGenerateColumns = False
            dgElencoScad.DataSource = cl._DataSet(strSQL, "TabPagamenti")
            dgElencoScad.DataMember = "TabPagamenti"
        Else
            dgElencoScad.AutoGenerateColumns = False
            dgElencoScad.DataSource = Nothing
            dgElencoScad.DataMember = "TabPagamenti"
        End If

        'Postero i totali Residui 
        decTotImportoScad = 0
        ' With no rows the total stays 0.
        For intContRighe = 0 To dgElencoScad.RowCount - 1
            decTotImportoScad = decTotImportoScad + dgElencoScad.Item("col_ImportoResiduo", intContRighe).Value
        Next
        txtTotResiduo.Text = FormatNumber(decTotImportoScad, SQL_intNumDecTotDoc)
        ' Running the allocation after a reload keeps the status columns matched to the new rows
        ' and the current amount.
        CalcolaSaldiInriga()
    End Sub
End Class
