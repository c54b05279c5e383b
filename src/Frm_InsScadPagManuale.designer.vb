<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_InsScadPagManuale
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_InsScadPagManuale))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDescrizionePag = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAccreditoIn = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblNominativoBancaRif = New System.Windows.Forms.Label()
        Me.txtBancaRif = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.btnConfermaPagato = New System.Windows.Forms.Button()
        Me.panScadenze = New System.Windows.Forms.Panel()
        Me.opzUscita = New System.Windows.Forms.RadioButton()
        Me.opzEntrata = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblTipoPagamento = New System.Windows.Forms.Label()
        Me.txtImportoRata = New System.Windows.Forms.TextBox()
        Me.panOggettiNascosti = New System.Windows.Forms.Panel()
        Me.txtDataDoc = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNumDoc = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDataSaldoDoc = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtSaldoResiduo = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.opzDocSaldato = New System.Windows.Forms.CheckBox()
        Me.txtImportoDoc = New System.Windows.Forms.TextBox()
        Me.txtTotSaldato = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtImportoScadenza = New System.Windows.Forms.TextBox()
        Me.panInfoStatoPagamRata = New System.Windows.Forms.Panel()
        Me.opzRataSaldata = New System.Windows.Forms.CheckBox()
        Me.dteDataPagamento = New System.Windows.Forms.DateTimePicker()
        Me.lbldataPagamentoRata = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtModPagamento = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dteDataScadenza = New System.Windows.Forms.DateTimePicker()
        Me.lblDataScadenza = New System.Windows.Forms.Label()
        Me.panStatoAssegni = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dteDataversAssegni = New System.Windows.Forms.DateTimePicker()
        Me.txtDataVersAssegno = New System.Windows.Forms.MaskedTextBox()
        Me.chkAssegnoIncassato = New System.Windows.Forms.CheckBox()
        Me.txtNotePagamento = New System.Windows.Forms.TextBox()
        Me.lblCCNum = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTipoPagamento = New System.Windows.Forms.ComboBox()
        Me.opzGiornoCorr = New System.Windows.Forms.RadioButton()
        Me.lblValIban = New System.Windows.Forms.Label()
        Me.lblValCCNum = New System.Windows.Forms.Label()
        Me.lblIban = New System.Windows.Forms.Label()
        Me.lnkAnnullaAssociazione = New System.Windows.Forms.LinkLabel()
        Me.txtBancaAzienda = New System.Windows.Forms.TextBox()
        Me.txtIDBancaNs = New System.Windows.Forms.TextBox()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.lblBancaRifAzienda = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.txtDescrizioneConto = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtConto = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.panAltreInfo = New System.Windows.Forms.Panel()
        Me.txtIDBancaNominativo = New System.Windows.Forms.TextBox()
        Me.lnkDelBancaNomin = New System.Windows.Forms.LinkLabel()
        Me.lnkAltreInfo = New System.Windows.Forms.LinkLabel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnbancaRifInformazioni = New System.Windows.Forms.Button()
        Me.btnBanca = New System.Windows.Forms.Button()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lnkDelBanca = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroNominativi = New System.Windows.Forms.LinkLabel()
        Me.txtIDAnagr = New System.Windows.Forms.TextBox()
        Me.btnApriNominativi = New System.Windows.Forms.Button()
        Me.btnApriDlgAnagrafica = New System.Windows.Forms.Button()
        Me.txtCercaXNominativo = New System.Windows.Forms.TextBox()
        Me.Panel5.SuspendLayout()
        Me.panScadenze.SuspendLayout()
        Me.panOggettiNascosti.SuspendLayout()
        Me.panInfoStatoPagamRata.SuspendLayout()
        Me.panStatoAssegni.SuspendLayout()
        Me.panAltreInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 602
        Me.Label10.Text = "Descrizione"
        '
        'txtDescrizionePag
        '
        Me.txtDescrizionePag.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDescrizionePag.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizionePag.Location = New System.Drawing.Point(6, 68)
        Me.txtDescrizionePag.MaxLength = 500
        Me.txtDescrizionePag.Name = "txtDescrizionePag"
        Me.txtDescrizionePag.Size = New System.Drawing.Size(499, 22)
        Me.txtDescrizionePag.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 13)
        Me.Label3.TabIndex = 610
        Me.Label3.Text = "Accredito In Conto"
        '
        'cmbAccreditoIn
        '
        Me.cmbAccreditoIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbAccreditoIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccreditoIn.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccreditoIn.FormattingEnabled = True
        Me.cmbAccreditoIn.Items.AddRange(New Object() {"Banca", "Cassa", "Fuori Cassa\Storno Fattura"})
        Me.cmbAccreditoIn.Location = New System.Drawing.Point(6, 254)
        Me.cmbAccreditoIn.Name = "cmbAccreditoIn"
        Me.cmbAccreditoIn.Size = New System.Drawing.Size(105, 21)
        Me.cmbAccreditoIn.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 13)
        Me.Label5.TabIndex = 654
        Me.Label5.Text = "Banca Rif. predef."
        '
        'lblNominativoBancaRif
        '
        Me.lblNominativoBancaRif.AutoSize = True
        Me.lblNominativoBancaRif.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNominativoBancaRif.Location = New System.Drawing.Point(112, 112)
        Me.lblNominativoBancaRif.Name = "lblNominativoBancaRif"
        Me.lblNominativoBancaRif.Size = New System.Drawing.Size(66, 13)
        Me.lblNominativoBancaRif.TabIndex = 652
        Me.lblNominativoBancaRif.Text = "Nominativo"
        '
        'txtBancaRif
        '
        Me.txtBancaRif.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtBancaRif.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancaRif.Location = New System.Drawing.Point(6, 128)
        Me.txtBancaRif.Name = "txtBancaRif"
        Me.txtBancaRif.ReadOnly = True
        Me.txtBancaRif.Size = New System.Drawing.Size(457, 22)
        Me.txtBancaRif.TabIndex = 650
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btnAnnulla)
        Me.Panel5.Controls.Add(Me.btnConfermaPagato)
        Me.Panel5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(7, 454)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(515, 50)
        Me.Panel5.TabIndex = 671
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnnulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnnulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.ForeColor = System.Drawing.Color.Black
        Me.btnAnnulla.Image = CType(resources.GetObject("btnAnnulla.Image"), System.Drawing.Image)
        Me.btnAnnulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnnulla.Location = New System.Drawing.Point(398, 4)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(110, 40)
        Me.btnAnnulla.TabIndex = 670
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnnulla.UseVisualStyleBackColor = False
        '
        'btnConfermaPagato
        '
        Me.btnConfermaPagato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfermaPagato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConfermaPagato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfermaPagato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfermaPagato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfermaPagato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfermaPagato.ForeColor = System.Drawing.Color.Black
        Me.btnConfermaPagato.Image = CType(resources.GetObject("btnConfermaPagato.Image"), System.Drawing.Image)
        Me.btnConfermaPagato.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfermaPagato.Location = New System.Drawing.Point(288, 4)
        Me.btnConfermaPagato.Name = "btnConfermaPagato"
        Me.btnConfermaPagato.Size = New System.Drawing.Size(110, 40)
        Me.btnConfermaPagato.TabIndex = 669
        Me.btnConfermaPagato.Text = "Conferma"
        Me.btnConfermaPagato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfermaPagato.UseVisualStyleBackColor = False
        '
        'panScadenze
        '
        Me.panScadenze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panScadenze.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panScadenze.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panScadenze.Controls.Add(Me.opzUscita)
        Me.panScadenze.Controls.Add(Me.opzEntrata)
        Me.panScadenze.Controls.Add(Me.Label23)
        Me.panScadenze.Controls.Add(Me.lblTipoPagamento)
        Me.panScadenze.Controls.Add(Me.txtImportoRata)
        Me.panScadenze.Controls.Add(Me.panOggettiNascosti)
        Me.panScadenze.Controls.Add(Me.txtImportoScadenza)
        Me.panScadenze.Controls.Add(Me.panInfoStatoPagamRata)
        Me.panScadenze.Controls.Add(Me.Label18)
        Me.panScadenze.Controls.Add(Me.txtModPagamento)
        Me.panScadenze.Controls.Add(Me.Label33)
        Me.panScadenze.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panScadenze.Location = New System.Drawing.Point(7, 332)
        Me.panScadenze.Name = "panScadenze"
        Me.panScadenze.Size = New System.Drawing.Size(515, 118)
        Me.panScadenze.TabIndex = 653
        '
        'opzUscita
        '
        Me.opzUscita.AutoSize = True
        Me.opzUscita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUscita.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzUscita.Location = New System.Drawing.Point(107, 89)
        Me.opzUscita.Name = "opzUscita"
        Me.opzUscita.Size = New System.Drawing.Size(61, 21)
        Me.opzUscita.TabIndex = 1
        Me.opzUscita.TabStop = True
        Me.opzUscita.Text = "Uscita"
        Me.opzUscita.UseVisualStyleBackColor = True
        '
        'opzEntrata
        '
        Me.opzEntrata.AutoSize = True
        Me.opzEntrata.Checked = True
        Me.opzEntrata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzEntrata.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzEntrata.Location = New System.Drawing.Point(9, 89)
        Me.opzEntrata.Name = "opzEntrata"
        Me.opzEntrata.Size = New System.Drawing.Size(67, 21)
        Me.opzEntrata.TabIndex = 0
        Me.opzEntrata.TabStop = True
        Me.opzEntrata.Text = "Entrata"
        Me.opzEntrata.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, -1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 13)
        Me.Label23.TabIndex = 656
        '
        'lblTipoPagamento
        '
        Me.lblTipoPagamento.AutoSize = True
        Me.lblTipoPagamento.Font = New System.Drawing.Font("Segoe UI Semibold", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoPagamento.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTipoPagamento.Location = New System.Drawing.Point(1, 0)
        Me.lblTipoPagamento.Name = "lblTipoPagamento"
        Me.lblTipoPagamento.Size = New System.Drawing.Size(102, 30)
        Me.lblTipoPagamento.TabIndex = 0
        Me.lblTipoPagamento.Text = "Scadenza"
        '
        'txtImportoRata
        '
        Me.txtImportoRata.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoRata.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoRata.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtImportoRata.Location = New System.Drawing.Point(410, 89)
        Me.txtImportoRata.Name = "txtImportoRata"
        Me.txtImportoRata.ReadOnly = True
        Me.txtImportoRata.Size = New System.Drawing.Size(88, 23)
        Me.txtImportoRata.TabIndex = 644
        Me.txtImportoRata.Text = "0,00"
        Me.txtImportoRata.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtImportoRata.Visible = False
        '
        'panOggettiNascosti
        '
        Me.panOggettiNascosti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panOggettiNascosti.Controls.Add(Me.txtDataDoc)
        Me.panOggettiNascosti.Controls.Add(Me.Label13)
        Me.panOggettiNascosti.Controls.Add(Me.txtNumDoc)
        Me.panOggettiNascosti.Controls.Add(Me.Label12)
        Me.panOggettiNascosti.Controls.Add(Me.txtDataSaldoDoc)
        Me.panOggettiNascosti.Controls.Add(Me.Label6)
        Me.panOggettiNascosti.Controls.Add(Me.Label15)
        Me.panOggettiNascosti.Controls.Add(Me.txtSaldoResiduo)
        Me.panOggettiNascosti.Controls.Add(Me.Label43)
        Me.panOggettiNascosti.Controls.Add(Me.opzDocSaldato)
        Me.panOggettiNascosti.Controls.Add(Me.txtImportoDoc)
        Me.panOggettiNascosti.Controls.Add(Me.txtTotSaldato)
        Me.panOggettiNascosti.Controls.Add(Me.Label11)
        Me.panOggettiNascosti.Controls.Add(Me.Label9)
        Me.panOggettiNascosti.Location = New System.Drawing.Point(126, 3)
        Me.panOggettiNascosti.Name = "panOggettiNascosti"
        Me.panOggettiNascosti.Size = New System.Drawing.Size(42, 43)
        Me.panOggettiNascosti.TabIndex = 672
        Me.panOggettiNascosti.Visible = False
        '
        'txtDataDoc
        '
        Me.txtDataDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDoc.Location = New System.Drawing.Point(10, 21)
        Me.txtDataDoc.Name = "txtDataDoc"
        Me.txtDataDoc.ReadOnly = True
        Me.txtDataDoc.Size = New System.Drawing.Size(46, 22)
        Me.txtDataDoc.TabIndex = 2
        Me.txtDataDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDataDoc.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 13)
        Me.Label13.TabIndex = 605
        Me.Label13.Text = "Data Documento"
        Me.Label13.Visible = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.BackColor = System.Drawing.SystemColors.Control
        Me.txtNumDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Location = New System.Drawing.Point(10, 63)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.ReadOnly = True
        Me.txtNumDoc.Size = New System.Drawing.Size(81, 22)
        Me.txtNumDoc.TabIndex = 603
        Me.txtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumDoc.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 604
        Me.Label12.Text = "Num.Doc."
        Me.Label12.Visible = False
        '
        'txtDataSaldoDoc
        '
        Me.txtDataSaldoDoc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtDataSaldoDoc.Enabled = False
        Me.txtDataSaldoDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDataSaldoDoc.Location = New System.Drawing.Point(79, 53)
        Me.txtDataSaldoDoc.Mask = "00/00/0000"
        Me.txtDataSaldoDoc.Name = "txtDataSaldoDoc"
        Me.txtDataSaldoDoc.Size = New System.Drawing.Size(96, 23)
        Me.txtDataSaldoDoc.TabIndex = 655
        Me.txtDataSaldoDoc.ValidatingType = GetType(Date)
        Me.txtDataSaldoDoc.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 649
        Me.Label6.Text = "Importo Rata "
        Me.Label6.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 626
        Me.Label15.Text = "Saldo Residuo"
        Me.Label15.Visible = False
        '
        'txtSaldoResiduo
        '
        Me.txtSaldoResiduo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSaldoResiduo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaldoResiduo.ForeColor = System.Drawing.Color.Black
        Me.txtSaldoResiduo.Location = New System.Drawing.Point(101, 176)
        Me.txtSaldoResiduo.Name = "txtSaldoResiduo"
        Me.txtSaldoResiduo.ReadOnly = True
        Me.txtSaldoResiduo.Size = New System.Drawing.Size(74, 23)
        Me.txtSaldoResiduo.TabIndex = 625
        Me.txtSaldoResiduo.Text = "0,00"
        Me.txtSaldoResiduo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSaldoResiduo.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(79, 39)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 13)
        Me.Label43.TabIndex = 656
        Me.Label43.Text = "Data Saldo Doc."
        Me.Label43.Visible = False
        '
        'opzDocSaldato
        '
        Me.opzDocSaldato.AutoSize = True
        Me.opzDocSaldato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzDocSaldato.Enabled = False
        Me.opzDocSaldato.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.opzDocSaldato.ForeColor = System.Drawing.Color.Black
        Me.opzDocSaldato.Location = New System.Drawing.Point(104, 15)
        Me.opzDocSaldato.Name = "opzDocSaldato"
        Me.opzDocSaldato.Size = New System.Drawing.Size(71, 21)
        Me.opzDocSaldato.TabIndex = 639
        Me.opzDocSaldato.TabStop = False
        Me.opzDocSaldato.Text = "Saldato"
        Me.opzDocSaldato.UseVisualStyleBackColor = True
        Me.opzDocSaldato.Visible = False
        '
        'txtImportoDoc
        '
        Me.txtImportoDoc.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtImportoDoc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoDoc.ForeColor = System.Drawing.Color.Black
        Me.txtImportoDoc.Location = New System.Drawing.Point(10, 107)
        Me.txtImportoDoc.Name = "txtImportoDoc"
        Me.txtImportoDoc.ReadOnly = True
        Me.txtImportoDoc.Size = New System.Drawing.Size(104, 23)
        Me.txtImportoDoc.TabIndex = 3
        Me.txtImportoDoc.Text = "0,00"
        Me.txtImportoDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtImportoDoc.Visible = False
        '
        'txtTotSaldato
        '
        Me.txtTotSaldato.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTotSaldato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSaldato.ForeColor = System.Drawing.Color.Black
        Me.txtTotSaldato.Location = New System.Drawing.Point(104, 155)
        Me.txtTotSaldato.Name = "txtTotSaldato"
        Me.txtTotSaldato.ReadOnly = True
        Me.txtTotSaldato.Size = New System.Drawing.Size(74, 23)
        Me.txtTotSaldato.TabIndex = 623
        Me.txtTotSaldato.Text = "0,00"
        Me.txtTotSaldato.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotSaldato.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(80, 137)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 624
        Me.Label11.Text = "Tot. Saldato"
        Me.Label11.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 618
        Me.Label9.Text = "Importo Doc."
        Me.Label9.Visible = False
        '
        'txtImportoScadenza
        '
        Me.txtImportoScadenza.BackColor = System.Drawing.SystemColors.Window
        Me.txtImportoScadenza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportoScadenza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtImportoScadenza.Location = New System.Drawing.Point(9, 58)
        Me.txtImportoScadenza.Name = "txtImportoScadenza"
        Me.txtImportoScadenza.Size = New System.Drawing.Size(159, 25)
        Me.txtImportoScadenza.TabIndex = 647
        Me.txtImportoScadenza.Text = "0,00"
        Me.txtImportoScadenza.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'panInfoStatoPagamRata
        '
        Me.panInfoStatoPagamRata.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.panInfoStatoPagamRata.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInfoStatoPagamRata.Controls.Add(Me.opzRataSaldata)
        Me.panInfoStatoPagamRata.Controls.Add(Me.dteDataPagamento)
        Me.panInfoStatoPagamRata.Controls.Add(Me.lbldataPagamentoRata)
        Me.panInfoStatoPagamRata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panInfoStatoPagamRata.Location = New System.Drawing.Point(181, 40)
        Me.panInfoStatoPagamRata.Name = "panInfoStatoPagamRata"
        Me.panInfoStatoPagamRata.Size = New System.Drawing.Size(288, 43)
        Me.panInfoStatoPagamRata.TabIndex = 652
        '
        'opzRataSaldata
        '
        Me.opzRataSaldata.AutoSize = True
        Me.opzRataSaldata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRataSaldata.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzRataSaldata.ForeColor = System.Drawing.Color.Black
        Me.opzRataSaldata.Location = New System.Drawing.Point(30, 18)
        Me.opzRataSaldata.Name = "opzRataSaldata"
        Me.opzRataSaldata.Size = New System.Drawing.Size(70, 21)
        Me.opzRataSaldata.TabIndex = 639
        Me.opzRataSaldata.TabStop = False
        Me.opzRataSaldata.Text = "Saldata"
        Me.opzRataSaldata.UseVisualStyleBackColor = True
        '
        'dteDataPagamento
        '
        Me.dteDataPagamento.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataPagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataPagamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataPagamento.Location = New System.Drawing.Point(126, 17)
        Me.dteDataPagamento.Name = "dteDataPagamento"
        Me.dteDataPagamento.Size = New System.Drawing.Size(139, 23)
        Me.dteDataPagamento.TabIndex = 646
        Me.dteDataPagamento.Visible = False
        '
        'lbldataPagamentoRata
        '
        Me.lbldataPagamentoRata.AutoSize = True
        Me.lbldataPagamentoRata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldataPagamentoRata.ForeColor = System.Drawing.Color.Black
        Me.lbldataPagamentoRata.Location = New System.Drawing.Point(126, 1)
        Me.lbldataPagamentoRata.Name = "lbldataPagamentoRata"
        Me.lbldataPagamentoRata.Size = New System.Drawing.Size(92, 13)
        Me.lbldataPagamentoRata.TabIndex = 650
        Me.lbldataPagamentoRata.Text = "Data Pagamento"
        Me.lbldataPagamentoRata.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 651
        Me.Label18.Text = "Importo "
        '
        'txtModPagamento
        '
        Me.txtModPagamento.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtModPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModPagamento.Location = New System.Drawing.Point(319, 12)
        Me.txtModPagamento.Name = "txtModPagamento"
        Me.txtModPagamento.ReadOnly = True
        Me.txtModPagamento.Size = New System.Drawing.Size(128, 22)
        Me.txtModPagamento.TabIndex = 661
        Me.txtModPagamento.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(178, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 13)
        Me.Label33.TabIndex = 614
        Me.Label33.Text = "Modalità di pagamento"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label33.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(7, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(93, 13)
        Me.Label21.TabIndex = 670
        Me.Label21.Text = "Note Pagamento"
        '
        'dteDataScadenza
        '
        Me.dteDataScadenza.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScadenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataScadenza.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScadenza.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScadenza.Location = New System.Drawing.Point(6, 21)
        Me.dteDataScadenza.Name = "dteDataScadenza"
        Me.dteDataScadenza.Size = New System.Drawing.Size(107, 23)
        Me.dteDataScadenza.TabIndex = 1
        '
        'lblDataScadenza
        '
        Me.lblDataScadenza.AutoSize = True
        Me.lblDataScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataScadenza.Location = New System.Drawing.Point(6, 5)
        Me.lblDataScadenza.Name = "lblDataScadenza"
        Me.lblDataScadenza.Size = New System.Drawing.Size(82, 13)
        Me.lblDataScadenza.TabIndex = 648
        Me.lblDataScadenza.Text = "Data Scadenza"
        '
        'panStatoAssegni
        '
        Me.panStatoAssegni.BackColor = System.Drawing.Color.Transparent
        Me.panStatoAssegni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panStatoAssegni.Controls.Add(Me.Label20)
        Me.panStatoAssegni.Controls.Add(Me.dteDataversAssegni)
        Me.panStatoAssegni.Controls.Add(Me.txtDataVersAssegno)
        Me.panStatoAssegni.Controls.Add(Me.chkAssegnoIncassato)
        Me.panStatoAssegni.Enabled = False
        Me.panStatoAssegni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panStatoAssegni.Location = New System.Drawing.Point(352, 230)
        Me.panStatoAssegni.Name = "panStatoAssegni"
        Me.panStatoAssegni.Size = New System.Drawing.Size(154, 65)
        Me.panStatoAssegni.TabIndex = 669
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(13, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 670
        Me.Label20.Text = "Data versamento"
        '
        'dteDataversAssegni
        '
        Me.dteDataversAssegni.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataversAssegni.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataversAssegni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataversAssegni.Location = New System.Drawing.Point(117, 17)
        Me.dteDataversAssegni.Name = "dteDataversAssegni"
        Me.dteDataversAssegni.Size = New System.Drawing.Size(17, 23)
        Me.dteDataversAssegni.TabIndex = 658
        Me.dteDataversAssegni.TabStop = False
        '
        'txtDataVersAssegno
        '
        Me.txtDataVersAssegno.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataVersAssegno.Location = New System.Drawing.Point(13, 17)
        Me.txtDataVersAssegno.Mask = "00/00/0000"
        Me.txtDataVersAssegno.Name = "txtDataVersAssegno"
        Me.txtDataVersAssegno.Size = New System.Drawing.Size(121, 23)
        Me.txtDataVersAssegno.TabIndex = 10
        Me.txtDataVersAssegno.ValidatingType = GetType(Date)
        '
        'chkAssegnoIncassato
        '
        Me.chkAssegnoIncassato.AutoSize = True
        Me.chkAssegnoIncassato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkAssegnoIncassato.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssegnoIncassato.Location = New System.Drawing.Point(14, 43)
        Me.chkAssegnoIncassato.Name = "chkAssegnoIncassato"
        Me.chkAssegnoIncassato.Size = New System.Drawing.Size(121, 17)
        Me.chkAssegnoIncassato.TabIndex = 640
        Me.chkAssegnoIncassato.TabStop = False
        Me.chkAssegnoIncassato.Text = "Assegno Incassato"
        Me.chkAssegnoIncassato.UseVisualStyleBackColor = True
        '
        'txtNotePagamento
        '
        Me.txtNotePagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotePagamento.Location = New System.Drawing.Point(6, 36)
        Me.txtNotePagamento.Multiline = True
        Me.txtNotePagamento.Name = "txtNotePagamento"
        Me.txtNotePagamento.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotePagamento.Size = New System.Drawing.Size(492, 71)
        Me.txtNotePagamento.TabIndex = 0
        '
        'lblCCNum
        '
        Me.lblCCNum.AutoSize = True
        Me.lblCCNum.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCNum.Location = New System.Drawing.Point(15, 210)
        Me.lblCCNum.Name = "lblCCNum"
        Me.lblCCNum.Size = New System.Drawing.Size(55, 13)
        Me.lblCCNum.TabIndex = 666
        Me.lblCCNum.Text = "C/C Num."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(118, 239)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 660
        Me.Label1.Text = "Tipo di pagamento"
        '
        'cmbTipoPagamento
        '
        Me.cmbTipoPagamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoPagamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoPagamento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoPagamento.FormattingEnabled = True
        Me.cmbTipoPagamento.Location = New System.Drawing.Point(115, 254)
        Me.cmbTipoPagamento.Name = "cmbTipoPagamento"
        Me.cmbTipoPagamento.Size = New System.Drawing.Size(233, 21)
        Me.cmbTipoPagamento.TabIndex = 9
        '
        'opzGiornoCorr
        '
        Me.opzGiornoCorr.AutoSize = True
        Me.opzGiornoCorr.BackColor = System.Drawing.Color.DarkBlue
        Me.opzGiornoCorr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzGiornoCorr.Checked = True
        Me.opzGiornoCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzGiornoCorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzGiornoCorr.ForeColor = System.Drawing.Color.White
        Me.opzGiornoCorr.Location = New System.Drawing.Point(71, 114)
        Me.opzGiornoCorr.Name = "opzGiornoCorr"
        Me.opzGiornoCorr.Size = New System.Drawing.Size(80, 19)
        Me.opzGiornoCorr.TabIndex = 635
        Me.opzGiornoCorr.TabStop = True
        Me.opzGiornoCorr.Text = "Scadenza"
        Me.opzGiornoCorr.UseVisualStyleBackColor = False
        '
        'lblValIban
        '
        Me.lblValIban.AutoSize = True
        Me.lblValIban.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValIban.Location = New System.Drawing.Point(254, 210)
        Me.lblValIban.Name = "lblValIban"
        Me.lblValIban.Size = New System.Drawing.Size(31, 13)
        Me.lblValIban.TabIndex = 947
        Me.lblValIban.Text = "------"
        '
        'lblValCCNum
        '
        Me.lblValCCNum.AutoSize = True
        Me.lblValCCNum.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValCCNum.Location = New System.Drawing.Point(73, 210)
        Me.lblValCCNum.Name = "lblValCCNum"
        Me.lblValCCNum.Size = New System.Drawing.Size(31, 13)
        Me.lblValCCNum.TabIndex = 946
        Me.lblValCCNum.Text = "------"
        '
        'lblIban
        '
        Me.lblIban.AutoSize = True
        Me.lblIban.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIban.Location = New System.Drawing.Point(215, 210)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(33, 13)
        Me.lblIban.TabIndex = 945
        Me.lblIban.Text = "Iban:"
        '
        'lnkAnnullaAssociazione
        '
        Me.lnkAnnullaAssociazione.AutoSize = True
        Me.lnkAnnullaAssociazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAnnullaAssociazione.Location = New System.Drawing.Point(353, 101)
        Me.lnkAnnullaAssociazione.Name = "lnkAnnullaAssociazione"
        Me.lnkAnnullaAssociazione.Size = New System.Drawing.Size(115, 13)
        Me.lnkAnnullaAssociazione.TabIndex = 940
        Me.lnkAnnullaAssociazione.TabStop = True
        Me.lnkAnnullaAssociazione.Text = "Annulla associazione"
        '
        'txtBancaAzienda
        '
        Me.txtBancaAzienda.AcceptsReturn = True
        Me.txtBancaAzienda.AcceptsTab = True
        Me.txtBancaAzienda.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtBancaAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBancaAzienda.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBancaAzienda.Location = New System.Drawing.Point(6, 184)
        Me.txtBancaAzienda.MaxLength = 3276700
        Me.txtBancaAzienda.Name = "txtBancaAzienda"
        Me.txtBancaAzienda.ReadOnly = True
        Me.txtBancaAzienda.Size = New System.Drawing.Size(466, 22)
        Me.txtBancaAzienda.TabIndex = 944
        '
        'txtIDBancaNs
        '
        Me.txtIDBancaNs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNs.Location = New System.Drawing.Point(352, 162)
        Me.txtIDBancaNs.Name = "txtIDBancaNs"
        Me.txtIDBancaNs.Size = New System.Drawing.Size(35, 20)
        Me.txtIDBancaNs.TabIndex = 943
        Me.txtIDBancaNs.Visible = False
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Maroon
        Me.lblErr.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblErr.ForeColor = System.Drawing.Color.White
        Me.lblErr.Location = New System.Drawing.Point(119, 141)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(95, 13)
        Me.lblErr.TabIndex = 939
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(308, 96)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(21, 22)
        Me.txtIDConto.TabIndex = 938
        Me.txtIDConto.Visible = False
        '
        'lblBancaRifAzienda
        '
        Me.lblBancaRifAzienda.AutoSize = True
        Me.lblBancaRifAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancaRifAzienda.Location = New System.Drawing.Point(6, 169)
        Me.lblBancaRifAzienda.Name = "lblBancaRifAzienda"
        Me.lblBancaRifAzienda.Size = New System.Drawing.Size(156, 13)
        Me.lblBancaRifAzienda.TabIndex = 941
        Me.lblBancaRifAzienda.Text = "Banca associata alla modalità"
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.White
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(6, 139)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(107, 15)
        Me.Label101.TabIndex = 937
        Me.Label101.Text = "+'Invio' per ricerca"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(440, 117)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 936
        Me.btnApriDlgConti.Text = "v"
        Me.btnApriDlgConti.UseVisualStyleBackColor = True
        '
        'txtDescrizioneConto
        '
        Me.txtDescrizioneConto.BackColor = System.Drawing.Color.White
        Me.txtDescrizioneConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizioneConto.Location = New System.Drawing.Point(118, 117)
        Me.txtDescrizioneConto.Name = "txtDescrizioneConto"
        Me.txtDescrizioneConto.ReadOnly = True
        Me.txtDescrizioneConto.Size = New System.Drawing.Size(354, 22)
        Me.txtDescrizioneConto.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(120, 101)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 933
        Me.Label22.Text = "Descrizione"
        '
        'txtConto
        '
        Me.txtConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtConto.Location = New System.Drawing.Point(6, 117)
        Me.txtConto.Name = "txtConto"
        Me.txtConto.Size = New System.Drawing.Size(107, 22)
        Me.txtConto.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(6, 101)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 931
        Me.Label24.Text = "Conto"
        '
        'panAltreInfo
        '
        Me.panAltreInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panAltreInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panAltreInfo.Controls.Add(Me.txtIDBancaNominativo)
        Me.panAltreInfo.Controls.Add(Me.lnkDelBancaNomin)
        Me.panAltreInfo.Controls.Add(Me.lnkAltreInfo)
        Me.panAltreInfo.Controls.Add(Me.Label16)
        Me.panAltreInfo.Controls.Add(Me.Label5)
        Me.panAltreInfo.Controls.Add(Me.txtBancaRif)
        Me.panAltreInfo.Controls.Add(Me.txtNotePagamento)
        Me.panAltreInfo.Controls.Add(Me.Label21)
        Me.panAltreInfo.Controls.Add(Me.btnbancaRifInformazioni)
        Me.panAltreInfo.Controls.Add(Me.lblNominativoBancaRif)
        Me.panAltreInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panAltreInfo.Location = New System.Drawing.Point(7, 310)
        Me.panAltreInfo.Name = "panAltreInfo"
        Me.panAltreInfo.Size = New System.Drawing.Size(515, 18)
        Me.panAltreInfo.TabIndex = 672
        '
        'txtIDBancaNominativo
        '
        Me.txtIDBancaNominativo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDBancaNominativo.Location = New System.Drawing.Point(363, 108)
        Me.txtIDBancaNominativo.Name = "txtIDBancaNominativo"
        Me.txtIDBancaNominativo.Size = New System.Drawing.Size(35, 20)
        Me.txtIDBancaNominativo.TabIndex = 1017
        Me.txtIDBancaNominativo.Visible = False
        '
        'lnkDelBancaNomin
        '
        Me.lnkDelBancaNomin.AutoSize = True
        Me.lnkDelBancaNomin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDelBancaNomin.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelBancaNomin.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelBancaNomin.Location = New System.Drawing.Point(412, 112)
        Me.lnkDelBancaNomin.Name = "lnkDelBancaNomin"
        Me.lnkDelBancaNomin.Size = New System.Drawing.Size(47, 13)
        Me.lnkDelBancaNomin.TabIndex = 1017
        Me.lnkDelBancaNomin.TabStop = True
        Me.lnkDelBancaNomin.Text = "Annulla"
        '
        'lnkAltreInfo
        '
        Me.lnkAltreInfo.AutoSize = True
        Me.lnkAltreInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAltreInfo.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAltreInfo.Location = New System.Drawing.Point(3, 1)
        Me.lnkAltreInfo.Name = "lnkAltreInfo"
        Me.lnkAltreInfo.Size = New System.Drawing.Size(107, 13)
        Me.lnkAltreInfo.TabIndex = 671
        Me.lnkAltreInfo.TabStop = True
        Me.lnkAltreInfo.Text = "Altre informazioni..."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, -1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 13)
        Me.Label16.TabIndex = 656
        '
        'btnbancaRifInformazioni
        '
        Me.btnbancaRifInformazioni.BackColor = System.Drawing.Color.GhostWhite
        Me.btnbancaRifInformazioni.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnbancaRifInformazioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnbancaRifInformazioni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnbancaRifInformazioni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbancaRifInformazioni.Image = CType(resources.GetObject("btnbancaRifInformazioni.Image"), System.Drawing.Image)
        Me.btnbancaRifInformazioni.Location = New System.Drawing.Point(468, 123)
        Me.btnbancaRifInformazioni.Name = "btnbancaRifInformazioni"
        Me.btnbancaRifInformazioni.Size = New System.Drawing.Size(30, 30)
        Me.btnbancaRifInformazioni.TabIndex = 651
        Me.btnbancaRifInformazioni.UseVisualStyleBackColor = False
        '
        'btnBanca
        '
        Me.btnBanca.BackColor = System.Drawing.Color.GhostWhite
        Me.btnBanca.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBanca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBanca.ForeColor = System.Drawing.Color.Black
        Me.btnBanca.Image = CType(resources.GetObject("btnBanca.Image"), System.Drawing.Image)
        Me.btnBanca.Location = New System.Drawing.Point(475, 180)
        Me.btnBanca.Name = "btnBanca"
        Me.btnBanca.Size = New System.Drawing.Size(30, 30)
        Me.btnBanca.TabIndex = 942
        Me.btnBanca.UseVisualStyleBackColor = False
        '
        'btnApriElenco
        '
        Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco.Image = CType(resources.GetObject("btnApriElenco.Image"), System.Drawing.Image)
        Me.btnApriElenco.Location = New System.Drawing.Point(475, 113)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 7
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lnkDelBanca)
        Me.Panel1.Controls.Add(Me.lblValIban)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblValCCNum)
        Me.Panel1.Controls.Add(Me.panStatoAssegni)
        Me.Panel1.Controls.Add(Me.lnkDelFiltroNominativi)
        Me.Panel1.Controls.Add(Me.lblIban)
        Me.Panel1.Controls.Add(Me.txtIDAnagr)
        Me.Panel1.Controls.Add(Me.lnkAnnullaAssociazione)
        Me.Panel1.Controls.Add(Me.btnApriNominativi)
        Me.Panel1.Controls.Add(Me.txtBancaAzienda)
        Me.Panel1.Controls.Add(Me.btnApriDlgAnagrafica)
        Me.Panel1.Controls.Add(Me.txtIDBancaNs)
        Me.Panel1.Controls.Add(Me.dteDataScadenza)
        Me.Panel1.Controls.Add(Me.lblDataScadenza)
        Me.Panel1.Controls.Add(Me.lblErr)
        Me.Panel1.Controls.Add(Me.txtCercaXNominativo)
        Me.Panel1.Controls.Add(Me.lblCCNum)
        Me.Panel1.Controls.Add(Me.btnBanca)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.cmbTipoPagamento)
        Me.Panel1.Controls.Add(Me.txtConto)
        Me.Panel1.Controls.Add(Me.txtIDConto)
        Me.Panel1.Controls.Add(Me.lblBancaRifAzienda)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.cmbAccreditoIn)
        Me.Panel1.Controls.Add(Me.txtDescrizioneConto)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtDescrizionePag)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.btnApriElenco)
        Me.Panel1.Controls.Add(Me.btnApriDlgConti)
        Me.Panel1.Location = New System.Drawing.Point(7, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(515, 300)
        Me.Panel1.TabIndex = 1029
        '
        'lnkDelBanca
        '
        Me.lnkDelBanca.AutoSize = True
        Me.lnkDelBanca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDelBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelBanca.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelBanca.Location = New System.Drawing.Point(422, 167)
        Me.lnkDelBanca.Name = "lnkDelBanca"
        Me.lnkDelBanca.Size = New System.Drawing.Size(47, 13)
        Me.lnkDelBanca.TabIndex = 1016
        Me.lnkDelBanca.TabStop = True
        Me.lnkDelBanca.Text = "Annulla"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(119, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 1015
        Me.Label2.Text = "Anagrafica"
        '
        'lnkDelFiltroNominativi
        '
        Me.lnkDelFiltroNominativi.AutoSize = True
        Me.lnkDelFiltroNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkDelFiltroNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroNominativi.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroNominativi.Location = New System.Drawing.Point(421, 6)
        Me.lnkDelFiltroNominativi.Name = "lnkDelFiltroNominativi"
        Me.lnkDelFiltroNominativi.Size = New System.Drawing.Size(47, 13)
        Me.lnkDelFiltroNominativi.TabIndex = 753
        Me.lnkDelFiltroNominativi.TabStop = True
        Me.lnkDelFiltroNominativi.Text = "Annulla"
        '
        'txtIDAnagr
        '
        Me.txtIDAnagr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDAnagr.Location = New System.Drawing.Point(376, 0)
        Me.txtIDAnagr.Name = "txtIDAnagr"
        Me.txtIDAnagr.Size = New System.Drawing.Size(27, 22)
        Me.txtIDAnagr.TabIndex = 564
        Me.txtIDAnagr.Visible = False
        '
        'btnApriNominativi
        '
        Me.btnApriNominativi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriNominativi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriNominativi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriNominativi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriNominativi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriNominativi.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriNominativi.Location = New System.Drawing.Point(475, 16)
        Me.btnApriNominativi.Name = "btnApriNominativi"
        Me.btnApriNominativi.Size = New System.Drawing.Size(30, 30)
        Me.btnApriNominativi.TabIndex = 3
        Me.btnApriNominativi.UseVisualStyleBackColor = False
        '
        'btnApriDlgAnagrafica
        '
        Me.btnApriDlgAnagrafica.BackColor = System.Drawing.Color.White
        Me.btnApriDlgAnagrafica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgAnagrafica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgAnagrafica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgAnagrafica.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgAnagrafica.Location = New System.Drawing.Point(453, 22)
        Me.btnApriDlgAnagrafica.Name = "btnApriDlgAnagrafica"
        Me.btnApriDlgAnagrafica.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgAnagrafica.TabIndex = 712
        Me.btnApriDlgAnagrafica.Text = "v"
        Me.btnApriDlgAnagrafica.UseVisualStyleBackColor = False
        '
        'txtCercaXNominativo
        '
        Me.txtCercaXNominativo.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtCercaXNominativo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCercaXNominativo.Location = New System.Drawing.Point(118, 22)
        Me.txtCercaXNominativo.Name = "txtCercaXNominativo"
        Me.txtCercaXNominativo.ReadOnly = True
        Me.txtCercaXNominativo.Size = New System.Drawing.Size(354, 22)
        Me.txtCercaXNominativo.TabIndex = 2
        '
        'Frm_InsScadPagManuale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(529, 511)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panAltreInfo)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.panScadenze)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_InsScadPagManuale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ins. Pagamento"
        Me.Panel5.ResumeLayout(False)
        Me.panScadenze.ResumeLayout(False)
        Me.panScadenze.PerformLayout()
        Me.panOggettiNascosti.ResumeLayout(False)
        Me.panOggettiNascosti.PerformLayout()
        Me.panInfoStatoPagamRata.ResumeLayout(False)
        Me.panInfoStatoPagamRata.PerformLayout()
        Me.panStatoAssegni.ResumeLayout(False)
        Me.panStatoAssegni.PerformLayout()
        Me.panAltreInfo.ResumeLayout(False)
        Me.panAltreInfo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label10 As Label
    Friend WithEvents txtDescrizionePag As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbAccreditoIn As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents opzGiornoCorr As RadioButton
    Friend WithEvents txtImportoScadenza As TextBox
    Friend WithEvents panInfoStatoPagamRata As Panel
    Friend WithEvents opzRataSaldata As CheckBox
    Friend WithEvents Label18 As Label
    Friend WithEvents dteDataPagamento As DateTimePicker
    Friend WithEvents lbldataPagamentoRata As Label
    Friend WithEvents lblDataScadenza As Label
    Friend WithEvents dteDataScadenza As DateTimePicker
    Friend WithEvents lblNominativoBancaRif As Label
    Friend WithEvents btnbancaRifInformazioni As Button
    Friend WithEvents txtBancaRif As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents opzUscita As RadioButton
    Friend WithEvents opzEntrata As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbTipoPagamento As ComboBox
    Friend WithEvents txtModPagamento As TextBox
    Friend WithEvents txtNotePagamento As TextBox
    Friend WithEvents lblTipoPagamento As Label
    Friend WithEvents lblCCNum As Label
    Friend WithEvents panStatoAssegni As Panel
    Friend WithEvents chkAssegnoIncassato As CheckBox
    Friend WithEvents Label20 As Label
    Friend WithEvents dteDataversAssegni As DateTimePicker
    Friend WithEvents txtDataVersAssegno As MaskedTextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents panScadenze As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btnAnnulla As Button
    Friend WithEvents btnConfermaPagato As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents txtNumDoc As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtDataDoc As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtImportoDoc As TextBox
    Friend WithEvents txtDataSaldoDoc As MaskedTextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtTotSaldato As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents txtSaldoResiduo As TextBox
    Friend WithEvents opzDocSaldato As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtImportoRata As TextBox
    Friend WithEvents panOggettiNascosti As Panel
    Friend WithEvents panAltreInfo As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents lnkAltreInfo As LinkLabel
    Friend WithEvents lnkAnnullaAssociazione As LinkLabel
    Friend WithEvents lblErr As Label
    Friend WithEvents txtIDConto As TextBox
    Friend WithEvents Label101 As Label
    Friend WithEvents btnApriDlgConti As Button
    Friend WithEvents btnApriElenco As Button
    Friend WithEvents txtDescrizioneConto As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtConto As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtBancaAzienda As TextBox
    Friend WithEvents txtIDBancaNs As TextBox
    Friend WithEvents btnBanca As Button
    Friend WithEvents lblBancaRifAzienda As Label
    Friend WithEvents lblIban As Label
    Friend WithEvents lblValIban As Label
    Friend WithEvents lblValCCNum As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents lnkDelFiltroNominativi As LinkLabel
    Friend WithEvents txtIDAnagr As TextBox
    Friend WithEvents btnApriNominativi As Button
    Friend WithEvents btnApriDlgAnagrafica As Button
    Friend WithEvents txtCercaXNominativo As TextBox
    Friend WithEvents lnkDelBanca As LinkLabel
    Friend WithEvents lnkDelBancaNomin As LinkLabel
    Friend WithEvents txtIDBancaNominativo As TextBox
End Class
