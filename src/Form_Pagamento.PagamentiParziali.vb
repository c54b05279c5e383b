Partial Public Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters keys typed into txtImporto. A rejected key is replaced with character 0 rather than
    ''' marked as handled. Digits (48 to 57), backspace (8), 24, '.' and ',' pass the filter. For
    ''' example, '.' typed after "12" passes, becomes a comma and gives "12,".
    ''' </summary>
    Private Sub txtImportoRataPagato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress
        Dim iAsc As Short
        iAsc = Asc(e.KeyChar)

        ' The warning and the block apply only when all three conditions hold: the document has an
        ' ID, the partial-payment grid has rows, and the settled option is checked.
        If _IDDocumento <> 0 AndAlso dgDettParziali.RowCount > 0 And opzStatoSaldo.Checked = True Then
            MessageBox.Show("La modifica dell'importo rata non è possibile se sono presenti pagamenti parziali, oppure la rata è stata già saldata!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            iAsc = 0
            e.KeyChar = Chr(iAsc)
            Return
        End If

        If iAsc < 48 And iAsc <> 24 And iAsc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            iAsc = 0
        ElseIf iAsc > 57 Then
            iAsc = 0
        End If
        ' Turns a period into a comma, so both keys enter the same decimal separator.
        If e.KeyChar = "." Then
            iAsc = 44
        End If
        ' A comma cannot be the first character of an empty field.
        If txtImporto.TextLength = 0 And iAsc = 44 Then
            iAsc = 0
        End If
        ' A second comma is dropped when the text already holds one after its first character.
        If iAsc = 44 And txtImporto.Text.IndexOf(",") > 0 Then
            iAsc = 0
        End If
        e.KeyChar = Chr(iAsc)
    End Sub

    Private Sub cmbAccreditoIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccreditoIn.SelectedIndexChanged

        ' Choosing "Cassa" greys out the company bank selection; any other destination enables it
        ' again.
        If cmbAccreditoIn.Text = "Cassa" Then
            btnBanca.Enabled = False
            lblBancaRifAzienda.Enabled = False
            Return
        Else
            btnBanca.Enabled = True
            lblBancaRifAzienda.Enabled = True
        End If

    End Sub

    Private Sub txtNotePagamento_GotFocus(sender As Object, e As EventArgs) Handles txtNotePagamento.GotFocus
        YellowColor(txtNotePagamento)
    End Sub

    Private Sub txtNotePagamento_LostFocus(sender As Object, e As EventArgs) Handles txtNotePagamento.LostFocus
        WhiteColor(txtNotePagamento)
    End Sub

    Private Sub cmbTipoPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoPagamento.SelectionChangeCommitted
        ' Only the two cheque types enable the cheque-status panel. Any other type disables it and
        ' clears the cashed flag, so that flag is never left set on a non-cheque payment.
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then
            panStatoAssegni.Enabled = True
            panStatoAssegni.BackColor = Color.LightGreen
        Else
            panStatoAssegni.Enabled = False
            panStatoAssegni.BackColor = Color.Transparent
            chkAssegnoIncassato.Checked = 0
        End If
    End Sub

    Private Sub dteDataversAssegni_ValueChanged(sender As Object, e As EventArgs) Handles dteDataversAssegni.ValueChanged
        ' Copies the picker's formatted text into the textbox, so the textbox always shows the
        ' last date picked.
        txtDataVersAssegno.Text = dteDataversAssegni.Text
    End Sub

#Region "RICERCA A DISCESA"

    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
        ApriDLgRicerca(Nothing)
    End Sub

    Sub ApriDLgRicerca(strCarattere As String)
        ' Opens the account search only if no dlgPianoConti is already open, so repeated
        ' keystrokes do not stack dialogs. intElementoSel is shared with btnApriElenco_Click and
        ' btnBanca_Click, and it is reset to 0 before each lookup.
        If Not VerificaFormAperto("dlgPianoConti") Then
            intElementoSel = 0

            VisualizzaFormDlgConti(strCarattere)

        End If
    End Sub

    Sub VisualizzaFormDlgConti(strCarattere As String)
        ' Builds the account dropdown under txtDescrizione. It is seeded with the typed character,
        ' and the caret is placed after that character so typing continues in the dialog's search
        ' box.
        Dim frmDlg As New dlgPianoConti

        frmDlg.txtCercaXDescr.Text = strCarattere & ""
        frmDlg.txtCercaXDescr.SelectionStart = frmDlg.txtCercaXDescr.Text.Length

        ' The coordinates come back as strings and are converted implicitly to integers when the
        ' Point is built.
        Dim strXpos As String = Recuperacoordinate_Oggetto(txtDescrizione, "X")
        Dim strYpos As String = Recuperacoordinate_Oggetto(txtDescrizione, "Y")

        Dim iWidth As Integer = txtDescrizione.Width
        ' The dialog matches the width of txtDescrizione and has a fixed height of 300. It is
        ' owned by this form and shown modelessly, so this method returns while the dialog stays
        ' open.
        frmDlg.ClientSize = New System.Drawing.Size(iWidth, 300)
        frmDlg.Owner = Me ' Me è il Form chiamante
        frmDlg.Location = New Point(strXpos, strYpos)
        frmDlg.Visualizza(Me)

        frmDlg.Show()

    End Sub
    ''' <summary>
    ''' Serve a chiudere il form in caso di movimento della maschera
    ''' </summary>
    Private Sub frmInsScritturaManuale_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' The dropdown's location is fixed from txtDescrizione's coordinates when it opens, so it
        ' is closed rather than left detached when this form moves.
        If VerificaFormAperto("dlgPianoConti") Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown
        ' Backspace clears the description, the account ID and the account code together, so no
        ' half-linked account remains.
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizione.Text = Nothing
                txtIDConto.Text = Nothing
                txtConto.Text = Nothing
        End Select

    End Sub

    Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizione.KeyPress
        ' Backspace is already handled in KeyDown, and space is ignored. Any other character opens
        ' the search with that character as the initial filter.
        If e.KeyChar <> Convert.ToChar(Keys.Back) And e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged

    End Sub

#End Region

#Region "GESTIONE TXT CONTO"

    Private Sub txtConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConto.KeyDown

        ' An empty code keeps focus in the field and skips the lookup. A non-empty code hides the
        ' previous error before an Enter lookup.
        If Len2(txtConto.Text) = 0 Then
            txtConto.Focus()
            Return
        Else
            lblErr.Visible = False

            If e.KeyCode = Keys.Enter Then
                Dim iRetVal As Integer

                ' Looks up the account by its trimmed code, with single quotes doubled inside the
                ' literal. A result of 0 means no account has that code.
                iRetVal = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(txtConto.Text), "'", "''") & "'", Nothing)

                If iRetVal = 0 Then
                    lblErr.Visible = True
                Else
                    ' On a match, the ID and description are filled in, and then the bank linked
                    ' to that account is loaded.
                    txtIDConto.Text = iRetVal

                    Dim strDescrConto As String = cl.sqlScalar_str("" &
                                                                "SELECT Descrizione FROM Tab_TipoConto WHERE CodConto ='" & Replace(Trim(txtConto.Text), "'", "''") & "'")

                    txtDescrizione.Text = Trim(strDescrConto)

                    'verifica associazione banca?
                    FiltraBancaAssociata(iRetVal)

                End If

            End If
        End If

    End Sub

    Private Sub txtConto_GotFocus(sender As Object, e As EventArgs) Handles txtConto.GotFocus
        YellowColor(txtConto)
    End Sub

    Private Sub txtConto_LostFocus(sender As Object, e As EventArgs) Handles txtConto.LostFocus
        WhiteColor(txtConto)
    End Sub

    Private Sub txtConto_TextChanged(sender As Object, e As EventArgs) Handles txtConto.TextChanged
        ' Emptying the code also clears the linked ID, the description and the error label.
        If Len2(txtConto.Text) = 0 Then
            lblErr.Visible = False

            txtDescrizione.Text = Nothing
            txtIDConto.Text = Nothing
        End If

    End Sub

    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click
        ' Opens the account list. The chosen ID is read from intElementoSel when visTipoConto
        ' returns. A nonzero value fills the ID, code and description and loads the linked bank.
        AperturaForm.visTipoConto("", Me)


        If intElementoSel <> 0 Or intElementoSel <> 0 Then

            _IDConto = intElementoSel
            txtIDConto.Text = CStr(intElementoSel)

            txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")

            lblErr.Visible = False

            FiltraBancaAssociata(intElementoSel)

        End If
    End Sub

    Sub FiltraBancaAssociata(intConto As Integer)
        ' If some TabBanche row references the account, DatiBancaNsAzienda copies that bank's ID,
        ' name, IBAN and account number, as the bank picker does. Otherwise the fields are cleared.
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabBanche WHERE IDConto = '" & intConto & "'", Nothing) > 0 Then
            DatiBancaNsAzienda(cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE IDConto = '" & intConto & "'", Nothing))

        Else
            txtIDBancaNs.Text = Nothing
            txtBancaAzienda.Text = Nothing
            lblValIban.Text = Nothing
            lblValCCNum.Text = Nothing

        End If
    End Sub
    Private Sub lnkAnnullaAssociazione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaAssociazione.LinkClicked

        ' Removes only the account link. Any bank fields filled from that account stay as they
        ' are.
        txtIDConto.Text = Nothing
        txtConto.Text = Nothing
        txtDescrizione.Text = Nothing

    End Sub

#End Region

#Region "Popolamento dettagli parziali rate pagamento"

    Private Sub txtImportoPagato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoPagato.KeyPress
        Dim iAsc As Short
        iAsc = Asc(e.KeyChar)
        ' Filter for the partial amount. It accepts digits, backspace, comma, minus and period,
        ' plus control codes 3, 22 and 24. Unlike txtImporto, a leading comma and a minus sign are
        ' allowed.
        If iAsc < 48 And iAsc <> 24 And iAsc <> 8 And iAsc <> 44 And iAsc <> 45 And iAsc <> 46 And iAsc <> 3 And iAsc <> 22 Then
            iAsc = 0
        ElseIf iAsc > 57 Then
            iAsc = 0
        End If
        If e.KeyChar = "." Then
            iAsc = 44
        End If

        ' At most one comma and one minus are accepted. The position of the minus is not checked.
        If iAsc = 44 And txtImportoPagato.Text.IndexOf(",") >= 0 Then
            iAsc = 0
        End If

        If iAsc = 45 And txtImportoPagato.Text.IndexOf("-") >= 0 Then
            iAsc = 0
        End If

        ' Ctrl+V (22) passes only when the clipboard text is numeric.
        If iAsc = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                iAsc = 0
            End If
        End If

        e.KeyChar = Chr(iAsc)

    End Sub

    Private Sub txtDescrizionePagamento_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizionePagamento.GotFocus
        YellowColor(txtDescrizionePagamento)
    End Sub

    Private Sub txtDescrizionePagamento_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizionePagamento.LostFocus
        WhiteColor(txtDescrizionePagamento)
    End Sub

    Private Sub txtImportoPagato_GotFocus(sender As Object, e As EventArgs) Handles txtImportoPagato.GotFocus
        YellowColor(txtImportoPagato)
    End Sub

    Private Sub txtImportoPagato_LostFocus(sender As Object, e As EventArgs) Handles txtImportoPagato.LostFocus
        WhiteColor(txtImportoPagato)
    End Sub

    ''' <summary>
    ''' Rirmuove dal database l'istruzione di pagamento parziale BONIFICA 
    ''' </summary>
    Private Sub dgDettParziali_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettParziali.CellContentClick

        ' Deletes a partial payment from the grid. IDDettPag is read before the clicked column is
        ' checked. Rows added by InsDettParzialeInGrid have no col_IDDettPagamento value, so they
        ' read as 0 and are treated as not yet stored.
        If dgDettParziali.Rows.Count = 0 Then Return
        Dim iCurRow As Integer = dgDettParziali.CurrentRow.Index
        Dim iCurCol As Integer = dgDettParziali.CurrentCell.ColumnIndex
        Dim iRetVal As Integer

        Dim IDDettPag As Integer
        IDDettPag = dgDettParziali.Item("col_IDDettPagamento", iCurRow).Value

        If dgDettParziali.Rows(iCurRow).Cells("colElimina").ColumnIndex = iCurCol Then
            Dim mssg As String

            mssg = "Vuoi eliminare il pagamento incluso selezionato?"

            If MessageBox.Show(mssg, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' A stored row needs a second confirmation, because removing it from
                ' TabPagamentiDettagli also forces the owning document to save.
                If IDDettPag <> 0 Then

                    If MessageBox.Show("Attenzione, l'eliminazione comporterà il salvataggio automatico del documento" & vbNewLine & vbNewLine &
                                       "Confermi l'eliminazione del pagamento?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                        ' X ora solo nel frmPagamenti

                        iRetVal = cl._sqlScalar_int("SELECT COUNT(*) FROM TabPagamentiDettagli WHERE IDDettPagamento = '" & IDDettPag & "'", Nothing)
                        ' The database row is deleted before the grid row, and the totals are
                        ' recalculated only after the grid no longer holds the payment.
                        cl._sql_comando("DELETE FROM TabPagamentiDettagli WHERE IDDettPagamento = '" & IDDettPag & "'", "")
                        dgDettParziali.Rows.RemoveAt(iCurRow)

                        'ricalcolo importo
                        RicalcolaStatoRata()
                        Modificapagamento()

                        'MODULO DI DEBUG IMPORTO PARZIALE RATA
                        Dim strdDataRata As String
                        strdDataRata = cl.sqlScalar_str("SELECT DescrizioneDoc FROM TabDocumenti WHERE IDDocumento ='" & _IDDocumento & "'")

                        'salva documento
                        Select Case Owner.Name
                            Case "Form_Documenti"
                                CType(Owner, Form_Documenti).ModificaDocumento(_IDDocumento)
                            Case "VBTouch_Screen"
                                CType(Owner, VBTouch_Screen).ModificaDoc()
                            Case "Form_FattCaricoMagazzino"
                                CType(Owner, Form_FattCaricoMagazzino).ModificaDocumento(_IDDocumento)
                            Case "Form_RegFatture"
                                CType(Owner, Form_RegFatture).ModificaDocumento(_IDDocumento)
                            Case "Form_RegNCreditoForn"
                                CType(Owner, Form_RegNCreditoForn).ModificaDoc(_IDDocumento)
                        End Select

                    End If
                Else
                    ' A row never stored is just dropped from the grid and the totals
                    ' recalculated, with no database call and no document save.
                    dgDettParziali.Rows.RemoveAt(iCurRow)
                    RicalcolaStatoRata()
                    Modificapagamento()
                End If

            End If

        End If


    End Sub


    Private Sub btnAddParziali_Click(sender As Object, e As EventArgs) Handles btnAddParziali.Click

        ' A payment type must be chosen before a partial payment is added, because that type forms
        ' part of the default description.
        If cmbTipoPagamento.Text = "Non definito" Or Len2(cmbTipoPagamento.Text) = 0 Then
            MessageBox.Show("Tipo di pagamento non specificato!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If Len2(txtImportoPagato.Text) = 0 Then
            MessageBoxAutoClose.Show("Inserire l'importo", "Attenzione")
            txtImportoPagato.Focus()
            Exit Sub
        End If


        Dim strDescrizionePag As String
        Dim dteDataPag As Date = dteDataPagamParz.Value

        ' Both amounts are parsed with the current culture. The residual comes from
        ' txtImportoResiduo, which RicalcolaStatoRata and CalcolaRataSaldata_NonSaldata keep up to
        ' date.
        Dim valImporto As Decimal
        If Not Decimal.TryParse(txtImportoPagato.Text, valImporto) Then
            MessageBoxAutoClose.Show("Inserire l'importo", "Attenzione")
            txtImportoPagato.Focus()
            Exit Sub
        End If

        Dim valImportoResiduo As Decimal = Convert.ToDecimal(txtImportoResiduo.Text)

        ' A partial payment may not exceed what is still owed. An amount equal to the residual is
        ' allowed and settles the installment.
        If valImporto > valImportoResiduo Then
            MessageBoxAutoClose.Show("L'importo inserito deve essere minore o uguale all'importo residuo", "Attenzione")
            txtImportoPagato.Focus()
            Exit Sub
        End If

        'inserimento parziale
        If Len2(txtDescrizionePagamento.Text) = 0 Then
            ' With no description typed, one is built from the payment type. For example, with a
            ' residual of 100, a payment of 40 by "Assegno" becomes "Acconto / Assegno" and leaves
            ' 60, while a payment of 100 becomes "Saldo / Assegno".
            If valImporto = valImportoResiduo Then
                strDescrizionePag = "Saldo / " & cmbTipoPagamento.Text
            Else
                strDescrizionePag = "Acconto / " & cmbTipoPagamento.Text
            End If

        Else
            strDescrizionePag = Trim(txtDescrizionePagamento.Text)


        End If

        InsDettParzialeInGrid(strDescrizionePag, dteDataPag, valImporto)

        ' The input fields are cleared only after the row is in the grid, then
        ' VerificaInsRatePagamenti runs.
        txtDescrizionePagamento.Text = Nothing
        txtImportoPagato.Text = Nothing

        VerificaInsRatePagamenti()

    End Sub

    Sub InsDettParzialeInGrid(strDescrizionePag As String, dteDataPag As Date, valImporto As Decimal)

        ' The new row's index is the row count before the add. col_IDDettPagamento is left empty,
        ' which marks the row as unsaved for the delete handler.
        Dim nRec As Integer = dgDettParziali.RowCount
        dgDettParziali.Rows.Add()
        dgDettParziali.Item("col_IDPagamento", nRec).Value = _IDPagamento
        dgDettParziali.Item("col_IDDocumento", nRec).Value = _IDDocumento
        dgDettParziali.Item("col_DescrizionePagamento", nRec).Value = strDescrizionePag
        dgDettParziali.Item("col_DataPagamento", nRec).Value = dteDataPag
        dgDettParziali.Item("col_ImportoPagato", nRec).Value = valImporto


        'ricalcolo importo
        RicalcolaStatoRata()

    End Sub

    'Ricalcola l'importo incluso nei pagamenti parziali.
    Private Sub RicalcolaStatoRata()

        ' Recomputes the paid and residual amounts from the grid. The installment amount comes
        ' from txtImporto, and empty text counts as 0.
        Dim valImportoSaldato As Decimal = CDec(0)
        Dim valImportoRata As Decimal
        Dim valResiduo As Decimal
        Dim DataSaldo As Date

        If VerificaLunghezzaNulla.Len2(txtImporto.Text) = 0 Then
            valImportoRata = CDec(0)
        Else
            valImportoRata = CDec(txtImporto.Text)
        End If

        For Each row As DataGridViewRow In dgDettParziali.Rows()

            valImportoSaldato = valImportoSaldato + Convert.ToDecimal(row.Cells("col_ImportoPagato").Value)
            ' DataSaldo ends as the date of the last grid row, which becomes the settlement date
            ' when the residual reaches zero.
            DataSaldo = CDate(row.Cells("col_DataPagamento").Value)
        Next

        valResiduo = valImportoRata - valImportoSaldato

        ' Example: with an installment of 100 and rows of 40 and 60, the residual is 0. The
        ' installment is marked settled on the 60 row's date, and dteDataPagamento takes that
        ' date.
        If valResiduo = 0 AndAlso dgDettParziali.RowCount > 0 Then
            Dim strDataSaldo As String = CStr(DataSaldo.ToShortDateString)

            _ObjRataSaldata(strDataSaldo)
            dteDataPagamento.Value = DataSaldo

        Else
            _ObjRataNonSaldata()
        End If

        ' These writes must follow the state change above. _ObjRataSaldata and _ObjRataNonSaldata
        ' fill these boxes with full-or-nothing totals, and these lines replace them with the real
        ' sums.
        txtImportoSaldato.Text = FormatNumber(valImportoSaldato, SQL_intNumDecTotDoc)
        txtImportoResiduo.Text = FormatNumber(valResiduo, SQL_intNumDecTotDoc)

    End Sub

    ''' <summary>
    ''' carica un eventuale importo da state portato su questo o differente FORM per inserimento primo valore
    ''' </summary> 
    Sub CalcolaRataInizialePerInserimento()

        ' Proposes the first installment amount as the document total minus the installments
        ' already in the owner's dgRatePagamenti. For example, a total of 300 with installments of
        ' 100 and 50 gives 150.
        Dim valImportoSaldato As Decimal
        Dim valImportoRata As Decimal
        Dim valResiduo As Decimal
        Dim iTipoDoc As Integer = Convert.ToInt32(txtIDTipoDoc.Text)
        Dim nRowCount As Integer = 0
        Dim valImportoDoc As Decimal = Convert.ToDecimal(txtImportoDoc.Text)

        ' The document type decides which owner form the grid is read from, so Owner must be of
        ' the matching form type or the CType cast fails. For any other type the sum stays 0, and
        ' the whole document total is proposed.
        If iTipoDoc = 2 Or iTipoDoc = 12 Then

            If CType(Owner, Form_Documenti).dgRatePagamenti.RowCount = 0 Then
                valImportoRata = CDec(0)
            Else
                For Each row As DataGridViewRow In CType(Owner, Form_Documenti).dgRatePagamenti.Rows
                    valImportoRata = CDec(CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoRata", nRowCount).Value)
                    valImportoSaldato = valImportoSaldato + valImportoRata
                    nRowCount = nRowCount + 1
                Next
            End If


        ElseIf iTipoDoc = 3 Then
            If CType(Owner, Form_RegFatture).dgRatePagamenti.RowCount = 0 Then
                valImportoRata = CDec(0)
            Else
                For Each row As DataGridViewRow In CType(Owner, Form_RegFatture).dgRatePagamenti.Rows
                    valImportoRata = CDec(CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgImportoRata", nRowCount).Value)
                    valImportoSaldato = valImportoSaldato + valImportoRata
                    nRowCount = nRowCount + 1
                Next
            End If

        ElseIf iTipoDoc = 10 Or iTipoDoc = 14 Then
            If CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.RowCount = 0 Then
                valImportoRata = CDec(0)
            Else
                For Each row As DataGridViewRow In CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Rows
                    valImportoRata = CDec(CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgImportoRata", nRowCount).Value)
                    valImportoSaldato = valImportoSaldato + valImportoRata
                    nRowCount = nRowCount + 1
                Next
            End If

        End If

        valResiduo = valImportoDoc - valImportoSaldato

        txtImporto.Text = FormatNumber(valResiduo, SQL_intNumDecTotDoc)

    End Sub


#End Region

    Private Sub btnRataNonSaldata_Click(sender As Object, e As EventArgs) Handles btnRataNonSaldata.Click

        ' Acts only when the installment is currently marked settled.
        If opzStatoSaldo.Checked = False Then Return

        _ObjRataNonSaldata()

        ' For a document with no ID, or a payment with no ID, only the totals are recomputed.
        If _IDDocumento = 0 Then
            RicalcolaStatoRata()
            Return
        End If


        If _IDPagamento <> 0 Then
            ' For a stored payment, InsRIgaSaldo runs with the settled option now off. If the grid
            ' rows still cover the whole installment, it switches the state back to settled and
            ' shows a message.
            InsRIgaSaldo()
        Else
            RicalcolaStatoRata()
        End If


    End Sub

    Private Sub btnRataSaldata_Click(sender As Object, e As EventArgs) Handles btnRataSaldata.Click

        ' On a saved document, an installment whose residual is already 0 cannot be settled again.
        ' Empty residual text counts as 0 here.
        If _IDDocumento <> 0 Then
            Dim valImportoResiduo As Decimal

            If VerificaLunghezzaNulla.Len2(txtImportoResiduo.Text) = 0 Then
                valImportoResiduo = CDec(0)
            Else
                valImportoResiduo = Convert.ToDecimal(txtImportoResiduo.Text)
            End If

            If valImportoResiduo = 0 Then
                MessageBox.Show("La rata è stata saldata interamente, per cambiare lo stato è necessario eliminare gli importi saldati.", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        If cmbTipoPagamento.Text = "Non definito" Or Len2(cmbTipoPagamento.Text) = 0 Then
            MessageBox.Show("Tipo di pagamento non specificato!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The settlement-date dialog opens modally and is owned by this form.
        Dim frmAggData As New FrmAggDataSaldoDoc
        frmAggData.Owner = Me
        frmAggData.ShowDialog()

    End Sub

    Public Sub InsRIgaSaldo()


        ' Does nothing unless the payment is stored and has at least one partial row.
        If _IDPagamento <> 0 AndAlso dgDettParziali.RowCount <> 0 Then

            Dim valImportoSaldato As Decimal
            Dim valImportoRata As Decimal
            Dim valResiduo As Decimal
            Dim strDescrizionePag As String
            Dim dteDataPag As Date

            valImportoSaldato = CDec(0)

            If VerificaLunghezzaNulla.Len2(txtImporto.Text) = 0 Then
                valImportoRata = CDec(0)
            Else
                valImportoRata = Convert.ToDecimal(txtImporto.Text)
            End If

            For Each row As DataGridViewRow In dgDettParziali.Rows

                ' Sums the amounts with late-bound addition on each cell value.
                valImportoSaldato = valImportoSaldato + row.Cells("col_ImportoPagato").Value
            Next

            valResiduo = valImportoRata - valImportoSaldato

            If opzStatoSaldo.Checked = True Then

                'inserimento automatico della riga di saldo rata e pagamento effettuato interamente
                'ins campo saldonda
                If valResiduo <> 0 Then
                    strDescrizionePag = "Saldo / " & cmbTipoPagamento.Text
                    dteDataPag = dteDataPagamento.Value

                    InsDettParzialeInGrid(strDescrizionePag, dteDataPag, valResiduo)

                    Return

                Else
                    'nessun importo residuo da saldare
                    MessageBox.Show("La rata è stata saldata interamente, per cambiare lo stato è necessario eliminare gli importi saldati.", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

            Else

                ' When the settled option is off, the real totals are restored from the grid
                ' first. A zero residual then forces the state back to settled, because the
                ' recorded payments cover the installment.
                RicalcolaStatoRata()


                If valResiduo = 0 Then
                    Dim strDataSaldo As String = dteDataPagamento.Text
                    _ObjRataSaldata(strDataSaldo)
                    MessageBox.Show("La rata è stata saldata interamente, per cambiare lo stato è necessario eliminare gli importi saldati.", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub _ObjRataNonSaldata()
        ' Clears the settled option, swaps the button images and resets the label. The totals are
        ' then recomputed as nothing paid.
        opzStatoSaldo.Checked = False

        btnRataSaldata.BackgroundImage = Nothing

        btnRataNonSaldata.BackgroundImage = My.Resources.DoneRed_30px
        lblRataSaldata.Text = "Salda in data..."
        CalcolaRataSaldata_NonSaldata()

    End Sub

    ''' <summary>
    ''' Dissocia se il pagamento è di Tipo Acconto o Saldo, e configura l'interfaccia
    ''' - FALSE: bitAcconto
    ''' - TRUE: è un Acconto
    ''' </summary>
    ''' <param name="strDataSaldo">valore della data da associare al valore Saldo alla rata</param>
    Public Sub _ObjRataSaldata(strDataSaldo As String, Optional bitAcconto As Boolean = 0)

        ' bitAcconto = 0 means False here. In that case the label shows the settlement date;
        ' otherwise the label reads "Salda in data...". In both cases the totals are recomputed as
        ' fully paid.
        opzStatoSaldo.Checked = True

        btnRataSaldata.BackgroundImage = My.Resources.DoneGreen_30px

        btnRataNonSaldata.BackgroundImage = Nothing
        If bitAcconto = 0 Then
            lblRataSaldata.Text = "Scadenza saldata" & Environment.NewLine & "il " & strDataSaldo
        Else
            lblRataSaldata.Text = "Salda in data..."
        End If

        CalcolaRataSaldata_NonSaldata()

    End Sub

    Public Sub CalcolaRataSaldata_NonSaldata()

        Dim valImportoSaldato As Decimal
        Dim valImportoRata As Decimal


        ' Sets the totals from the settled option alone, ignoring the partial rows. For example,
        ' an installment of 250 shows 250 paid and 0 residual when settled, and 0 paid and 250
        ' residual when not. Callers that need the real sums, such as RicalcolaStatoRata,
        ' overwrite these values afterwards.
        If VerificaLunghezzaNulla.Len2(txtImporto.Text) = 0 Then
            valImportoRata = CDec(0)
        Else
            valImportoRata = Convert.ToDecimal(txtImporto.Text)
        End If

        If opzStatoSaldo.Checked = True Then
            valImportoSaldato = valImportoRata

            txtImportoSaldato.Text = FormatNumber(valImportoSaldato, SQL_intNumDecTotDoc)
            txtImportoResiduo.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        Else

            txtImportoSaldato.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            txtImportoResiduo.Text = FormatNumber(valImportoRata, SQL_intNumDecTotDoc)
        End If

    End Sub

#Region "APERTURA ELENCO PER BANCHE"


    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        ' intElementoSel is reset, then read back after visElencoBanche returns. It stays 0 when
        ' no bank is chosen.
        intElementoSel = 0
        AperturaForm.visElencoBanche(Me, 0)  'ritorna il valore in dis componente

        DatiBancaNsAzienda(intElementoSel)

    End Sub



    Private Sub DatiBancaNsAzienda(IdNsBanca As Integer)

        ' An ID of 0 means no selection, so the current bank fields are left unchanged.
        If IdNsBanca = 0 Or IdNsBanca = 0 Then
            Return
        End If

        txtIDBancaNs.Text = IdNsBanca

        ' Reads the name, IBAN and account number of the chosen bank with three separate lookups
        ' by IDBanca. Only the name is trimmed.
        Dim strNomeBanca As String = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & IdNsBanca & "'")
        Dim strIBANBanca As String = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & IdNsBanca & "'")
        Dim strCCNumBanca As String = cl.sqlScalar_str("SELECT CCNum FROM TabBanche WHERE IDBanca = '" & IdNsBanca & "'")

        txtBancaAzienda.Text = Trim(strNomeBanca)
        lblValIban.Text = strIBANBanca
        lblValCCNum.Text = strCCNumBanca
    End Sub


#End Region


End Class
