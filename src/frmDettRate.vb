Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Data.OleDb

''' <summary>
''' A dialog for one document. It loads the document's instalments into dgRatePagamenti and works
''' out the deposit, paid, remaining and instalment totals from the grid. It writes those totals
''' back to TabDocumenti and opens frmModifDettPag or FrmAggDataSaldoDoc for edits. Every total is
''' read from the grid rows, not from the database, so any change to the rows must be followed by
''' RicalcolaSaldoPagamenti.
''' </summary>
Public Class frmDettRate

    ''' <summary>
    ''' Public fields the opener sets before showing the form. Load reads _intIDDoc and _intTipoDoc
    ''' at once, and _intIDAnagrafica is only passed on to the edit dialogs.
    ''' </summary>
    Public _intIDAnagrafica As Integer
    Public _intIDDoc As Integer
    Public _intTipoDoc As Integer
    ''' <summary>
    ''' Load overwrites this with the document's IDModPagamento, so a value set by the caller does
    ''' not survive.
    ''' </summary>
    Public _intIDModPagamento As Integer
    ''' <summary>
    ''' The document's net total, read from TabDocumenti. Every residue and the over/under check in
    ''' RicalcolaSaldoPagamenti are measured against it.
    ''' </summary>
    Private _valNettoAPagare As Decimal
    Private _strDescrizioneDocumento As String
    ''' <summary>
    ''' The operation label set by the pressed button ("Scadenza Pagamento", "Inserimento Acconto"
    ''' or "Modifica Pagamento"), which is handed on to frmModifDettPag.
    ''' </summary>
    Private _OperazionePagamento As String


    Private Sub frmDettRate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The net total must be read before FiltraPagamentiCliente. The recalculation that
            ' call triggers subtracts the payments from _valNettoAPagare and saves the result, so
            ' reading it later would save totals computed against zero.
            Me._valNettoAPagare = VariabiliGlobali.cl._sqlScalar_dec(
                "SELECT NettoAPagare FROM TabDocumenti WHERE IDDocumento = " & Me._intIDDoc
            )
            Me._strDescrizioneDocumento = VariabiliGlobali.cl.sqlScalar_str(
                "SELECT DescrizioneDoc FROM TabDocumenti WHERE IDDocumento = " & Me._intIDDoc
            )
            ' The trailing Nothing is passed as the helper's second argument, as in the other
            ' scalar calls of this form.
            Me._intIDModPagamento = VariabiliGlobali.cl._sqlScalar_int(
                "SELECT IDModPagamento FROM TabDocumenti WHERE IDDocumento = " & Me._intIDDoc, Nothing
            )
            ' The window title becomes the document description instead of the designer text
            ' "Dettaglio pagamenti".
            Me.Text = Me._strDescrizioneDocumento
            Me.FiltraPagamentiCliente(Me._intIDDoc)
        Catch ex As Exception
            ' A failure in any of the three lookups skips the later steps, so the grid stays empty
            ' and no totals are saved.
            MessageBox.Show(
                "Errore durante l'apertura del dettaglio pagamenti." & vbCrLf & ex.Message,
                "Dettaglio pagamenti",
                MessageBoxButtons.OK, MessageBoxIcon.Error
            )
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from TabPagamenti for the given document id and the form's _intTipoDoc,
    ''' then recalculates the totals, which also writes them to TabDocumenti.
    ''' </summary>
    Public Sub FiltraPagamentiCliente(intIDDoc As Integer)
        Try
            ' Clearing first lets this method be called again to refresh the grid without
            ' duplicating rows.
            Me.dgRatePagamenti.Rows.Clear()
            Dim dsPagRata As DataSet = ModSQL_TabPagamenti.SQL_DSTabPagamenti(
                " AND IDDocumento = " & intIDDoc &
                " AND TipoDocumento = " & Me._intTipoDoc, Nothing
            )
            ' With no result set the grid stays empty, but the recalculation still runs. The
            ' document is then saved with zero paid and the whole net total as residue.
            If dsPagRata Is Nothing OrElse dsPagRata.Tables.Count = 0 Then
                Me.RicalcolaSaldoPagamenti()
                Return
            End If

            For i As Integer = 0 To dsPagRata.Tables(0).Rows.Count - 1
                Dim rw As DataRow = dsPagRata.Tables(0).Rows(i)

                ' Each database value goes through the Mod_SqlDataHelper converters, so database
                ' nulls arrive as the helper's defaults rather than DBNull.
                Dim intID As Integer = Mod_SqlDataHelper.DbInteger(rw("IDPagamento"))
                Dim IDModPagamento As Integer = Mod_SqlDataHelper.DbInteger(rw("IDModPagamento"))
                Dim dtDataRata As Date? = Mod_SqlDataHelper.ToNullableDate(rw("DataScadenzaRata"))
                Dim dtDatapagamento As Date? = Mod_SqlDataHelper.ToNullableDate(rw("DataPagamento"))
                Dim dtDataFattura As Date? = Mod_SqlDataHelper.ToNullableDate(rw("DataFattura"))
                Dim dtDataVersAssegno As Date? = Mod_SqlDataHelper.ToNullableDate(rw("DataVersamentoAssegno"))
                Dim valImpoRata As Decimal = Mod_SqlDataHelper.DbDecimal(rw("ImportoRata"))
                Dim strDescPag As String = Mod_SqlDataHelper.SafeText(rw("DescrizionePagamento")).Trim()
                Dim bitSaldato As Boolean = Mod_SqlDataHelper.DbBoolean(rw("Saldato"))
                Dim bitEntrata As Boolean = Mod_SqlDataHelper.DbBoolean(rw("Entrata"))
                Dim bitUscita As Boolean = Mod_SqlDataHelper.DbBoolean(rw("Uscita"))
                Dim bitAcconto As Boolean = Mod_SqlDataHelper.DbBoolean(rw("Acconto"))
                Dim strDescrDoc As String = Mod_SqlDataHelper.SafeText(rw("DescrizioneDoc")).Trim()
                Dim strNumDoc As String = Mod_SqlDataHelper.SafeText(rw("NumeroDocumento")).Trim()
                Dim valImpoDoc As Decimal = Mod_SqlDataHelper.DbDecimal(rw("ImportoDocumento"))
                Dim intIDAnagraficatotabclie As Integer = 0
                Dim intIDAnagraficatotabfornit As Integer = 0
                ' The counterpart id goes in the client column for types 2, 8, 9 and 12, and in
                ' the supplier column for types 3, 10 and 13. Any other type leaves both at 0.
                Select Case Me._intTipoDoc
                    Case Is = 2, 8, 9, 12
                        intIDAnagraficatotabclie = Mod_SqlDataHelper.DbInteger(rw("IDAnagrafica"))
                        intIDAnagraficatotabfornit = 0
                    Case Is = 3, 10, 13
                        intIDAnagraficatotabfornit = Mod_SqlDataHelper.DbInteger(rw("IDAnagrafica"))
                        intIDAnagraficatotabclie = 0
                End Select
                Dim strRagSociale As String = Mod_SqlDataHelper.SafeText(rw("RagSociale_Nominativo")).Trim()
                Dim strAccreditoIn As String = Mod_SqlDataHelper.SafeText(rw("AccreditoIn")).Trim()
                Dim TipoConto As Integer = Mod_SqlDataHelper.DbInteger(rw("IDTipoConto"))
                Dim bitBloccato As Boolean = Mod_SqlDataHelper.DbBoolean(rw("Bloccato"))
                Dim valImpoSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(rw("ImportoSaldato"))
                Dim valImpoResiduo As Decimal = Mod_SqlDataHelper.DbDecimal(rw("ImportoResiduo"))
                Dim intIDBancaNominativo As Integer = Mod_SqlDataHelper.DbInteger(rw("IDBancaNominativo"))
                Dim intIDBancaAzienda As Integer = Mod_SqlDataHelper.DbInteger(rw("IDBancaAzienda"))
                Dim strDescrBancaAzienda As String = Mod_SqlDataHelper.SafeText(rw("DescrBancaAzienda")).Trim()
                Dim strDescrbancaNominativo As String = Mod_SqlDataHelper.SafeText(rw("DescrbancaNominativo")).Trim()
                Dim strNote As String = Mod_SqlDataHelper.SafeText(rw("Note")).Trim()
                Dim strTipoPagamento As String = Mod_SqlDataHelper.SafeText(rw("TipoPagamento")).Trim()
                Dim bAssegnoIncassato As Boolean = Mod_SqlDataHelper.DbBoolean(rw("AssegnoIncassato"))
                Dim bRiba As Boolean = Mod_SqlDataHelper.DbBoolean(rw("RibaEmessa"))

                ' AllowUserToAddRows is off, so the grid has no placeholder row and RowCount
                ' before Add is the index the new row gets. For example, with 3 rows loaded the
                ' fourth row goes to index 3.
                Dim intRiga As Integer = Me.dgRatePagamenti.RowCount
                Me.dgRatePagamenti.Rows.Add()
                Me.dgRatePagamenti.Item("dgIDPagamento", intRiga).Value = intID
                ' The document id is taken from the parameter, not from the row, and the document
                ' type from the form field.
                Me.dgRatePagamenti.Item("dgIDDocumento", intRiga).Value = intIDDoc
                Me.dgRatePagamenti.Item("dgIDModPagamento", intRiga).Value = IDModPagamento
                ' A missing date becomes an empty cell rather than a default date. The "d" format
                ' then shows nothing, and ToNullableDate later reads the cell back as no value.
                Me.dgRatePagamenti.Item("dgDataRata", intRiga).Value = If(dtDataRata.HasValue, dtDataRata.Value.Date, CType(Nothing, Object))
                Me.dgRatePagamenti.Item("dgImportoRata", intRiga).Value = valImpoRata
                Me.dgRatePagamenti.Item("dgDescrizionePagamento", intRiga).Value = strDescPag
                Me.dgRatePagamenti.Item("dgSaldato", intRiga).Value = bitSaldato
                Me.dgRatePagamenti.Item("dgEntrata", intRiga).Value = bitEntrata
                Me.dgRatePagamenti.Item("dgUscita", intRiga).Value = bitUscita
                Me.dgRatePagamenti.Item("dgAcconto", intRiga).Value = bitAcconto
                Me.dgRatePagamenti.Item("dgTipoDocumento", intRiga).Value = Me._intTipoDoc
                Me.dgRatePagamenti.Item("dgDescrizioneDoc", intRiga).Value = strDescrDoc
                Me.dgRatePagamenti.Item("dgNumeroDocumento", intRiga).Value = strNumDoc
                Me.dgRatePagamenti.Item("dgImportoDocumento", intRiga).Value = valImpoDoc
                Me.dgRatePagamenti.Item("dgIDAnagrafica", intRiga).Value = intIDAnagraficatotabclie
                Me.dgRatePagamenti.Item("dgIDFornitore", intRiga).Value = intIDAnagraficatotabfornit
                Me.dgRatePagamenti.Item("dgRagSociale", intRiga).Value = strRagSociale
                Me.dgRatePagamenti.Item("dgDataFattura", intRiga).Value = If(dtDataFattura.HasValue, dtDataFattura.Value.Date, CType(Nothing, Object))
                Me.dgRatePagamenti.Item("dgAccreditoInConto", intRiga).Value = strAccreditoIn
                Me.dgRatePagamenti.Item("dgDataPagamento", intRiga).Value = If(dtDatapagamento.HasValue, dtDatapagamento.Value.Date, CType(Nothing, Object))
                Me.dgRatePagamenti.Item("dgTipoConto", intRiga).Value = TipoConto
                Me.dgRatePagamenti.Item("dgBloccato", intRiga).Value = bitBloccato
                Me.dgRatePagamenti.Item("dgImportoSaldato", intRiga).Value = valImpoSaldato
                Me.dgRatePagamenti.Item("dgImportoResiduo", intRiga).Value = valImpoResiduo
                Me.dgRatePagamenti.Item("dgIDBancaNominativo", intRiga).Value = intIDBancaNominativo
                Me.dgRatePagamenti.Item("dgIDBancaAzienda", intRiga).Value = intIDBancaAzienda
                Me.dgRatePagamenti.Item("dgDescrBancaAzienda", intRiga).Value = strDescrBancaAzienda
                Me.dgRatePagamenti.Item("dgDescrbancaNominativo", intRiga).Value = strDescrbancaNominativo
                Me.dgRatePagamenti.Item("dgNote", intRiga).Value = strNote
                Me.dgRatePagamenti.Item("dgTipoPagamento", intRiga).Value = strTipoPagamento
                Me.dgRatePagamenti.Item("ColAssegnoIncassato", intRiga).Value = bAssegnoIncassato
                Me.dgRatePagamenti.Item("ColDataVersAssegni", intRiga).Value = If(dtDataVersAssegno.HasValue, dtDataVersAssegno.Value.Date, CType(Nothing, Object))
                Me.dgRatePagamenti.Item("colRibaEmessa", intRiga).Value = bRiba
            Next
            ' Totals are recomputed only after the whole grid is filled, because
            ' RicalcolaSaldoPagamenti sums every row.
            Me.RicalcolaSaldoPagamenti()
        Catch ex As Exception
            ' A failure part-way through leaves the rows added so far in the grid and skips the
            ' recalculation.
            MessageBox.Show(
                "Errore durante il caricamento delle rate del documento." & vbCrLf & ex.Message,
                "Dettaglio pagamenti",
                MessageBoxButtons.OK, MessageBoxIcon.Error
            )
        End Try
    End Sub

    Private Sub btnCLose_Click(sender As Object, e As EventArgs) Handles btnCLose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves three buttons and picks the action by control Name. Renaming a button in
    ''' the designer would send it to Case Else, which does nothing.
    ''' </summary>
    Private Sub btnModif_click(sender As Object, e As EventArgs) Handles btnModificaPagamento.Click, btnAcconto.Click, btnAggiungiPagamento.Click
        Dim btn As Button = TryCast(sender, Button)
        If btn Is Nothing Then Return

        Select Case btn.Name
            Case "btnAggiungiPagamento"
                Me._OperazionePagamento = "Scadenza Pagamento"
                Me.AggiungiAccontoEScadenza(Me._OperazionePagamento)
                ' After an insert the owner's summary row is refreshed. This line casts Owner
                ' straight to Form_RiepilogoSaldo, without the TypeOf check used elsewhere.
                CType(Me.Owner, Form_RiepilogoSaldo).AggiornaDatiInRIga()
            Case "btnAcconto"
                Me._OperazionePagamento = "Inserimento Acconto"
                Me.AggiungiAccontoEScadenza(Me._OperazionePagamento)
                CType(Me.Owner, Form_RiepilogoSaldo).AggiornaDatiInRIga()
            Case "btnModificaPagamento"
                ' Editing needs at least one row; ApriInMOdifica checks this again, together with
                ' the current cell.
                If Me.dgRatePagamenti.RowCount = 0 Then Return
                Me._OperazionePagamento = "Modifica Pagamento"
                Me.ApriInMOdifica()
            Case Else
                Return
        End Select
    End Sub

    ''' <summary>
    ''' Reads the values of the current grid row and opens frmModifDettPag in "MODIFICA" mode with
    ''' them. The grid row index goes to the dialog in _numRIga.
    ''' </summary>
    Public Sub ApriInMOdifica()
        Try
            If Me.dgRatePagamenti.RowCount = 0 Then Return
            If Me.dgRatePagamenti.CurrentCell Is Nothing Then Return

            Dim intRow As Integer = Me.dgRatePagamenti.CurrentCell.RowIndex
            If intRow < 0 Then Return

            ' IDRata, strAliquota and strCIG go to VisualizzaDati as fixed 0 and empty values, not
            ' read from the row.
            Dim IDRata As Integer = 0
            Dim strAliquota As String = ""
            Dim strCIG As String = ""

            Dim TipoPagamento As String = Mod_SqlDataHelper.SafeText(Me.dgRatePagamenti.Item("dgTipoPagamento", intRow).Value).Trim()

            Dim dtDataRata As Date? = Mod_SqlDataHelper.ToNullableDate(Me.dgRatePagamenti.Item("dgDataRata", intRow).Value)
            Dim dtDatapagamento As Date? = Mod_SqlDataHelper.ToNullableDate(Me.dgRatePagamenti.Item("dgDataPagamento", intRow).Value)
            Dim dtVersAss As Date? = Mod_SqlDataHelper.ToNullableDate(Me.dgRatePagamenti.Item("ColDataVersAssegni", intRow).Value)
            ' The settlement date is passed only when the masked box holds a value; an empty mask
            ' gives no date.
            Dim dtDatasaldoDoc As Date? = If(Not Mod_SqlDataHelper.MaskedDateIsEmpty(Me.txtDataSaldoDoc), Mod_SqlDataHelper.ToNullableDate(Me.txtDataSaldoDoc.Text), CType(Nothing, Date?))
            Dim ValImpoRata As Decimal = Mod_SqlDataHelper.DbDecimal(Me.dgRatePagamenti.Item("dgImportoRata", intRow).Value)
            Dim intIDModPagamento As Integer = Mod_SqlDataHelper.DbInteger(Me.dgRatePagamenti.Item("dgIDModPagamento", intRow).Value)

            Dim TipoConto As Integer = Mod_SqlDataHelper.DbInteger(Me.dgRatePagamenti.Item("dgTipoConto", intRow).Value)
            Dim strAccreditoIn As String = Mod_SqlDataHelper.SafeText(Me.dgRatePagamenti.Item("dgAccreditoInConto", intRow).Value).Trim()
            Dim bitSaldato As Boolean = Mod_SqlDataHelper.DbBoolean(Me.dgRatePagamenti.Item("dgSaldato", intRow).Value)
            Dim bitEntrata As Boolean = Mod_SqlDataHelper.DbBoolean(Me.dgRatePagamenti.Item("dgEntrata", intRow).Value)
            Dim bitUscita As Boolean = Mod_SqlDataHelper.DbBoolean(Me.dgRatePagamenti.Item("dgUscita", intRow).Value)
            Dim ValImpoSaldatoRata As Decimal = Mod_SqlDataHelper.DbDecimal(Me.dgRatePagamenti.Item("dgImportoSaldato", intRow).Value)
            Dim bAssegnoIncassato As Boolean = Mod_SqlDataHelper.DbBoolean(Me.dgRatePagamenti.Item("ColAssegnoIncassato", intRow).Value)
            Dim strNote As String = Mod_SqlDataHelper.SafeText(Me.dgRatePagamenti.Item("dgNote", intRow).Value)
            Dim bitAcconto As Boolean = Mod_SqlDataHelper.DbBoolean(Me.dgRatePagamenti.Item("dgAcconto", intRow).Value)
            Dim intIDBancaAzienda As Integer = 0
            ' The company bank id is read only when the trimmed credit target is exactly "Banca".
            ' For any other value the dialog receives 0.
            If strAccreditoIn = "Banca" Then
                intIDBancaAzienda = Mod_SqlDataHelper.DbInteger(Me.dgRatePagamenti.Item("dgIDBancaAzienda", intRow).Value)
            End If

            Dim winModifRata As New frmModifDettPag
            winModifRata.Owner = Me
            winModifRata.PopolaTipoPagamentoFattPA()
            winModifRata.cmbTipoPagamento.Text = vbNullString
            winModifRata._numRIga = intRow
            winModifRata.lblTipoPagamento.Text = Me._OperazionePagamento

            winModifRata._bitAcconto = bitAcconto
            ' This replaces the label set a few lines above: the row's deposit flag picks
            ' "Acconto" or "Scadenza".
            winModifRata.lblTipoPagamento.Text = If(bitAcconto = False, "Scadenza", "Acconto")
            winModifRata._intIDAnagrafica = Me._intIDAnagrafica
            winModifRata._intTipoDoc = Me._intTipoDoc
            winModifRata._IDDoc = Me._intIDDoc
            winModifRata._intIDModPagamento = Me._intIDModPagamento
            winModifRata._OperazionePagamento = Me._OperazionePagamento
            winModifRata.btnConfermaPagato.Text = "Modifica"

            ' Totals are passed as decimals parsed back from the formatted text boxes. The hidden
            ' txtTotImportoPagamento holds the document's net total, written by
            ' RicalcolaSaldoPagamenti.
            winModifRata.VisualizzaDati(Me._intIDAnagrafica, Me._intIDDoc, Me._intTipoDoc, strCIG, Me._strDescrizioneDocumento,
                                       Nothing, strAliquota, dtDataRata, ValImpoRata, intIDModPagamento, TipoConto, dtDatapagamento, strAccreditoIn, bitSaldato, Mod_SqlDataHelper.DbDecimal(Me.txtTotImportoPagamento.Text),
                                       "MODIFICA", Mod_SqlDataHelper.DbDecimal(Me.txtSaldato.Text), Mod_SqlDataHelper.DbDecimal(Me.txtDaSaldare.Text), IDRata, ValImpoSaldatoRata, bitEntrata, bitUscita, dtDatasaldoDoc, intIDBancaAzienda,
                                       strNote, TipoPagamento, dtVersAss, bAssegnoIncassato)
            winModifRata.BackColor = Color.LightYellow
            ' The dialog is modal, so the recalculation below runs only after it closes. It reads
            ' the grid as it then stands and saves the totals.
            winModifRata.ShowDialog()
            Me.RicalcolaSaldoPagamenti()
            ' Unlike the insert path in btnModif_click, the owner refresh here is guarded by a
            ' type check.
            If TypeOf Me.Owner Is Form_RiepilogoSaldo Then
                CType(Me.Owner, Form_RiepilogoSaldo).AggiornaDatiInRIga()
            End If
        Catch ex As Exception
            MessageBox.Show(
                "Errore durante l'apertura della rata in modifica." & vbCrLf & ex.Message,
                "Modifica pagamento",
                MessageBoxButtons.OK, MessageBoxIcon.Error
            )
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmModifDettPag in "INSERIMENTO" mode to add a new due date or deposit, prefilled from
    ''' the document. The caller refreshes the owner afterwards.
    ''' </summary>
    Public Sub AggiungiAccontoEScadenza(tipoPag As String)
        Try
            Dim valImportodaSaldare As Decimal = Mod_SqlDataHelper.DbDecimal(Me.txtDaSaldare.Text)
            ' Only a residue of exactly zero blocks insertion. A negative residue still opens the
            ' dialog: for example, a net total of 1000 with 1200 paid gives -200.
            If valImportodaSaldare = 0 Then
                MessageBox.Show("Il documento risulta già saldato!" & vbCrLf & "Non è possibile aggiungere acconti o pagamenti" & vbCrLf & vbCrLf &
                                                                  "Per ulteriori modifiche è necessario modificare " & vbCrLf &
                                                                  "lo stato saldato dei pagamenti già inseriti.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            Dim bitTipoPagAbilitato, bitAcconto As Boolean
            Dim winInsertAvviso As New frmModifDettPag
            winInsertAvviso.Owner = Me
            winInsertAvviso.PopolaTipoPagamentoFattPA()
            winInsertAvviso.cmbTipoPagamento.Text = vbNullString
            ' Any label other than "Scadenza Pagamento" is treated as a deposit: the payment type
            ' is editable, the deposit flag is set and the payment date defaults to today.
            If tipoPag = "Scadenza Pagamento" Then
                winInsertAvviso.cmbTipoPagamento.Enabled = False
                bitTipoPagAbilitato = False
                bitAcconto = False
            Else
                winInsertAvviso.cmbTipoPagamento.Enabled = True
                bitTipoPagAbilitato = True
                bitAcconto = True
            End If
            winInsertAvviso.lblTipoPagamento.Text = tipoPag

            Dim intIDpagamento As Integer = 0
            Dim strAliquota As String = ""
            Dim strCIG As String = ""

            Dim dtDataRata As Date? = Date.Today
            ' A due date gets no payment date; a deposit is dated today.
            Dim dtDatapagamento As Date? = If(bitTipoPagAbilitato = False, CType(Nothing, Date?), Date.Today)
            Dim dtDataSaldoDoc As Date? = If(Not Mod_SqlDataHelper.MaskedDateIsEmpty(Me.txtDataSaldoDoc), Mod_SqlDataHelper.ToNullableDate(Me.txtDataSaldoDoc.Text), CType(Nothing, Date?))
            Dim ValImpoRata As Decimal = 0
            Dim intIDModPagamento As Integer = 0
            Dim TipoConto As Integer = 0
            Dim strAccreditoIn As String = ""
            Dim bitEntrata As Boolean = False
            Dim bitUscita As Boolean = False

            ' Sales types 2, 8, 9 and 12 mark the payment as incoming, purchase types 3, 10 and 13
            ' as outgoing. Any other type leaves both flags False.
            Select Case Me._intTipoDoc
                Case Is = 2, 8, 9, 12
                    bitEntrata = True
                    bitUscita = False
                Case Is = 3, 10, 13
                    bitEntrata = False
                    bitUscita = True
                Case Else
            End Select

            ' The credit target comes from the payment mode loaded with the document in Load.
            strAccreditoIn = ModSQL_TabModalitaPagamento.SQL_AccreditoIn_InTabModalitaPagamento(Me._intIDModPagamento)

            ' The account is the single IDContoVend value from TAB_PARAMETRI, whatever the payment
            ' direction.
            TipoConto = VariabiliGlobali.cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
            Dim AssegnoIncassato As Boolean = False
            Dim dtDataVersAssegni As Date? = Nothing
            winInsertAvviso._bitAcconto = bitAcconto
            winInsertAvviso.btnConfermaPagato.Text = "Inserisci"
            ' CalcolaRataInizialePerInserimento runs here and again after VisualizzaDati, once the
            ' document's figures have been passed in.
            winInsertAvviso.CalcolaRataInizialePerInserimento()
            winInsertAvviso._intIDAnagrafica = Me._intIDAnagrafica
            winInsertAvviso._intTipoDoc = Me._intTipoDoc
            winInsertAvviso._IDDoc = Me._intIDDoc

            winInsertAvviso._intIDModPagamento = Me._intIDModPagamento
            winInsertAvviso._OperazionePagamento = Me._OperazionePagamento
            winInsertAvviso.VisualizzaDati(Me._intIDAnagrafica, Me._intIDDoc, Me._intTipoDoc, strCIG, Me._strDescrizioneDocumento, Nothing, strAliquota, dtDataRata, ValImpoRata, Me._intIDModPagamento, TipoConto, dtDatapagamento,
                                           strAccreditoIn, bitTipoPagAbilitato, Mod_SqlDataHelper.DbDecimal(Me.txtTotImportoPagamento.Text), "INSERIMENTO", Mod_SqlDataHelper.DbDecimal(Me.txtSaldato.Text), Mod_SqlDataHelper.DbDecimal(Me.txtDaSaldare.Text),
                                           intIDpagamento, 0, bitEntrata, bitUscita, dtDataSaldoDoc, intIDModPagamento, "", Nothing, dtDataVersAssegni, AssegnoIncassato)
            winInsertAvviso.CalcolaRataInizialePerInserimento()
            ' The dialog is modal, and nothing in this method reloads the grid or recalculates
            ' after it closes.
            winInsertAvviso.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(
                "Errore durante l'inserimento di acconto/scadenza." & vbCrLf & ex.Message,
                "Inserimento pagamento",
                MessageBoxButtons.OK, MessageBoxIcon.Error
            )
        End Try
    End Sub
    ''' <summary>
    ''' Spreads what remains of the net total evenly over the unpaid rows, in the grid only. Nothing
    ''' is written to TabPagamenti here, though the final recalculation saves the document totals.
    ''' </summary>
    Public Sub RIcalcolaRAteNonSaldate()
        Dim valTotSaldato, valImpRata, ValImpoResiduo As Decimal
        Dim Intrighe As Integer = 0
        ' Paid rows add their ImportoRata to the paid sum; unpaid rows are only counted.
        For i As Integer = Me.dgRatePagamenti.Rows.Count - 1 To 0 Step -1
            If Me.dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                Intrighe += 1
            Else
                valImpRata = Me.dgRatePagamenti.Item("dgImportoRata", i).Value
                valTotSaldato += valImpRata
            End If
        Next
        ValImpoResiduo = Me._valNettoAPagare - valTotSaldato
        Dim VAliDiv As Decimal
        ' For example, a net total of 1000 with paid rows of 400 and two unpaid rows leaves 600,
        ' so each unpaid row is set to 300. With three unpaid rows and 100 left, each gets 100/3
        ' unrounded, which the N2 format shows as 33.33.
        If ValImpoResiduo > 0 And Intrighe <> 0 Then
            VAliDiv = ValImpoResiduo / Intrighe
            For z As Integer = Me.dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                If Me.dgRatePagamenti.Item("dgSaldato", z).Value = False Then
                    Me.dgRatePagamenti.Item("dgImportoRata", z).Value = VAliDiv
                End If
            Next
        Else
            ' When nothing is left to pay, or no row is unpaid, every unpaid row is removed from
            ' the grid. Walking backwards keeps the indexes of the rows still to be visited valid
            ' while rows are removed.
            For i As Integer = Me.dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                If Me.dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    Me.dgRatePagamenti.Rows.Remove(Me.dgRatePagamenti.Rows(i))
                End If
            Next
        End If
        ' Recalculation refreshes the totals and saves them for the changed grid.
        Me.RicalcolaSaldoPagamenti()
    End Sub

    ''' <summary>
    ''' Works out the totals from the grid, shows them and sets the paid status and settlement date.
    ''' It then saves TotaleSaldato, TotaleSaldoResiduo and Pagato to TabDocumenti, so every call
    ''' also writes to the database.
    ''' </summary>
    Public Sub RicalcolaSaldoPagamenti()
        Try
            Dim ImpoSaldato As Decimal = 0
            Dim ImpoResiduo As Decimal = 0
            Dim ImportoAcondto As Decimal = 0
            Dim ImpoTotPagamenti As Decimal = 0

            Dim TotDoc As Decimal = Me._valNettoAPagare

            For Each riga As DataGridViewRow In Me.dgRatePagamenti.Rows
                If riga.IsNewRow Then Continue For
                Dim Acconto As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgAcconto"))
                Dim Saldato As Boolean = Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(riga, "dgSaldato"))
                Dim ImportoSaldato As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(riga, "dgImportoSaldato"))
                Dim ImportoResiduo As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(riga, "dgImportoResiduo"))
                Dim ImportoRata As Decimal = Mod_SqlDataHelper.DbDecimal(Mod_SqlDataHelper.GetGridCellValue(riga, "dgImportoRata"))

                ImpoSaldato = ImpoSaldato + ImportoSaldato
                If Acconto Then
                    ' A deposit adds its paid amount, not its instalment amount, to both the paid
                    ' total and the deposit total.
                    ImportoAcondto = ImportoAcondto + ImportoSaldato
                End If
                ImpoResiduo = ImpoResiduo + ImportoResiduo
                ImpoTotPagamenti = ImpoTotPagamenti + ImportoRata
            Next
            ' The residue is always the net total minus the amount paid, replacing the per-row
            ' residues summed above. For example, a net total of 1000 with rows paid 200 (a
            ' deposit), 400 and 0 gives paid 600, deposit 200 and residue 400.
            ImpoResiduo = TotDoc - ImpoSaldato
            Me.txtAcconto.Text = FormatNumber(ImportoAcondto, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            Me.txtTotImportoPagamento.Text = FormatNumber(TotDoc, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            Me.txtSaldato.Text = FormatNumber(ImpoSaldato, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            Me.txtDaSaldare.Text = FormatNumber(ImpoResiduo, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            Me.txtTotImportoRate.Text = FormatNumber(ImpoTotPagamenti, ModSQL_TabParametri.SQL_intNumDecTotDoc())

            ' The comparison uses values rounded to the document's decimals, so differences below
            ' that precision do not show the note. For example, with 2 decimals, instalments
            ' summing to 999.999 round to 1000.00 and match a total of 1000.
            Dim TotRate As Decimal = Math.Round(ImpoTotPagamenti, ModSQL_TabParametri.SQL_intNumDecTotDoc())
            Dim TotDocArr As Decimal = Math.Round(TotDoc, ModSQL_TabParametri.SQL_intNumDecTotDoc())

            If TotRate > TotDocArr Then
                Me.lblNotaRate.Visible = True
                ' The excess shown is worked out from the unrounded sums, so it can carry a
                ' difference that the rounded comparison ignored.
                Me.lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento - Eccedenza: " &
                    FormatNumber(ImpoTotPagamenti - TotDoc, ModSQL_TabParametri.SQL_intNumDecTotDoc())
                Me.lblNotaRate.ForeColor = Color.Blue
                Me.txtTotImportoRate.ForeColor = Color.Blue
            ElseIf TotRate < TotDocArr Then
                Me.lblNotaRate.Visible = True
                Me.lblNotaRate.Text = "Tot. rate è inferiore al Tot. del documento - Differenza: " &
                    FormatNumber(TotDoc - ImpoTotPagamenti, ModSQL_TabParametri.SQL_intNumDecTotDoc())
                Me.lblNotaRate.ForeColor = Color.Red
                Me.txtTotImportoRate.ForeColor = Color.Red
            Else
                Me.lblNotaRate.Text = vbNullString
                Me.lblNotaRate.Visible = False
                Me.txtTotImportoRate.ForeColor = Color.Black
            End If
            Dim dataSaldoPag As Date? = Nothing
            ' With an empty grid, the paid checkbox, panel colour and date box are left as they
            ' were, and no settlement date is saved.
            If Me.dgRatePagamenti.RowCount = 0 Then
            Else
                ' Only the listed document types get a paid status. Any other type jumps straight
                ' to the save with no settlement date.
                Select Case Me._intTipoDoc
                    Case 1, 2, 3, 8, 9, 10, 12, 13
                    Case Else
                        GoTo Salva
                End Select

                ' A residue of zero or below counts as paid.
                If ImpoResiduo <= 0 Then
                    Me.opzDocSaldato.Checked = True
                    Me.panInfoPagDoc.BackColor = Color.LightGreen
                    Me.linkModDataSaldoDoc.Visible = True
                    dataSaldoPag = If(Not Mod_SqlDataHelper.MaskedDateIsEmpty(Me.txtDataSaldoDoc), Mod_SqlDataHelper.ToNullableDate(Me.txtDataSaldoDoc.Text), CType(Nothing, Date?))
                    ' If no date has been typed, the latest payment date among the rows becomes
                    ' the settlement date. For example, payments on 10/03 and 25/03 give 25/03.
                    If dataSaldoPag Is Nothing Then
                        Dim dtData As Date? = Nothing

                        For Each riga As DataGridViewRow In Me.dgRatePagamenti.Rows
                            If riga.IsNewRow Then Continue For

                            Dim dtTmp As Date? = Mod_SqlDataHelper.ToNullableDate(Mod_SqlDataHelper.GetGridCellValue(riga, "dgDataPagamento"))

                            If dtTmp Is Nothing Then Continue For

                            If dtData Is Nothing OrElse dtTmp.Value.Date > dtData.Value.Date Then
                                dtData = dtTmp.Value.Date
                            End If
                        Next

                        If dtData IsNot Nothing Then
                            dataSaldoPag = dtData.Value.Date
                            Me.txtDataSaldoDoc.Text = dataSaldoPag.Value.ToString("dd/MM/yyyy")
                        Else
                            ' If no row has a payment date, the document is shown as not settled
                            ' and the date is cleared. The Pagato flag saved below still follows
                            ' the residue alone.
                            Me.opzDocSaldato.Checked = False
                            Me.panInfoPagDoc.BackColor = Color.Salmon
                            Me.linkModDataSaldoDoc.Visible = False
                            Me.txtDataSaldoDoc.Clear()
                            dataSaldoPag = Nothing
                        End If
                    End If

                Else
                    Me.opzDocSaldato.Checked = False
                    Me.panInfoPagDoc.BackColor = Color.Salmon
                    Me.linkModDataSaldoDoc.Visible = False
                    Me.txtDataSaldoDoc.Clear()
                    dataSaldoPag = Nothing

                End If
            End If

' Reached by falling through, or by GoTo for document types that get no paid status.
Salva:
            Modulo_AggiornaSaldoTotali.SQL_AggiornaDataSaldoTotNeiDoc(Me._intIDDoc, Me._valNettoAPagare, dataSaldoPag)
            ' Pagato depends only on the residue. For example, an empty grid with a net total of 0
            ' gives residue 0, so the document is saved as paid.
            Dim Pagato As Boolean = ImpoResiduo <= 0
            Dim strSql As String = "UPDATE TabDocumenti " &
                           "SET [TotaleSaldato] = @TotaleSaldato, " &
                               "[TotaleSaldoResiduo] = @TotaleSaldoResiduo, " &
                               "[Pagato] = @Pagato " &
                           "WHERE IDDocumento = @IDDocumento"

            ' The update is parameterised, and Using closes the connection and command even when
            ' the query throws.
            Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString()),
      cmd As New SqlClient.SqlCommand(strSql, conn)

                cmd.Parameters.AddWithValue("@TotaleSaldato", ImpoSaldato)
                cmd.Parameters.AddWithValue("@TotaleSaldoResiduo", ImpoResiduo)
                cmd.Parameters.AddWithValue("@Pagato", Pagato)
                cmd.Parameters.AddWithValue("@IDDocumento", Me._intIDDoc)

                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MessageBox.Show(
            "Errore durante il ricalcolo del saldo pagamenti." & vbCrLf & ex.Message,
            "Ricalcolo pagamenti",
            MessageBoxButtons.OK, MessageBoxIcon.Error
        )
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected instalment after the user confirms, then updates the totals and the
    ''' owner.
    ''' </summary>
    Private Sub btnEliminaPagamento_Click(sender As Object, e As EventArgs) Handles btnEliminaPagamento.Click
        Try
            If Me.dgRatePagamenti.RowCount = 0 Then Return
            If Me.dgRatePagamenti.CurrentCell Is Nothing Then Return

            If MessageBox.Show("Vuoi eliminare la riga selezionata?" & vbCrLf,
                               My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return

            Dim intRow As Integer = Me.dgRatePagamenti.CurrentCell.RowIndex
            If intRow < 0 Then Return

            Dim IDRata As Integer = Mod_SqlDataHelper.DbInteger(Me.dgRatePagamenti.Item("dgIDPagamento", intRow).Value)
            ' The row leaves the grid before the DELETE so the recalculation excludes it. If the
            ' DELETE throws, the catch shows the error, the recalculation is skipped and the row
            ' is already gone from the grid.
            Me.dgRatePagamenti.Rows.RemoveAt(intRow)

            VariabiliGlobali.cl._sql_comando("DELETE FROM TabPagamenti WHERE IDPagamento = " & IDRata, "")

            Me.RicalcolaSaldoPagamenti()
            If TypeOf Me.Owner Is Form_RiepilogoSaldo Then
                CType(Me.Owner, Form_RiepilogoSaldo).AggiornaDatiInRIga()
            End If
        Catch ex As Exception
            MessageBox.Show(
            "Errore durante l'eliminazione del pagamento." & vbCrLf & ex.Message,
            "Elimina pagamento",
            MessageBoxButtons.OK, MessageBoxIcon.Error
        )
        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmAggDataSaldoDoc with this form, the document id and the current date as dd/MM/yyyy
    ''' text, or Nothing when the mask is empty. After it closes only the owner row is refreshed;
    ''' nothing here recalculates.
    ''' </summary>
    Private Sub linkModDataSaldoDoc_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkModDataSaldoDoc.LinkClicked
        Try
            Dim winAggDataSaldoDoc As New FrmAggDataSaldoDoc
            winAggDataSaldoDoc.Owner = Me
            Dim dataStringa As String = If(Not Mod_SqlDataHelper.MaskedDateIsEmpty(Me.txtDataSaldoDoc),
                                        Mod_SqlDataHelper.ToNullableDate(Me.txtDataSaldoDoc.Text)?.ToString("dd/MM/yyyy"),
                                        Nothing)
            winAggDataSaldoDoc.Inizializza(Me, Me._intIDDoc, dataStringa)
            winAggDataSaldoDoc.ShowDialog()
            If TypeOf Me.Owner Is Form_RiepilogoSaldo Then
                CType(Me.Owner, Form_RiepilogoSaldo).AggiornaDatiInRIga()
            End If
        Catch ex As Exception
            MessageBox.Show(
            "Errore durante l'aggiornamento della data saldo documento." & vbCrLf & ex.Message,
            "Aggiorna data saldo",
            MessageBoxButtons.OK, MessageBoxIcon.Error
        )
        End Try
    End Sub
    ''' <summary>
    ''' Clears the settlement date on screen and refreshes the owner. The next recalculation fills
    ''' the date in again from the latest payment if the document is still paid.
    ''' </summary>
    Private Sub lnkCancellaDataSaldo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Me.txtDataSaldoDoc.Text = ""
        CType(Me.Owner, Form_RiepilogoSaldo).AggiornaDatiInRIga()
    End Sub

    ''' <summary>
    ''' A double-click does the same as the Modifica button and shares its empty-grid check.
    ''' </summary>
    Private Sub dgRatePagamenti_DoubleClick(sender As Object, e As EventArgs) Handles dgRatePagamenti.DoubleClick
        If Me.dgRatePagamenti.RowCount = 0 Then Return
        Me._OperazionePagamento = "Modifica Pagamento"
        Me.ApriInMOdifica()
    End Sub
End Class
