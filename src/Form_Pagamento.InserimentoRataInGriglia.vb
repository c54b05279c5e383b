Partial Public Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one payment installment to the dgRatePagamenti grid of the form that owns this dialog,
    ''' building the row from the dialog's current controls. It first reads and converts the inputs
    ''' and checks the cheque deposit date. If that date is rejected it exits before any grid is
    ''' touched. It then uses the type code to choose which owner form type to cast Owner to. Each
    ''' branch fills the new row cell by cell, adds the amount to the owner's down-payment and paid
    ''' totals when the installment is both paid and a down payment, and refreshes the grid. A type
    ''' code that matches no branch adds nothing and shows no message.
    ''' </summary>
    Public Sub InserisciPagamentoInDg_Doc()
        'Aggiorna la Data col valore corretto in base al fatto che se l'utente vuole inserire un pagamento in acconto o meno
        Dim strData As String
        ' Mirrors opzStatoSaldo and is written to dgSaldato; it also decides whether the paid
        ' amount is kept or zeroed before the residual is computed.
        Dim bitSaldato As Boolean
        ' Unpaid part of this installment: the full installment amount minus the amount counted as
        ' paid.
        Dim decResiduo As Decimal
        Dim bitEntrataInc As Boolean
        Dim bitEntrataUsc As Boolean
        ' Stays 0 when no company bank id was entered, and that 0 is what reaches the grid in that
        ' case.
        Dim intIDBancaAziendaInserita As Integer
        Dim intIDContoInserito As Integer
        Dim IntTipoDoc As Integer
        Dim decImportoTotale As Decimal
        Dim decImportoRata As Decimal
        ' Set on every path before the routing starts: the typed deposit date for cheques, or an
        ' empty string for no date and for non-cheque payments.
        Dim strDataVersAssegni As String
        Dim bitAssegnoIncassato As Boolean

        ' bitAcconto is a form-level flag. A down payment is dated by its payment date; any other
        ' installment is dated by its due date. The chosen text goes into dgDataRata.
        If bitAcconto = True Then
            strData = dteDataPagamento.Text
        Else
            strData = dteDataScadenza.Text
        End If

        ' An empty company-bank id becomes 0. Otherwise the text must parse as an integer, or
        ' Convert.ToInt32 throws before any row is added.
        If Len2(txtIDBancaNs.Text) = 0 Then
            intIDBancaAziendaInserita = 0
        Else
            intIDBancaAziendaInserita = System.Convert.ToInt32(txtIDBancaNs.Text)
        End If

        If Len2(txtIDConto.Text) = 0 Then
        Else
            intIDContoInserito = System.Convert.ToInt32(txtIDConto.Text)
        End If

        ' The document type code must be integer text. It alone decides which owner form receives
        ' the row, and it is also stored in dgTipoDocumento where that column is written.
        IntTipoDoc = System.Convert.ToInt32(txtIDTipoDoc.Text)
        ' Both radio states are stored, so each row records income and expense as two separate
        ' booleans rather than as a signed amount.
        bitEntrataInc = opzEntrata.Checked
        bitEntrataUsc = opzUscita.Checked

        ' An empty amount is treated as 0, so a zero-value installment can still be added.
        ' Non-numeric text makes Convert.ToDecimal throw here, before any grid is touched.
        If Len2(txtImporto.Text) = 0 Then
            decImportoTotale = 0
        Else
            decImportoTotale = System.Convert.ToDecimal(txtImporto.Text)
        End If

        ' decImportoRata keeps the full installment amount. decImportoTotale is reused below as
        ' the paid portion and reset to 0 for unpaid rows, so the residual is their difference.
        decImportoRata = decImportoTotale

        'Controlla se il tipo di pagamento è un assegno e controll che la data sia corretta 
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then
            ' The deposit date is checked only for the two cheque payment types. When
            ' VerificaInserimentoData rejects it, the method shows the error, focuses the field
            ' and exits, so no partial row is ever added to the owner grid.
            If VerificaInserimentoData(txtDataVersAssegno.Text) = True Then
                ' A masked date showing only its separators means nothing was typed. It is stored
                ' as an empty string rather than as the mask text, and any other accepted text is
                ' trimmed.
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

            ' For cheques, the cashed flag is copied straight from the checkbox into the grid's
            ' ColAssegnoIncassato cell.
            If chkAssegnoIncassato.Checked = True Then
                bitAssegnoIncassato = True
            Else
                bitAssegnoIncassato = False
            End If
        Else
            ' Non-cheque payments always store an empty deposit date and a not-cashed flag,
            ' whatever the cheque controls hold.
            strDataVersAssegni = ""
            bitAssegnoIncassato = False
        End If

        'Se il pagamento va in fattura acquisto
        Dim intIdxRiga As Integer = 0

        ' Codes 2, 12 and 7 route to Form_Documenti. Owner must be of that type, or CType throws
        ' InvalidCastException.
        If IntTipoDoc = 2 Or IntTipoDoc = 12 Or IntTipoDoc = 7 Then
            ' RowCount is read before Rows.Add and used as the index of the row being added. Every
            ' later cell write targets that index by column name, so the owner's grid must define
            ' each named column.
            intIdxRiga = CType(Owner, Form_Documenti).dgRatePagamenti.RowCount
            CType(Owner, Form_Documenti).dgRatePagamenti.Rows.Add()
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDModPagamento", intIdxRiga).Value = intIDmodPagamento
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataRata", intIdxRiga).Value = strData
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoRata", intIdxRiga).Value = decImportoRata
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrizionePagamento", intIdxRiga).Value = Trim(txtModPagamento.Text)
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgEntrata", intIdxRiga).Value = bitEntrataInc
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgUscita", intIdxRiga).Value = bitEntrataUsc
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAcconto", intIdxRiga).Value = bitAcconto
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoDocumento", intIdxRiga).Value = IntTipoDoc
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrizioneDoc", intIdxRiga).Value = Trim(txtDescrizioneDOc.Text)

            'Se il documento è saldato
            If opzStatoSaldo.Checked = True Then
                bitSaldato = True
                ' A paid installment records the payment date text in dgDataPagamento; an unpaid
                ' one gets Nothing in that cell.
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = dteDataPagamento.Text

                ' Only a paid down payment raises the owner's txtAcconto and txtSaldato. String +=
                ' Decimal converts the text to a number, adds, and writes the sum back as text, so
                ' both fields must already hold numeric text. For example, "100" plus 50 gives
                ' "150".
                If bitAcconto = True Then
                    CType(Owner, Form_Documenti).txtAcconto.Text += decImportoTotale
                    CType(Owner, Form_Documenti).txtSaldato.Text += decImportoTotale
                End If
            Else
                bitSaldato = False
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = Nothing
                ' Zeroing the paid amount makes an unpaid row show 0 as settled and its whole
                ' amount as residual. With 150 unpaid, dgImportoSaldato is 0 and dgImportoResiduo
                ' is 150; with 150 paid, they are 150 and 0.
                decImportoTotale = 0
            End If
            'Calcola il residuo
            decResiduo = decImportoRata - decImportoTotale
            'Inserisce gli altri campi del datagrid
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgSaldato", intIdxRiga).Value = bitSaldato
            ' The credit destination is stored as the trimmed combo text. The same text then
            ' decides below whether company bank data is written.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAccreditoInConto", intIdxRiga).Value = Trim(cmbAccreditoIn.Text)
            ' The form-level _IDConto value is written as the row's account type.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoConto", intIdxRiga).Value = _IDConto
            ' A newly added row always starts unlocked.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgBloccato", intIdxRiga).Value = False
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoSaldato", intIdxRiga).Value = decImportoTotale
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoResiduo", intIdxRiga).Value = decResiduo

            ' Company bank data is written only when credit goes to "Banca". The description joins
            ' the trimmed bank name and IBAN label with one space. Any other choice stores id 0
            ' and an empty description, so stale bank text never reaches the row.
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = intIDBancaAziendaInserita
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text)
            Else
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = 0
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = ""
            End If

            ' The counterparty bank id comes from the form-level intIDBancaNominativo and is
            ' written whatever the credit destination.
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaNominativo", intIdxRiga).Value = intIDBancaNominativo
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrbancaNominativo", intIdxRiga).Value = Trim(txtBancaRif.Text)
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgNote", intIdxRiga).Value = Trim(txtNotePagamento.Text)
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoPagamento", intIdxRiga).Value = Trim(cmbTipoPagamento.Text)
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColDataVersAssegni", intIdxRiga).Value = strDataVersAssegni
            CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColAssegnoIncassato", intIdxRiga).Value = bitAssegnoIncassato
            ' Repaints the owner's grid so the new row shows at once.
            CType(Owner, Form_Documenti).dgRatePagamenti.Refresh()

            'Se il pagamento va in fattura
        ElseIf IntTipoDoc = 3 Then
            ' Code 3 routes to Form_RegFatture. It uses the same row-building steps as the
            ' Form_Documenti branch, except that the counterparty bank cells are written before
            ' the company bank cells.
            intIdxRiga = CType(Owner, Form_RegFatture).dgRatePagamenti.RowCount
            CType(Owner, Form_RegFatture).dgRatePagamenti.Rows.Add()
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDModPagamento", intIdxRiga).Value = intIDmodPagamento
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDataRata", intIdxRiga).Value = strData
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgImportoRata", intIdxRiga).Value = decImportoRata
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrizionePagamento", intIdxRiga).Value = Trim(txtModPagamento.Text)
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgEntrata", intIdxRiga).Value = bitEntrataInc
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgUscita", intIdxRiga).Value = bitEntrataUsc
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgAcconto", intIdxRiga).Value = bitAcconto
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgTipoDocumento", intIdxRiga).Value = IntTipoDoc
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrizioneDoc", intIdxRiga).Value = Trim(txtDescrizioneDOc.Text)

            'Se il documento è saldato
            If opzStatoSaldo.Checked = True Then
                bitSaldato = True
                ' Same rule as the other branches: the payment date is stored only for paid rows.
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = dteDataPagamento.Text

                If bitAcconto = True Then
                    ' Adds to Form_RegFatture's own totals, which must hold numeric text for the
                    ' string-plus-decimal sum to succeed.
                    CType(Owner, Form_RegFatture).txtAcconto.Text += decImportoTotale
                    CType(Owner, Form_RegFatture).txtSaldato.Text += decImportoTotale
                End If
            Else
                bitSaldato = False
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = Nothing
                ' Unpaid rows count 0 as paid, so the residual equals the full installment amount.
                decImportoTotale = 0
            End If
            'Calcola il residuo
            decResiduo = decImportoRata - decImportoTotale

            'Inserisce gli altri campi del datagrid
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgSaldato", intIdxRiga).Value = bitSaldato
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgAccreditoInConto", intIdxRiga).Value = Trim(cmbAccreditoIn.Text)
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgTipoConto", intIdxRiga).Value = _IDConto
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgBloccato", intIdxRiga).Value = False
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgImportoSaldato", intIdxRiga).Value = decImportoTotale
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgImportoResiduo", intIdxRiga).Value = decResiduo

            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDBancaNominativo", intIdxRiga).Value = intIDBancaNominativo
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrbancaNominativo", intIdxRiga).Value = Trim(txtBancaRif.Text)

            ' Only "Banca" stores the company bank id and the name plus IBAN description;
            ' otherwise 0 and an empty string.
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = intIDBancaAziendaInserita
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text)
            Else
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = 0
                CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = ""
            End If
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgNote", intIdxRiga).Value = Trim(txtNotePagamento.Text)
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("dgTipoPagamento", intIdxRiga).Value = Trim(cmbTipoPagamento.Text)
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("ColDataVersAssegni", intIdxRiga).Value = strDataVersAssegni
            CType(Owner, Form_RegFatture).dgRatePagamenti.Item("ColAssegnoIncassato", intIdxRiga).Value = bitAssegnoIncassato
            ' Repaints the invoice form's grid after all cells are set.
            CType(Owner, Form_RegFatture).dgRatePagamenti.Refresh()

            'Se il pagamento va in una nota di CREDITO FORNITORE
        ElseIf IntTipoDoc = 13 Then
            ' Code 13 routes to Form_RegNCreditoForn. A new row is appended at the current
            ' RowCount index. dgEntrata, dgUscita, dgAcconto, dgTipoDocumento and dgDescrizioneDoc
            ' are not written in this branch.
            intIdxRiga = CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.RowCount
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Rows.Add()
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDModPagamento", intIdxRiga).Value = intIDmodPagamento
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDataRata", intIdxRiga).Value = strData
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgImportoRata", intIdxRiga).Value = decImportoRata
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrizionePagamento", intIdxRiga).Value = Trim(txtModPagamento.Text)

            'Se il documento è saldato
            If opzStatoSaldo.Checked = True Then
                bitSaldato = True
                ' As elsewhere, only a paid installment gets a payment date in the new row; otherwise
                ' the cell is cleared to Nothing.
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = dteDataPagamento.Text

                If bitAcconto = True Then
                    ' Raises the credit-note form's down-payment and paid totals by the same
                    ' numeric text accumulation as the other branches.
                    CType(Owner, Form_RegNCreditoForn).txtAcconto.Text += decImportoTotale
                    CType(Owner, Form_RegNCreditoForn).txtSaldato.Text += decImportoTotale
                End If
            Else
                bitSaldato = False
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = Nothing
                ' The paid amount becomes 0 for an unpaid row, so the new row's residual equals the
                ' installment amount.
                decImportoTotale = 0
            End If
            'Calcola il residuo
            decResiduo = decImportoRata - decImportoTotale
            'Inserisce gli altri campi del datagrid
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgSaldato", intIdxRiga).Value = bitSaldato
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgAccreditoInConto", intIdxRiga).Value = Trim(cmbAccreditoIn.Text)
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgTipoConto", intIdxRiga).Value = _IDConto
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgBloccato", intIdxRiga).Value = False
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgImportoSaldato", intIdxRiga).Value = decImportoTotale
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgImportoResiduo", intIdxRiga).Value = decResiduo

            ' Company bank cells in the new row follow the same "Banca" rule as the other branches.
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = intIDBancaAziendaInserita
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text)
            Else
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = 0
                CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = ""
            End If

            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgIDBancaNominativo", intIdxRiga).Value = intIDBancaNominativo
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgDescrbancaNominativo", intIdxRiga).Value = Trim(txtBancaRif.Text)

            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgNote", intIdxRiga).Value = Trim(txtNotePagamento.Text)
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("dgTipoPagamento", intIdxRiga).Value = Trim(cmbTipoPagamento.Text)
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("ColDataVersAssegni", intIdxRiga).Value = strDataVersAssegni
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Item("ColAssegnoIncassato", intIdxRiga).Value = bitAssegnoIncassato
            ' Repaints the credit-note grid so the new row shows its values.
            CType(Owner, Form_RegNCreditoForn).dgRatePagamenti.Refresh()

            'Se il pagamento va in fattura vendita
        ElseIf IntTipoDoc = 8 Then
            'Controlla se è una vendita con la vecchia versione di VB.Net o con il VBtouch
            If Owner.Name = "VBTouch_Screen" Then
                ' For code 8, the Owner's Name property decides the target. An owner named
                ' "VBTouch_Screen" is cast to VBTouch_Screen; any other owner is cast to
                ' Form_Documenti below.
                intIdxRiga = CType(Owner, VBTouch_Screen).dgRatePagamenti.RowCount
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Rows.Add()
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDModPagamento", intIdxRiga).Value = intIDmodPagamento
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDataRata", intIdxRiga).Value = strData
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgImportoRata", intIdxRiga).Value = decImportoRata
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrizionePagamento", intIdxRiga).Value = Trim(txtModPagamento.Text)
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgEntrata", intIdxRiga).Value = bitEntrataInc
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgUscita", intIdxRiga).Value = bitEntrataUsc
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgAcconto", intIdxRiga).Value = bitAcconto
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgTipoDocumento", intIdxRiga).Value = IntTipoDoc
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrizioneDoc", intIdxRiga).Value = Trim(txtDescrizioneDOc.Text)

                'Se il documento è saldato
                If opzStatoSaldo.Checked = True Then
                    bitSaldato = True
                    ' A paid touch-screen installment stores the payment date text; an unpaid one
                    ' stores Nothing.
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = dteDataPagamento.Text

                    If bitAcconto = True Then
                        ' Raises the touch screen's txtAcconto and txtSaldato numerically, so
                        ' those fields must hold numeric text.
                        CType(Owner, VBTouch_Screen).txtAcconto.Text += decImportoTotale
                        CType(Owner, VBTouch_Screen).txtSaldato.Text += decImportoTotale
                    End If
                Else
                    bitSaldato = False
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = Nothing
                    ' Unpaid touch-screen rows record 0 paid and the full amount as residual.
                    decImportoTotale = 0
                End If
                'Calcola il residuo
                decResiduo = decImportoRata - decImportoTotale
                'Inserisce gli altri campi del datagrid
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgSaldato", intIdxRiga).Value = bitSaldato
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgAccreditoInConto", intIdxRiga).Value = Trim(cmbAccreditoIn.Text)
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgTipoConto", intIdxRiga).Value = _IDConto
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgBloccato", intIdxRiga).Value = False
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgImportoSaldato", intIdxRiga).Value = decImportoTotale
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgImportoResiduo", intIdxRiga).Value = decResiduo

                ' Company bank data reaches the touch-screen grid only when credit goes to
                ' "Banca".
                If cmbAccreditoIn.Text = "Banca" Then
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = intIDBancaAziendaInserita
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text)
                Else
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = 0
                    CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = ""
                End If

                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgIDBancaNominativo", intIdxRiga).Value = intIDBancaNominativo
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgDescrbancaNominativo", intIdxRiga).Value = Trim(txtBancaRif.Text)
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgNote", intIdxRiga).Value = Trim(txtNotePagamento.Text)
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("dgTipoPagamento", intIdxRiga).Value = Trim(cmbTipoPagamento.Text)
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("ColDataVersAssegni", intIdxRiga).Value = strDataVersAssegni
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Item("ColAssegnoIncassato", intIdxRiga).Value = bitAssegnoIncassato
                ' Repaints the touch-screen grid after the new row is complete.
                CType(Owner, VBTouch_Screen).dgRatePagamenti.Refresh()
            Else

                ' Code 8 with any other owner builds the same row in Form_Documenti as codes 2, 12
                ' and 7, except that dgTipoDocumento is 8.
                intIdxRiga = CType(Owner, Form_Documenti).dgRatePagamenti.RowCount
                CType(Owner, Form_Documenti).dgRatePagamenti.Rows.Add()
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDModPagamento", intIdxRiga).Value = intIDmodPagamento
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataRata", intIdxRiga).Value = strData
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoRata", intIdxRiga).Value = decImportoRata
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrizionePagamento", intIdxRiga).Value = Trim(txtModPagamento.Text)
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgEntrata", intIdxRiga).Value = bitEntrataInc
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgUscita", intIdxRiga).Value = bitEntrataUsc
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAcconto", intIdxRiga).Value = bitAcconto
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoDocumento", intIdxRiga).Value = IntTipoDoc
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrizioneDoc", intIdxRiga).Value = Trim(txtDescrizioneDOc.Text)

                'Se il documento è saldato
                If opzStatoSaldo.Checked = True Then
                    bitSaldato = True
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = dteDataPagamento.Text

                    If bitAcconto = True Then
                        ' Same down-payment accumulation on Form_Documenti's totals as in the
                        ' first branch.
                        CType(Owner, Form_Documenti).txtAcconto.Text += decImportoTotale
                        CType(Owner, Form_Documenti).txtSaldato.Text += decImportoTotale
                    End If
                Else
                    bitSaldato = False
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = Nothing
                    ' Zeroing here makes dgImportoSaldato 0 and dgImportoResiduo the full amount
                    ' for an unpaid sale installment.
                    decImportoTotale = 0
                End If
                'Calcola il residuo
                decResiduo = decImportoRata - decImportoTotale
                'Inserisce gli altri campi del datagrid
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgSaldato", intIdxRiga).Value = bitSaldato
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgAccreditoInConto", intIdxRiga).Value = Trim(cmbAccreditoIn.Text)
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoConto", intIdxRiga).Value = _IDConto
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgBloccato", intIdxRiga).Value = False
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoSaldato", intIdxRiga).Value = decImportoTotale
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgImportoResiduo", intIdxRiga).Value = decResiduo

                ' The "Banca" check picks between the real company bank and id 0 with an empty
                ' description.
                If cmbAccreditoIn.Text = "Banca" Then
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = intIDBancaAziendaInserita
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text)
                Else
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = 0
                    CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = ""
                End If

                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgIDBancaNominativo", intIdxRiga).Value = intIDBancaNominativo
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgDescrbancaNominativo", intIdxRiga).Value = Trim(txtBancaRif.Text)
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgNote", intIdxRiga).Value = Trim(txtNotePagamento.Text)
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("dgTipoPagamento", intIdxRiga).Value = Trim(cmbTipoPagamento.Text)
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColDataVersAssegni", intIdxRiga).Value = strDataVersAssegni
                CType(Owner, Form_Documenti).dgRatePagamenti.Item("ColAssegnoIncassato", intIdxRiga).Value = bitAssegnoIncassato
                ' Repaints the owner's grid after the code 8 row is written.
                CType(Owner, Form_Documenti).dgRatePagamenti.Refresh()
            End If
            'Se il tipo documento è FATTURA ACQUISTO  sotto altro regime o VIAGGI o DOCUMENTO GENERICO
        ElseIf (IntTipoDoc = 10 Or IntTipoDoc = 14) Then
            ' Codes 10 and 14 route to Form_FattCaricoMagazzino. A new row is appended at the
            ' current RowCount index, and its cells are filled like the invoice branch, with
            ' counterparty bank cells before company bank cells.
            intIdxRiga = CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.RowCount
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Rows.Add()
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDModPagamento", intIdxRiga).Value = intIDmodPagamento
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDataRata", intIdxRiga).Value = strData
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgImportoRata", intIdxRiga).Value = decImportoRata
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrizionePagamento", intIdxRiga).Value = Trim(txtModPagamento.Text)
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgEntrata", intIdxRiga).Value = bitEntrataInc
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgUscita", intIdxRiga).Value = bitEntrataUsc
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgAcconto", intIdxRiga).Value = bitAcconto
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgTipoDocumento", intIdxRiga).Value = IntTipoDoc
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrizioneDoc", intIdxRiga).Value = Trim(txtDescrizioneDOc.Text)

            'Se il documento è saldato
            If opzStatoSaldo.Checked = True Then
                bitSaldato = True
                ' Paid rows store the payment date; unpaid rows clear it to Nothing.
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = dteDataPagamento.Text

                If bitAcconto = True Then
                    ' Raises this form's down-payment and paid totals when a paid down payment is
                    ' added; both fields must hold numeric text.
                    CType(Owner, Form_FattCaricoMagazzino).txtAcconto.Text += decImportoTotale
                    CType(Owner, Form_FattCaricoMagazzino).txtSaldato.Text += decImportoTotale
                End If
            Else
                bitSaldato = False
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDataPagamento", intIdxRiga).Value = Nothing
                ' An unpaid row keeps its full amount as residual because the paid amount is reset
                ' to 0 here.
                decImportoTotale = 0
            End If
            'Calcola il residuo
            decResiduo = decImportoRata - decImportoTotale

            'Inserisce gli altri campi del datagrid
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgSaldato", intIdxRiga).Value = bitSaldato
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgAccreditoInConto", intIdxRiga).Value = Trim(cmbAccreditoIn.Text)
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgTipoConto", intIdxRiga).Value = _IDConto
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgBloccato", intIdxRiga).Value = False
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgImportoSaldato", intIdxRiga).Value = decImportoTotale
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgImportoResiduo", intIdxRiga).Value = decResiduo

            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDBancaNominativo", intIdxRiga).Value = intIDBancaNominativo
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrbancaNominativo", intIdxRiga).Value = Trim(txtBancaRif.Text)

            ' Company bank cells are filled only for "Banca" credit; any other destination stores
            ' id 0 and an empty description.
            If cmbAccreditoIn.Text = "Banca" Then
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = intIDBancaAziendaInserita
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text)
            Else
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgIDBancaAzienda", intIdxRiga).Value = 0
                CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgDescrBancaAzienda", intIdxRiga).Value = ""
            End If

            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgNote", intIdxRiga).Value = Trim(txtNotePagamento.Text)
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("dgTipoPagamento", intIdxRiga).Value = Trim(cmbTipoPagamento.Text)
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("ColDataVersAssegni", intIdxRiga).Value = strDataVersAssegni
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Item("ColAssegnoIncassato", intIdxRiga).Value = bitAssegnoIncassato
            ' Repaints this form's grid; after this the method ends with the owner's totals and
            ' row already updated.
            CType(Owner, Form_FattCaricoMagazzino).dgRatePagamenti.Refresh()
        End If
    End Sub
End Class
