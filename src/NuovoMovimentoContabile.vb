'--------------------------------------------------------------------------------
'--------------------------------------------------------------------------------
'--------------------------------NUOVO MOVIMENTO---------------------------------
'--------------------------------------------------------------------------------
'--------------------------------------------------------------------------------

''' <summary>
''' Works in two modes chosen by its public entry points: NuovoMovimento prepares a blank insert,
''' and VisualizzaMovimentocontabile loads an existing row to edit or view read-only. The Registra
''' flag set there decides whether the save button inserts or updates. Both entry points set Text or
''' SelectedValue on data-bound combos, and choosing an item by value only works once a combo has a
''' data source. So popolaComboBox is expected to run before either entry point.
''' </summary>
Public Class NuovoMovimentoContabile
#Region "Dichiarazioni Variabili"
    ''' <summary>
    ''' Account-type ID of a loaded movement. It is 0 when the row has no account type.
    ''' </summary>
    Private intIDTipoCOnto As Integer
    ''' <summary>
    ''' Document ID read from a loaded row. It is only assigned in VisualizzaMovimentocontabile.
    ''' When nonzero it locks the form, and MODIFICA_MOVIMENTI then skips the update.
    ''' </summary>
    Private intiDDoc As Integer
    ''' <summary>
    ''' Customer/supplier ID from the loaded row, with DBNull read as 0. Zero means the name is free
    ''' text and no list is loaded for it.
    ''' </summary>
    Private intIDanagrafica As Integer
    ''' <summary>
    ''' Contact kind of the loaded row. 1 shows "Cliente" and 2 shows "Fornitore", the same codes
    ''' passed to PopolacmbAnagrafica.
    ''' </summary>
    Private intIDTipoContatto As Integer
    ''' <summary>
    ''' Document type of the loaded row. It is passed back unchanged on update, and a nonzero value
    ''' makes the form read-only.
    ''' </summary>
    Private intTipoDocumento As Integer
    ''' <summary>
    ''' Parsed from txtDataOperazione at save time. Its year becomes intAnnoCorr, which is sent with
    ''' the row.
    ''' </summary>
    Private DataDoc As Date
    Private giornoCorr As Integer
    Private intMeseCorr As Integer
    Private intAnnoCorr As Integer
    ''' <summary>
    ''' Result of controllaCampi, which the save click reads right after calling it. It is only
    ''' meaningful after that call.
    ''' </summary>
    Private campiOK As Boolean
    ''' <summary>
    ''' Movement kind (Cassa, Banca, Fuori Cassa). It is refreshed by the combo handler and read
    ''' again from the combo at save time.
    ''' </summary>
    Private strAccreditoIn As String
    ''' <summary>
    ''' ID of the row being edited, passed to the update call.
    ''' </summary>
    Private intIDPrimaNota As Integer
    ''' <summary>
    ''' Account-type ID taken from cmbTipoConto at save time, or 0 when the combo is empty.
    ''' </summary>
    Private intIDVoceContabile As Integer
    Private intIDModPagamento As Integer
    Private intIDPagamento As Integer
    Private strTipologiaCOnto As String
    ''' <summary>
    ''' True while inserting, False while editing. Besides choosing insert or update, it controls
    ''' whether FiltrContoSelezionato overwrites the description.
    ''' </summary>
    Private Registra As Boolean
    ''' <summary>
    ''' Name of the calling form. Only "PrimaNotaContabile" triggers a refresh of the owner's list
    ''' after an insert.
    ''' </summary>
    Private NomeFormPadre As String
#End Region
#Region " FORM "
    ''' <summary>
    ''' Runs on every activation, not only the first, so the cursor goes back to the account-code
    ''' box each time the window becomes active again.
    ''' </summary>
    Private Sub NuovoMovimentoContabile_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtCercaPerCodConto.Focus()
    End Sub
    Private Sub NuovoMovimento_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub
    Private Sub NuovoMovimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = VariabiliGlobali.IconaProgramma
        Me.ActiveControl = txtCercaPerCodConto
    End Sub
    ''' <summary>
    ''' Sequence for a fresh entry: clear fields, select the company's default bank, then force
    ''' "Cassa". If that changes the selection, the cmbAccreditoIn handler applies the cash rules to
    ''' the bank panel, which disables it and clears the bank text.
    ''' </summary>
    Public Sub NuovoMovimento(frm As Form)
        Registra = True
        NomeFormPadre = frm.Name
        btnInserisci.Text = "Inserisci"
        pulisciCampi()
        BancaPredefinitaAzienda()
        cmbAccreditoIn.Text = "Cassa"
        panTipologiaConto.Visible = True
        Select Case cmbSelNominativo.Text
            Case "Seleziona Cliente\Fornitore"

            Case "Fornitore"
                PopolacmbAnagrafica(2)
            Case "Cliente"
                PopolacmbAnagrafica(1)
        End Select
        cmbRagSociale.Text = Nothing
        txtIDNominativo.Text = 0
        cmbSelNominativo.Text = "Seleziona Cliente\Fornitore"
        txtCercaPerCodConto.Focus()
    End Sub
    ''' <summary>
    ''' Fills the form from the row with this ID. The loop expects one row; with several, the last
    ''' one wins, and with none, the controls keep their previous values. Columns read without a
    ''' DBNull check (Data, Operazione, IDPagamento, Tipologia, Entrate/Uscite, IDDocumento,
    ''' AccreditoIn, RagSociale_Nominativo, IDCodiceIva) must hold values, or the implicit
    ''' conversions throw.
    ''' </summary>
    Public Sub VisualizzaMovimentocontabile(intID As Integer, frm As Form)
        Registra = False
        btnInserisci.Text = "Modifica"
        NomeFormPadre = frm.Name
        intIDPrimaNota = intID
        Dim ds As DataSet
        ds = ModSQL_TabPrimaNotaContabile.SQL_DSPrimaNotaContabile(intID)
        For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
            intTipoDocumento = ds.Tables(0).Rows(n)("TipoDocumento")
            txtIDPrimaNotaContabile.Text = ds.Tables(0).Rows(n)("IDPrimaNotaContabile")
            txtDataOperazione.Text = ds.Tables(0).Rows(n)("Data")
            txtDescOperazione.Text = ds.Tables(0).Rows(n)("Operazione")
            txtNote.Text = ds.Tables(0).Rows(n)("Note").ToString
            intIDPagamento = ds.Tables(0).Rows(n)("IDPagamento")
            txtIDPagamento.Text = intIDPagamento
            Dim strModPagamento As String
            strModPagamento = ds.Tables(0).Rows(n)("DescrizionePagamento").ToString
            ' An empty payment description leaves the payment combo cleared rather than matched by
            ' text.
            If Len2(strModPagamento) = 0 Then
                cmbPagamento.Text = Nothing
            Else
                cmbPagamento.Text = strModPagamento
            End If

            ' A row without a bank gets the company's default bank. Otherwise the stored ID is
            ' written both to the hidden box and to the combo selection.
            If ds.Tables(0).Rows(n)("IDBanca") Is DBNull.Value Then
                BancaPredefinitaAzienda()
            Else
                txtIDBancaNs.Text = ds.Tables(0).Rows(n)("IDBanca")
                cmbNsBanca.SelectedValue = ds.Tables(0).Rows(n)("IDBanca")
            End If
            Dim intIDAgente As Integer
            ' The agent name is not stored on the movement. It is read from ANAGRAFICA by the
            ' stored agent ID, and a NULL agent clears both boxes.
            If ds.Tables(0).Rows(n)("IDAgente") Is DBNull.Value Then
                txtIDAgente.Text = Nothing
                txtAgente.Text = ""
            Else
                intIDAgente = ds.Tables(0).Rows(n)("IDAgente")
                txtIDAgente.Text = intIDAgente
                txtAgente.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA where IDAnagrafica ='" & intIDAgente & "'")
            End If

            ' "Costo" and "Passività" both count as an outflow. The account list is narrowed to
            ' "Costo" accounts in either case. The amount comes from the Uscite column, formatted
            ' to SQL_intNumDecPrz decimals, and a zero amount leaves txtImporto as it was.
            If ds.Tables(0).Rows(n)("Tipologia") = "Costo" Or ds.Tables(0).Rows(n)("Tipologia") = "Passività" Then 'E'USCITA
                FiltracontiXTipologia("Costo")
                opzUscite.Checked = True
                opzUscite.BackColor = Color.Lavender
                opzEntrate.Checked = False
                opzEntrate.BackColor = Color.Transparent
                If ds.Tables(0).Rows(n)("Uscite") <> 0 Then
                    txtImporto.Text = FormatNumber(ds.Tables(0).Rows(n)("Uscite"), SQL_intNumDecPrz)
                End If
            Else 'E'ENTRATA
                ' Every other tipologia ("Ricavo", "Attività" or anything else) is treated as an
                ' inflow, and the account list is narrowed to "Ricavo" accounts.
                FiltracontiXTipologia("Ricavo")

                opzUscite.Checked = False
                opzUscite.BackColor = Color.Transparent
                opzEntrate.Checked = True
                opzEntrate.BackColor = Color.Lavender
                If ds.Tables(0).Rows(n)("Entrate") <> 0 Then txtImporto.Text = FormatNumber(ds.Tables(0).Rows(n)("Entrate"), SQL_intNumDecPrz)
            End If
            ' A movement tied to a document hides the account panel and clears the account. The
            ' IDTipoConto block below still runs afterwards, so a non-null IDTipoConto fills the
            ' combo again while the panel stays hidden.
            If ds.Tables(0).Rows(n)("IDDocumento") <> 0 Then
                intiDDoc = ds.Tables(0).Rows(n)("IDDocumento")
                panTipologiaConto.Visible = False
                intIDTipoCOnto = 0
                cmbTipoConto.Text = Nothing
                txtCercaPerCodConto.Text = Nothing
            End If
            If ds.Tables(0).Rows(n)("IDTipoConto") Is DBNull.Value Then
                intIDTipoCOnto = 0
                cmbTipoConto.Text = Nothing
                txtCercaPerCodConto.Text = Nothing
            Else
                intIDTipoCOnto = ds.Tables(0).Rows(n)("IDTipoConto")
                ' Selects by ID within the list filtered just above, so an account outside that
                ' tipologia is not selected. When the selection changes,
                ' cmbTipoConto_SelectedIndexChanged runs FiltrContoSelezionato. With Registra
                ' False, that keeps the description but sets the Entrata/Uscita option from the
                ' account.
                cmbTipoConto.SelectedValue = intIDTipoCOnto
                txtCercaPerCodConto.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto where IDTipoConto ='" & intIDTipoCOnto & "'")
            End If
            ' Setting this text raises cmbAccreditoIn_SelectedIndexChanged when the selection
            ' changes. For "Banca", that handler selects the company's default bank, so the
            ' stored bank is selected again afterwards.
            cmbAccreditoIn.Text = ds.Tables(0).Rows(n)("AccreditoIn")
            If cmbAccreditoIn.Text = "Banca" AndAlso ds.Tables(0).Rows(n)("IDBanca") IsNot DBNull.Value Then
                txtIDBancaNs.Text = ds.Tables(0).Rows(n)("IDBanca")
                cmbNsBanca.SelectedValue = ds.Tables(0).Rows(n)("IDBanca")
            End If

            If ds.Tables(0).Rows(n)("IDAnagrafica") Is DBNull.Value Then
                intIDanagrafica = 0
            Else
                intIDanagrafica = ds.Tables(0).Rows(n)("IDAnagrafica")
            End If

            If ds.Tables(0).Rows(n)("TipoContatto") Is DBNull.Value Then
                intIDTipoContatto = 0
            Else
                intIDTipoContatto = ds.Tables(0).Rows(n)("TipoContatto")
            End If

            ' Setting the kind raises cmbSelNominativo_SelectedIndexChanged, which rebinds and
            ' clears the name combo. That is why the name is written only afterwards.
            If intIDTipoContatto = 1 Then
                cmbSelNominativo.Text = "Cliente"
            ElseIf intIDTipoContatto = 2 Then
                cmbSelNominativo.Text = "Fornitore"
            End If

            ' No archive link: index 0 (the placeholder) disables the name combo, and the stored
            ' name is shown as free text with ID 0.
            If intIDanagrafica = 0 Then
                cmbSelNominativo.SelectedIndex = 0
                cmbRagSociale.Text = ds.Tables(0).Rows(n)("RagSociale_Nominativo")
                txtIDNominativo.Text = intIDanagrafica
            ElseIf intIDanagrafica <> 0 Then
                ' Binds the list for the stored kind (1 or 2, converted to the string parameter).
                ' After the text is set, txtIDNominativo is forced to the stored ID, whatever the
                ' TextChanged handler derived from the selection.
                PopolacmbAnagrafica(intIDTipoContatto)
                cmbRagSociale.Text = ds.Tables(0).Rows(n)("RagSociale_Nominativo")
                txtIDNominativo.Text = intIDanagrafica
            End If
            Dim intIVA As Integer
            intIVA = ds.Tables(0).Rows(n)("IDCodiceIva")
            ' Checking the box raises opzSelezionaIVA_CheckedChanged when its state changes, which
            ' loads the default rate from TAB_PARAMETRI. FiltraAliqIva must come after it so the
            ' stored rate replaces that default.
            If intIVA <> 0 Then
                opzSelezionaIVA.Checked = True
                Call FiltraAliqIva(intIVA)
                CalcolaScorporoIva()
            Else
                ' Rate 0: the VAT controls are cleared and disabled directly. The checkbox itself
                ' is left in whatever state it had.
                txtIDCodIva.Text = intIVA
                cmbCodiceIVA.Text = Nothing
                cmbCodiceIVA.Enabled = False
                btnElencoCodIva.Enabled = False
                txtIDCodIva.Text = Nothing
                txtInsCodIva.Text = Nothing
            End If
        Next
        ' Any movement linked to a document, or carrying a document type, becomes read-only. The
        ' save button is hidden, so neither MODIFICA_MOVIMENTI nor INSERISCI_MOVIMENTI can run for
        ' it.
        If intiDDoc <> 0 Or intTipoDocumento <> 0 Then
            txtDataOperazione.Enabled = False
            cmbSelNominativo.Enabled = False
            cmbRagSociale.Enabled = False
            txtDescOperazione.Enabled = False
            txtNote.Enabled = False
            cmbAccreditoIn.Enabled = False
            cmbNsBanca.Enabled = False
            cmbPagamento.Enabled = False
            btnBanca.Enabled = False
            btnPagamento.Enabled = False
            opzEntrate.Enabled = False
            opzUscite.Enabled = False
            cmbTipoConto.Enabled = False
            btnElencoVoci.Enabled = False
            txtImporto.ReadOnly = True
            txtTipologia.Enabled = False
            btnInserisci.Visible = False
            opzSelezionaIVA.Enabled = False
            txtInsCodIva.Enabled = False
            btnElencoCodIva.Enabled = False
        End If
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    ''' <summary>
    ''' Bank details apply only to "Banca". "Cassa" and "Fuori Cassa\Storno Fattura" disable the
    ''' bank panel and clear the bank. An empty selection falls back to "Cassa", and any exception
    ''' is swallowed.
    ''' </summary>
    Private Sub cmbAccreditoIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccreditoIn.SelectedIndexChanged
        Try
            If Len2(cmbAccreditoIn.Text) = 0 Then
                cmbAccreditoIn.Text = "Cassa"
            End If
            If cmbAccreditoIn.Text = "Cassa" Then
                panBanche.Enabled = False
                cmbNsBanca.Text = Nothing
            ElseIf cmbAccreditoIn.Text = "Fuori Cassa\Storno Fattura" Then
                panBanche.Enabled = False
                cmbNsBanca.Text = Nothing
            Else
                panBanche.Enabled = True
                BancaPredefinitaAzienda()
            End If
            strAccreditoIn = cmbAccreditoIn.Text
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtDescOperazione_GotFocus(sender As Object, e As EventArgs) Handles txtDescOperazione.GotFocus
        VariabiliGlobali.YellowColor(txtDescOperazione)
    End Sub
    Private Sub txtDescOperazione_LostFocus(sender As Object, e As EventArgs) Handles txtDescOperazione.LostFocus
        VariabiliGlobali.WhiteColor(txtDescOperazione)
    End Sub
    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        VariabiliGlobali.YellowColor(txtNote)
    End Sub
    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        VariabiliGlobali.WhiteColor(txtNote)
    End Sub
    ''' <summary>
    ''' For Cliente or Fornitore, requires a nonzero ID in txtIDNominativo, meaning a name picked
    ''' from the archive rather than typed free text. The placeholder or any other kind always
    ''' passes. The comparison converts the box text to a number, so the box is expected to hold
    ''' one; the name handlers always write one.
    ''' </summary>
    Public Function VerificaOKInsNominativo() As Boolean
        Select Case cmbSelNominativo.Text
            Case "Fornitore"
                If txtIDNominativo.Text = 0 Then
                    MessageBox.Show("Inserire un Fornitore dall'archivio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cmbRagSociale.Focus()
                    Return False
                Else
                    Return True
                End If
            Case "Cliente"
                If txtIDNominativo.Text = 0 Then
                    MessageBox.Show("Inserire un Cliente dall'archivio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    cmbRagSociale.Focus()
                    Return False
                Else
                    Return True
                End If
            Case Else
                Return True
        End Select
    End Function
    ''' <summary>
    ''' Validation comes first, and nothing is saved unless campiOK comes back True. In insert mode
    ''' the user chooses the next step. Yes keeps account, date and description (now carrying the
    ''' name suffix added during the insert) and zeroes the amount. No clears the fields for a
    ''' different account. Cancel closes the form.
    ''' </summary>
    Private Sub btnInseriscia_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click
        controllaCampi()
        If campiOK = True Then
            If Registra = True Then
                INSERISCI_MOVIMENTI()
                Dim rispInserimento As DialogResult
                rispInserimento = MessageBox.Show("Registrazione Effettuata" & vbCrLf &
                               "Si desidera inserire una nuova nota? " & vbCrLf & vbCrLf &
                               "SI -> Registra una nuova Nota della stessa Tipologia di Conto" & vbCrLf &
                               "NO -> Inserisci una Nuova Nota con un'altra Tipologia di Conto" & vbCrLf & vbCrLf &
                               "ANNULLA -> Termina Operazione ", "",
                               MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If rispInserimento = DialogResult.Yes Then
                    txtImporto.Text = FormatNumber(0, SQL_intNumDecPrz)
                    txtDataOperazione.Focus()
                ElseIf rispInserimento = DialogResult.No Then
                    pulisciCampi()
                    txtCercaPerCodConto.Focus()
                ElseIf rispInserimento = DialogResult.Cancel Then
                    DialogResult = Windows.Forms.DialogResult.Cancel
                    Close()

                End If
            Else
                ' Edit mode updates, confirms, clears and closes. DialogResult is not set on this
                ' path.
                MODIFICA_MOVIMENTI()
                MessageBox.Show("Dati Aggiornati", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                pulisciCampi()
                Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads every control into the update parameters, turning empty fields into 0 or "". It relies
    ''' on controllaCampi having already accepted the date and the required fields.
    ''' </summary>
    Public Sub MODIFICA_MOVIMENTI()
        Dim strDescrizOper As String = Trim(txtDescOperazione.Text)
        Dim strDESCROPER As String
        Dim strNote As String = Trim(txtNote.Text)
        ' CDate on the masked text. It parses with the current culture, and the mask guarantees
        ' the dd/dd/dddd digit layout.
        DataDoc = CDate(txtDataOperazione.Text)
        intAnnoCorr = CInt(DataDoc.Year)

        ' The hidden ID box is filled by VisualizzaMovimentocontabile. Calling this method without
        ' that first makes the conversion fail.
        Dim intIDPrimaNotaTesto As Integer = Convert.ToInt32(txtIDPrimaNotaContabile.Text)
        Dim intIDNominativo As Integer
        Dim intNumBanca As Integer
        Dim strNumBanca As String
        Dim importo As Decimal
        If Len2(txtImporto.Text) = 0 Then
            importo = 0
        Else
            ' txtImporto holds text already formatted by FormatNumber, which Convert.ToDecimal
            ' parses with the current culture, thousands separators included.
            importo = Convert.ToDecimal(txtImporto.Text)
        End If
        Dim strModoPag As String
        Dim intidmodPag As Integer
        Dim strTipoPag As String
        ' With no payment method, the name is "" and the type is "Non definito". Otherwise the
        ' type comes from TabModalitaPagamento by the selected ID.
        If Len2(cmbPagamento.Text) = 0 Then
            strModoPag = ""
            strTipoPag = "Non definito"
            intidmodPag = 0
        Else
            strModoPag = Trim(cmbPagamento.Text)
            intidmodPag = cmbPagamento.SelectedValue
            strTipoPag = VariabiliGlobali.cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = '" & intidmodPag & "'")
        End If
        Dim intIDCodIva As Integer
        Dim ImportoIva As Decimal
        Dim importoimponibile As Decimal
        ' Only the on-screen text gets the name suffix. The value saved is strDescrizOper,
        ' captured before it. For example, "Affitto" with supplier "Alfa" shows "Affitto-
        ' (Fornitore: Alfa)" but still saves "Affitto".
        Select Case cmbSelNominativo.Text
            Case "Fornitore"
                strDESCROPER = "- (Fornitore: " & Trim(cmbRagSociale.Text) & ")"
                txtDescOperazione.Text = strDescrizOper & strDESCROPER
                intIDNominativo = Convert.ToInt32(txtIDNominativo.Text)

            Case "Cliente"
                strDESCROPER = "- (Cliente: " & Trim(cmbRagSociale.Text) & ")"
                txtDescOperazione.Text = strDescrizOper & strDESCROPER
                intIDNominativo = Convert.ToInt32(txtIDNominativo.Text)

            Case Else
                intIDNominativo = 0
        End Select
        strAccreditoIn = Trim(cmbAccreditoIn.Text)
        ' An empty bank combo sends bank 0 and an empty name. Otherwise the selected IDBanca and
        ' its display text are sent.
        If Len2(cmbNsBanca.Text) = 0 Then
            intNumBanca = 0
            strNumBanca = ""
        Else
            intNumBanca = Convert.ToInt32(cmbNsBanca.SelectedValue)
            strNumBanca = cmbNsBanca.Text
        End If
        If Len2(cmbTipoConto.Text) = 0 Then
            intIDVoceContabile = 0
        Else
            intIDVoceContabile = CInt(cmbTipoConto.SelectedValue)
        End If
        Dim strEntrate As String
        If opzEntrate.Checked = True Then
            strEntrate = "Entrata"
        Else
            strEntrate = "Uscita"
        End If
        ' In the update, the registered value is the same Decimal as the amount itself.
        Dim intValoreRegistra As Decimal
        intValoreRegistra = importo
        ' Empty VAT ID, VAT amount or taxable amount are sent as 0. These boxes are filled by
        ' FiltraAliqIva and CalcolaScorporoIva.
        If Len2(txtIDCodIva.Text) = 0 Then
            intIDCodIva = 0
        Else
            intIDCodIva = Convert.ToInt32(txtIDCodIva.Text)
        End If

        If Len2(txtImportoIva.Text) = 0 Then
            ImportoIva = 0
        Else
            ImportoIva = Convert.ToDecimal(txtImportoIva.Text)
        End If

        If Len2(txtImportoImponibile.Text) = 0 Then
            importoimponibile = 0
        Else
            importoimponibile = Convert.ToDecimal(txtImportoImponibile.Text)
        End If


        ' Rows tied to a document are never updated from here. The last argument is a fixed 0.
        If intiDDoc = 0 Then
            SQL_ModificaPrimaNotaContabileManuale(strEntrate, DataDoc, strDescrizOper, importo, strModoPag, intIDUtenteConnesso, intNumBanca, strNumBanca, intAnnoCorr, intiDDoc, strAccreditoIn, intIDPrimaNota, intTipoDocumento, intIDNominativo, Trim(cmbRagSociale.Text), intIDVoceContabile, intValoreRegistra, strTipoPag, strNote, intIDCodIva, ImportoIva, importoimponibile, 0)
        End If
    End Sub
    ''' <summary>
    ''' Builds the same values as MODIFICA_MOVIMENTI, with these differences: the document ID and
    ''' payment type are fixed at 0, the registered value is the integer 0, the amount is passed a
    ''' second time as strCarricoStorno, and the agent ID is included.
    ''' </summary>
    Public Sub INSERISCI_MOVIMENTI()
        Dim strDescrizOper As String
        Dim strDESCROPER As String
        strDescrizOper = Trim(txtDescOperazione.Text)
        DataDoc = CDate(txtDataOperazione.Text)
        intAnnoCorr = CInt(DataDoc.Year)
        Dim intIDNominativo As Integer
        Dim intNumBanca As Integer
        Dim strNumBanca As String
        Dim strNote As String = Trim(txtNote.Text)
        Dim importo As Decimal
        If Len2(txtImporto.Text) = 0 Then
            importo = 0
        Else
            importo = Convert.ToDecimal(txtImporto.Text)
        End If
        Dim strModoPag As String
        Dim intidmodPag As Integer
        Dim strTipoPag As String
        If Len2(cmbPagamento.Text) = 0 Then
            strModoPag = ""
            strTipoPag = "Non definito"
            intidmodPag = 0
        Else
            strModoPag = Trim(cmbPagamento.Text)
            intidmodPag = cmbPagamento.SelectedValue
            strTipoPag = VariabiliGlobali.cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = '" & intidmodPag & "'")
        End If
        Dim intIDCodIva As Integer
        Dim ImportoIva As Decimal
        Dim importoimponibile As Decimal
        Dim intIDAgente As Integer
        Select Case cmbSelNominativo.Text
            Case "Fornitore", "Cliente"
                strDESCROPER = "- (" & cmbSelNominativo.Text & ": " & Trim(cmbRagSociale.Text) & ")"
                If strDescrizOper.EndsWith(strDESCROPER) Then strDescrizOper = strDescrizOper.Remove(strDescrizOper.Length - strDESCROPER.Length)
                txtDescOperazione.Text = strDescrizOper & strDESCROPER
                intIDNominativo = Convert.ToInt32(txtIDNominativo.Text)

            Case Else
                intIDNominativo = 0
        End Select
        strAccreditoIn = Trim(cmbAccreditoIn.Text)
        If Len2(cmbNsBanca.Text) = 0 Then
            intNumBanca = 0
            strNumBanca = ""
        Else
            intNumBanca = Convert.ToInt32(cmbNsBanca.SelectedValue)
            strNumBanca = cmbNsBanca.Text
        End If
        If Len2(cmbTipoConto.Text) = 0 Then
            intIDVoceContabile = 0
        Else
            intIDVoceContabile = CInt(cmbTipoConto.SelectedValue)
        End If
        Dim strEntrate As String
        If opzEntrate.Checked = True Then
            strEntrate = "Entrata"
        Else
            strEntrate = "Uscita"
        End If
        ' Fixed at 0 for inserts, unlike the update, where the registered value equals the amount.
        Dim intValoreRegistra As Integer
        intValoreRegistra = 0
        Dim intTipoPag As Integer = 0
        Dim strCarricoStorno As Decimal
        strCarricoStorno = importo
        If Len2(txtIDCodIva.Text) = 0 Then
            intIDCodIva = 0
        Else
            intIDCodIva = Convert.ToInt32(txtIDCodIva.Text)
        End If

        If Len2(txtImportoIva.Text) = 0 Then
            ImportoIva = 0
        Else
            ImportoIva = Convert.ToDecimal(txtImportoIva.Text)
        End If

        If Len2(txtImportoImponibile.Text) = 0 Then
            importoimponibile = 0
        Else
            importoimponibile = Convert.ToDecimal(txtImportoImponibile.Text)
        End If

        ' An empty agent box, including after btnCancAgente, sends agent 0.
        If Len2(txtIDAgente.Text) = 0 Then
            intIDAgente = 0
        Else
            intIDAgente = Convert.ToInt32(txtIDAgente.Text)
        End If

        SQL_RegistraPrimaNOtaContabile(strEntrate, DataDoc, strDescrizOper, importo, strModoPag, intIDUtenteConnesso, intNumBanca, strNumBanca, intAnnoCorr, intValoreRegistra, strAccreditoIn, 0, intTipoPag, intIDNominativo, Trim(cmbRagSociale.Text), intIDVoceContabile, strCarricoStorno, strTipoPag, strNote, intIDCodIva, ImportoIva, importoimponibile, intIDAgente, 0)
        ' The refresh casts Owner to PrimaNotaContabile. A caller passing a form with that name
        ' must therefore also be the Owner, or the call fails on a missing owner.
        If NomeFormPadre = "PrimaNotaContabile" Then
            CType(Owner, PrimaNotaContabile).FiltraRecord()
        End If

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure with a message: movement kind,
    ''' account, description, Entrata/Uscita, date, then the VAT rule for the corrispettivi account.
    ''' Every exit sets campiOK False, and only reaching the end sets it True.
    ''' </summary>
    Public Sub controllaCampi()
        If Len2(cmbAccreditoIn.Text) = 0 Then
            MessageBox.Show("Selezionare un movimento!")
            campiOK = False
            Exit Sub
        ElseIf Len2(cmbTipoConto.Text) = 0 Then
            MessageBox.Show("Selezionare la tipologia di Conto!")
            campiOK = False
            txtCercaPerCodConto.Focus()
            Exit Sub

        ElseIf txtDescOperazione.Text = Nothing Or Len(txtDescOperazione.Text) = 0 Then
            MessageBox.Show("Campo Descrizione obbligatorio!")
            txtDescOperazione.Focus()
            campiOK = False
            Exit Sub
        ElseIf opzEntrate.Checked = False And opzUscite.Checked = False Then
            MessageBox.Show("Selezionare il tipo di movimento (ENTRATA O USCITA")
            campiOK = False
            Exit Sub

        End If
        ' Even a date the validator accepts is rejected when the mask is empty. An untouched mask
        ' shows only its separators "  /  /", which counts as missing.
        If ver_InserimentoData.VerificaInserimentoData(txtDataOperazione.Text) = True Then
            Dim strComposto As String
            If txtDataOperazione.Text = "  /  /" Then
                strComposto = Nothing
            Else
                strComposto = Trim(txtDataOperazione.Text)
            End If
            If Len2(strComposto) = 0 Then
                MessageBox.Show("Data Operazione mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDataOperazione.Focus()
                campiOK = False
                Exit Sub
            End If
        Else
            MessageBox.Show("Data Operazione errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDataOperazione.Focus()
            campiOK = False
            Exit Sub
        End If
        ' When the entered account code equals CodContoCorrisp in TAB_PARAMETRI, the checkbox must
        ' be ticked and a VAT ID chosen. For any other account, VAT is optional.
        Dim CodconCOrrispettivi As String = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT CodContoCorrisp FROM TAB_PARAMETRI").ToString)
        If CodconCOrrispettivi = Trim(txtCercaPerCodConto.Text) Then
            If opzSelezionaIVA.Checked = False Or Len2(txtIDCodIva.Text) = 0 Then
                MessageBox.Show("Aliquota Iva non specificata!", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                campiOK = False
                Exit Sub
            End If
        End If

        campiOK = True
    End Sub
    Private Sub cmbPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbPagamento.GotFocus
        VariabiliGlobali.YellowColor(cmbPagamento)
    End Sub
    Private Sub cmbPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbPagamento.LostFocus
        VariabiliGlobali.WhiteColor(cmbPagamento)
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only on user picks, so programmatic selections made elsewhere
    ''' do not update intIDModPagamento.
    ''' </summary>
    Private Sub cmbPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPagamento.SelectionChangeCommitted
        intIDModPagamento = Convert.ToInt32(cmbPagamento.SelectedValue)
    End Sub
#End Region
    ''' <summary>
    ''' Resets the entry fields for a new note. The date is taken from the picker, which keeps the
    ''' last chosen date. Movement kind, bank, customer, Entrata/Uscita and the VAT checkbox are
    ''' left as they are. The amount becomes a formatted zero.
    ''' </summary>
    Public Sub pulisciCampi()
        Dim DDO As DateTime = dteDataOperaz.Value
        txtDataOperazione.Text = DDO

        txtCercaPerCodConto.Text = Nothing
        cmbTipoConto.Text = Nothing
        txtDescOperazione.Text = Nothing
        txtNote.Text = Nothing
        cmbPagamento.Text = Nothing
        txtIDCodIva.Text = Nothing
        txtInsCodIva.Text = Nothing
        cmbCodiceIVA.Text = Nothing
        txtIDPagamento.Text = Nothing
        txtAgente.Text = Nothing
        txtIDAgente.Text = Nothing
        txtImporto.Text = FormatNumber(0, SQL_intNumDecPrz)
    End Sub
    ''' <summary>
    ''' Lookup pattern shared with the bank, account, VAT and agent buttons. The global
    ''' intElementoSel is zeroed, the lookup dialog runs, and a nonzero value afterwards is the
    ''' chosen ID. The list is reloaded first so that an entry added inside the dialog can be
    ''' selected.
    ''' </summary>
    Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click
        intElementoSel = 0
        AperturaForm.visModPagamento(Me)
        If intElementoSel = 0 Or intElementoSel = 0 Then
        Else
            PopolaModPagamenti()
            cmbPagamento.SelectedValue = intElementoSel
        End If
    End Sub
    Private Sub txtImporto_GotFocus(sender As Object, e As EventArgs) Handles txtImporto.GotFocus
        VariabiliGlobali.YellowColor(txtImporto)
    End Sub
    ''' <summary>
    ''' Leaving the amount box is what refreshes the taxable and VAT amounts.
    ''' </summary>
    Private Sub txtImporto_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        VariabiliGlobali.WhiteColor(txtImporto)
        CalcolaScorporoIva()
    End Sub
    ''' <summary>
    ''' Splits the VAT out of the VAT-inclusive amount. An empty box or a lone "," counts as 0. The
    ''' taxable amount is computed by scorporoIVA twice: at 4 decimals into the hidden
    ''' txtImporto4Dec, and at SQL_intNumDecPrz decimals for display. The VAT is then computed from
    ''' the 4-decimal value, so the display rounding does not feed into it. With no rate selected,
    ''' the ID passed is 0.
    ''' </summary>
    Public Sub CalcolaScorporoIva()
        Dim txtImportoTotale As Decimal
        Dim intIDIVA As Integer
        If Len2(txtIDCodIva.Text) = 0 Then
            intIDIVA = 0
        Else
            intIDIVA = Convert.ToInt32(txtIDCodIva.Text)
        End If

        PuntoComeVirgolaDecimale(txtImporto)
        If Len2(txtImporto.Text) = 0 Then
            txtImportoTotale = 0
        ElseIf txtImporto.Text = "," Then
            txtImportoTotale = 0
        Else
            txtImportoTotale = Convert.ToDecimal(txtImporto.Text)
        End If
        txtImporto.Text = FormatNumber(txtImportoTotale, SQL_intNumDecPrz)
        txtImporto4Dec.Text = FormatNumber(scorporoIVA(txtImportoTotale, intIDIVA), 4)
        txtImportoImponibile.Text = FormatNumber(scorporoIVA(txtImportoTotale, intIDIVA), SQL_intNumDecPrz)
        txtImportoIva.Text = CalcoloIVAApplicata(txtImporto4Dec.Text, intIDIVA)
    End Sub
    ''' <summary>
    ''' Lets only digits, backspace, code 24 and a single decimal comma through. Any other key is
    ''' turned into character 0. Keys.D0 and Keys.D9 bound the digits. "." is rewritten to the comma
    ''' (code 44). A comma is refused as the first character, or when one is already present. For
    ''' example, typing 1 2 . 5 gives "12,5".
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress
        Dim keyCode As Short = Microsoft.VisualBasic.Asc(e.KeyChar)
        If keyCode < Keys.D0 And keyCode <> 24 And keyCode <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then
            keyCode = Keys.None
        ElseIf keyCode > Keys.D9 Then
            keyCode = Keys.None
        End If
        If e.KeyChar = "." Then
            keyCode = 44
        End If
        If (txtImporto.TextLength = 0 And keyCode = 44) Then
            keyCode = Keys.None
        End If
        If keyCode = 44 And txtImporto.Text.IndexOf(",") > 0 Then
            keyCode = Keys.None
        End If
        e.KeyChar = Microsoft.VisualBasic.Chr(keyCode)
    End Sub
    Private Sub opzEntrate_Click(sender As Object, e As EventArgs) Handles opzEntrate.Click
        opzEntrate.BackColor = Color.Lavender
        opzUscite.BackColor = Color.Transparent
    End Sub
    Private Sub opzUscite_Click(sender As Object, e As EventArgs) Handles opzUscite.Click
        opzEntrate.BackColor = Color.Transparent
        opzUscite.BackColor = Color.Lavender
    End Sub
    Private Sub cmbTipoConto_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbTipoConto.KeyDown
    End Sub
    Private Sub cmbPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPagamento.KeyDown
        If e.KeyCode = Keys.Delete Then
            cmbPagamento.Text = Nothing
        End If
    End Sub

#Region "Filtri Combobox"
    ''' <summary>
    ''' Binds the four lookup lists. Each Popola call replaces the combo's data source, which clears
    ''' any current selection.
    ''' </summary>
    Public Sub popolaComboBox()
        PopolaBanche()
        PopolaTipoConto()
        PopolaModPagamenti()
        PopolaCmbIva()
    End Sub
    ''' <summary>
    ''' Lists the banks of the current company whose IDAnagrafica is 0, sorted by name.
    ''' </summary>
    Public Sub PopolaBanche()
        Dim Condiz As Integer = 0
        Dim dtsBanche As DataSet = SQL_DSTabBanche("WHERE IDAnagrafica = '" & Condiz & "' AND IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "' ", "Order by NomeBanca")
        cmbNsBanca.DataSource = dtsBanche.Tables("TabBanche")
        cmbNsBanca.DisplayMember = "NomeBanca"
        cmbNsBanca.ValueMember = "IDBanca"
    End Sub
    ''' <summary>
    ''' Predefinito holds the string form of True for the query. Each default bank found is selected
    ''' in turn, so with several defaults the last one wins, and with none the selection is left
    ''' unchanged.
    ''' </summary>
    Public Sub BancaPredefinitaAzienda()
        Dim Predefinito As String = True
        Dim Condiz As Integer = 0
        Dim dtsBanche As DataSet = SQL_DSTabBanche("WHERE IDAnagrafica = '" & Condiz & "' AND IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "' AND Predefinito = '" & Predefinito & "' ", "Order by NomeBanca")
        For n As Integer = 0 To dtsBanche.Tables(0).Rows.Count - 1
            Dim intIDBanca As Integer = dtsBanche.Tables(0).Rows(n)("IDBanca")
            cmbNsBanca.SelectedValue = intIDBanca
            txtIDBancaNs.Text = intIDBanca
        Next
    End Sub
    Public Sub PopolaModPagamenti()
        Dim dtsTabModalitaPagamento As DataSet = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento(Nothing)
        cmbPagamento.DataSource = dtsTabModalitaPagamento.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"
    End Sub
    ''' <summary>
    ''' Rebinding uses IDTipoConto as the value, replacing the designer's CodiceRegistro. Code that
    ''' sets SelectedValue by account ID depends on this binding having run.
    ''' </summary>
    Public Sub PopolaTipoConto()
        Dim dtsTab_TipoConto As DataSet = MosSQL_tabelle.DS_Tab_TipoConto(Nothing, Nothing)
        cmbTipoConto.DataSource = dtsTab_TipoConto.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"
    End Sub
    ''' <summary>
    ''' Same binding as PopolaTipoConto, restricted to one tipologia. PopolaTipoConto, called after
    ''' the account lookup, removes this restriction again.
    ''' </summary>
    Public Sub FiltracontiXTipologia(strTipologia As String)
        Dim dtsTab_TipoConto As DataSet = MosSQL_tabelle.DS_Tab_TipoConto(Nothing, strTipologia)
        cmbTipoConto.DataSource = dtsTab_TipoConto.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"

    End Sub
    ''' <summary>
    ''' The list is reloaded after the lookup, which loses the selection. When nothing was picked,
    ''' the previous bank text is put back.
    ''' </summary>
    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        Try
            intElementoSel = 0
            Dim Banca As String = cmbNsBanca.Text
            AperturaForm.visElencoBanche(Me, 0)
            PopolaBanche()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(Banca) = 0 Then
                    cmbNsBanca.Text = Nothing
                Else
                    cmbNsBanca.Text = Banca
                End If
            Else
                cmbNsBanca.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Parameter is a string; the callers pass 1 (Cliente) or 2 (Fornitore). Nothing or "" compares
    ''' equal to Nothing in VB, so either loads every contact not disabled, without a kind filter.
    ''' </summary>
    Public Sub PopolacmbAnagrafica(strTipoContatto As String)
        Dim Condizione As String
        If Not strTipoContatto = Nothing Then
            Condizione = " AND TipoContatto = '" & strTipoContatto & "'"
        Else
            Condizione = Nothing
        End If
        Dim dtsFornit As DataSet = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitDisabilita = 'false'" & Condizione & " Order by DescrizioneNominativo", "ANAGRAFICA")
        cmbRagSociale.DataSource = dtsFornit.Tables("ANAGRAFICA")
        cmbRagSociale.DisplayMember = "DescrizioneNominativo"
        cmbRagSociale.ValueMember = "IDAnagrafica"
    End Sub
    ''' <summary>
    ''' Unbinds the name list before rebinding, so names of the previous kind never remain
    ''' selectable. The placeholder disables the combo and zeroes the ID.
    ''' </summary>
    Private Sub cmbSelNominativo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSelNominativo.SelectedIndexChanged
        cmbRagSociale.ValueMember = Nothing
        cmbRagSociale.DataSource = Nothing

        Select Case cmbSelNominativo.Text

            Case "Seleziona Cliente\Fornitore"
                cmbRagSociale.Enabled = False
                txtIDNominativo.Text = 0
            Case "Fornitore"
                cmbRagSociale.Enabled = True
                PopolacmbAnagrafica(2)
                cmbRagSociale.Text = Nothing
                cmbRagSociale.Focus()
            Case "Cliente"
                cmbRagSociale.Enabled = True
                PopolacmbAnagrafica(1)
                cmbRagSociale.Text = Nothing
                cmbRagSociale.Focus()

        End Select
    End Sub
    Private Sub cmbRagSociale_GotFocus(sender As Object, e As EventArgs) Handles cmbRagSociale.GotFocus
        VariabiliGlobali.YellowColor(cmbRagSociale)
    End Sub
    Private Sub cmbRagSociale_LostFocus(sender As Object, e As EventArgs) Handles cmbRagSociale.LostFocus
        VariabiliGlobali.WhiteColor(cmbRagSociale)
    End Sub
    ''' <summary>
    ''' Keeps the hidden ID in step with the chosen name. Empty text gives ID 0, and any conversion
    ''' error is swallowed.
    ''' </summary>
    Private Sub cmbRagSociale_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRagSociale.SelectedIndexChanged
        Try
            Dim intIDNominativo As Integer
            If Len2(cmbRagSociale.Text) = 0 Then
                intIDNominativo = Nothing
                cmbRagSociale.Text = Nothing
                txtIDNominativo.Text = intIDNominativo
            Else
                intIDNominativo = Convert.ToInt32(cmbRagSociale.SelectedValue)
                txtIDNominativo.Text = intIDNominativo
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same logic as the selection handler, so names typed or autocompleted also update the ID.
    ''' </summary>
    Private Sub cmbRagSociale_TextChanged(sender As Object, e As EventArgs) Handles cmbRagSociale.TextChanged
        Try
            Dim intIDNominativo As Integer
            If Len2(cmbRagSociale.Text) = 0 Then
                intIDNominativo = Nothing
                cmbRagSociale.Text = Nothing
                txtIDNominativo.Text = intIDNominativo
            Else
                intIDNominativo = Convert.ToInt32(cmbRagSociale.SelectedValue)
                txtIDNominativo.Text = intIDNominativo
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtCercaPerCodConto_GotFocus(sender As Object, e As EventArgs) Handles txtCercaPerCodConto.GotFocus
        VariabiliGlobali.YellowColor(txtCercaPerCodConto)
    End Sub
    Private Sub txtCercaPerCodConto_LostFocus(sender As Object, e As EventArgs) Handles txtCercaPerCodConto.LostFocus
        VariabiliGlobali.WhiteColor(txtCercaPerCodConto)

    End Sub
    ''' <summary>
    ''' After the lookup, the list is reloaded unfiltered. A picked ID goes through
    ''' FiltrContoSelezionato; otherwise the previous account text is restored.
    ''' </summary>
    Private Sub btnElencoVoci_Click(sender As Object, e As EventArgs) Handles btnElencoVoci.Click
        Try
            intElementoSel = 0
            Dim strVoci As String = cmbTipoConto.Text
            AperturaForm.visTipoConto("", Me)
            PopolaTipoConto()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strVoci) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = strVoci
                End If
            Else
                FiltrContoSelezionato(intElementoSel)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every account selection runs FiltrContoSelezionato. Errors are swallowed, so a selection
    ''' whose value cannot be converted to an ID is ignored.
    ''' </summary>
    Private Sub cmbTipoConto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoConto.SelectedIndexChanged
        Try
            Dim intVOCE As Integer
            If Len2(cmbTipoConto.Text) = 0 Then
                intVOCE = Nothing
                txtTipologia.Text = Nothing
            Else : intVOCE = Convert.ToInt32(cmbTipoConto.SelectedValue)
                FiltrContoSelezionato(intVOCE)
            End If

        Catch EX As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enter searches by account code. An empty box does nothing, and a code with no match (ID 0)
    ''' shows a message and changes nothing.
    ''' </summary>
    Private Sub txtCercaPerCodConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaPerCodConto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Len2(txtCercaPerCodConto.Text) = 0 Then
                Exit Sub
            Else
                Dim intCodConto As Integer
                Dim strCodConto As String = Trim(txtCercaPerCodConto.Text)
                intCodConto = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto = '" & Apici(strCodConto) & "'", Nothing)
                If intCodConto = 0 Then
                    MessageBox.Show("La ricerca non ha prodotto alcun risultato", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    FiltrContoSelezionato(intCodConto)
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Loads one account and fills its code, tipologia and description. When the selection changes,
    ''' setting cmbTipoConto.Text raises cmbTipoConto_SelectedIndexChanged, which calls this method
    ''' again for the same account, and that nested call stops without a further change. The
    ''' tipologia then sets the direction: "Costo" and "Passività" give Uscita; "Ricavo", "Attività"
    ''' and every other value give Entrata.
    ''' </summary>
    Public Sub FiltrContoSelezionato(intIDConto As Integer)
        Dim dtvalvo As New DataSet
        Dim strDescrizione As String
        Dim strDescrizionevoce As String = ""
        strDescrizione = ""
        dtvalvo = cl._DataSet("SELECT * FROM Tab_TipoConto WHERE IDTipoCOnto = '" & intIDConto & "'", "Tab_TipoConto")
        For n As Integer = 0 To dtvalvo.Tables(0).Rows.Count - 1
            strDescrizione = Trim(dtvalvo.Tables(0).Rows(n)("Tipologia"))
            txtCercaPerCodConto.Text = Trim(dtvalvo.Tables(0).Rows(n)("CodConto"))
            strDescrizionevoce = Trim(dtvalvo.Tables(0).Rows(n)("Descrizione"))
        Next
        txtTipologia.Text = strDescrizione
        txtDescOperazione.Focus()
        cmbTipoConto.Text = strDescrizionevoce
        ' Only new entries get a suggested description. For the corrispettivi account it reads
        ' "Corrispettivi del " followed by the date box text, and the VAT box is ticked so that a
        ' rate is loaded. Otherwise it is the account description. Edits keep their stored text.
        If Registra Then
            Dim CodconCOrrispettivi As String = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT CodContoCorrisp FROM TAB_PARAMETRI").ToString)
            If CodconCOrrispettivi = Trim(txtCercaPerCodConto.Text) Then
                opzSelezionaIVA.Checked = True
                txtDescOperazione.Text = "Corrispettivi del " & txtDataOperazione.Text
            Else
                txtDescOperazione.Text = strDescrizionevoce
            End If
        End If

        txtDescOperazione.SelectionStart = txtDescOperazione.Text.Length
        If strDescrizione = "Costo" Or strDescrizione = "Passività" Then
            opzUscite.Checked = True 'Uscita
        ElseIf strDescrizione = "Ricavo" Or strDescrizione = "Attività" Then
            opzEntrate.Checked = True 'entrata
        Else
            opzEntrate.Checked = True 'entrata altri tipi di conti
        End If
    End Sub
    ''' <summary>
    ''' Ticking loads the default rate (AliquotaPredef) and enables the rate controls. Unticking
    ''' clears them. Either way the VAT split is recomputed, and after unticking the empty ID means
    ''' rate 0.
    ''' </summary>
    Private Sub opzSelezionaIVA_CheckedChanged(sender As Object, e As EventArgs) Handles opzSelezionaIVA.CheckedChanged
        If opzSelezionaIVA.Checked = True Then
            cmbCodiceIVA.Enabled = True
            btnElencoCodIva.Enabled = True
            Dim intIDCodIva As Integer = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
            FiltraAliqIva(intIDCodIva)
            txtInsCodIva.Focus()
            txtInsCodIva.SelectionStart = txtInsCodIva.Text.Length
        Else
            cmbCodiceIVA.Text = Nothing
            cmbCodiceIVA.Enabled = False
            btnElencoCodIva.Enabled = False
            txtIDCodIva.Text = Nothing
            txtInsCodIva.Text = Nothing
        End If
        CalcolaScorporoIva()
    End Sub
    Public Sub PopolaCmbIva()
        Dim dtsCodiciIVa As DataSet = cl._DataSet("SELECT * FROM TabellaCodiciIva ORDER BY Descrizione", "TabellaCodiciIva")
        cmbCodiceIVA.DataSource = dtsCodiciIVa.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub
    Private Sub opzEntrate_KeyDown(sender As Object, e As KeyEventArgs) Handles opzEntrate.KeyDown
        If e.KeyCode = Keys.Return Then
            txtImporto.Focus()
        End If
    End Sub
    Private Sub opzUscite_KeyDown(sender As Object, e As KeyEventArgs) Handles opzUscite.KeyDown
        If e.KeyCode = Keys.Return Then
            txtImporto.Focus()
        End If
    End Sub
    Private Sub txtImporto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtImporto.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnInserisci.Focus()
        End If
    End Sub
    Private Sub txtInsCodIva_GotFocus(sender As Object, e As EventArgs) Handles txtInsCodIva.GotFocus
        VariabiliGlobali.YellowColor(txtInsCodIva)
        lblInfoCodIva.Text = "Premere 'Invio'" & vbCrLf & " per effettuare la ricerca"
        lblInfoCodIva.BackColor = Color.LightYellow
    End Sub
    ''' <summary>
    ''' Opens the contact search as a modal dialog and reads the pick from the global
    ''' intElementoSel. With no pick, the previous agent name is kept. Otherwise the ID and name
    ''' come from ANAGRAFICA, and exceptions are swallowed.
    ''' </summary>
    Private Sub btnAgente_Click(sender As Object, e As EventArgs) Handles btnAgente.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim agente As String = Trim(txtAgente.Text)
            Dim frm As New Form_RicercaNominativi
            frm.Visualizza(Me, 0, 3)
            frm.ShowDialog()
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                txtAgente.Text = agente
            Else
                Dim ds As DataSet
                ds = ModSQL_ANAGRAFICA.SQL_DSAnagrafica(" AND IDAnagrafica = '" & VariabiliGlobali.intElementoSel & "'")
                For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    txtIDAgente.Text = ds.Tables(0).Rows(n)("IDAnagrafica")
                    txtAgente.Text = ds.Tables(0).Rows(n)("DescrizioneNominativo")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnCancAgente_Click(sender As Object, e As EventArgs) Handles btnCancAgente.Click
        txtAgente.Text = Nothing
        txtIDAgente.Text = Nothing
    End Sub

    Private Sub txtInsCodIva_LostFocus(sender As Object, e As EventArgs) Handles txtInsCodIva.LostFocus
        VariabiliGlobali.WhiteColor(txtInsCodIva)
        lblInfoCodIva.Text = "'filtro / ricerca"
        lblInfoCodIva.BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Emptying the code box clears the rate description and ID. The VAT split is not recomputed
    ''' until the amount box loses focus.
    ''' </summary>
    Private Sub txtInsCodIva_TextChanged(sender As Object, e As EventArgs) Handles txtInsCodIva.TextChanged
        If Len2(txtInsCodIva.Text) = 0 Then
            cmbCodiceIVA.Text = Nothing
            txtIDCodIva.Text = Nothing
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Enter looks up the rate by code. No match (ID 0) clears the description, shows a message and
    ''' leaves the previous ID in place.
    ''' </summary>
    Private Sub txtInsCodIva_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInsCodIva.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Len2(txtInsCodIva.Text) = 0 Then
                cmbCodiceIVA.Text = Nothing
                txtIDCodIva.Text = Nothing
                Exit Sub
            End If

            Dim strCod As String = Trim(txtInsCodIva.Text)
            Dim intIDCodIva As Integer
            intIDCodIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = '" & Apici(strCod) & "'", Nothing)
            If intIDCodIva = 0 Then
                cmbCodiceIVA.Text = Nothing
                MessageBox.Show("La ricerca non ha prodotto alcun risultato", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                FiltraAliqIva(intIDCodIva)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rate lookup: the list is reloaded after the dialog. A picked ID goes through FiltraAliqIva;
    ''' otherwise the previous description text is restored.
    ''' </summary>
    Private Sub btnElencoCodIva_Click(sender As Object, e As EventArgs) Handles btnElencoCodIva.Click
        Try


            intElementoSel = 0
            Dim strCod As String = Trim(cmbCodiceIVA.Text)
            AperturaForm.visCodiciIva(Me)
            PopolaCmbIva()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strCod) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = strCod
                End If
            Else
                FiltraAliqIva(intElementoSel)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A user pick in the rate list loads that rate's code and ID through FiltraAliqIva. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectionChangeCommitted
        Try
            If Len2(cmbCodiceIVA.Text) = 0 Then
                cmbCodiceIVA.Text = Nothing
                txtIDCodIva.Text = Nothing
            Else
                Dim intCodiceIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                FiltraAliqIva(intCodiceIva)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the rate's code, ID and description into the three VAT controls. It does not
    ''' recompute the VAT split itself; that happens when txtImporto loses focus or the checkbox
    ''' changes. Focus then moves to the date box.
    ''' </summary>
    Public Sub FiltraAliqIva(intIDcodIva As Integer)
        Dim dtsValoreIva As New DataSet
        dtsValoreIva = cl._DataSet("SELECT * FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDcodIva & "'", "TabellaCodiciIva")
        For n As Integer = 0 To dtsValoreIva.Tables(0).Rows.Count - 1
            txtInsCodIva.Text = Trim(dtsValoreIva.Tables(0).Rows(n)("CodiceIva"))
            txtIDCodIva.Text = dtsValoreIva.Tables(0).Rows(n)("IDCodiceIva")
            cmbCodiceIVA.Text = Trim(dtsValoreIva.Tables(0).Rows(n)("Descrizione"))
        Next
        If dtsValoreIva.Tables.Count <> 0 Then
            txtDataOperazione.Focus()
        End If
    End Sub
#End Region

    Private Sub txtDataOperazione_GotFocus(sender As Object, e As EventArgs) Handles txtDataOperazione.GotFocus
        VariabiliGlobali.YellowColor(txtDataOperazione)
    End Sub
    Private Sub txtDataOperazione_LostFocus(sender As Object, e As EventArgs) Handles txtDataOperazione.LostFocus
        VariabiliGlobali.WhiteColor(txtDataOperazione)
    End Sub
    ''' <summary>
    ''' The picker only feeds the masked date box. Its value is also what pulisciCampi puts back as
    ''' the date.
    ''' </summary>
    Private Sub dteDataOperaz_ValueChanged(sender As Object, e As EventArgs) Handles dteDataOperaz.ValueChanged
        txtDataOperazione.Text = dteDataOperaz.Text
    End Sub
End Class
