''' <summary>
''' Records a money transfer as two ledger entries, an outgoing "Uscita" and an incoming "Entrata",
''' and can also show one stored entry read-only. The caller binds the combos with popolaComboBox
''' and then calls either NuovoMovimento or VisualizzaMovimentocontabile. This order matters because
''' assigning SelectedValue only selects an item in a list that is already bound. The transfer-type
''' combo drives Load_ContiPredefiniti, which enables the bank panels and fills default accounts.
''' Confirming runs controllaCampi, which sets campiOK, and then INSERISCI_MOVIMENTI writes both
''' entries. The picker dialogs report their choice through the shared intElementoSel, which this
''' form resets to zero before opening a picker and reads afterwards.
''' </summary>
Public Class Giroconto

    ''' <summary>
    ''' intTipoDocumento, intiDDoc and intIDTipoCOnto are filled only by
    ''' VisualizzaMovimentocontabile from the loaded row. INSERISCI_MOVIMENTI forces intIDanagrafica
    ''' to zero, so transfers are written with no registry party.
    ''' </summary>
    Private intIDTipoCOnto, intiDDoc, intIDanagrafica, intIDTipoContatto, intTipoDocumento As Integer
    ''' <summary>
    ''' Operation date handed to both ledger writes. pulisciCampi seeds it from the picker value,
    ''' and INSERISCI_MOVIMENTI assigns it again from the picker text before writing.
    ''' </summary>
    Private DataDoc As Date
    Private giornoCorr, intMeseCorr, intAnnoCorr As Integer
    ''' <summary>
    ''' Outcome of the last controllaCampi run. btnConferma_Click reads it straight after the call,
    ''' so every exit path of controllaCampi sets it before returning.
    ''' </summary>
    Dim campiOK As Boolean
    ''' <summary>
    ''' Set by Load_ContiPredefiniti to the transfer type that is currently loaded.
    ''' </summary>
    Private strTipoMovimento As String
    ''' <summary>
    ''' intIDPrimaNota keeps the id passed to VisualizzaMovimentocontabile. intIDModPagamento
    ''' follows the payment-mode combo value, and intIDPagamento holds the loaded row's IDPagamento.
    ''' </summary>
    Private intIDPrimaNota, intIDModPagamento, intIDPagamento As Integer
    Private strTipologiaCOnto As String
    'True Registra - False Modifica Movimento
    Private Registra As Boolean
    ''' <summary>
    ''' Name of the form passed to NuovoMovimento. When it equals "PrimaNotaContabile",
    ''' INSERISCI_MOVIMENTI casts Owner to that type, so such a caller must also be set as this
    ''' dialog's Owner.
    ''' </summary>
    Private NomeFormPadre As String

    Private Sub GirocontoLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub
    ''' <summary>
    ''' Order matters here. pulisciCampi empties both account boxes, and then the two default-bank
    ''' calls refill them from each bank's linked account. Setting the type text selects "Cassa /
    ''' Banca", and when the selection actually changes this fires SelectedIndexChanged.
    ''' Load_ContiPredefiniti then replaces the outgoing account with the default cash account and
    ''' clears the withdrawal bank.
    ''' </summary>
    Public Sub NuovoMovimento(frm As Form)
        Registra = True
        NomeFormPadre = frm.Name
        btnConferma.Text = "Inserisci"
        pulisciCampi()
        BancaPredefinitaAzienda_Versamento()
        BancaPredefinitaAzienda_Prelievo()
        cmbTipoGiroconto.Text = "Cassa / Banca"
        lblMessaggioModifica.Visible = False
    End Sub
    ''' <summary>
    ''' Read-only view. It loads the entry's rows, copies them into the controls and then locks
    ''' every input, because in this dialog a transfer can only be deleted and recreated, never
    ''' edited.
    ''' </summary>
    Public Sub VisualizzaMovimentocontabile(ByVal intID As Integer)
        Registra = False
        'Modalità Modifica
        btnConferma.Text = "Modifica"
        intIDPrimaNota = intID

        Dim DSM As DataSet
        DSM = ModSQL_TabPrimaNotaContabile.SQL_DSPrimaNotaContabile(intID)

        ' Every row writes to the same controls, so when several rows come back the last one is
        ' what stays on screen.
        For e = 0 To DSM.Tables(0).Rows.Count - 1
            intTipoDocumento = DSM.Tables(0).Rows(e).Item("TipoDocumento")
            txtID.Text = DSM.Tables(0).Rows(e).Item("IDPrimaNotaContabile")
            dteDataOperazione.Text = DSM.Tables(0).Rows(e).Item("Data")

            txtDescOperazione.Text = DSM.Tables(0).Rows(e).Item("Operazione")

            'recupera la banca di appartenenza
            If DSM.Tables(0).Rows(e).Item("IDBanca") Is DBNull.Value Then
                ' A null bank marks a cash-side entry. Both combos then fall back to the company
                ' default bank, which also refills both account boxes with that bank's linked
                ' account.
                BancaPredefinitaAzienda_Versamento()
                BancaPredefinitaAzienda_Prelievo()
            Else
                ' A single entry stores only one bank, so the same id goes to both combos and both
                ' hidden id boxes.
                txtIDBancaPrelievo.Text = DSM.Tables(0).Rows(e).Item("IDBanca")
                cmbBancaPrelievo.SelectedValue = DSM.Tables(0).Rows(e).Item("IDBanca")
                txtIDBancaVersamento.Text = DSM.Tables(0).Rows(e).Item("IDBanca")

                cmbBancaVersamento.SelectedValue = DSM.Tables(0).Rows(e).Item("IDBanca")

            End If
            ' Expects a non-null IDPagamento, because the value is assigned straight to an
            ' Integer.
            intIDPagamento = DSM.Tables(0).Rows(e).Item("IDPagamento")
            txtIDPagamento.Text = intIDPagamento
            Dim p As String
            p = DSM.Tables(0).Rows(e).Item("DescrizionePagamento").ToString
            ' An empty description clears the combo text, so no payment mode is shown.
            If Len2(p) = 0 Then
                cmbPagamento.Text = Nothing
            Else
                cmbPagamento.Text = p
            End If

            ' Each type keeps the amount in the outgoing column on one entry and in the incoming
            ' column on the other. The outgoing column is tested first and the incoming one is
            ' used when it formats as "0,00". For example, the incoming Cassa / Banca row has
            ' CassaUscite 0 and BancaEntrate 150, which shows "150,00". The test relies on a comma
            ' decimal separator. When AccreditoIn matches none of the three types, txtImporto
            ' keeps its earlier text.
            If DSM.Tables(0).Rows(e).Item("AccreditoIn") = "Cassa / Banca" Then
                If FormatNumber(DSM.Tables(0).Rows(e).Item("CassaUscite"), 2) = "0,00" Then
                    txtImporto.Text = FormatNumber(DSM.Tables(0).Rows(e).Item("BancaEntrate"), 2)
                Else
                    txtImporto.Text = FormatNumber(DSM.Tables(0).Rows(e).Item("CassaUscite"), 2)
                End If
            ElseIf DSM.Tables(0).Rows(e).Item("AccreditoIn") = "Banca / Banca" Then
                If FormatNumber(DSM.Tables(0).Rows(e).Item("BancaUscite"), 2) = "0,00" Then
                    txtImporto.Text = FormatNumber(DSM.Tables(0).Rows(e).Item("BancaEntrate"), 2)
                Else
                    txtImporto.Text = FormatNumber(DSM.Tables(0).Rows(e).Item("BancaUscite"), 2)
                End If
            ElseIf DSM.Tables(0).Rows(e).Item("AccreditoIn") = "Banca / Cassa" Then
                If FormatNumber(DSM.Tables(0).Rows(e).Item("BancaUscite"), 2) = "0,00" Then
                    txtImporto.Text = FormatNumber(DSM.Tables(0).Rows(e).Item("CassaEntrate"), 2)
                Else
                    txtImporto.Text = FormatNumber(DSM.Tables(0).Rows(e).Item("BancaUscite"), 2)
                End If
            End If

            ' A nonzero document id is stored in intiDDoc and intIDTipoCOnto is reset to zero. The
            ' comparison needs IDDocumento to be non-null.
            If DSM.Tables(0).Rows(e).Item("IDDocumento") <> 0 Then
                intiDDoc = DSM.Tables(0).Rows(e).Item("IDDocumento")
                intIDTipoCOnto = 0
            End If

            ' Setting the text selects the matching item. When that item differs from the current
            ' one, SelectedIndexChanged runs Load_ContiPredefiniti, which rewrites the
            ' description, the accounts and the bank selection with that type's defaults.
            cmbTipoGiroconto.Text = DSM.Tables(0).Rows(e).Item("AccreditoIn")

        Next
        ' From here on nothing in the view can write: the destination panel and the search buttons
        ' are hidden, and every input and btnConferma are disabled.
        lblMessaggioModifica.Visible = True

        PanBancaDestinazione.Visible = False
        btnBancaPrelievo.Visible = False
        dteDataOperazione.Enabled = False
        txtDescOperazione.Enabled = False
        cmbTipoGiroconto.Enabled = False
        btnConferma.Enabled = False
        PanBancaPrelevamento.Enabled = False
        PanBancaDestinazione.Enabled = False
        cmbPagamento.Enabled = False
        btnPagamento.Enabled = False
        txtImporto.Enabled = False
        btnPagamento.Visible = False
        ' Only one bank is shown in the view, the bank stored on this entry, so the label is made
        ' generic.
        lblbancadaprelevare.Text = "Banca movimento"

    End Sub
    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        ' Closing with this button always reports Cancel to the caller.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Sets up the form for the chosen type. The cash side has its bank panel disabled and its bank
    ''' combo cleared, and it gets the default cash account. The bank side gets the company default
    ''' bank and that bank's linked account. Text that matches none of the three cases changes
    ''' nothing.
    ''' </summary>
    Private Sub Load_ContiPredefiniti()

        Dim IDTipoContoCassa, IDTipoContoBanca As Integer

        Select Case cmbTipoGiroconto.Text

            Case "Cassa / Banca"
                txtDescOperazione.Text = "Movimento Giroconto Cassa / Banca"
                panBanca_Prelievo.Enabled = False
                panBanca_Versamento.Enabled = True
                ' Leaves the withdrawal combo with no text. INSERISCI_MOVIMENTI then sends bank id
                ' 0, and controllaCampi does not check this combo for this type.
                cmbBancaPrelievo.Text = Nothing
                strTipoMovimento = "Cassa / Banca"

                'carica conto predefinito di Default
                IDTipoContoCassa = cl.idContoCassaPredefinito()
                ' The default cash account becomes the outgoing account, and its description is
                ' read from Tab_TipoConto.
                txtIDConto.Text = IDTipoContoCassa

                txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & IDTipoContoCassa & "'")
                BancaPredefinitaAzienda_Versamento()

            Case "Banca / Banca"
                txtDescOperazione.Text = "Movimento Giroconto Banca / Banca"
                panBanca_Prelievo.Enabled = True
                panBanca_Versamento.Enabled = True

                strTipoMovimento = "Banca / Banca"
                BancaPredefinitaAzienda_Prelievo()
                ' Both sides start on the bank returned by the same default-bank query, so the
                ' user has to change one of them to get two different banks.
                BancaPredefinitaAzienda_Versamento()


            Case "Banca / Cassa"
                txtDescOperazione.Text = "Movimento Giroconto Banca / Cassa"
                panBanca_Prelievo.Enabled = True
                panBanca_Versamento.Enabled = False
                cmbBancaVersamento.Text = Nothing

                strTipoMovimento = "Banca / Cassa"
                BancaPredefinitaAzienda_Prelievo()

                IDTipoContoCassa = cl.idContoCassaPredefinito()
                ' Mirror of the Cassa / Banca case: the default cash account becomes the incoming
                ' account.
                txtIDConto2.Text = IDTipoContoCassa

                txtDescrizione2.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & IDTipoContoCassa & "'")

        End Select

    End Sub
    ''' <summary>
    ''' Empty type text is replaced by "Cassa / Banca" before the defaults load. Any exception
    ''' raised by the lookups is swallowed, so the fields stay however far the load got.
    ''' </summary>
    Private Sub cmbTipoGiroconto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoGiroconto.SelectedIndexChanged
        Try
            If Len2(cmbTipoGiroconto.Text) = 0 Then
                cmbTipoGiroconto.Text = "Cassa / Banca"
            End If
            Load_ContiPredefiniti()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the focused field in yellow, and the matching LostFocus handler turns it white
    ''' again.
    ''' </summary>
    Private Sub txtDescOperazione_GotFocus(sender As Object, e As EventArgs) Handles txtDescOperazione.GotFocus
        YellowColor(txtDescOperazione)
    End Sub

    Private Sub txtDescOperazione_LostFocus(sender As Object, e As EventArgs) Handles txtDescOperazione.LostFocus
        WhiteColor(txtDescOperazione)
    End Sub

    ''' <summary>
    ''' Inserts only in Registra mode. Answering Yes clears the entry fields but keeps the type, the
    ''' banks and the date for the next transfer. Answering No closes the form with DialogResult
    ''' Cancel.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        'Controllo dei campi
        controllaCampi()
        If campiOK = True Then
            If Registra = True Then
                Call INSERISCI_MOVIMENTI()
                If MessageBox.Show("Registrazione Effettuata" & vbCrLf & "Si desidera registrare un nuovo movimento? " & vbCrLf & vbCrLf & "SI -> Inserisci Nuovo movimento " & vbCrLf & "NO -> Chiudi Inserimento", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                    ' pulisciCampi empties both account boxes without reloading the defaults. The
                    ' next save is therefore blocked until accounts are chosen again, for example
                    ' by reselecting a bank.
                    pulisciCampi()
                Else
                    DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes a pair of entries with SQL_RegistraPrimaNOtaContabile, first "Uscita" and then
    ''' "Entrata", sharing the same date, description, amount and payment mode. Per type, only the
    ''' bank id and name, the "Cassa" or "Banca" side and the account differ. Outgoing entries use
    ''' txtIDConto and incoming entries use txtIDConto2.
    ''' </summary>
    Public Sub INSERISCI_MOVIMENTI()

        DataDoc = dteDataOperazione.Text

        intAnnoCorr = CInt(DataDoc.Year)
        Dim DescOpe As String = Trim(txtDescOperazione.Text)
        Dim intRefNum As Integer = 0
        Dim intposizione As Integer = 0
        Dim strAppoggio As String = ""
        Dim dblImporto, ImportoVenduto As Decimal
        ' An empty box counts as zero. CDec parses with the current culture, so under Italian
        ' settings "1.234,56" becomes 1234.56.
        If Len2(txtImporto.Text) = 0 Then
            dblImporto = 0
        Else
            dblImporto = CDec(txtImporto.Text)
        End If
        ' For a transfer the sold amount equals the amount itself, and the other amount arguments
        ' are zero.
        ImportoVenduto = dblImporto
        Dim dblImpVenduto As Integer = 0
        Dim dblImpStornato As Decimal = 0
        Dim dblImportoOriginario As Decimal = 0

        intIDanagrafica = 0
        Dim NomeAnagrafica As String = ""

        Dim strModPagamento, DescrizionePagamento As String
        ' With no mode selected, the entry gets id 0 and "Non definito". Otherwise the description
        ' is TipoPagamento from TabModalitaPagamento for the selected id. controllaCampi already
        ' rejects an empty mode, so the first branch only applies when this public method is
        ' called directly.
        If Len2(cmbPagamento.Text) = 0 Then
            strModPagamento = ""
            DescrizionePagamento = "Non definito"
            intIDModPagamento = 0
        Else
            strModPagamento = Trim(cmbPagamento.Text)
            intIDModPagamento = cmbPagamento.SelectedValue
            DescrizionePagamento = cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = '" & intIDModPagamento & "'")
        End If

        Dim NomeBanca, NomeBanca2 As String
        Dim intIDBanca, intIDBanca2 As Integer
        ' An empty bank combo gives id 0 and an empty name. This is what the cash side, with its
        ' cleared combo, passes.
        If Len2(cmbBancaPrelievo.Text) = 0 Then
            intIDBanca = 0
            NomeBanca = ""
        Else
            intIDBanca = cmbBancaPrelievo.SelectedValue
            NomeBanca = cmbBancaPrelievo.Text
        End If

        If Len2(cmbBancaVersamento.Text) = 0 Then
            intIDBanca2 = 0
            NomeBanca2 = ""
        Else
            intIDBanca2 = cmbBancaVersamento.SelectedValue
            NomeBanca2 = cmbBancaVersamento.Text
        End If

        ' The switch uses the trimmed combo text. Any other text writes nothing, although the
        ' parent refresh below still runs.
        Dim strTipoGiroconto As String = Trim(cmbTipoGiroconto.Text)
        Select Case strTipoGiroconto
            ' Cash to bank: the outgoing entry is on "Cassa" with no bank, and the incoming entry
            ' is on "Banca" with the destination bank. CInt on both account boxes depends on
            ' controllaCampi having required them to be non-empty.
            Case "Cassa / Banca"
                'Scrittura in uscita
                '-----------------------------------------------------------------------------------------------            
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(
                "Uscita", DataDoc, DescOpe, dblImporto, strModPagamento, VariabiliGlobali.intIDUtenteConnesso,
                0, "", intAnnoCorr, intRefNum, "Cassa", 0, intposizione, intIDanagrafica, NomeAnagrafica, CInt(txtIDConto.Text), ImportoVenduto, DescrizionePagamento, strAppoggio, dblImpVenduto, dblImpStornato, dblImportoOriginario, 0, 0)

                'Scrittura in entrata
                '-----------------------------------------------------------------------------------------------
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(
                "Entrata", DataDoc, DescOpe, dblImporto, strModPagamento, VariabiliGlobali.intIDUtenteConnesso,
                intIDBanca2, NomeBanca2, intAnnoCorr, intRefNum, "Banca", 0, intposizione, intIDanagrafica, NomeAnagrafica, CInt(txtIDConto2.Text), ImportoVenduto, DescrizionePagamento, strAppoggio, dblImpVenduto, dblImpStornato, dblImportoOriginario, 0, 0)

            ' Bank to bank: both entries are on "Banca", the outgoing one with the withdrawal bank
            ' and the incoming one with the destination bank.
            Case "Banca / Banca"
                'Scrittura in uscita
                '-----------------------------------------------------------------------------------------------
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(
                "Uscita", DataDoc, DescOpe, dblImporto, strModPagamento, VariabiliGlobali.intIDUtenteConnesso,
                intIDBanca, NomeBanca, intAnnoCorr, intRefNum, "Banca", 0, intposizione, intIDanagrafica, NomeAnagrafica, CInt(txtIDConto.Text), ImportoVenduto, DescrizionePagamento, strAppoggio, dblImpVenduto, dblImpStornato, dblImportoOriginario, 0, 0)

                'Scrittura in entrata
                '-----------------------------------------------------------------------------------------------
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(
                "Entrata", DataDoc, DescOpe, dblImporto, strModPagamento, VariabiliGlobali.intIDUtenteConnesso,
                intIDBanca2, NomeBanca2, intAnnoCorr, intRefNum, "Banca", 0, intposizione, intIDanagrafica, NomeAnagrafica, CInt(txtIDConto2.Text), ImportoVenduto, DescrizionePagamento, strAppoggio, dblImpVenduto, dblImpStornato, dblImportoOriginario, 0, 0)
            ' Bank to cash: the outgoing entry carries the withdrawal bank, and the incoming
            ' "Cassa" entry gets bank 0 with an empty name.
            Case "Banca / Cassa"
                'Scrittura in uscita
                '-----------------------------------------------------------------------------------------------
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(
                "Uscita", DataDoc, DescOpe, dblImporto, strModPagamento, VariabiliGlobali.intIDUtenteConnesso,
                intIDBanca, NomeBanca, intAnnoCorr, intRefNum, "Banca", 0, intposizione, intIDanagrafica, NomeAnagrafica, CInt(txtIDConto.Text), ImportoVenduto, DescrizionePagamento, strAppoggio, dblImpVenduto, dblImpStornato, dblImportoOriginario, 0, 0)

                'Scrittura in entrata
                '-----------------------------------------------------------------------------------------------
                ModSQL_TabPrimaNotaContabile.SQL_RegistraPrimaNOtaContabile(
                "Entrata", DataDoc, DescOpe, dblImporto, strModPagamento, VariabiliGlobali.intIDUtenteConnesso,
                0, "", intAnnoCorr, intRefNum, "Cassa", 0, intposizione, intIDanagrafica, NomeAnagrafica, CInt(txtIDConto2.Text), ImportoVenduto, DescrizionePagamento, strAppoggio, dblImpVenduto, dblImpStornato, dblImportoOriginario, 0, 0)

        End Select

        'Verifica se è aperto il formReg. Contabile
        'e aggiorna il GRID
        If NomeFormPadre = "PrimaNotaContabile" Then
            ' Refreshes the parent ledger grid so the two new entries appear. This needs Owner to
            ' be a PrimaNotaContabile.
            DirectCast(Me.Owner, PrimaNotaContabile).FiltraRecord()
        End If
    End Sub

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure with a message and campiOK False.
    ''' campiOK becomes True only after every check passes. The amount check rejects an empty box
    ''' or an amount that parses as zero.
    ''' </summary>
    Sub controllaCampi()
        'Controlla che ci sia inserita la modalità di pagamento
        If Len2(txtImporto.Text) = 0 OrElse CDec(txtImporto.Text) = 0 Then
            MessageBox.Show("Campo Importo obbligatorio!")
            txtImporto.Focus()
            campiOK = False
            Exit Sub
        End If

        If txtDescOperazione.Text = Nothing Or Len(txtDescOperazione.Text) = 0 Then
            MessageBox.Show("Campo Descrizione obbligatorio!")
            txtDescOperazione.Focus()
            campiOK = False
            Exit Sub
        End If

        If Len2(cmbPagamento.Text) = 0 Then
            MessageBox.Show("Selezionare la modalità pagamento!")
            campiOK = False
            Exit Sub
        End If
        If Len2(cmbTipoGiroconto.Text) = 0 Then
            MessageBox.Show("Selezionare un tipo di movimento.")
            campiOK = False
            Exit Sub
        End If

        ' Only the bank side or sides of the chosen type need a bank. For example, Banca / Cassa
        ' checks only the withdrawal combo.
        If cmbTipoGiroconto.Text = "Cassa / Banca" Then
            If Len2(cmbBancaVersamento.Text) = 0 Then
                MessageBox.Show("Selezionare la banca di destinazione.")
                campiOK = False
                Exit Sub
            End If
        ElseIf cmbTipoGiroconto.Text = "Banca / Banca" Then
            If Len2(cmbBancaPrelievo.Text) = 0 Then
                MessageBox.Show("Selezionare la banca da cui prelevare.")
                campiOK = False
                Exit Sub
            End If
            If Len2(cmbBancaVersamento.Text) = 0 Then
                MessageBox.Show("Selezionare la banca di destinazione.")
                campiOK = False
                Exit Sub
            End If
        ElseIf cmbTipoGiroconto.Text = "Banca / Cassa" Then
            If Len2(cmbBancaPrelievo.Text) = 0 Then
                MessageBox.Show("Selezionare la banca da cui prelevare.")
                campiOK = False
                Exit Sub
            End If
        End If

        ' Both account boxes are required whatever the type, because INSERISCI_MOVIMENTI converts
        ' both with CInt.
        If Len2(txtIDConto.Text) = 0 Then
            MessageBox.Show("Selezionare il conto di Uscita!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            campiOK = False
            txtDescrizione.Focus()
            Exit Sub
        End If

        If Len2(txtIDConto2.Text) = 0 Then
            MessageBox.Show("Selezionare il conto di Entrata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            campiOK = False
            txtDescrizione2.Focus()
            Exit Sub
        End If

        campiOK = True


    End Sub

    Private Sub cmbPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbPagamento.GotFocus
        YellowColor(cmbPagamento)
    End Sub
    Private Sub cmbPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbPagamento.LostFocus
        WhiteColor(cmbPagamento)
    End Sub
    Private Sub cmbPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPagamento.SelectionChangeCommitted
        ' Fires only on a user choice. INSERISCI_MOVIMENTI reads SelectedValue again anyway.
        intIDModPagamento = cmbPagamento.SelectedValue
    End Sub
    ''' <summary>
    ''' Resets the description, the payment mode, both accounts and the amount, which is formatted
    ''' with SQL_intNumDecPrz decimals. The type, the banks and the date are left as they are, and
    ''' DataDoc is seeded from the picker value.
    ''' </summary>
    Sub pulisciCampi()
        DataDoc = dteDataOperazione.Value
        txtDescOperazione.Text = Nothing
        cmbPagamento.Text = Nothing

        txtIDConto.Text = Nothing
        txtDescrizione.Text = Nothing
        txtIDConto2.Text = Nothing
        txtDescrizione2.Text = Nothing
        txtImporto.Text = FormatNumber(0, SQL_intNumDecPrz)
    End Sub
    ''' <summary>
    ''' intElementoSel is zeroed first, so a nonzero value afterwards means a mode was picked in the
    ''' list. The combo is then rebound, since the catalogue may have changed, and the new mode is
    ''' selected.
    ''' </summary>
    Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click
        'Modalità di Pagamento
        intElementoSel = 0
        visModPagamento(Me)
        If intElementoSel = 0 Or intElementoSel = 0 Then
        Else
            'Ricarica il combo locale
            PopolaModPagamenti()
            cmbPagamento.SelectedValue = intElementoSel
        End If
    End Sub

    ''' <summary>
    ''' Filters the amount keys. Characters below '0' pass only for code 24, Backspace, '.' or ','.
    ''' Characters above '9' are dropped, and '.' becomes ','. A comma is refused as the first
    ''' character or when one is already present. Rejected keys become character 0 rather than being
    ''' marked Handled. For example, typing "12.5" gives "12,5".
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress
        Dim A As Short
        A = Asc(e.KeyChar)

        If A < Keys.D0 And A <> 24 And A <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then
            A = 0
        ElseIf A > Keys.D9 Then
            A = 0
        End If
        If e.KeyChar = "." Then
            A = Asc(",")
        End If
        If txtImporto.TextLength = 0 And A = Asc(",") Then
            A = 0
        End If

        If A = Asc(",") And txtImporto.Text.IndexOf(",") > 0 Then
            A = 0
        End If
        e.KeyChar = Chr(A)

    End Sub

    Private Sub txtImporto_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        Dim newindex As Single
        newindex = txtImporto.Text
        txtImporto.Text = FormatNumber(newindex, 2)
    End Sub

    ''' <summary>
    ''' Delete clears the payment mode, so controllaCampi will ask for one again.
    ''' </summary>
    Private Sub cmbPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbPagamento.KeyDown
        Dim scancode As Keys
        scancode = e.KeyCode
        'DELETE KEY
        If scancode = Windows.Forms.Keys.Delete Then
            cmbPagamento.Text = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Must run before NuovoMovimento or VisualizzaMovimentocontabile, so that their SelectedValue
    ''' assignments find items in the lists.
    ''' </summary>
    Public Sub popolaComboBox()
        Load_cmbBancaPrelievo()
        Load_cmbBancaVersamento()
        PopolaModPagamenti()
    End Sub
    ''' <summary>
    ''' Lists the banks of the current company with IDAnagrafica 0, ordered by name, replacing the
    ''' designer's display and value members. Each combo gets its own DataSet, so selecting in one
    ''' combo does not move the other.
    ''' </summary>
    Public Sub Load_cmbBancaPrelievo()
        Dim intIDAnag As Integer = 0
        Dim DS As DataSet

        DS = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAnagrafica = '" & intIDAnag & "' AND IDAzienda = '" & intIDAziendaCorrente & "' ", "Order by NomeBanca")
        cmbBancaPrelievo.DataSource = DS.Tables("TabBanche")
        cmbBancaPrelievo.DisplayMember = "NomeBanca"
        cmbBancaPrelievo.ValueMember = "IDBanca"

    End Sub
    Public Sub Load_cmbBancaVersamento()
        Dim intIDAnag As Integer = 0
        Dim DS As DataSet

        DS = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAnagrafica = '" & intIDAnag & "' AND IDAzienda = '" & intIDAziendaCorrente & "' ", "Order by NomeBanca")
        cmbBancaVersamento.DataSource = DS.Tables("TabBanche")
        cmbBancaVersamento.DisplayMember = "NomeBanca"
        cmbBancaVersamento.ValueMember = "IDBanca"

    End Sub

    Public Sub BancaPredefinitaAzienda_Prelievo()
        Dim intIDBanca As Integer
        ' A Boolean True stored in a String becomes "True", and that text is what the query
        ' compares Predefinito against.
        Dim Predefinito As String = True
        Dim intIDAnag As Integer = 0

        ' Takes the first default bank by name. It then selects that bank and loads its linked
        ' account into the outgoing account box.
        intIDBanca = cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE IDAnagrafica = '" & intIDAnag & "' AND Predefinito = '" & Predefinito & "' Order by NomeBanca", Nothing)
        txtIDBancaPrelievo.Text = intIDBanca
        cmbBancaPrelievo.SelectedValue = intIDBanca

        ContoAssociato_BancaPrelievo(intIDBanca)
    End Sub
    Public Sub BancaPredefinitaAzienda_Versamento()
        Dim intIDBanca As Integer
        Dim Predefinito As String = True
        Dim intIDAnag As Integer = 0
        ' Same lookup as the withdrawal side, but the result fills the destination combo and the
        ' incoming account box.
        intIDBanca = cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE IDAnagrafica = '" & intIDAnag & "' AND Predefinito = '" & Predefinito & "' Order by NomeBanca", Nothing)
        txtIDBancaVersamento.Text = intIDBanca
        cmbBancaVersamento.SelectedValue = intIDBanca

        ContoAssociato_BancaVersamento(intIDBanca)
    End Sub
    ''' <summary>
    ''' Uses the bank's own IDConto when it is nonzero and otherwise the default bank account from
    ''' cl.idContoBancaPredefinito. In both cases the id and its description go into the incoming
    ''' boxes. For example, a bank with IDConto 0 gets the default bank account.
    ''' </summary>
    Private Sub ContoAssociato_BancaVersamento(ByVal intIDBanca As Integer)
        Dim intAppoggio As Integer
        intAppoggio = cl._sqlScalar_int("SELECT IDConto FROM  TabBanche WHERE (IDBanca = '" & intIDBanca & "')", Nothing)
        If intAppoggio <> 0 Then
            txtIDConto2.Text = intAppoggio
            txtDescrizione2.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & intAppoggio & "'")
        Else
            'Recupera Conto predefinito Banca
            intAppoggio = cl.idContoBancaPredefinito()
            txtIDConto2.Text = intAppoggio
            txtDescrizione2.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & intAppoggio & "'")
        End If
    End Sub
    ''' <summary>
    ''' Same rule as ContoAssociato_BancaVersamento, but it fills the outgoing account boxes.
    ''' </summary>
    Private Sub ContoAssociato_BancaPrelievo(ByVal intIDBanca As Integer)
        Dim intAppoggio As Integer
        intAppoggio = cl._sqlScalar_int("SELECT IDConto FROM  TabBanche WHERE (IDBanca = '" & intIDBanca & "')", Nothing)
        If intAppoggio <> 0 Then
            txtIDConto.Text = intAppoggio
            txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & intAppoggio & "'")
        Else
            'Recupera Conto predefinito Banca
            intAppoggio = cl.idContoBancaPredefinito()
            txtIDConto.Text = intAppoggio
            txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & intAppoggio & "'")
        End If
    End Sub



    ''' <summary>
    ''' Binds every payment mode, showing "descrizione" and keeping IDModPagamento as the value.
    ''' </summary>
    Public Sub PopolaModPagamenti()

        Dim DS As DataSet
        DS = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento(Nothing)

        'Ex combomodpagamento
        cmbPagamento.DataSource = DS.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"
    End Sub


    ''' <summary>
    ''' The current text is saved before the list opens, because rebinding afterwards resets the
    ''' selection. If no bank was picked (intElementoSel is 0), the old text is put back; otherwise
    ''' the picked id is selected and its account is reloaded from intElementoSel. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub btnBancaVersamento_Click(sender As Object, e As EventArgs) Handles btnBancaVersamento.Click
        Try

            intElementoSel = 0
            Dim TEST As String = cmbBancaVersamento.Text
            visElencoBanche(Me, 0)

            Load_cmbBancaVersamento()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(TEST) = 0 Then
                    cmbBancaVersamento.Text = Nothing
                Else
                    cmbBancaVersamento.Text = TEST
                End If
            Else
                cmbBancaVersamento.SelectedValue = intElementoSel
                ContoAssociato_BancaVersamento(intElementoSel)
            End If

            'Verifica se è aperto il form Prima Nota Contabile
            ' e aggiorna il BindingNAvigator
            If VerificaFormAperto("PrimaNotaContabile") = True Then
                Dim frmPrimaNotaContabile As PrimaNotaContabile = DirectCast(System.Windows.Forms.Application.OpenForms("PrimaNotaContabile"), PrimaNotaContabile)
                frmPrimaNotaContabile.PopolaBanche()
                frmPrimaNotaContabile.cmbNsBanca.Refresh()
                frmPrimaNotaContabile.Refresh()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on user changes, which is why the default-bank code
    ''' calls ContoAssociato itself.
    ''' </summary>
    Private Sub cmbBancaVersamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbBancaVersamento.SelectionChangeCommitted
        Dim intIDbanca As Integer = cmbBancaVersamento.SelectedValue
        ContoAssociato_BancaVersamento(intIDbanca)
    End Sub

    ''' <summary>
    ''' Same flow as btnBancaVersamento_Click, but for the withdrawal combo and the outgoing
    ''' account.
    ''' </summary>
    Private Sub btnBancaPrelievo_Click(sender As Object, e As EventArgs) Handles btnBancaPrelievo.Click
        Try
            intElementoSel = 0
            Dim TEST As String = cmbBancaPrelievo.Text
            visElencoBanche(Me, 0)

            Load_cmbBancaPrelievo()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(TEST) = 0 Then
                    cmbBancaPrelievo.Text = Nothing
                Else
                    cmbBancaPrelievo.Text = TEST
                End If
            Else
                cmbBancaPrelievo.SelectedValue = intElementoSel
                ContoAssociato_BancaPrelievo(intElementoSel)
            End If


            'Verifica se è aperto il form Prima Nota Contabile
            ' e aggiorna il BindingNAvigator
            If VerificaFormAperto("PrimaNotaContabile") = True Then
                Dim frmPrimaNotaContabile As PrimaNotaContabile = DirectCast(System.Windows.Forms.Application.OpenForms("PrimaNotaContabile"), PrimaNotaContabile)
                frmPrimaNotaContabile.PopolaBanche()
                frmPrimaNotaContabile.cmbNsBanca.Refresh()
                frmPrimaNotaContabile.Refresh()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbBancaPrelievo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbBancaPrelievo.SelectionChangeCommitted
        Dim intIDbanca As Integer = cmbBancaPrelievo.SelectedValue
        ContoAssociato_BancaPrelievo(intIDbanca)
    End Sub
    Public Sub FiltrContoSelezionato(ByVal intIDConto As Integer)

        Dim DsAppoggio As New DataSet
        DsAppoggio = cl._DataSet("SELECT * FROM Tab_TipoConto WHERE IDTipoCOnto = '" & intIDConto & "'", "Tab_TipoConto")
        For ii = 0 To DsAppoggio.Tables(0).Rows.Count - 1
            Dim strAppoggio As String = (Trim(DsAppoggio.Tables(0).Rows(ii).Item("Tipologia")))
            Dim strNomeAppoggio As String = (Trim(DsAppoggio.Tables(0).Rows(ii).Item("Descrizione")))
        Next
        txtDescOperazione.SelectionStart = txtDescOperazione.Text.Length
    End Sub
    Public Sub FiltrContoSelezionatoE(ByVal intIDConto As Integer)
        Dim DsAppoggio As New DataSet
        DsAppoggio = cl._DataSet("SELECT * FROM Tab_TipoConto WHERE IDTipoCOnto = '" & intIDConto & "'", "Tab_TipoConto")
        For ii = 0 To DsAppoggio.Tables(0).Rows.Count - 1
            Dim strAppoggio As String = (Trim(DsAppoggio.Tables(0).Rows(ii).Item("Tipologia")))
            Dim strNomeAppoggio As String = (Trim(DsAppoggio.Tables(0).Rows(ii).Item("Descrizione")))
        Next
    End Sub

#Region "Ricerca per iD conto OutPut"
    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
        ' Opens the account search for the outgoing side with empty search text.
        ApriDLgRicerca(Nothing, "ContoUscita")
    End Sub
    Public Sub ApriDLgRicerca(ByVal strCarattere As String, ByVal infoTagChiamante As String)
        ' Only one search dialog may be open at a time, so keystrokes made while it is open do not
        ' open more dialogs.
        If VerificaFormAperto("dlgPianoConti") = True Then
            Exit Sub
        End If

        'Definisce il codice anagrafica selezionato
        intElementoSel = 0
        VisualizzaFormDlgConti(strCarattere, infoTagChiamante)
    End Sub
    ''' <summary>
    ''' Sizes the dialog to the width of the side's description box and 300 pixels high, placed at
    ''' the coordinates Recuperacoordinate_Oggetto returns for that box. infoTagChiamante tells the
    ''' dialog which side to fill. The dialog is modeless with this form as Owner, and the typed
    ''' character seeds the search with the caret after it.
    ''' </summary>
    Public Sub VisualizzaFormDlgConti(ByVal strCarattere As String, ByVal infoTagChiamante As String)

        Dim dlg As New dlgPianoConti
        dlg.txtCercaXDescr.Text = strCarattere & ""

        dlg.txtCercaXDescr.SelectionStart = dlg.txtCercaXDescr.Text.Length

        Dim strX, strY As String
        Dim IntW As Integer
        If infoTagChiamante = "ContoUscita" Then
            strX = Recuperacoordinate_Oggetto(txtDescrizione, "X")
            strY = Recuperacoordinate_Oggetto(txtDescrizione, "Y")
            IntW = txtDescrizione.Width
        ElseIf infoTagChiamante = "ContoEntrata" Then
            strX = Recuperacoordinate_Oggetto(txtDescrizione2, "X")
            strY = Recuperacoordinate_Oggetto(txtDescrizione2, "Y")
            IntW = txtDescrizione2.Width
        End If

        dlg.ClientSize = New System.Drawing.Size(IntW, 300)
        dlg.Owner = Me
        dlg.Location = New Point(strX, strY)

        Dim frmChiamata As Form = Me
        dlg.infoTagChiamante = infoTagChiamante
        dlg.Visualizza(frmChiamata)
        dlg.Show()
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)

    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown
        Dim scancode As Keys
        scancode = e.KeyCode
        ' Backspace on the read-only box clears both the account description and its id, so
        ' controllaCampi will then require a new outgoing account.
        If scancode = Keys.Back Then
            txtDescrizione.Text = Nothing
            txtIDConto.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Any key other than Backspace or Space opens the search seeded with that key. For example,
    ''' typing "B" opens the search with "B". Because the box is read-only, the character is not
    ''' inserted into it.
    ''' </summary>
    Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizione.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Back) Then
        ElseIf e.KeyChar = Convert.ToChar(Keys.Space) Then
        Else
            ApriDLgRicerca(e.KeyChar, "ContoUscita")
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the account-type list and applies intElementoSel once it returns. A zero value keeps
    ''' the current account.
    ''' </summary>
    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click

        'Tipo Conto
        intElementoSel = 0
        AperturaForm.visTipoConto("", Me)

        PopolaDatiContoPredefinito(intElementoSel)

    End Sub
    Private Sub PopolaDatiContoPredefinito(ByVal IntIDCOnto As Integer)

        ' Zero means no choice, so the current account stays. Otherwise the id is stored and its
        ' description is read from Tab_TipoConto.
        If IntIDCOnto = 0 Or IntIDCOnto = 0 Then
        Else
            txtIDConto.Text = IntIDCOnto
            txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & IntIDCOnto & "'")
        End If
    End Sub
#End Region

#Region "Ricerca per iD conto INPUT"
    Private Sub btnApriDlgConti2_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti2.Click
        ' Opens the account search for the incoming side with empty search text.
        ApriDLgRicerca(Nothing, "ContoEntrata")
    End Sub

    Private Sub txtDescrizione2_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione2.GotFocus
        YellowColor(txtDescrizione2)
    End Sub

    Private Sub txtDescrizione2_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione2.LostFocus
        WhiteColor(txtDescrizione2)
    End Sub
    Private Sub txtDescrizione2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione2.KeyDown
        Dim scancode As Keys
        scancode = e.KeyCode
        ' Backspace clears the incoming account description and its id, so a new incoming account
        ' must be chosen before saving.
        If scancode = Keys.Back Then
            txtDescrizione2.Text = Nothing
            txtIDConto2.Text = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Any key other than Backspace or Space opens the incoming-side search seeded with that key.
    ''' </summary>
    Private Sub txtDescrizione2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizione2.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Back) Then
        ElseIf e.KeyChar = Convert.ToChar(Keys.Space) Then
        Else
            ApriDLgRicerca(e.KeyChar, "ContoEntrata")
        End If
    End Sub
    Private Sub txtDescrizione2_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione2.TextChanged

    End Sub

    ''' <summary>
    ''' Same as btnApriElenco_Click, but the chosen account fills the incoming boxes.
    ''' </summary>
    Private Sub btnApriElenco2_Click(sender As Object, e As EventArgs) Handles btnApriElenco2.Click

        'Tipo Conto
        intElementoSel = 0
        AperturaForm.visTipoConto("", Me)

        PopolaDatiContoPredefinito2(intElementoSel)

    End Sub

    Private Sub PopolaDatiContoPredefinito2(ByVal IntIDCOnto As Integer)

        ' Zero leaves the incoming account unchanged. Otherwise the id is stored and its
        ' description is looked up.
        If IntIDCOnto = 0 Or IntIDCOnto = 0 Then
        Else
            txtIDConto2.Text = IntIDCOnto
            txtDescrizione2.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & IntIDCOnto & "'")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The search dialog was placed at the description box's screen position, so any move of this
    ''' form closes it rather than leaving it out of line.
    ''' </summary>
    Private Sub Giroconto_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If
    End Sub


End Class
