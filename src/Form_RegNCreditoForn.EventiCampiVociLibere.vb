Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports Zen.Barcode


Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only while the withholding box is checked; otherwise the totals and label keep their
    ''' previous text. The taxable base is rebuilt from the grid, so only rows whose withholding
    ''' flag is ticked count, while TotIvato is used as given.
    ''' </summary>
    Sub CalcolaRitAcconto(TotImporto As Single, TotIvato As Single)

        If opzRitenutaAcconto.Checked = True Then

            Dim nettoPagare As Single
            Dim PercRecAccSuImp As Single
            Dim RitAcconto As Single

            ' The base restarts at zero so the loop below sums only flagged rows, whatever value
            ' the caller passed.
            TotImporto = 0

            ' An empty rate box counts as 0 %; any other text must parse as a number, or
            ' Convert.ToSingle throws.
            If VerificaLunghezzaNulla.Len2(txtPercRitAcconto.Text) = 0 Then
                RitAcconto = 0
            Else
                RitAcconto = System.Convert.ToSingle(txtPercRitAcconto.Text)
            End If

            Dim strWhere, tstr, strNomeRA As String
            Dim intConta As Integer = 0
            Dim ImportoTot As Single = 0

            ' Walks every grid row by index; the value in column 7 is added only when the row's
            ' flag column holds True.
            While intConta <> dgDettagli.RowCount

                ImportoTot = dgDettagli.Item(7, intConta).Value

                If dgDettagli.Item(nCol_CalcRitAcconto, intConta).Value = True Then
                    TotImporto = TotImporto + ImportoTot
                End If

                intConta = intConta + 1


            End While

            Dim PercRAconto As Single

            ' Share of the base subject to withholding; empty also means 0, which makes the
            ' withholding 0.
            If VerificaLunghezzaNulla.Len2(txtPercRitAccSuImp.Text) = 0 Then
                PercRAconto = 0
            Else
                PercRAconto = System.Convert.ToSingle(txtPercRitAccSuImp.Text)
            End If


            ' Withholding = base × share% × rate%. Example: base 1000, share 50, rate 20 gives
            ' 1000 × 0.5 × 0.2 = 100; with a VAT-inclusive total of 1220 the net payable becomes
            ' 1220 − 100 = 1120. Both results are shown with two decimals.
            RitAcconto = (TotImporto * (PercRAconto / 100)) * (RitAcconto / 100)
            txtRitAccontoSuImp.Text = FormatNumber(RitAcconto, 2)

            nettoPagare = TotIvato - RitAcconto
            txtNettoAPagare.Text = FormatNumber(nettoPagare, 2)

            Dim stringaPerc = System.Convert.ToString(FormatNumber(TotImporto, 2))
            ' The label shows rate, share and base on two lines, e.g. "Rit.Acconto (20%)" then
            ' "sul 50 % di 1000,00", with the base formatted by the current number settings.
            strNomeRA = "Rit.Acconto (" & txtPercRitAcconto.Text & "%)" & vbNewLine & "sul " & PercRAconto & " % di" & " " & stringaPerc

            lblRitAccontoSuImpon.Text = strNomeRA

        End If


    End Sub
    ''' <summary>
    ''' Keeps the row counter label in step with the grid; the add and remove row events both call
    ''' it, so any change to the rows updates it.
    ''' </summary>
    Sub TotRigheInDatagrid()
        lblNumRighe.Text = "N.voci: " & dgDettagli.RowCount
    End Sub

    Private Sub dgDettagli_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles dgDettagli.RowsAdded
        TotRigheInDatagrid()
    End Sub

    Private Sub dgDettagli_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgDettagli.RowsRemoved
        TotRigheInDatagrid()
    End Sub

    Private Sub txtNumFatt_TextChanged(sender As Object, e As EventArgs) Handles txtNumFatt.TextChanged

        ' Number and date share this check, so editing either one re-evaluates it; a True result
        ' turns the label into a dark red warning, False restores the normal caption and colours.
        If SQL_VerifEsistFatturaFornitore(False) = True Then
            lblNumNotaAcc.Text = "N° Esistente!"
            lblNumNotaAcc.BackColor = Color.DarkRed
            lblNumNotaAcc.ForeColor = Color.Yellow
        Else
            lblNumNotaAcc.Text = "Num. Nota Acc."
            lblNumNotaAcc.BackColor = Color.Transparent
            lblNumNotaAcc.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Same check as for the number field, because a duplicate depends on both values.
    ''' </summary>
    Private Sub dteDataFattura_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFattura.ValueChanged
        If SQL_VerifEsistFatturaFornitore(False) = True Then
            lblNumNotaAcc.Text = "N° Esistente!"
            lblNumNotaAcc.BackColor = Color.DarkRed
            lblNumNotaAcc.ForeColor = Color.Yellow
        Else
            lblNumNotaAcc.Text = "Num. Nota Acc."
            lblNumNotaAcc.BackColor = Color.Transparent
            lblNumNotaAcc.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Row move and delete buttons only apply to the detail grid, so they are visible just while
    ''' that tab is selected.
    ''' </summary>
    Private Sub TabSchede_Click(sender As Object, e As EventArgs) Handles TabSchede.Click
        Dim strdgt = TabSchede.SelectedTab.Name

        Select Case strdgt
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
    ''' Installments depend on the document date, so once a new date is accepted they are rebuilt or
    ''' rebalanced according to Registra.
    ''' </summary>
    Private Sub dteDataFattura_Validated(sender As Object, e As EventArgs) Handles dteDataFattura.Validated
        If Registra = True Then
            InserisciRateInCollection()
        Else
            RicalcolaSaldoPagamenti()
        End If
    End Sub
    ''' <summary>
    ''' Filters keys typed into the amount cell editor; when the current cell is in another column
    ''' nothing is changed.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)

        'IMPORTO
        If dgDettagli.CurrentCell.ColumnIndex = ncol_Importo Then
            Dim txtSender As TextBox
            txtSender = sender
            AddHandler txtSender.KeyPress, AddressOf TextBox_KeyPress

            Dim I As Short

            I = Asc(e.KeyChar)
            ' Keeps digits plus backspace, comma, minus, period and the control codes 3, 22 and 24
            ' (Ctrl+C, Ctrl+V, Ctrl+X); any other code below 48 becomes 0, and the next line drops
            ' anything above 57, letters included.
            If I < 48 And I <> 24 And I <> 8 And I <> 44 And I <> 45 And I <> 46 And I <> 3 And I <> 22 Then I = 0 'Eliminate everything but numbers, decimal separator, minus sign, copy/cut/paste keys and backspace
            If I > 57 Then I = 0

            ' The period is turned into a comma so both keys enter the same decimal separator.
            If e.KeyChar = "." Then I = 44 'Transformiamo in virgola il punto dei decimali

            ' A second comma or a second minus is refused; the minus test looks anywhere in the
            ' text, not only at its start.
            If I = 44 And txtSender.Text.IndexOf(",") >= 0 Then I = 0 'Un solo punto dei decimali
            If I = 45 And txtSender.Text.IndexOf("-") >= 0 Then I = 0 'Un solo simbolo meno
            ' Paste is let through only when the whole clipboard text is numeric; the pasted text
            ' is not checked against a comma or minus already present.
            If I = 22 Then
                Dim testo As String
                Dim text As String

                testo = My.Computer.Clipboard.GetText()

                'check if data from clipboard is number
                If Not IsNumeric(testo) Then
                    'If data is not number then block incoming keys
                    I = 0
                End If
            End If

            ' A rejected key leaves here as character 0 instead of the typed one.
            e.KeyChar = Chr(I)

            RemoveHandler txtSender.KeyPress, AddressOf TextBox_KeyPress

        End If
    End Sub
    ''' <summary>
    ''' Both lookup popups are placed at screen coordinates taken from a text box, so they are
    ''' closed when this window moves rather than left floating at the old spot.
    ''' </summary>
    Private Sub Form_RegNCreditoForn_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If

    End Sub
    Private Sub txtNomInModifica_GotFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.GotFocus
        YellowColor(txtNomInModifica)
    End Sub

    Private Sub txtNomInModifica_LostFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.LostFocus
        WhiteColor(txtNomInModifica)
    End Sub

    ''' <summary>
    ''' Backspace empties the whole supplier choice at once and refilters supplier data for id 0;
    ''' Down arrow opens the search with the current text as its starting filter.
    ''' </summary>
    Private Sub txtNomInModifica_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomInModifica.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtNomInModifica.Text = Nothing
                txtIDFornitore.Text = Nothing
                intIDFornitore = 0
                FiltraDatiFornitore(0)
            Case Keys.Down
                If VerificaLunghezzaNulla.Len2(txtNomInModifica.Text) = 0 Then
                    ApriDLgRicerca(Nothing)
                Else
                    ApriDLgRicerca(txtNomInModifica.Text)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Any key except Backspace and Space opens the search; Enter opens it unfiltered, other keys
    ''' seed the filter with the typed character.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomInModifica.KeyPress

        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            If e.KeyChar = Convert.ToChar(Keys.Enter) Then
                ApriDLgRicerca(Nothing)
            Else
                ApriDLgRicerca(e.KeyChar)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only one supplier search is open at a time; intElementoSel is zeroed first so a stale
    ''' selection is not read as the new one.
    ''' </summary>
    Sub ApriDLgRicerca(strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub
    ''' <summary>
    ''' The popup has the width of the supplier box, a fixed height of 300 and opens at the
    ''' coordinates reported for that box. It is shown modeless with Show, so this method returns
    ''' before a supplier is picked and the choice reaches the form later, not through a return
    ''' value.
    ''' </summary>
    Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        'Indichiamo quale Form dovrà caricare i dati di ritorno
        Dim LOV As New dlgAnagrafica()
        LOV.txtCercaXRagSociale.Text = strCarattere & ""

        'spostiamo il cursore alla sinistra della ricerca, cosi quando visualizza
        'i dati relativi alla ricerca mettiamo il cursore dopo la prima lettera 
        LOV.txtCercaXRagSociale.SelectionStart = LOV.txtCercaXRagSociale.Text.Length


        '   Prendiamo le coordinate x e y dell'oggetto padre con la function
        Dim CoordX As String = Recuperacoordinate_Oggetto(txtNomInModifica, "X")
        Dim coordY As String = Recuperacoordinate_Oggetto(txtNomInModifica, "Y")

        '   Prendiamo le dimensioni dell'oggetto padre 
        Dim Width As Integer = txtNomInModifica.Width
        Dim Height As Integer
        ' la form figlia deve avere la stessa larghezza dell'oggetto padre, , mentre come altezza mettiamo quello che vogliamo
        LOV.ClientSize = New System.Drawing.Size(Width, 300)

        '   nella form figlia mettiamoci come proprietà OWNER la sua form padre e lo appare davanti a tutti
        LOV.Owner = Me

        '   assegnamo alla form figlia le coordinate di dove deve apparire 
        LOV.Location = New Point(CoordX, coordY)
        LOV.Visualizza(Me, intTipoDocumento, 2, "Rag Sociale")
        LOV.Show() '17-09-2019
    End Sub
    ''' <summary>
    ''' Puts the cursor in the supplier field so typing a name starts the search straight away.
    ''' </summary>
    Private Sub Form_RegFatture_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtNomInModifica.Focus()
    End Sub

    ''' <summary>
    ''' Apostrophes are dropped from the note number by turning them into character 0; every other
    ''' key passes.
    ''' </summary>
    Private Sub txtNumFatt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumFatt.KeyPress
        Dim codice As Short
        codice = Asc(e.KeyChar)
        If e.KeyChar = "'" Then codice = 0
        e.KeyChar = Chr(codice)

    End Sub

    ''' <summary>
    ''' The clicked cell is taken from CurrentRow and CurrentCell, not from e, and the column is
    ''' matched by name against three columns: the withholding flag, the reversal button and the
    ''' document link.
    ''' </summary>
    Private Sub dgDettagli_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellContentClick

        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim Riga As Integer
        Dim Colonna As Integer

        Riga = dgDettagli.CurrentRow.Index
        Colonna = dgDettagli.CurrentCell.ColumnIndex

        '-----------------
        '   2)  Ritenuta d'Acconto True False
        If dgDettagli.Rows.Item(Riga).Cells("CalcRitAcconto").ColumnIndex = Colonna Then
            ' The checkbox value is flipped here directly, then flags and totals are recomputed so
            ' the withholding follows the new choice at once.
            If dgDettagli.Item("CalcRitAcconto", Riga).Value = False Then
                dgDettagli.Item("CalcRitAcconto", Riga).Value = True
            Else
                dgDettagli.Item("CalcRitAcconto", Riga).Value = False
            End If

            ImpostaRitAccTrue_False()
            CalcoloTotali()
        End If
        '-----------------
        '   3)  Storna In Fattura
        If dgDettagli.Rows.Item(Riga).Cells("colStornaInFattura").ColumnIndex = Colonna Then

            Dim strDtt, strNumD, strRagSoc, stringa As String
            strDtt = dteDataFattura.Text
            strNumD = Trim(txtNumFatt.Text)
            strRagSoc = txtNomInModifica.Text

            ' Example: strDescrizioneDoc "Nota", number "15" and supplier "Supplier" give "Nota N°
            ' 15 (Supplier)  - " followed by the date text, with two spaces before the dash.
            stringa = strDescrizioneDoc & " " & "N°" & " " & strNumD & " " & "(" & Trim(strRagSoc) & ")" & " " & " " & "-" & " " & strDtt

            Dim ntotfattura As Decimal = System.Convert.ToDecimal(txtNettoAPagare.Text)
            ntotfattura = ntotfattura
            ' Needs a supplier id, a document id and a numeric net amount in their boxes, since
            ' CInt and Convert.ToDecimal throw on empty text; the row index goes along so the
            ' reversal form can refer back to this row.
            AperturaForm.ApriFormStornaInFatturaForn(Me, CInt(txtIDFornitore.Text), Trim(txtNomInModifica.Text), stringa, CInt(txtIDFattura.Text), ntotfattura, CDate(dteDataFattura.Text), Riga)


        End If
        '-----------------
        '   4)  Riferimento Selezionato
        If dgDettagli.Rows(Riga).Cells("colRifFattura").ColumnIndex = Colonna Then
            Dim nIDDocIncluso As Integer = dgDettagli.Item("col_IDDocIncluso", Riga).Value
            Dim nTipoDocIncluso As Integer = dgDettagli.Item("col_IDTipoDocIncluso", Riga).Value
            ' Only types 3 and 10 open a form; a row with any other type does nothing on click.
            Select Case nTipoDocIncluso
                Case 3 'Fatture formitore
                    AperturaForm.ApriFatturaFornitore(Me, nIDDocIncluso)

                Case 10 'Fattura di carico'
                    AperturaForm.ApriRegFattCarico(Me, nIDDocIncluso, nTipoDocIncluso)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Scans into the folder of the chosen supplier; with no supplier the folder is requested for
    ''' id 0. The dialog is modal and receives this form's name, the document id and the table name.
    ''' </summary>
    Private Sub btnAcquisisci_Click(sender As Object, e As EventArgs) Handles btnAcquisisci.Click
        Dim intIDCliente As Integer ''25/10/2022
        If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Then
            intIDCliente = 0
        Else
            intIDCliente = txtIDFornitore.Text
        End If

        Dim strCartellaCLiente = _pathcartellaNominativo(intIDCliente)

        Dim f = New frmScansiona
        f.Owner = Me
        f._NomeFormPadre = Me.Name
        f._strCartellaCLiente = strCartellaCLiente
        f._intIDTabella = intIDFattura
        f._NomeTabella = "TabDocumenti"
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Restores the previous text when the dialog returns no selection, otherwise replaces it with
    ''' the description of the chosen free-text entry; any error is swallowed, leaving the box as it
    ''' was. The other two Libero buttons do the same for their own entry type.
    ''' </summary>
    Private Sub btnLibero1_Click(sender As Object, e As EventArgs) Handles btnLibero1.Click
        Try
            intElementoSel = 0
            Dim strCommesso As String

            strCommesso = Trim(txtLibero1.Text)

            ApriDlgVociLibere(1)

            ' Blank previous text is stored back as Nothing, non-blank text comes back trimmed.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strCommesso) = 0 Then
                    txtLibero1.Text = Nothing
                Else
                    txtLibero1.Text = strCommesso
                End If
            Else
                Dim Descrizione As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero1.Text = Trim(Descrizione)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnLibero2_Click(sender As Object, e As EventArgs) Handles btnLibero2.Click
        Try
            intElementoSel = 0
            Dim strCommesso As String

            strCommesso = Trim(txtLibero2.Text)

            ApriDlgVociLibere(2)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strCommesso) = 0 Then
                    txtLibero2.Text = Nothing
                Else
                    txtLibero2.Text = strCommesso
                End If
            Else
                Dim Descrizione As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero2.Text = Trim(Descrizione)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnLibero3_Click(sender As Object, e As EventArgs) Handles btnLibero3.Click
        Try
            intElementoSel = 0
            Dim strCommesso As String

            strCommesso = Trim(txtLibero3.Text)

            ApriDlgVociLibere(3)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strCommesso) = 0 Then
                    txtLibero3.Text = Nothing
                Else
                    txtLibero3.Text = strCommesso
                End If
            Else
                Dim Descrizione As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero3.Text = Trim(Descrizione)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opened with ShowDialog, so intElementoSel already holds the dialog's choice when the callers
    ''' read it right after.
    ''' </summary>
    Private Sub ApriDlgVociLibere(tipoVoce As Integer)
        Dim LOV As New DlgVociLibere()

        LOV.Owner = Me
        LOV._TipoVoce = tipoVoce
        LOV.ShowDialog() ' Display Dialog

    End Sub

    ''' <summary>
    ''' Focus highlighting: yellow while the box is being edited, white after.
    ''' </summary>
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
    ''' The grid's own deletion is always cancelled and the row is removed here instead, after
    ''' checks and a Yes/No question, so totals and installments can be recomputed right after the
    ''' removal.
    ''' </summary>
    Private Sub dgDettagli_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgDettagli.UserDeletingRow
        Try
            If dgDettagli.RowCount = 0 Then Exit Sub
            Dim riga As Integer
            e.Cancel = True

            If dgDettagli.CurrentCell Is Nothing Then
                MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
                Exit Sub
            Else
                ' Having a current cell is not enough; the whole row must be selected, otherwise a
                ' message is shown and nothing is deleted.
                If dgDettagli.CurrentRow.Selected = False Then
                    MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
                    Exit Sub
                End If


            End If


            riga = dgDettagli.CurrentCell.RowIndex

            Dim Messaggio As String
            Messaggio = "Vuoi eliminare la riga selezionata?"
            Dim mess As DialogResult = MessageBox.Show(Messaggio, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If mess = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            dgDettagli.Rows.RemoveAt(riga)
            'tutte le cose che dovrà fare dopo l'eliminazione delle righe qui sotto
            If dgDettagli.RowCount = 0 Then
                ' With the last detail row gone the installment grid is emptied too, which sends
                ' the code to the balance-only branch below.
                dgRatePagamenti.Rows.Clear()
            End If


            'Devo controllare se il datagrid veniene cancellato completamente e se c'è
            'la data scadenza(non ho modificato il totale) nella riga
            'devo fare il controllo subito
            If Not dgRatePagamenti.RowCount = 0 Then
                ' Totals are recomputed before installments so these use the new amount; while
                ' installments still exist Registra decides between rebuilding and rebalancing.
                CalcoloTotali()

                If Registra = True Then
                    InserisciRateInCollection()
                Else
                    RicalcolaSaldoPagamenti()
                End If
            Else
                ' With no installments left only the totals and the balance are recalculated.
                CalcoloTotali()
                RicalcolaSaldoPagamenti()
            End If

        Catch ex As Exception

        End Try
    End Sub




    ''' <summary>
    ''' Id 0 means the document was never saved, so there is nothing to print.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        Dim intIDDoc As Integer
        intIDDoc = System.Convert.ToInt32(txtIDFattura.Text)

        If intIDDoc = 0 Then
            MessageBox.Show("Registrare prima il documento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        'Controllo che il doc. da stampare sia stato salvato con eventuali modifiche        '10/02/2023
        Try
            ' The stored taxable total must equal the one on screen; e.g. 100,00 saved against
            ' 120,00 shown blocks the preview until the changes are saved. If this check itself
            ' fails, the error is swallowed and the preview opens anyway.
            Dim ntotfatt As Decimal = cl._sqlScalar_dec("Select TotaleImponibile from TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            Dim ntotInMemoria As Decimal = System.Convert.ToDecimal(txtTotImponibile.Text)
            If Not ntotfatt = ntotInMemoria Then
                MessageBox.Show("Modificare prima il documento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

        Catch ex As Exception

        End Try
        '---------------------------------------------------------------------------
        AnteprimaStampaFattura(intIDDoc)

    End Sub
    ''' <summary>
    ''' Public so the preview can be opened for any saved document id; prices are printed
    ''' VAT-inclusive when the matching box is checked, and the preview window is modal.
    ''' </summary>
    Public Sub AnteprimaStampaFattura(intIDDoc As Integer)
        Dim demo = 0
        Dim IsDDT = False
        Dim strTitolo As String

        Dim intTipoStampa As Integer = 0
        Dim StampaPrezziIVAti As Boolean = opzInsPrzIvato.Checked

        Dim frmStampa As New StampaDoc()
        frmStampa.StampaDocumento(intIDDoc, "", StampaPrezziIVAti, intTipoStampa, intTipoDocumento, Nothing, True, 0)
        frmStampa.ShowDialog()

    End Sub
    ''' <summary>
    ''' Opens the account-type chooser filtered on cost accounts; after it closes, a chosen id fills
    ''' the account boxes and the line description and moves focus to the amount, while no choice
    ''' leaves everything unchanged. Errors are swallowed.
    ''' </summary>
    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click
        Try
            intElementoSel = 0
            Dim Form_Scelta As New DlgTipoConto()

            'Imposta il form chiamante
            Form_Scelta.Owner = Me

            'forza l'apertura del dataset sulla prima anagrafica attivo = true, rubrica = nominativo , rubrica = 3
            'numero identificativo rubrica
            Form_Scelta.VisualizzaDati("Costo")
            Form_Scelta.Text = My.Application.Info.Title & " - " & "Contabilità - Tipologia Conto"
            'apertura form scelta anagrafica
            Form_Scelta.btnScegli.Visible = True

            'Setta la proprieta FormChiamante del form 'modale' giusto
            '1= ragsociale, 2=condominio, 3= cliente
            Form_Scelta.FormChiamante = Me 'Questa sembra solo per il Modale, di clienti

            'INVIA IL NUMERO DI RIGA CLICCATA/Cell del gridDatiRubrica , che viene visualizzato con la proprietà FormChiamante
            Form_Scelta.numRIgaDgFormChiamante = -1

            'Esegue la form modale (per quella normale mettere solo -Show senza ShowDialog)
            'se non si incrocia la tipologia si visualizza tutto
            Form_Scelta.cmbTipologia.Text = "Costo"

            ' Modal, so intElementoSel holds the chooser's result once this returns; the row
            ' number -1 passed above means no calling grid row.
            Form_Scelta.ShowDialog()

            'Ritorna solo il valore Value, visualizziamo il valore display del campo
            If intElementoSel = 0 Or intElementoSel = Nothing Then Exit Sub
            txtIDConto.Text = intElementoSel
            txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            txtDescrizione.Text = txtDescrizioneConto.Text
            txtImporto.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
        ApriDLgRicercaTipoConto(Nothing)
    End Sub
    ''' <summary>
    ''' Only one account search popup at a time; the shared selection is zeroed before opening.
    ''' </summary>
    Sub ApriDLgRicercaTipoConto(strCarattere As String)
        If VerificaFormAperto("dlgPianoConti") = False Then
            intElementoSel = 0
            VisualizzaFormDlgConti(strCarattere)
        End If
    End Sub
    ''' <summary>
    ''' Same layout as the supplier popup but anchored to the account description box; also
    ''' modeless, so the choice arrives after this method returns.
    ''' </summary>
    Sub VisualizzaFormDlgConti(strCarattere As String)
        'Indichiamo quale Form dovrà caricare i dati di ritorno
        Dim LOV As New dlgPianoConti()
        LOV.txtCercaXDescr.Text = strCarattere & ""

        'spostiamo il cursore alla sinistra della ricerca, cosi quando visualizza
        'i dati relativi alla ricerca mettiamo il cursore dopo la prima lettera 
        LOV.txtCercaXDescr.SelectionStart = LOV.txtCercaXDescr.Text.Length


        '   Prendiamo le coordinate x e y dell'oggetto padre con la function
        Dim CoordX As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "X")
        Dim coordY As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "Y")

        '   Prendiamo le dimensioni dell'oggetto padre 
        Dim Width As Integer = txtDescrizioneConto.Width
        Dim Height As Integer
        ' la form figlia deve avere la stessa larghezza dell'oggetto padre, , mentre come altezza mettiamo quello che vogliamo
        LOV.ClientSize = New System.Drawing.Size(Width, 300)

        '   nella form figlia mettiamoci come proprietà OWNER la sua form padre e lo appare davanti a tutti
        LOV.Owner = Me

        '   assegnamo alla form figlia le coordinate di dove deve apparire 
        LOV.Location = New Point(CoordX, coordY)

        LOV.Visualizza(Me)
        LOV.Show()

    End Sub

    ''' <summary>
    ''' Handles the account description box: Backspace clears account text and id together, Down
    ''' arrow opens the search with the current text.
    ''' </summary>
    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizioneConto.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizioneConto.Text = Nothing
                txtIDConto.Text = Nothing
            Case Keys.Down
                If VerificaLunghezzaNulla.Len2(txtDescrizioneConto.Text) = 0 Then
                    ApriDLgRicercaTipoConto(Nothing)
                Else
                    ApriDLgRicercaTipoConto(txtDescrizioneConto.Text)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Unlike the supplier field, Enter is not special here and is passed on as the search seed
    ''' like any other key.
    ''' </summary>
    Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizioneConto.KeyPress

        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicercaTipoConto(e.KeyChar)
        End If
    End Sub
    ''' <summary>
    ''' Maps a payment method to the account whose balance it moves: "Banca" gives the default bank
    ''' account id, "Cassa" the default cash account id, anything else 0, meaning no balance to
    ''' update. A query error is shown to the user and also returns 0.
    ''' </summary>
    Private Function IDContoPerModalitàPag(intModPag As Integer) As Integer
        Try


            Dim strAccrIN As String = cl.sqlScalar_str("SELECT AccreditoIn FROM TabModalitaPagamento WHERE IDModPagamento='" & intModPag & "'")
            Select Case strAccrIN
                Case "Banca"
                    Return cl.idContoBancaPredefinito
                Case "Cassa"
                    Return cl.idContoCassaPredefinito
                Case Else
                    'Nessun saldo aggiornable
                    Return 0
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End Try
    End Function


    Private Sub btnRegistra_Click(sender As Object, e As EventArgs) Handles btnRegistra.Click

        ' --- Verifico se è stato correttamente selezionato un fornitore --- '
        If Len2(txtIDFornitore.Text) = 0 Then
            MessageBox.Show("Inserire un Fornitore dall'elenco!", "Campo Obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNomInModifica.Focus()
            Exit Sub
        End If

        If TipologiaPagamenti_Inserita() = True Then

            If Len2(txtNumFatt.Text) = 0 Then
                MessageBox.Show("Inserire il numero della Nota di Credito da registrare!", "Campo Obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNumFatt.Focus()
                Exit Sub
            End If

            If Registra = True Then
                Inserisci()
            Else
                ModificaDoc(CInt(txtIDFattura.Text))
            End If

        End If

    End Sub

    Private Sub dteDataFattura_GotFocus(sender As Object, e As EventArgs) Handles dteDataFattura.GotFocus
        YellowColor(dteDataFattura)
    End Sub

    Private Sub dteDataFattura_LostFocus(sender As Object, e As EventArgs) Handles dteDataFattura.LostFocus
        WhiteColor(dteDataFattura)
    End Sub

    Private Sub txtNumFatt_GotFocus(sender As Object, e As EventArgs) Handles txtNumFatt.GotFocus
        YellowColor(txtNumFatt)
    End Sub

    Private Sub txtNumFatt_LostFocus(sender As Object, e As EventArgs) Handles txtNumFatt.LostFocus
        WhiteColor(txtNumFatt)
    End Sub

    Private Sub txtNotaDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtNotaDescrizione.GotFocus
        YellowColor(txtNotaDescrizione)
    End Sub

    Private Sub txtNotaDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtNotaDescrizione.LostFocus
        WhiteColor(txtNotaDescrizione)
    End Sub
End Class
