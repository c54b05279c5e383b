Imports GalsaNor.ModSQL_TabParametri
Imports GalsaNor.ModSQL_TabPagamenti
Imports GalsaNor.ver_InserimentoData
Imports GalsaNor.MosSQL_tabelle
Imports GalsaNor.ModuloFunzioniVarie2

Public Class Frm_InsScadPagManuale
    Public bitAcconto As Boolean
    ''' <summary>
    ''' Set only by VisualizzaDati; btnConfermaPagato_Click writes to the database only when it
    ''' holds exactly "INSERIMENTO".
    ''' </summary>
    Dim TipoAggiornamento As String 'inserimento/modifica
    Dim strTipoNominativo As String 'cliente/fornitore
    Dim intIDNominativo As Integer
    ''' <summary>
    ''' Filled by btnbancaRifInformazioni_Click from the chosen bank row and then copied into
    ''' txtIDBancaNominativo, which is the value InserisciPagamento actually reads.
    ''' </summary>
    Dim intIDBancaNominativo As Integer
    Dim FormAperta As Object
    Dim intIDmodPagamento As Integer
    ''' <summary>
    ''' Account id loaded by VisualizzaDati and btnApriElenco_Click; InserisciPagamento checks for
    ''' an account through txtDescrizioneConto instead of this field.
    ''' </summary>
    Dim _IDConto As Integer

#Region "VARIE"
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    Private Sub Frm_InsScadPagManuale_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs on every activation, including when the user returns from one of the picker
        ' dialogs, so focus goes back to the description each time.
        txtDescrizionePag.Focus()
    End Sub

    Private Sub Frm_InsScadPagManuale_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
    End Sub

    ''' <summary>
    ''' Binds the payment-type combo to the TabCodificaFattPA rows whose TipoCodifica is 'MP',
    ''' showing Descrizione and keeping IDCodifica as the value. The cheque logic elsewhere compares
    ''' the displayed text with "Assegno" and "Assegno circolare", so those descriptions must match
    ''' exactly.
    ''' </summary>
    Sub PopolaTipoPagamentoFattPA()
        Dim strTabella As String = "TabCodificaFattPA"
        Dim DSTipoPagamentoFatture As New DataSet
        Dim clFattura As New ClDatiDocumento

        clFattura.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        DSTipoPagamentoFatture = clFattura.DS_TabCodificaFattPA

        cmbTipoPagamento.DataSource = DSTipoPagamentoFatture.Tables(strTabella)
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"
    End Sub

#End Region

#Region "VISUALIZZAZIONE DATI"
    ''' <summary>
    ''' Loads an existing payment into the controls and records TipoAgg, which decides what Conferma
    ''' does. Call it after PopolaTipoPagamentoFattPA, because strTipoPagamento is selected among the
    ''' combo's items. The amount fields use SQL_intNumDecTotDoc decimals.
    ''' </summary>
    Sub VisualizzaDati(ByVal intIDDoc As Integer, ByVal intTipoDoc As Integer, ByVal strCLiente As String, ByVal strDescrDoc As String, ByVal dteDataDocumento As Date, ByVal strNumDoc As String, ByVal dteDataScad As Date, ByVal valImpRata As Decimal, ByVal intIDmodPag As Integer, ByVal intIDTipoConto As Integer, ByVal dteDataPagam As String, ByVal strAccreditoIn As String, ByVal bitSaldato As Boolean, ByVal ImportoDoc As Decimal, ByVal TipoAgg As String, ByVal ValImportoSaldatoDoc As Decimal, ByVal ValSaldoResiduoDoc As Decimal, ByVal ImpRataSaldato As Decimal, ByVal bitEntrata As Boolean, ByVal bitUscita As Boolean, ByVal strdataSaldoDoc As String, ByVal intIDBancaNsAzienda As Integer, ByVal strNotePag As String, ByVal strTipoPagamento As String, ByVal strDataVersamentoAssegni As String, ByVal bitAssegnoIncassato As Boolean)
        intIDmodPagamento = intIDmodPag
        _IDConto = intIDTipoConto

        ' An account id of 0 means no account, so the code and description are cleared;
        ' InserisciPagamento will then refuse to save until an account is chosen.
        If _IDConto = 0 Then
            txtConto.Text = 0
            txtConto.Text = Nothing
            txtDescrizioneConto.Text = Nothing
        Else
            ' Two separate scalar lookups on Tab_TipoConto by IDTipoConto fill the account code
            ' and its description.
            txtIDConto.Text = _IDConto
            txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto='" & _IDConto & "'")
            txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto='" & _IDConto & "'")
        End If

        TipoAggiornamento = TipoAgg
        txtDescrizionePag.Text = strDescrDoc
        txtDataDoc.Text = dteDataDocumento
        opzEntrata.Checked = bitEntrata
        opzUscita.Checked = bitUscita
        txtNotePagamento.Text = strNotePag

        ' A residual of zero or less marks the document as settled. The balance date text is
        ' copied in both branches.
        If ValSaldoResiduoDoc <= 0 Then
            opzDocSaldato.Checked = True
            txtDataSaldoDoc.Text = strdataSaldoDoc & ""
        Else
            opzDocSaldato.Checked = False
            txtDataSaldoDoc.Text = strdataSaldoDoc & ""
        End If

        txtNumDoc.Text = strNumDoc
        dteDataScadenza.Text = dteDataScad
        ' FormatNumber rounds to SQL_intNumDecTotDoc decimals; for example, 12.5 with two decimals
        ' becomes "12,50" where comma is the decimal separator, which matches the "0,00" default
        ' text.
        txtImportoRata.Text = FormatNumber(valImpRata, SQL_intNumDecTotDoc)
        txtImportoScadenza.Text = FormatNumber(valImpRata, SQL_intNumDecTotDoc)

        ' The payment type selects its item in the combo, which then drives the cheque panel.
        ' Only in the cheque case are the cashed flag and the deposit date restored.
        cmbTipoPagamento.Text = strTipoPagamento
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then
            panStatoAssegni.Enabled = True
            panStatoAssegni.BackColor = Color.LightGreen
            chkAssegnoIncassato.Checked = bitAssegnoIncassato
            txtDataVersAssegno.Text = strDataVersamentoAssegni
        Else
            panStatoAssegni.Enabled = False
            panStatoAssegni.BackColor = Color.Transparent
            chkAssegnoIncassato.Checked = False
        End If

        dteDataPagamento.Text = dteDataPagam
        ' Assigning Text on this DropDownList combo selects the matching item ("Banca", "Cassa" or
        ' "Fuori Cassa\Storno Fattura"). A change of selection raises SelectedIndexChanged, which
        ' enables or disables the company-bank controls.
        cmbAccreditoIn.Text = strAccreditoIn

        ' The colours and visibility repeat what opzRataSaldata_Click does. That handler only runs
        ' on a user click, so setting Checked from code would leave the panel's look out of step
        ' without this block.
        If bitSaldato = True Then
            opzRataSaldata.Checked = True
            panInfoStatoPagamRata.BackColor = Color.LightGreen
            dteDataPagamento.Visible = True
            lbldataPagamentoRata.Visible = True
            dteDataPagamento.Text = dteDataPagam
        Else
            opzRataSaldata.Checked = False
            panInfoStatoPagamRata.BackColor = Color.Salmon
            dteDataPagamento.Visible = False
            lbldataPagamentoRata.Visible = False
        End If

        txtImportoDoc.Text = FormatNumber(ImportoDoc, SQL_intNumDecTotDoc)
        txtTotSaldato.Text = FormatNumber(ValImportoSaldatoDoc, SQL_intNumDecTotDoc)
        txtSaldoResiduo.Text = FormatNumber(ValSaldoResiduoDoc, SQL_intNumDecTotDoc)
    End Sub
#End Region

#Region "FUNZIONI DI GESTIONE"
    Private Sub btnConfermaPagato_Click(sender As Object, e As EventArgs) Handles btnConfermaPagato.Click
        ' Any other mode closes the form without writing. When InserisciPagamento stops at a
        ' validation message, the form stays open with the data entered.
        If TipoAggiornamento = "INSERIMENTO" Then
            If Not InserisciPagamento() Then Exit Sub
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the input, copies control values into local variables shaped like
    ''' SQL_RegistraPagamenti's parameter list, inserts a new row with id 0, and then asks the
    ''' owning overview to reload.
    ''' </summary>
    Function InserisciPagamento() As Boolean
        Dim intBancaRiferimento As Integer = 0
        Dim strModalitaPagamento As String

        '*** VERIFICA I DATI INSERITI ***
        'importo non sia nullo o zero
        If Len2(txtDescrizioneConto.Text) = 0 Then
            ' The account counts as chosen when its description text is non-empty; txtIDConto and
            ' _IDConto are not checked.
            MessageBox.Show("Tipologia conto non selezionata!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtDescrizioneConto.Focus()

            Return False
        End If

        If Len2(txtDescrizionePag.Text) = 0 Then
            MessageBox.Show("Inserire una descrizione!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtDescrizionePag.Focus()

            Return False
        End If

        If Len2(txtImportoScadenza.Text) = 0 Then
            MessageBox.Show("Inserire l'Importo del pagamento", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtImportoScadenza.Focus()

            Return False
        End If

        ' Convert.ToDecimal parses with the current culture. The KeyPress filter turns "." into
        ' ",", so the comma is the only decimal mark that can be typed. A minus sign cannot be
        ' typed, so the direction comes from Entrata/Uscita rather than from the sign.
        If Convert.ToDecimal(txtImportoScadenza.Text) = 0 Then
            MessageBox.Show("Importo non valido", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtImportoScadenza.Focus()

            Return False
        End If

        '*** ASSEGNA VARIABILI PER ALIMENTAZIONE TABELLA PAGAMENTI ***
        Dim As_intExtIDDoc As Integer = 0
        ' Variables that are never assigned below keep their defaults (0, empty string, Nothing or
        ' False) when they are passed on: the external document id and number, the document totals
        ' and balance date, the payment-mode id and the booked flag.
        Dim As_strDescr As String = ""
        Dim As_strNumDoc As String = ""
        Dim As_dteDataScadenzaRata As Date?
        Dim As_valImportoRata As Decimal = 0
        Dim As_bitRataSaldata As Boolean
        Dim As_dteDataPagamento As Date?
        Dim As_valImportoSaldato As Decimal = 0
        Dim As_intIDAnagr As Integer
        Dim As_strCLiente As String = ""
        Dim As_strAccreditoin As String = ""
        Dim As_dteDataSaldoDocumento As Date?
        Dim As_valTotSaldatoDoc As Decimal = 0
        Dim As_bitDocSaldato As Boolean
        Dim As_bitEntrata As Boolean
        Dim As_bitUscita As Boolean
        Dim As_intIDBancaNs As Integer = 0
        Dim As_intIDBancaNominativo As Integer
        Dim As_intIDModopPagam As Integer = 0
        Dim As_bitContabilizzato As Boolean
        Dim As_strIBAN As String
        Dim As_strBancaRif As String
        ' Passed as the row id; 0 is what this form always sends for a new payment.
        Dim intID As Integer = 0

        '*** CONTROLLA E IMPOSTA NOMINATIVO ***
        If Len2(txtCercaXNominativo.Text) = 0 Then

            ' An empty counterparty box stores no counterparty. Otherwise txtIDAnagr must hold an
            ' integer, set by the picker, or Convert.ToInt32 throws.
            As_intIDAnagr = 0
            As_strCLiente = ""
        Else
            As_intIDAnagr = Convert.ToInt32(txtIDAnagr.Text)
            As_strCLiente = Trim(txtCercaXNominativo.Text)
        End If

        '*** IMPOSTA LA DESCRIZIONE DEL PAGAMENTO ***
        As_strDescr = Trim(txtDescrizionePag.Text)

        '*** CONTROLLA IL TIPO DI PAGAMENTO (ASSEGNO, BANCOMAT, ETC...) ***
        Dim As_strTipoPagamento As String = Trim(cmbTipoPagamento.Text)
        Dim As_dataversamentoAssegni As Date?
        ' Assigning Nothing to a Boolean gives False.
        Dim As_bitAssegnoIncassato As Boolean = Nothing
        Dim As_bitImportituoiSaldati As Boolean = Nothing
        Dim strNotePagamento As String = Trim(txtNotePagamento.Text)

        If Len2(txtNotePagamento.Text) <> 0 Then
            strNotePagamento = Trim(txtNotePagamento.Text)
        Else
            strNotePagamento = ""
        End If

        '*** IMPOSTA L'IMPORTO DEL PAGAMENTO ***
        If Len2(txtImportoScadenza.Text) = 0 Then
            As_valImportoSaldato = 0
        Else
            As_valImportoSaldato = Convert.ToDecimal(txtImportoScadenza.Text)
        End If
        ' The instalment amount is always the typed amount. The paid amount starts equal to it and
        ' is zeroed further down if the instalment is not marked paid: for 150,00 paid, both are
        ' 150; for 150,00 unpaid, the instalment is 150 and the paid amount is 0.
        As_valImportoRata = As_valImportoSaldato

        '*** CONTROLLA I DATI DEGLI ASSEGNI ***
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then
            ' A bad deposit date stops the save. An empty 00/00/0000 mask shows only its literals,
            ' "  /  /", and is stored as no date.
            If VerificaInserimentoData(txtDataVersAssegno.Text) Then
                If txtDataVersAssegno.Text = "  /  /" Then
                    As_dataversamentoAssegni = Nothing
                Else
                    ' The masked text is converted to Date through the current culture's date
                    ' format.
                    As_dataversamentoAssegni = Trim(txtDataVersAssegno.Text)
                End If
            Else
                MessageBox.Show("Data versamento assegni errata", "Errore di inserimento Data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDataVersAssegno.Focus()
                Return False
            End If

            If chkAssegnoIncassato.Checked = True Then
                As_bitAssegnoIncassato = True
            Else
                As_bitAssegnoIncassato = False
            End If
        Else
            As_dataversamentoAssegni = Nothing
            As_bitAssegnoIncassato = False
        End If

        '*** IMPOSTA ENTRATA/USCITA ***
        If opzEntrata.Checked = True Then
            As_bitEntrata = True
            As_bitUscita = False
        Else
            As_bitEntrata = False
            As_bitUscita = True
        End If

        '*** CONTROLLA SE IL PAGAMENTO RISULTA SALDATO ***
        If opzRataSaldata.Checked = True Then
            As_bitRataSaldata = True
            ' The picker's short-date text is converted back to a Date.
            As_dteDataPagamento = dteDataPagamento.Text 'siccome la rata è pagata devo avere controllato la data del pagamento
        Else
            As_bitRataSaldata = False
            As_valImportoSaldato = 0
            As_dteDataPagamento = Nothing 'siccome la rata non è pagata non ha una data pagamento
        End If

        '*** IMPOSTA ACCREDITO IN ***
        As_strAccreditoin = Trim(cmbAccreditoIn.Text)

        '*** IMPOSTA DATA SCADENZA ***
        As_dteDataScadenzaRata = dteDataScadenza.Text

        '*** IMPOSTA LA MODALITà DI PAGAMENTO e relativi dati secondari ***
        strModalitaPagamento = Trim(As_strTipoPagamento)

        '*** IMPOSTA BANCA AZIENDA ***
        If As_strAccreditoin = "Banca" Then
            ' The company bank is kept only when the credit goes to "Banca"; for Cassa or Fuori
            ' Cassa the id is 0 and the IBAN text is empty, even if a bank is displayed. The
            ' stored IBAN text is the bank name, a space, then the label text; after lnkDelBanca
            ' this gives " ------".
            If Len2(txtIDBancaNs.Text) <> 0 Then
                As_intIDBancaNs = Convert.ToUInt32(txtIDBancaNs.Text)
            Else
                As_intIDBancaNs = 0
            End If

            As_strIBAN = Trim(txtBancaAzienda.Text) & " " & Trim(lblValIban.Text)
        Else
            As_intIDBancaNs = 0
            As_strIBAN = ""
        End If

        '*** IMPOSTA BANCA RIFERIMENTO 
        If Len2(txtBancaRif.Text) <> 0 Then
            ' The reference bank is taken to be present when its display text is filled. Its id
            ' comes from txtIDBancaNominativo, which the same actions fill and clear together with
            ' it.
            As_strBancaRif = Trim(txtBancaRif.Text)
            As_intIDBancaNominativo = Convert.ToInt32(txtIDBancaNominativo.Text)
        Else
            As_strBancaRif = ""
            As_intIDBancaNominativo = 0
        End If


        '*** INSERISCE IL PAGAMENTO SELEZIONATO ***
        SQL_RegistraPagamenti(intID, strModalitaPagamento, As_dteDataScadenzaRata, As_valImportoRata, As_bitRataSaldata, As_bitEntrata, As_bitUscita, intBancaRiferimento, As_strDescr, As_intExtIDDoc, As_strNumDoc, As_dteDataSaldoDocumento, As_valTotSaldatoDoc, As_intIDAnagr, As_strCLiente, As_strAccreditoin, As_dteDataPagamento, As_valImportoRata - As_valImportoSaldato, As_valImportoSaldato, Val(txtIDConto.Text), As_bitDocSaldato, As_intIDBancaNs, As_intIDBancaNominativo, As_strIBAN, As_strBancaRif, As_intIDModopPagam, As_bitContabilizzato, strNotePagamento, As_strTipoPagamento, As_dataversamentoAssegni, As_bitAssegnoIncassato, As_bitImportituoiSaldati, 0)

        ' The form must be shown with an Owner, since Owner.Name is read unconditionally. The list
        ' reloads only when that owner is named "SituazionePagamenti".
        If Owner.Name = "SituazionePagamenti" Then CType(Owner, SituazionePagamenti).Filtra()
        Return True
    End Function

    Private Sub Modificapagamento()
    End Sub

    Private Sub txtImportoRataPagato_GotFocus(sender As Object, e As EventArgs) Handles txtImportoScadenza.GotFocus
        YellowColor(txtImportoScadenza)
    End Sub

    Private Sub txtImportoRataPagato_LostFocus(sender As Object, e As EventArgs) Handles txtImportoScadenza.LostFocus
        ' Rewrites the amount as a plain Decimal string on leaving the field. An empty box becomes
        ' "0", and "0,00" becomes "0", because the implicit conversion does not keep
        ' FormatNumber's fixed decimals.
        WhiteColor(txtImportoScadenza)
        'aggiorna campi
        Dim As_valImportoRata As Decimal

        '*** imposta il valore del saldo del pagamento ***
        If Len2(txtImportoScadenza.Text) = 0 Then
            As_valImportoRata = 0
        Else
            As_valImportoRata = Convert.ToDecimal(txtImportoScadenza.Text)
        End If

        txtImportoScadenza.Text = As_valImportoRata
    End Sub

    Private Sub txtImportoRataPagato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoScadenza.KeyPress
        ' Filters typed characters: digits (48 to 57), backspace (8), code 24, comma and period
        ' pass, and everything else is replaced by Chr(0), which suppresses it. A period is turned
        ' into a comma. For example, typing "12.5" yields "12,5", and a second separator is
        ' dropped.
        Dim Carattere As Short = Asc(e.KeyChar)

        If ((Carattere < 48) And Carattere <> 24 And Carattere <> 8) And e.KeyChar <> "." And e.KeyChar <> "," Then
            Carattere = 0
        Else
            If Carattere > 57 Then

                Carattere = 0
            End If
        End If

        If e.KeyChar = "." Then
            Carattere = 44

        End If

        ' A comma is refused as the first character, and also when the text already contains one
        ' after position 0.
        If txtImportoScadenza.TextLength = 0 And Carattere = 44 Then Carattere = 0
        If Carattere = 44 And txtImportoScadenza.Text.IndexOf(",") > 0 Then Carattere = 0

        e.KeyChar = Chr(Carattere)
    End Sub

    Private Sub lnkSaldaRata_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        txtImportoScadenza.Text = txtSaldoResiduo.Text
    End Sub

    Private Sub cmbAccreditoIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccreditoIn.SelectedIndexChanged
        ' Only "Cassa" disables choosing a company bank. "Fuori Cassa\Storno Fattura" leaves it
        ' enabled, although InserisciPagamento stores a bank only for "Banca".
        If cmbAccreditoIn.Text = "Cassa" Then
            btnBanca.Enabled = False
            lblBancaRifAzienda.Enabled = False
            lnkDelBanca.Enabled = False
        Else
            btnBanca.Enabled = True
            lblBancaRifAzienda.Enabled = True
            lnkDelBanca.Enabled = True
        End If
    End Sub

    Private Sub opzRataSaldata_Click(sender As Object, e As EventArgs) Handles opzRataSaldata.Click

        ' Click is raised after the CheckBox has toggled Checked, so this branch sees the new
        ' state. Ticking it resets the payment date to now, and unticking hides the date, which is
        ' then saved as no date.
        If opzRataSaldata.Checked = True Then
            panInfoStatoPagamRata.BackColor = Color.LightGreen
            dteDataPagamento.Visible = True
            lbldataPagamentoRata.Visible = True
            dteDataPagamento.Value = DateTime.Now
        Else
            panInfoStatoPagamRata.BackColor = Color.Salmon
            dteDataPagamento.Visible = False
            lbldataPagamentoRata.Visible = False
        End If

    End Sub

    Private Sub txtNotePagamento_GotFocus(sender As Object, e As EventArgs) Handles txtNotePagamento.GotFocus
        YellowColor(txtNotePagamento)
    End Sub

    Private Sub txtNotePagamento_LostFocus(sender As Object, e As EventArgs) Handles txtNotePagamento.LostFocus
        WhiteColor(txtNotePagamento)
    End Sub

    Private Sub cmbTipoPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoPagamento.GotFocus
        YellowColor(cmbTipoPagamento)
    End Sub

    Private Sub cmbTipoPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoPagamento.LostFocus
        WhiteColor(cmbTipoPagamento)
    End Sub

    Private Sub cmbTipoPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoPagamento.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only on a user choice, not on data binding or code, which
        ' is why VisualizzaDati repeats this test. Leaving a cheque type clears the cashed flag
        ' but keeps the deposit date text; InserisciPagamento ignores both for other types.
        If cmbTipoPagamento.Text = "Assegno" Or cmbTipoPagamento.Text = "Assegno circolare" Then
            panStatoAssegni.Enabled = True
            panStatoAssegni.BackColor = Color.LightGreen

        Else
            panStatoAssegni.Enabled = False
            panStatoAssegni.BackColor = Color.Transparent
            chkAssegnoIncassato.Checked = False
        End If
    End Sub

    Private Sub cmbAccreditoIn_GotFocus(sender As Object, e As EventArgs) Handles cmbAccreditoIn.GotFocus
        YellowColor(cmbAccreditoIn)
    End Sub

    Private Sub cmbAccreditoIn_LostFocus(sender As Object, e As EventArgs) Handles cmbAccreditoIn.LostFocus
        WhiteColor(cmbAccreditoIn)
    End Sub

    Private Sub dteDataversAssegni_ValueChanged(sender As Object, e As EventArgs) Handles dteDataversAssegni.ValueChanged, dteDataversAssegni.CloseUp
        ' The picker is 17 px wide and overlaps the end of the masked box, so it acts as a
        ' calendar button whose value is copied in as short-date text.
        txtDataVersAssegno.Text = dteDataversAssegni.Text
    End Sub

#End Region

#Region "ELENCA PAGAMENTO"
    Private Sub lnkAltreInfo_Click(sender As Object, e As EventArgs) Handles lnkAltreInfo.Click
        Dim DimFinestra As Integer
        Dim AltDimPanel As Integer
        Dim DimRidottaFinestra As Integer
        Dim DimNormalePanel As Integer

        ' The panel switches between 18 and 160 px, and the window grows or shrinks by the 142 px
        ' difference. panScadenze and Panel5 are anchored to the bottom, so they move with the
        ' window edge and stay below the expanded panel. The 100 px test decides which state is
        ' current.
        DimFinestra = Me.Height
        AltDimPanel = 160
        DimRidottaFinestra = 18
        DimNormalePanel = 18

        If panAltreInfo.Height < 100 Then
            panAltreInfo.Height = AltDimPanel
            Me.Height = DimFinestra + (AltDimPanel - DimNormalePanel)
        Else
            panAltreInfo.Height = DimRidottaFinestra
            Me.Height = DimFinestra - (AltDimPanel - DimNormalePanel)
        End If
    End Sub

#End Region


#Region "SELEZIONA BANKA """
    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
        ApriDLgRicerca()
    End Sub

    Sub ApriDLgRicerca(Optional strCarattere As String = Nothing)
        ' Opens the account picker only when no form named "dlgPianoConti" is open. It first
        ' clears the shared intElementoSel so that an earlier selection is not taken as this
        ' one's.
        If VerificaFormAperto("dlgPianoConti") = False Then
            intElementoSel = 0 ' se apro la finestra allora pulisco il valore degli elementi selezionati
            VisualizzaFormDlgConti(strCarattere)
        End If
    End Sub

    Sub VisualizzaFormDlgConti(strCarattere As String)
        ' Places the non-modal dlgPianoConti at txtDescrizioneConto's position, as wide as that
        ' box and 300 high. The typed character seeds its search with the caret at the end so
        ' typing can continue. The choice is not read here; the dialog receives this form through
        ' Visualizza.
        Dim dlgConti As New dlgPianoConti
        dlgConti.txtCercaXDescr.Text = strCarattere & ""
        dlgConti.txtCercaXDescr.SelectionStart = dlgConti.txtCercaXDescr.Text.Length

        Dim posX As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "X")
        Dim posY As String = Recuperacoordinate_Oggetto(txtDescrizioneConto, "Y")
        Dim intTextBoxLargh As Integer = txtDescrizioneConto.Width

        dlgConti.ClientSize = New Size(intTextBoxLargh, 300)
        dlgConti.Owner = Me
        dlgConti.Location = New Point(posX, posY)
        dlgConti.Visualizza(Me) 'metodo che permette di popolare il dlg
        dlgConti.Show()
    End Sub

    Private Sub frmInsScritturaManuale_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' The account dropdown was placed at fixed coordinates under the description box, so it is
        ' closed when this window moves rather than being left detached.
        If VerificaFormAperto("dlgPianoConti") = True Then ChiusuraForm_PerNome("dlgPianoConti")
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.GotFocus
        YellowColor(txtDescrizioneConto)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneConto.LostFocus
        WhiteColor(txtDescrizioneConto)
    End Sub

    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizioneConto.KeyDown
        ' txtDescrizioneConto is read-only, but key events still arrive. Backspace clears the
        ' whole account selection instead of editing the text.
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizioneConto.Text = Nothing
                txtIDConto.Text = Nothing
                txtConto.Text = Nothing
        End Select
    End Sub

    Private Sub txtDescrizione_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescrizioneConto.KeyPress
        ' Any key other than backspace or space opens the account picker seeded with that key. The
        ' read-only box never receives the character itself.
        If e.KeyChar = Convert.ToChar(Keys.Back) Or e.KeyChar = Convert.ToChar(Keys.Space) Then
            'niente
        Else
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizioneConto.TextChanged

    End Sub

    Private Sub txtConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConto.KeyDown
        ' While the code box is empty, every key returns here before the character is added, so
        ' Enter on an empty box does nothing.
        If Len2(txtConto.Text) = 0 Then
            txtConto.Focus()
            Exit Sub
        End If
        lblErr.Visible = False

        If e.KeyCode = Keys.Enter Then
            ' Single quotes are doubled before the code is embedded in the query; for example, A'1
            ' is sent as 'A''1'. A result of 0 means no account has that code. This path sets
            ' txtIDConto but not _IDConto.
            Dim strCodConto As String = Replace(Trim(txtConto.Text), "'", "''")
            Dim _CodTipoConto As Integer = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto ='" & strCodConto & "'", Nothing)
            If _CodTipoConto = 0 Then
                lblErr.Visible = True
            Else
                txtIDConto.Text = _CodTipoConto
                Dim _CodConto As String = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE CodConto ='" & strCodConto & "'")
                txtDescrizioneConto.Text = Trim(_CodConto)
                FiltraBancaAssociata(_CodTipoConto)
            End If
        End If
    End Sub

    Private Sub txtConto_GotFocus(sender As Object, e As EventArgs) Handles txtConto.GotFocus
        YellowColor(txtConto)
    End Sub

    Private Sub txtConto_LostFocus(sender As Object, e As EventArgs) Handles txtConto.LostFocus
        WhiteColor(txtConto)
    End Sub

    Private Sub txtConto_TextChanged(sender As Object, e As EventArgs) Handles txtConto.TextChanged
        ' Emptying the code clears the account id, the description and the error label. The
        ' company bank filled by FiltraBancaAssociata is left as it was.
        If Len2(txtConto.Text) = 0 Then
            lblErr.Visible = False
            txtDescrizioneConto.Text = Nothing
            txtIDConto.Text = Nothing
        End If
    End Sub

    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click
        ' intElementoSel is read right after visTipoConto returns; a nonzero value is taken as the
        ' chosen IDTipoConto and loads the code, the description and the linked company bank.
        AperturaForm.visTipoConto("", Me)
        If intElementoSel <> 0 Or intElementoSel <> 0 Then
            _IDConto = intElementoSel
            txtIDConto.Text = intElementoSel
            txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            txtDescrizioneConto.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            lblErr.Visible = False
            FiltraBancaAssociata(intElementoSel)
        End If
    End Sub

    Sub FiltraBancaAssociata(ByVal intConto As Integer)
        ' When TabBanche has a row with this IDConto, three separate scalar queries fill the
        ' company bank id, name and IBAN; otherwise they are cleared. The C/C number label is not
        ' touched in either branch, and clearing leaves the IBAN label empty rather than "------".
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabBanche WHERE IDConto = '" & intConto & "'", Nothing) > 0 Then

            txtIDBancaNs.Text = cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE IDConto = '" & intConto & "'", Nothing)
            txtBancaAzienda.Text = Trim(cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDConto = '" & intConto & "'"))
            lblValIban.Text = Trim(cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDConto = '" & intConto & "'"))
        Else
            txtIDBancaNs.Text = Nothing
            txtBancaAzienda.Text = Nothing

            lblValIban.Text = Nothing
        End If
    End Sub

    Private Sub lnkAnnullaAssociazione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaAssociazione.LinkClicked
        ' Clears only the account fields; any company bank filled from that account stays
        ' selected.
        txtIDConto.Text = Nothing
        txtConto.Text = Nothing
        txtDescrizioneConto.Text = Nothing
    End Sub
#End Region

#Region "SELECIONA NOMINATIVO"
    Private Sub btnApriNominativi_Click(sender As Object, e As EventArgs) Handles btnApriNominativi.Click
        Try
            ' The shared selection is reset before the list opens, so 0 afterwards means nothing
            ' was picked and the current counterparty text is kept. Any exception is caught and
            ' discarded, and the fields keep whatever values they had reached.
            intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, 0, 0)
            Dim As_strCliente As String = Trim(txtCercaXNominativo.Text)
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(As_strCliente) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = As_strCliente
                End If
            Else
                txtIDAnagr.Text = intElementoSel
                As_strCliente = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(As_strCliente)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicercaNominativi()
    End Sub

    Sub ApriDLgRicercaNominativi(Optional strCarattere As String = Nothing)
        ' This picker's own guard: nothing opens while a form named "dlgAnagrafica"
        ' is already open, and the shared selection is reset before opening.
        If VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0 ' se apro la finestra allora pulisco il valore degli elementi selezionati
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim dlgAnagrafica As New dlgAnagrafica
        dlgAnagrafica.txtCercaXRagSociale.Text = strCarattere & ""
        dlgAnagrafica.txtCercaXRagSociale.SelectionStart = dlgAnagrafica.txtCercaXRagSociale.Text.Length

        Dim posX As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim posY As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        Dim intTextBoxLargh As Integer = txtCercaXNominativo.Width

        dlgAnagrafica.ClientSize = New Size(intTextBoxLargh, 300)
        dlgAnagrafica.Owner = Me
        dlgAnagrafica.Location = New Point(posX, posY)
        ' The dialog is filled with this form as its container, both numeric filters at 0, and
        ' "Rag Sociale" as the search column.
        dlgAnagrafica.Visualizza(Me, 0, 0, "Rag Sociale") 'metodo che permette di popolare il dlg. 1) form che chiama il dlg (container del DLG)\2) = tipo di nominativo
        dlgAnagrafica.Show()
    End Sub

    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        ' The counterparty box is read-only, so backspace clears the name and the hidden id
        ' together instead of editing them.
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
        End Select
    End Sub

    Private Sub txtCercaXNominativo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Back) Or e.KeyChar = Convert.ToChar(Keys.Space) Then
            'niente
        Else
            ApriDLgRicercaNominativi(e.KeyChar)
        End If
    End Sub

    Private Sub lnkDelFiltroNominativi_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelFiltroNominativi.LinkClicked
        ' Clears the counterparty only; a reference bank chosen for it in txtBancaRif stays until
        ' lnkDelBancaNomin is used.
        txtCercaXNominativo.Text = Nothing
        txtIDAnagr.Text = Nothing
    End Sub
#End Region
#Region "SELEZIONA BANCA"
    Private Sub txtDescrizionePag_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizionePag.GotFocus
        YellowColor(txtDescrizionePag)
    End Sub

    Private Sub txtDescrizionePag_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizionePag.LostFocus
        WhiteColor(txtDescrizionePag)
    End Sub

    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        ' The current bank name is saved first so that it can be put back when the list returns
        ' with no selection. The list opens with counterparty 0, and a selection fills the id,
        ' name, IBAN and C/C number from TabBanche.
        intElementoSel = 0
        Dim As_strBanca As String = Trim(txtBancaAzienda.Text)
        AperturaForm.visElencoBanche(Me, 0)

        If intElementoSel = 0 Or intElementoSel = 0 Then
            txtBancaAzienda.Text = As_strBanca
        Else
            txtIDBancaNs.Text = intElementoSel
            txtBancaAzienda.Text = Trim(cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & intElementoSel & "' Order by NomeBanca"))
            lblValIban.Text = Trim(cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'"))
            lblValCCNum.Text = Trim(cl.sqlScalar_str("SELECT CCNum FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'"))
        End If
    End Sub

    Private Sub lnkDelBanca_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelBanca.LinkClicked
        ' The "------" placeholders are the labels' designer defaults, so after this the bank
        ' section looks as it does on a fresh form.
        txtIDBancaNs.Text = Nothing
        txtBancaAzienda.Text = Nothing
        lblValIban.Text = "------"
        lblValCCNum.Text = "------"
    End Sub
#End Region

#Region "SELEZIONA BANCA 2"
    Private Sub btnbancaRifInformazioni_Click(sender As Object, e As EventArgs) Handles btnbancaRifInformazioni.Click
        Dim intNominativo As Integer
        ' A counterparty must be chosen first, because the bank list is filtered by txtIDAnagr.
        If Len2(txtIDAnagr.Text) <> 0 Then
            intNominativo = Convert.ToInt32(txtIDAnagr.Text)
        Else
            intNominativo = 0
        End If

        If intNominativo = 0 Then
            MessageBox.Show("Nominativo non selezionato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        intElementoSel = 0
        AperturaForm.visElencoBanche(Me, intNominativo)

        Dim NomeBanca As String
        Dim BancaIban As String

        ' 0 means the list was closed without a choice, and the current reference bank is kept.
        If intElementoSel = 0 Or intElementoSel = 0 Then Exit Sub

        Dim ds As DataSet = SQL_DSTabBanche("WHERE IDBanca = '" & intElementoSel & "'", "Order by NomeBanca")

        ' With the single row for this IDBanca, the display becomes the name plus " Iban: " and
        ' the IBAN, or just the name when the IBAN is NULL. If no row comes back, the text ends up
        ' empty and txtIDBancaNominativo gets the field's previous value.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1 Step 1

            intIDBancaNominativo = ds.Tables(0).Rows(i)("IDBanca")

            NomeBanca = ds.Tables(0).Rows(i)("NomeBanca").ToString

            If ds.Tables(0).Rows(i)("IBAN") Is DBNull.Value Then
                BancaIban = ""
            Else
                BancaIban = " Iban: " & ds.Tables(0).Rows(i)("IBAN")
            End If

        Next

        txtBancaRif.Text = NomeBanca & BancaIban
        txtIDBancaNominativo.Text = intIDBancaNominativo

        ds = Nothing
    End Sub

    Private Sub txtBancaRif_GotFocus(sender As Object, e As EventArgs) Handles txtBancaRif.GotFocus
        YellowColor(txtBancaRif)
    End Sub

    Private Sub txtBancaRif_LostFocus(sender As Object, e As EventArgs) Handles txtBancaRif.LostFocus
        WhiteColor(txtBancaRif)
    End Sub

    Private Sub lnkDelBancaNomin_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDelBancaNomin.LinkClicked
        ' Clears the reference bank's text and id together, so InserisciPagamento stores no
        ' reference bank.
        txtBancaRif.Text = Nothing
        txtIDBancaNominativo.Text = Nothing
    End Sub

#End Region
End Class
