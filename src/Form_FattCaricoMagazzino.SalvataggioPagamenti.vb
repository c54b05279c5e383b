Imports System.Data.SqlClient
Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Document label used in the dialog's causale and in cash-book descriptions, for example as
    ''' "&lt;label&gt; N° 12 del …".
    ''' </summary>
    Dim strNomeDocumento As String

    ''' <summary>
    ''' The instalment grid's columns are read by these names throughout, so renaming a column's
    ''' Name breaks GetGridCellValue and Item lookups at run time rather than at compile time.
    ''' </summary>
    Friend WithEvents dgIDPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDModPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDataRata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDataPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgImportoRata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTipoPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgDescrizionePagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgEntrata As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgUscita As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgAccreditoInConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgTipoConto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgBloccato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgImportoSaldato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgImportoResiduo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDBancaNominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgIDBancaAzienda As System.Windows.Forms.DataGridViewTextBoxColumn


    ''' <summary>
    ''' Opens the payment dialog in edit mode for the grid's current instalment and recalculates the
    ''' document balance once the dialog closes.
    ''' </summary>
    Public Sub ApriFormGestPagamento()

        Try

            ' Guards stop the method when there are no rows, no current cell, an out-of-range
            ' index or the blank new-row placeholder.
            If dgRatePagamenti.RowCount = 0 Then Exit Sub
            If dgRatePagamenti.CurrentCell Is Nothing Then Exit Sub

            Dim intRiga As Integer = dgRatePagamenti.CurrentCell.RowIndex
            If intRiga < 0 OrElse intRiga >= dgRatePagamenti.Rows.Count Then Exit Sub
            If dgRatePagamenti.Rows(intRiga).IsNewRow Then Exit Sub

            Dim rigaPagamento As DataGridViewRow = dgRatePagamenti.Rows(intRiga)
            Dim frm As New Form_Pagamento
            frm.Owner = Me
            frm.PopolaTipoPagamentoFattPA()
            ' The type list is filled first and the text then cleared, so the dialog starts with
            ' no payment type shown.
            frm.cmbTipoPagamento.Text = Nothing

            ' The dialog receives the grid row index as text in txtNumRiga.
            frm.txtNumRiga.Text = intRiga.ToString()

            ' The registry type is always sent as 0, while the supplier ID comes from
            ' txtIDFornitore.
            Dim intTipoAnagrafica As Integer = 0
            Dim intIDAnagrafica As Integer = DbInteger(txtIDFornitore.Text)
            Dim strNominativo As String = SafeText(txtNomInModifica.Text).Trim()

            Dim intIDDocumento As Integer = DbInteger(txtIDFattura.Text)
            Dim intTipoDocumento1 As Integer = intTipoDocumento

            Dim intTipoConto As Integer = DbInteger(GetGridCellValue(rigaPagamento, "dgTipoConto"))
            Dim dataRegDoc As Date?
            ' A document registration date that cannot be converted stops the method with a
            ' warning, before the dialog is ever created with partial data.
            dataRegDoc = ToNullableDate(dteDataRegDoc.Value)
            If Not dataRegDoc.HasValue Then
                MessageBox.Show("La data del documento non è valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim strTipoPagamentoFattPA As String = SafeText(GetGridCellValue(rigaPagamento, "dgTipoPagamento")).Trim()
            Dim dataVersAssegni As Date?
            Dim dataRata As Date?
            Dim dataPagam As Date?
            ' Rate, payment and cheque-deposit dates become Nothing when the cell holds no usable
            ' date, and the dialog receives them that way.
            dataRata = ToNullableDate(GetGridCellValue(rigaPagamento, "dgDataRata"))
            dataPagam = ToNullableDate(GetGridCellValue(rigaPagamento, "dgDataPagamento"))
            dataVersAssegni = ToNullableDate(GetGridCellValue(rigaPagamento, "ColDataVersAssegni"))


            Dim decImportoRata As Decimal = DbDecimal(GetGridCellValue(rigaPagamento, "dgImportoRata"))
            Dim decImportoResiduo As Decimal = DbDecimal(GetGridCellValue(rigaPagamento, "dgImportoResiduo"))
            Dim decImportoSaldato As Decimal = DbDecimal(GetGridCellValue(rigaPagamento, "dgImportoSaldato"))

            Dim ID_ModPagam As Integer = DbInteger(GetGridCellValue(rigaPagamento, "dgIDModPagamento"))
            Dim ID_Pagamento As Integer = DbInteger(GetGridCellValue(rigaPagamento, "dgIDPagamento"))
            Dim strContoAccredito As String = SafeText(GetGridCellValue(rigaPagamento, "dgAccreditoInConto")).Trim()
            Dim strNote As String = SafeText(GetGridCellValue(rigaPagamento, "dgNote")).Trim()

            Dim bitSaldato As Boolean = DbBoolean(GetGridCellValue(rigaPagamento, "dgSaldato"))
            Dim bitEntrata As Boolean = DbBoolean(GetGridCellValue(rigaPagamento, "dgEntrata"))
            Dim bitUscita As Boolean = DbBoolean(GetGridCellValue(rigaPagamento, "dgUscita"))

            Dim bitAssegnoIncassato As Boolean = DbBoolean(GetGridCellValue(rigaPagamento, "ColAssegnoIncassato"))
            ' The dgAcconto check drives both frm.bitAcconto and the caption: unchecked shows
            ' "Scadenza" and checked shows "Acconto".
            Dim bitRibaEmessa As Boolean = DbBoolean(GetGridCellValue(rigaPagamento, "dgAcconto"))

            frm.bitAcconto = bitRibaEmessa

            If bitRibaEmessa = False Then
                frm.lblTipoPagamento.Text = "Scadenza"
            Else
                frm.lblTipoPagamento.Text = "Acconto"
            End If
            Dim strNr2 As String = ""
            ' When cmbNr2 has text it is appended directly to the document number, so "15" and
            ' "/A" give "15/A" with no separator.
            If Len2(cmbNr2.Text) = 0 Then
                strNr2 = ""
            Else
                strNr2 = SafeText(cmbNr2.Text).Trim()
            End If
            Dim strNumDocumento As String = SafeText(txtNumDoc.Text & strNr2).Trim()
            Dim dataFatt As Date?
            Dim strDataFatt As String = ""
            dataFatt = ToNullableDate(dteDataFattura.Value)
            If dataFatt.HasValue Then
                strDataFatt = dataFatt.Value.ToString("dd/MM/yyyy")
            End If
            ' Builds a causale such as "<label> N° 12 (<name>)  - del 05/11/2023"; with no invoice
            ' date the text ends at "del ".
            Dim strCausale As String = SafeText(strNomeDocumento).Trim() & " N° " & SafeText(txtNumFatt.Text).Trim() & " (" & SafeText(txtNomInModifica.Text).Trim() & ")  - del " & strDataFatt

            Dim dataSaldoNew As Date?
            dataSaldoNew = Nothing
            ' The settlement date is only parsed when the masked box holds more than its empty
            ' mask.
            If Not MaskedDateIsEmpty(txtDataSaldoDoc) Then
                dataSaldoNew = ToNullableDate(txtDataSaldoDoc.Text)
            End If

            Dim ID_ContoAziendaBancaUscita As Integer = 0
            ' The company bank ID is read only when the credit account text equals "Banca",
            ' ignoring case; any other account sends 0.
            If String.Compare(strContoAccredito, "Banca", True) = 0 Then
                ID_ContoAziendaBancaUscita = DbInteger(GetGridCellValue(rigaPagamento, "dgIDBancaAzienda"))
            End If
            frm._IDPagamento = ID_Pagamento
            frm._IDDocumento = intIDDocumento

            ' Totals come from the form's summary boxes, not from the row, so the dialog can show
            ' the whole document's position.
            Dim decTmpCurImportoDaFattura As Decimal = 0.0D
            Dim decTmpCurImportoSaldato As Decimal = 0.0D
            Dim decTmpCurImportoResiduo As Decimal = 0.0D
            decTmpCurImportoDaFattura = DbDecimal(txtTotImportoPagamento.Text)
            decTmpCurImportoSaldato = DbDecimal(txtSaldato.Text)
            decTmpCurImportoResiduo = DbDecimal(txtDaSaldare.Text)

            ' Values go in positionally with the mode fixed to "MODIFICA"; a new argument must be
            ' added at the same position in VisualizzaDati.
            frm.VisualizzaDati(intTipoAnagrafica,
                           intIDDocumento,
                           intTipoDocumento1,
                           strNominativo,
                           strCausale,
                           dataRegDoc,
                           strNumDocumento,
                           dataRata,
                           decImportoRata,
                           ID_ModPagam,
                           intTipoConto,
                           dataPagam,
                           strContoAccredito,
                           bitSaldato,
                           decTmpCurImportoDaFattura,
                           "MODIFICA",
                           decTmpCurImportoSaldato,
                           decTmpCurImportoResiduo,
                           intIDAnagrafica,
                           decImportoSaldato,
                           bitEntrata, bitUscita, dataSaldoNew, ID_ContoAziendaBancaUscita, strNote, strTipoPagamentoFattPA, dataVersAssegni, bitAssegnoIncassato, decImportoResiduo)

            frm.btnConfermaPagato.Text = "Modifica"
            frm.BackColor = Color.LightYellow
            ' ShowDialog blocks until the user closes the dialog, so the recalculation below
            ' always runs afterwards, whether or not the user confirmed a change.
            frm.ShowDialog()
            frm.Dispose()

            RicalcolaSaldoPagamenti()

        Catch ex As Exception
            ' Any exception from reading cells or from the dialog is shown to the user instead of
            ' being raised to the caller.
            MessageBox.Show("Errore durante l'apertura della gestione pagamento." & vbCrLf & ex.Message, "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Writes every grid row to the payments table through SQL_RegistraPagamenti and, for rows
    ''' marked settled, also writes a cash-book entry linked to the last payment ID stored for the
    ''' document.
    ''' </summary>
    Sub ScriviNeiPagamenti(ByVal intIDDoc As Integer, ByVal strDescrDoc As String)
        ' Convert.ToInt32 throws on an empty or non-numeric supplier ID, so the supplier must be
        ' set before saving.
        Dim intIDContattoCliFor As Integer = Convert.ToInt32(txtIDFornitore.Text)
        Dim strNumero As String, strNumero1 As String

        ' The number suffix is read once before the loop and appended to the document number for
        ' every row.
        strNumero1 = Trim(cmbNr2.Text)
        Dim intTipoContatto As Integer
        ' An empty contact type becomes 0; otherwise CInt must be able to parse the text.
        If Len2(txtTipoContatto.Text) = 0 Then
            intTipoContatto = 0
        Else
            intTipoContatto = CInt(txtTipoContatto.Text)
        End If


        Dim dblImportoRata As Decimal = 0

        Dim DATA_RATA As Date?
        Dim strBancaAz As String
        Dim strBancaNom As String

        Dim intTipoConto As Integer
        Dim intIDBancaNom As Integer
        Dim intIDBancaAz As Integer
        Dim strTipoPagamento As String
        Dim bitSaldato As Boolean
        ' Assigning Nothing to a Decimal gives 0.
        Dim dblImportoSaldato As Decimal = Nothing
        Dim dblImportoResiduo As Decimal = Nothing

        Dim intTipoModPagamento As Integer
        Dim strContoAccredito As String
        Dim bitBloccato As Boolean
        Dim dataVersAssegni As Date?
        Dim datapagamento As Date?
        Dim bitEntrata As Boolean
        Dim bitUscita As Boolean
        Dim strNote As String
        Dim strTipoPagamentoFattPA As String
        Dim bitAssegnoIncassato As Boolean
        Dim bitRibaEmessa As Boolean
        Dim bitAcconto As Boolean
        Dim intIDPagamento As Integer
        Dim counter1 As Integer
        Dim dataFattura As Date
        Dim decTotImporto As Decimal
        Dim strNominativo As String
        Dim strNumFattura As String
        Dim decImportoAggiuntivo1 As Decimal = 0
        Dim decImportoAggiuntivo2 As Decimal = 0

        ' One pass per grid row; every row is sent to the database, settled or not.
        For counter1 = 0 To dgRatePagamenti.RowCount - 1
            ' A DBNull ID becomes 0, which is passed to SQL_RegistraPagamenti for rows that have
            ' no stored payment.
            If IsDBNull(dgRatePagamenti.Item("dgIDPagamento", counter1).Value) Then
                intIDPagamento = 0
            Else
                intIDPagamento = CInt(dgRatePagamenti.Item("dgIDPagamento", counter1).Value)
            End If
            intTipoModPagamento = Convert.ToInt32(dgRatePagamenti.Item("dgIDModPagamento", counter1).Value)
            ' CDec, CBool and CInt here throw on DBNull, so these columns must hold values in
            ' every row.
            dblImportoRata = CDec(dgRatePagamenti.Item("dgImportoRata", counter1).Value)
            strTipoPagamento = Convert.ToString(dgRatePagamenti.Item("dgDescrizionePagamento", counter1).Value)
            bitSaldato = CBool(dgRatePagamenti.Item("dgSaldato", counter1).Value)
            bitEntrata = CBool(dgRatePagamenti.Item("dgEntrata", counter1).Value)
            bitUscita = CBool(dgRatePagamenti.Item("dgUscita", counter1).Value)
            ' This assigns the form-level field, not a local, so the type of each row is kept
            ' after the loop.
            intTipoDocumento = CInt(dgRatePagamenti.Item("dgTipoDocumento", counter1).Value)
            strContoAccredito = CStr(dgRatePagamenti.Item("dgAccreditoInConto", counter1).Value)

            intTipoConto = CInt(dgRatePagamenti.Item("dgTipoConto", counter1).Value)
            bitBloccato = CBool(dgRatePagamenti.Item("dgBloccato", counter1).Value)
            dblImportoSaldato = CDec(dgRatePagamenti.Item("dgImportoSaldato", counter1).Value)
            dblImportoResiduo = CDec(dgRatePagamenti.Item("dgImportoResiduo", counter1).Value)
            intIDBancaNom = CInt(dgRatePagamenti.Item("dgIDBancaNominativo", counter1).Value)
            intIDBancaAz = CInt(dgRatePagamenti.Item("dgIDBancaAzienda", counter1).Value)
            ' Missing bank descriptions become empty strings instead of stopping the loop.
            If IsDBNull(dgRatePagamenti.Item("dgDescrBancaAzienda", counter1).Value) = False Then
                strBancaAz = CStr(dgRatePagamenti.Item("dgDescrBancaAzienda", counter1).Value)
            Else
                strBancaAz = ""
            End If
            If IsDBNull(dgRatePagamenti.Item("dgDescrbancaNominativo", counter1).Value) = False Then
                strBancaNom = CStr(dgRatePagamenti.Item("dgDescrbancaNominativo", counter1).Value)
            Else
                strBancaNom = ""
            End If

            ' The remaining amount is recomputed from the row rather than taken from
            ' dgImportoResiduo: a 500 instalment with 200 settled gives 300.
            dblImportoResiduo = dblImportoRata - dblImportoSaldato
            ' These document-level values are the same for every row and are read again on each
            ' pass.
            strNumero = Trim(txtNumDoc.Text) & strNumero1
            dataFattura = dteDataFattura.Value.Date
            decTotImporto = Convert.ToDecimal(txtTotImportoPagamento.Text)
            strNominativo = Trim(txtNomInModifica.Text)
            strNumFattura = Trim(txtNumFatt.Text)

            datapagamento = ToNullableDate(dgRatePagamenti.Item("dgDataPagamento", counter1).Value)
            ' Convert.ToDateTime requires a due date on every row, while the payment and cheque
            ' dates may stay empty.
            DATA_RATA = Convert.ToDateTime(dgRatePagamenti.Item("dgDataRata", counter1).Value)
            dataVersAssegni = ToNullableDate(dgRatePagamenti.Item("ColDataVersAssegni", counter1).Value)
            bitAcconto = CBool(dgRatePagamenti.Item("dgAcconto", counter1).Value)

            If Not IsDBNull(dgRatePagamenti.Item("dgNote", counter1).Value) AndAlso dgRatePagamenti.Item("dgNote", counter1).Value IsNot Nothing Then
                strNote = CStr(dgRatePagamenti.Item("dgNote", counter1).Value)
            Else
                strNote = ""
            End If

            If IsDBNull(dgRatePagamenti.Item("dgTipoPagamento", counter1).Value) = False Then
                strTipoPagamentoFattPA = CStr(dgRatePagamenti.Item("dgTipoPagamento", counter1).Value)
            Else
                ' A missing payment type is stored as the text "Non definito".
                strTipoPagamentoFattPA = "Non definito"
            End If

            If IsDBNull(dgRatePagamenti.Item("ColAssegnoIncassato", counter1).Value) = False Then
                bitAssegnoIncassato = CBool(dgRatePagamenti.Item("ColAssegnoIncassato", counter1).Value)
            Else
                bitAssegnoIncassato = False
            End If
            If IsDBNull(dgRatePagamenti.Item("colRibaEmessa", counter1).Value) = False Then
                bitRibaEmessa = CBool(dgRatePagamenti.Item("colRibaEmessa", counter1).Value)
            Else
                bitRibaEmessa = False
            End If
            ' Sends the row together with the document header values and the existing payment ID.
            SQL_RegistraPagamenti(intTipoModPagamento, strTipoPagamento, DATA_RATA, dblImportoRata, bitSaldato, bitEntrata,
                                  bitUscita, intTipoDocumento, strDescrDoc, intIDDoc, strNumFattura, dataFattura, decTotImporto, intIDContattoCliFor, strNominativo,
                                  strContoAccredito, datapagamento, dblImportoResiduo, dblImportoSaldato, intTipoConto, bitBloccato,
                                  intIDBancaAz, intIDBancaNom, strBancaAz, strBancaNom, intTipoContatto, bitAcconto, strNote, strTipoPagamentoFattPA, dataVersAssegni, bitAssegnoIncassato, bitRibaEmessa, intIDPagamento)
            ' Reads the latest payment ID stored for this document type and ID, so the cash-book
            ' entry below refers to the row just written.
            Dim intUltimoIDPagam As Integer = SQL_UltimoIDPagamRegistrato(intTipoDocumento, intIDDoc)
            Dim strStringaAcconto As String
            If bitAcconto = True Then
                strStringaAcconto = "Acconto "
            Else
                ' A Nothing string joins as empty text, so non-deposit descriptions have no
                ' "Acconto " prefix.
                strStringaAcconto = Nothing
            End If
            ' Only settled rows reach the cash book; unsettled instalments are stored as payments
            ' alone.
            If bitSaldato = True Then
                'registra dati Prima Nota
                Dim intIDTipoPagam As Integer = 0

                Dim strTipo As String
                Dim strPagamento As String
                ' Rows not marked Entrata are booked as "Uscita" with a "Pagamento - " prefix,
                ' whatever dgUscita holds.
                If bitEntrata = True Then
                    strTipo = "Entrata"
                    strPagamento = "Incasso - "
                Else
                    strTipo = "Uscita"
                    strPagamento = "Pagamento - "
                End If
                Dim strDataFattDescr As String = DataPerDescrizione(dataFattura)

                ' datapagamento.Value throws if a settled row has no payment date; the entry gets
                ' the document total and the row's settled amount as separate arguments.
                SQL_RegistraPrimaNOtaContabile(strTipo, datapagamento.Value, strPagamento & strStringaAcconto & strNomeDocumento & " N° " & strNumFattura & " del " & strDataFattDescr, Convert.ToDecimal(txtTotImportoPagamento.Text),
                                               strTipoPagamento, intIDUtenteConnesso, intIDBancaAz, strBancaAz, intAnnoDocumento,
                                        intIDDoc, strContoAccredito, intUltimoIDPagam, intTipoDocumento, intIDContattoCliFor,
                                        Trim(txtNomInModifica.Text), intTipoConto, dblImportoSaldato, strTipoPagamentoFattPA, strNote, intIDTipoPagam, decImportoAggiuntivo1, decImportoAggiuntivo2, 0, 0D)
            End If

        Next


        ' When the balance summary form is open and is this form's owner, it is refiltered so it
        ' shows the new payments.
        If VerificaFormAperto("Form_RiepilogoSaldo") = True AndAlso TypeOf Me.Owner Is Form_RiepilogoSaldo Then
            CType(Me.Owner, Form_RiepilogoSaldo).filtra()
        End If

    End Sub
    ''' <summary>
    ''' Copies the payment IDs stored for a document back into the grid, so rows saved by
    ''' ScriviNeiPagamenti carry their database IDs.
    ''' </summary>
    Sub AggiornaIDPagamentiInDg(ByVal intIDDoc As Integer)
        Dim cercaNumPagamenti As String
        Dim irighe As Integer, iID_Pagamento As Integer
        irighe = 0
        ' The document ID is quoted into the SQL text, so the query matches it as a string
        ' literal. Only this document type's payments are read, in the order they were saved.
        cercaNumPagamenti = "SELECT IDPagamento FROM TabPagamenti " & "WHERE IDDocumento = " & "'" & CStr(intIDDoc) & "' AND TipoDocumento = '" & intTipoDocumento & "' ORDER BY IDPagamento"

        Dim myData3 As SqlDataReader
        ' CloseConnection makes closing the reader also close its connection.
        myData3 = VariabiliGlobali.cl._command_for_SqlDataReader(cercaNumPagamenti, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
        Try
            Do While myData3.Read() AndAlso irighe < dgRatePagamenti.RowCount
                iID_Pagamento = CInt(myData3("IDPagamento"))
                ' The nth record read goes into the nth grid row; records past the last row are not
                ' read.
                dgRatePagamenti("dgIDPagamento", irighe).Value = iID_Pagamento
                irighe = irighe + 1
            Loop
        Finally
            myData3.Close()
        End Try
    End Sub


End Class
