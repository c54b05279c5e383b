<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SpeseCalcolate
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SpeseCalcolate))
        Me.dgSpese = New System.Windows.Forms.DataGridView()
        Me.IDSpesaC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.percSuTotale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AliquotaIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalcolaSuImponibile = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CalcolaSuTotale = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RitAcconto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IDCodiceIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtIDConto = New System.Windows.Forms.TextBox()
        Me.btnApriElenco = New System.Windows.Forms.Button()
        Me.lblErr = New System.Windows.Forms.Label()
        Me.btnApriDlgConti = New System.Windows.Forms.Button()
        Me.txtDescrizioneConto = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lnkDelFiltroTipoConto = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lnk_infoRigaCalcolata = New System.Windows.Forms.LinkLabel()
        Me.opzInsRigaImportoPredef = New System.Windows.Forms.RadioButton()
        Me.opzInsRigaCalcolata = New System.Windows.Forms.RadioButton()
        Me.grp_TipoRIgaCalcolata = New System.Windows.Forms.GroupBox()
        Me.opzTotSuIvato = New System.Windows.Forms.RadioButton()
        Me.opzTotSuImp = New System.Windows.Forms.RadioButton()
        Me.txtpercSuTotale = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDescIVA = New System.Windows.Forms.Button()
        Me.opzRitAcconto = New System.Windows.Forms.CheckBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.cmbIVA = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.grp_InsImporto = New System.Windows.Forms.GroupBox()
        Me.txtImportoIvato = New System.Windows.Forms.TextBox()
        Me.txtPrzAcq4Dec = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtImporto = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.panAggInDoc = New System.Windows.Forms.Panel()
        Me.btnAggiungiInDoc = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgSpese, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.grp_TipoRIgaCalcolata.SuspendLayout()
        Me.grp_InsImporto.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panAggInDoc.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgSpese
        '
        Me.dgSpese.AllowUserToAddRows = False
        Me.dgSpese.AllowUserToDeleteRows = False
        Me.dgSpese.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSpese.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgSpese.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSpese.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDSpesaC, Me.Descrizione, Me.percSuTotale, Me.AliquotaIVA, Me.CalcolaSuImponibile, Me.CalcolaSuTotale, Me.RitAcconto, Me.IDCodiceIva, Me.Importo})
        Me.dgSpese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgSpese.GridColor = System.Drawing.Color.LightSkyBlue
        Me.dgSpese.Location = New System.Drawing.Point(4, 3)
        Me.dgSpese.MultiSelect = False
        Me.dgSpese.Name = "dgSpese"
        Me.dgSpese.ReadOnly = True
        Me.dgSpese.RowHeadersVisible = False
        Me.dgSpese.RowHeadersWidth = 4
        Me.dgSpese.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgSpese.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgSpese.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgSpese.RowTemplate.Height = 20
        Me.dgSpese.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSpese.Size = New System.Drawing.Size(452, 419)
        Me.dgSpese.TabIndex = 474
        '
        'IDSpesaC
        '
        Me.IDSpesaC.DataPropertyName = "IDSpesaC"
        Me.IDSpesaC.HeaderText = "ID"
        Me.IDSpesaC.MinimumWidth = 2
        Me.IDSpesaC.Name = "IDSpesaC"
        Me.IDSpesaC.ReadOnly = True
        Me.IDSpesaC.Visible = False
        Me.IDSpesaC.Width = 40
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 160
        '
        'percSuTotale
        '
        Me.percSuTotale.DataPropertyName = "percSuTotale"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.percSuTotale.DefaultCellStyle = DataGridViewCellStyle1
        Me.percSuTotale.HeaderText = "% SuTotale"
        Me.percSuTotale.Name = "percSuTotale"
        Me.percSuTotale.ReadOnly = True
        Me.percSuTotale.Width = 90
        '
        'AliquotaIVA
        '
        Me.AliquotaIVA.DataPropertyName = "AliquotaIVA"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.AliquotaIVA.DefaultCellStyle = DataGridViewCellStyle2
        Me.AliquotaIVA.HeaderText = "Aliq.IVA"
        Me.AliquotaIVA.Name = "AliquotaIVA"
        Me.AliquotaIVA.ReadOnly = True
        Me.AliquotaIVA.Width = 70
        '
        'CalcolaSuImponibile
        '
        Me.CalcolaSuImponibile.DataPropertyName = "CalcolaSuImponibile"
        Me.CalcolaSuImponibile.HeaderText = "Calc. su Tot. Imponibile"
        Me.CalcolaSuImponibile.Name = "CalcolaSuImponibile"
        Me.CalcolaSuImponibile.ReadOnly = True
        Me.CalcolaSuImponibile.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalcolaSuImponibile.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'CalcolaSuTotale
        '
        Me.CalcolaSuTotale.DataPropertyName = "CalcolaSuTotale"
        Me.CalcolaSuTotale.HeaderText = "Calc. su Tot. Ivato"
        Me.CalcolaSuTotale.Name = "CalcolaSuTotale"
        Me.CalcolaSuTotale.ReadOnly = True
        Me.CalcolaSuTotale.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalcolaSuTotale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'RitAcconto
        '
        Me.RitAcconto.DataPropertyName = "RitAcconto"
        Me.RitAcconto.HeaderText = "RitAcconto"
        Me.RitAcconto.Name = "RitAcconto"
        Me.RitAcconto.ReadOnly = True
        Me.RitAcconto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RitAcconto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.RitAcconto.Width = 70
        '
        'IDCodiceIva
        '
        Me.IDCodiceIva.DataPropertyName = "IDCodiceIva"
        Me.IDCodiceIva.HeaderText = "IDCodiceIva"
        Me.IDCodiceIva.Name = "IDCodiceIva"
        Me.IDCodiceIva.ReadOnly = True
        Me.IDCodiceIva.Visible = False
        '
        'Importo
        '
        Me.Importo.DataPropertyName = "Importo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N4"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Importo.DefaultCellStyle = DataGridViewCellStyle3
        Me.Importo.HeaderText = "Importo (iva escl.)"
        Me.Importo.Name = "Importo"
        Me.Importo.ReadOnly = True
        Me.Importo.Width = 120
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.txtIDConto)
        Me.Panel1.Controls.Add(Me.btnApriElenco)
        Me.Panel1.Controls.Add(Me.lblErr)
        Me.Panel1.Controls.Add(Me.btnApriDlgConti)
        Me.Panel1.Controls.Add(Me.txtDescrizioneConto)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lnkDelFiltroTipoConto)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.grp_TipoRIgaCalcolata)
        Me.Panel1.Controls.Add(Me.btnDescIVA)
        Me.Panel1.Controls.Add(Me.opzRitAcconto)
        Me.Panel1.Controls.Add(Me.txtID)
        Me.Panel1.Controls.Add(Me.cmbIVA)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtDescrizione)
        Me.Panel1.Controls.Add(Me.grp_InsImporto)
        Me.Panel1.Location = New System.Drawing.Point(462, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 419)
        Me.Panel1.TabIndex = 473
        '
        'txtIDConto
        '
        Me.txtIDConto.Location = New System.Drawing.Point(259, 146)
        Me.txtIDConto.Name = "txtIDConto"
        Me.txtIDConto.Size = New System.Drawing.Size(35, 22)
        Me.txtIDConto.TabIndex = 926
        Me.txtIDConto.Visible = False
        '
        'btnApriElenco
        '
        Me.btnApriElenco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnApriElenco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnApriElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriElenco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnApriElenco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApriElenco.Image = My.Resources.Resources.w10_search_25px
        Me.btnApriElenco.Location = New System.Drawing.Point(263, 112)
        Me.btnApriElenco.Name = "btnApriElenco"
        Me.btnApriElenco.Size = New System.Drawing.Size(32, 30)
        Me.btnApriElenco.TabIndex = 925
        Me.btnApriElenco.TabStop = False
        Me.btnApriElenco.UseVisualStyleBackColor = False
        '
        'lblErr
        '
        Me.lblErr.AutoSize = True
        Me.lblErr.BackColor = System.Drawing.Color.Transparent
        Me.lblErr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblErr.Location = New System.Drawing.Point(16, 141)
        Me.lblErr.Name = "lblErr"
        Me.lblErr.Size = New System.Drawing.Size(98, 13)
        Me.lblErr.TabIndex = 924
        Me.lblErr.Text = "Conto inesistente"
        Me.lblErr.Visible = False
        '
        'btnApriDlgConti
        '
        Me.btnApriDlgConti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnApriDlgConti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApriDlgConti.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApriDlgConti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnApriDlgConti.Location = New System.Drawing.Point(241, 116)
        Me.btnApriDlgConti.Name = "btnApriDlgConti"
        Me.btnApriDlgConti.Size = New System.Drawing.Size(19, 22)
        Me.btnApriDlgConti.TabIndex = 923
        Me.btnApriDlgConti.Text = "v"
        Me.btnApriDlgConti.UseVisualStyleBackColor = True
        '
        'txtDescrizioneConto
        '
        Me.txtDescrizioneConto.BackColor = System.Drawing.Color.White
        Me.txtDescrizioneConto.Location = New System.Drawing.Point(10, 116)
        Me.txtDescrizioneConto.Name = "txtDescrizioneConto"
        Me.txtDescrizioneConto.ReadOnly = True
        Me.txtDescrizioneConto.Size = New System.Drawing.Size(250, 22)
        Me.txtDescrizioneConto.TabIndex = 922
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 921
        Me.Label7.Text = "Descrizione"
        '
        'lnkDelFiltroTipoConto
        '
        Me.lnkDelFiltroTipoConto.AutoSize = True
        Me.lnkDelFiltroTipoConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDelFiltroTipoConto.LinkColor = System.Drawing.Color.Blue
        Me.lnkDelFiltroTipoConto.Location = New System.Drawing.Point(181, 99)
        Me.lnkDelFiltroTipoConto.Name = "lnkDelFiltroTipoConto"
        Me.lnkDelFiltroTipoConto.Size = New System.Drawing.Size(77, 13)
        Me.lnkDelFiltroTipoConto.TabIndex = 920
        Me.lnkDelFiltroTipoConto.TabStop = True
        Me.lnkDelFiltroTipoConto.Text = "Annulla Filtro"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(220, 372)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 556
        Me.Label3.Text = "ID"
        Me.Label3.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(259, 90)
        Me.GroupBox2.TabIndex = 555
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seleziona Tipo Inserimento"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.Controls.Add(Me.lnk_infoRigaCalcolata)
        Me.Panel4.Controls.Add(Me.opzInsRigaImportoPredef)
        Me.Panel4.Controls.Add(Me.opzInsRigaCalcolata)
        Me.Panel4.Location = New System.Drawing.Point(4, 16)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(251, 72)
        Me.Panel4.TabIndex = 543
        '
        'lnk_infoRigaCalcolata
        '
        Me.lnk_infoRigaCalcolata.AutoSize = True
        Me.lnk_infoRigaCalcolata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnk_infoRigaCalcolata.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_infoRigaCalcolata.Location = New System.Drawing.Point(119, 15)
        Me.lnk_infoRigaCalcolata.Name = "lnk_infoRigaCalcolata"
        Me.lnk_infoRigaCalcolata.Size = New System.Drawing.Size(49, 15)
        Me.lnk_infoRigaCalcolata.TabIndex = 2
        Me.lnk_infoRigaCalcolata.TabStop = True
        Me.lnk_infoRigaCalcolata.Text = "( Info )"
        '
        'opzInsRigaImportoPredef
        '
        Me.opzInsRigaImportoPredef.AutoSize = True
        Me.opzInsRigaImportoPredef.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsRigaImportoPredef.Location = New System.Drawing.Point(9, 47)
        Me.opzInsRigaImportoPredef.Name = "opzInsRigaImportoPredef"
        Me.opzInsRigaImportoPredef.Size = New System.Drawing.Size(175, 17)
        Me.opzInsRigaImportoPredef.TabIndex = 1
        Me.opzInsRigaImportoPredef.TabStop = True
        Me.opzInsRigaImportoPredef.Text = "Riga con Importo predefinito"
        Me.opzInsRigaImportoPredef.UseVisualStyleBackColor = True
        '
        'opzInsRigaCalcolata
        '
        Me.opzInsRigaCalcolata.AutoSize = True
        Me.opzInsRigaCalcolata.Checked = True
        Me.opzInsRigaCalcolata.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInsRigaCalcolata.Location = New System.Drawing.Point(8, 13)
        Me.opzInsRigaCalcolata.Name = "opzInsRigaCalcolata"
        Me.opzInsRigaCalcolata.Size = New System.Drawing.Size(98, 17)
        Me.opzInsRigaCalcolata.TabIndex = 0
        Me.opzInsRigaCalcolata.TabStop = True
        Me.opzInsRigaCalcolata.Text = "Riga Calcolata"
        Me.opzInsRigaCalcolata.UseVisualStyleBackColor = True
        '
        'grp_TipoRIgaCalcolata
        '
        Me.grp_TipoRIgaCalcolata.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.grp_TipoRIgaCalcolata.Controls.Add(Me.opzTotSuIvato)
        Me.grp_TipoRIgaCalcolata.Controls.Add(Me.opzTotSuImp)
        Me.grp_TipoRIgaCalcolata.Controls.Add(Me.txtpercSuTotale)
        Me.grp_TipoRIgaCalcolata.Controls.Add(Me.Label2)
        Me.grp_TipoRIgaCalcolata.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_TipoRIgaCalcolata.Location = New System.Drawing.Point(9, 260)
        Me.grp_TipoRIgaCalcolata.Name = "grp_TipoRIgaCalcolata"
        Me.grp_TipoRIgaCalcolata.Size = New System.Drawing.Size(259, 110)
        Me.grp_TipoRIgaCalcolata.TabIndex = 541
        Me.grp_TipoRIgaCalcolata.TabStop = False
        Me.grp_TipoRIgaCalcolata.Text = "Calcola percentuale su"
        '
        'opzTotSuIvato
        '
        Me.opzTotSuIvato.AutoSize = True
        Me.opzTotSuIvato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTotSuIvato.Location = New System.Drawing.Point(6, 47)
        Me.opzTotSuIvato.Name = "opzTotSuIvato"
        Me.opzTotSuIvato.Size = New System.Drawing.Size(165, 17)
        Me.opzTotSuIvato.TabIndex = 458
        Me.opzTotSuIvato.Text = "Totale del documento Ivato"
        Me.opzTotSuIvato.UseVisualStyleBackColor = True
        '
        'opzTotSuImp
        '
        Me.opzTotSuImp.AutoSize = True
        Me.opzTotSuImp.Checked = True
        Me.opzTotSuImp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzTotSuImp.Location = New System.Drawing.Point(6, 22)
        Me.opzTotSuImp.Name = "opzTotSuImp"
        Me.opzTotSuImp.Size = New System.Drawing.Size(114, 17)
        Me.opzTotSuImp.TabIndex = 457
        Me.opzTotSuImp.TabStop = True
        Me.opzTotSuImp.Text = "Totale Imponibile"
        Me.opzTotSuImp.UseVisualStyleBackColor = True
        '
        'txtpercSuTotale
        '
        Me.txtpercSuTotale.Location = New System.Drawing.Point(86, 80)
        Me.txtpercSuTotale.Name = "txtpercSuTotale"
        Me.txtpercSuTotale.Size = New System.Drawing.Size(81, 22)
        Me.txtpercSuTotale.TabIndex = 68
        Me.txtpercSuTotale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "% di Calcolo"
        '
        'btnDescIVA
        '
        Me.btnDescIVA.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDescIVA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDescIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDescIVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDescIVA.Image = My.Resources.Resources.w10_search_25px
        Me.btnDescIVA.Location = New System.Drawing.Point(265, 63)
        Me.btnDescIVA.Name = "btnDescIVA"
        Me.btnDescIVA.Size = New System.Drawing.Size(30, 30)
        Me.btnDescIVA.TabIndex = 537
        Me.btnDescIVA.UseVisualStyleBackColor = False
        '
        'opzRitAcconto
        '
        Me.opzRitAcconto.AutoSize = True
        Me.opzRitAcconto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzRitAcconto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzRitAcconto.Location = New System.Drawing.Point(15, 388)
        Me.opzRitAcconto.Name = "opzRitAcconto"
        Me.opzRitAcconto.Size = New System.Drawing.Size(153, 17)
        Me.opzRitAcconto.TabIndex = 460
        Me.opzRitAcconto.Text = "Soggetta a Rit.d'acconto"
        Me.opzRitAcconto.UseVisualStyleBackColor = True
        '
        'txtID
        '
        Me.txtID.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.Location = New System.Drawing.Point(223, 388)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(45, 22)
        Me.txtID.TabIndex = 459
        Me.txtID.Visible = False
        '
        'cmbIVA
        '
        Me.cmbIVA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbIVA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbIVA.DisplayMember = "AliquotaIva"
        Me.cmbIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIVA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIVA.FormattingEnabled = True
        Me.cmbIVA.Location = New System.Drawing.Point(10, 68)
        Me.cmbIVA.Name = "cmbIVA"
        Me.cmbIVA.Size = New System.Drawing.Size(250, 21)
        Me.cmbIVA.TabIndex = 71
        Me.cmbIVA.ValueMember = "IDCodiceIva"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Aliq. IVA (%)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Descrizione"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrizione.Location = New System.Drawing.Point(10, 23)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(282, 22)
        Me.txtDescrizione.TabIndex = 67
        '
        'grp_InsImporto
        '
        Me.grp_InsImporto.Controls.Add(Me.txtImportoIvato)
        Me.grp_InsImporto.Controls.Add(Me.txtPrzAcq4Dec)
        Me.grp_InsImporto.Controls.Add(Me.Label4)
        Me.grp_InsImporto.Controls.Add(Me.txtImporto)
        Me.grp_InsImporto.Controls.Add(Me.Label6)
        Me.grp_InsImporto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_InsImporto.Location = New System.Drawing.Point(9, 260)
        Me.grp_InsImporto.Name = "grp_InsImporto"
        Me.grp_InsImporto.Size = New System.Drawing.Size(259, 110)
        Me.grp_InsImporto.TabIndex = 554
        Me.grp_InsImporto.TabStop = False
        Me.grp_InsImporto.Text = "Inserimento Importo"
        Me.grp_InsImporto.Visible = False
        '
        'txtImportoIvato
        '
        Me.txtImportoIvato.Location = New System.Drawing.Point(116, 60)
        Me.txtImportoIvato.Name = "txtImportoIvato"
        Me.txtImportoIvato.Size = New System.Drawing.Size(81, 22)
        Me.txtImportoIvato.TabIndex = 550
        Me.txtImportoIvato.Text = "0,00"
        '
        'txtPrzAcq4Dec
        '
        Me.txtPrzAcq4Dec.AcceptsReturn = True
        Me.txtPrzAcq4Dec.AcceptsTab = True
        Me.txtPrzAcq4Dec.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrzAcq4Dec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrzAcq4Dec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrzAcq4Dec.Location = New System.Drawing.Point(29, 21)
        Me.txtPrzAcq4Dec.Name = "txtPrzAcq4Dec"
        Me.txtPrzAcq4Dec.Size = New System.Drawing.Size(72, 20)
        Me.txtPrzAcq4Dec.TabIndex = 552
        Me.txtPrzAcq4Dec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrzAcq4Dec.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(117, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 13)
        Me.Label4.TabIndex = 553
        Me.Label4.Text = "Importo (iva incl.)"
        '
        'txtImporto
        '
        Me.txtImporto.Location = New System.Drawing.Point(29, 60)
        Me.txtImporto.Name = "txtImporto"
        Me.txtImporto.Size = New System.Drawing.Size(81, 22)
        Me.txtImporto.TabIndex = 549
        Me.txtImporto.Text = "0,00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 551
        Me.Label6.Text = "Importo (iva escl.)"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel3.Controls.Add(Me.panAggInDoc)
        Me.Panel3.Controls.Add(Me.btnNuovo)
        Me.Panel3.Controls.Add(Me.btnDel)
        Me.Panel3.Controls.Add(Me.btnEsci)
        Me.Panel3.Controls.Add(Me.btnInsert)
        Me.Panel3.Location = New System.Drawing.Point(4, 426)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(758, 44)
        Me.Panel3.TabIndex = 500
        '
        'panAggInDoc
        '
        Me.panAggInDoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panAggInDoc.Controls.Add(Me.btnAggiungiInDoc)
        Me.panAggInDoc.Location = New System.Drawing.Point(4, 3)
        Me.panAggInDoc.Name = "panAggInDoc"
        Me.panAggInDoc.Size = New System.Drawing.Size(117, 39)
        Me.panAggInDoc.TabIndex = 4
        '
        'btnAggiungiInDoc
        '
        Me.btnAggiungiInDoc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAggiungiInDoc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAggiungiInDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAggiungiInDoc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAggiungiInDoc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiInDoc.ForeColor = System.Drawing.Color.Black
        Me.btnAggiungiInDoc.Image = My.Resources.Resources.w10_checked_32px
        Me.btnAggiungiInDoc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAggiungiInDoc.Location = New System.Drawing.Point(6, 1)
        Me.btnAggiungiInDoc.Name = "btnAggiungiInDoc"
        Me.btnAggiungiInDoc.Size = New System.Drawing.Size(100, 36)
        Me.btnAggiungiInDoc.TabIndex = 470
        Me.btnAggiungiInDoc.Text = "Scegli"
        Me.btnAggiungiInDoc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAggiungiInDoc.UseVisualStyleBackColor = False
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
        Me.btnNuovo.Location = New System.Drawing.Point(352, 4)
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
        Me.btnDel.Image = My.Resources.Resources.w10_trash_32px
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(552, 4)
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
        Me.btnEsci.Location = New System.Drawing.Point(652, 4)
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
        Me.btnInsert.Location = New System.Drawing.Point(452, 4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(100, 36)
        Me.btnInsert.TabIndex = 2
        Me.btnInsert.Text = "Salva"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDSpesaC"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 2
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 160
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "percSuTotale"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "% SuTotale"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "AliquotaIVA"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "Aliq.IVA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn5.HeaderText = "IDCodiceIva"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Importo"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N4"
        DataGridViewCellStyle6.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Importo (iva escl.)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'Form_SpeseCalcolate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(766, 474)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.dgSpese)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SpeseCalcolate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserimento e personalizzazione spese varie"
        CType(Me.dgSpese, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.grp_TipoRIgaCalcolata.ResumeLayout(False)
        Me.grp_TipoRIgaCalcolata.PerformLayout()
        Me.grp_InsImporto.ResumeLayout(False)
        Me.grp_InsImporto.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.panAggInDoc.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgSpese As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents opzRitAcconto As CheckBox
    Friend WithEvents txtID As TextBox
    Friend WithEvents opzTotSuIvato As RadioButton
    Friend WithEvents opzTotSuImp As RadioButton
    Friend WithEvents cmbIVA As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtpercSuTotale As TextBox
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents grp_TipoRIgaCalcolata As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtImportoIvato As TextBox
    Friend WithEvents txtPrzAcq4Dec As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtImporto As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lnk_infoRigaCalcolata As LinkLabel
    Friend WithEvents opzInsRigaImportoPredef As RadioButton
    Friend WithEvents opzInsRigaCalcolata As RadioButton
    Friend WithEvents grp_InsImporto As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents panAggInDoc As Panel
    Friend WithEvents btnAggiungiInDoc As Button
    Friend WithEvents btnNuovo As Button
    Friend WithEvents btnDel As Button
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnInsert As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents btnDescIVA As Button
    Friend WithEvents lblErr As Label
    Friend WithEvents btnApriDlgConti As Button
    Friend WithEvents txtDescrizioneConto As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents lnkDelFiltroTipoConto As LinkLabel
    Friend WithEvents btnApriElenco As Button
    Friend WithEvents txtIDConto As TextBox
    Friend WithEvents IDSpesaC As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents percSuTotale As DataGridViewTextBoxColumn
    Friend WithEvents AliquotaIVA As DataGridViewTextBoxColumn
    Friend WithEvents CalcolaSuImponibile As DataGridViewCheckBoxColumn
    Friend WithEvents CalcolaSuTotale As DataGridViewCheckBoxColumn
    Friend WithEvents RitAcconto As DataGridViewCheckBoxColumn
    Friend WithEvents IDCodiceIva As DataGridViewTextBoxColumn
    Friend WithEvents Importo As DataGridViewTextBoxColumn
End Class
