<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTipoConto
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgTipoConto))
        Me.dgGrid = New System.Windows.Forms.DataGridView()
        Me.IDTipoConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_CodConto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodConto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodConto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSezioneBilancio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipologia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodContropartita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bitVisibile = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.A = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkMostraElementiNascosti = New System.Windows.Forms.CheckBox()
        Me.panFiltri = New System.Windows.Forms.Panel()
        Me.chkFiltraLivelli = New System.Windows.Forms.CheckBox()
        Me.txtIDD = New System.Windows.Forms.TextBox()
        Me.txtIDC = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbLivelloD = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbLivelloC = New System.Windows.Forms.ComboBox()
        Me.txtIDB = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbLivelloB = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCodConto2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodConto1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSezioneBilancio = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbTipologia = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFiltraPerDescrizione = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnModifica = New System.Windows.Forms.Button()
        Me.btnScegli = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.opzCheContieneDescrizione = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerDescrizione = New System.Windows.Forms.RadioButton()
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panFiltri.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgGrid
        '
        Me.dgGrid.AllowUserToAddRows = False
        Me.dgGrid.AllowUserToDeleteRows = False
        Me.dgGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgGrid.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDTipoConto, Me.col_CodConto, Me.CodConto1, Me.CodConto2, Me.Descrizione, Me.colSezioneBilancio, Me.Tipologia, Me.CodContropartita, Me.bitVisibile, Me.A, Me.B, Me.C, Me.D})
        Me.dgGrid.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgGrid.GridColor = System.Drawing.Color.LightSteelBlue
        Me.dgGrid.Location = New System.Drawing.Point(2, 67)
        Me.dgGrid.MultiSelect = False
        Me.dgGrid.Name = "dgGrid"
        Me.dgGrid.ReadOnly = True
        Me.dgGrid.RowHeadersVisible = False
        Me.dgGrid.RowHeadersWidth = 4
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.dgGrid.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgGrid.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.GhostWhite
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgGrid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Blue
        Me.dgGrid.RowTemplate.Height = 18
        Me.dgGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgGrid.Size = New System.Drawing.Size(1028, 525)
        Me.dgGrid.TabIndex = 6
        '
        'IDTipoConto
        '
        Me.IDTipoConto.DataPropertyName = "IDTipoConto"
        Me.IDTipoConto.HeaderText = "ID"
        Me.IDTipoConto.Name = "IDTipoConto"
        Me.IDTipoConto.ReadOnly = True
        Me.IDTipoConto.Width = 40
        '
        'col_CodConto
        '
        Me.col_CodConto.DataPropertyName = "CodConto"
        Me.col_CodConto.HeaderText = "Cod.Conto"
        Me.col_CodConto.Name = "col_CodConto"
        Me.col_CodConto.ReadOnly = True
        Me.col_CodConto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_CodConto.Visible = False
        Me.col_CodConto.Width = 90
        '
        'CodConto1
        '
        Me.CodConto1.DataPropertyName = "CodConto1"
        Me.CodConto1.HeaderText = "Cod.Conto1"
        Me.CodConto1.Name = "CodConto1"
        Me.CodConto1.ReadOnly = True
        Me.CodConto1.Width = 90
        '
        'CodConto2
        '
        Me.CodConto2.DataPropertyName = "CodConto2"
        Me.CodConto2.HeaderText = "Cod.Conto2"
        Me.CodConto2.Name = "CodConto2"
        Me.CodConto2.ReadOnly = True
        Me.CodConto2.Width = 90
        '
        'Descrizione
        '
        Me.Descrizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        '
        'colSezioneBilancio
        '
        Me.colSezioneBilancio.DataPropertyName = "SezioneBilancio"
        Me.colSezioneBilancio.HeaderText = "Sez.Bilancio"
        Me.colSezioneBilancio.Name = "colSezioneBilancio"
        Me.colSezioneBilancio.ReadOnly = True
        Me.colSezioneBilancio.Width = 80
        '
        'Tipologia
        '
        Me.Tipologia.DataPropertyName = "Tipologia"
        Me.Tipologia.HeaderText = "Tipologia"
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.ReadOnly = True
        Me.Tipologia.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tipologia.Width = 80
        '
        'CodContropartita
        '
        Me.CodContropartita.DataPropertyName = "CodContropartita"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodContropartita.DefaultCellStyle = DataGridViewCellStyle2
        Me.CodContropartita.HeaderText = "Cod. Contropartita"
        Me.CodContropartita.Name = "CodContropartita"
        Me.CodContropartita.ReadOnly = True
        Me.CodContropartita.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'bitVisibile
        '
        Me.bitVisibile.DataPropertyName = "Visibile"
        Me.bitVisibile.HeaderText = "Visibile"
        Me.bitVisibile.MinimumWidth = 40
        Me.bitVisibile.Name = "bitVisibile"
        Me.bitVisibile.ReadOnly = True
        Me.bitVisibile.Width = 50
        '
        'A
        '
        Me.A.DataPropertyName = "A"
        Me.A.HeaderText = "A"
        Me.A.Name = "A"
        Me.A.ReadOnly = True
        Me.A.Width = 50
        '
        'B
        '
        Me.B.DataPropertyName = "B"
        Me.B.HeaderText = "B"
        Me.B.Name = "B"
        Me.B.ReadOnly = True
        Me.B.Width = 50
        '
        'C
        '
        Me.C.DataPropertyName = "C"
        Me.C.HeaderText = "C"
        Me.C.Name = "C"
        Me.C.ReadOnly = True
        Me.C.Width = 50
        '
        'D
        '
        Me.D.DataPropertyName = "D"
        Me.D.HeaderText = "D"
        Me.D.Name = "D"
        Me.D.ReadOnly = True
        Me.D.Width = 50
        '
        'chkMostraElementiNascosti
        '
        Me.chkMostraElementiNascosti.AutoSize = True
        Me.chkMostraElementiNascosti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkMostraElementiNascosti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostraElementiNascosti.ForeColor = System.Drawing.Color.White
        Me.chkMostraElementiNascosti.Location = New System.Drawing.Point(10, 14)
        Me.chkMostraElementiNascosti.Name = "chkMostraElementiNascosti"
        Me.chkMostraElementiNascosti.Size = New System.Drawing.Size(136, 17)
        Me.chkMostraElementiNascosti.TabIndex = 5
        Me.chkMostraElementiNascosti.Text = "Mostra conti nascosti"
        Me.chkMostraElementiNascosti.UseVisualStyleBackColor = True
        '
        'panFiltri
        '
        Me.panFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panFiltri.BackColor = System.Drawing.SystemColors.Control
        Me.panFiltri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panFiltri.Controls.Add(Me.opzCheContieneDescrizione)
        Me.panFiltri.Controls.Add(Me.opzCheIniziaPerDescrizione)
        Me.panFiltri.Controls.Add(Me.chkFiltraLivelli)
        Me.panFiltri.Controls.Add(Me.txtIDD)
        Me.panFiltri.Controls.Add(Me.txtIDC)
        Me.panFiltri.Controls.Add(Me.Label9)
        Me.panFiltri.Controls.Add(Me.cmbLivelloD)
        Me.panFiltri.Controls.Add(Me.Label8)
        Me.panFiltri.Controls.Add(Me.cmbLivelloC)
        Me.panFiltri.Controls.Add(Me.txtIDB)
        Me.panFiltri.Controls.Add(Me.Label4)
        Me.panFiltri.Controls.Add(Me.cmbLivelloB)
        Me.panFiltri.Controls.Add(Me.Label3)
        Me.panFiltri.Controls.Add(Me.txtCodConto2)
        Me.panFiltri.Controls.Add(Me.Label2)
        Me.panFiltri.Controls.Add(Me.txtCodConto1)
        Me.panFiltri.Controls.Add(Me.Label1)
        Me.panFiltri.Controls.Add(Me.cmbSezioneBilancio)
        Me.panFiltri.Controls.Add(Me.Label6)
        Me.panFiltri.Controls.Add(Me.cmbTipologia)
        Me.panFiltri.Controls.Add(Me.Label5)
        Me.panFiltri.Controls.Add(Me.txtFiltraPerDescrizione)
        Me.panFiltri.Location = New System.Drawing.Point(2, 3)
        Me.panFiltri.Name = "panFiltri"
        Me.panFiltri.Size = New System.Drawing.Size(1028, 60)
        Me.panFiltri.TabIndex = 145
        '
        'chkFiltraLivelli
        '
        Me.chkFiltraLivelli.AutoSize = True
        Me.chkFiltraLivelli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFiltraLivelli.Location = New System.Drawing.Point(740, 30)
        Me.chkFiltraLivelli.Name = "chkFiltraLivelli"
        Me.chkFiltraLivelli.Size = New System.Drawing.Size(83, 17)
        Me.chkFiltraLivelli.TabIndex = 149
        Me.chkFiltraLivelli.Text = "Filtra Livelli"
        Me.chkFiltraLivelli.UseVisualStyleBackColor = True
        '
        'txtIDD
        '
        Me.txtIDD.Location = New System.Drawing.Point(870, 52)
        Me.txtIDD.Name = "txtIDD"
        Me.txtIDD.Size = New System.Drawing.Size(62, 22)
        Me.txtIDD.TabIndex = 147
        '
        'txtIDC
        '
        Me.txtIDC.Location = New System.Drawing.Point(560, 53)
        Me.txtIDC.Name = "txtIDC"
        Me.txtIDC.Size = New System.Drawing.Size(62, 22)
        Me.txtIDC.TabIndex = 145
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(625, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 144
        Me.Label9.Text = "Livello D"
        '
        'cmbLivelloD
        '
        Me.cmbLivelloD.BackColor = System.Drawing.Color.Yellow
        Me.cmbLivelloD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLivelloD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLivelloD.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLivelloD.ForeColor = System.Drawing.Color.Black
        Me.cmbLivelloD.FormattingEnabled = True
        Me.cmbLivelloD.Location = New System.Drawing.Point(628, 78)
        Me.cmbLivelloD.Name = "cmbLivelloD"
        Me.cmbLivelloD.Size = New System.Drawing.Size(304, 21)
        Me.cmbLivelloD.TabIndex = 143
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(315, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 142
        Me.Label8.Text = "Livello C"
        '
        'cmbLivelloC
        '
        Me.cmbLivelloC.BackColor = System.Drawing.Color.Yellow
        Me.cmbLivelloC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLivelloC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLivelloC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLivelloC.ForeColor = System.Drawing.Color.Black
        Me.cmbLivelloC.FormattingEnabled = True
        Me.cmbLivelloC.Location = New System.Drawing.Point(318, 78)
        Me.cmbLivelloC.Name = "cmbLivelloC"
        Me.cmbLivelloC.Size = New System.Drawing.Size(304, 21)
        Me.cmbLivelloC.TabIndex = 141
        '
        'txtIDB
        '
        Me.txtIDB.Location = New System.Drawing.Point(247, 53)
        Me.txtIDB.Name = "txtIDB"
        Me.txtIDB.Size = New System.Drawing.Size(62, 22)
        Me.txtIDB.TabIndex = 139
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 138
        Me.Label4.Text = "Livello B"
        '
        'cmbLivelloB
        '
        Me.cmbLivelloB.BackColor = System.Drawing.Color.Yellow
        Me.cmbLivelloB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbLivelloB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLivelloB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLivelloB.ForeColor = System.Drawing.Color.Black
        Me.cmbLivelloB.FormattingEnabled = True
        Me.cmbLivelloB.Location = New System.Drawing.Point(7, 78)
        Me.cmbLivelloB.Name = "cmbLivelloB"
        Me.cmbLivelloB.Size = New System.Drawing.Size(304, 21)
        Me.cmbLivelloB.TabIndex = 137
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(116, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 136
        Me.Label3.Text = "Cod. Conto 1"
        '
        'txtCodConto2
        '
        Me.txtCodConto2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodConto2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodConto2.ForeColor = System.Drawing.Color.Black
        Me.txtCodConto2.Location = New System.Drawing.Point(113, 25)
        Me.txtCodConto2.Name = "txtCodConto2"
        Me.txtCodConto2.Size = New System.Drawing.Size(100, 22)
        Me.txtCodConto2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 134
        Me.Label2.Text = "Cod. Conto 1"
        '
        'txtCodConto1
        '
        Me.txtCodConto1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodConto1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodConto1.ForeColor = System.Drawing.Color.Black
        Me.txtCodConto1.Location = New System.Drawing.Point(7, 25)
        Me.txtCodConto1.Name = "txtCodConto1"
        Me.txtCodConto1.Size = New System.Drawing.Size(100, 22)
        Me.txtCodConto1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(524, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "Sezione Bilancio"
        '
        'cmbSezioneBilancio
        '
        Me.cmbSezioneBilancio.BackColor = System.Drawing.Color.Yellow
        Me.cmbSezioneBilancio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbSezioneBilancio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSezioneBilancio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSezioneBilancio.ForeColor = System.Drawing.Color.Black
        Me.cmbSezioneBilancio.FormattingEnabled = True
        Me.cmbSezioneBilancio.Items.AddRange(New Object() {"", "Economico", "Patrimoniale"})
        Me.cmbSezioneBilancio.Location = New System.Drawing.Point(524, 26)
        Me.cmbSezioneBilancio.Name = "cmbSezioneBilancio"
        Me.cmbSezioneBilancio.Size = New System.Drawing.Size(101, 21)
        Me.cmbSezioneBilancio.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(627, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "Tipologia"
        '
        'cmbTipologia
        '
        Me.cmbTipologia.BackColor = System.Drawing.Color.Yellow
        Me.cmbTipologia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipologia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipologia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipologia.ForeColor = System.Drawing.Color.Black
        Me.cmbTipologia.FormattingEnabled = True
        Me.cmbTipologia.Items.AddRange(New Object() {"", "Costo", "Ricavo", "Attività", "Passività"})
        Me.cmbTipologia.Location = New System.Drawing.Point(629, 26)
        Me.cmbTipologia.Name = "cmbTipologia"
        Me.cmbTipologia.Size = New System.Drawing.Size(88, 21)
        Me.cmbTipologia.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(219, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Descrizione Conto"
        '
        'txtFiltraPerDescrizione
        '
        Me.txtFiltraPerDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtFiltraPerDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltraPerDescrizione.ForeColor = System.Drawing.Color.Black
        Me.txtFiltraPerDescrizione.Location = New System.Drawing.Point(219, 25)
        Me.txtFiltraPerDescrizione.Name = "txtFiltraPerDescrizione"
        Me.txtFiltraPerDescrizione.Size = New System.Drawing.Size(301, 22)
        Me.txtFiltraPerDescrizione.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnEsci)
        Me.Panel4.Controls.Add(Me.btnModifica)
        Me.Panel4.Controls.Add(Me.btnScegli)
        Me.Panel4.Controls.Add(Me.btnDel)
        Me.Panel4.Controls.Add(Me.btnNuovo)
        Me.Panel4.Controls.Add(Me.chkMostraElementiNascosti)
        Me.Panel4.Location = New System.Drawing.Point(2, 596)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1028, 44)
        Me.Panel4.TabIndex = 725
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
        Me.btnEsci.Location = New System.Drawing.Point(922, 3)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 11
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'btnModifica
        '
        Me.btnModifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifica.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModifica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModifica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModifica.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModifica.ForeColor = System.Drawing.Color.Black
        Me.btnModifica.Image = My.Resources.Resources.w10_edit_property_32px
        Me.btnModifica.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModifica.Location = New System.Drawing.Point(822, 3)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(100, 36)
        Me.btnModifica.TabIndex = 10
        Me.btnModifica.Text = "Modifica"
        Me.btnModifica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModifica.UseVisualStyleBackColor = False
        '
        'btnScegli
        '
        Me.btnScegli.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScegli.BackColor = System.Drawing.Color.GhostWhite
        Me.btnScegli.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnScegli.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnScegli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScegli.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScegli.ForeColor = System.Drawing.Color.Black
        Me.btnScegli.Image = My.Resources.Resources.w10_checked_32px
        Me.btnScegli.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnScegli.Location = New System.Drawing.Point(522, 3)
        Me.btnScegli.Name = "btnScegli"
        Me.btnScegli.Size = New System.Drawing.Size(100, 36)
        Me.btnScegli.TabIndex = 7
        Me.btnScegli.Text = "Scegli"
        Me.btnScegli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnScegli.UseVisualStyleBackColor = False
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
        Me.btnDel.Location = New System.Drawing.Point(722, 3)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(100, 36)
        Me.btnDel.TabIndex = 9
        Me.btnDel.Text = "Elimina"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.UseVisualStyleBackColor = False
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
        Me.btnNuovo.Location = New System.Drawing.Point(622, 3)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 36)
        Me.btnNuovo.TabIndex = 8
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDTipoConto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDTipoConto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodConto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cod.Conto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descrizione"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "SezioneBilancio"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.HeaderText = "Sez.Bilancio"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Tipologia"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tipologia"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CodContropartita"
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cod. Contropartita"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CodContropartita"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cod. Contropartita"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "CodContropartita"
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cod. Contropartita"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.Width = 20
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Livello"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Livello"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "A"
        Me.DataGridViewTextBoxColumn10.HeaderText = "A"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 20
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "B"
        Me.DataGridViewTextBoxColumn11.HeaderText = "B"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 20
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "C"
        Me.DataGridViewTextBoxColumn12.HeaderText = "C"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 20
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "D"
        Me.DataGridViewTextBoxColumn13.HeaderText = "D"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 20
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Posizione"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Posizione"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'opzCheContieneDescrizione
        '
        Me.opzCheContieneDescrizione.AutoSize = True
        Me.opzCheContieneDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneDescrizione.Location = New System.Drawing.Point(425, 4)
        Me.opzCheContieneDescrizione.Name = "opzCheContieneDescrizione"
        Me.opzCheContieneDescrizione.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneDescrizione.TabIndex = 744
        Me.opzCheContieneDescrizione.Text = "che contiene"
        Me.opzCheContieneDescrizione.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerDescrizione
        '
        Me.opzCheIniziaPerDescrizione.AutoSize = True
        Me.opzCheIniziaPerDescrizione.Checked = True
        Me.opzCheIniziaPerDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheIniziaPerDescrizione.Location = New System.Drawing.Point(324, 4)
        Me.opzCheIniziaPerDescrizione.Name = "opzCheIniziaPerDescrizione"
        Me.opzCheIniziaPerDescrizione.Size = New System.Drawing.Size(93, 17)
        Me.opzCheIniziaPerDescrizione.TabIndex = 743
        Me.opzCheIniziaPerDescrizione.TabStop = True
        Me.opzCheIniziaPerDescrizione.Text = "che inizia per"
        Me.opzCheIniziaPerDescrizione.UseVisualStyleBackColor = True
        '
        'DlgTipoConto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(1034, 644)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.panFiltri)
        Me.Controls.Add(Me.dgGrid)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgTipoConto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contabilità - Tipologia Conto"
        CType(Me.dgGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panFiltri.ResumeLayout(False)
        Me.panFiltri.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgGrid As DataGridView
    Friend WithEvents IDUnitaMisuraDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents UMDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SSMATimeStampDataGridViewImageColumn As DataGridViewImageColumn
    Friend WithEvents panFiltri As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents txtFiltraPerDescrizione As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cmbTipologia As ComboBox
    Friend WithEvents chkMostraElementiNascosti As CheckBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnScegli As Button
    Friend WithEvents btnNuovo As Button
    Friend WithEvents btnDel As Button
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnModifica As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbSezioneBilancio As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCodConto1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCodConto2 As TextBox
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbLivelloB As ComboBox
    Friend WithEvents txtIDB As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cmbLivelloD As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cmbLivelloC As ComboBox
    Friend WithEvents txtIDD As TextBox
    Friend WithEvents txtIDC As TextBox
    Friend WithEvents chkFiltraLivelli As CheckBox
    Friend WithEvents IDTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents col_CodConto As DataGridViewTextBoxColumn
    Friend WithEvents CodConto1 As DataGridViewTextBoxColumn
    Friend WithEvents CodConto2 As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents colSezioneBilancio As DataGridViewTextBoxColumn
    Friend WithEvents Tipologia As DataGridViewTextBoxColumn
    Friend WithEvents CodContropartita As DataGridViewTextBoxColumn
    Friend WithEvents bitVisibile As DataGridViewCheckBoxColumn
    Friend WithEvents A As DataGridViewTextBoxColumn
    Friend WithEvents B As DataGridViewTextBoxColumn
    Friend WithEvents C As DataGridViewTextBoxColumn
    Friend WithEvents D As DataGridViewTextBoxColumn
    Friend WithEvents opzCheContieneDescrizione As RadioButton
    Friend WithEvents opzCheIniziaPerDescrizione As RadioButton
End Class
