Imports System.Data.SqlClient
Imports GalsaNor.Modulo_IvaPredefinita
Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves every row of dgDettagli as a detail line of the registration whose id is passed in,
    ''' one insert per row in grid order. Call it after that registration row exists, since each
    ''' insert is keyed on intIDregFatt. Nothing in the grid is changed.
    ''' </summary>
    Public Sub ScriviNeiDettagli(ByVal intIDregFatt As Integer)

        Dim intIDCodIVA As Integer
        Dim curAliquotaIVA As Decimal
        Dim curImporto As Decimal
        Dim strDescrizione As String
        Dim curQuantita As Decimal
        Dim curImportoNoIVA As Decimal
        Dim curImportoIVA As Decimal
        Dim intIDTipoConto As Integer
        Dim x As Integer
        Dim bolRitAcconto As Boolean
        Dim intIDDocIncluso As Integer
        Dim intIDTipoDoc As Integer


        ' RowCount is 0 on an empty grid, so the loop body never runs and nothing is inserted.
        For x = 0 To dgDettagli.RowCount - 1

            intIDCodIVA = dgDettagli(Me.nCol_IDCodIva, x).Value
            ' The rate is looked up again for every row from the row's VAT code id, so the saved
            ' rate follows the code table at save time, not what the grid shows.
            curAliquotaIVA = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodIVA)
            ' The 4-decimal amount column is saved, not the rounded display column, so a
            ' VAT-inclusive entry is stored as its split-off net value.
            curImporto = dgDettagli(nCol_Importo4Dec, x).Value
            strDescrizione = dgDettagli(6, x).Value
            ' Columns 7 and 8 are the same ones CalcoloTotali sums as taxable amount and VAT,
            ' whatever the local variable names say.
            curQuantita = dgDettagli(7, x).Value
            curImportoNoIVA = dgDettagli(8, x).Value

            ' A cell whose value has zero length gets a default (False or 0) instead of being
            ' converted, so an empty or unset cell cannot make the conversion throw and stop the
            ' save partway through.
            If VerificaLunghezzaNulla.Len2(dgDettagli(Me.nCol_CalcRitAcconto, x).Value) = 0 Then
                bolRitAcconto = False
            Else
                bolRitAcconto = dgDettagli(Me.nCol_CalcRitAcconto, x).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli(Me.nCol_IDTipoConto, x).Value) = 0 Then
                intIDTipoConto = 0
            Else
                intIDTipoConto = dgDettagli(Me.nCol_IDTipoConto, x).Value
            End If

            ' The included-document columns are addressed by name while the others use index
            ' fields, so renaming these grid columns breaks this lookup.
            If VerificaLunghezzaNulla.Len2(dgDettagli("col_IDDocIncluso", x).Value) = 0 Then
                intIDDocIncluso = 0
            Else
                intIDDocIncluso = dgDettagli("col_IDDocIncluso", x).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli("col_IDTipoDocIncluso", x).Value) = 0 Then
                intIDTipoDoc = 0
            Else
                intIDTipoDoc = dgDettagli("col_IDTipoDocIncluso", x).Value
            End If

            ' The last argument is always 0 for every row written here.
            ModSQLTabRegFatturaPagamenti.SQl_InsertInTabRegFatturaPagamenti_Dettaglio(intIDregFatt, curImporto, intIDCodIVA, curAliquotaIVA, strDescrizione,
                                                                            curQuantita, curImportoNoIVA, intIDTipoConto, bolRitAcconto, intIDDocIncluso,
                                                                            intIDTipoDoc, 0)

        Next

    End Sub

    ''' <summary>
    ''' Focused editors turn yellow and go back to white on leaving, through YellowColor and
    ''' WhiteColor; the same pairing repeats for the other fields below.
    ''' </summary>
    Private Sub txtImporto_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtImporto.GotFocus
        YellowColor(txtImporto)
    End Sub

    Private Sub txtImporto_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtImporto.LostFocus
        WhiteColor(txtImporto)
        PuntoComeVirgolaDecimale(txtImporto)
        Dim [cDec] As Decimal

        ' An empty box, a lone comma or a lone minus, all allowed by txtImporto_KeyPress, become
        ' 0, because converting those strings straight to Decimal would throw.
        If VerificaLunghezzaNulla.Len2(txtImporto.Text) = 0 Then
            [cDec] = 0
        Else

            If txtImporto.Text = "," Then
                [cDec] = 0
            ElseIf txtImporto.Text = "-" Then
                [cDec] = 0
            Else
                [cDec] = txtImporto.Text
            End If

        End If
        ' The value is written back with the number of price decimals from the parameters table,
        ' so with 2 decimals an entry of 5 shows as 5,00.
        txtImporto.Text = FormatNumber([cDec], ModSQL_TabParametri.SQL_intNumDecPrz)


    End Sub

    Private Sub cmbIVA_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbIVA.GotFocus
        YellowColor(cmbIVA)
    End Sub

    Private Sub cmbIVA_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbIVA.LostFocus
        WhiteColor(cmbIVA)
    End Sub

    Private Sub txtDescrizione_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Public Function VerificaInserimentoFornitore() As Boolean
        ' OrElse checks the length first, so an empty box never reaches the numeric comparison;
        ' the supplier id text is then compared with 0 and a zero id counts as no supplier.
        If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 OrElse txtIDFornitore.Text = 0 Then
            MessageBox.Show("Selezionare un  Fornitore dall'Archivio!", "Nessun Nominativo selezionato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        ' Returns False at the first missing field; only the note-number case moves focus back to
        ' its box.
        If VerificaLunghezzaNulla.Len2(txtNumFatt.Text) = 0 Or txtNumFatt.Text = Nothing Then
            MessageBox.Show("Inserire numero Nota di credito fornitore!", "Nessun numero inserito", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNumFatt.Focus()
            Return False
        End If

        Return True

    End Function

    Private Sub txtImporto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImporto.KeyPress

        ' Every typed character is filtered here; a rejected one is replaced by character zero in
        ' e.KeyChar so it is not typed.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        ' Below code 48 only backspace (8), code 24, point, comma and minus get through; letters
        ' fail the else branch because their codes are above 57, so only digits and those symbols
        ' remain.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        ' A point becomes a comma, so typing "12.5" yields "12,5" and the box always holds a comma
        ' as its decimal mark.
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If

        ' A comma is refused as the first character, so "," on an empty box is dropped.
        If txtImporto.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        ' A second comma is refused once one sits past position 0; with text "3,4" another point
        ' or comma is dropped.
        If KeyAscii = 44 And txtImporto.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Left empty so that handling the event stops the grid from showing its default error dialog
    ''' for values that do not fit a cell.
    ''' </summary>
    Private Sub dgDettagli_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDettagli.DataError

    End Sub

    Private Sub opzInsPrzIvato_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opzInsPrzIvato.CheckedChanged
        SelezionaIvatoNonIvato()
    End Sub

    ''' <summary>
    ''' Reacts to the VAT-inclusive option: with rows present each row is recomputed through
    ''' CalcoliInDettagli; with no rows only the amount label and the header of column 3 are
    ''' switched.
    ''' </summary>
    Public Sub SelezionaIvatoNonIvato()
        Dim i As Int32
        ' Any exception, such as a cell value that Convert cannot turn into a number, is swallowed
        ' here and the remaining rows are not recomputed.
        Try
            If dgDettagli.RowCount > 0 Then
                For i = 0 To dgDettagli.RowCount - 1
                    Dim curImporto As Decimal = Convert.ToDecimal(dgDettagli.Item(Me.nCol_Importo4Dec, i).Value)
                    Dim intIDCodiceIva As Integer = Convert.ToInt32(dgDettagli.Item(Me.nCol_IDCodIva, i).Value)

                    CalcoliInDettagli(i)
                Next
            Else
                'Cambio intestazione dgDettagli e label su Form
                If opzInsPrzIvato.Checked = True Then
                    lblImporto.Text = "Importo Ivato"
                    dgDettagli.Columns(3).HeaderText = "Importo ivato"
                Else
                    lblImporto.Text = "Importo iva escl"
                    dgDettagli.Columns(3).HeaderText = "Importo iva escl"
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the VAT on a net amount: net times the rate from the code table, divided by 100,
    ''' rounded to 2 decimals through FormatNumber and converted back with CDec. For 33,33 at 22 the
    ''' raw 7,3326 becomes 7,33.
    ''' </summary>
    Public Function CalcoloIVAApplicata(ByVal przNoIVA As Decimal, ByVal intIDCodiveIva As Integer)

        Dim curAliquota As Decimal
        Dim curImponibile As Decimal

        'prelevo l'aliquota dal sql della tabella tabIVA
        curAliquota = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodiveIva)
        curImponibile = przNoIVA * curAliquota / 100

        Return CDec(FormatNumber(curImponibile, 2))

    End Function

    Private Sub btnElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElimina.Click
        EliminaRiga()
    End Sub

    ''' <summary>
    ''' Removes the grid row holding the current cell, but only when the grid has rows, there is a
    ''' current cell, its row is selected and the user confirms; each failed check leaves the grid
    ''' untouched.
    ''' </summary>
    Public Sub EliminaRiga()
        Dim intRiga As Int32

        If dgDettagli.RowCount = 0 Then
            Exit Sub
        End If

        If dgDettagli.CurrentCell Is Nothing Then
            MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
            Exit Sub
        End If

        If dgDettagli.CurrentRow.Selected = False Then
            MessageBox.Show("Riga non selezionata", "", MessageBoxButtons.OK)
            Exit Sub
        End If

        If MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        intRiga = dgDettagli.CurrentCell.RowIndex
        dgDettagli.Rows.RemoveAt(intRiga)
        ' Totals are recomputed before the instalments are rebuilt and once more after, because
        ' CalcoloTotali also recalculates the payment balance, which must see the rebuilt
        ' instalments.
        CalcoloTotali()
        If Registra = True Then
            InserisciRateInCollection()
        End If
        CalcoloTotali()

    End Sub

    ''' <summary>
    ''' Sums column 7 as taxable amount and column 8 as VAT over all rows, writes the three totals
    ''' with the document-total decimals from the parameters, then the net to pay and the payment
    ''' balance.
    ''' </summary>
    Public Sub CalcoloTotali()
        Dim x As Integer
        Dim curImponibile As Decimal
        Dim curIVA As Decimal
        Dim curTotIvato As Decimal
        Dim curTotIvatoInDatagrid As Decimal
        Dim curTotImponibile As Decimal

        For x = 0 To dgDettagli.RowCount - 1

            curImponibile = dgDettagli(7, x).Value
            curIVA = dgDettagli(8, x).Value

            curTotImponibile = curTotImponibile + curImponibile
            curTotIvatoInDatagrid = curTotIvatoInDatagrid + curIVA

        Next

        ' Gross total is taxable plus VAT; for rows summing to 100 and 22 the total is 122.
        curTotIvato = curTotImponibile + curTotIvatoInDatagrid

        txtTotImponibile.Text = FormatNumber(curTotImponibile, ModSQL_TabParametri.SQL_intNumDecTotDoc)
        txtTotIVA.Text = FormatNumber(curTotIvatoInDatagrid, ModSQL_TabParametri.SQL_intNumDecTotDoc)
        txtTotIvato.Text = FormatNumber(curTotIvato, ModSQL_TabParametri.SQL_intNumDecTotDoc)

        Dim decRitAccontoSuImp As Decimal
        ' An empty withholding box counts as 0, so the net equals the gross total.
        If VerificaLunghezzaNulla.Len2(txtRitAccontoSuImp.Text) = 0 Then
            decRitAccontoSuImp = 0
        Else
            decRitAccontoSuImp = txtRitAccontoSuImp.Text
        End If
        ' The net uses the withholding value already in its box, before CalcolaRitAcconto runs
        ' below; with 122 gross and 20 withheld the net is 102, always shown with 2 decimals.
        Dim curNetto As Decimal = curTotIvato - decRitAccontoSuImp
        txtNettoAPagare.Text = FormatNumber(curNetto, 2)

        If opzRitenutaAcconto.Checked = True Then

            ' The totals are passed as Single values.
            CalcolaRitAcconto(CSng(curTotImponibile), CSng(curTotIvato))

            ' RicalcolaSaldoPagamenti runs in both branches; with withholding on it comes after
            ' CalcolaRitAcconto.
            RicalcolaSaldoPagamenti()
        Else

            RicalcolaSaldoPagamenti()

        End If

    End Sub

    ''' <summary>
    ''' After any cell edit, recomputes the row when the amount column (3) changed, then the totals,
    ''' and rebuilds the instalments when Registra is set.
    ''' </summary>
    Private Sub dgDettagli_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellEndEdit

        Try

            Dim intColonna As Integer
            Dim intRiga As Integer

            Dim curCella As DataGridViewCell = dgDettagli.CurrentCell
            intColonna = curCella.ColumnIndex

            intRiga = curCella.RowIndex

            Dim intID_CodIva As Integer
            ' Reading each id into an Integer and writing it back stores the cell value as an
            ' Integer; a cell holding Nothing becomes 0.
            intID_CodIva = dgDettagli.Item(Me.nCol_IDCodIva, intRiga).Value
            dgDettagli.Item(Me.nCol_IDCodIva, intRiga).Value = intID_CodIva

            Dim intIDTipoConto As Integer
            intIDTipoConto = dgDettagli.Item(Me.nCol_IDTipoConto, intRiga).Value
            dgDettagli.Item(Me.nCol_IDTipoConto, intRiga).Value = intIDTipoConto

            If intColonna = 3 Then

                Dim curPrecedImporto As Decimal
                ' An empty amount, a lone comma or a lone minus count as 0, the same rule as
                ' txtImporto_LostFocus.
                If VerificaLunghezzaNulla.Len2(curCella.Value) = 0 Then
                    curPrecedImporto = 0
                Else
                    If curCella.Value.ToString() = "," Or curCella.Value.ToString() = "-" Then
                        curPrecedImporto = 0
                    Else
                        curPrecedImporto = dgDettagli.Item(3, intRiga).Value
                    End If
                End If

                ' With VAT-inclusive entry the typed amount goes through scorporoIVA with the
                ' row's VAT code before being stored at 4 decimals; otherwise the typed amount is
                ' stored as is.
                If opzInsPrzIvato.Checked = True Then
                    dgDettagli.Item(nCol_Importo4Dec, intRiga).Value = FormatNumber(scorporoIVA(curPrecedImporto, intID_CodIva), 4)
                Else
                    dgDettagli.Item(nCol_Importo4Dec, intRiga).Value = FormatNumber(curPrecedImporto, 4)
                End If

                ' The visible amount keeps the typed value at price decimals, while later
                ' calculations and the save use the 4-decimal column.
                dgDettagli.Item("col_Importo", intRiga).Value = FormatNumber(curPrecedImporto, ModSQL_TabParametri.SQL_intNumDecPrz)

                CalcoliInDettagli(intRiga)
            End If

            ' Runs for every edited column, not only the amount, so any change refreshes the
            ' totals and balance.
            CalcoloTotali()

            If Registra = True Then
                InserisciRateInCollection()
            End If

        Catch ex As Exception
            MessageBox.Show("Importo non valido." & vbCrLf & ex.Message, "Dettagli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgDettagli_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgDettagli.EditingControlShowing
        ' Only when the amount column is edited is TextBox_KeyPress attached to the grid's editing
        ' text box, and txtDgModifica is cleared. The editing box is reused, so the handler
        ' attached for an earlier amount edit is detached first.
        RemoveHandler e.Control.KeyPress, AddressOf TextBox_KeyPress
        If dgDettagli.CurrentCell.ColumnIndex = ncol_Importo Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
            txtDgModifica.Text = Nothing
        End If
    End Sub

    Private Sub cmbPagamento_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPagamento.GotFocus
        YellowColor(cmbPagamento)
    End Sub

    Private Sub cmbPagamento_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPagamento.LostFocus
        WhiteColor(cmbPagamento)
    End Sub

    ''' <summary>
    ''' Fills dgRatePagamenti with the stored instalments of one document, identified by its id and
    ''' document type.
    ''' </summary>
    Public Sub FiltraPagamentiFornitore(ByVal intIDDoc As Integer, ByVal intTipoDoc As Integer)
        Try
            ' The grid is cleared before any check, so a non-positive id or an empty result leaves
            ' it empty rather than showing another document's instalments.
            dgRatePagamenti.Rows.Clear()

            If intIDDoc <= 0 Then
                Exit Sub
            End If

            ' The filter is a text fragment built from the two integers and handed to
            ' SQL_DSTabPagamenti.
            Dim dsPagamenti As DataSet = ModSQL_TabPagamenti.SQL_DSTabPagamenti($"AND IDDocumento = {intIDDoc} AND TipoDocumento = {intTipoDoc}", Nothing)

            ' Stops quietly when the data set is missing, has no tables or has no rows.
            If dsPagamenti Is Nothing OrElse dsPagamenti.Tables.Count = 0 OrElse dsPagamenti.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If

            Dim dtPagamenti As DataTable = dsPagamenti.Tables(0)

            For Each pagRow As DataRow In dtPagamenti.Rows

                Dim intIDPagamento As Integer = DbInteger(pagRow("IDPagamento"))
                Dim intIDModPagamento As Integer = DbInteger(pagRow("IDModPagamento"))
                ' The supplier id written to the grid is always 0; the party is carried in
                ' IDAnagrafica.
                Dim intIDFornitore As Integer = 0
                Dim intIDAnagrafica As Integer = DbInteger(pagRow("IDAnagrafica"))
                Dim intIDTipoConto As Integer = DbInteger(pagRow("IDTipoConto"))
                Dim intIDBancaNominativo As Integer = DbInteger(pagRow("IDBancaNominativo"))
                Dim intIDBancaAzienda As Integer = DbInteger(pagRow("IDBancaAzienda"))
                Dim dtaDataScadRata As Date? = ToNullableDate(pagRow("DataScadenzaRata"))
                Dim dtaDataPagamento As Date? = ToNullableDate(pagRow("DataPagamento"))
                Dim dtaDataFattura As Date? = ToNullableDate(pagRow("DataFattura"))
                Dim dtaDataVersamentoAssegno As Date? = Nothing
                ' Optional columns are read only when the result set has them; otherwise the
                ' defaults (Nothing, False or an empty string) go into the grid.
                If dtPagamenti.Columns.Contains("DataVersamentoAssegno") Then
                    dtaDataVersamentoAssegno = ToNullableDate(pagRow("DataVersamentoAssegno"))
                End If
                Dim curImportoRata As Decimal = DbDecimal(pagRow("ImportoRata"))
                Dim curImportoDocumento As Decimal = DbDecimal(pagRow("ImportoDocumento"))
                Dim curImportoSaldato As Decimal = DbDecimal(pagRow("ImportoSaldato"))
                Dim curImportoResiduo As Decimal = DbDecimal(pagRow("ImportoResiduo"))
                Dim bolSaldato As Boolean = DbBoolean(pagRow("Saldato"))
                Dim bolEntrata As Boolean = DbBoolean(pagRow("Entrata"))
                Dim bolUscita As Boolean = DbBoolean(pagRow("Uscita"))
                Dim bolBloccato As Boolean = DbBoolean(pagRow("Bloccato"))
                Dim bolAcconto As Boolean = DbBoolean(pagRow("Acconto"))
                Dim bolAssegnoIncassato As Boolean = False
                If dtPagamenti.Columns.Contains("AssegnoIncassato") Then
                    bolAssegnoIncassato = DbBoolean(pagRow("AssegnoIncassato"))
                End If
                Dim strDescrizionePagamento As String = SafeText(pagRow("DescrizionePagamento")).Trim()
                Dim strDescrizioneDoc As String = SafeText(pagRow("DescrizioneDoc")).Trim()
                Dim strNumeroDocumento As String = SafeText(pagRow("NumeroDocumento")).Trim()
                Dim strNominativo As String = SafeText(pagRow("RagSociale_Nominativo")).Trim()
                Dim strAccreditoIn As String = SafeText(pagRow("AccreditoIn")).Trim()
                Dim strDescrBancaAzienda As String = SafeText(pagRow("DescrBancaAzienda")).Trim()
                Dim strDescrbancaNominativo As String = SafeText(pagRow("DescrbancaNominativo")).Trim()
                Dim strNote As String = ""
                If dtPagamenti.Columns.Contains("Note") Then
                    strNote = SafeText(pagRow("Note")).Trim()
                End If
                Dim strTipoPagamento As String = ""
                If dtPagamenti.Columns.Contains("TipoPagamento") Then
                    strTipoPagamento = SafeText(pagRow("TipoPagamento")).Trim()
                End If

                ' Every database row adds one grid row; the document id written is the parameter,
                ' not a value from the row.
                Dim i As Integer = dgRatePagamenti.Rows.Add()
                dgRatePagamenti.Item("dgIDPagamento", i).Value = intIDPagamento
                dgRatePagamenti.Item("dgIDDocumento", i).Value = intIDDoc
                dgRatePagamenti.Item("dgIDModPagamento", i).Value = intIDModPagamento
                ' Dates keep only their date part, and a missing date leaves the cell empty.
                If dtaDataScadRata.HasValue Then
                    dgRatePagamenti.Item("dgDataRata", i).Value = dtaDataScadRata.Value.Date
                Else
                    dgRatePagamenti.Item("dgDataRata", i).Value = Nothing
                End If
                dgRatePagamenti.Item("dgImportoRata", i).Value = curImportoRata
                dgRatePagamenti.Item("dgDescrizionePagamento", i).Value = strDescrizionePagamento
                dgRatePagamenti.Item("dgSaldato", i).Value = bolSaldato
                dgRatePagamenti.Item("dgEntrata", i).Value = bolEntrata
                dgRatePagamenti.Item("dgUscita", i).Value = bolUscita
                dgRatePagamenti.Item("dgAcconto", i).Value = bolAcconto

                dgRatePagamenti.Item("dgTipoDocumento", i).Value = intTipoDoc
                dgRatePagamenti.Item("dgDescrizioneDoc", i).Value = strDescrizioneDoc
                dgRatePagamenti.Item("dgNumeroDocumento", i).Value = strNumeroDocumento
                dgRatePagamenti.Item("dgImportoDocumento", i).Value = curImportoDocumento
                dgRatePagamenti.Item("dgIDAnagrafica", i).Value = intIDAnagrafica
                dgRatePagamenti.Item("dgIDFornitore", i).Value = intIDFornitore
                dgRatePagamenti.Item("dgRagSociale", i).Value = strNominativo
                If dtaDataFattura.HasValue Then
                    dgRatePagamenti.Item("dgDataFattura", i).Value = dtaDataFattura.Value.Date
                Else
                    dgRatePagamenti.Item("dgDataFattura", i).Value = Nothing
                End If
                dgRatePagamenti.Item("dgAccreditoInConto", i).Value = strAccreditoIn
                If dtaDataPagamento.HasValue Then
                    dgRatePagamenti.Item("dgDataPagamento", i).Value = dtaDataPagamento.Value.Date
                Else
                    dgRatePagamenti.Item("dgDataPagamento", i).Value = Nothing
                End If
                dgRatePagamenti.Item("dgTipoConto", i).Value = intIDTipoConto
                dgRatePagamenti.Item("dgBloccato", i).Value = bolBloccato
                dgRatePagamenti.Item("dgImportoSaldato", i).Value = curImportoSaldato
                dgRatePagamenti.Item("dgImportoResiduo", i).Value = curImportoResiduo
                dgRatePagamenti.Item("dgIDBancaNominativo", i).Value = intIDBancaNominativo
                dgRatePagamenti.Item("dgIDBancaAzienda", i).Value = intIDBancaAzienda
                dgRatePagamenti.Item("dgDescrBancaAzienda", i).Value = strDescrBancaAzienda
                dgRatePagamenti.Item("dgDescrbancaNominativo", i).Value = strDescrbancaNominativo

                dgRatePagamenti.Item("dgNote", i).Value = strNote
                dgRatePagamenti.Item("dgTipoPagamento", i).Value = strTipoPagamento
                dgRatePagamenti.Item("ColAssegnoIncassato", i).Value = bolAssegnoIncassato
                If dtaDataVersamentoAssegno.HasValue Then
                    dgRatePagamenti.Item("ColDataVersAssegni", i).Value = dtaDataVersamentoAssegno.Value.Date
                Else
                    dgRatePagamenti.Item("ColDataVersAssegni", i).Value = Nothing
                End If

            Next

        Catch ex As Exception
            ' Any failure while loading is reported to the user with the exception text; rows
            ' already added stay in the grid.
            MessageBox.Show("Errore durante il caricamento dei pagamenti del fornitore." & vbCrLf & ex.Message, "Pagamenti fornitore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtAcconto_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtAcconto.GotFocus
        YellowColor(txtAcconto)
    End Sub


    Private Sub txtAcconto_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtAcconto.LostFocus
        WhiteColor(txtAcconto)

        Dim curAcconto As Decimal

        ' An empty box is cleared and counts as zero; any other text is converted and shown in the
        ' culture's default number format.
        If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then
            curAcconto = 0
            txtAcconto.Text = Nothing
        Else
            curAcconto = Convert.ToDecimal(txtAcconto.Text)
            txtAcconto.Text = String.Format("{0:N}", curAcconto)
        End If

        ' The balance is recalculated on every exit from the box, even when the value did not
        ' change.
        RicalcolaSaldoPagamenti()


    End Sub

    ''' <summary>
    ''' Same filter as txtImporto_KeyPress except that the minus sign is refused, so a deposit
    ''' cannot be typed as negative.
    ''' </summary>
    Private Sub txtAcconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcconto.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        If e.KeyChar = "." Then
            KeyAscii = 44
        End If

        If txtAcconto.TextLength = 0 And KeyAscii = 44 Then
            KeyAscii = 0
        End If

        If KeyAscii = 44 And txtAcconto.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

    End Sub

    Private Sub btnPagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagamento.Click
        Try

            ' intElementoSel is reset before the payment-method form opens, so a value left from
            ' an earlier use is not taken as a new choice.
            intElementoSel = 0

            Dim strSelezModPagamento As String = cmbPagamento.Text
            AperturaForm.visModPagamento(Me)

            ' The combo list is reloaded after the form returns, so methods created there can be
            ' selected.
            PopolaModPagamenti()

            ' With intElementoSel still 0 the earlier text is put back, or the combo is cleared if
            ' it was empty; otherwise the chosen method is selected by its id.
            If intElementoSel = 0 Or intElementoSel = 0 Then

                If VerificaLunghezzaNulla.Len2(strSelezModPagamento) = 0 Then
                    cmbPagamento.Text = Nothing
                Else
                    cmbPagamento.Text = strSelezModPagamento
                End If

            Else

                cmbPagamento.SelectedValue = intElementoSel

            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgRatePagamenti_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgRatePagamenti.DataError

    End Sub

    ''' <summary>
    ''' Builds the instalments from the chosen payment method; it needs a method in the combo and at
    ''' least one detail row, otherwise nothing happens.
    ''' </summary>
    Private Sub btnInsModPagDaElenco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsModPagDaElenco.Click
        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then
            Exit Sub
        End If

        If dgDettagli.RowCount = 0 Then
            Exit Sub
        End If

        If dgRatePagamenti.RowCount = 0 Then
            ' With no instalments yet there is nothing to keep, so the full rebuild runs without
            ' asking.
            InserisciRateInCollectionDaPulsante(True)
        Else
            Dim x As Windows.Forms.DialogResult
            x = MessageBox.Show("Vuoi cancellare gli acconti e le rate saldate? " & vbCrLf & vbCrLf & "Si -> Cancella tutto" & vbCrLf & "No -> Lascia le rate saldate", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Yes passes True, which the message describes as deleting deposits and paid
            ' instalments too; No passes False to keep the paid ones.
            If x = Windows.Forms.DialogResult.Yes Then
                InserisciRateInCollectionDaPulsante(True)
            ElseIf x = Windows.Forms.DialogResult.No Then
                InserisciRateInCollectionDaPulsante(False)
            Else
                Exit Sub
            End If
        End If

    End Sub

End Class
