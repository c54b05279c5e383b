Imports Microsoft.Win32
Partial Public Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the stored partial-payment details for the current document and payment with the
    ''' contents of dgDettParziali. The DELETE text covers every TabPagamentiDettagli row matching
    ''' both IDs, and then one Ins_TabPagamentiDettagli call per grid row adds them back. Deleting
    ''' first keeps repeated saves from stacking copies of the same details, and an empty grid
    ''' leaves no detail rows at all.
    ''' </summary>
    Private Sub AggiornaTabPagamentiDettagli()
        Dim ddoc_Pag As DateTime
        Dim ddor_descr As String
        Dim ddor_pag As Decimal

        ' Every row is converted once before the delete, so text that is not a date or number
        ' throws while the stored details are still in place.
        For Each riga As DataGridViewRow In dgDettParziali.Rows
            ddoc_Pag = CDate(riga.Cells("col_DataPagamento").Value)
            ddor_pag = CDec(riga.Cells("col_ImportoPagato").Value)
        Next

        ' Both IDs are concatenated as integers. With _IDDocumento 15 and _IDPagamento 3 the
        ' condition reads IDDocumento = 15 AND IDPagamento = 3.
        cl._sql_comando("DELETE FROM TabPagamentiDettagli WHERE IDDocumento = " & _IDDocumento & " AND IDPagamento = " & _IDPagamento, "")

        ' Rows are visited in grid order, so the inserts follow the order the user sees.
        For Each riga As DataGridViewRow In dgDettParziali.Rows
            ' CDate and CDec turn a Nothing cell into the default date and 0. Text that is not a
            ' date or number was already rejected by the loop before the delete.
            ddoc_Pag = CDate(riga.Cells("col_DataPagamento").Value)
            ' Assigned without conversion, so a Nothing description cell passes Nothing on to the
            ' insert.
            ddor_descr = riga.Cells("col_DescrizionePagamento").Value
            ddor_pag = CDec(riga.Cells("col_ImportoPagato").Value)

            ' Each insert carries the same payment and document IDs the delete used, so the next
            ' call to this method removes exactly these rows again.
            Ins_TabPagamentiDettagli(_IDPagamento, ddoc_Pag, ddor_descr, ddor_pag, _IDDocumento)
        Next
    End Sub

    ''' <summary>
    ''' Copies the dialog's values into row txtNumRiga of the owner's dgRatePagamenti. All input is
    ''' first read and checked into locals, so a bad cheque date exits before any owner cell
    ''' changes. txtIDTipoDoc then picks the owner type: 2, 12 or 7 is Form_Documenti, 3 is
    ''' Form_RegFatture, 13 is Form_RegNCreditoForn, 8 is VBTouch_Screen or Form_Documenti, and 10
    ''' or 14 is Form_FattCaricoMagazzino. Any other value writes nothing. Owner must really be the
    ''' matching form, or CType throws InvalidCastException.
    ''' </summary>
    Public Sub Modificapagamento()
        ' dData holds the instalment amount from txtImporto, dSaldoDato the amount already paid
        ' and dSaldoAvere the amount still due.
        Dim dData, dTotDare, dSaldoDato, dSaldoAvere As Decimal
        Dim intNumRiga, intconto As Integer
        Dim bitStatoSaldo As Boolean
        Dim dDataPagamento As DateTime
        Dim strDataPagamento, strDataScadenza, strDataVersAssegni As String

        ' Convert.ToInt32 throws FormatException on empty or non-numeric text, so a valid row
        ' number is a precondition of the whole method.
        intNumRiga = Convert.ToInt32(txtNumRiga.Text)

        ' A deposit has no separate due date, so the payment-date picker's text stands in as the
        ' due date too.
        If bitAcconto = True Then
            strDataScadenza = dteDataPagamento.Text
        Else
            ' DateTimePicker.Text follows the picker's display format, unlike strDataPagamento,
            ' which is formatted explicitly below.
            strDataScadenza = dteDataScadenza.Text
        End If

        If opzStatoSaldo.Checked = True Then
            ' Value is read only when the paid box is ticked, so an unpaid instalment never picks
            ' up the picker's current date.
            dDataPagamento = dteDataPagamento.Value
            ' The "/" in a custom .NET format becomes the current culture's date separator, giving
            ' a two-digit day and month and a four-digit year.
            strDataPagamento = dDataPagamento.ToString("dd/MM/yyyy")
        Else
            ' This empty string is never written to a grid: the unpaid branches clear
            ' dgDataPagamento with Nothing instead.
            strDataPagamento = ""
        End If

        ' Blank text means no bank account was chosen and is stored as account 0. The company bank
        ' ID below follows the same rule.
        If Len2(txtIDConto.Text) = 0 Then
            intconto = 0
        Else
            intconto = Convert.ToInt32(txtIDConto.Text)
        End If

        ' Chooses the owner branch further down. A value outside the listed types leaves the owner
        ' grid unchanged without any message.
        Dim intTipodoc As Integer = Convert.ToInt32(txtIDTipoDoc.Text)

        Dim intIDBankAzienda As Integer
        If Len2(txtIDBancaNs.Text) = 0 Then
            intIDBankAzienda = 0
        Else
            intIDBankAzienda = Convert.ToInt32(txtIDBancaNs.Text)
        End If

        Dim bitAssegnoIncassato As Boolean
        ' Only these two exact texts enable the cheque fields. For every other payment type the
        ' cheque date is empty and the cashed flag False.
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then

            ' This check runs before any owner cell is written, so exiting here leaves the owner
            ' grid untouched and puts the cursor back on the date box.
            If VerificaInserimentoData(txtDataVersAssegno.Text) = True Then
                ' A mask that shows only its separators means no date was typed. It is saved as an
                ' empty string rather than as the literal separators.
                If txtDataVersAssegno.Text = "  /  /" Then
                    strDataVersAssegni = ""
                Else
                    strDataVersAssegni = Trim(txtDataVersAssegno.Text)
                End If
            Else
                MessageBoxAutoClose.Show("Data versamento assegni errata", "Errore")
                txtDataVersAssegno.Focus()
                Exit Sub
            End If

            If chkAssegnoIncassato.Checked = True Then
                bitAssegnoIncassato = True
            Else
                bitAssegnoIncassato = False
            End If

        Else
            ' Clearing both cheque values for non-cheque types overwrites any cheque data the
            ' owner row held from an earlier edit.
            strDataVersAssegni = ""

            bitAssegnoIncassato = False

        End If


        ' Blank paid and instalment amounts both count as 0. Convert.ToDecimal parses with the
        ' current culture, so "1.234,50" reads as 1234.5 under Italian settings.
        If Len2(txtImportoSaldato.Text) = 0 Then
            dSaldoDato = 0
        Else
            dSaldoDato = Convert.ToDecimal(txtImportoSaldato.Text)
        End If

        If Len2(txtImporto.Text) = 0 Then
            dData = 0
        Else
            dData = Convert.ToDecimal(txtImporto.Text)
        End If

        ' Unlike the two amounts above, this one has no blank check.
        dSaldoAvere = Convert.ToDecimal(txtImportoResiduo.Text)
        ' The two radio states are copied as two separate booleans into dgEntrata and dgUscita
        ' rather than as one value.
        Dim booleanEntrata As Boolean = opzEntrata.Checked
        Dim booleanUscita As Boolean = opzUscita.Checked

        ' Sales types write the fullest cell set. Only this branch and the Form_Documenti fallback
        ' under type 8 set dgAcconto; the other owner grids never receive a deposit flag.
        If intTipodoc = 2 Or intTipodoc = 12 Or intTipodoc = 7 Then
            'Documenti di Vendita

            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDModPagamento", intNumRiga).Value = intIDmodPagamento 'modalità di pagamento
            ' Columns are addressed by name. A name the owner grid does not have makes
            ' DataGridView.Item throw ArgumentException partway through, leaving earlier cells
            ' already changed.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataRata", intNumRiga).Value = strDataScadenza 'data scadenza
            ' Stored as a Decimal, while txtImporto keeps the formatted text.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoRata", intNumRiga).Value = dData ''importo
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrizionePagamento", intNumRiga).Value = Trim(txtModPagamento.Text) 'descr mod pagamento
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgEntrata", intNumRiga).Value = booleanEntrata
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgUscita", intNumRiga).Value = booleanUscita
            If opzStatoSaldo.Checked = True Then
                ' The local flag is filled inside the paid test so the single dgSaldato write
                ' below reflects it.
                bitStatoSaldo = True
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = strDataPagamento 'data pagamento

                If bitAcconto = True AndAlso Not DbBoolean(CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value) Then
                    ' A row already marked paid added its amount on an earlier save. CDec of the
                    ' owner's text plus dData gives a Decimal, written back as
                    ' current-culture text. With the owner showing 100 and dData 50.25, it shows
                    ' 150.25 (150,25 in Italian). Empty owner text makes CDec throw.
                    CType(Owner, Form_Documenti).txtAcconto.Text = CDec(CType(Owner, Form_Documenti).txtAcconto.Text) + dData 'aggiorno l'acconto
                End If
            Else
                bitStatoSaldo = False
                ' Nothing clears the cell, so unticking the paid box removes a payment date saved
                ' earlier.
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = Nothing 'data pagamento
            End If
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAcconto", intNumRiga).Value = bitAcconto
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value = bitStatoSaldo 'stato saldo
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAccreditoInConto", intNumRiga).Value = Trim(cmbAccreditoIn.Text) 'accredito in conto
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoConto", intNumRiga).Value = intconto 'conto bancario
            ' Every save writes False here, so confirming this dialog always leaves the row
            ' unlocked.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgBloccato", intNumRiga).Value = False 'blocca rata
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoSaldato", intNumRiga).Value = dSaldoDato 'saldato
            ' The residual comes straight from txtImportoResiduo; it is not recomputed from dData
            ' and dSaldoDato.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoResiduo", intNumRiga).Value = dSaldoAvere 'saldo
            '-----------------------------------------------------------------
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = intIDBankAzienda 'ID Banca azienda
                ' For example, a company bank "Main" with lblValIban showing "XYZ" gives "Main
                ' XYZ". An empty IBAN label leaves a trailing space.
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text) 'bank azienda
            Else
                ' ID 0 with empty text marks "no company bank", matching how a blank txtIDBancaNs
                ' is read above.
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = 0 'ID Banca azienda
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = "" 'bank azienda
            End If
            '------------------------------------------------------------------
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaNominativo", intNumRiga).Value = intIDBancaNominativo ' ID banca nominativo
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrbancaNominativo", intNumRiga).Value = Trim(txtBancaRif.Text) 'bank nominativo
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgNote", intNumRiga).Value = Trim(txtNotePagamento.Text) 'note
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoPagamento", intNumRiga).Value = Trim(cmbTipoPagamento.Text) 'tipo pagamento
            ' Empty when the type is not a cheque or no date was typed. Otherwise it holds the
            ' trimmed masked text.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColDataVersAssegni", intNumRiga).Value = strDataVersAssegni
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColAssegnoIncassato", intNumRiga).Value = bitAssegnoIncassato
            ' Repaints the owner grid so the edited row shows the new values at once.
            CType(Owner, Form_Documenti).dgRatePagamenti.Refresh()


        ElseIf intTipodoc = 3 Then
            'Registrazione fatture fornitore
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDModPagamento", intNumRiga).Value = intIDmodPagamento 'modalità di pagamento
            ' Purchase invoices get the same cells as sales documents except dgAcconto.
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDataRata", intNumRiga).Value = strDataScadenza 'data scadenza
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgImportoRata", intNumRiga).Value = dData ''importo
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrizionePagamento", intNumRiga).Value = Trim(txtModPagamento.Text) 'descr mod pagamento
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgEntrata", intNumRiga).Value = booleanEntrata
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgUscita", intNumRiga).Value = booleanUscita
            If opzStatoSaldo.Checked = True Then
                bitStatoSaldo = True
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = strDataPagamento 'data pagamento
                If bitAcconto = True AndAlso Not DbBoolean(CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value) Then
                    ' Same deposit rule as the sales branch, applied to this owner's own
                    ' txtAcconto: the owner box must already hold a number.
                    CType(Owner, Form_RegFatture).txtAcconto.Text = CDec(CType(Owner, Form_RegFatture).txtAcconto.Text) + dData 'aggiorno l'acconto
                End If
            Else
                bitStatoSaldo = False
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = Nothing 'data pagamento
            End If
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value = bitStatoSaldo 'stato saldo
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgAccreditoInConto", intNumRiga).Value = Trim(cmbAccreditoIn.Text) 'accredito in conto
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgTipoConto", intNumRiga).Value = intconto 'conto bancario
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgBloccato", intNumRiga).Value = False 'blocca rata
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgImportoSaldato", intNumRiga).Value = dSaldoDato 'saldato
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgImportoResiduo", intNumRiga).Value = dSaldoAvere 'saldo

            ' The customer-bank cells are written before the company-bank block here. The order
            ' does not change the values stored.
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDBancaNominativo", intNumRiga).Value = intIDBancaNominativo ' ID banca nominativo

            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrbancaNominativo", intNumRiga).Value = Trim(txtBancaRif.Text) 'bank nominativo
            '----------------------------------------------------------------------------------
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = intIDBankAzienda 'ID Banca azienda
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text) 'bank azienda
            Else
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = 0 'ID Banca azienda
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = "" 'bank azienda
            End If
            '-----------------------------------------------------------------------------------
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgNote", intNumRiga).Value = Trim(txtNotePagamento.Text) 'note
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgTipoPagamento", intNumRiga).Value = Trim(cmbTipoPagamento.Text) 'tipo pagamento
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("ColDataVersAssegni", intNumRiga).Value = strDataVersAssegni
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("ColAssegnoIncassato", intNumRiga).Value = bitAssegnoIncassato
            CType(Owner, Form_RegFatture).dgRatePagamenti.Refresh()
        ElseIf intTipodoc = 13 Then
            'Nota di credito fornitore
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDModPagamento", intNumRiga).Value = intIDmodPagamento 'modalità di pagamento
            ' Credit notes mirror the purchase-invoice branch cell for cell, dgAcconto again
            ' excluded.
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDataRata", intNumRiga).Value = strDataScadenza 'data scadenza
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgImportoRata", intNumRiga).Value = dData ''importo
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrizionePagamento", intNumRiga).Value = Trim(txtModPagamento.Text) 'descr mod pagamento
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgEntrata", intNumRiga).Value = booleanEntrata
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgUscita", intNumRiga).Value = booleanUscita
            If opzStatoSaldo.Checked = True Then
                bitStatoSaldo = True
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = strDataPagamento 'data pagamento
                If bitAcconto = True AndAlso Not DbBoolean(CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value) Then
                    ' The deposit amount is added, not subtracted, for credit notes just as for
                    ' invoices.
                    CType(Owner, Form_RegNCreditoForn).txtAcconto.Text = CDec(CType(Owner, Form_RegNCreditoForn).txtAcconto.Text) + dData 'aggiorno l'acconto
                End If
            Else
                bitStatoSaldo = False
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = Nothing 'data pagamento
            End If
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value = bitStatoSaldo 'stato saldo
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgAccreditoInConto", intNumRiga).Value = Trim(cmbAccreditoIn.Text) 'accredito in conto
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgTipoConto", intNumRiga).Value = intconto 'conto bancario
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgBloccato", intNumRiga).Value = False 'blocca rata
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgImportoSaldato", intNumRiga).Value = dSaldoDato 'saldato
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgImportoResiduo", intNumRiga).Value = dSaldoAvere 'saldo

            '----------------------------------------------------------------------------------
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = intIDBankAzienda 'ID Banca azienda
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text) 'bank azienda
            Else
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = 0 'ID Banca azienda
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = "" 'bank azienda
            End If
            '-----------------------------------------------------------------------------------
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDBancaNominativo", intNumRiga).Value = intIDBancaNominativo ' ID banca nominativo

            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrbancaNominativo", intNumRiga).Value = Trim(txtBancaRif.Text) 'bank nominativo
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgNote", intNumRiga).Value = Trim(txtNotePagamento.Text) 'note
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgTipoPagamento", intNumRiga).Value = Trim(cmbTipoPagamento.Text) 'tipo pagamento
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("ColDataVersAssegni", intNumRiga).Value = strDataVersAssegni
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("ColAssegnoIncassato", intNumRiga).Value = bitAssegnoIncassato
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Refresh()
        ElseIf intTipodoc = 8 Then
            'Vendita Ristorante
            If Owner.Name = "VBTouch_Screen" Then
                ' Reached only when Owner.Name is exactly "VBTouch_Screen". The test reads the
                ' form's Name property, not its type. This grid also gets no dgAcconto cell.
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDModPagamento", intNumRiga).Value = intIDmodPagamento 'modalità di pagamento
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDataRata", intNumRiga).Value = strDataScadenza 'data scadenza
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgImportoRata", intNumRiga).Value = dData ''importo
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrizionePagamento", intNumRiga).Value = Trim(txtModPagamento.Text) 'descr mod pagamento
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgEntrata", intNumRiga).Value = booleanEntrata
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgUscita", intNumRiga).Value = booleanUscita
                If opzStatoSaldo.Checked = True Then
                    bitStatoSaldo = True
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = strDataPagamento 'data pagamento
                    If bitAcconto = True AndAlso Not DbBoolean(CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value) Then
                        ' The touch screen's own txtAcconto receives the deposit and must already
                        ' hold a number.
                        CType(Owner, VBTouch_Screen).txtAcconto.Text = CDec(CType(Owner, VBTouch_Screen).txtAcconto.Text) + dData 'aggiorno l'acconto
                    End If
                Else
                    bitStatoSaldo = False
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = Nothing 'data pagamento
                End If
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value = bitStatoSaldo 'stato saldo
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgAccreditoInConto", intNumRiga).Value = Trim(cmbAccreditoIn.Text) 'accredito in conto
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgTipoConto", intNumRiga).Value = intconto 'conto bancario
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgBloccato", intNumRiga).Value = False 'blocca rata
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgImportoSaldato", intNumRiga).Value = dSaldoDato 'saldato
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgImportoResiduo", intNumRiga).Value = dSaldoAvere 'saldo
                '-----------------------------------------------------------------
                If cmbAccreditoIn.Text = "Banca" Then
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = intIDBankAzienda 'ID Banca azienda
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text) 'bank azienda
                Else
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = 0 'ID Banca azienda
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = "" 'bank azienda
                End If
                '------------------------------------------------------------------
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDBancaNominativo", intNumRiga).Value = intIDBancaNominativo ' ID banca nominativo

                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrbancaNominativo", intNumRiga).Value = Trim(txtBancaRif.Text) 'bank nominativo
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgNote", intNumRiga).Value = Trim(txtNotePagamento.Text) 'note
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgTipoPagamento", intNumRiga).Value = Trim(cmbTipoPagamento.Text) 'tipo pagamento
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("ColDataVersAssegni", intNumRiga).Value = strDataVersAssegni
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("ColAssegnoIncassato", intNumRiga).Value = bitAssegnoIncassato
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Refresh()
            Else
                'Documenti di Vendita

                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDModPagamento", intNumRiga).Value = intIDmodPagamento 'modalità di pagamento
                ' A type-8 owner with any other Name is handled as a sales document and gets the
                ' full sales cell set, dgAcconto included.
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataRata", intNumRiga).Value = strDataScadenza 'data scadenza
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoRata", intNumRiga).Value = dData ''importo
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrizionePagamento", intNumRiga).Value = Trim(txtModPagamento.Text) 'descr mod pagamento
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgEntrata", intNumRiga).Value = booleanEntrata
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgUscita", intNumRiga).Value = booleanUscita
                If opzStatoSaldo.Checked = True Then
                    bitStatoSaldo = True
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = strDataPagamento 'data pagamento

                    If bitAcconto = True AndAlso Not DbBoolean(CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value) Then
                        CType(Owner, Form_Documenti).txtAcconto.Text = CDec(CType(Owner, Form_Documenti).txtAcconto.Text) + dData 'aggiorno l'acconto
                    End If
                Else
                    bitStatoSaldo = False
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = Nothing 'data pagamento
                End If
                ' Written whether or not the instalment is paid, so an unpaid deposit row is still
                ' flagged as a deposit.
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAcconto", intNumRiga).Value = bitAcconto
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value = bitStatoSaldo 'stato saldo
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAccreditoInConto", intNumRiga).Value = Trim(cmbAccreditoIn.Text) 'accredito in conto
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoConto", intNumRiga).Value = intconto 'conto bancario
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgBloccato", intNumRiga).Value = False 'blocca rata
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoSaldato", intNumRiga).Value = dSaldoDato 'saldato
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoResiduo", intNumRiga).Value = dSaldoAvere 'saldo
                '-----------------------------------------------------------------
                If cmbAccreditoIn.Text = "Banca" Then
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = intIDBankAzienda 'ID Banca azienda
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text) 'bank azienda
                Else
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = 0 'ID Banca azienda
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = "" 'bank azienda
                End If
                '------------------------------------------------------------------
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaNominativo", intNumRiga).Value = intIDBancaNominativo ' ID banca nominativo

                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrbancaNominativo", intNumRiga).Value = Trim(txtBancaRif.Text) 'bank nominativo
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgNote", intNumRiga).Value = Trim(txtNotePagamento.Text) 'note
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoPagamento", intNumRiga).Value = Trim(cmbTipoPagamento.Text) 'tipo pagamento
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColDataVersAssegni", intNumRiga).Value = strDataVersAssegni
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColAssegnoIncassato", intNumRiga).Value = bitAssegnoIncassato
                CType(Owner, Form_Documenti).dgRatePagamenti.Refresh()
            End If
        ElseIf intTipodoc = 10 Or intTipodoc = 14 Then
            'Fatture di Carico magazzino

            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDModPagamento", intNumRiga).Value = intIDmodPagamento 'modalità di pagamento
            ' Stock-load invoices, types 10 and 14, share one owner form and the purchase-style
            ' cell set without dgAcconto.
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDataRata", intNumRiga).Value = strDataScadenza 'data scadenza
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgImportoRata", intNumRiga).Value = dData ''importo
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrizionePagamento", intNumRiga).Value = Trim(txtModPagamento.Text) 'descr mod pagamento
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgEntrata", intNumRiga).Value = booleanEntrata
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgUscita", intNumRiga).Value = booleanUscita
            If opzStatoSaldo.Checked = True Then
                bitStatoSaldo = True
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = strDataPagamento 'data pagamento

                If bitAcconto = True AndAlso Not DbBoolean(CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value) Then
                    ' The deposit total on the stock form grows by dData under the same
                    ' paid-and-deposit condition as the other branches.
                    CType(Owner, Form_FattCaricoMagazzino).txtAcconto.Text = CDec(CType(Owner, Form_FattCaricoMagazzino).txtAcconto.Text) + dData 'aggiorno l'acconto
                End If
            Else
                bitStatoSaldo = False
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDataPagamento", intNumRiga).Value = Nothing 'data pagamento
            End If

            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgSaldato", intNumRiga).Value = bitStatoSaldo 'stato saldo
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgAccreditoInConto", intNumRiga).Value = Trim(cmbAccreditoIn.Text) 'accredito in conto
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgTipoConto", intNumRiga).Value = intconto 'conto bancario
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgBloccato", intNumRiga).Value = False 'blocca rata
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgImportoSaldato", intNumRiga).Value = dSaldoDato 'saldato
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgImportoResiduo", intNumRiga).Value = dSaldoAvere 'saldo

            '-----------------------------------------------------------------
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDBancaNominativo", intNumRiga).Value = intIDBancaNominativo ' ID banca nominativo

            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrbancaNominativo", intNumRiga).Value = Trim(txtBancaRif.Text) 'bank nominativo
            ' Same company-bank rule as the other branches: only the exact text "Banca" copies ID
            ' and description.
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = intIDBankAzienda 'ID Banca azienda
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text) 'bank azienda
            Else
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDBancaAzienda", intNumRiga).Value = 0 'ID Banca azienda
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrBancaAzienda", intNumRiga).Value = "" 'bank azienda
            End If
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgNote", intNumRiga).Value = Trim(txtNotePagamento.Text) 'note
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgTipoPagamento", intNumRiga).Value = Trim(cmbTipoPagamento.Text) 'tipo pagamento
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("ColDataVersAssegni", intNumRiga).Value = strDataVersAssegni
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("ColAssegnoIncassato", intNumRiga).Value = bitAssegnoIncassato
            ' Last repaint. After it the dialog's values live only in the owner's grid, not in any
            ' table this method writes.
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' gestione stile colore textbox
    ''' </summary>
    Private Sub txtImportoRataPagato_GotFocus(sender As Object, e As EventArgs) Handles txtImporto.GotFocus
        ' The highlight set here is undone by WhiteColor in the LostFocus handler below, so the
        ' two handlers work as a pair.
        YellowColor(txtImporto)
    End Sub

    ''' <summary>
    ''' gestione stile colore textbox e formattazione importo
    ''' </summary>
    Private Sub txtImportoRataPagato_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        ' The colour is reset first, so it changes even if the parse below throws.
        WhiteColor(txtImporto)
        Dim dImporto As Decimal
        ' Blank text becomes 0, so leaving the box empty shows a formatted zero rather than
        ' staying blank.
        If Len2(txtImporto.Text) = 0 Then
            dImporto = 0
        Else
            ' Parses with the current culture and throws FormatException on text that is not a
            ' number. Group separators from an earlier pass are accepted, so focusing and leaving
            ' again keeps the same value.
            dImporto = Convert.ToDecimal(txtImporto.Text)
        End If

        ' Rounds to the number of decimals SQL_intNumDecTotDoc returns. The three UseDefault flags
        ' take leading zero, negative parentheses and grouping from regional settings. With 2
        ' decimals, 1234.5 shows as 1.234,50 under Italian settings.
        txtImporto.Text = FormatNumber(dImporto, SQL_intNumDecTotDoc(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

End Class
