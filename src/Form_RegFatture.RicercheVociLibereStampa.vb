Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless opzRitenutaAcconto is checked, so the withholding and net boxes keep
    ''' their previous text. It sums column 7 of the flagged rows, applies both percentages and
    ''' subtracts the result from TotIvato.
    ''' </summary>
    Public Sub CalcolaRitAcconto(TotImporto As Single, TotIvato As Single)
        Dim i As Integer
        Dim ritAcc As Single = 0
        Dim netto_pagare As Single = 0
        Dim perc_ritAcc As Single = 0
        Dim _impon As Single = 0
        Dim _TotImpon As Single

        If opzRitenutaAcconto.Checked Then

            'totalizza tutti gli importi delle righe
            _TotImpon = 0
            ' An empty percentage counts as 0, which makes the withholding 0 instead of failing
            ' the conversion.
            If Len2(txtPercRitAcconto.Text) = 0 Then
                perc_ritAcc = 0
            Else
                perc_ritAcc = Convert.ToSingle(txtPercRitAcconto.Text)
            End If

            i = 0
            ' Every row is visited, but only rows whose flag column is True add their column 7
            ' amount to the base.
            Do While (i <> dgDettagli.RowCount)
                _impon = CSng(dgDettagli(7, i).Value)
                If dgDettagli(nCol_CalcRitAcconto, i).Value = True Then ' se True considera quello come imponibile.
                    _TotImpon = _TotImpon + _impon
                End If
                i = i + 1
            Loop

            Dim perc_ImpRitAcconto As Single
            ' An empty "on taxable" percentage also counts as 0.
            If Len2(txtPercRitAccSuImp.Text) = 0 Then
                perc_ImpRitAcconto = 0
            Else
                perc_ImpRitAcconto = Convert.ToSingle(txtPercRitAccSuImp.Text)
            End If

            ' For example, a base of 1000 with 50 % subject to withholding at 20 % gives 1000 ×
            ' 0.5 × 0.2 = 100.
            ritAcc = _TotImpon * (perc_ImpRitAcconto / 100) * (perc_ritAcc / 100)
            txtRitAccontoSuImp.Text = FormatNumber(ritAcc, 2)

            ' Only the net due is reduced: with TotIvato 1220 and withholding 100, the net is
            ' 1120, and the totals stay unchanged.
            netto_pagare = TotIvato - ritAcc
            txtNettoAPagare.Text = FormatNumber(netto_pagare, 2)

            ' The base uses SQL_intNumDecTotDoc decimals, while the withholding and the net above
            ' always use 2.
            Dim ImpTotonIpon As String = CStr(FormatNumber(_TotImpon, SQL_intNumDecTotDoc))
            ' With 20 and 50 the two-line label reads "Rit.Acconto (20%)" followed by "sul 50 %
            ' di" and the formatted base.
            Dim IntestazioneDescr As String = "Rit.Acconto (" & txtPercRitAcconto.Text & "%)" & vbNewLine _
                                              & "sul " & perc_ImpRitAcconto & " % di " & ImpTotonIpon


            lblRitAccontoSuImpon.Text = IntestazioneDescr

        End If
    End Sub
    ''' <summary>
    ''' Called from RowsAdded and RowsRemoved, so the count follows every change to dgDettagli.
    ''' </summary>
    Public Sub TotRigheInDatagrid()
        lblNumRighe.Text = "N.voci: " & dgDettagli.RowCount

    End Sub
    Private Sub dgDettagli_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles dgDettagli.RowsAdded
        TotRigheInDatagrid()
    End Sub
    Private Sub dgDettagli_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgDettagli.RowsRemoved
        TotRigheInDatagrid()
    End Sub
    ''' <summary>
    ''' Repeated on every keystroke, so the red warning appears as soon as
    ''' SQL_VerifEsistFatturaFornitore(False) returns True.
    ''' </summary>
    Private Sub txtNumFatt_TextChanged(sender As Object, e As EventArgs) Handles txtNumFatt.TextChanged
        If (SQL_VerifEsistFatturaFornitore(False) = True) Then
            lblNumFatt.Text = "N° Fatt. Esistente!"
            lblNumFatt.BackColor = Color.DarkRed
        Else
            lblNumFatt.Text = "N° Fatt. Fornitore"
            lblNumFatt.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' The same check runs when the date changes, so the warning follows either field.
    ''' </summary>
    Private Sub dteDataFattura_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFattura.ValueChanged
        If (SQL_VerifEsistFatturaFornitore(False) = True) Then
            lblNumFatt.Text = "N° Fatt. Esistente!"
            lblNumFatt.BackColor = Color.DarkRed
        Else
            lblNumFatt.Text = "N° Fatt. Fornitore"
            lblNumFatt.BackColor = Color.Transparent
        End If
    End Sub
    ''' <summary>
    ''' The move-up, move-down and delete buttons are visible only while the details tab is the
    ''' selected one.
    ''' </summary>
    Private Sub TabControl1_Click(sender As Object, e As EventArgs) Handles TabControl1.Click
        Dim strTab As String = TabControl1.SelectedTab.Name()
        Select Case strTab
            Case "TabDettagliDocumento"
                btnSpostaRigaSu.Visible = True
                btnSpostaRigaGiù.Visible = True
                btnElimina.Visible = True
            Case Else
                btnSpostaRigaSu.Visible = False
                btnSpostaRigaGiù.Visible = False
                btnElimina.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Once the date is confirmed, instalments are rebuilt while registering and only rebalanced
    ''' otherwise.
    ''' </summary>
    Private Sub dteDataFattura_Validated(sender As Object, e As EventArgs) Handles dteDataFattura.Validated
        If Registra = True Then
            InserisciRateInCollection()
        Else
            RicalcolaSaldoPagamenti()
        End If
    End Sub
    ''' <summary>
    ''' Keeps paid instalments as they are and spreads what is still owed evenly over the unpaid
    ''' ones. Example: total 1000, one paid instalment of 400 and two unpaid give 600 / 2 = 300
    ''' each. If nothing remains, or no instalment is unpaid, the unpaid rows are removed. The
    ''' balance is then recalculated.
    ''' </summary>
    Public Sub RIcalcolaRAteNonSaldate()
        ' txtTotIvato must hold numeric text for CDec to succeed.
        Dim TotDaPagare As Decimal = CDec(txtTotIvato.Text)
        Dim SommaRate As Decimal
        Dim ImportoRata As Decimal
        Dim RestoRate As Decimal
        Dim ImportoRataStandard As Decimal
        Dim intNumRateNS As Integer

        ' totalizza tutte le rate saldate
        For i As Integer = (dgRatePagamenti.Rows.Count - 1) To 0 Step -1
            ' Unpaid rows are only counted, and paid rows add their amount to SommaRate.
            If (dgRatePagamenti.Item("dgSaldato", i).Value = False) Then
                intNumRateNS = intNumRateNS + 1
            Else
                ImportoRata = dgRatePagamenti.Item("dgImportoRata", i).Value
                SommaRate = SommaRate + ImportoRata
            End If
        Next
        ' What is left to pay after the paid instalments; it is zero or negative when the payments
        ' cover or exceed the total.
        RestoRate = TotDaPagare - SommaRate

        ' trova rateo
        If RestoRate > 0 And intNumRateNS <> 0 Then
            ' A Decimal division with no rounding, so an uneven split leaves long fractional
            ' amounts in the rows.
            ImportoRataStandard = RestoRate / intNumRateNS

            ' Calcola rateo non saldato.
            For i As Integer = (dgRatePagamenti.Rows.Count - 1) To 0 Step -1
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Item("dgImportoRata", i).Value = ImportoRataStandard
                End If
            Next
        Else
            ' The loop runs backwards because removing a row shifts the indices of the rows after
            ' it, and going backwards keeps the rows still to visit at valid indices.
            For i As Integer = (dgRatePagamenti.Rows.Count - 1) To 0 Step -1
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then ' se non è saldata elimina
                    dgRatePagamenti.Rows.Remove(dgRatePagamenti.Rows(i))
                End If
            Next
        End If
        ' Runs on both branches, so the balance always reflects the instalments as rewritten.
        RicalcolaSaldoPagamenti()
    End Sub
    ''' <summary>
    ''' Has no Handles clause and filters only while the current cell is in column ncol_Importo. It
    ''' allows digits (codes 48–57), backspace, comma, minus, period, Ctrl+C, Ctrl+X, and Ctrl+V
    ''' when the clipboard holds a number. Any other key leaves with code 0.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

        If dgDettagli.CurrentCell.ColumnIndex() = ncol_Importo Then
            Dim tb As TextBox = DirectCast(sender, TextBox)
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
            Dim key As Short = Asc(e.KeyChar)
            If key < 48 And key <> 24 And key <> 8 And key <> 44 And key <> 45 And key <> 46 And key <> 3 And key <> 22 Then
                key = 0
            ElseIf key > 57 Then
                key = 0
            End If
            ' A period is turned into a comma, so either key types the decimal separator as a
            ' comma.
            If e.KeyChar = "." Then
                key = 44
            End If
            If key = 44 And (tb.Text.IndexOf(",") >= 0) Then
                key = 0 ' La virgola non può essere inserita due volte.
            End If
            ' A minus is refused once the text already holds one, wherever it sits.
            If key = 45 And (tb.Text.IndexOf("-") >= 0) Then
                key = 0
            End If
            ' Code 22 is a paste, allowed only when the clipboard text passes IsNumeric.
            If key = 22 Then
                If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                    key = 0
                End If
            End If
            e.KeyChar = Chr(key)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

#Region "Codice per txtNomInModifica: Opera da txtNomInModifica"
    ''' <summary>
    ''' Backspace clears the whole supplier selection rather than one character and refilters with
    ''' id 0. Down opens the search, seeded with the current text.
    ''' </summary>
    Private Sub txtNomInModifica_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomInModifica.KeyDown

        Select Case e.KeyCode
            Case Keys.Back
                txtNomInModifica.Text = Nothing
                txtIDFornitore.Text = Nothing
                intIDFornitore = 0
                FiltraDatiFornitore(intIDFornitore)

            Case Keys.Down
                If Len2(txtNomInModifica.Text) = 0 Then
                    ApriDLgRicerca(Nothing)
                Else
                    ApriDLgRicerca(txtNomInModifica.Text)
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Every character except backspace and space opens the supplier search seeded with that key,
    ''' and Enter opens it empty. While the dialog is already open, further keys are not forwarded.
    ''' </summary>
    Private Sub txtNomInModifica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomInModifica.KeyPress
        Dim c As Char = Convert.ToChar(8)
        Dim d As Char = Convert.ToChar(32)
        If e.KeyChar <> c Then
            If e.KeyChar <> d Then
                If e.KeyChar = Convert.ToChar(13) Then
                    ApriDLgRicerca(Nothing)
                Else
                    ApriDLgRicerca(e.KeyChar)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only one dlgAnagrafica may be open at a time, and intElementoSel is reset before a new one
    ''' opens.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)

        If VerificaFormAperto("dlgAnagrafica") = True Then
            Exit Sub
        Else
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
            Exit Sub
        End If

    End Sub
    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub
    ''' <summary>
    ''' The text is seeded with the caret placed at its end so typing can continue in the dialog.
    ''' The dialog is placed at the coordinates Recuperacoordinate_Oggetto returns for
    ''' txtNomInModifica, as wide as that box and 300 high. It opens with Show, so this method
    ''' returns at once.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim FormDlg As New dlgAnagrafica

        ' Trasferisce il testo digitato nel form di ricerca
        FormDlg.txtCercaXRagSociale.Text = strCarattere & ""
        FormDlg.txtCercaXRagSociale.SelectionStart = FormDlg.txtCercaXRagSociale.Text.Length

        Dim X As String = Recuperacoordinate_Oggetto(txtNomInModifica, "X")
        Dim Y As String = Recuperacoordinate_Oggetto(txtNomInModifica, "Y")


        Dim WidthtxtNomInModifica As Integer = txtNomInModifica.Width
        FormDlg.ClientSize = New Size(WidthtxtNomInModifica, 300)

        FormDlg.Owner = Me
        ' X and Y are strings and are converted implicitly to integers here.
        FormDlg.Location = New Point(X, Y)
        FormDlg.Visualizza(Me, intTipoDocumento, 2, "Rag Sociale")

        FormDlg.Show()
        Exit Sub


    End Sub
    Private Sub txtNomInModifica_GotFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.GotFocus
        YellowColor(txtNomInModifica)
    End Sub
    Private Sub txtNomInModifica_LostFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.LostFocus
        WhiteColor(txtNomInModifica)
    End Sub
    ''' <summary>
    ''' Both drop-down lookups sit at fixed screen positions over their boxes, so they are closed
    ''' rather than left out of place when the form moves.
    ''' </summary>
    Private Sub Form_RegFatture_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") = True Then ChiusuraForm_PerNome("dlgAnagrafica")
        If VerificaFormAperto("dlgPianoConti") = True Then ChiusuraForm_PerNome("dlgPianoConti")
    End Sub
#End Region

    Private Sub txtNumFatt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumFatt.KeyPress
        ' Serve a impedire l'inserimento dell'apostrofo.
        Dim key As Short = Asc(e.KeyChar)
        If e.KeyChar = "'" Then
            key = 0
        End If
        e.KeyChar = Chr(key)
    End Sub

    ''' <summary>
    ''' An empty supplier id falls back to 0 for the folder lookup. The modal scan form is tied to
    ''' this invoice's row in TabDocumenti.
    ''' </summary>
    Private Sub btnAcquisisci_Click(sender As Object, e As EventArgs) Handles btnAcquisisci.Click
        Dim intIDNominativo As Integer
        If Len2(txtIDFornitore.Text) = 0 Then
            intIDNominativo = 0
        Else
            ' The text is converted implicitly to Integer, so a non-numeric id throws here.
            intIDNominativo = txtIDFornitore.Text
        End If
        Dim cartellaCliente As String = _pathcartellaNominativo(intIDNominativo)
        Dim FormScan As New frmScansiona With {.Owner = Me, ._NomeFormPadre = Me.Name, ._strCartellaCLiente = cartellaCliente, ._intIDTabella = intIDFattura, ._NomeTabella = "TabDocumenti"}
        FormScan.ShowDialog()

    End Sub

    ''' <summary>
    ''' Remembers the trimmed text, opens the type 1 free-text list and, when nothing is chosen,
    ''' puts the remembered text back. Otherwise the box gets the trimmed Descrizione for the chosen
    ''' id. An exception is caught and ignored.
    ''' </summary>
    Private Sub btnLibero1_Click(sender As Object, e As EventArgs) Handles btnLibero1.Click
        Try
            intElementoSel = 0
            Dim ContenutoCasella As String = Trim(txtLibero1.Text)
            ApriDlgVociLibere(1)

            ' Either 0 or an empty string means the dialog returned no choice.
            If intElementoSel = 0 Or intElementoSel = vbNullString Then
                If Len2(ContenutoCasella) = 0 Then
                    txtLibero1.Text = Nothing
                Else
                    txtLibero1.Text = ContenutoCasella
                End If
            Else
                Dim valStr As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero1.Text = Trim(valStr)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same as btnLibero1_Click, using txtLibero2 and free-text type 2.
    ''' </summary>
    Private Sub btnLibero2_Click(sender As Object, e As EventArgs) Handles btnLibero2.Click
        Try
            intElementoSel = 0
            Dim ContenutoCasella As String = Trim(txtLibero2.Text)
            ApriDlgVociLibere(2)

            If intElementoSel = 0 Or intElementoSel = vbNullString Then
                If Len2(ContenutoCasella) = 0 Then
                    txtLibero2.Text = Nothing
                Else
                    txtLibero2.Text = ContenutoCasella
                End If
            Else
                Dim valStr As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero2.Text = Trim(valStr)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same as btnLibero1_Click, using txtLibero3 and free-text type 3.
    ''' </summary>
    Private Sub btnLibero3_Click(sender As Object, e As EventArgs) Handles btnLibero3.Click
        Try
            intElementoSel = 0
            Dim ContenutoCasella As String = Trim(txtLibero3.Text)
            ApriDlgVociLibere(3)

            If intElementoSel = 0 Or intElementoSel = vbNullString Then
                If Len2(ContenutoCasella) = 0 Then
                    txtLibero3.Text = Nothing
                Else
                    txtLibero3.Text = ContenutoCasella
                End If
            Else
                Dim valStr As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero3.Text = Trim(valStr)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' ShowDialog blocks until the list closes, so the caller reads intElementoSel only after a
    ''' choice is made or cancelled.
    ''' </summary>
    Private Sub ApriDlgVociLibere(tipoVoce As Integer)

        Dim FormDlg As New DlgVociLibere

        FormDlg.Owner = Me
        FormDlg._TipoVoce = tipoVoce
        FormDlg.ShowDialog()
        FormDlg.Dispose()
        Exit Sub

    End Sub
    Private Sub txtLibero1_GotFocus(sender As Object, e As EventArgs) Handles txtLibero1.GotFocus
        YellowColor(txtLibero1)
    End Sub
    Private Sub txtLibero1_LostFocus(sender As Object, e As EventArgs) Handles txtLibero1.LostFocus
        WhiteColor(txtLibero1)
    End Sub
    Private Sub txtLibero2_GotFocus(sender As Object, e As EventArgs) Handles txtLibero2.GotFocus
        YellowColor(txtLibero2)
    End Sub
    Private Sub txtLibero2_LostFocus(sender As Object, e As EventArgs) Handles txtLibero2.LostFocus
        WhiteColor(txtLibero2)
    End Sub
    Private Sub txtLibero3_GotFocus(sender As Object, e As EventArgs) Handles txtLibero3.GotFocus
        YellowColor(txtLibero3)
    End Sub
    Private Sub txtLibero3_LostFocus(sender As Object, e As EventArgs) Handles txtLibero3.LostFocus
        WhiteColor(txtLibero3)
    End Sub
    ''' <summary>
    ''' Each link clears only its own free-text box.
    ''' </summary>
    Private Sub del_Libero1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero1.LinkClicked
        txtLibero1.Clear()
    End Sub
    Private Sub del_Libero2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero2.LinkClicked
        txtLibero2.Clear()
    End Sub
    Private Sub del_Libero3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero3.LinkClicked
        txtLibero3.Clear()
    End Sub

    ''' <summary>
    ''' The grid's own deletion is always cancelled, and the row is removed here only after a
    ''' selection check and a confirmation. This keeps totals and instalments recalculated on every
    ''' deletion, and any exception is caught and ignored.
    ''' </summary>
    Private Sub dgDettagli_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgDettagli.UserDeletingRow

        Try
            If dgDettagli.RowCount = 0 Then Exit Sub

            e.Cancel = True
            If dgDettagli.CurrentCell Is Nothing Then
                MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
                Exit Sub
            End If
            Dim intRigaDg As Integer = dgDettagli.CurrentCell.RowIndex
            ' controlla che ci sia la riga selezionata
            If Not dgDettagli.CurrentRow.Selected Then
                MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' OPERA SE LA RIGA è SELEZIONATA.
            If MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                dgDettagli.Rows.RemoveAt(intRigaDg)

                ' With no detail rows left, every instalment goes too.
                If dgDettagli.RowCount = 0 Then
                    dgRatePagamenti.Rows.Clear()
                End If
                If dgRatePagamenti.RowCount <> 0 Then
                    CalcoloTotali()
                    If Registra = True Then ' in fase di registrazione documento
                        InserisciRateInCollection() ' perchè le rate non saldate vengono rifatte.
                    Else
                        RicalcolaSaldoPagamenti()
                    End If
                Else
                    ' Without instalments, only the totals and the balance need updating.
                    CalcoloTotali()
                    RicalcolaSaldoPagamenti()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Preview needs a saved document (id not 0) whose stored TotaleImponibile still equals
    ''' txtTotImponibile. If the comparison throws, the check is skipped and preview goes ahead.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        Dim intIDDoc As Integer = Convert.ToInt32(txtIDFattura.Text)
        If intIDDoc = 0 Then
            MessageBox.Show("Registrare prima il documento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        Try
            Dim TotImponibileDaDB As Decimal = cl._sqlScalar_dec("Select TotaleImponibile from TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            Dim TotImponibile As Decimal = Convert.ToDecimal(txtTotImponibile.Text)
            ' For example, a stored 100.00 against 120.00 on screen stops the preview until the
            ' document is modified.
            If TotImponibileDaDB <> TotImponibile Then
                MessageBox.Show("Modificare prima il documento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        AnteprimaStampaFattura(intIDDoc)
    End Sub
    ''' <summary>
    ''' The opzInsPrzIvato checkbox is passed as ScontoOmaggio, with 0 copies and an empty PDF name.
    ''' The print form then opens modally.
    ''' </summary>
    Public Sub AnteprimaStampaFattura(intIDDoc As Integer)


        Dim nCopie As Integer = 0
        Dim strNomePDF As String = ""
        Dim ScontoOmaggio As Boolean = opzInsPrzIvato.Checked

        Dim FormStampaDoc = New StampaDoc
        FormStampaDoc.StampaDocumento(intIDDoc, strNomePDF, ScontoOmaggio, nCopie, intTipoDocumento, Nothing, True, Nothing)
        FormStampaDoc.ShowDialog()

    End Sub


    ''' <summary>
    ''' Opens the account-type list limited to "Costo", with -1 passed as the row index for this
    ''' form's grid. On a choice it fills the account id and description, copies the description
    ''' into txtDescrizione and moves focus to txtImporto.
    ''' </summary>
    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click
        Try
            intElementoSel = 0
            Dim FormDlg As New DlgTipoConto
            FormDlg.Owner = Me
            FormDlg.VisualizzaDati("Costo")

            FormDlg.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
            FormDlg.btnScegli.Visible = True

            FormDlg.FormChiamante = Me
            FormDlg.numRIgaDgFormChiamante = -1

            FormDlg.cmbTipologia.Text = "Costo"

            FormDlg.ShowDialog()

            ' With no choice, the account boxes keep their previous values.
            If intElementoSel = 0 Or intElementoSel = vbNullString Then
                ' lascia la textbox con il dato precedente
            Else
                txtIDConto.Text = intElementoSel
                txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
                txtDescrizione.Text = txtDescrizioneConto.Text
                txtImporto.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub


#Region "Codice per Ricerca TipoConto: Opera da txtDescrizioneConto"
    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
        ApriDLgRicercaTipoConto(Nothing)
    End Sub
    ''' <summary>
    ''' Only one dlgPianoConti may be open at a time, and intElementoSel is reset before a new one
    ''' opens.
    ''' </summary>
    Public Sub ApriDLgRicercaTipoConto(ByVal strCarattere As String)

        If VerificaFormAperto("dlgPianoConti") = True Then
            Exit Sub
        Else
            intElementoSel = 0
            VisualizzaFormDlgConti(strCarattere)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Works like the supplier lookup, but is placed over txtDescrizioneConto, as wide as that box
    ''' and 300 high, and opens non-modally.
    ''' </summary>
    Public Sub VisualizzaFormDlgConti(strCarattere As String)
        Dim FormDlg As New dlgPianoConti

        FormDlg.txtCercaXDescr.Text = strCarattere & ""
        FormDlg.txtCercaXDescr.SelectionStart = FormDlg.txtCercaXDescr.Text.Length

        Dim X As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "X")
        Dim Y As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "Y")

        Dim WidthtxtNomInModifica As Integer = txtDescrizioneConto.Width
        FormDlg.ClientSize = New Size(WidthtxtNomInModifica, 300)


        FormDlg.Owner = Me
        FormDlg.Location = New Point(X, Y)
        FormDlg.Visualizza(Me)

        FormDlg.Show()
        Exit Sub


    End Sub
    ''' <summary>
    ''' Handles txtDescrizioneConto. Backspace clears both account boxes, and Down opens the search
    ''' seeded with the current text.
    ''' </summary>
    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizioneConto.KeyDown

        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizioneConto.Text = Nothing
                txtIDConto.Text = Nothing

            Case Keys.Down
                If Len2(txtDescrizioneConto.Text) = 0 Then
                    ApriDLgRicercaTipoConto(Nothing)
                Else
                    ApriDLgRicercaTipoConto(txtDescrizioneConto.Text)
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Unlike the supplier box, Enter gets no special case: every key other than backspace and
    ''' space opens the search seeded with that character.
    ''' </summary>
    Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizioneConto.KeyPress
        Dim c As Char = Convert.ToChar(8)
        Dim d As Char = Convert.ToChar(32)
        If e.KeyChar <> c Then
            If e.KeyChar <> d Then
                ApriDLgRicercaTipoConto(e.KeyChar)
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reads AccreditoIn for the payment mode. "Banca" returns cl.idContoBancaPredefinito and
    ''' "Cassa" returns cl.idContoCassaPredefinito, matched exactly. Any other value, or an error
    ''' after its message box, returns Nothing, which is 0 for an Integer.
    ''' </summary>
    Private Function IDContoPerModalitàPag(intModPag As Integer) As Integer
        'qui si interroga il db per vedere se esiste un Conto da ModPagamento
        Try
            Dim AccreditoPagIn As String = cl.sqlScalar_str("SELECT AccreditoIn FROM TabModalitaPagamento " &
                                                       "WHERE IDModPagamento='" & intModPag & "'")
            Select Case AccreditoPagIn
                Case "Banca"
                    Return cl.idContoBancaPredefinito
                Case "Cassa"
                    Return cl.idContoCassaPredefinito
                Case Else
                    Return Nothing
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End Try
    End Function

End Class
