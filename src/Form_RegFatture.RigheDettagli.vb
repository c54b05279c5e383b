Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the entry fields, turning each empty one into 0, and converts the amount to
    ''' VAT-exclusive when inclusive entry is checked. It then appends a grid row and fills its ID
    ''' and description cells. Next it recalculates the row and totals, refreshes the instalments
    ''' when Registra is set, and finally selects the new row.
    ''' </summary>
    Public Sub AggiungiRiga()

        Dim RowIndex As Integer
        Dim intIDCodIva As Integer
        Dim intIDConto As Integer

        Dim decPrz As Decimal
        ' An empty amount becomes 0. Any other text goes through Convert.ToDecimal, which throws
        ' when the text is not a number in the current culture.
        If Len2(Me.txtImporto.Text) = 0 Then
            decPrz = 0
        Else
            decPrz = Convert.ToDecimal(Me.txtImporto.Text)
        End If

        ' Emptiness is judged on the combo's Text, but the ID stored is its SelectedValue.
        If Len2(Me.cmbIVA.Text) = 0 Then
            intIDCodIva = 0
        Else
            intIDCodIva = Convert.ToInt32(Me.cmbIVA.SelectedValue)
        End If

        If Len2(Me.txtIDConto.Text) = 0 Then
            intIDConto = 0
        Else
            intIDConto = Convert.ToInt32(Me.txtIDConto.Text)
        End If

        Dim intIDCentroCosto As Integer
        If Len2(Me.cmbCentriDiCosto.Text) = 0 Then
            intIDCentroCosto = 0
        Else
            intIDCentroCosto = Convert.ToInt32(Me.cmbCentriDiCosto.SelectedValue)
        End If

        ' With VAT-inclusive entry on, the typed amount is passed through scorporoIVA before it is
        ' stored, so the row keeps the figure without VAT.
        If Me.opzInsPrzIvato.Checked = True Then decPrz = scorporoIVA(decPrz, intIDCodIva)

        RowIndex = 0
        'raccoglie il numero delle righe
        RowIndex = Me.dgDettagli.RowCount

        Me.dgDettagli.Rows.Add()

        Me.dgDettagli.Item(1, RowIndex).Value = 0
        ' The cell receives a string formatted to 4 decimals. CalcoliInDettagli
        ' converts it back to Decimal with CType.
        Me.dgDettagli.Item(nCol_Importo4Dec, RowIndex).Value = FormatNumber(decPrz, 4)
        Me.dgDettagli.Item(6, RowIndex).Value = Trim(Me.txtDescrizione.Text)

        Me.dgDettagli.Item(nCol_IDTipoConto, RowIndex).Value = intIDConto
        Dim lngCalRitAcc As Boolean
        ' lngCalRitAcc is never assigned, so the new row's Col_CalcRitAcconto box starts as False,
        ' the Boolean default.
        Me.dgDettagli.Item("Col_CalcRitAcconto", RowIndex).Value = lngCalRitAcc

        '----------------------------------
        'Codici Iva----
        Me.dgDettagli.Item(nCol_IDCodIva, RowIndex).Value = intIDCodIva

        ' Code 0 puts a prompt text in the rate cell instead of a description. Filled cells get
        ' the "(Apri...)" suffix after the description.
        If intIDCodIva = 0 Then
            Me.dgDettagli.Item(nCol_AliquotaIVA, RowIndex).Value = "Selezionare Aliquota"
        Else
            Me.dgDettagli.Item(nCol_AliquotaIVA, RowIndex).Value = SQL_RicavaDescrIva(intIDCodIva).ToString & "  (Apri...)"
        End If

        '-----tipo di conto------------------
        Me.dgDettagli.Item(nCol_IDTipoConto, RowIndex).Value = Convert.ToInt32(intIDConto)

        If intIDConto = 0 Then
            Me.dgDettagli.Item(ncol_TipoConto, RowIndex).Value = "Tipo di Conto  (Apri...)"
        Else

            Dim STRdescr As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto =" & intIDConto))
            Me.dgDettagli.Item(ncol_TipoConto, RowIndex).Value = STRdescr & "  (Apri...)"

        End If

        '-----centri di costo------------------
        Me.dgDettagli.Item(ncol_IDCentroDiCosto, RowIndex).Value = intIDCentroCosto

        If intIDCentroCosto = 0 Then
            Me.dgDettagli.Item(ncol_CentroDiCosto, RowIndex).Value = "Centri di Costo  (Apri...)"
        Else

            Dim STRdescr As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & intIDCentroCosto))
            Me.dgDettagli.Item(ncol_CentroDiCosto, RowIndex).Value = STRdescr & "  (Apri...)"

        End If

        ' Must run after the amount and code cells are filled, because CalcoliInDettagli reads
        ' both back from this row.
        CalcoliInDettagli(RowIndex)

        If Registra = True Then
            InserisciRateInCollection()
        End If

        SelezionaRigaInserita(RowIndex)
    End Sub
    ''' <summary>
    ''' Selects the column-3 cell of the given row and marks the current row as selected.
    ''' EliminaRiga refuses to delete unless CurrentRow.Selected is True.
    ''' </summary>
    Public Sub SelezionaRigaInserita(intIDIndice As Integer)
        Me.dgDettagli.CurrentCell = Me.dgDettagli.Item(3, intIDIndice)
        Me.dgDettagli.Item(3, intIDIndice).Selected = True
        Me.dgDettagli.CurrentRow.Selected = True

    End Sub
    ''' <summary>
    ''' Derives one row's taxable amount, tax and displayed amount from its stored VAT-exclusive
    ''' amount and VAT code, then refreshes the totals. Example: stored 100 with a 22 rate gives
    ''' TotImponibile 100 and TotImposta 22. Column 3 then shows 122 when inclusive entry is on, or
    ''' 100 otherwise.
    ''' </summary>
    Public Sub CalcoliInDettagli(numRiga As Integer)
        Dim decImponibileRiga As Decimal
        Dim decImpostaRiga As Decimal
        Dim decImportoRiga As Decimal

        Dim decImportoIvaEscl As Decimal


        Dim intIDCodIva As Integer = Convert.ToInt32(Me.dgDettagli.Item(nCol_IDCodIva, numRiga).Value)
        decImportoIvaEscl = CType(Me.dgDettagli.Item(nCol_Importo4Dec, numRiga).Value, Decimal)

        decImponibileRiga = decImportoIvaEscl
        ' The taxable amount is the VAT-exclusive amount itself, reformatted to the configured
        ' number of decimals.
        Me.dgDettagli.Item("TotImponibile", numRiga).Value = FormatNumber(decImponibileRiga, SQL_intNumDecPrz())

        decImpostaRiga = CalcImpostaRiga(intIDCodIva, decImponibileRiga)

        ' The tax is stored as an unrounded Decimal, unlike the formatted string cells around it.
        Me.dgDettagli.Item("TotImposta", numRiga).Value = decImpostaRiga

        ' The label and the column-3 header are reset on every call, so they follow the checkbox
        ' even when only one row is recalculated.
        If Me.opzInsPrzIvato.Checked = True Then

            lblImporto.Text = "Importo Ivato"
            dgDettagli.Columns.Item(3).HeaderText = "Importo ivato"

            decImportoRiga = CalcImportoTotaleRiga(decImponibileRiga, decImpostaRiga)
            Me.dgDettagli.Item(3, numRiga).Value = FormatNumber(decImportoRiga, SQL_intNumDecPrz())

        Else

            lblImporto.Text = "Importo iva escl"
            dgDettagli.Columns.Item(3).HeaderText = "Importo iva escl"

            Me.dgDettagli.Item(3, numRiga).Value = FormatNumber(decImportoIvaEscl, SQL_intNumDecPrz())

        End If

        ' Builds a standard numeric format from the decimal count; for example, 2 decimals gives
        ' "N2".
        Me.dgDettagli.Item("col_Importo", numRiga).Style.Format = "N" & Convert.ToString(SQL_intNumDecPrz())
        ' Totals are recomputed on each row calculation, so a pass over n rows recomputes them n
        ' times.
        CalcoloTotali()
    End Sub

    ''' <summary>
    ''' Tax is base × rate / 100, with the rate read by SQL_RicavaAliqIva for the code, and no
    ''' rounding is applied. Example: base 250 at rate 10 gives 25.
    ''' </summary>
    Public Function CalcImpostaRiga(IntIDCodIva As Integer, valImponibileRiga As Decimal) As Decimal

        ' ritorna imposto IVA
        valImponibileRiga = valImponibileRiga
        Dim iva As Decimal = SQL_RicavaAliqIva(IntIDCodIva)
        Return Convert.ToDecimal(((valImponibileRiga * iva) / 100))
    End Function

    Public Function CalcImportoTotaleRiga(valImponibileRiga As Decimal, valImpostaRiga As Decimal) As Decimal

        Return valImponibileRiga + valImpostaRiga

    End Function

    ''' <summary>
    ''' Inserts one detail record per grid row under invoice intIDregFatt. The amount, description,
    ''' taxable and tax values are read from fixed columns 2, 6, 7 and 8, and the rate is fetched
    ''' again from the code. The last three arguments are two literal zeros and the cost centre.
    ''' </summary>
    Public Sub ScriviNeiDettagli(intIDregFatt As Integer)

        Dim dblAliqIva As Decimal
        Dim dblImporto As Decimal
        Dim strDescrizione As String
        Dim dblTotImponibile As Decimal
        Dim dblTotImposta As Decimal
        Dim intIDCodIva As Integer
        Dim intIDTipoConto As Integer
        Dim intIDCentroCosto As Integer
        Dim lngCalRitAcc As Boolean
        'Scorro la griglia e Assegno i valori
        For i As Integer = 0 To dgDettagli.RowCount - 1

            intIDCodIva = CInt(Me.dgDettagli.Item(nCol_IDCodIva, i).Value)
            dblAliqIva = SQL_RicavaAliqIva(intIDCodIva)

            dblImporto = CDec(Me.dgDettagli.Item(2, i).Value)

            strDescrizione = CStr(Me.dgDettagli.Item(6, i).Value)

            dblTotImponibile = CDec(Me.dgDettagli.Item(7, i).Value)

            dblTotImposta = CDec(Me.dgDettagli.Item(8, i).Value)

            ' An empty checkbox, account-type or cost-centre cell is turned into False or 0 before
            ' conversion, so CBool and CInt never see an empty string.
            If Len2(CStr(Me.dgDettagli.Item(nCol_CalcRitAcconto, i).Value)) = 0 Then
                lngCalRitAcc = False
            Else
                lngCalRitAcc = CBool(Me.dgDettagli.Item(nCol_CalcRitAcconto, i).Value)
            End If

            If Len2(CStr(Me.dgDettagli.Item(nCol_IDTipoConto, i).Value)) = 0 Then
                intIDTipoConto = 0
            Else
                intIDTipoConto = CInt(Me.dgDettagli.Item(nCol_IDTipoConto, i).Value)
            End If

            If Len2(CStr(Me.dgDettagli.Item(ncol_IDCentroDiCosto, i).Value)) = 0 Then
                intIDCentroCosto = 0
            Else
                intIDCentroCosto = CInt(Me.dgDettagli.Item(ncol_IDCentroDiCosto, i).Value)
            End If

            'AGGIUNGIAMO IL DETTAGLIO A TABREGFATTUREPAGAMENTI
            ModSQLTabRegFatturaPagamenti.SQl_InsertInTabRegFatturaPagamenti_Dettaglio(intIDregFatt, dblImporto, intIDCodIva, dblAliqIva, strDescrizione, dblTotImponibile, dblTotImposta, intIDTipoConto, lngCalRitAcc, 0, 0, intIDCentroCosto)

        Next

    End Sub
    '------------------------------------------------------



    Private Sub txtImporto_GotFocus(sender As Object, e As EventArgs) Handles txtImporto.GotFocus
        ' The field is highlighted while it has focus, and its LostFocus handler restores white.
        YellowColor(Me.txtImporto)
    End Sub

    ''' <summary>
    ''' On leaving, a dot is read as the decimal comma (PuntoComeVirgolaDecimale); empty text, a
    ''' lone "," or a lone "-" becomes 0, and any other text is converted to Decimal, or 0 if it is
    ''' not numeric. The field is then rewritten formatted with SQL_intNumDecPrz() decimals, so 12.5
    ''' with 2 decimals shows as 12.50 in the current culture's separators.
    ''' </summary>
    Private Sub txtImporto_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        WhiteColor(Me.txtImporto)

        PuntoComeVirgolaDecimale(Me.txtImporto)
        Dim dblImporto As Decimal
        ' TryParse gives 0 for empty text, a lone "," or "-", and any text that is not numeric.
        Decimal.TryParse(Me.txtImporto.Text, dblImporto)
        Me.txtImporto.Text = FormatNumber(dblImporto, SQL_intNumDecPrz())

    End Sub

    Private Sub cmbIVA_GotFocus(sender As Object, e As EventArgs) Handles cmbIVA.GotFocus
        YellowColor(Me.cmbIVA)
    End Sub

    Private Sub cmbIVA_LostFocus(sender As Object, e As EventArgs) Handles cmbIVA.LostFocus
        WhiteColor(Me.cmbIVA)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus

        YellowColor(Me.txtDescrizione)

    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus

        WhiteColor(Me.txtDescrizione)

    End Sub

    ''' <summary>
    ''' Returns False after showing a message at the first failed check. The supplier is checked
    ''' before the invoice number, and only the invoice-number check moves focus.
    ''' </summary>
    Public Function VerificaInserimentoFornitore() As Boolean
        '
        ' inserimento del nuovo FORNITORE
        '
        If Len2(Me.txtIDFornitore.Text) = 0 OrElse Me.txtIDFornitore.Text = 0 Then
            MessageBox.Show("Selezionare un  Fornitore dall'Archivio!", "Nessun Nominativo selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            '
            VerificaInserimentoFornitore = False
            Exit Function
        End If

        If Len2(Me.txtNumFatt.Text) = 0 Or Me.txtNumFatt.Text = Nothing Then
            MessageBox.Show("Inserire numero Fattura Fornitore!", "Nessun numero inserito", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtNumFatt.Focus()
            VerificaInserimentoFornitore = False
            Exit Function
        End If


        VerificaInserimentoFornitore = True

    End Function
    ''' <summary>
    ''' Lets digits, backspace (8), code 24, ".", "," and "-" through; any other character is
    ''' replaced by Chr(0). A "." is rewritten as ",". A comma is then dropped when the box is empty
    ''' or already holds one past position 0. Example: typing "." after "12" gives "12,".
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then

            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then
            KeyAscii = 44
        End If
        If Me.txtImporto.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If
        If KeyAscii = 44 And Me.txtImporto.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' An empty DataError handler keeps the grid from showing its default error dialog when a cell
    ''' value cannot be parsed or formatted.
    ''' </summary>
    Private Sub dgDettagli_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDettagli.DataError
    End Sub

    Private Sub opzInsPrzIvato_CheckedChanged(sender As Object, e As EventArgs) Handles opzInsPrzIvato.CheckedChanged

        SelezionaIvatoNonIvato()

    End Sub
    ''' <summary>
    ''' Recalculates every row through CalcoliInDettagli, which also sets the label and the header;
    ''' with no rows it sets them directly. Because the stored amount stays VAT-exclusive, toggling
    ''' only changes what column 3 displays. Any exception is swallowed.
    ''' </summary>
    Public Sub SelezionaIvatoNonIvato()

        Dim decImponibileRiga As Decimal
        Dim intIDCodIva As Integer
        Dim i As Integer

        Try
            'Scorro la griglia e Assegno i valori

            If Me.dgDettagli.RowCount > 0 Then
                For i = 0 To dgDettagli.RowCount - 1

                    decImponibileRiga = Convert.ToDecimal(Me.dgDettagli.Item(2, i).Value)
                    intIDCodIva = Convert.ToInt32(Me.dgDettagli.Item(nCol_IDCodIva, i).Value)

                    CalcoliInDettagli(i)

                Next

            Else

                If Me.opzInsPrzIvato.Checked = True Then
                    lblImporto.Text = "Importo Ivato"
                    dgDettagli.Columns.Item(3).HeaderText = "Importo ivato"
                Else
                    lblImporto.Text = "Importo iva escl"
                    dgDettagli.Columns.Item(3).HeaderText = "Importo iva escl"
                End If

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        EliminaRiga()
    End Sub
    ''' <summary>
    ''' A nonzero RowCount counts as True. Deletion needs a current cell and a selected current row,
    ''' and asks for confirmation. After removal it recomputes totals and, when Registra is set,
    ''' refreshes the instalments.
    ''' </summary>
    Public Sub EliminaRiga()

        If dgDettagli.RowCount Then

            If dgDettagli.CurrentCell Is Nothing Then
                MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
                Exit Sub
            End If

            If Me.dgDettagli.CurrentRow.Selected = False Then
                MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
                Exit Sub
            End If

            Dim rispostaElimina = MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rispostaElimina = System.Windows.Forms.DialogResult.Yes Then

                Dim RowIndex As Integer = dgDettagli.CurrentCell.RowIndex
                dgDettagli.Rows.RemoveAt(RowIndex)

                CalcoloTotali()

                If Registra = True Then
                    InserisciRateInCollection()
                End If

                CalcoloTotali()

            End If

        End If

    End Sub

    Private Sub btnRicalcola_Click(sender As Object, e As EventArgs)

        CalcoloTotali()
    End Sub

    ''' <summary>
    ''' After an edit, the code and account-type cells of the row are rewritten as Integer. When
    ''' column 3 was edited, its new amount is parsed, a VAT-exclusive copy is stored and the row is
    ''' recalculated. Totals and then either the instalments or the payment balance are refreshed.
    ''' Any exception is ignored.
    ''' </summary>
    Private Sub dgDettagli_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellEndEdit
        Try

            Dim dgCella As DataGridViewCell = dgDettagli.CurrentCell

            Dim numCol As Integer = dgCella.ColumnIndex

            Dim numRow As Integer = dgCella.RowIndex
            Dim intIDCodIva As Integer = CInt(Me.dgDettagli.Item(nCol_IDCodIva, numRow).Value)

            Me.dgDettagli.Item(nCol_IDCodIva, numRow).Value = intIDCodIva

            Dim intIDTipoConto As Integer = CInt(Me.dgDettagli.Item(nCol_IDTipoConto, numRow).Value)
            Me.dgDettagli.Item(nCol_IDTipoConto, numRow).Value = intIDTipoConto

            If numCol = 3 Then

                Dim decImportoAggiornato As Decimal

                If Len2(CStr(dgCella.Value)) = 0 Then
                    decImportoAggiornato = 0
                ElseIf dgCella.Value.ToString = "," Or dgCella.Value.ToString = "-" Then
                    decImportoAggiornato = 0
                Else
                    If Not Decimal.TryParse(CStr(dgDettagli.Item(3, numRow).Value), decImportoAggiornato) Then
                        CalcoliInDettagli(numRow)
                        Exit Sub
                    End If

                End If
                ' The exclusive copy is kept at 4 decimals, independent of the display setting.
                ' CalcoliInDettagli recomputes the tax from it, so an inclusive 122 at rate 22
                ' round-trips through that stored base.
                If Me.opzInsPrzIvato.Checked = True Then
                    'togliamo l'iva al prezzo 
                    'Modifico  e calcolo il Prezzo 4 decimali
                    Me.dgDettagli.Item(nCol_Importo4Dec, numRow).Value = FormatNumber(scorporoIVA(decImportoAggiornato, intIDCodIva), 4)
                Else
                    'Modifico e calcolo il Prezzo 4 decimali
                    Me.dgDettagli.Item(nCol_Importo4Dec, numRow).Value = FormatNumber(decImportoAggiornato, 4)
                End If
                Me.dgDettagli.Item("col_Importo", numRow).Value = FormatNumber(decImportoAggiornato, SQL_intNumDecPrz())

                CalcoliInDettagli(numRow)

            End If
            CalcoloTotali()

            ' Registra chooses the follow-up step: it refreshes the instalments when set, and
            ' recalculates the payment balance otherwise.
            If Registra = True Then
                InserisciRateInCollection()
            Else
                RicalcolaSaldoPagamenti()
            End If

        Catch ex As Exception
            'ignoro
        End Try


    End Sub


    ''' <summary>
    ''' When editing starts in the ncol_Importo column, TextBox_KeyPress is attached to the grid's
    ''' editing TextBox, so typed amounts are filtered there too.
    ''' </summary>
    Private Sub dgDettagli_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgDettagli.EditingControlShowing
        If dgDettagli.CurrentCell.ColumnIndex = Me.ncol_Importo Then
            Dim textBox1 As TextBox = DirectCast(e.Control, TextBox)
            RemoveHandler textBox1.KeyPress, AddressOf TextBox_KeyPress
            AddHandler textBox1.KeyPress, AddressOf TextBox_KeyPress
            Me.txtDgModifica.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The payment combo is highlighted while focused and reset to white when focus leaves.
    ''' </summary>
    Private Sub cmbPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbPagamento.GotFocus
        YellowColor(Me.cmbPagamento)
    End Sub

    Private Sub cmbPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbPagamento.LostFocus
        WhiteColor(Me.cmbPagamento)
    End Sub

End Class
