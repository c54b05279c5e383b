Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Filters keystrokes in the numeric grid columns (quantity, both prices, the five discounts)
    ''' so only digits, one comma, one minus sign and editing keys reach the cell editor; any other
    ''' column is left untouched.
    ''' </summary>
    Private Sub TextBox_sconti_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)   'Gestione eventi tastiera in corrispondenza dei TextBox della datagrid

        Dim ncol As Integer
        ncol = dgDettagli.CurrentCell.ColumnIndex

        If ncol = nCol_Quantità Or ncol = ncol_PrzIvaEscl Or ncol = ncol_PrzIvaIncl Or ncol = nCol_Sconto1 Or ncol = nCol_Sconto2 Or ncol = nCol_Sconto3 Or ncol = nCol_Sconto4 Or ncol = nCol_Sconto5 Then

            Dim TeB As TextBox

            TeB = sender
            AddHandler TeB.KeyPress, AddressOf TextBox_sconti_KeyPress

            ' Works on the ASCII code of the key; the value 0 marks a rejected key and is what
            ' gets written back into e.KeyChar at the end.
            Dim intValAsc As Short = Asc(e.KeyChar)              'codici tasti funzione
            ' Below the digit range only backspace (8), Ctrl+C (3), Ctrl+V (22), Ctrl+X (24),
            ' comma, minus and period pass; anything above '9' is rejected, so letters never get
            ' in.
            If intValAsc < 48 And intValAsc <> 24 And intValAsc <> 8 And intValAsc <> 44 And intValAsc <> 45 And intValAsc <> 46 And intValAsc <> 3 And intValAsc <> 22 Then       '44 è la virgola     46 è il punto da tastierino
                intValAsc = 0                                   'annulla inserimento
            ElseIf intValAsc > 57 Then
                intValAsc = 0
            End If

            ' A period is turned into a comma, so the decimal separator is always a comma: typing
            ' "." after "12" gives "12,".
            If e.KeyChar = "." Then
                intValAsc = 44
            End If

            ' Only one decimal separator is allowed; a second comma, including one produced from a
            ' period, is dropped when the text already has one.
            If intValAsc = 44 And TeB.Text.IndexOf(",") >= 0 Then
                intValAsc = 0
            End If

            ' A second minus is dropped the same way, but nothing checks where the first one sits,
            ' so "5-" can still be typed; CellEndEdit only handles a lone "-" specially.
            If intValAsc = 45 And TeB.Text.IndexOf("-") >= 0 Then
                intValAsc = 0
            End If

            ' Paste is let through only when the clipboard text is numeric as a whole, so pasting
            ' "abc" does nothing while "12,5" is accepted.
            If intValAsc = 22 Then
                If Not IsNumeric(My.Computer.Clipboard.GetText()) Then intValAsc = 0
            End If

            e.KeyChar = Chr(intValAsc)
            RemoveHandler TeB.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If

    End Sub


    ''' <summary>
    ''' Copies the entered cell's value into txtValoreCella, keeping a copy of the value as it was
    ''' before the user starts editing it.
    ''' </summary>
    Private Sub dgDettagli_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgDettagli.CellEnter

        Try

            If dgDettagli.Rows.Count = 0 Then Exit Sub
            ' Cleared on every cell entry, so it never carries text over from the previously
            ' visited cell.
            txtDgModifica.Text = Nothing
            ''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim DgCell As DataGridViewCell = dgDettagli.CurrentCell
            Dim ncol As Integer = DgCell.ColumnIndex
            Dim nRow As Integer = DgCell.RowIndex
            ''''''''''''''''''''''''''''''''''''''''''''''''''
            If ncol = nCol_Quantità Or ncol = nCol_Sconto1 Or ncol = nCol_Sconto2 Or ncol = nCol_Sconto3 Or ncol = nCol_Sconto4 Or ncol = nCol_Sconto5 Then

                ' Quantity and discounts pass through Single with no formatting; a null cell value
                ' cannot convert, so the exception ends the handler silently and txtValoreCella
                ' keeps its former text.
                Dim fltValoreCella As Single = dgDettagli.Item(ncol, nRow).Value
                txtValoreCella.Text = fltValoreCella

            ElseIf ncol = ncol_PrzIvaEscl Then

                Dim curValoreCella As Decimal = dgDettagli.Item(ncol_PrzIvaEscl, nRow).Value
                ' Prices are shown with SQL_intNumDecPrz decimals, the same precision for the net
                ' and the gross column.
                txtValoreCella.Text = FormatNumber(curValoreCella, SQL_intNumDecPrz)

            ElseIf ncol = ncol_PrzIvaIncl Then

                Dim curValoreCella As Decimal = dgDettagli.Item(ncol_PrzIvaIncl, nRow).Value
                txtValoreCella.Text = FormatNumber(curValoreCella, SQL_intNumDecPrz)

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After an edit, normalizes the edited value, keeps the net and gross unit prices consistent
    ''' with each other, recomputes the row through CalcoliInDettagli and, for lot date columns,
    ''' opens the lot date dialog when needed.
    ''' </summary>
    Private Sub dgDettagli_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgDettagli.CellEndEdit

        Try

            Dim DgCell As DataGridViewCell = dgDettagli.CurrentCell
            Dim ncol As Integer = DgCell.ColumnIndex
            Dim nRow As Integer = DgCell.RowIndex
            ' Row values are read before the edited column is examined; a cell here that cannot
            ' convert to Integer throws, and the Catch then skips the whole update for this edit
            ' and reports the error.
            Dim intIDCodIva As Integer = dgDettagli.Item(nCol_IDCodIva, nRow).Value
            Dim intIDmagazz As Integer = dgDettagli.Item("colIDMagazzino", nRow).Value
            Dim intIDTipoConto As Integer = dgDettagli.Item(nCol_IDTipoConto, nRow).Value
            ' Writes the ID back as the Integer just read, so the cell always holds a converted
            ' number rather than whatever was there before.
            dgDettagli.Item(nCol_IDTipoConto, nRow).Value = intIDTipoConto

            Dim curPrezzoUnitEscl As Decimal
            Dim curPrezzoUnitIncl As Decimal
            Dim sngQtà As Decimal
            Dim curSconto1 As Decimal
            Dim curSconto2 As Decimal
            Dim curSconto3 As Decimal
            Dim curSconto4 As Decimal
            Dim curSconto5 As Decimal
            Dim intIDarticolo As Integer
            Dim intIDTipologiaArt As Integer

            intIDarticolo = dgDettagli.Item(nCol_IDarticolo, nRow).Value

            If ncol = nCol_Quantità Then

                ' An empty cell, or a lone "," or "-" that the key filter allows as a partial
                ' entry, becomes 0 instead of failing conversion; the same rule repeats for every
                ' numeric column below.
                If Len2(DgCell.Value) = 0 Then
                    sngQtà = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        sngQtà = 0
                    Else
                        sngQtà = dgDettagli.Item(nCol_Quantità, nRow).Value
                    End If

                End If

                dgDettagli.Item(nCol_Quantità, nRow).Value = sngQtà
                CalcoliInDettagli(nRow)

            ElseIf ncol = ncol_PrzIvaEscl Then

                If Len2(DgCell.Value) = 0 Then
                    curPrezzoUnitEscl = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        curPrezzoUnitEscl = 0
                    Else
                        curPrezzoUnitEscl = dgDettagli.Item(ncol_PrzIvaEscl, nRow).Value
                    End If

                End If

                ' The net price goes into the base column first, and the gross price is computed
                ' from the value read back from that cell, so both always derive from what the
                ' grid stores. Example: net 10 at a 22% rate gives a gross price of 12,2.
                dgDettagli.Item(nCol_PrzUnit4dec, nRow).Value = curPrezzoUnitEscl

                Dim curValAttol As Decimal = dgDettagli.Item(nCol_PrzUnit4dec, nRow).Value

                ' Both price cells are written before CalcoliInDettagli runs, so the row
                ' calculation never sees a half-updated pair.
                dgDettagli.Item(ncol_PrzIvaIncl, nRow).Value = CalcoloIVA(curValAttol, intIDCodIva)
                dgDettagli.Item(ncol_PrzIvaEscl, nRow).Value = curPrezzoUnitEscl
                CalcoliInDettagli(nRow)

                ' Changing a price or a discount on a row linked to an article ticks
                ' colCheckListino; rows without an article ID, and quantity edits, leave it as it
                ' is.
                If intIDarticolo <> 0 Then
                    'seleziono checkbox
                    dgDettagli.Item("colCheckListino", nRow).Value = True
                End If

            ElseIf ncol = ncol_PrzIvaIncl Then

                If Len2(DgCell.Value) = 0 Then
                    curPrezzoUnitIncl = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        curPrezzoUnitIncl = 0
                    Else
                        curPrezzoUnitIncl = dgDettagli.Item(ncol_PrzIvaIncl, nRow).Value
                    End If

                End If

                ' Entering a gross price derives the net price through scorporoIVA for both the
                ' base column and the net price column. Example: gross 12,2 at 22% gives 10 in
                ' each.
                dgDettagli.Item(nCol_PrzUnit4dec, nRow).Value = scorporoIVA(curPrezzoUnitIncl, intIDCodIva)

                Dim curValAttol As Decimal = dgDettagli.Item(nCol_PrzUnit4dec, nRow).Value

                dgDettagli.Item(ncol_PrzIvaEscl, nRow).Value = scorporoIVA(curPrezzoUnitIncl, intIDCodIva)
                ' The gross cell is rewritten with the normalized value, so a lone "," or "-" ends
                ' up as 0.
                dgDettagli.Item(ncol_PrzIvaIncl, nRow).Value = curPrezzoUnitIncl
                CalcoliInDettagli(nRow)

                If intIDarticolo <> 0 Then
                    'seleziono checkbox
                    dgDettagli.Item("colCheckListino", nRow).Value = True
                End If

            ElseIf ncol = nCol_Sconto1 Then

                If Len2(DgCell.Value) = 0 Then
                    curSconto1 = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        curSconto1 = 0
                    Else
                        curSconto1 = dgDettagli.Item(nCol_Sconto1, nRow).Value
                    End If

                End If

                dgDettagli.Item(nCol_Sconto1, nRow).Value = curSconto1
                CalcoliInDettagli(nRow)

                If intIDarticolo <> 0 Then
                    'seleziono checkbox
                    dgDettagli.Item("colCheckListino", nRow).Value = True
                End If

            ElseIf ncol = nCol_Sconto2 Then

                If Len2(DgCell.Value) = 0 Then
                    curSconto2 = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        curSconto2 = 0
                    Else
                        curSconto2 = dgDettagli.Item(nCol_Sconto2, nRow).Value
                    End If

                End If

                dgDettagli.Item(nCol_Sconto2, nRow).Value = curSconto2
                CalcoliInDettagli(nRow)

                If intIDarticolo <> 0 Then
                    'seleziono checkbox
                    dgDettagli.Item("colCheckListino", nRow).Value = True
                End If

            ElseIf ncol = nCol_Sconto3 Then

                If Len2(DgCell.Value) = 0 Then
                    curSconto3 = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        curSconto3 = 0
                    Else
                        curSconto3 = dgDettagli.Item(nCol_Sconto3, nRow).Value
                    End If

                End If

                dgDettagli.Item(nCol_Sconto3, nRow).Value = curSconto3
                CalcoliInDettagli(nRow)

                If intIDarticolo <> 0 Then
                    'seleziono checkbox
                    dgDettagli.Item("colCheckListino", nRow).Value = True
                End If

            ElseIf ncol = nCol_Sconto4 Then

                If Len2(DgCell.Value) = 0 Then
                    curSconto4 = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        curSconto4 = 0
                    Else
                        curSconto4 = dgDettagli.Item(nCol_Sconto4, nRow).Value
                    End If

                End If

                dgDettagli.Item(nCol_Sconto4, nRow).Value = curSconto4
                CalcoliInDettagli(nRow)

                If intIDarticolo <> 0 Then
                    'seleziono checkbox
                    dgDettagli.Item("colCheckListino", nRow).Value = True
                End If

            ElseIf ncol = nCol_Sconto5 Then

                If Len2(DgCell.Value) = 0 Then
                    curSconto5 = 0
                Else

                    If DgCell.Value.ToString = "," Or DgCell.Value.ToString = "-" Then
                        curSconto5 = 0
                    Else
                        curSconto5 = dgDettagli.Item(nCol_Sconto5, nRow).Value
                    End If

                End If

                dgDettagli.Item(nCol_Sconto5, nRow).Value = curSconto5
                CalcoliInDettagli(nRow)

                If intIDarticolo <> 0 Then
                    'seleziono checkbox
                    dgDettagli.Item("colCheckListino", nRow).Value = True
                End If

            End If

            ' An expiry date edit opens the lot dialog only when
            ' verificaInsDataScadenzaLottoSuRiga returns False for the row; the article, lot
            ' serial and type are reread from the row so the dialog gets current values.
            If ncol = ncol_DataScadLotto Then

                If verificaInsDataScadenzaLottoSuRiga(nRow) = False Then

                    intIDarticolo = dgDettagli.Item(nCol_IDarticolo, nRow).Value
                    Dim stringSerialeLotto As String = dgDettagli.Item(nCol_SerialeLotto, nRow).Value
                    intIDTipologiaArt = dgDettagli.Item(nCol_IDTipologiaArt, nRow).Value

                    visInsDataScadLotto(Me, intIDarticolo, intIDTipologiaArt, intTipoDocumento, intIDmagazz, stringSerialeLotto, nRow, "DataScadenza", intIDBollaAcq)

                End If

            End If


            If ncol = nCol_DataProdLotto Then

                ' A production date starts the same check only when the cell is not empty;
                ' clearing it never opens the dialog, unlike the expiry column.
                If Len2(dgDettagli.Item(nCol_DataProdLotto, nRow).Value) <> 0 Then

                    If verificaInsDataProduzioneLottoSuRiga(nRow) = False Then

                        intIDarticolo = dgDettagli.Item(nCol_IDarticolo, nRow).Value
                        Dim stringSerialeLotto As String = dgDettagli.Item(nCol_SerialeLotto, nRow).Value
                        intIDTipologiaArt = dgDettagli.Item(nCol_IDTipologiaArt, nRow).Value

                        ' The "DataProduzione" argument tells the shared visInsDataScadLotto which
                        ' date is being entered; the expiry branch passes "DataScadenza".
                        visInsDataScadLotto(Me, intIDarticolo, intIDTipologiaArt, intTipoDocumento, intIDmagazz, stringSerialeLotto, nRow, "DataProduzione", intIDBollaAcq)

                    End If

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Private Sub btnRicalcola_Click(sender As Object, e As EventArgs)

        CalcoloTotali()

    End Sub

    ''' <summary>
    ''' Recomputes the document totals from every grid row plus shipping costs, their VAT rate and
    ''' the overall discount, fills the total boxes and the quantity label, then calls
    ''' RicalcolaSaldoPagamenti so the payment balance follows the new total.
    ''' </summary>
    Public Sub CalcoloTotali()

        Try

            Dim curTotaleDoc As Decimal

            Dim curTotImponibile As Decimal
            Dim curTotIVA As Decimal
            Dim curSpeseTrasp As Decimal
            Dim curAliqIva As Decimal
            Dim curIvaSpese As Decimal
            Dim sngTotQta As Single
            Dim curScontoB As Decimal
            Dim curImponibileRiga As Decimal
            Dim curAliquota As Decimal
            Dim curImpostaRiga As Decimal
            Dim curTotImponib_Ivat_Riga As Decimal
            Dim curTot_Ivat As Decimal

            Dim int As Integer
            Dim intIDCodIva As Integer
            Dim sngQtà As Single
            Dim intIDTipologiaArt As Integer

            ' An empty box counts as 0, but non-numeric text makes Convert throw; the Catch then
            ' reports it and leaves every total box showing its previous value.
            If Len2(txtImportoSpese.Text) = 0 Then
                curSpeseTrasp = 0
            Else
                curSpeseTrasp = Convert.ToDecimal(txtImportoSpese.Text)
            End If

            If Len2(txtAliqIvaSpesa.Text) = 0 Then
                curAliqIva = 0
            Else
                curAliqIva = Convert.ToDecimal(txtAliqIvaSpesa.Text)
            End If

            ' VAT on shipping is a plain percentage of the shipping amount: 50 at 22 gives 11.
            curIvaSpese = curSpeseTrasp * curAliqIva / 100

            If Len2(txtScontoTot.Text) = 0 Then
                curScontoB = 0
            Else
                curScontoB = Convert.ToSingle(txtScontoTot.Text)
            End If

            For int = 0 To dgDettagli.RowCount - 1

                'IMPONIBILE RIGA
                If IsDBNull(dgDettagli.Item("IDCodIva", int).Value) = False Then
                    intIDCodIva = dgDettagli.Item("IDCodIva", int).Value
                Else
                    intIDCodIva = 0
                End If
                'aliquota
                If Len2(dgDettagli.Item(nCol_TotImponibile, int).Value) <> 0 Then
                    curImponibileRiga = dgDettagli.Item(nCol_TotImponibile, int).Value
                Else
                    curImponibileRiga = 0
                End If
                curAliquota = SQL_RicavaAliqIva(intIDCodIva)

                'IMPOSTA RIGA
                curImpostaRiga = curImponibileRiga * curAliquota / 100

                'TOT. (IMPONIBILE + IVA) RIGA
                If Len2(dgDettagli.Item("ImportoIvato", int).Value) <> 0 Then
                    curTotImponib_Ivat_Riga = dgDettagli.Item("ImportoIvato", int).Value
                Else
                    curTotImponib_Ivat_Riga = 0
                End If
                ' The VAT-inclusive row amounts are summed for every row but used only when prices
                ' are entered with VAT included.
                curTot_Ivat += curTotImponib_Ivat_Riga

                '''''''''''valori totali
                intIDTipologiaArt = dgDettagli.Item("IDTipologiaArt", int).Value

                ' Rows whose IDTipologiaArt is 5 or 99 add nothing to the total quantity, though
                ' their amounts still count in the money totals.
                If intIDTipologiaArt <> 5 And intIDTipologiaArt <> 99 Then
                    sngQtà = dgDettagli.Item("Quantità", int).Value
                Else
                    sngQtà = 0
                End If

                curTotImponibile += curImponibileRiga
                curTotIVA += curImpostaRiga
                sngTotQta += sngQtà

            Next

            '''''''''''
            If curScontoB = 0 Then
                curTotIVA = curTotIVA + curIvaSpese
                curTotImponibile = curTotImponibile + curSpeseTrasp
            Else
                curTotIVA = curTotIVA - (curTotIVA * (curScontoB / 100)) + curIvaSpese
                curTotImponibile = curTotImponibile - (curTotImponibile * (curScontoB / 100)) + curSpeseTrasp
            End If

            If opzInsPrzIvato.Checked = False Then

                ' FormatNumber returns text that is converted back to Decimal, so each total is
                ' rounded to SQL_intNumDecTotDoc decimals before they are added; the shown total
                ' therefore always equals the sum of the two shown parts, e.g. 190 + 41,8 = 231,8.
                curTotImponibile = FormatNumber(curTotImponibile, SQL_intNumDecTotDoc)
                curTotIVA = FormatNumber(curTotIVA, SQL_intNumDecTotDoc)
                curTotaleDoc = curTotImponibile + curTotIVA

                txtTotImponibile.Text = FormatNumber(curTotImponibile, SQL_intNumDecTotDoc)
                txtTotIVA.Text = FormatNumber(curTotIVA, SQL_intNumDecTotDoc)
                txtTotIvato.Text = FormatNumber(curTotaleDoc, SQL_intNumDecTotDoc)

            Else

                ' With VAT-inclusive entry the document total comes from the summed gross row
                ' amounts, discounted, plus shipping and its VAT; the VAT shown is that total
                ' minus the taxable amount, not the row VAT computed above.
                curTotaleDoc = curTot_Ivat

                curTotaleDoc = curTotaleDoc - (curTotaleDoc * curScontoB / 100) + curIvaSpese + curSpeseTrasp

                curTotImponibile = FormatNumber(curTotImponibile, SQL_intNumDecTotDoc)
                curTotIVA = FormatNumber(curTotIVA, SQL_intNumDecTotDoc)
                txtTotIvato.Text = FormatNumber(curTotaleDoc, SQL_intNumDecTotDoc)
                txtTotImponibile.Text = FormatNumber(curTotImponibile, SQL_intNumDecTotDoc)
                txtTotIVA.Text = FormatNumber(curTotaleDoc - curTotImponibile, SQL_intNumDecTotDoc)

            End If

            ' The quantity total uses SQL_intNumDecQta decimals, independent of the precision used
            ' for money totals.
            lblTotQta.Text = "Tot. Qtà: " & FormatNumber(sngTotQta, SQL_intNumDecQta)

            ' Runs only when every total was computed; any earlier exception skips it.
            RicalcolaSaldoPagamenti()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

    End Sub

    Private Sub dgDettagli_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgDettagli.DataError

        'Gestione anomalie

    End Sub

    ''' <summary>
    ''' The number field and the date picker call YellowColor when they gain focus and WhiteColor
    ''' when they lose it, always as a pair on the same control.
    ''' </summary>
    Private Sub txtNumDDT_GotFocus(sender As Object, e As EventArgs) Handles txtNumDDT.GotFocus
        YellowColor(txtNumDDT)
    End Sub

    Private Sub txtNumDDT_LostFocus(sender As Object, e As EventArgs) Handles txtNumDDT.LostFocus
        WhiteColor(txtNumDDT)
    End Sub

    Private Sub dteDataDDT_GotFocus(sender As Object, e As EventArgs) Handles dteDataDDT.GotFocus
        YellowColor(dteDataDDT)
    End Sub

    Private Sub dteDataDDT_LostFocus(sender As Object, e As EventArgs) Handles dteDataDDT.LostFocus
        WhiteColor(dteDataDDT)
    End Sub


    ''' <summary>
    ''' Called with the chosen cost center: ID 0 puts the generic placeholder text back, any other
    ''' ID shows its description; the ID always goes into the hidden column.
    ''' </summary>
    Public Sub ModificaCentriCostoInDg(ByVal intID As Integer, ByVal Descriz As String, ByVal numRiga As Integer)

        If intID = 0 Then
            dgDettagli.Item(ncol_CentroDiCosto, numRiga).Value = "Centri di Costo  (Apri...)"
        Else
            dgDettagli.Item(ncol_CentroDiCosto, numRiga).Value = Descriz & "  (Apri...)"
        End If

        dgDettagli.Item(ncol_IDCentroDiCosto, numRiga).Value = intID

    End Sub

    ''' <summary>
    ''' Sets the row's VAT code and label, then recomputes only the gross unit price from the stored
    ''' net price at the new rate, so the net price stays fixed; CalcoliInDettagli then updates the
    ''' row amounts.
    ''' </summary>
    Public Sub MOdificaAliquotaInDg(ByVal int_IDCodIva As Integer, ByVal DescrAliqIva As String, ByVal numRiga As Integer)

        If int_IDCodIva = 0 Then
            ' Code 0 shows the prompt text with no "(Apri...)" suffix, unlike the cost center
            ' placeholder.
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = "Scegliere Aliquota"
        Else
            dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = DescrAliqIva & "  (Apri...)"
        End If

        dgDettagli.Item(nCol_IDCodIva, numRiga).Value = int_IDCodIva
        Dim prezzoivato As Decimal = CalcoloIVA(dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value, int_IDCodIva)
        dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value = prezzoivato

        CalcoliInDettagli(numRiga)

    End Sub
End Class
