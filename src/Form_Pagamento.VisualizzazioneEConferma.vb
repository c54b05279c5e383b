Partial Public Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every control from the arguments and from table lookups, then records the update mode
    ''' for the confirm click. The order matters: the payment type must be settled before the cheque
    ''' panel is set up, and the payment date before the paid or not-paid path runs. Any exception
    ''' is reported in a message box, and the form keeps whatever was filled up to that point.
    ''' </summary>
    Public Sub VisualizzaDati(ByVal intIDCL As Integer, ByVal intIDDoc As Integer, ByVal intTipoDoc As Integer, ByVal strCLiente As String, ByVal strDescrDoc As String, ByVal DataDocumento As Date?, ByVal strNumDoc As String, ByVal DataScadenzaRata As Date?, ByVal valImpRata As Decimal, ByVal intIDmodPag As Integer, ByVal intIDTipoConto As Integer, ByVal DataPagamento As Date?, ByVal strAccreditoIn As String, ByVal bitSaldato As Boolean, ByVal ImportoDoc As Decimal, ByVal TipoAgg As String, ByVal ValImportoSaldatoDoc As Decimal, ByVal ValSaldoResiduoDoc As Decimal, ByVal intIDForn As Integer, ByVal ImpRataSaldato As Decimal, ByVal bitEntrata As Boolean, ByVal bitUscita As Boolean, ByVal DataSaldoDoc As Date?, ByVal intIDBancaNsAzienda As Integer, ByVal strNotePag As String, ByVal strTipoPagamento As String, ByVal DataVersamentoAssegni As Date?, ByVal bitAssegnoIncassato As Boolean, ByVal valImportoRataResiduo As Decimal)
        Try
            _IDDocumento = intIDDoc

            ' Trimming here means values made only of spaces count as empty in the later length
            ' checks, so the defaults apply to them.
            strCLiente = SafeText(strCLiente).Trim()
            strDescrDoc = SafeText(strDescrDoc).Trim()
            strNumDoc = SafeText(strNumDoc).Trim()
            strAccreditoIn = SafeText(strAccreditoIn).Trim()
            TipoAgg = SafeText(TipoAgg).Trim()
            strNotePag = SafeText(strNotePag).Trim()
            strTipoPagamento = SafeText(strTipoPagamento).Trim()
            If bitAcconto = True Then                'DOC ACCONTO
                opzStatoSaldo.Text = "Saldato"
                opzStatoSaldo.Enabled = False
                lblImporto.Text = "Importo Acconto"
                btnRataNonSaldata.Visible = False
                lblRataNonSaldata.Visible = False
                dteDataPagamento.Visible = True
            End If


            ' A customer id of 0 always selects the supplier branch, even when the supplier id is
            ' 0 too.
            If intIDCL <> 0 Then ' se è un cliente
                lblNominativoBancaRif.Text = "Cliente"
                strTipoNominativo = "Cliente"
                intIDNominativo = intIDCL

            Else ' se è un fornitore
                lblNominativoBancaRif.Text = "Fornitore"
                strTipoNominativo = "Fornitore"
                intIDNominativo = intIDForn
            End If
            intIDmodPagamento = intIDmodPag
            _IDConto = intIDTipoConto
            If _IDConto = 0 Then 'Non importare vuoto è zero
                txtIDConto.Text = ""
                txtConto.Text = ""
                txtDescrizione.Text = ""


            Else
                txtIDConto.Text = _IDConto.ToString
                ' The code and the description come from two separate scalar queries on the same
                ' IDTipoConto.
                txtConto.Text =
                    SafeText(cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = " & _IDConto))
                txtDescrizione.Text =
                    SafeText(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & _IDConto))

            End If

            DatiBancaNsAzienda(intIDBancaNsAzienda)

            ' Amounts are rounded to SQL_intNumDecTotDoc decimals with regional separators. For
            ' example, with 2 decimals, 1234.5 is shown as 1234.50 plus the local grouping.
            txtImportoSaldato.Text = FormatNumber(ImpRataSaldato, SQL_intNumDecTotDoc)
            txtImportoResiduo.Text = FormatNumber(valImportoRataResiduo, SQL_intNumDecTotDoc)

            TipoAggiornamento = TipoAgg

            txtIDCliente.Text = intIDCL.ToString
            txtIDFornitore.Text = intIDForn.ToString
            txtIDDoc.Text = _IDDocumento.ToString
            txtIDTipoDoc.Text = intTipoDoc.ToString
            txtDescrizioneDOc.Text = strDescrDoc
            If DataDocumento.HasValue = True Then
                txtDataDoc.Text = DataDocumento.Value.ToString("dd/MM/yyyy")
            Else
                txtDataDoc.Text = ""
            End If

            opzEntrata.Checked = bitEntrata
            opzUscita.Checked = bitUscita
            txtNotePagamento.Text = strNotePag

            ' A negative residual, meaning an overpaid document, also ticks the settled box.
            If (ValSaldoResiduoDoc <= 0) Then
                opzDocSaldato.Checked = True
            Else
                opzDocSaldato.Checked = False
            End If

            If DataSaldoDoc.HasValue = True Then
                txtDataSaldoDoc.Text = DataSaldoDoc.Value.ToString("dd/MM/yyyy")

            Else
                ' Absent dates are written as this blank pattern so the masked box shows no date.
                txtDataSaldoDoc.Text = "  /  /"
            End If

            txtNumDoc.Text = strNumDoc

            ' A missing due date falls back to today, because the picker cannot hold a null.
            If DataScadenzaRata.HasValue = True Then
                dteDataScadenza.Value = DataScadenzaRata.Value.Date
            Else
                dteDataScadenza.Value = Date.Today
            End If

            txtImporto.Text = FormatNumber(valImpRata, SQL_intNumDecTotDoc)

            ' If no payment mode row is found, the mode description stays blank and the type comes
            ' from the argument, or else "Non definito".
            Dim dsMod As DataSet =
                    SQL_DSTabModalitaPagamento("WHERE IDModPagamento = " & intIDmodPagamento)
            If Not dsMod Is Nothing _
            AndAlso dsMod.Tables.Count > 0 _
            AndAlso dsMod.Tables(0).Rows.Count > 0 Then
                With dsMod.Tables(0).Rows(0)
                    txtModPagamento.Text = SafeText(.Item("descrizione"))
                    ' An explicit strTipoPagamento always wins. Without one, a down payment gets
                    ' "Contanti", while an instalment takes the mode's TipoPagamento, or "Non
                    ' definito" when that column is DBNull.
                    If bitAcconto = True Then
                        If Len2(strTipoPagamento) = 0 Then
                            cmbTipoPagamento.Text = "Contanti"
                        Else
                            cmbTipoPagamento.Text = strTipoPagamento
                        End If
                    Else
                        If Len2(strTipoPagamento) = 0 Then
                            If .Item("TipoPagamento") Is DBNull.Value Then
                                cmbTipoPagamento.Text = "Non definito"
                            Else
                                cmbTipoPagamento.Text = SafeText(.Item("TipoPagamento"))
                            End If

                        Else
                            cmbTipoPagamento.Text = strTipoPagamento
                        End If
                    End If


                End With
            Else
                txtModPagamento.Text = ""
                If Len2(strTipoPagamento) = 0 Then
                    cmbTipoPagamento.Text = "Non definito"
                Else
                    cmbTipoPagamento.Text = strTipoPagamento
                End If
            End If

            ' The cheque panel is enabled only when the type text is exactly one of these two
            ' strings. For any other type, the cashed flag and the deposit date are cleared so
            ' stale cheque data is not shown.
            If cmbTipoPagamento.Text = "Assegno" OrElse cmbTipoPagamento.Text = "Assegno circolare" Then
                panStatoAssegni.Enabled = True
                panStatoAssegni.BackColor = Color.LightGreen
                chkAssegnoIncassato.Checked = bitAssegnoIncassato
                If DataVersamentoAssegni.HasValue = True Then
                    txtDataVersAssegno.Text = DataVersamentoAssegni.Value.ToString("dd/MM/yyyy")
                Else
                    txtDataVersAssegno.Text = "  /  /"
                End If
            Else
                panStatoAssegni.Enabled = False
                panStatoAssegni.BackColor = Color.Transparent
                chkAssegnoIncassato.Checked = False
                txtDataVersAssegno.Text = "  /  /"
            End If


            ' This must come before the paid branch below, which reads the picker's value. A
            ' missing date becomes today.
            If DataPagamento.HasValue = True Then
                dteDataPagamento.Value = DataPagamento.Value.Date
            Else
                dteDataPagamento.Value = Date.Today
            End If
            cmbAccreditoIn.Text = strAccreditoIn

            If bitSaldato = True Then
                opzStatoSaldo.Checked = True
                ' The date is passed as dd/MM/yyyy text, so a payment on 5 March 2024 is passed as
                ' "05/03/2024".
                Dim vataDataPagSaldata As String = dteDataPagamento.Value.ToString("dd/MM/yyyy")
                _ObjRataSaldata(vataDataPagSaldata, bitAcconto)
            Else
                _ObjRataNonSaldata()
            End If

            ' Document totals are independent of the instalment fields and are written last.
            txtImportoDoc.Text = FormatNumber(ImportoDoc, SQL_intNumDecTotDoc)
            txtTotSaldato.Text = FormatNumber(ValImportoSaldatoDoc, SQL_intNumDecTotDoc)
            txtSaldoResiduo.Text = FormatNumber(ValSaldoResiduoDoc, SQL_intNumDecTotDoc)

        Catch ex As Exception
            MessageBox.Show("Errore durante la visualizzazione dei dati del pagamento." & vbCrLf & ex.Message,
                "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Ticking the status box first copies the instalment amount into the paid amount. The form
    ''' then inserts or modifies according to the mode set by VisualizzaDati, and it always closes,
    ''' even when nothing was saved.
    ''' </summary>
    Private Sub btnConfermaPagato_Click(sender As System.Object, e As System.EventArgs) Handles btnConfermaPagato.Click
        If opzStatoSaldo.Checked = True Then
            Dim valImportoRata As Decimal
            ' Empty text counts as zero. Otherwise CDec parses with the current culture, so text
            ' produced by FormatNumber, such as "1.234,50" under Italian settings, reads back as
            ' 1234.5.
            If Len2(txtImporto.Text) = 0 Then

                valImportoRata = 0
            Else
                valImportoRata = CDec(txtImporto.Text)
            End If
            txtImportoSaldato.Text = FormatNumber(valImportoRata, SQL_intNumDecTotDoc)
        End If


        '
        'dopo che è stata modificata la data di modifica del pagamento, lo DataGird si svuota e quindi ne dovrò inserire uno nuovo
        '
        If TipoAggiornamento = "INSERIMENTO" Then
            InserisciPagamentoInDg_Doc()
        ElseIf TipoAggiornamento = "MODIFICA" Then

            ' The partial details are processed only when the grid has rows. Modificapagamento
            ' runs in modify mode either way.
            If dgDettParziali.RowCount > 0 Then
                'Cancello tutti i dettagli Parziali della tab_PagamentiDettagli collegati al singolo pagamento
                AggiornaTabPagamentiDettagli()

            End If

            Modificapagamento()
        End If

        ' Closing happens after any save attempt, and also when the mode was neither of the two
        ' recognised values.
        Me.Close()
    End Sub
End Class
