<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgBanche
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
	'Può essere modificata nell'ambiente di Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgBanche))
		Me.Label3 = New System.Windows.Forms.Label()
		Me.txtTipoNominativo = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.txtIDAnagrafica = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.txtIDBanca = New System.Windows.Forms.TextBox()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.panAggInDoc = New System.Windows.Forms.Panel()
		Me.btnInserisci = New System.Windows.Forms.Button()
		Me.btnNuovo = New System.Windows.Forms.Button()
		Me.btnDel = New System.Windows.Forms.Button()
		Me.btnEsci = New System.Windows.Forms.Button()
		Me.btnInsert = New System.Windows.Forms.Button()
		Me.GroupBox8 = New System.Windows.Forms.GroupBox()
		Me.lnkAnnullaAssociazione = New System.Windows.Forms.LinkLabel()
		Me.lblErr = New System.Windows.Forms.Label()
		Me.txtIDConto = New System.Windows.Forms.TextBox()
		Me.Label101 = New System.Windows.Forms.Label()
		Me.btnApriDlgConti = New System.Windows.Forms.Button()
		Me.btnApriElenco = New System.Windows.Forms.Button()
		Me.txtDescrizione = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txtConto = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.txtCodiceSIA = New System.Windows.Forms.TextBox()
		Me.lblHomeBanking = New System.Windows.Forms.Label()
		Me.txtHomeBanking = New System.Windows.Forms.TextBox()
		Me.opzPredefinito = New System.Windows.Forms.CheckBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.txtBIC = New System.Windows.Forms.TextBox()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.txtIBAN = New System.Windows.Forms.TextBox()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.txtCCNum = New System.Windows.Forms.TextBox()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.txtCAB = New System.Windows.Forms.TextBox()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.txtABI = New System.Windows.Forms.TextBox()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.txtCIN = New System.Windows.Forms.TextBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.txtBanca = New System.Windows.Forms.TextBox()
		Me.Predefinito = New System.Windows.Forms.DataGridViewCheckBoxColumn()
		Me.dgGrid = New System.Windows.Forms.DataGridView()
		Me.IDBanca = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.NomeBanca = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.IBAN = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.CIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ABI = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.CAB = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.CCNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.BIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.IDAnagrafica = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Panel2.SuspendLayout()
		Me.panAggInDoc.SuspendLayout()
		Me.GroupBox8.SuspendLayout()
		CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.Label3.Location = New System.Drawing.Point(340, 2)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(81, 13)
		Me.Label3.TabIndex = 457
		Me.Label3.Text = "TipoNominativo"
		Me.Label3.Visible = False
		'
		'txtTipoNominativo
		'
		Me.txtTipoNominativo.Location = New System.Drawing.Point(343, 18)
		Me.txtTipoNominativo.Name = "txtTipoNominativo"
		Me.txtTipoNominativo.Size = New System.Drawing.Size(78, 22)
		Me.txtTipoNominativo.TabIndex = 456
		Me.txtTipoNominativo.Visible = False
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.Label2.Location = New System.Drawing.Point(260, 2)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(69, 13)
		Me.Label2.TabIndex = 454
		Me.Label2.Text = "IDAnagrafica"
		Me.Label2.Visible = False
		'
		'txtIDAnagrafica
		'
		Me.txtIDAnagrafica.Location = New System.Drawing.Point(263, 18)
		Me.txtIDAnagrafica.Name = "txtIDAnagrafica"
		Me.txtIDAnagrafica.Size = New System.Drawing.Size(66, 22)
		Me.txtIDAnagrafica.TabIndex = 453
		Me.txtIDAnagrafica.Visible = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.Label1.Location = New System.Drawing.Point(195, 2)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(18, 13)
		Me.Label1.TabIndex = 144
		Me.Label1.Text = "ID"
		Me.Label1.Visible = False
		'
		'txtIDBanca
		'
		Me.txtIDBanca.BackColor = System.Drawing.SystemColors.Info
		Me.txtIDBanca.Location = New System.Drawing.Point(192, 18)
		Me.txtIDBanca.Name = "txtIDBanca"
		Me.txtIDBanca.ReadOnly = True
		Me.txtIDBanca.Size = New System.Drawing.Size(42, 22)
		Me.txtIDBanca.TabIndex = 143
		Me.txtIDBanca.Visible = False
		'
		'Panel2
		'
		Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel2.Controls.Add(Me.Label3)
		Me.Panel2.Controls.Add(Me.panAggInDoc)
		Me.Panel2.Controls.Add(Me.txtTipoNominativo)
		Me.Panel2.Controls.Add(Me.btnNuovo)
		Me.Panel2.Controls.Add(Me.btnDel)
		Me.Panel2.Controls.Add(Me.Label2)
		Me.Panel2.Controls.Add(Me.btnEsci)
		Me.Panel2.Controls.Add(Me.txtIDAnagrafica)
		Me.Panel2.Controls.Add(Me.btnInsert)
		Me.Panel2.Controls.Add(Me.Label1)
		Me.Panel2.Controls.Add(Me.txtIDBanca)
		Me.Panel2.Location = New System.Drawing.Point(2, 385)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(874, 44)
		Me.Panel2.TabIndex = 2
		'
		'panAggInDoc
		'
		Me.panAggInDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.panAggInDoc.BackColor = System.Drawing.Color.Transparent
		Me.panAggInDoc.Controls.Add(Me.btnInserisci)
		Me.panAggInDoc.Location = New System.Drawing.Point(10, 2)
		Me.panAggInDoc.Name = "panAggInDoc"
		Me.panAggInDoc.Size = New System.Drawing.Size(127, 36)
		Me.panAggInDoc.TabIndex = 481
		'
		'btnInserisci
		'
		Me.btnInserisci.BackColor = System.Drawing.Color.GhostWhite
		Me.btnInserisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.btnInserisci.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnInserisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnInserisci.ForeColor = System.Drawing.Color.Black
		Me.btnInserisci.Image = My.Resources.Resources.w10_checked_32px
		Me.btnInserisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnInserisci.Location = New System.Drawing.Point(10, 0)
		Me.btnInserisci.Name = "btnInserisci"
		Me.btnInserisci.Size = New System.Drawing.Size(100, 36)
		Me.btnInserisci.TabIndex = 470
		Me.btnInserisci.Text = "Scegli"
		Me.btnInserisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnInserisci.UseVisualStyleBackColor = False
		'
		'btnNuovo
		'
		Me.btnNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnNuovo.BackColor = System.Drawing.Color.GhostWhite
		Me.btnNuovo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.btnNuovo.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnNuovo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnNuovo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnNuovo.ForeColor = System.Drawing.Color.Black
		Me.btnNuovo.Image = My.Resources.Resources.w10_add_32px
		Me.btnNuovo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnNuovo.Location = New System.Drawing.Point(469, 2)
		Me.btnNuovo.Name = "btnNuovo"
		Me.btnNuovo.Size = New System.Drawing.Size(100, 36)
		Me.btnNuovo.TabIndex = 1
		Me.btnNuovo.Text = "Nuovo"
		Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnNuovo.UseVisualStyleBackColor = False
		'
		'btnDel
		'
		Me.btnDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnDel.BackColor = System.Drawing.Color.GhostWhite
		Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.btnDel.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDel.ForeColor = System.Drawing.Color.Black
		Me.btnDel.Image = My.Resources.Resources.w10_cancel_32px
		Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnDel.Location = New System.Drawing.Point(669, 2)
		Me.btnDel.Name = "btnDel"
		Me.btnDel.Size = New System.Drawing.Size(100, 36)
		Me.btnDel.TabIndex = 3
		Me.btnDel.Text = "Elimina"
		Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnDel.UseVisualStyleBackColor = False
		'
		'btnEsci
		'
		Me.btnEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnEsci.BackColor = System.Drawing.Color.GhostWhite
		Me.btnEsci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.btnEsci.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnEsci.ForeColor = System.Drawing.Color.Black
		Me.btnEsci.Image = My.Resources.Resources.win10_exit_32px
		Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnEsci.Location = New System.Drawing.Point(769, 2)
		Me.btnEsci.Name = "btnEsci"
		Me.btnEsci.Size = New System.Drawing.Size(100, 36)
		Me.btnEsci.TabIndex = 4
		Me.btnEsci.Text = "Esci"
		Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnEsci.UseVisualStyleBackColor = False
		'
		'btnInsert
		'
		Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnInsert.BackColor = System.Drawing.Color.GhostWhite
		Me.btnInsert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.btnInsert.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnInsert.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnInsert.ForeColor = System.Drawing.Color.Black
		Me.btnInsert.Image = My.Resources.Resources.w10_save_close_32px
		Me.btnInsert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnInsert.Location = New System.Drawing.Point(569, 2)
		Me.btnInsert.Name = "btnInsert"
		Me.btnInsert.Size = New System.Drawing.Size(100, 36)
		Me.btnInsert.TabIndex = 2
		Me.btnInsert.Text = "Salva"
		Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.btnInsert.UseVisualStyleBackColor = False
		'
		'GroupBox8
		'
		Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
		Me.GroupBox8.Controls.Add(Me.lnkAnnullaAssociazione)
		Me.GroupBox8.Controls.Add(Me.lblErr)
		Me.GroupBox8.Controls.Add(Me.txtIDConto)
		Me.GroupBox8.Controls.Add(Me.Label101)
		Me.GroupBox8.Controls.Add(Me.btnApriDlgConti)
		Me.GroupBox8.Controls.Add(Me.btnApriElenco)
		Me.GroupBox8.Controls.Add(Me.txtDescrizione)
		Me.GroupBox8.Controls.Add(Me.Label5)
		Me.GroupBox8.Controls.Add(Me.txtConto)
		Me.GroupBox8.Controls.Add(Me.Label7)
		Me.GroupBox8.Controls.Add(Me.Label6)
		Me.GroupBox8.Controls.Add(Me.txtCodiceSIA)
		Me.GroupBox8.Controls.Add(Me.lblHomeBanking)
		Me.GroupBox8.Controls.Add(Me.txtHomeBanking)
		Me.GroupBox8.Controls.Add(Me.opzPredefinito)
		Me.GroupBox8.Controls.Add(Me.Label4)
		Me.GroupBox8.Controls.Add(Me.txtBIC)
		Me.GroupBox8.Controls.Add(Me.Label22)
		Me.GroupBox8.Controls.Add(Me.txtIBAN)
		Me.GroupBox8.Controls.Add(Me.Label21)
		Me.GroupBox8.Controls.Add(Me.txtCCNum)
		Me.GroupBox8.Controls.Add(Me.Label20)
		Me.GroupBox8.Controls.Add(Me.txtCAB)
		Me.GroupBox8.Controls.Add(Me.Label19)
		Me.GroupBox8.Controls.Add(Me.txtABI)
		Me.GroupBox8.Controls.Add(Me.Label18)
		Me.GroupBox8.Controls.Add(Me.txtCIN)
		Me.GroupBox8.Controls.Add(Me.Label16)
		Me.GroupBox8.Controls.Add(Me.txtBanca)
		Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.GroupBox8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox8.Location = New System.Drawing.Point(433, 2)
		Me.GroupBox8.Name = "GroupBox8"
		Me.GroupBox8.Size = New System.Drawing.Size(443, 377)
		Me.GroupBox8.TabIndex = 452
		Me.GroupBox8.TabStop = False
		Me.GroupBox8.Text = "Informazioni Bancarie"
		'
		'lnkAnnullaAssociazione
		'
		Me.lnkAnnullaAssociazione.AutoSize = True
		Me.lnkAnnullaAssociazione.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lnkAnnullaAssociazione.Location = New System.Drawing.Point(261, 291)
		Me.lnkAnnullaAssociazione.Name = "lnkAnnullaAssociazione"
		Me.lnkAnnullaAssociazione.Size = New System.Drawing.Size(115, 13)
		Me.lnkAnnullaAssociazione.TabIndex = 920
		Me.lnkAnnullaAssociazione.TabStop = True
		Me.lnkAnnullaAssociazione.Text = "Annulla associazione"
		'
		'lblErr
		'
		Me.lblErr.AutoSize = True
		Me.lblErr.BackColor = System.Drawing.Color.Maroon
		Me.lblErr.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblErr.ForeColor = System.Drawing.Color.White
		Me.lblErr.Location = New System.Drawing.Point(120, 328)
		Me.lblErr.Name = "lblErr"
		Me.lblErr.Size = New System.Drawing.Size(114, 17)
		Me.lblErr.TabIndex = 919
		Me.lblErr.Text = "Conto inesistente"
		Me.lblErr.Visible = False
		'
		'txtIDConto
		'
		Me.txtIDConto.Location = New System.Drawing.Point(359, 333)
		Me.txtIDConto.Name = "txtIDConto"
		Me.txtIDConto.Size = New System.Drawing.Size(35, 22)
		Me.txtIDConto.TabIndex = 918
		Me.txtIDConto.Visible = False
		'
		'Label101
		'
		Me.Label101.BackColor = System.Drawing.Color.White
		Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Label101.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label101.Location = New System.Drawing.Point(6, 329)
		Me.Label101.Name = "Label101"
		Me.Label101.Size = New System.Drawing.Size(110, 15)
		Me.Label101.TabIndex = 917
		Me.Label101.Text = "+'Invio' per ricerca"
		Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnApriDlgConti
		'
		Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
		Me.btnApriDlgConti.Location = New System.Drawing.Point(379, 307)
		Me.btnApriDlgConti.Name = "btnApriDlgConti"
		Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
		Me.btnApriDlgConti.TabIndex = 916
		Me.btnApriDlgConti.Text = "v"
		Me.btnApriDlgConti.UseVisualStyleBackColor = True
		'
		'btnApriElenco
		'
		Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
		Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
		Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnApriElenco.Image = My.Resources.Resources.w10_search_25px
		Me.btnApriElenco.Location = New System.Drawing.Point(400, 303)
		Me.btnApriElenco.Name = "btnApriElenco"
		Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
		Me.btnApriElenco.TabIndex = 915
		Me.btnApriElenco.TabStop = False
		Me.btnApriElenco.UseVisualStyleBackColor = False
		'
		'txtDescrizione
		'
		Me.txtDescrizione.BackColor = System.Drawing.Color.White
		Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
		Me.txtDescrizione.Location = New System.Drawing.Point(120, 307)
		Me.txtDescrizione.Name = "txtDescrizione"
		Me.txtDescrizione.ReadOnly = True
		Me.txtDescrizione.Size = New System.Drawing.Size(278, 22)
		Me.txtDescrizione.TabIndex = 914
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
		Me.Label5.Location = New System.Drawing.Point(122, 290)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(66, 13)
		Me.Label5.TabIndex = 913
		Me.Label5.Text = "Descrizione"
		'
		'txtConto
		'
		Me.txtConto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
		Me.txtConto.Location = New System.Drawing.Point(6, 307)
		Me.txtConto.Name = "txtConto"
		Me.txtConto.Size = New System.Drawing.Size(110, 22)
		Me.txtConto.TabIndex = 912
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
		Me.Label7.Location = New System.Drawing.Point(9, 290)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(39, 13)
		Me.Label7.TabIndex = 911
		Me.Label7.Text = "Conto"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(333, 185)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(61, 13)
		Me.Label6.TabIndex = 459
		Me.Label6.Text = "Codice SIA"
		'
		'txtCodiceSIA
		'
		Me.txtCodiceSIA.AcceptsReturn = True
		Me.txtCodiceSIA.AcceptsTab = True
		Me.txtCodiceSIA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCodiceSIA.Location = New System.Drawing.Point(330, 202)
		Me.txtCodiceSIA.MaxLength = 5
		Me.txtCodiceSIA.Name = "txtCodiceSIA"
		Me.txtCodiceSIA.Size = New System.Drawing.Size(101, 22)
		Me.txtCodiceSIA.TabIndex = 7
		'
		'lblHomeBanking
		'
		Me.lblHomeBanking.AutoSize = True
		Me.lblHomeBanking.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomeBanking.Location = New System.Drawing.Point(9, 237)
		Me.lblHomeBanking.Name = "lblHomeBanking"
		Me.lblHomeBanking.Size = New System.Drawing.Size(173, 13)
		Me.lblHomeBanking.TabIndex = 457
		Me.lblHomeBanking.Text = "Indirizzo Internet Home Banking"
		Me.lblHomeBanking.Visible = False
		'
		'txtHomeBanking
		'
		Me.txtHomeBanking.AcceptsReturn = True
		Me.txtHomeBanking.AcceptsTab = True
		Me.txtHomeBanking.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtHomeBanking.Location = New System.Drawing.Point(6, 253)
		Me.txtHomeBanking.Name = "txtHomeBanking"
		Me.txtHomeBanking.Size = New System.Drawing.Size(426, 22)
		Me.txtHomeBanking.TabIndex = 8
		Me.txtHomeBanking.Text = "http://"
		Me.txtHomeBanking.Visible = False
		'
		'opzPredefinito
		'
		Me.opzPredefinito.AutoSize = True
		Me.opzPredefinito.Cursor = System.Windows.Forms.Cursors.Hand
		Me.opzPredefinito.Location = New System.Drawing.Point(343, 29)
		Me.opzPredefinito.Name = "opzPredefinito"
		Me.opzPredefinito.Size = New System.Drawing.Size(80, 17)
		Me.opzPredefinito.TabIndex = 455
		Me.opzPredefinito.Text = "Predefinto"
		Me.opzPredefinito.UseVisualStyleBackColor = True
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(9, 185)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(58, 13)
		Me.Label4.TabIndex = 33
		Me.Label4.Text = "BIC (Swift)"
		'
		'txtBIC
		'
		Me.txtBIC.AcceptsReturn = True
		Me.txtBIC.AcceptsTab = True
		Me.txtBIC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBIC.Location = New System.Drawing.Point(6, 202)
		Me.txtBIC.Name = "txtBIC"
		Me.txtBIC.Size = New System.Drawing.Size(319, 22)
		Me.txtBIC.TabIndex = 6
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.Location = New System.Drawing.Point(9, 134)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(31, 13)
		Me.Label22.TabIndex = 31
		Me.Label22.Text = "IBAN"
		'
		'txtIBAN
		'
		Me.txtIBAN.AcceptsReturn = True
		Me.txtIBAN.AcceptsTab = True
		Me.txtIBAN.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtIBAN.Location = New System.Drawing.Point(6, 151)
		Me.txtIBAN.Name = "txtIBAN"
		Me.txtIBAN.Size = New System.Drawing.Size(426, 22)
		Me.txtIBAN.TabIndex = 5
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.Location = New System.Drawing.Point(244, 79)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(43, 13)
		Me.Label21.TabIndex = 29
		Me.Label21.Text = "C/C Nr."
		'
		'txtCCNum
		'
		Me.txtCCNum.AcceptsReturn = True
		Me.txtCCNum.AcceptsTab = True
		Me.txtCCNum.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCCNum.Location = New System.Drawing.Point(240, 100)
		Me.txtCCNum.Name = "txtCCNum"
		Me.txtCCNum.Size = New System.Drawing.Size(190, 22)
		Me.txtCCNum.TabIndex = 28
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.Location = New System.Drawing.Point(164, 79)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(27, 13)
		Me.Label20.TabIndex = 27
		Me.Label20.Text = "CAB"
		'
		'txtCAB
		'
		Me.txtCAB.AcceptsReturn = True
		Me.txtCAB.AcceptsTab = True
		Me.txtCAB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCAB.Location = New System.Drawing.Point(162, 95)
		Me.txtCAB.MaxLength = 5
		Me.txtCAB.Name = "txtCAB"
		Me.txtCAB.Size = New System.Drawing.Size(63, 22)
		Me.txtCAB.TabIndex = 3
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.Location = New System.Drawing.Point(90, 79)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(23, 13)
		Me.Label19.TabIndex = 25
		Me.Label19.Text = "ABI"
		'
		'txtABI
		'
		Me.txtABI.AcceptsReturn = True
		Me.txtABI.AcceptsTab = True
		Me.txtABI.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtABI.Location = New System.Drawing.Point(84, 95)
		Me.txtABI.MaxLength = 5
		Me.txtABI.Name = "txtABI"
		Me.txtABI.Size = New System.Drawing.Size(63, 22)
		Me.txtABI.TabIndex = 2
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.Label18.Location = New System.Drawing.Point(9, 79)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(25, 13)
		Me.Label18.TabIndex = 23
		Me.Label18.Text = "CIN"
		'
		'txtCIN
		'
		Me.txtCIN.AcceptsReturn = True
		Me.txtCIN.AcceptsTab = True
		Me.txtCIN.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCIN.Location = New System.Drawing.Point(6, 95)
		Me.txtCIN.MaxLength = 1
		Me.txtCIN.Name = "txtCIN"
		Me.txtCIN.Size = New System.Drawing.Size(63, 22)
		Me.txtCIN.TabIndex = 1
		Me.txtCIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.Location = New System.Drawing.Point(9, 32)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(70, 13)
		Me.Label16.TabIndex = 21
		Me.Label16.Text = "Nome Banca"
		'
		'txtBanca
		'
		Me.txtBanca.AcceptsReturn = True
		Me.txtBanca.AcceptsTab = True
		Me.txtBanca.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBanca.Location = New System.Drawing.Point(6, 49)
		Me.txtBanca.Name = "txtBanca"
		Me.txtBanca.Size = New System.Drawing.Size(425, 22)
		Me.txtBanca.TabIndex = 0
		'
		'Predefinito
		'
		Me.Predefinito.DataPropertyName = "Predefinito"
		Me.Predefinito.HeaderText = "Predef."
		Me.Predefinito.Name = "Predefinito"
		Me.Predefinito.ReadOnly = True
		Me.Predefinito.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.Predefinito.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
		Me.Predefinito.Width = 60
		'
		'dgGrid
		'
		Me.dgGrid.AllowUserToAddRows = False
		Me.dgGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dgGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
		Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDBanca, Me.NomeBanca, Me.IBAN, Me.Predefinito, Me.CIN, Me.ABI, Me.CAB, Me.CCNum, Me.BIC, Me.IDAnagrafica})
		Me.dgGrid.Cursor = System.Windows.Forms.Cursors.Hand
		Me.dgGrid.GridColor = System.Drawing.Color.LightSteelBlue
		Me.dgGrid.Location = New System.Drawing.Point(2, 2)
		Me.dgGrid.MultiSelect = False
		Me.dgGrid.Name = "dgGrid"
		Me.dgGrid.ReadOnly = True
		Me.dgGrid.RowHeadersVisible = False
		Me.dgGrid.RowHeadersWidth = 4
		Me.dgGrid.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
		Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
		Me.dgGrid.RowTemplate.Height = 20
		Me.dgGrid.Size = New System.Drawing.Size(425, 377)
		Me.dgGrid.TabIndex = 0
		'
		'IDBanca
		'
		Me.IDBanca.DataPropertyName = "IDBanca"
		Me.IDBanca.HeaderText = "IDBanca"
		Me.IDBanca.Name = "IDBanca"
		Me.IDBanca.ReadOnly = True
		Me.IDBanca.Visible = False
		Me.IDBanca.Width = 50
		'
		'NomeBanca
		'
		Me.NomeBanca.DataPropertyName = "NomeBanca"
		Me.NomeBanca.HeaderText = "Nome Banca"
		Me.NomeBanca.Name = "NomeBanca"
		Me.NomeBanca.ReadOnly = True
		Me.NomeBanca.Width = 200
		'
		'IBAN
		'
		Me.IBAN.DataPropertyName = "IBAN"
		Me.IBAN.HeaderText = "IBAN"
		Me.IBAN.Name = "IBAN"
		Me.IBAN.ReadOnly = True
		Me.IBAN.Width = 150
		'
		'CIN
		'
		Me.CIN.DataPropertyName = "CIN"
		Me.CIN.HeaderText = "CIN"
		Me.CIN.Name = "CIN"
		Me.CIN.ReadOnly = True
		'
		'ABI
		'
		Me.ABI.DataPropertyName = "ABI"
		Me.ABI.HeaderText = "ABI"
		Me.ABI.Name = "ABI"
		Me.ABI.ReadOnly = True
		'
		'CAB
		'
		Me.CAB.DataPropertyName = "CAB"
		Me.CAB.HeaderText = "CAB"
		Me.CAB.Name = "CAB"
		Me.CAB.ReadOnly = True
		'
		'CCNum
		'
		Me.CCNum.DataPropertyName = "CCNum"
		Me.CCNum.HeaderText = "CCNum"
		Me.CCNum.Name = "CCNum"
		Me.CCNum.ReadOnly = True
		'
		'BIC
		'
		Me.BIC.DataPropertyName = "BIC"
		Me.BIC.HeaderText = "BIC"
		Me.BIC.Name = "BIC"
		Me.BIC.ReadOnly = True
		'
		'IDAnagrafica
		'
		Me.IDAnagrafica.DataPropertyName = "IDAnagrafica"
		Me.IDAnagrafica.HeaderText = "IDAnagrafica"
		Me.IDAnagrafica.Name = "IDAnagrafica"
		Me.IDAnagrafica.ReadOnly = True
		Me.IDAnagrafica.Visible = False
		'
		'DataGridViewTextBoxColumn1
		'
		Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDBanca"
		Me.DataGridViewTextBoxColumn1.HeaderText = "IDBanca"
		Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
		Me.DataGridViewTextBoxColumn1.ReadOnly = True
		Me.DataGridViewTextBoxColumn1.Visible = False
		Me.DataGridViewTextBoxColumn1.Width = 50
		'
		'DataGridViewTextBoxColumn2
		'
		Me.DataGridViewTextBoxColumn2.DataPropertyName = "NomeBanca"
		Me.DataGridViewTextBoxColumn2.HeaderText = "Nome Banca"
		Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
		Me.DataGridViewTextBoxColumn2.ReadOnly = True
		Me.DataGridViewTextBoxColumn2.Width = 200
		'
		'DataGridViewTextBoxColumn3
		'
		Me.DataGridViewTextBoxColumn3.DataPropertyName = "IBAN"
		Me.DataGridViewTextBoxColumn3.HeaderText = "IBAN"
		Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
		Me.DataGridViewTextBoxColumn3.ReadOnly = True
		Me.DataGridViewTextBoxColumn3.Width = 150
		'
		'DataGridViewTextBoxColumn4
		'
		Me.DataGridViewTextBoxColumn4.DataPropertyName = "CIN"
		Me.DataGridViewTextBoxColumn4.HeaderText = "CIN"
		Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
		Me.DataGridViewTextBoxColumn4.ReadOnly = True
		'
		'DataGridViewTextBoxColumn5
		'
		Me.DataGridViewTextBoxColumn5.DataPropertyName = "ABI"
		Me.DataGridViewTextBoxColumn5.HeaderText = "ABI"
		Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
		Me.DataGridViewTextBoxColumn5.ReadOnly = True
		'
		'DataGridViewTextBoxColumn6
		'
		Me.DataGridViewTextBoxColumn6.DataPropertyName = "CAB"
		Me.DataGridViewTextBoxColumn6.HeaderText = "CAB"
		Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
		Me.DataGridViewTextBoxColumn6.ReadOnly = True
		'
		'DataGridViewTextBoxColumn7
		'
		Me.DataGridViewTextBoxColumn7.DataPropertyName = "CCNum"
		Me.DataGridViewTextBoxColumn7.HeaderText = "CCNum"
		Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
		Me.DataGridViewTextBoxColumn7.ReadOnly = True
		'
		'DataGridViewTextBoxColumn8
		'
		Me.DataGridViewTextBoxColumn8.DataPropertyName = "BIC"
		Me.DataGridViewTextBoxColumn8.HeaderText = "BIC"
		Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
		Me.DataGridViewTextBoxColumn8.ReadOnly = True
		'
		'DataGridViewTextBoxColumn9
		'
		Me.DataGridViewTextBoxColumn9.DataPropertyName = "IDAnagrafica"
		Me.DataGridViewTextBoxColumn9.HeaderText = "IDAnagrafica"
		Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
		Me.DataGridViewTextBoxColumn9.ReadOnly = True
		Me.DataGridViewTextBoxColumn9.Visible = False
		'
		'DlgBanche
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.GhostWhite
		Me.ClientSize = New System.Drawing.Size(883, 432)
		Me.Controls.Add(Me.GroupBox8)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.dgGrid)
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DlgBanche"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Elenco banche"
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.panAggInDoc.ResumeLayout(False)
		Me.GroupBox8.ResumeLayout(False)
		Me.GroupBox8.PerformLayout()
		CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents btnNuovo As System.Windows.Forms.Button
	Friend WithEvents btnDel As System.Windows.Forms.Button
	Friend WithEvents btnEsci As System.Windows.Forms.Button
	Friend WithEvents btnInsert As System.Windows.Forms.Button
	Friend WithEvents txtIDBanca As System.Windows.Forms.TextBox
	Friend WithEvents panAggInDoc As System.Windows.Forms.Panel
	Friend WithEvents btnInserisci As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtIDAnagrafica As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtTipoNominativo As System.Windows.Forms.TextBox
	Friend WithEvents IDNominativoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents TipoNominativoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtCodiceSIA As System.Windows.Forms.TextBox
	Friend WithEvents lblHomeBanking As System.Windows.Forms.Label
	Friend WithEvents txtHomeBanking As System.Windows.Forms.TextBox
	Friend WithEvents opzPredefinito As System.Windows.Forms.CheckBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtBIC As System.Windows.Forms.TextBox
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents txtIBAN As System.Windows.Forms.TextBox
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents txtCCNum As System.Windows.Forms.TextBox
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents txtCAB As System.Windows.Forms.TextBox
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents txtABI As System.Windows.Forms.TextBox
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents txtCIN As System.Windows.Forms.TextBox
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents txtBanca As System.Windows.Forms.TextBox
	Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Label101 As System.Windows.Forms.Label
	Friend WithEvents btnApriDlgConti As System.Windows.Forms.Button
	Friend WithEvents btnApriElenco As System.Windows.Forms.Button
	Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtConto As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtIDConto As System.Windows.Forms.TextBox
	Friend WithEvents lblErr As System.Windows.Forms.Label
	Friend WithEvents lnkAnnullaAssociazione As System.Windows.Forms.LinkLabel
	Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents BIC As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents CCNum As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents CAB As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ABI As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents CIN As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Predefinito As System.Windows.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents IBAN As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents NomeBanca As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents IDBanca As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents dgGrid As System.Windows.Forms.DataGridView
End Class
