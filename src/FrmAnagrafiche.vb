Imports System.Data.SqlClient
''' <summary>
''' Customer and supplier record. intIDTipoContatto (1 customer, 2 supplier) is set by the caller
''' before PopolaComboBox and then NuovoNominativo or FIltraDatiAnagrafica. Saving writes the
''' ANAGRAFICA row through SQL_RegistraNominativo / SQL_ModificaNominativo; fields this form does
''' not show are sent back with the values read from the loaded row. With intRegRapidaInDoc = 1
''' the save-and-insert button hands the new ID back through intElementoSel and closes.
''' </summary>
Public Class FrmAnagrafiche

    Public intIDTipoContatto As Integer
    Public intRegRapidaInDoc As Integer
    Public intIDTipoDoc As Integer
    Public frmNomeFormAttivo As String
    Private intIDAnagrafica As Integer
    Private Registra As Boolean = True
    ''' <summary>
    ''' The ANAGRAFICA row last loaded; Nothing for a new record.
    ''' </summary>
    Private rowAnag As DataRow
    Private _nRigaCorr As Integer

    Public Sub New(ByVal nRigaCorr As Integer)
        InitializeComponent()
        _nRigaCorr = nRigaCorr
    End Sub

    Private Sub FrmAnagrafiche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        ConteggioRecord()
    End Sub

    Sub ConteggioRecord()
        lblNumRec.Text = SQL_ContarecordInAnagrafica(intIDTipoContatto, Nothing)
    End Sub

    Public Sub PopolaComboBox()
        Dim ds As DataSet = cl._DataSet("SELECT * FROM Tab_TipologiaSoggetto ORDER BY Descrizione", "Tab_TipologiaSoggetto")
        cmbTipologiaSoggetto.DataSource = ds.Tables("Tab_TipologiaSoggetto")
        cmbTipologiaSoggetto.DisplayMember = "Descrizione"
        cmbTipologiaSoggetto.ValueMember = "IDTipologia"
    End Sub

    Public Sub PulisciCampi()
        For Each c As Control In TabAnagrafica.Controls
            If TypeOf c Is TextBox Then c.Text = Nothing
        Next
        chkDisabilita.Checked = False
        lblPunti.Text = String.Format("Punti: {0}", 0)
        dgFileAllegati.Rows.Clear()
    End Sub

    Public Sub NuovoNominativo()
        intIDAnagrafica = 0
        rowAnag = Nothing
        Registra = True
        PulisciCampi()
        btnRegistraCL.Text = "Salva"
        ChiusuraForm_PerNome("dlgAnagrafica")
        cmbTipologiaSoggetto.Text = "Società"
        FiltraTipologiaNominativo()
        txtRagSocialeCL.Focus()
    End Sub

    ''' <summary>
    ''' Società uses the company name, Persona Fisica surname and name, Ditta Individuale both.
    ''' </summary>
    Public Sub FiltraTipologiaNominativo()
        Select Case Trim(cmbTipologiaSoggetto.Text)
            Case "Società"
                txtRagSocialeCL.Enabled = True
                txtCognome.Enabled = False
                txtNome.Enabled = False
            Case "Persona Fisica"
                txtRagSocialeCL.Enabled = False
                txtCognome.Enabled = True
                txtNome.Enabled = True
            Case Else
                txtRagSocialeCL.Enabled = True
                txtCognome.Enabled = True
                txtNome.Enabled = True
        End Select
    End Sub

    Private Sub cmbTipologiaSoggetto_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipologiaSoggetto.SelectionChangeCommitted
        FiltraTipologiaNominativo()
    End Sub

    Public Sub FIltraDatiAnagrafica(ByVal intID As Integer)
        PulisciCampi()
        Dim ds As DataSet = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = '" & intID & "'", "ANAGRAFICA")
        If ds.Tables(0).Rows.Count = 0 Then Exit Sub
        rowAnag = ds.Tables(0).Rows(0)
        intIDAnagrafica = intID
        txtIDAnagrafica.Text = intID
        If intIDTipoContatto = 0 Then intIDTipoContatto = Campo("TipoContatto", 0)
        txtCodice.Text = rowAnag("Codice").ToString
        If rowAnag("IDTipologia") IsNot DBNull.Value Then cmbTipologiaSoggetto.SelectedValue = Convert.ToInt32(rowAnag("IDTipologia"))
        txtRagSocialeCL.Text = rowAnag("RagSociale").ToString
        txtCognome.Text = rowAnag("Cognome").ToString
        txtNome.Text = rowAnag("Nome").ToString
        txtPIVACL.Text = rowAnag("Piva").ToString
        txtCFCL.Text = rowAnag("CodiceFiscale").ToString
        txtIndirizzoCL.Text = rowAnag("Indirizzo").ToString
        txtCAPCL.Text = rowAnag("Cap").ToString
        txtCittà.Text = rowAnag("Città").ToString
        txtPrCL.Text = rowAnag("Provincia").ToString
        txtNazione.Text = rowAnag("Nazione").ToString
        txtTelefonoCL.Text = rowAnag("Telefono").ToString
        txtCellulareCL.Text = rowAnag("Cellulare").ToString
        txtEmailCL.Text = rowAnag("Email").ToString
        txtPEC.Text = rowAnag("PEC").ToString
        txtCodUfficioPA.Text = rowAnag("CodUfficioPA").ToString
        txtRifPersona.Text = rowAnag("RiferimentoPersona").ToString
        txtNCartaFedeltà.Text = rowAnag("CodTesseraPunti").ToString
        txtNote.Text = rowAnag("Note").ToString
        chkDisabilita.Checked = Campo("bitDisabilita", False)
        FiltraTipologiaNominativo()
        Registra = False
        btnRegistraCL.Text = "Salva" & vbNewLine & "modifiche"
        Tab_FileAllegati()
    End Sub

    ''' <summary>
    ''' Value of a column of the loaded row, or predef for a new record or a null column.
    ''' </summary>
    Private Function Campo(ByVal nome As String, ByVal predef As Object) As Object
        If rowAnag Is Nothing OrElse rowAnag(nome) Is DBNull.Value Then Return predef
        Return rowAnag(nome)
    End Function

    Private Sub btnRegistraCL_Click(sender As Object, e As EventArgs) Handles btnRegistraCL.Click
        InserisciModificaNominativo()
    End Sub

    Private Sub btnSalvaEInserisci_Click(sender As Object, e As EventArgs) Handles btnSalvaEInserisci.Click
        If InserisciModificaNominativo() Then
            intElementoSel = intIDAnagrafica
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the row was written.
    ''' </summary>
    Public Function InserisciModificaNominativo() As Boolean
        Dim strDescrizione As String
        Select Case Trim(cmbTipologiaSoggetto.Text)
            Case "Persona Fisica"
                strDescrizione = Trim(txtCognome.Text) & " " & Trim(txtNome.Text)
            Case "Ditta Individuale"
                If Len2(txtRagSocialeCL.Text) = 0 Then
                    strDescrizione = Trim(txtCognome.Text) & " " & Trim(txtNome.Text)
                Else
                    strDescrizione = Trim(txtRagSocialeCL.Text)
                End If
            Case Else
                strDescrizione = Trim(txtRagSocialeCL.Text)
        End Select
        If Len2(Trim(strDescrizione)) = 0 Then
            MessageBox.Show("Inserire il nominativo", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If SQL_VerEsistenzaCodAnagrafica(Trim(txtCodice.Text), intIDTipoContatto, If(Registra, Nothing, CStr(intIDAnagrafica))) = True Then
            MessageBox.Show("Codice esistente!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodice.Focus()
            Return False
        End If
        Dim intIDTipologia As Integer = 0
        If Len2(cmbTipologiaSoggetto.Text) <> 0 AndAlso cmbTipologiaSoggetto.SelectedValue IsNot Nothing Then intIDTipologia = CInt(cmbTipologiaSoggetto.SelectedValue)
        Dim bitCliente As Boolean = Campo("bitCliente", False) Or intIDTipoContatto = 1
        Dim bitFornitore As Boolean = Campo("bitFornitore", False) Or intIDTipoContatto = 2

        If Registra = True Then
            If LimiteMaxInserimentoSuperatoAnagrafica() = True Then
                MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            SQL_RegistraNominativo(Trim(txtCodice.Text), intIDTipoContatto, intIDTipologia, 0, strDescrizione, Trim(txtRifPersona.Text), Trim(txtRagSocialeCL.Text), Trim(txtCognome.Text), Trim(txtNome.Text), "", "", "",
                                   Trim(txtPIVACL.Text), Trim(txtCFCL.Text), Trim(txtIndirizzoCL.Text), Trim(txtCAPCL.Text), Trim(txtCittà.Text), Trim(txtPrCL.Text), Trim(txtTelefonoCL.Text), "", Trim(txtCellulareCL.Text), "", Trim(txtEmailCL.Text), "",
                                   1, 0, False, "", 0, "", "", "", "", "", "", 0, Trim(txtNote.Text), 0, 0, "", 0, Trim(txtNazione.Text), 0, "", 0, 0, 0, 0, 0, 0, 0,
                                   bitCliente, bitFornitore, 0, 0, 0, False, chkDisabilita.Checked, Trim(txtCodUfficioPA.Text), "", "", "", "", Trim(txtPEC.Text), Len2(txtCodUfficioPA.Text) <> 0, False, False, Trim(txtNCartaFedeltà.Text))
            intIDAnagrafica = SQL_UltimoIDAnagrafica(intIDTipoContatto)
        Else
            SQL_ModificaNominativo(intIDAnagrafica, Trim(txtCodice.Text), intIDTipoContatto, intIDTipologia, Campo("IDNaturaGiuridica", 0), strDescrizione, Trim(txtRifPersona.Text), Trim(txtRagSocialeCL.Text), Trim(txtCognome.Text), Trim(txtNome.Text),
                                   Campo("DataDiNascita", ""), Campo("ComuneNascita", ""), Campo("IDStatoCivile", ""),
                                   Trim(txtPIVACL.Text), Trim(txtCFCL.Text), Trim(txtIndirizzoCL.Text), Trim(txtCAPCL.Text), Trim(txtCittà.Text), Trim(txtPrCL.Text), Trim(txtTelefonoCL.Text), Campo("Telefono2", ""), Trim(txtCellulareCL.Text), Campo("Fax", ""), Trim(txtEmailCL.Text), Campo("SitoWeb", ""),
                                   Campo("Listino", 1), Campo("IDCodiceIVA", 0), Campo("SelezionataIVA", False), Campo("DescrizioneIVA", ""), Campo("IDBanca", 0), Campo("Banca", ""), Campo("ABI", ""), Campo("CAB", ""), Campo("CCNum", ""), Campo("CIN", ""), Campo("IBAN", ""),
                                   Campo("IDModPagamento", 0), Trim(txtNote.Text), Campo("IDAgenteAssociato", 0), Campo("Provvigione", 0), Campo("Affidabilita", ""), Campo("CreditoIniziale", 0), Trim(txtNazione.Text), Campo("Sconto", 0), Campo("PasswordWeb", ""),
                                   Campo("Sconto1", 0), Campo("Sconto2", 0), Campo("Sconto3", 0), Campo("IDDestinazionePred", 0), Campo("IDSpedizionaAMezzo", 0), Campo("IDPorto", 0), Campo("IDVettore", 0),
                                   bitCliente, bitFornitore, Campo("Garsavia", 0), Campo("ModDataProdLotto", 0), Campo("IDcategoriaCliente", 0), Campo("IvaSospesa", False), chkDisabilita.Checked, Trim(txtCodUfficioPA.Text),
                                   Campo("CodCentroDiCosto", ""), Campo("CodCategProvv", ""), Campo("TipoCalcoloProvv", ""), Campo("TargaVettore", ""), Trim(txtPEC.Text), Campo("bitClientePA", False), Campo("EscludiInPartitario", False), Campo("bitAttivaGarsavia", False), Trim(txtNCartaFedeltà.Text))
        End If
        FIltraDatiAnagrafica(intIDAnagrafica)
        ConteggioRecord()
        MessageBox.Show("Nominativo registrato", My.Application.Info.Title)
        Return True
    End Function

    Private Sub btnNuovoCL_Click(sender As Object, e As EventArgs) Handles btnNuovoCL.Click
        NuovoNominativo()
    End Sub

    Private Sub btnEliminaCL_Click(sender As Object, e As EventArgs) Handles btnEliminaCL.Click
        If intIDAnagrafica = 0 Then Exit Sub
        If MessageBox.Show("vuoi eliminare il nominativo selezionato?", "conferma eliminazione", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            If SQL_ConsentiEliminAnagrafica(intIDAnagrafica) = True Then
                SQL_ProcEliminazioneNominativo(intIDAnagrafica)
                NuovoNominativo()
                ConteggioRecord()
            End If
        End If
    End Sub

    Private Sub btnCopiaInArchivi_Click(sender As Object, e As EventArgs) Handles btnCopiaInArchivi.Click
        If intIDAnagrafica = 0 Then Exit Sub
        Dim coll As New Collection From {intIDAnagrafica}
        AperturaForm.visCopiaInArchivi(Me, "ANAGRAFICA", coll)
    End Sub

    Private Sub btnInviaEmail_Click(sender As Object, e As EventArgs) Handles btnInviaEmail.Click
        AperturaForm.visInviaEmail(Me)
    End Sub

    Private Sub Memo_Click(sender As Object, e As EventArgs) Handles Memo.Click
        AperturaForm.visPromemoriaConti(Me, intIDTipoContatto, intIDAnagrafica)
    End Sub

    Private Sub lblPunti_Click(sender As Object, e As EventArgs) Handles lblPunti.Click
        If intIDAnagrafica = 0 Then Exit Sub
        Dim f As New DettFidelityCardCliente(intIDAnagrafica, Trim(txtNCartaFedeltà.Text)) With {.Owner = Me}
        f.ShowDialog()
    End Sub

    Private Sub btnApriElencoAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriElencoAnagrafica.Click
        AperturaForm.visElencoNominativi(Me, intIDTipoDoc, intIDTipoContatto)
    End Sub

    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnCloseCL.Click
        Close()
    End Sub

    Private Sub txtRicerca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRicerca.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then ApriDLgRicerca(txtRicerca.Text)
    End Sub

    ''' <summary>
    ''' Opens the name search under txtRicerca; dlgAnagrafica calls FIltraDatiAnagrafica back.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub
        intElementoSel = 0
        Dim newfrmdlg As New dlgAnagrafica
        newfrmdlg.txtCercaXRagSociale.Text = strCarattere & ""
        newfrmdlg.txtCercaXRagSociale.SelectionStart = newfrmdlg.txtCercaXRagSociale.Text.Length
        newfrmdlg.Owner = Me
        newfrmdlg.Location = txtRicerca.PointToScreen(New Point(0, txtRicerca.Height))
        newfrmdlg.ClientSize = New Size(txtRicerca.Width, 300)
        newfrmdlg.Visualizza(Me, 0, intIDTipoContatto, "Rag Sociale")
        newfrmdlg.Show()
    End Sub

    ''' <summary>
    ''' Lists the attachments registered for this record in TabFileAllegati.
    ''' </summary>
    Public Sub Tab_FileAllegati()
        dgFileAllegati.Rows.Clear()
        Dim ds As DataSet = cl._DataSet("SELECT * FROM TabFileAllegati WHERE IDTabella = '" & intIDAnagrafica & "' AND NomeTabella = 'ANAGRAFICA'", "TabFileAllegati")
        For Each r As DataRow In ds.Tables(0).Rows
            dgFileAllegati.Rows.Add(r("IDallegato"), r("Percorso").ToString, r("NomeFile").ToString)
        Next
    End Sub

    Public Sub Sql_RegistraFileAllegato(ByVal strPercorso As String, ByVal strNomeFileOrigine As String, ByVal NomeTabella As String, ByVal intIDTabella As Integer, ByVal bitRxpInFattPA As Boolean)
        Dim strSQL As String = "INSERT INTO TabFileAllegati ([Percorso], [NomeFile], [NomeTabella], [IDTabella], [EsportaInFattPA]) " &
                               "VALUES (@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "
        Using connection As New SqlConnection(GetConnectionString)
            Dim command As New SqlCommand(strSQL, connection)
            command.Parameters.AddWithValue("@Percorso", strPercorso)
            command.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            command.Parameters.AddWithValue("@NomeTabella", NomeTabella)
            command.Parameters.AddWithValue("@IDTabella", intIDTabella)
            command.Parameters.AddWithValue("@EsportaInFattPA", bitRxpInFattPA)
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

End Class
