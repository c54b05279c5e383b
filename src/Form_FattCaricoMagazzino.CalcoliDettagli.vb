Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    Dim nCol_Importo As Integer
    Dim ncol_ImportoIvato As Integer

    ''' <summary>
    ''' Opens quick registration of a new supplier and, if one comes back, makes it the invoice
    ''' supplier, loads its data and inserts its default payments.
    ''' </summary>
    Private Sub lblRegNuovo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRegNuovo.LinkClicked
        Try
            ' intElementoSel is reset to 0 before the registration form opens, so any nonzero
            ' value read after the call was set during it and is taken as the supplier id.
            intElementoSel = 0
            If intTipoDocumento = Enumeratore.DDT_Carico Then 'regime IVA nOrmale
                Call AperturaForm.ApriRegRapidaNOminativo(Me, intTipoDocumento, 1, True, 0)
            Else
                Call AperturaForm.ApriRegRapidaNOminativo(Me, intTipoDocumento, 2, True, 0)
            End If
            'Inserito 08/06/2020
            Dim s As String = Trim(txtNomInModifica.Text)
            ' For an Integer, comparing to Nothing is the same as comparing to 0, so both tests
            ' catch the case where no supplier came back.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                ' With no selection, the name box keeps its trimmed text, or is cleared to Nothing
                ' when it held only spaces.
                If Len2(s) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = s
                End If
            Else
                ' The id is stored in the field and the box first, then the supplier data are
                ' loaded and the default payments inserted, in that order.
                intIDFornitore = intElementoSel
                txtIDFornitore.Text = intIDFornitore
                FiltraDatiFornitore(intElementoSel)
                InserisciPagamentiPredefinitiAutom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keys for the taxable total box. Digits, backspace (8), code 24, point and comma
    ''' pass; any other key becomes 0. A typed point becomes a comma, and a separator is refused as
    ''' the first character or when a comma is already present. Example: typing "12.5" gives "12,5",
    ''' and a further "." is dropped.
    ''' </summary>
    Private Sub txtTotImponibile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotImponibile.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        ' Codes below 48 ('0') are rejected except 8, 24, point and comma. Codes above 57 ('9')
        ' are rejected in the Else branch, which catches letters and symbols.
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 _
          And e.KeyChar <> "." _
          And e.KeyChar <> "," Then
            keyAscii = 0
        Else
            If keyAscii > 57 Then
                keyAscii = 0
            End If
        End If

        ' The point is mapped to 44 (comma) before the separator checks, so both keys obey the
        ' same one-separator rule.
        If e.KeyChar = "." Then keyAscii = 44
        If txtTotImponibile.TextLength = 0 And keyAscii = 44 Then keyAscii = 0
        'se il punto e' gia' stato immesso
        If keyAscii = 44 And txtTotImponibile.Text.IndexOf(",") > 0 Then
            keyAscii = 0
        End If
        ' Rejected keys go back to the control as Chr(0). Accepted keys keep their code, with a
        ' point already turned into a comma.
        e.KeyChar = Chr(keyAscii)
    End Sub

    ''' <summary>
    ''' Uses the same key filter as txtTotImponibile_KeyPress, applied to the VAT total box.
    ''' </summary>
    Private Sub txtTotIVA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotIVA.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 _
          And e.KeyChar <> "." _
          And e.KeyChar <> "," Then
            keyAscii = 0
        Else
            If keyAscii > 57 Then
                keyAscii = 0
            End If
        End If

        If e.KeyChar = "." Then keyAscii = 44
        If txtTotIVA.TextLength = 0 And keyAscii = 44 Then keyAscii = 0
        'se il punto e' gia' stato immesso
        If keyAscii = 44 And txtTotIVA.Text.IndexOf(",") > 0 Then
            keyAscii = 0
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub

    ''' <summary>
    ''' Uses the same key filter as txtTotImponibile_KeyPress, applied to the gross total box.
    ''' </summary>
    Private Sub txtTotIvato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotIvato.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 _
          And e.KeyChar <> "." _
          And e.KeyChar <> "," Then
            keyAscii = 0
        Else
            If keyAscii > 57 Then
                keyAscii = 0
            End If
        End If

        If e.KeyChar = "." Then keyAscii = 44
        If txtTotIvato.TextLength = 0 And keyAscii = 44 Then keyAscii = 0
        'se il punto e' gia' stato immesso
        If keyAscii = 44 And txtTotIvato.Text.IndexOf(",") > 0 Then
            keyAscii = 0
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub

    ''' <summary>
    ''' For a new document (Registra), Yes saves only after checking the invoice number, the
    ''' supplier, and that the document number and supplier invoice are not duplicates. A failed
    ''' check focuses the field and cancels the close. No resets through NuovoDocumento, and Cancel
    ''' keeps the form open. For a stored document, changes are saved without asking when the
    ''' configuration flag for this document type is set.
    ''' </summary>
    Private Sub Form_FattCaricoMagazzino_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' An empty grid closes at once: no prompt, no save, and the Dispose call at the end is not
        ' reached.
        If dgDettagli.RowCount = 0 Then
            Exit Sub
        End If

        ' An empty id box maps to 0, so Convert.ToInt32 is never given an empty string.
        Dim intIDFattValido As Integer
        If Len2(txtIDFattura.Text) = 0 Then
            intIDFattValido = 0
        Else
            intIDFattValido = Convert.ToInt32(txtIDFattura.Text)
        End If

        Dim MsgResult As DialogResult
        If Registra Then
            MsgResult = MessageBox.Show("Attenzione documento non salvato " & vbNewLine & "Vuoi salvare il documento?", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If MsgResult = Windows.Forms.DialogResult.Yes Then
                If Len2(txtNumFatt.Text) = 0 Then
                    MessageBoxAutoClose.Show("Inserire il numero della Fattura da registrare!", "Attenzione")
                    txtNumFatt.Focus()
                    e.Cancel = True
                    Exit Sub
                End If
                If Not VerificaInserimentoFornitore() Then e.Cancel = True : Exit Sub
                ' A true result from either existence check stops the save and keeps the form open
                ' on the relevant field.
                If VerificaEsistNumDoc() Then
                    txtNumDoc.Focus() 'Aggiunto 02/09/2020
                    e.Cancel = True
                    Exit Sub
                End If
                If SQL_VerifEsistFatturaFornitore(True) Then
                    txtNumFatt.Focus() 'Aggiunto 02/09/2020
                    e.Cancel = True
                    Exit Sub
                End If
                ' After RegistraNuovoDoc the handler exits without cancelling, so the form closes.
                ' The final Dispose is reached only on the stored-document path.
                Call RegistraNuovoDoc()
                Exit Sub
            ElseIf MsgResult = Windows.Forms.DialogResult.No Then
                NuovoDocumento()
                Exit Sub
            ElseIf MsgResult = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
        Else
            If Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then
                ModificaDocumento(intIDFattValido)
            End If
        End If

        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every line before saving. Rows of type 2 or 3 whose lot cell holds a placeholder text
    ''' fail, and type-2 rows with a lot must also have a valid expiry date. On failure it shows a
    ''' message, makes the lot and expiry columns visible and selects the offending cell. Rows with
    ''' an empty lot cell are not checked.
    ''' </summary>
    Public Function verificaInsDataScadenzaLotto() As Boolean
        ' Document types 4 to 7 pass without any row being looked at.
        If intTipoDocumento = 4 Or intTipoDocumento = 5 Or intTipoDocumento = 6 Or intTipoDocumento = 7 Then Return True

        For J As Integer = 0 To dgDettagli.RowCount - 1
            'se il tipo articolo e' un prodotto o appartiene alla categoria Alimenti
            If dgDettagli.Item(nCol_IDTipologiaArt, J).Value = 2 Or dgDettagli.Item(nCol_IDTipologiaArt, J).Value = 3 Then
                If Len2(dgDettagli.Item(nCol_SerialeLotto, J).Value) <> 0 Then
                    ' Placeholders are matched as exact text; any other content counts as a real
                    ' lot or serial number.
                    If dgDettagli.Item(nCol_SerialeLotto, J).Value.ToString = "Lotto mancante" Then
                        If intTipoDocumento = 4 Or intTipoDocumento = 5 Or intTipoDocumento = 6 Or intTipoDocumento = 7 Then Return True
                        MessageBoxAutoClose.Show("Lotto non inserito", "Attenzione")
                        dgDettagli.Columns("SerialeLotto").Visible = True
                        dgDettagli.Columns("DataScadLotto").Visible = True
                        dgDettagli("SerialeLotto", J).Selected = True
                        Return False
                    ElseIf dgDettagli.Item(nCol_SerialeLotto, J).Value.ToString = "Seriale mancante" Then
                        If intTipoDocumento = 4 Or intTipoDocumento = 5 Or intTipoDocumento = 6 Or intTipoDocumento = 7 Then Return True
                        MessageBoxAutoClose.Show("Numero seriale non inserito", "Attenzione")
                        dgDettagli.Columns("SerialeLotto").Visible = True
                        dgDettagli.Columns("DataScadLotto").Visible = True
                        dgDettagli("SerialeLotto", J).Selected = True
                        Return False
                    ElseIf dgDettagli.Item(nCol_IDTipologiaArt, J).Value = 2 Then 'solo se prodotto
                        If Not ver_InserimentoData.VerificaInserimentoData(dgDettagli.Item("DataScadLotto", J).Value) Then
                            MessageBoxAutoClose.Show("Data Scadenza Lotto errata", "Attenzione")
                            dgDettagli.Columns("SerialeLotto").Visible = True
                            dgDettagli.Columns("DataScadLotto").Visible = True
                            dgDettagli("DataScadLotto", J).Selected = True
                            Return False
                        End If
                    Else
                        Continue For
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Checks the production date on one row, for type-2 rows only; every other type passes. Unlike
    ''' the expiry check, it neither reveals the columns nor selects the cell.
    ''' </summary>
    Public Function verificaInsDataProduzioneLottoSuRiga(ByVal numRiga As Integer) As Boolean
        If Not IsDBNull(dgDettagli.Item(nCol_IDTipologiaArt, numRiga).Value) AndAlso dgDettagli.Item(nCol_IDTipologiaArt, numRiga).Value = 2 Then 'solo se prodotto
            If Not ver_InserimentoData.VerificaInserimentoData(dgDettagli.Item(nCol_DataProdLotto, numRiga).Value) Then
                MessageBoxAutoClose.Show("Data Produzione Lotto errata", "Attenzione")
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Checks the expiry date on one row while it is being edited, with the same rule as the
    ''' grid-wide check for type-2 rows. It reveals the lot columns and selects the bad date cell.
    ''' </summary>
    Public Function verificaInsDataScadenzaLottoSuRiga(ByVal numRiga As Integer) As Boolean
        If Not IsDBNull(dgDettagli.Item(nCol_IDTipologiaArt, numRiga).Value) AndAlso dgDettagli.Item(nCol_IDTipologiaArt, numRiga).Value = 2 Then 'solo se prodotto
            If Not ver_InserimentoData.VerificaInserimentoData(dgDettagli.Item(ncol_DataScadLotto, numRiga).Value) Then
                MessageBoxAutoClose.Show("Data Scadenza Lotto errata", "Attenzione")
                dgDettagli.Columns("SerialeLotto").Visible = True
                dgDettagli.Columns("DataScadLotto").Visible = True
                dgDettagli(ncol_DataScadLotto, numRiga).Selected = True
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sets which lot and expiry cells can be edited, by article type, on all rows. Type 2 gets
    ''' both editable and white. Type 3 gets an editable lot, with expiry grey and read-only. Any
    ''' other type gets both locked and grey. ReadOnly and colour are per cell, so every row is set.
    ''' </summary>
    Public Sub FormattaDGCelleLottiEScadenze()
        Dim intTipoArticolo As Integer
        For K As Integer = 0 To dgDettagli.RowCount - 1
            intTipoArticolo = dgDettagli.Item(nCol_IDTipologiaArt, K).Value
            If intTipoArticolo = 2 Then
                dgDettagli.Rows(K).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(K).Cells(nCol_SerialeLotto).ReadOnly = False
                dgDettagli.Rows(K).Cells(ncol_DataScadLotto).Style.BackColor = Color.White
                dgDettagli.Rows(K).Cells(ncol_DataScadLotto).ReadOnly = False
            ElseIf intTipoArticolo = 3 Then
                dgDettagli.Rows(K).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(K).Cells(nCol_SerialeLotto).ReadOnly = False
                dgDettagli.Rows(K).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(K).Cells(ncol_DataScadLotto).ReadOnly = True
            Else
                dgDettagli.Rows(K).Cells(nCol_SerialeLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(K).Cells(nCol_SerialeLotto).ReadOnly = True
                dgDettagli.Rows(K).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(K).Cells(ncol_DataScadLotto).ReadOnly = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies the same rules as FormattaDGCelleLottiEScadenze to one row, taking the type as an
    ''' argument instead of reading it from the grid.
    ''' </summary>
    Public Sub FormattaCellaLottiEScadenze(ByVal numRiga As Integer, ByVal intIDTipologiaArt As Integer)
        If intIDTipologiaArt = 2 Then
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = False
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = False
            ' Only this single-row version sets the expiry cell to "d", the short-date pattern of
            ' the current culture.
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.Format = "d"
        ElseIf intIDTipologiaArt = 3 Then
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.White
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = False
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
        Else
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(nCol_SerialeLotto).ReadOnly = True
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
            dgDettagli.Rows(numRiga).Cells(ncol_DataScadLotto).ReadOnly = True
        End If
    End Sub


    ''' <summary>
    ''' Locks and shades the four computed columns on every row. Their values come only from
    ''' CalcoliInDettagli, which would overwrite any hand edit at the next recalculation.
    ''' </summary>
    Public Sub FormattaDGCelleImporto()
        For K As Integer = 0 To dgDettagli.RowCount - 1
            dgDettagli.Rows(K).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(K).Cells(nCol_Importo).ReadOnly = True
            dgDettagli.Rows(K).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(K).Cells(ncol_ImportoIvato).ReadOnly = True
            dgDettagli.Rows(K).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(K).Cells(nCol_TotImponibile).ReadOnly = True
            dgDettagli.Rows(K).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(K).Cells(nCol_TotImposta).ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Does the same locking and shading as FormattaDGCelleImporto, for one row.
    ''' </summary>
    Public Sub FormattaCellaPrezziEImporti(ByVal numRiga As Integer)
        dgDettagli.Rows(numRiga).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_Importo).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(ncol_ImportoIvato).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImponibile).ReadOnly = True
        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
        dgDettagli.Rows(numRiga).Cells(nCol_TotImposta).ReadOnly = True
    End Sub


    ''' <summary>
    ''' Recalculates one line and then the document totals. It reads the quantity and five discounts
    ''' and picks the net or gross path from opzInsPrzIvato. It writes the taxable, tax, net and
    ''' gross amounts, then the net and gross discounted unit price for quantity 1. Last it calls
    ''' CalcoloTotali, then rebuilds installments (new document) or the payment balance (stored
    ''' one).
    ''' </summary>
    Public Sub CalcoliInDettagli(ByVal numRiga As Integer)
        Try
            Dim intIDarticolo As Integer = dgDettagli.Item(nCol_IDarticolo, numRiga).Value
            Dim CurImporto As Decimal
            Dim curTotIvato As Decimal
            Dim curTotaleImponibile As Decimal
            Dim curTotaleImposta As Decimal
            Dim intIDCodIva As Integer = Convert.ToInt32(dgDettagli.Item(nCol_IDCodIva, numRiga).Value)
            Dim curQta As Decimal
            ' A cell holding only "," or "-" counts as 0 instead of going to CDec. An empty cell
            ' is set to 0 in the grid, which the direct Decimal reads further down rely on.
            If Len2(dgDettagli.Item(nCol_Quantità, numRiga).Value) <> 0 Then
                If dgDettagli.Item(nCol_Quantità, numRiga).Value.ToString = "," Then
                    curQta = 0.0
                ElseIf dgDettagli.Item(nCol_Quantità, numRiga).Value.ToString = "-" Then
                    curQta = 0.0
                Else
                    curQta = CDec(dgDettagli.Item(nCol_Quantità, numRiga).Value)
                End If
            Else
                curQta = 0.0
                dgDettagli.Item(nCol_Quantità, numRiga).Value = curQta
            End If
            Dim curSc1 As Decimal
            ' Discounts 1 to 5 follow the same parsing rule as the quantity.
            If Len2(dgDettagli.Item(nCol_Sconto1, numRiga).Value) <> 0 Then
                If dgDettagli.Item(nCol_Sconto1, numRiga).Value.ToString = "," Then
                    curSc1 = 0.0
                ElseIf dgDettagli.Item(nCol_Sconto1, numRiga).Value.ToString = "-" Then
                    curSc1 = 0.0
                Else
                    curSc1 = CDec(dgDettagli.Item(nCol_Sconto1, numRiga).Value)
                End If
            Else
                curSc1 = 0.0
                dgDettagli.Item(nCol_Sconto1, numRiga).Value = curSc1
            End If
            Dim curSc2 As Decimal
            If Len2(dgDettagli.Item(nCol_Sconto2, numRiga).Value) <> 0 Then
                If dgDettagli.Item(nCol_Sconto2, numRiga).Value.ToString = "," Then
                    curSc2 = 0.0
                ElseIf dgDettagli.Item(nCol_Sconto2, numRiga).Value.ToString = "-" Then
                    curSc2 = 0.0
                Else
                    curSc2 = CDec(dgDettagli.Item(nCol_Sconto2, numRiga).Value)
                End If
            Else
                curSc2 = 0.0
                dgDettagli.Item(nCol_Sconto2, numRiga).Value = curSc2
            End If
            Dim curSc3 As Decimal
            If Len2(dgDettagli.Item(nCol_Sconto3, numRiga).Value) <> 0 Then
                If dgDettagli.Item(nCol_Sconto3, numRiga).Value.ToString = "," Then
                    curSc3 = 0.0
                ElseIf dgDettagli.Item(nCol_Sconto3, numRiga).Value.ToString = "-" Then
                    curSc3 = 0.0
                Else
                    curSc3 = CDec(dgDettagli.Item(nCol_Sconto3, numRiga).Value)
                End If
            Else
                curSc3 = 0.0
                dgDettagli.Item(nCol_Sconto3, numRiga).Value = curSc3
            End If
            Dim curSc4 As Decimal
            If Len2(dgDettagli.Item("Sconto4", numRiga).Value) <> 0 Then
                If dgDettagli.Item("Sconto4", numRiga).Value.ToString = "," Then
                    curSc4 = 0.0
                ElseIf dgDettagli.Item("Sconto4", numRiga).Value.ToString = "-" Then
                    curSc4 = 0.0
                Else
                    curSc4 = CDec(dgDettagli.Item("Sconto4", numRiga).Value)
                End If
            Else
                curSc4 = 0.0
                dgDettagli.Item("Sconto4", numRiga).Value = curSc4
            End If
            Dim curSc5 As Decimal
            If Len2(dgDettagli.Item("Sconto5", numRiga).Value) <> 0 Then
                If dgDettagli.Item("Sconto5", numRiga).Value.ToString = "," Then
                    curSc5 = 0.0
                ElseIf dgDettagli.Item("Sconto5", numRiga).Value.ToString = "-" Then
                    curSc5 = 0.0
                Else
                    curSc5 = CDec(dgDettagli.Item("Sconto5", numRiga).Value)
                End If
            Else
                curSc5 = 0.0
                dgDettagli.Item("Sconto5", numRiga).Value = curSc5
            End If
            Dim curPrzIvaEscl As Decimal
            curPrzIvaEscl = dgDettagli.Item(ncol_PrzIvaEscl, numRiga).Value
            ' Net path, example: net price 100, quantity 2, discounts 10 and 5 gives 100, then 90,
            ' then 85.5; times 2 is 171 taxable. At rate 22, tax is 37.62 and gross 208.62.
            If Not opzInsPrzIvato.Checked Then
                dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value = curPrzIvaEscl

                'in questo caso il prezzo unitario è calcolato fuori Iva
                curTotaleImponibile = CalcImportXQtaESconti(curPrzIvaEscl, curQta, curSc1, curSc2, curSc3, curSc4, curSc5)
                curTotaleImposta = CalcImpostaRiga(intIDCodIva, curTotaleImponibile)
                curTotIvato = CalcImportoTotaleRiga(curTotaleImponibile, curTotaleImposta)
            Else
                'in questo caso il prezzo è stato inserito Ivato
                Dim curPrzIvaIncl As Decimal
                ' Gross path: discounts and quantity apply to the VAT-inclusive price, and
                ' scorporoIVA gives the taxable part. Tax is taken as the difference, so taxable
                ' plus tax equals the gross exactly.
                curPrzIvaIncl = dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value
                curTotIvato = CalcImportXQtaESconti(curPrzIvaIncl, curQta, curSc1, curSc2, curSc3, curSc4, curSc5)
                curTotaleImponibile = scorporoIVA(curTotIvato, intIDCodIva)
                curTotaleImposta = curTotIvato - curTotaleImponibile
            End If

            'Quindi definitivamente:

            dgDettagli.Item(nCol_TotImponibile, numRiga).Value = curTotaleImponibile
            dgDettagli.Item(nCol_TotImposta, numRiga).Value = curTotaleImposta
            ' Importo receives the taxable amount in both modes, so it always mirrors
            ' TotImponibile.
            dgDettagli.Item(nCol_Importo, numRiga).Value = curTotaleImponibile
            dgDettagli.Item(ncol_ImportoIvato, numRiga).Value = curTotIvato

            'PARTE IN PIU MODIFICATA E SOSTITUITA IL 05/01/2017:

            Dim curQtaCalcolo As Decimal = 1.0 'devo calcolare i costi unitari

            ' Running the discount chain with quantity 1 gives the per-unit price. Example: 100
            ' with discounts 10 and 5 gives 85.5 net, and 104.31 gross at rate 22.
            Dim curPrzUnit As Decimal = dgDettagli.Item(ncol_PrzIvaEscl, numRiga).Value
            Dim curPrzUnitCompl As Decimal = dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value

            Dim curSconto1Now As Decimal = curSc1
            Dim curSconto2Now As Decimal = curSc2
            Dim curSconto3Now As Decimal = curSc3
            Dim curSconto4Now As Decimal = curSc4
            Dim curSconto5Now As Decimal = curSc5

            Dim curIVA As Decimal = dgDettagli.Item("IDCodIva", numRiga).Value


            Dim curPrzUnitScontato As Decimal
            ' The unit figures always start from the net price column, in both entry modes.
            curPrzUnitScontato = CalcImportXQtaESconti(curPrzUnit, curQtaCalcolo, curSconto1Now, curSconto2Now, curSconto3Now, curSc4, curSc5)
            Dim curPrzUnitScontatoIVA As Decimal
            curPrzUnitScontatoIVA = CalcImpostaRiga(curIVA, curPrzUnitScontato)

            Dim curUnitImportoTotIvato As Decimal = CalcImportoTotaleRiga(curPrzUnitScontato, curPrzUnitScontatoIVA)

            '*** 3)Ora calcolo i valori scontati unitari

            dgDettagli.Item("PrzUnitScontato", numRiga).Value = curPrzUnitScontato
            dgDettagli.Item("PrzUnitScontatoIvato", numRiga).Value = curUnitImportoTotIvato

            ' Totals are recomputed after every single row, so a loop over all rows ends with
            ' totals that include every line.
            Call CalcoloTotali()
            'Inserito 23/09/2016
            If Registra Then
                Call InserisciRateInCollection()
            Else
                Call RicalcolaSaldoPagamenti()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the discounts in cascade, each on the price left by the previous one, then
    ''' multiplies by the quantity. Example: 200 with 10 and 10 gives 180, then 162, which is 19%
    ''' off overall, not 20%. A zero discount leaves the price unchanged, and nothing is rounded.
    ''' </summary>
    Public Function CalcImportXQtaESconti(ByVal przUnitario As Decimal, ByVal qta As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal

        Dim przUnitScontatoNow1 As Decimal = przUnitario - (przUnitario * valSc1 / 100)
        Dim przUnitScontatoNow2 As Decimal = przUnitScontatoNow1 - (przUnitScontatoNow1 * valsc2 / 100)
        Dim przUnitScontatoNow3 As Decimal = przUnitScontatoNow2 - (przUnitScontatoNow2 * valsc3 / 100)
        Dim przUnitScontatoNow4 As Decimal = przUnitScontatoNow3 - (przUnitScontatoNow3 * valsc4 / 100)
        Dim przUnitScontatoNow5 As Decimal = przUnitScontatoNow4 - (przUnitScontatoNow4 * valsc5 / 100)

        '*** 2)SUCCESSIVAMENTE MOLTIPLICO QUALI IL VALORE FINORA SCONTATO PER LA QUANTITA RIGA:
        Dim przUnitFinoraScontato As Decimal = przUnitScontatoNow5
        Return qta * przUnitFinoraScontato
    End Function

    ''' <summary>
    ''' Looks up the VAT percentage for the code through SQL_RicavaAliqIva and returns taxable times
    ''' rate divided by 100, unrounded. Example: 171 at 22 gives 37.62; a rate of 0 gives 0.
    ''' </summary>
    Public Function CalcImpostaRiga(ByVal IntIDCodIva As Integer, ByVal valImponibileRiga As Decimal) As Decimal
        valImponibileRiga = valImponibileRiga

        Dim defAlofVatCleand As Decimal

        defAlofVatCleand = SQL_RicavaAliqIva(IntIDCodIva)

        Return Convert.ToDecimal(valImponibileRiga * defAlofVatCleand / 100)
    End Function

    ''' <summary>
    ''' Used both for the line gross total and for the gross discounted unit price.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(ByVal valImponibileRiga As Decimal, ByVal valImpostaRiga As Decimal) As Decimal
        Return valImponibileRiga + valImpostaRiga
    End Function

    ''' <summary>
    ''' Toggling net or gross entry changes which price column drives every line. So
    ''' SelezionaIvatoNonIvato runs first, then each row is recalculated. Totals and payments are
    ''' refreshed once per row, and the last pass leaves the final values.
    ''' </summary>
    Private Sub opzInsPrzIvato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzInsPrzIvato.Click
        Call SelezionaIvatoNonIvato()
        For M As Integer = 0 To dgDettagli.RowCount - 1
            Call CalcoliInDettagli(M)
        Next
    End Sub
End Class
