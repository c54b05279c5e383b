<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnagrafiche
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo per la pulitura della lista dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblRicerca = New System.Windows.Forms.Label()
        Me.txtRicerca = New System.Windows.Forms.TextBox()
        Me.btnApriElencoAnagrafica = New System.Windows.Forms.Button()
        Me.lblNumRec = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabAnagrafica = New System.Windows.Forms.TabPage()
        Me.TabFileAllegati = New System.Windows.Forms.TabPage()
        Me.lbl_Codice = New System.Windows.Forms.Label()
        Me.txtCodice = New System.Windows.Forms.TextBox()
        Me.lbl_Tipologia = New System.Windows.Forms.Label()
        Me.cmbTipologiaSoggetto = New System.Windows.Forms.ComboBox()
        Me.lbl_RagSocialeCL = New System.Windows.Forms.Label()
        Me.txtRagSocialeCL = New System.Windows.Forms.TextBox()
        Me.lbl_Cognome = New System.Windows.Forms.Label()
        Me.txtCognome = New System.Windows.Forms.TextBox()
        Me.lbl_Nome = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.lbl_PIVACL = New System.Windows.Forms.Label()
        Me.txtPIVACL = New System.Windows.Forms.TextBox()
        Me.lbl_CFCL = New System.Windows.Forms.Label()
        Me.txtCFCL = New System.Windows.Forms.TextBox()
        Me.lbl_IndirizzoCL = New System.Windows.Forms.Label()
        Me.txtIndirizzoCL = New System.Windows.Forms.TextBox()
        Me.lbl_CAPCL = New System.Windows.Forms.Label()
        Me.txtCAPCL = New System.Windows.Forms.TextBox()
        Me.lbl_Città = New System.Windows.Forms.Label()
        Me.txtCittà = New System.Windows.Forms.TextBox()
        Me.lbl_PrCL = New System.Windows.Forms.Label()
        Me.txtPrCL = New System.Windows.Forms.TextBox()
        Me.lbl_Nazione = New System.Windows.Forms.Label()
        Me.txtNazione = New System.Windows.Forms.TextBox()
        Me.lbl_TelefonoCL = New System.Windows.Forms.Label()
        Me.txtTelefonoCL = New System.Windows.Forms.TextBox()
        Me.lbl_CellulareCL = New System.Windows.Forms.Label()
        Me.txtCellulareCL = New System.Windows.Forms.TextBox()
        Me.lbl_EmailCL = New System.Windows.Forms.Label()
        Me.txtEmailCL = New System.Windows.Forms.TextBox()
        Me.lbl_PEC = New System.Windows.Forms.Label()
        Me.txtPEC = New System.Windows.Forms.TextBox()
        Me.lbl_CodUfficioPA = New System.Windows.Forms.Label()
        Me.txtCodUfficioPA = New System.Windows.Forms.TextBox()
        Me.lbl_RifPersona = New System.Windows.Forms.Label()
        Me.txtRifPersona = New System.Windows.Forms.TextBox()
        Me.lbl_NCartaFedeltà = New System.Windows.Forms.Label()
        Me.txtNCartaFedeltà = New System.Windows.Forms.TextBox()
        Me.lblPunti = New System.Windows.Forms.Label()
        Me.chkDisabilita = New System.Windows.Forms.CheckBox()
        Me.lbl_Note = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.txtIDAnagrafica = New System.Windows.Forms.TextBox()
        Me.dgFileAllegati = New System.Windows.Forms.DataGridView()
        Me.col_IDAllegato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Percorso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_NomeFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnNuovoCL = New System.Windows.Forms.Button()
        Me.btnRegistraCL = New System.Windows.Forms.Button()
        Me.btnSalvaEInserisci = New System.Windows.Forms.Button()
        Me.btnEliminaCL = New System.Windows.Forms.Button()
        Me.btnCopiaInArchivi = New System.Windows.Forms.Button()
        Me.btnInviaEmail = New System.Windows.Forms.Button()
        Me.Memo = New System.Windows.Forms.Button()
        Me.btnCloseCL = New System.Windows.Forms.Button()
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabAnagrafica.SuspendLayout()
        Me.TabFileAllegati.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblNumRec)
        Me.Panel1.Controls.Add(Me.btnApriElencoAnagrafica)
        Me.Panel1.Controls.Add(Me.txtRicerca)
        Me.Panel1.Controls.Add(Me.lblRicerca)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 36)
        '
        'lblRicerca
        '
        Me.lblRicerca.Location = New System.Drawing.Point(8, 11)
        Me.lblRicerca.Name = "lblRicerca"
        Me.lblRicerca.AutoSize = True
        Me.lblRicerca.Text = "Cerca nominativo"
        '
        'txtRicerca
        '
        Me.txtRicerca.Location = New System.Drawing.Point(110, 8)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.Size = New System.Drawing.Size(300, 20)
        Me.txtRicerca.TabIndex = 0
        '
        'btnApriElencoAnagrafica
        '
        Me.btnApriElencoAnagrafica.Location = New System.Drawing.Point(416, 6)
        Me.btnApriElencoAnagrafica.Name = "btnApriElencoAnagrafica"
        Me.btnApriElencoAnagrafica.Size = New System.Drawing.Size(120, 24)
        Me.btnApriElencoAnagrafica.UseVisualStyleBackColor = True
        Me.btnApriElencoAnagrafica.Text = "Elenco nominativi"
        '
        'lblNumRec
        '
        Me.lblNumRec.Location = New System.Drawing.Point(560, 11)
        Me.lblNumRec.Name = "lblNumRec"
        Me.lblNumRec.AutoSize = True
        Me.lblNumRec.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabAnagrafica)
        Me.TabControl1.Controls.Add(Me.TabFileAllegati)
        Me.TabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Location = New System.Drawing.Point(4, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(752, 400)
        '
        'TabAnagrafica
        '
        Me.TabAnagrafica.Controls.Add(Me.txtIDAnagrafica)
        Me.TabAnagrafica.Controls.Add(Me.txtNote)
        Me.TabAnagrafica.Controls.Add(Me.lbl_Note)
        Me.TabAnagrafica.Controls.Add(Me.chkDisabilita)
        Me.TabAnagrafica.Controls.Add(Me.lblPunti)
        Me.TabAnagrafica.Controls.Add(Me.txtNCartaFedeltà)
        Me.TabAnagrafica.Controls.Add(Me.lbl_NCartaFedeltà)
        Me.TabAnagrafica.Controls.Add(Me.txtRifPersona)
        Me.TabAnagrafica.Controls.Add(Me.lbl_RifPersona)
        Me.TabAnagrafica.Controls.Add(Me.txtCodUfficioPA)
        Me.TabAnagrafica.Controls.Add(Me.lbl_CodUfficioPA)
        Me.TabAnagrafica.Controls.Add(Me.txtPEC)
        Me.TabAnagrafica.Controls.Add(Me.lbl_PEC)
        Me.TabAnagrafica.Controls.Add(Me.txtEmailCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_EmailCL)
        Me.TabAnagrafica.Controls.Add(Me.txtCellulareCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_CellulareCL)
        Me.TabAnagrafica.Controls.Add(Me.txtTelefonoCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_TelefonoCL)
        Me.TabAnagrafica.Controls.Add(Me.txtNazione)
        Me.TabAnagrafica.Controls.Add(Me.lbl_Nazione)
        Me.TabAnagrafica.Controls.Add(Me.txtPrCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_PrCL)
        Me.TabAnagrafica.Controls.Add(Me.txtCittà)
        Me.TabAnagrafica.Controls.Add(Me.lbl_Città)
        Me.TabAnagrafica.Controls.Add(Me.txtCAPCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_CAPCL)
        Me.TabAnagrafica.Controls.Add(Me.txtIndirizzoCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_IndirizzoCL)
        Me.TabAnagrafica.Controls.Add(Me.txtCFCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_CFCL)
        Me.TabAnagrafica.Controls.Add(Me.txtPIVACL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_PIVACL)
        Me.TabAnagrafica.Controls.Add(Me.txtNome)
        Me.TabAnagrafica.Controls.Add(Me.lbl_Nome)
        Me.TabAnagrafica.Controls.Add(Me.txtCognome)
        Me.TabAnagrafica.Controls.Add(Me.lbl_Cognome)
        Me.TabAnagrafica.Controls.Add(Me.txtRagSocialeCL)
        Me.TabAnagrafica.Controls.Add(Me.lbl_RagSocialeCL)
        Me.TabAnagrafica.Controls.Add(Me.cmbTipologiaSoggetto)
        Me.TabAnagrafica.Controls.Add(Me.lbl_Tipologia)
        Me.TabAnagrafica.Controls.Add(Me.txtCodice)
        Me.TabAnagrafica.Controls.Add(Me.lbl_Codice)
        Me.TabAnagrafica.Name = "TabAnagrafica"
        Me.TabAnagrafica.Text = "Anagrafica"
        Me.TabAnagrafica.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAnagrafica.UseVisualStyleBackColor = True
        '
        'TabFileAllegati
        '
        Me.TabFileAllegati.Controls.Add(Me.dgFileAllegati)
        Me.TabFileAllegati.Name = "TabFileAllegati"
        Me.TabFileAllegati.Text = "File allegati"
        Me.TabFileAllegati.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFileAllegati.UseVisualStyleBackColor = True
        '
        'lbl_Codice
        '
        Me.lbl_Codice.Location = New System.Drawing.Point(8, 13)
        Me.lbl_Codice.Name = "lbl_Codice"
        Me.lbl_Codice.AutoSize = True
        Me.lbl_Codice.Text = "Codice"
        '
        'txtCodice
        '
        Me.txtCodice.Location = New System.Drawing.Point(120, 10)
        Me.txtCodice.Name = "txtCodice"
        Me.txtCodice.Size = New System.Drawing.Size(240, 20)
        Me.txtCodice.TabIndex = 1
        '
        'lbl_Tipologia
        '
        Me.lbl_Tipologia.Location = New System.Drawing.Point(8, 41)
        Me.lbl_Tipologia.Name = "lbl_Tipologia"
        Me.lbl_Tipologia.AutoSize = True
        Me.lbl_Tipologia.Text = "Tipologia soggetto"
        '
        'cmbTipologiaSoggetto
        '
        Me.cmbTipologiaSoggetto.Location = New System.Drawing.Point(120, 38)
        Me.cmbTipologiaSoggetto.Name = "cmbTipologiaSoggetto"
        Me.cmbTipologiaSoggetto.Size = New System.Drawing.Size(240, 21)
        Me.cmbTipologiaSoggetto.TabIndex = 2
        '
        'lbl_RagSocialeCL
        '
        Me.lbl_RagSocialeCL.Location = New System.Drawing.Point(8, 69)
        Me.lbl_RagSocialeCL.Name = "lbl_RagSocialeCL"
        Me.lbl_RagSocialeCL.AutoSize = True
        Me.lbl_RagSocialeCL.Text = "Ragione sociale"
        '
        'txtRagSocialeCL
        '
        Me.txtRagSocialeCL.Location = New System.Drawing.Point(120, 66)
        Me.txtRagSocialeCL.Name = "txtRagSocialeCL"
        Me.txtRagSocialeCL.Size = New System.Drawing.Size(240, 20)
        Me.txtRagSocialeCL.TabIndex = 3
        '
        'lbl_Cognome
        '
        Me.lbl_Cognome.Location = New System.Drawing.Point(8, 97)
        Me.lbl_Cognome.Name = "lbl_Cognome"
        Me.lbl_Cognome.AutoSize = True
        Me.lbl_Cognome.Text = "Cognome"
        '
        'txtCognome
        '
        Me.txtCognome.Location = New System.Drawing.Point(120, 94)
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(240, 20)
        Me.txtCognome.TabIndex = 4
        '
        'lbl_Nome
        '
        Me.lbl_Nome.Location = New System.Drawing.Point(8, 125)
        Me.lbl_Nome.Name = "lbl_Nome"
        Me.lbl_Nome.AutoSize = True
        Me.lbl_Nome.Text = "Nome"
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(120, 122)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(240, 20)
        Me.txtNome.TabIndex = 5
        '
        'lbl_PIVACL
        '
        Me.lbl_PIVACL.Location = New System.Drawing.Point(8, 153)
        Me.lbl_PIVACL.Name = "lbl_PIVACL"
        Me.lbl_PIVACL.AutoSize = True
        Me.lbl_PIVACL.Text = "Partita IVA"
        '
        'txtPIVACL
        '
        Me.txtPIVACL.Location = New System.Drawing.Point(120, 150)
        Me.txtPIVACL.Name = "txtPIVACL"
        Me.txtPIVACL.Size = New System.Drawing.Size(240, 20)
        Me.txtPIVACL.TabIndex = 6
        '
        'lbl_CFCL
        '
        Me.lbl_CFCL.Location = New System.Drawing.Point(8, 181)
        Me.lbl_CFCL.Name = "lbl_CFCL"
        Me.lbl_CFCL.AutoSize = True
        Me.lbl_CFCL.Text = "Codice fiscale"
        '
        'txtCFCL
        '
        Me.txtCFCL.Location = New System.Drawing.Point(120, 178)
        Me.txtCFCL.Name = "txtCFCL"
        Me.txtCFCL.Size = New System.Drawing.Size(240, 20)
        Me.txtCFCL.TabIndex = 7
        '
        'lbl_IndirizzoCL
        '
        Me.lbl_IndirizzoCL.Location = New System.Drawing.Point(8, 209)
        Me.lbl_IndirizzoCL.Name = "lbl_IndirizzoCL"
        Me.lbl_IndirizzoCL.AutoSize = True
        Me.lbl_IndirizzoCL.Text = "Indirizzo"
        '
        'txtIndirizzoCL
        '
        Me.txtIndirizzoCL.Location = New System.Drawing.Point(120, 206)
        Me.txtIndirizzoCL.Name = "txtIndirizzoCL"
        Me.txtIndirizzoCL.Size = New System.Drawing.Size(240, 20)
        Me.txtIndirizzoCL.TabIndex = 8
        '
        'lbl_CAPCL
        '
        Me.lbl_CAPCL.Location = New System.Drawing.Point(8, 237)
        Me.lbl_CAPCL.Name = "lbl_CAPCL"
        Me.lbl_CAPCL.AutoSize = True
        Me.lbl_CAPCL.Text = "CAP"
        '
        'txtCAPCL
        '
        Me.txtCAPCL.Location = New System.Drawing.Point(120, 234)
        Me.txtCAPCL.Name = "txtCAPCL"
        Me.txtCAPCL.Size = New System.Drawing.Size(240, 20)
        Me.txtCAPCL.TabIndex = 9
        '
        'lbl_Città
        '
        Me.lbl_Città.Location = New System.Drawing.Point(8, 265)
        Me.lbl_Città.Name = "lbl_Città"
        Me.lbl_Città.AutoSize = True
        Me.lbl_Città.Text = "Città"
        '
        'txtCittà
        '
        Me.txtCittà.Location = New System.Drawing.Point(120, 262)
        Me.txtCittà.Name = "txtCittà"
        Me.txtCittà.Size = New System.Drawing.Size(240, 20)
        Me.txtCittà.TabIndex = 10
        '
        'lbl_PrCL
        '
        Me.lbl_PrCL.Location = New System.Drawing.Point(8, 293)
        Me.lbl_PrCL.Name = "lbl_PrCL"
        Me.lbl_PrCL.AutoSize = True
        Me.lbl_PrCL.Text = "Provincia"
        '
        'txtPrCL
        '
        Me.txtPrCL.Location = New System.Drawing.Point(120, 290)
        Me.txtPrCL.Name = "txtPrCL"
        Me.txtPrCL.Size = New System.Drawing.Size(240, 20)
        Me.txtPrCL.TabIndex = 11
        '
        'lbl_Nazione
        '
        Me.lbl_Nazione.Location = New System.Drawing.Point(8, 321)
        Me.lbl_Nazione.Name = "lbl_Nazione"
        Me.lbl_Nazione.AutoSize = True
        Me.lbl_Nazione.Text = "Nazione"
        '
        'txtNazione
        '
        Me.txtNazione.Location = New System.Drawing.Point(120, 318)
        Me.txtNazione.Name = "txtNazione"
        Me.txtNazione.Size = New System.Drawing.Size(240, 20)
        Me.txtNazione.TabIndex = 12
        '
        'lbl_TelefonoCL
        '
        Me.lbl_TelefonoCL.Location = New System.Drawing.Point(380, 13)
        Me.lbl_TelefonoCL.Name = "lbl_TelefonoCL"
        Me.lbl_TelefonoCL.AutoSize = True
        Me.lbl_TelefonoCL.Text = "Telefono"
        '
        'txtTelefonoCL
        '
        Me.txtTelefonoCL.Location = New System.Drawing.Point(500, 10)
        Me.txtTelefonoCL.Name = "txtTelefonoCL"
        Me.txtTelefonoCL.Size = New System.Drawing.Size(230, 20)
        Me.txtTelefonoCL.TabIndex = 20
        '
        'lbl_CellulareCL
        '
        Me.lbl_CellulareCL.Location = New System.Drawing.Point(380, 41)
        Me.lbl_CellulareCL.Name = "lbl_CellulareCL"
        Me.lbl_CellulareCL.AutoSize = True
        Me.lbl_CellulareCL.Text = "Cellulare"
        '
        'txtCellulareCL
        '
        Me.txtCellulareCL.Location = New System.Drawing.Point(500, 38)
        Me.txtCellulareCL.Name = "txtCellulareCL"
        Me.txtCellulareCL.Size = New System.Drawing.Size(230, 20)
        Me.txtCellulareCL.TabIndex = 21
        '
        'lbl_EmailCL
        '
        Me.lbl_EmailCL.Location = New System.Drawing.Point(380, 69)
        Me.lbl_EmailCL.Name = "lbl_EmailCL"
        Me.lbl_EmailCL.AutoSize = True
        Me.lbl_EmailCL.Text = "Email"
        '
        'txtEmailCL
        '
        Me.txtEmailCL.Location = New System.Drawing.Point(500, 66)
        Me.txtEmailCL.Name = "txtEmailCL"
        Me.txtEmailCL.Size = New System.Drawing.Size(230, 20)
        Me.txtEmailCL.TabIndex = 22
        '
        'lbl_PEC
        '
        Me.lbl_PEC.Location = New System.Drawing.Point(380, 97)
        Me.lbl_PEC.Name = "lbl_PEC"
        Me.lbl_PEC.AutoSize = True
        Me.lbl_PEC.Text = "PEC"
        '
        'txtPEC
        '
        Me.txtPEC.Location = New System.Drawing.Point(500, 94)
        Me.txtPEC.Name = "txtPEC"
        Me.txtPEC.Size = New System.Drawing.Size(230, 20)
        Me.txtPEC.TabIndex = 23
        '
        'lbl_CodUfficioPA
        '
        Me.lbl_CodUfficioPA.Location = New System.Drawing.Point(380, 125)
        Me.lbl_CodUfficioPA.Name = "lbl_CodUfficioPA"
        Me.lbl_CodUfficioPA.AutoSize = True
        Me.lbl_CodUfficioPA.Text = "Codice ufficio PA"
        '
        'txtCodUfficioPA
        '
        Me.txtCodUfficioPA.Location = New System.Drawing.Point(500, 122)
        Me.txtCodUfficioPA.Name = "txtCodUfficioPA"
        Me.txtCodUfficioPA.Size = New System.Drawing.Size(230, 20)
        Me.txtCodUfficioPA.TabIndex = 24
        '
        'lbl_RifPersona
        '
        Me.lbl_RifPersona.Location = New System.Drawing.Point(380, 153)
        Me.lbl_RifPersona.Name = "lbl_RifPersona"
        Me.lbl_RifPersona.AutoSize = True
        Me.lbl_RifPersona.Text = "Riferimento persona"
        '
        'txtRifPersona
        '
        Me.txtRifPersona.Location = New System.Drawing.Point(500, 150)
        Me.txtRifPersona.Name = "txtRifPersona"
        Me.txtRifPersona.Size = New System.Drawing.Size(230, 20)
        Me.txtRifPersona.TabIndex = 25
        '
        'lbl_NCartaFedeltà
        '
        Me.lbl_NCartaFedeltà.Location = New System.Drawing.Point(380, 181)
        Me.lbl_NCartaFedeltà.Name = "lbl_NCartaFedeltà"
        Me.lbl_NCartaFedeltà.AutoSize = True
        Me.lbl_NCartaFedeltà.Text = "N. carta fedeltà"
        '
        'txtNCartaFedeltà
        '
        Me.txtNCartaFedeltà.Location = New System.Drawing.Point(500, 178)
        Me.txtNCartaFedeltà.Name = "txtNCartaFedeltà"
        Me.txtNCartaFedeltà.Size = New System.Drawing.Size(230, 20)
        Me.txtNCartaFedeltà.TabIndex = 26
        '
        'lblPunti
        '
        Me.lblPunti.Location = New System.Drawing.Point(500, 209)
        Me.lblPunti.Name = "lblPunti"
        Me.lblPunti.AutoSize = True
        Me.lblPunti.Text = "Punti: 0"
        '
        'chkDisabilita
        '
        Me.chkDisabilita.Location = New System.Drawing.Point(380, 234)
        Me.chkDisabilita.Name = "chkDisabilita"
        Me.chkDisabilita.AutoSize = True
        Me.chkDisabilita.Text = "Nominativo disabilitato"
        '
        'lbl_Note
        '
        Me.lbl_Note.Location = New System.Drawing.Point(380, 265)
        Me.lbl_Note.Name = "lbl_Note"
        Me.lbl_Note.AutoSize = True
        Me.lbl_Note.Text = "Note"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(500, 262)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(230, 70)
        Me.txtNote.TabIndex = 30
        Me.txtNote.Multiline = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'txtIDAnagrafica
        '
        Me.txtIDAnagrafica.Location = New System.Drawing.Point(680, 346)
        Me.txtIDAnagrafica.Name = "txtIDAnagrafica"
        Me.txtIDAnagrafica.Size = New System.Drawing.Size(50, 20)
        Me.txtIDAnagrafica.Visible = False
        '
        'dgFileAllegati
        '
        Me.dgFileAllegati.AllowUserToAddRows = False
        Me.dgFileAllegati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFileAllegati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDAllegato, Me.col_Percorso, Me.col_NomeFile})
        Me.dgFileAllegati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFileAllegati.Name = "dgFileAllegati"
        Me.dgFileAllegati.ReadOnly = True
        Me.dgFileAllegati.RowHeadersVisible = False
        Me.dgFileAllegati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'col_IDAllegato
        '
        Me.col_IDAllegato.HeaderText = "IDAllegato"
        Me.col_IDAllegato.Name = "col_IDAllegato"
        Me.col_IDAllegato.Visible = False
        '
        'col_Percorso
        '
        Me.col_Percorso.HeaderText = "Percorso"
        Me.col_Percorso.Name = "col_Percorso"
        Me.col_Percorso.Width = 300
        '
        'col_NomeFile
        '
        Me.col_NomeFile.HeaderText = "Nome file"
        Me.col_NomeFile.Name = "col_NomeFile"
        Me.col_NomeFile.Width = 300
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCloseCL)
        Me.Panel2.Controls.Add(Me.Memo)
        Me.Panel2.Controls.Add(Me.btnInviaEmail)
        Me.Panel2.Controls.Add(Me.btnCopiaInArchivi)
        Me.Panel2.Controls.Add(Me.btnEliminaCL)
        Me.Panel2.Controls.Add(Me.btnSalvaEInserisci)
        Me.Panel2.Controls.Add(Me.btnRegistraCL)
        Me.Panel2.Controls.Add(Me.btnNuovoCL)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 444)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(760, 40)
        '
        'btnNuovoCL
        '
        Me.btnNuovoCL.Location = New System.Drawing.Point(6, 6)
        Me.btnNuovoCL.Name = "btnNuovoCL"
        Me.btnNuovoCL.Size = New System.Drawing.Size(88, 28)
        Me.btnNuovoCL.UseVisualStyleBackColor = True
        Me.btnNuovoCL.TabIndex = 40
        Me.btnNuovoCL.Text = "Nuovo"
        '
        'btnRegistraCL
        '
        Me.btnRegistraCL.Location = New System.Drawing.Point(99, 6)
        Me.btnRegistraCL.Name = "btnRegistraCL"
        Me.btnRegistraCL.Size = New System.Drawing.Size(88, 28)
        Me.btnRegistraCL.UseVisualStyleBackColor = True
        Me.btnRegistraCL.TabIndex = 41
        Me.btnRegistraCL.Text = "Salva"
        '
        'btnSalvaEInserisci
        '
        Me.btnSalvaEInserisci.Location = New System.Drawing.Point(192, 6)
        Me.btnSalvaEInserisci.Name = "btnSalvaEInserisci"
        Me.btnSalvaEInserisci.Size = New System.Drawing.Size(88, 28)
        Me.btnSalvaEInserisci.UseVisualStyleBackColor = True
        Me.btnSalvaEInserisci.TabIndex = 42
        Me.btnSalvaEInserisci.Text = "Salva e inserisci"
        Me.btnSalvaEInserisci.Visible = False
        '
        'btnEliminaCL
        '
        Me.btnEliminaCL.Location = New System.Drawing.Point(285, 6)
        Me.btnEliminaCL.Name = "btnEliminaCL"
        Me.btnEliminaCL.Size = New System.Drawing.Size(88, 28)
        Me.btnEliminaCL.UseVisualStyleBackColor = True
        Me.btnEliminaCL.TabIndex = 43
        Me.btnEliminaCL.Text = "Elimina"
        '
        'btnCopiaInArchivi
        '
        Me.btnCopiaInArchivi.Location = New System.Drawing.Point(378, 6)
        Me.btnCopiaInArchivi.Name = "btnCopiaInArchivi"
        Me.btnCopiaInArchivi.Size = New System.Drawing.Size(88, 28)
        Me.btnCopiaInArchivi.UseVisualStyleBackColor = True
        Me.btnCopiaInArchivi.TabIndex = 44
        Me.btnCopiaInArchivi.Text = "Copia in archivi"
        '
        'btnInviaEmail
        '
        Me.btnInviaEmail.Location = New System.Drawing.Point(471, 6)
        Me.btnInviaEmail.Name = "btnInviaEmail"
        Me.btnInviaEmail.Size = New System.Drawing.Size(88, 28)
        Me.btnInviaEmail.UseVisualStyleBackColor = True
        Me.btnInviaEmail.TabIndex = 45
        Me.btnInviaEmail.Text = "Invia email"
        '
        'Memo
        '
        Me.Memo.Location = New System.Drawing.Point(564, 6)
        Me.Memo.Name = "Memo"
        Me.Memo.Size = New System.Drawing.Size(88, 28)
        Me.Memo.UseVisualStyleBackColor = True
        Me.Memo.TabIndex = 46
        Me.Memo.Text = "Promemoria"
        '
        'btnCloseCL
        '
        Me.btnCloseCL.Location = New System.Drawing.Point(657, 6)
        Me.btnCloseCL.Name = "btnCloseCL"
        Me.btnCloseCL.Size = New System.Drawing.Size(88, 28)
        Me.btnCloseCL.UseVisualStyleBackColor = True
        Me.btnCloseCL.TabIndex = 47
        Me.btnCloseCL.Text = "Chiudi"
        '
        'FrmAnagrafiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 484)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmAnagrafiche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica"
        CType(Me.dgFileAllegati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabFileAllegati.ResumeLayout(False)
        Me.TabFileAllegati.PerformLayout()
        Me.TabAnagrafica.ResumeLayout(False)
        Me.TabAnagrafica.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblRicerca As System.Windows.Forms.Label
    Friend WithEvents txtRicerca As System.Windows.Forms.TextBox
    Friend WithEvents btnApriElencoAnagrafica As System.Windows.Forms.Button
    Friend WithEvents lblNumRec As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabAnagrafica As System.Windows.Forms.TabPage
    Friend WithEvents TabFileAllegati As System.Windows.Forms.TabPage
    Friend WithEvents lbl_Codice As System.Windows.Forms.Label
    Friend WithEvents txtCodice As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Tipologia As System.Windows.Forms.Label
    Friend WithEvents cmbTipologiaSoggetto As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_RagSocialeCL As System.Windows.Forms.Label
    Friend WithEvents txtRagSocialeCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Cognome As System.Windows.Forms.Label
    Friend WithEvents txtCognome As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Nome As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PIVACL As System.Windows.Forms.Label
    Friend WithEvents txtPIVACL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CFCL As System.Windows.Forms.Label
    Friend WithEvents txtCFCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_IndirizzoCL As System.Windows.Forms.Label
    Friend WithEvents txtIndirizzoCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CAPCL As System.Windows.Forms.Label
    Friend WithEvents txtCAPCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Città As System.Windows.Forms.Label
    Friend WithEvents txtCittà As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PrCL As System.Windows.Forms.Label
    Friend WithEvents txtPrCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Nazione As System.Windows.Forms.Label
    Friend WithEvents txtNazione As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TelefonoCL As System.Windows.Forms.Label
    Friend WithEvents txtTelefonoCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CellulareCL As System.Windows.Forms.Label
    Friend WithEvents txtCellulareCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_EmailCL As System.Windows.Forms.Label
    Friend WithEvents txtEmailCL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_PEC As System.Windows.Forms.Label
    Friend WithEvents txtPEC As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CodUfficioPA As System.Windows.Forms.Label
    Friend WithEvents txtCodUfficioPA As System.Windows.Forms.TextBox
    Friend WithEvents lbl_RifPersona As System.Windows.Forms.Label
    Friend WithEvents txtRifPersona As System.Windows.Forms.TextBox
    Friend WithEvents lbl_NCartaFedeltà As System.Windows.Forms.Label
    Friend WithEvents txtNCartaFedeltà As System.Windows.Forms.TextBox
    Friend WithEvents lblPunti As System.Windows.Forms.Label
    Friend WithEvents chkDisabilita As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Note As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtIDAnagrafica As System.Windows.Forms.TextBox
    Friend WithEvents dgFileAllegati As System.Windows.Forms.DataGridView
    Friend WithEvents col_IDAllegato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Percorso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NomeFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnNuovoCL As System.Windows.Forms.Button
    Friend WithEvents btnRegistraCL As System.Windows.Forms.Button
    Friend WithEvents btnSalvaEInserisci As System.Windows.Forms.Button
    Friend WithEvents btnEliminaCL As System.Windows.Forms.Button
    Friend WithEvents btnCopiaInArchivi As System.Windows.Forms.Button
    Friend WithEvents btnInviaEmail As System.Windows.Forms.Button
    Friend WithEvents Memo As System.Windows.Forms.Button
    Friend WithEvents btnCloseCL As System.Windows.Forms.Button
End Class
