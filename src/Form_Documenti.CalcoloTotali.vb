Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Dim ncol_QtaConsegnata As Integer
    Dim ncol_QtaDaConsegnare As Integer

    Friend WithEvents lblTotQta As Label

    Public Sub CalcoliInDettagli(ByVal numRiga As Integer)
        Try
            'Calcoli in dettagli

            Dim riga As DataGridViewCell = dgDettagli.CurrentCell

            Dim Importo As Decimal
            Dim ImportoIva As Decimal
            Dim ImportoIvato As Decimal
            Dim Qta As Decimal
            Dim Sconto1 As Decimal
            Dim Sconto2 As Decimal
            Dim Sconto3 As Decimal
            Dim Sconto4 As Decimal
            Dim Sconto5 As Decimal
            Dim PrezzoNetto As Decimal
            Dim PrezzoLordo As Decimal
            Dim idArticolo As Integer
            Dim IdCodIva As Integer
            Dim QtaConseg As Single
            Dim QtaDaConseg As Single

            ' The article id and VAT code are read first because the "VISIONE" check below and the
            ' VAT calculations in both price modes depend on them.
            idArticolo = dgDettagli(nCol_IDarticolo, numRiga).Value
            IdCodIva = Convert.ToInt32(dgDettagli(nCol_IDCodIva, numRiga).Value)

            ' A document of type 1 with invoice type "VISIONE" that is being registered ticks
            ' Col_InVisione on every row whose article id is neither 0 nor 99. Rows with those two
            ' ids, and all rows in other documents, are left as they are.
            If Registra And intTipoDocumento = eTipoDoc.Ddt And strTipoFatt = "VISIONE" Then
                If idArticolo <> 0 And idArticolo <> 99 Then
                    dgDettagli("Col_InVisione", numRiga).Value = True
                End If
            End If

            ' Quantity and the five discounts are read the same way. An empty cell counts as 0,
            ' and 0 is written back into the grid. A lone "," or "-", as left part way through
            ' typing a number, also counts as 0 but stays in the cell. Example: a blank Sconto2
            ' becomes 0 both in the variable and in the grid.
            If VerificaLunghezzaNulla.Len2(dgDettagli(nCol_Quantità, numRiga).Value) Then
                If dgDettagli(nCol_Quantità, numRiga).Value.ToString = "," Then
                    Qta = 0
                ElseIf dgDettagli(nCol_Quantità, numRiga).Value.ToString = "-" Then
                    Qta = 0
                Else
                    Qta = dgDettagli(nCol_Quantità, numRiga).Value
                End If
            Else
                Qta = 0
                dgDettagli(nCol_Quantità, numRiga).Value = Qta
            End If
            If VerificaLunghezzaNulla.Len2(dgDettagli(nCol_Sconto1, numRiga).Value) Then
                If dgDettagli(nCol_Sconto1, numRiga).Value.ToString = "," Then
                    Sconto1 = 0
                ElseIf dgDettagli(nCol_Sconto1, numRiga).Value.ToString = "-" Then
                    Sconto1 = 0
                Else
                    Sconto1 = dgDettagli(nCol_Sconto1, numRiga).Value
                End If
            Else
                Sconto1 = 0
                dgDettagli(nCol_Sconto1, numRiga).Value = Sconto1
            End If
            If VerificaLunghezzaNulla.Len2(dgDettagli(nCol_Sconto2, numRiga).Value) Then
                If dgDettagli(nCol_Sconto2, numRiga).Value.ToString = "," Then
                    Sconto2 = 0
                ElseIf dgDettagli(nCol_Sconto2, numRiga).Value.ToString = "-" Then
                    Sconto2 = 0
                Else
                    Sconto2 = dgDettagli(nCol_Sconto2, numRiga).Value
                End If
            Else
                Sconto2 = 0
                dgDettagli(nCol_Sconto2, numRiga).Value = Sconto2
            End If
            If VerificaLunghezzaNulla.Len2(dgDettagli(nCol_Sconto3, numRiga).Value) Then
                If dgDettagli(nCol_Sconto3, numRiga).Value.ToString = "," Then
                    Sconto3 = 0
                ElseIf dgDettagli(nCol_Sconto3, numRiga).Value.ToString = "-" Then
                    Sconto3 = 0
                Else
                    Sconto3 = dgDettagli(nCol_Sconto3, numRiga).Value
                End If
            Else
                Sconto3 = 0
                dgDettagli(nCol_Sconto3, numRiga).Value = Sconto3
            End If
            If VerificaLunghezzaNulla.Len2(dgDettagli("Sconto4", numRiga).Value) Then
                If dgDettagli("Sconto4", numRiga).Value.ToString = "," Then
                    Sconto4 = 0
                ElseIf dgDettagli("Sconto4", numRiga).Value.ToString = "-" Then
                    Sconto4 = 0
                Else
                    Sconto4 = dgDettagli("Sconto4", numRiga).Value
                End If
            Else
                Sconto4 = 0
                dgDettagli("Sconto4", numRiga).Value = Sconto4
            End If
            If VerificaLunghezzaNulla.Len2(dgDettagli("Sconto5", numRiga).Value) Then
                If dgDettagli("Sconto5", numRiga).Value.ToString = "," Then
                    Sconto5 = 0
                ElseIf dgDettagli("Sconto5", numRiga).Value.ToString = "-" Then
                    Sconto5 = 0
                Else
                    Sconto5 = dgDettagli("Sconto5", numRiga).Value
                End If
            Else
                Sconto5 = 0
                dgDettagli("Sconto5", numRiga).Value = Sconto5
            End If

            ' PrezzoNetto is read in both modes but only drives the row when VAT-exclusive prices
            ' are entered. In that case it is also copied into the four-decimal price column, so
            ' that column follows the VAT-exclusive price.
            PrezzoNetto = dgDettagli(nCol_PrzIvaEscl, numRiga).Value

            If opzInsPrzIvato.Checked = False Then
                dgDettagli(nCol_PrzUnit4dec, numRiga).Value = PrezzoNetto

                'Calcolo importo per quantita

                Importo = CalcImportXQtaESconti(PrezzoNetto, Qta, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5)

                'Calcolo IVA della riga

                ImportoIva = CalcImpostaRiga(IdCodIva, Importo)

                'Calcolo totale ivato della riga

                ImportoIvato = CalcImportoTotaleRiga(Importo, ImportoIva)

            Else
                ' In VAT-inclusive mode, quantity and discounts are applied to the gross price to
                ' get the row total with VAT. scorporoIVA then removes the VAT for IdCodIva, and
                ' the VAT is taken as the difference, so taxable plus VAT equals the gross total
                ' exactly.
                PrezzoLordo = dgDettagli(ncol_PrzIvaIncl, numRiga).Value

                'Calcolo importo per quantita

                ImportoIvato = CalcImportXQtaESconti(PrezzoLordo, Qta, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5)

                'Scorporo IVA dall'imponibile
                Importo = Modulo_IvaPredefinita.scorporoIVA(ImportoIvato, IdCodIva)
                ImportoIva = ImportoIvato - Importo
            End If

            ' The same taxable amount goes into both nCol_TotImponibile and nCol_Importo.
            ' CalcoloTotali sums nCol_TotImponibile and re-derives VAT from it, and it reads
            ' ImportoIvato for the VAT-inclusive total.
            dgDettagli(nCol_TotImponibile, numRiga).Value = Importo

            dgDettagli(nCol_TotImposta, numRiga).Value = ImportoIva

            dgDettagli(nCol_Importo, numRiga).Value = Importo

            dgDettagli(ncol_ImportoIvato, numRiga).Value = ImportoIvato

            'Calcolo quantita da consegnare se vengo dal pulsante 'aggiorna consegne'

            If intTipoDocumento = eTipoDoc.OrdineAlFornitore Or intTipoDocumento = eTipoDoc.OrdiniCliente Then
                ' Only document types 4 and 5 get a remaining quantity, worked out as ordered
                ' minus delivered. Example: 10 ordered with 4 delivered leaves 6. More delivered
                ' than ordered gives a negative value.
                QtaConseg = dgDettagli(ncol_QtaConsegnata, numRiga).Value
                QtaDaConseg = Qta - QtaConseg
                dgDettagli(ncol_QtaDaConsegnare, numRiga).Value = QtaDaConseg
            End If

            'Calcolo percentuale di ricavo

            Dim Sconto As Decimal = 1
            Dim SpesaSingola As Decimal
            Dim ImpostaSingola As Decimal
            Dim SpesaSingolaIvata As Decimal
            Dim RicavoRiga As Decimal
            Dim PrzNetto As Decimal
            Dim PrzLordo As Decimal
            Dim ScontoSingolo1 As Decimal
            Dim ScontoSingolo2 As Decimal
            Dim ScontoSingolo3 As Decimal
            Dim ScontoSingolo4 As Decimal
            Dim ScontoSingolo5 As Decimal
            Dim CodIvaRiga As Decimal
            ' These prices and discounts are read again straight from the grid. By this point the
            ' grid holds 0 in any discount cell that was blank above.
            PrzNetto = dgDettagli(nCol_PrzIvaEscl, numRiga).Value
            PrzLordo = dgDettagli(ncol_PrzIvaIncl, numRiga).Value
            ScontoSingolo1 = dgDettagli(nCol_Sconto1, numRiga).Value
            ScontoSingolo2 = dgDettagli(nCol_Sconto2, numRiga).Value
            ScontoSingolo3 = dgDettagli(nCol_Sconto3, numRiga).Value
            ScontoSingolo4 = dgDettagli("Sconto4", numRiga).Value
            ScontoSingolo5 = dgDettagli("Sconto5", numRiga).Value
            CodIvaRiga = dgDettagli("IDCodIva", numRiga).Value

            ' Sconto, which holds 1, is passed where the quantity goes, so the result is the
            ' discounted price of a single unit. It is always built from the VAT-exclusive price,
            ' and the VAT for the row's code is then added to give the VAT-inclusive unit price.
            SpesaSingola = CalcImportXQtaESconti(PrzNetto, Sconto, ScontoSingolo1, ScontoSingolo2, ScontoSingolo3, ScontoSingolo4, ScontoSingolo5)

            ImpostaSingola = CalcImpostaRiga(Convert.ToInt32(CodIvaRiga), SpesaSingola)

            SpesaSingolaIvata = CalcImportoTotaleRiga(SpesaSingola, ImpostaSingola)

            dgDettagli("PrzUnitScontato", numRiga).Value = SpesaSingola
            dgDettagli("PrzUnitScontatoIvato", numRiga).Value = SpesaSingolaIvata

            Dim idTipoConto As Integer
            ' An account type of DBNull counts as 0, which means no margin is worked out for this
            ' row.
            If Not IsDBNull(dgDettagli(nCol_IDTipoConto, numRiga).Value) Then
                idTipoConto = dgDettagli(nCol_IDTipoConto, numRiga).Value
            Else
                idTipoConto = 0
            End If

            ' For rows with a nonzero account type, the margin is the discounted VAT-exclusive
            ' amount for the full quantity minus purchase price times quantity. A DBNull purchase
            ' price counts as 0. Example: an amount of 30 with purchase price 7 and quantity 3
            ' gives a margin of 30 - 21 = 9.
            If idTipoConto <> 0 Then
                Dim ld_PrzAcquisto As Decimal

                If Not IsDBNull(dgDettagli("prezzoAcquisto", numRiga).Value) Then
                    ld_PrzAcquisto = dgDettagli("prezzoAcquisto", numRiga).Value
                Else
                    ld_PrzAcquisto = 0
                End If

                ' SpesaSingola is reused here for the row's total purchase cost. Its unit-price
                ' value has already been written to PrzUnitScontato above.
                SpesaSingola = ld_PrzAcquisto * Qta

                RicavoRiga = CalcImportXQtaESconti(PrzNetto, Qta, ScontoSingolo1, ScontoSingolo2, ScontoSingolo3, ScontoSingolo4, ScontoSingolo5) - SpesaSingola

                dgDettagli("TotImponibileRicavo", numRiga).Value = RicavoRiga
            End If

            'Calcolo totali documento
            CalcoloTotali()

            ' Totals are refreshed before the payments step, so whichever payments routine runs
            ' sees the new document totals.
            If Registra = True Then
                InserisciRateInCollection(False, False)
            Else
                RicalcolaSaldoPagamenti()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calcoli in dettagli", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds every document total from all grid rows, the extra charge and the overall discount,
    ''' and writes the results to the total boxes. It then calls CalcolaProvvigioni. If an exception
    ''' occurs, the method stops, leaving the boxes filled so far updated and the rest unchanged.
    ''' </summary>
    Public Sub CalcoloTotali()
        Try
            Dim SpeseAccessorie As Decimal
            Dim AliqIva As Decimal
            Dim ImptoSpese As Decimal = 0
            Dim TotImposta As Decimal = 0

            ' Empty boxes count as 0. The VAT on the extra charge is charge times rate divided by
            ' 100. Example: a charge of 20 at 22 gives 4.4.
            If Len2(txtImportoSpese.Text) = 0 Then
                SpeseAccessorie = 0
            Else
                SpeseAccessorie = Convert.ToDecimal(txtImportoSpese.Text)
            End If

            If Len2(txtAliqIvaSpesa.Text) = 0 Then
                AliqIva = 0
            Else
                AliqIva = Convert.ToDecimal(txtAliqIvaSpesa.Text)
            End If

            ImptoSpese = Convert.ToDecimal(SpeseAccessorie * AliqIva / 100)

            Dim sc_Tot As Decimal

            ' The overall discount is a percentage read through Convert.ToSingle and held as
            ' Decimal. 0 means no overall discount.
            If Len2(txtScontoTot.Text) = 0 Then
                sc_Tot = 0
            Else
                sc_Tot = Convert.ToSingle(txtScontoTot.Text)
            End If

            Dim ImportoTot As Decimal = 0
            Dim IvaTot As Decimal = 0
            Dim TotImporto As Decimal = 0
            Dim TotIvato As Decimal = 0
            Dim TotImponibile As Decimal
            Dim iva As Decimal
            Dim tipoRiga As Integer = 0
            Dim IntCodiceIva As Integer
            Dim tipoConto As Integer
            Dim PrzAcquisto As Decimal
            Dim TotCosto As Decimal = 0
            Dim TotVenduto As Decimal = 0
            Dim PercRicavo As Decimal
            Dim TotRicavo As Decimal
            Dim Quantita As Decimal
            Dim TotQta As Decimal = 0

            Dim i As Integer
            For i = 0 To dgDettagli.RowCount - 1

                ' A DBNull VAT code or account type counts as 0 for this row.
                If Not IsDBNull(dgDettagli("IDCodIva", i).Value) Then
                    IntCodiceIva = dgDettagli("IDCodIva", i).Value
                Else
                    IntCodiceIva = 0
                End If
                If Not IsDBNull(dgDettagli(nCol_IDTipoConto, i).Value) Then
                    tipoConto = dgDettagli(nCol_IDTipoConto, i).Value
                Else
                    tipoConto = 0
                End If
                'calcolo ricavo prodotto
                If tipoConto <> 0 Then
                    ' Only rows with a nonzero account type add to cost (purchase price times
                    ' quantity) and to sold value (the row's taxable cell). Other rows stay out of
                    ' the margin figures but still count in the VAT totals.
                    If Not IsDBNull(dgDettagli(nCol_prezzoAcquisto, i).Value) Then
                        PrzAcquisto = dgDettagli(nCol_prezzoAcquisto, i).Value
                    Else
                        PrzAcquisto = 0
                    End If

                    Dim QtaVenduto As Decimal
                    If Not IsDBNull(dgDettagli("Quantità", i).Value) Then
                        QtaVenduto = dgDettagli("Quantità", i).Value
                    Else
                        QtaVenduto = 0
                    End If

                    TotCosto = TotCosto + (PrzAcquisto * QtaVenduto)
                    TotVenduto = TotVenduto + dgDettagli(nCol_TotImponibile, i).Value
                End If

                Dim ImportoRiga As Decimal
                ' TotImponibile holds only this row's taxable amount, while ImportoTot accumulates
                ' across rows. Row VAT is recomputed from the rate that SQL_RicavaAliqIva returns
                ' for the code, not read from the row's VAT cell. Example: 100 at rate 22 gives
                ' 22.
                If Len2(dgDettagli(nCol_TotImponibile, i).Value) Then ImportoRiga = dgDettagli(nCol_TotImponibile, i).Value Else ImportoRiga = 0
                TotImponibile = ImportoRiga

                Dim Aliquota As Decimal
                Dim ImportoIvato As Decimal

                Aliquota = Mod_TabCodiciIva.SQL_RicavaAliqIva(IntCodiceIva)

                iva = TotImponibile * Aliquota / 100

                If Len2(dgDettagli("ImportoIvato", i).Value) Then ImportoIvato = dgDettagli("ImportoIvato", i).Value Else ImportoIvato = 0

                TotIvato = TotIvato + ImportoIvato
                ImportoTot = ImportoTot + TotImponibile
                IvaTot = IvaTot + iva

                ' Rows of type 5 or 99 add nothing to the quantity total. All other rows add their
                ' Quantità value.
                tipoRiga = dgDettagli("IDTipologiaArt", i).Value
                If tipoRiga = 5 Or tipoRiga = 99 Then
                    Quantita = 0
                Else
                    Quantita = dgDettagli("Quantità", i).Value
                End If

                TotQta = TotQta + Quantita
            Next
            ' The extra charge counts as sold value with no cost. Example: rows selling 100 with
            ' cost 90, plus a charge of 20, give a margin of 30, which is 25% of 120.
            TotVenduto = TotVenduto + SpeseAccessorie

            TotRicavo = TotVenduto - TotCosto

            ' A sold value of 0 gives a margin percentage of 0 rather than dividing by zero.
            If TotVenduto <> 0 Then
                PercRicavo = (TotRicavo / TotVenduto) * 100
            Else
                PercRicavo = 0
            End If


            txtTotVenduto.Text = FormatNumber(TotVenduto, SQL_intNumDecTotDoc)
            txtTotCosto.Text = FormatNumber(TotCosto, SQL_intNumDecTotDoc)
            txtTotRicavo.Text = FormatNumber(TotRicavo, SQL_intNumDecTotDoc)
            txtTotPercRIcavo.Text = FormatNumber(PercRicavo, 2) & "%"

            ' The overall discount cuts the rows' taxable amount and VAT by sc_Tot percent but
            ' leaves the extra charge and its VAT whole. Example: rows with 100 taxable and 22
            ' VAT, a 10% discount and a charge of 20 carrying 4.4 VAT give a taxable total of 90 +
            ' 20 = 110 and VAT of 19.8 + 4.4 = 24.2.
            If sc_Tot = 0 Then
                TotImposta = IvaTot + ImptoSpese
                TotImporto = ImportoTot + SpeseAccessorie
            Else
                TotImposta = IvaTot - (IvaTot * (sc_Tot / 100)) + ImptoSpese
                TotImporto = ImportoTot - (ImportoTot * (sc_Tot / 100)) + SpeseAccessorie
            End If


            ' In VAT-exclusive mode, taxable and VAT are rounded to SQL_intNumDecTotDoc decimals
            ' through FormatNumber before being added. The shown total therefore equals the sum of
            ' the shown parts, as in 110 + 24.2 = 134.2.
            If opzInsPrzIvato.Checked = False Then
                TotImporto = FormatNumber(TotImporto, SQL_intNumDecTotDoc)
                TotImposta = FormatNumber(TotImposta, SQL_intNumDecTotDoc)
                TotIvato = TotImporto + TotImposta
                txtTotImponibile.Text = FormatNumber(TotImporto, SQL_intNumDecTotDoc)
                txtTotIVA.Text = FormatNumber(TotImposta, SQL_intNumDecTotDoc)
                txtTotIvato.Text = FormatNumber(TotIvato, SQL_intNumDecTotDoc)
            Else
                ' In VAT-inclusive mode, the grand total is the sum of the rows' ImportoIvato
                ' cells, cut by sc_Tot percent, plus the charge and its VAT. The VAT shown is that
                ' total minus the taxable amount, so it can differ from TotImposta, which is still
                ' used for the net payable below.
                TotIvato = TotIvato
                TotIvato = TotIvato - (TotIvato * sc_Tot / 100) + ImptoSpese + SpeseAccessorie
                TotImporto = FormatNumber(TotImporto, SQL_intNumDecTotDoc)
                TotImposta = FormatNumber(TotImposta, SQL_intNumDecTotDoc)
                txtTotIvato.Text = FormatNumber(TotIvato, SQL_intNumDecTotDoc)
                txtTotImponibile.Text = FormatNumber(TotImporto, SQL_intNumDecTotDoc)
                txtTotIVA.Text = FormatNumber(TotIvato - TotImporto, SQL_intNumDecTotDoc)
            End If
            lblTotQta.Text = "Tot. Qtà: " & FormatNumber(TotQta, SQL_intNumDecQta)

            Dim RitAccontoSuImp As Decimal
            Dim NettoAPagare As Decimal

            ' The withholding is a plain amount typed by the user, taken as 0 when the box is
            ' empty.
            If Len2(txtRitAccontoSuImp.Text) = 0 Then
                RitAccontoSuImp = 0
            Else
                RitAccontoSuImp = CDec(txtRitAccontoSuImp.Text)
            End If

            ' With suspended VAT, the net payable also drops the document VAT. Example: a total of
            ' 134.2 with 10 withheld and 24.2 VAT gives 100. Without it, the result is 124.2.
            If opzIvaSospesa.Checked = True Then
                NettoAPagare = TotIvato - RitAccontoSuImp
                NettoAPagare = NettoAPagare - TotImposta
                txtNettoAPagare.Text = FormatNumber(NettoAPagare, SQL_intNumDecTotDoc)
            Else
                NettoAPagare = TotIvato - RitAccontoSuImp
                txtNettoAPagare.Text = FormatNumber(NettoAPagare, SQL_intNumDecTotDoc)
            End If

            ' Commissions are calculated only after every total box has been written.
            CalcolaProvvigioni()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Calcolo totali", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog when a cell value
    ''' cannot be converted or committed.
    ''' </summary>
    Private Sub dgDettagli_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDettagli.DataError

    End Sub

    ''' <summary>
    ''' Copies the value of the cell just entered into txtValoreCella. It does nothing when the grid
    ''' has no rows.
    ''' </summary>
    Private Sub dgDettagli_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellEnter
        Try
            If dgDettagli.Rows.Count = 0 Then Exit Sub
            Dim riga As DataGridViewCell = dgDettagli.CurrentCell
            Dim numCol As Integer = riga.ColumnIndex
            Dim numRiga As Integer = riga.RowIndex

            ' Quantity, discount and package-count cells are shown unformatted after passing
            ' through a Single. Price and fixed-commission cells are formatted to SQL_intNumDecPrz
            ' decimals. Entering any other column leaves the box unchanged.
            If numCol = nCol_Quantità Or numCol = nCol_Sconto1 Or numCol = nCol_Sconto2 Or numCol = nCol_Sconto3 Or numCol = nCol_Sconto4 Or numCol = nCol_Sconto5 Or numCol = ncol_NumColli Then
                Dim IdValore As Single = dgDettagli(numCol, numRiga).Value
                txtValoreCella.Text = IdValore
            ElseIf numCol = nCol_PrzIvaEscl Then
                Dim IdValore As Decimal = dgDettagli(nCol_PrzIvaEscl, numRiga).Value
                txtValoreCella.Text = FormatNumber(IdValore, SQL_intNumDecPrz)
            ElseIf numCol = ncol_PrzIvaIncl Then
                Dim IdValore As Decimal = dgDettagli(ncol_PrzIvaIncl, numRiga).Value
                txtValoreCella.Text = FormatNumber(IdValore, SQL_intNumDecPrz)
            ElseIf numCol = ncol_ProvvigioneFissa Then
                Dim IdValore As Decimal = dgDettagli(ncol_ProvvigioneFissa, numRiga).Value
                txtValoreCella.Text = FormatNumber(IdValore, SQL_intNumDecPrz)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
