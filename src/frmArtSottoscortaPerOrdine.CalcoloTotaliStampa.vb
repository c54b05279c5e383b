Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes the stored totals of document intIDDoc from its detail lines and writes them back
    ''' with a single UPDATE. Any exception ends the method with a message, and since the UPDATE is the
    ''' last step, a failure while reading lines leaves the stored totals as they were.
    ''' </summary>
    Public Sub CalcoloTotaliDoc(intIDDoc As Integer)
        Try

            Dim dcmTotcosto As Decimal
            Dim dcmTotImposta As Decimal
            Dim dcmTotImponibile As Decimal
            Dim dcmTotVenduto As Decimal


            Dim dcmPrz As Decimal
            Dim dcmTotRiga As Decimal
            Dim dcmTotImpRiga As Decimal

            Dim dcmTotScontoValore As Decimal
            Dim dcmTotScontoPerc As Decimal
            Dim dcmTotAlCliente As Decimal

            Dim dcmTotDocScoValore As Decimal
            Dim dcmTotDocScoPerc As Decimal
            Dim dcmTotVentutoDoc As Decimal


            Dim DocConPrzIvati As Boolean
            ' The VAT-inclusive flag read here chooses, at the end, whether the gross total is
            ' built from the rounded taxable plus tax or from the summed CalcoloIVA results.
            DocConPrzIvati = cl.sqlScalar_bit("SELECT DocConPrzIvati FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            Dim Strsql As String = "SELECT IDCodiceIva, IDTipoConto, PrezzoAcquisto, Quantità, TotaleImponibile,IDTipologiaArticolo FROM TabDocumenti_Dettaglio WHERE IDDocumento = '" & intIDDoc & "'"
            ' CommandBehavior.CloseConnection ties the connection's lifetime to this reader, so
            ' closing the reader also closes the connection opened for it.
            Dim ReadRecord As SqlClient.SqlDataReader = cl._command_for_SqlDataReader(Strsql, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
            Dim intIDcodiceIva As Integer
            Dim intIDTipoConto As Integer
            Dim dcmAliquotaIVa As Decimal
            Dim dcmImposta As Decimal

            Try
            Do While ReadRecord.Read
                ' A DBNull VAT code or account type is treated as 0; for the account type, this
                ' excludes the line from the cost and sold sums below.
                If ReadRecord("IDCodiceIva") Is DBNull.Value Then
                    intIDcodiceIva = 0
                Else
                    intIDcodiceIva = ReadRecord("IDCodiceIva")
                End If
                If ReadRecord("IDTipoConto") Is DBNull.Value Then
                    intIDTipoConto = 0
                Else
                    intIDTipoConto = ReadRecord("IDTipoConto")
                End If

                ' Only lines with an account type feed the cost (purchase price times quantity)
                ' and sold (stored taxable) totals used for the margin after the loop. A DBNull
                ' purchase price, quantity or taxable here fails the conversion and ends in the
                ' catch, so nothing is saved.
                If intIDTipoConto <> 0 Then
                    dcmPrz = ReadRecord("PrezzoAcquisto")
                    Dim QTa As Decimal = ReadRecord("Quantità")
                    Dim dcmImpRiga As Decimal = ReadRecord("TotaleImponibile")

                    dcmTotcosto = dcmTotcosto + (dcmPrz * QTa)
                    dcmTotVenduto = dcmTotVenduto + dcmImpRiga
                End If

                ' Every line, with or without an account type, contributes its stored taxable
                ' amount to the document taxable total.
                Dim dcmTotaleImponibile As Decimal = ReadRecord("TotaleImponibile")

                dcmTotImpRiga = dcmTotaleImponibile
                ' The rate is looked up once per line from its VAT code. For example, a taxable
                ' amount of 200 with a rate of 22 gives a line tax of 200 * 22 / 100 = 44.
                dcmAliquotaIVa = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDcodiceIva)
                dcmTotRiga = (dcmTotImpRiga * dcmAliquotaIVa) / 100

                ' CalcoloIVA's result is summed separately into dcmImposta, which is used only
                ' when the document has VAT-inclusive prices.
                Dim dcmImposta2 As Decimal = CalcoloIVA(dcmTotaleImponibile, intIDcodiceIva)

                dcmImposta = dcmImposta + dcmImposta2
                dcmTotImponibile = dcmTotImponibile + dcmTotImpRiga
                dcmTotImposta = dcmTotImposta + dcmTotRiga

                ' 18/12/2017  ----------------------------------------------------------------------
                ' se articolo è un Diario (Idtipologia = 5) e un obiettivo (id = 99) la quantita non
                ' deve essere presa in  considerazzione quando si inserisce il campo Qta sull'evasione
                Dim dcmDiarioObiettivoQta As Decimal, intTipogliaArt As Integer
                ' A missing article type counts as 0, which is not 5 or 99, so that line's
                ' quantity is counted.
                If ReadRecord("IDTipologiaArticolo") Is DBNull.Value = True Then
                    intTipogliaArt = 0
                Else
                    intTipogliaArt = ReadRecord("IDTipologiaArticolo")
                End If
                ' `And` evaluates both tests; the quantity is added unless the type is 5 or 99, in
                ' which case 0 is added.
                If intTipogliaArt <> 5 And intTipogliaArt <> 99 Then
                    dcmDiarioObiettivoQta = ReadRecord("Quantità")
                Else
                    dcmDiarioObiettivoQta = 0
                End If
                dcmTotVentutoDoc = dcmTotVentutoDoc + dcmDiarioObiettivoQta
                '-----------------------------------------------------------------------
            Loop
            Finally
                ReadRecord.Close()
            End Try

            dcmTotVenduto = dcmTotVenduto
            ' dcmTotScontoValore is sold minus cost. For example, sold 150 and cost 100 give 50,
            ' and the percentage on the next lines is 50 / 150 * 100 = 33.33…. The check prevents
            ' division by zero when nothing was sold.
            dcmTotScontoValore = dcmTotVenduto - dcmTotcosto
            If dcmTotVenduto <> 0 Then
                dcmTotScontoPerc = (dcmTotScontoValore / dcmTotVenduto) * 100
            End If

            If dcmTotDocScoPerc = 0 Then
                dcmTotImposta = dcmTotImposta
                dcmTotImponibile = dcmTotImponibile
            Else
                dcmTotImposta = dcmTotImposta - (dcmTotImposta * (dcmTotDocScoPerc / 100))
                dcmTotImponibile = dcmTotImponibile - (dcmTotImponibile * (dcmTotDocScoPerc / 100))
            End If

            Dim DcmTotDoc As Decimal
            ' Without VAT-inclusive prices, the taxable and tax totals are rounded first and then
            ' added, so the saved gross equals the sum of the two saved parts. FormatNumber
            ' returns text, which is converted back to Decimal on assignment.
            If DocConPrzIvati = False Then
                dcmTotImponibile = FormatNumber(dcmTotImponibile, SQL_intNumDecTotDoc)
                dcmTotImposta = FormatNumber(dcmTotImposta, SQL_intNumDecTotDoc)
                DcmTotDoc = dcmTotImponibile + dcmTotImposta
            Else
                ' With VAT-inclusive prices, the gross total comes from the summed CalcoloIVA
                ' results, not from the rounded taxable plus tax; those two are still rounded for
                ' their own columns.
                DcmTotDoc = dcmImposta
                DcmTotDoc = DcmTotDoc - ((DcmTotDoc * dcmTotDocScoPerc) / 100)
                dcmTotImponibile = FormatNumber(dcmTotImponibile, SQL_intNumDecTotDoc)
                dcmTotImposta = FormatNumber(dcmTotImposta, SQL_intNumDecTotDoc)
            End If


            Dim StrSQLtotaliDoc As String = "UPDATE TabDocumenti SET" &
            "[TotaleImponibile] = @TotaleImponibile " &
            ",[TotaleIVA] = @TotaleIVA " &
            ",[TotaleIvato] = @TotaleIvato " &
            ",[NettoAPagare] = @NettoAPagare " &
            "WHERE IDDocumento = @IDDocumento"
            Dim CmdTotaliDoc As SqlClient.SqlCommand = cl._command_for_SqlCommand(StrSQLtotaliDoc)
            CmdTotaliDoc.Parameters.AddWithValue("@TotaleImponibile", dcmTotImponibile)
            CmdTotaliDoc.Parameters.AddWithValue("@TotaleIVA", dcmTotImposta)
            ' Gross total and net payable are written with the same value, so the two columns
            ' always match after this method.
            CmdTotaliDoc.Parameters.AddWithValue("@TotaleIvato", DcmTotDoc)
            CmdTotaliDoc.Parameters.AddWithValue("@NettoAPagare", DcmTotDoc)
            CmdTotaliDoc.Parameters.AddWithValue("@IDDocumento", intIDDoc)
            ' The command's connection is opened and closed explicitly around the single
            ' ExecuteNonQuery.
            CmdTotaliDoc.Connection.Open()
            Try
                CmdTotaliDoc.ExecuteNonQuery()
            Finally
                CmdTotaliDoc.Connection.Close()
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies up to three percentage discounts in cascade, each on the price left by the previous
    ''' one, then multiplies by quantity. For example, price 100 with discounts 10, 5 and 0 and
    ''' quantity 2 gives 100 → 90 → 85.5 → 85.5, so the result is 171 (adding the discounts to 15%
    ''' would give 170). Only the unit price is rounded, to SQL_intNumDecPrz digits with
    ''' Math.Round's default banker's rounding; the result is not rounded. A zero discount leaves
    ''' the price unchanged.
    ''' </summary>
    Public Function CalcImponibileRiga(przUnitario As Decimal, qta As Decimal, valSc1 As Decimal, valsc2 As Decimal, valsc3 As Decimal) As Decimal
        przUnitario = Math.Round(przUnitario, SQL_intNumDecPrz)
        Dim dcmPrzSc1 = przUnitario - ((przUnitario * valSc1) / 100)
        Dim dcmPrzSc2 = dcmPrzSc1 - ((dcmPrzSc1 * valsc2) / 100)
        Dim dcmPrzSc3 As Decimal = Convert.ToDecimal(dcmPrzSc2 - ((dcmPrzSc2 * valsc3) / 100))
        Dim dcmImponibileRiga As Decimal = qta * dcmPrzSc3
        Return dcmImponibileRiga
    End Function


    ''' <summary>
    ''' Both print radio buttons route to the same method, so either click brings the companion
    ''' option up to date.
    ''' </summary>
    Private Sub opzMostraAnteprimaOrdine_Click(sender As Object, e As EventArgs) Handles opzMostraAnteprimaOrdine.Click
        IMpostaStampaAnteprima()
    End Sub

    Private Sub opzStampaOrdineSenzaAnteprima_Click(sender As Object, e As EventArgs) Handles opzStampaOrdineSenzaAnteprima.Click
        IMpostaStampaAnteprima()
    End Sub

    ''' <summary>
    ''' Passes False for opzStampaOrdineSenzaAnteprima when the preview option is checked and True
    ''' otherwise.
    ''' </summary>
    Public Sub IMpostaStampaAnteprima()
        If opzMostraAnteprimaOrdine.Checked = True Then
            _Agg_StatoCheckBox("opzStampaOrdineSenzaAnteprima", "", False)
        Else
            _Agg_StatoCheckBox("opzStampaOrdineSenzaAnteprima", "", True)
        End If
    End Sub

    ''' <summary>
    ''' Shows totals for the ticked grid rows only, summing each row's stored taxable and tax cells
    ''' rather than recomputing them from price and discounts. Nothing is written to the text boxes
    ''' until the loop ends, so a cell that fails to convert leaves every displayed total unchanged.
    ''' </summary>
    Public Sub CalcoloTotali()
        Try
            Dim dcmTotImposta As Decimal
            Dim dcmTotImponibile As Decimal
            Dim dcmTotBollo As Decimal


            Dim dcmTotCosto As Decimal
            Dim dcmTotRicavo As Decimal

            Dim dcmImpreg As Decimal

            Dim TotRigaImposta As Decimal
            Dim TotRigaImponibile As Decimal
            Dim valScPerc As Single
            Dim TotQta As Single


            dcmTotRicavo = 0
            dcmTotCosto = 0
            ' With both operands zero, dcmImpreg evaluates to 0, so the additions at the branch
            ' below leave the sums as they are.
            dcmImpreg = Convert.ToDecimal((dcmTotRicavo * dcmTotCosto) / 100)

            Dim dcmTotScoperc As Decimal = 0

            Dim conta As Integer
            For conta = 0 To dgDettagli.RowCount - 1

                ' Unticked rows are skipped entirely; they add nothing to the amounts or to the
                ' quantity.
                If dgDettagli("Col_SelezionaInDg", conta).Value = True Then

                    Dim prezzoAcq As Decimal = dgDettagli("prezzoAcquisto", conta).Value
                    Dim TotImpRiga As Decimal = dgDettagli("TotaleImponibile", conta).Value
                    Dim TotImpostaRiga As Decimal = dgDettagli("TotaleImposta", conta).Value

                    Dim QtaRiga As Single = dgDettagli("Quantità", conta).Value
                    TotRigaImponibile = TotRigaImponibile + TotImpRiga
                    TotRigaImposta = TotRigaImposta + TotImpostaRiga
                    TotQta = TotQta + QtaRiga

                End If

            Next


            If dcmTotScoperc = 0 Then
                TotRigaImposta = TotRigaImposta + dcmImpreg
                TotRigaImponibile = TotRigaImponibile + dcmTotRicavo
            Else
                TotRigaImposta = TotRigaImposta - (TotRigaImposta * (dcmTotScoperc / 100)) + dcmImpreg
                TotRigaImponibile = TotRigaImponibile - (TotRigaImponibile * (dcmTotScoperc / 100)) + dcmTotRicavo
            End If

            txtTotImponibile.Text = FormatNumber(TotRigaImponibile, SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(TotRigaImposta, SQL_intNumDecTotDoc)

            Dim dcmToTDoc As Decimal
            ' The gross total is computed from the already rounded texts so that the displayed
            ' gross equals the displayed parts. For example, taxable 100.004 and tax 22.004 at two
            ' decimals show 100.00 and 22.00, giving 122.00, whereas adding unrounded values would
            ' give 122.008, shown as 122.01. Text is parsed back under the same current culture
            ' that FormatNumber used.
            dcmToTDoc = Convert.ToDecimal(txtTotImponibile.Text) + Convert.ToDecimal(txtTotIVA.Text)
            txtTotIvato.Text = FormatNumber(dcmToTDoc, SQL_intNumDecTotDoc)


            Dim dcmNettoAPagare As Decimal
            ' Net payable is the gross total with no further deduction.
            dcmNettoAPagare = dcmToTDoc

            txtNettoAPagare.Text = FormatNumber(dcmNettoAPagare, SQL_intNumDecTotDoc)


            ' Quantity uses its own decimal setting, SQL_intNumDecQta, not the one used for
            ' document amounts.
            lblTotQta.Text = "Tot. Qtà: " & FormatNumber(TotQta, SQL_intNumDecQta)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Manual recalculation of the on-screen totals from the current ticks.
    ''' </summary>
    Private Sub btnRicalcola_Click(sender As Object, e As EventArgs) Handles btnRicalcola.Click
        CalcoloTotali()
    End Sub

    Private Sub dgDettagli_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellClick
        ' With no rows, or on a click in a column header, the handler exits first.
        If dgDettagli.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub

        Dim intCurrentRowDg As Integer = e.RowIndex
        Dim intCurrenColumnDg As Integer = e.ColumnIndex


        ' Reacts only when the clicked cell is in the selection checkbox column; clicks on other
        ' columns change nothing here.
        If dgDettagli.Rows(intCurrentRowDg).Cells("Col_SelezionaInDg").ColumnIndex = intCurrenColumnDg Then

            Dim NewVal As Boolean
            ' A DBNull or False value becomes True and anything else becomes False. The value is
            ' set directly so that CalcoloTotali sees the new state in the same click.
            If dgDettagli("Col_SelezionaInDg", intCurrentRowDg).Value Is DBNull.Value = True OrElse dgDettagli("Col_SelezionaInDg", intCurrentRowDg).Value = False Then
                NewVal = True
                dgDettagli("Col_SelezionaInDg", intCurrentRowDg).Value = NewVal
            Else
                NewVal = False
                dgDettagli("Col_SelezionaInDg", intCurrentRowDg).Value = NewVal
            End If

            CalcoloTotali()

        End If
    End Sub

    ''' <summary>
    ''' Routes a double click to the dialog tied to the clicked column. Each block compares the
    ''' current column index with the index FnumCol returns for a column name, and also requires
    ''' that cell to be selected. Any exception is shown to the user as a message.
    ''' </summary>
    Private Sub dgDettagli_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellDoubleClick
        Try
            If dgDettagli.Rows.Count = 0 Then Exit Sub

            Dim curCell As DataGridViewCell = dgDettagli.CurrentCell
            Dim curCol As Integer = curCell.ColumnIndex
            Dim curRow As Integer = curCell.RowIndex

            Dim ColScontiPerc As Integer = FnumCol(dgDettagli, "StoricoSconti")
            Dim ColImgModificato As Integer = FnumCol(dgDettagli, "col_ModArticolo")

            Dim intIDartDett As Integer
            ' The article type is read before any column check, so a DBNull here fails the
            ' conversion and reaches the message box whichever column was clicked.
            Dim intTipologiaArt As Integer = dgDettagli("IDTipologiaArt", curRow).Value

            '##############################
            'Gestione colonna listino
            '##############################
            If curCol = FnumCol(dgDettagli, "ModListino") Then
                If dgDettagli.Rows(curRow).Cells("ModListino").Selected = True Then
                    intIDartDett = dgDettagli("IDarticolo", curRow).Value
                    Dim intIDcodiva As Integer = dgDettagli("IDCodIva", curRow).Value

                    ' Before each dialog opens, the row's background is reset to white.
                    dgDettagli.Rows(curRow).DefaultCellStyle.BackColor = Color.White

                    ' The price-list dialog opens only for a row with a non-zero article id. It
                    ' receives this form, the article, its VAT code and the row index, which is
                    ' the only link it is given to the line being edited.
                    If intIDartDett <> 0 Then
                        Dim C1 As New frmModListini With {.Owner = Me}
                        C1.Inizializza(Me, intIDartDett, intIDcodiva, curRow)
                        C1.ShowDialog()
                    Else
                        Exit Sub
                    End If
                End If
            End If


            '##############################
            'Gestione colonna aliquota iVA
            '##############################
            If curCol = FnumCol(dgDettagli, "AliquotaIVA") Then
                If dgDettagli.Rows(curRow).Cells("AliquotaIVA").Selected = True Then
                    Dim intIDcodiva As Integer = dgDettagli("IDCodIva", curRow).Value

                    dgDettagli.Rows(curRow).DefaultCellStyle.BackColor = Color.White

                    ' The VAT-rate dialog opens for any row, with no article check. It is seeded
                    ' with the row's current VAT code.
                    Dim C1 As New frmModAliquote With {.Owner = Me}
                    C1.Inizializza(Me, intIDcodiva, curRow)
                    C1.ShowDialog()

                End If
            End If

            '##############################
            'Gestione CentroCosto
            '##############################
            If curCol = FnumCol(dgDettagli, "CentroDiCosto") Then
                If dgDettagli.Rows(curRow).Cells("CentroDiCosto").Selected = True Then
                    Dim intIDCentroCosto As Integer = dgDettagli.Rows(curRow).Cells("IDCentroDiCosto").Value
                    intIDartDett = dgDettagli.Rows(curRow).Cells("IDarticolo").Value
                    intTipologiaArt = dgDettagli.Rows(curRow).Cells("IDTipologiaArt").Value

                    dgDettagli.Rows(curRow).DefaultCellStyle.BackColor = Color.White
                    ' Rows of type 99 never open the cost-centre dialog; every other type opens it
                    ' seeded with the row's current cost-centre id.
                    If intTipologiaArt <> 99 Then
                        Dim C1 As New frmModCntCosto With {.Owner = Me}
                        C1.Inizializza(Me, intIDCentroCosto, curRow)
                        C1.ShowDialog()
                    Else
                        Exit Sub
                    End If
                End If
            End If

            '##############################
            'Gestione Tipologia Conto
            '##############################
            If curCol = FnumCol(dgDettagli, "colTipoConto") Then
                If dgDettagli.Rows(curRow).Cells("colTipoConto").Selected = True Then
                    Dim intIDtipoConto As Integer = dgDettagli.Rows(curRow).Cells("IDTipoConto").Value
                    dgDettagli.Rows(curRow).DefaultCellStyle.BackColor = Color.White

                    ' Rows with account type 0 do not open the dialog. Otherwise the account-type
                    ' dialog is loaded, shows its choose button, is given this form and the row
                    ' index, and has its type filter preset to "Ricavo".
                    If intIDtipoConto <> 0 Then
                        Dim C1 As New DlgTipoConto With {.Owner = Me}
                        C1.VisualizzaDati(Nothing)
                        C1.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
                        C1.btnScegli.Visible = True
                        C1.FormChiamante = Me
                        C1.numRIgaDgFormChiamante = curRow
                        C1.cmbTipologia.Text = "Ricavo"
                        C1.ShowDialog()
                    Else
                        Exit Sub
                    End If
                End If
            End If

            '##############################
            'Gestione Magazzino
            '##############################
            If curCol = FnumCol(dgDettagli, "Magazzino") Then
                If dgDettagli.Rows(curRow).Cells("Magazzino").Selected = True Then
                    Dim intIDmag As Integer = dgDettagli("colIDMagazzino", curRow).Value
                    intIDartDett = dgDettagli.Rows(curRow).Cells("IDarticolo").Value

                    dgDettagli.Rows(curRow).DefaultCellStyle.BackColor = Color.White
                    ' The warehouse dialog needs a non-zero article id and starts from the row's
                    ' current warehouse id.
                    If intIDartDett <> 0 Then
                        Dim C1 As New frmModMagazzini With {.Owner = Me}
                        C1.Inizializza(Me, intIDmag, curRow)
                        C1.ShowDialog()
                    Else
                        Exit Sub
                    End If
                End If
            End If

            '################################
            'Gestione fornitore riferimento
            '################################
            If curCol = FnumCol(dgDettagli, "NomeFornitoreRif") Then
                If dgDettagli.Rows(curRow).Cells("NomeFornitoreRif").Selected = True Then
                    intIDartDett = dgDettagli.Rows(curRow).Cells("IDarticolo").Value
                    intTipologiaArt = dgDettagli.Rows(curRow).Cells("IDTipologiaArt").Value

                    dgDettagli.Rows(curRow).DefaultCellStyle.BackColor = Color.White
                    ' With an article id, only types 0 and 4 open the reference-supplier dialog;
                    ' other types do nothing. Rows without an article open the service dialog, and
                    ' only when the type is 5.
                    If intIDartDett <> 0 Then
                        If intTipologiaArt = 0 Or intTipologiaArt = 4 Then
                            Dim C1 As New frmModFornRif With {.Owner = Me}
                            C1.Inizializza(Me, intIDartDett, curRow)
                            C1.ShowDialog()
                        End If
                    Else 'servizi
                        If intTipologiaArt = 5 Then
                            Dim intIDFornitore As Integer
                            Dim strNomeFornitore As String
                            ' A DBNull or empty supplier id is treated as no supplier: id 0 and a
                            ' blank name.
                            If IsDBNull(dgDettagli("IdFornRiferimento", curRow).Value) = True OrElse Len2(dgDettagli("IdFornRiferimento", curRow).Value) = 0 Then
                                intIDFornitore = 0
                                strNomeFornitore = ""
                            Else
                                intIDFornitore = dgDettagli("IdFornRiferimento", curRow).Value
                                strNomeFornitore = Trim(dgDettagli("NomeFornitoreRif", curRow).Value)
                            End If

                            Dim dcmImportoCompenso As Decimal
                            ' A missing or empty fee amount is treated as 0.
                            If IsDBNull(dgDettagli("col_ImportoCompenso", curRow).Value) = True OrElse Len2(dgDettagli("col_ImportoCompenso", curRow).Value) = 0 Then
                                dcmImportoCompenso = 0
                            Else
                                dcmImportoCompenso = dgDettagli("col_ImportoCompenso", curRow).Value
                            End If

                            ' The service dialog is seeded entirely from the row's cells:
                            ' description, unit, supplier, account type, VAT code, the
                            ' four-decimal unit price as the amount, the fee and the paid flag.
                            Dim dcmImporto As Decimal = dgDettagli("PrzUnit4dec", curRow).Value
                            Dim C1 As New frmModServizi With {
                            .Owner = Me,
                            ._numRIga = curRow,
                            .strDescrizione = dgDettagli("Descrizione", curRow).Value,
                            .strUM = dgDettagli("UnitàM", curRow).Value,
                            .strFornitoreServizio = strNomeFornitore,
                            .intIDFornitoreServizio = intIDFornitore,
                            .intIDTipoCOnto = dgDettagli("IDTipoConto", curRow).Value,
                            .intIDCOdIva = dgDettagli("IDCodIva", curRow).Value,
                            .valImporto = dcmImporto,
                            .valCOmpenso = dcmImportoCompenso,
                            .bitSaldato = dgDettagli("col_CompSaldato", curRow).Value
                        }
                            C1.ShowDialog()
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Unlike CalcoloTotali, this handler reports failures to the user instead of
            ' ignoring them.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
