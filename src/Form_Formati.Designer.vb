<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Formati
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Formati))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnInserisci = New System.Windows.Forms.Button()
        Me.btnNuovo = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.lblInsDichiarazione = New System.Windows.Forms.Label()
        Me.btnGeneraFormato = New System.Windows.Forms.Button()
        Me.txtPeso = New System.Windows.Forms.TextBox()
        Me.txtAltezza = New System.Windows.Forms.TextBox()
        Me.txtLunghezza = New System.Windows.Forms.TextBox()
        Me.txtProfondità = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnUmPeso = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnUmDimensione = New System.Windows.Forms.Button()
        Me.PanNewFormato = New System.Windows.Forms.Panel()
        Me.txtDiametro = New System.Windows.Forms.TextBox()
        Me.lblDiametro = New System.Windows.Forms.Label()
        Me.cmbUmDimensione = New System.Windows.Forms.ComboBox()
        Me.cmbUmPeso = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgFormati = New System.Windows.Forms.DataGridView()
        Me.col_edit = New System.Windows.Forms.DataGridViewImageColumn()
        Me.col_elimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_IDFormato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Peso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_UmPeso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Lunghezza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Profondità = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Altezza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Diametro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_UmDimensione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtIDArticolo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.PanNewFormato.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgFormati, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.txtIDArticolo)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.btnInserisci)
        Me.Panel2.Controls.Add(Me.btnNuovo)
        Me.Panel2.Controls.Add(Me.btnEsci)
        Me.Panel2.Location = New System.Drawing.Point(4, 398)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1004, 45)
        Me.Panel2.TabIndex = 965
        '
        'btnInserisci
        '
        Me.btnInserisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInserisci.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInserisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInserisci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInserisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInserisci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisci.ForeColor = System.Drawing.Color.Black
        Me.btnInserisci.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnInserisci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInserisci.Location = New System.Drawing.Point(701, 4)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(100, 36)
        Me.btnInserisci.TabIndex = 3
        Me.btnInserisci.Text = "Seleziona"
        Me.btnInserisci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnInserisci.UseVisualStyleBackColor = False
        Me.btnInserisci.Visible = False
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
        Me.btnNuovo.Location = New System.Drawing.Point(801, 4)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(100, 36)
        Me.btnNuovo.TabIndex = 2
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuovo.UseVisualStyleBackColor = False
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
        Me.btnEsci.Image = My.Resources.Resources.w10_export_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(901, 4)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 1
        Me.btnEsci.Text = "Esci"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'lblInsDichiarazione
        '
        Me.lblInsDichiarazione.AutoSize = True
        Me.lblInsDichiarazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblInsDichiarazione.ForeColor = System.Drawing.Color.Black
        Me.lblInsDichiarazione.Location = New System.Drawing.Point(795, 36)
        Me.lblInsDichiarazione.Name = "lblInsDichiarazione"
        Me.lblInsDichiarazione.Size = New System.Drawing.Size(44, 13)
        Me.lblInsDichiarazione.TabIndex = 925
        Me.lblInsDichiarazione.Text = "Genera"
        Me.lblInsDichiarazione.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnGeneraFormato
        '
        Me.btnGeneraFormato.BackColor = System.Drawing.Color.GhostWhite
        Me.btnGeneraFormato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGeneraFormato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGeneraFormato.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneraFormato.Image = My.Resources.Resources.w10_insert_32px
        Me.btnGeneraFormato.Location = New System.Drawing.Point(738, 54)
        Me.btnGeneraFormato.Name = "btnGeneraFormato"
        Me.btnGeneraFormato.Size = New System.Drawing.Size(159, 31)
        Me.btnGeneraFormato.TabIndex = 9
        Me.btnGeneraFormato.UseVisualStyleBackColor = False
        '
        'txtPeso
        '
        Me.txtPeso.BackColor = System.Drawing.Color.White
        Me.txtPeso.Location = New System.Drawing.Point(17, 58)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Size = New System.Drawing.Size(83, 22)
        Me.txtPeso.TabIndex = 0
        Me.txtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAltezza
        '
        Me.txtAltezza.BackColor = System.Drawing.Color.White
        Me.txtAltezza.Location = New System.Drawing.Point(416, 58)
        Me.txtAltezza.Name = "txtAltezza"
        Me.txtAltezza.Size = New System.Drawing.Size(83, 22)
        Me.txtAltezza.TabIndex = 5
        Me.txtAltezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLunghezza
        '
        Me.txtLunghezza.BackColor = System.Drawing.Color.White
        Me.txtLunghezza.Location = New System.Drawing.Point(238, 58)
        Me.txtLunghezza.Name = "txtLunghezza"
        Me.txtLunghezza.Size = New System.Drawing.Size(83, 22)
        Me.txtLunghezza.TabIndex = 3
        Me.txtLunghezza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtProfondità
        '
        Me.txtProfondità.BackColor = System.Drawing.Color.White
        Me.txtProfondità.Location = New System.Drawing.Point(327, 58)
        Me.txtProfondità.Name = "txtProfondità"
        Me.txtProfondità.Size = New System.Drawing.Size(83, 22)
        Me.txtProfondità.TabIndex = 4
        Me.txtProfondità.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(116, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 928
        Me.Label2.Text = "U.M. Peso"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(43, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 928
        Me.Label3.Text = "Peso"
        '
        'btnUmPeso
        '
        Me.btnUmPeso.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUmPeso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUmPeso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUmPeso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUmPeso.Image = My.Resources.Resources.w10_search_25px
        Me.btnUmPeso.Location = New System.Drawing.Point(190, 54)
        Me.btnUmPeso.Name = "btnUmPeso"
        Me.btnUmPeso.Size = New System.Drawing.Size(30, 30)
        Me.btnUmPeso.TabIndex = 2
        Me.btnUmPeso.TabStop = False
        Me.btnUmPeso.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(427, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 928
        Me.Label4.Text = "Altezza (H)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(241, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 928
        Me.Label5.Text = "Lunghezza (L)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(331, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 928
        Me.Label6.Text = "Profondità (I)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(607, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 928
        Me.Label7.Text = "U.M. Misure"
        '
        'btnUmDimensione
        '
        Me.btnUmDimensione.BackColor = System.Drawing.Color.GhostWhite
        Me.btnUmDimensione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUmDimensione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUmDimensione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUmDimensione.Image = My.Resources.Resources.w10_search_25px
        Me.btnUmDimensione.Location = New System.Drawing.Point(695, 54)
        Me.btnUmDimensione.Name = "btnUmDimensione"
        Me.btnUmDimensione.Size = New System.Drawing.Size(30, 30)
        Me.btnUmDimensione.TabIndex = 8
        Me.btnUmDimensione.TabStop = False
        Me.btnUmDimensione.UseVisualStyleBackColor = False
        '
        'PanNewFormato
        '
        Me.PanNewFormato.BackColor = System.Drawing.SystemColors.Control
        Me.PanNewFormato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanNewFormato.Controls.Add(Me.txtDiametro)
        Me.PanNewFormato.Controls.Add(Me.lblDiametro)
        Me.PanNewFormato.Controls.Add(Me.cmbUmDimensione)
        Me.PanNewFormato.Controls.Add(Me.cmbUmPeso)
        Me.PanNewFormato.Controls.Add(Me.Label8)
        Me.PanNewFormato.Controls.Add(Me.btnGeneraFormato)
        Me.PanNewFormato.Controls.Add(Me.btnUmDimensione)
        Me.PanNewFormato.Controls.Add(Me.lblInsDichiarazione)
        Me.PanNewFormato.Controls.Add(Me.btnUmPeso)
        Me.PanNewFormato.Controls.Add(Me.txtPeso)
        Me.PanNewFormato.Controls.Add(Me.Label3)
        Me.PanNewFormato.Controls.Add(Me.Label7)
        Me.PanNewFormato.Controls.Add(Me.txtAltezza)
        Me.PanNewFormato.Controls.Add(Me.Label6)
        Me.PanNewFormato.Controls.Add(Me.txtLunghezza)
        Me.PanNewFormato.Controls.Add(Me.Label5)
        Me.PanNewFormato.Controls.Add(Me.txtProfondità)
        Me.PanNewFormato.Controls.Add(Me.Label4)
        Me.PanNewFormato.Controls.Add(Me.Label2)
        Me.PanNewFormato.ForeColor = System.Drawing.Color.Black
        Me.PanNewFormato.Location = New System.Drawing.Point(4, 5)
        Me.PanNewFormato.Name = "PanNewFormato"
        Me.PanNewFormato.Size = New System.Drawing.Size(1004, 90)
        Me.PanNewFormato.TabIndex = 930
        '
        'txtDiametro
        '
        Me.txtDiametro.BackColor = System.Drawing.Color.White
        Me.txtDiametro.Location = New System.Drawing.Point(505, 58)
        Me.txtDiametro.Name = "txtDiametro"
        Me.txtDiametro.Size = New System.Drawing.Size(83, 22)
        Me.txtDiametro.TabIndex = 6
        Me.txtDiametro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDiametro
        '
        Me.lblDiametro.AutoSize = True
        Me.lblDiametro.ForeColor = System.Drawing.Color.Black
        Me.lblDiametro.Location = New System.Drawing.Point(513, 42)
        Me.lblDiametro.Name = "lblDiametro"
        Me.lblDiametro.Size = New System.Drawing.Size(66, 13)
        Me.lblDiametro.TabIndex = 934
        Me.lblDiametro.Text = "Diametro Ø"
        '
        'cmbUmDimensione
        '
        Me.cmbUmDimensione.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUmDimensione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUmDimensione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUmDimensione.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUmDimensione.FormattingEnabled = True
        Me.cmbUmDimensione.Location = New System.Drawing.Point(594, 58)
        Me.cmbUmDimensione.MaxLength = 10
        Me.cmbUmDimensione.Name = "cmbUmDimensione"
        Me.cmbUmDimensione.Size = New System.Drawing.Size(94, 23)
        Me.cmbUmDimensione.TabIndex = 7
        '
        'cmbUmPeso
        '
        Me.cmbUmPeso.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cmbUmPeso.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbUmPeso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbUmPeso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUmPeso.FormattingEnabled = True
        Me.cmbUmPeso.Location = New System.Drawing.Point(104, 58)
        Me.cmbUmPeso.Name = "cmbUmPeso"
        Me.cmbUmPeso.Size = New System.Drawing.Size(83, 23)
        Me.cmbUmPeso.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 20)
        Me.Label8.TabIndex = 930
        Me.Label8.Text = "Nuovo formato"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.dgFormati)
        Me.Panel4.Location = New System.Drawing.Point(4, 102)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1004, 289)
        Me.Panel4.TabIndex = 931
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(806, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 233)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "L = lunghezza corrispondente al lato più grande" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "l = profondità corris" & _
    "pondente al lato intermedio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "H = altezza del lato più piccolo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ø = diametro"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 20)
        Me.Label9.TabIndex = 931
        Me.Label9.Text = "Elenco formati"
        '
        'dgFormati
        '
        Me.dgFormati.AllowUserToAddRows = False
        Me.dgFormati.BackgroundColor = System.Drawing.Color.White
        Me.dgFormati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFormati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_IDFormato, Me.col_Peso, Me.col_UmPeso, Me.col_Lunghezza, Me.col_Profondità, Me.col_Altezza, Me.col_Diametro, Me.col_UmDimensione, Me.col_edit, Me.col_elimina})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgFormati.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgFormati.Location = New System.Drawing.Point(14, 37)
        Me.dgFormati.Name = "dgFormati"
        Me.dgFormati.ReadOnly = True
        Me.dgFormati.RowHeadersWidth = 30
        Me.dgFormati.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFormati.Size = New System.Drawing.Size(786, 233)
        Me.dgFormati.TabIndex = 926
        '
        'col_edit
        '
        Me.col_edit.HeaderText = "Modifica"
        Me.col_edit.Image = My.Resources.Resources.edita_InRiga
        Me.col_edit.Name = "col_edit"
        Me.col_edit.ReadOnly = True
        '
        'col_elimina
        '
        Me.col_elimina.HeaderText = "Elimina"
        Me.col_elimina.Image = My.Resources.Resources.img_del_in_dg
        Me.col_elimina.Name = "col_elimina"
        Me.col_elimina.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDFormato"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDFormato"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Peso"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Peso"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "UmPeso"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "U.M. Peso"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Altezza"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Altezza"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Larghezza"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Larghezza"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Profondità"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Profondità"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "UmDimensione"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "U.M. Dimensione"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "UmDimensione"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn8.HeaderText = "U.M. Misure"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'col_IDFormato
        '
        Me.col_IDFormato.DataPropertyName = "IDFormato"
        Me.col_IDFormato.HeaderText = "IDFormato"
        Me.col_IDFormato.Name = "col_IDFormato"
        Me.col_IDFormato.ReadOnly = True
        Me.col_IDFormato.Visible = False
        '
        'col_Peso
        '
        Me.col_Peso.DataPropertyName = "Peso"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.col_Peso.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_Peso.HeaderText = "Peso"
        Me.col_Peso.Name = "col_Peso"
        Me.col_Peso.ReadOnly = True
        '
        'col_UmPeso
        '
        Me.col_UmPeso.DataPropertyName = "UmPeso"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.col_UmPeso.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_UmPeso.HeaderText = "U.M. Peso"
        Me.col_UmPeso.Name = "col_UmPeso"
        Me.col_UmPeso.ReadOnly = True
        '
        'col_Lunghezza
        '
        Me.col_Lunghezza.DataPropertyName = "Lunghezza"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.col_Lunghezza.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Lunghezza.HeaderText = "L"
        Me.col_Lunghezza.Name = "col_Lunghezza"
        Me.col_Lunghezza.ReadOnly = True
        Me.col_Lunghezza.Width = 60
        '
        'col_Profondità
        '
        Me.col_Profondità.DataPropertyName = "Profondità"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.col_Profondità.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_Profondità.HeaderText = "I"
        Me.col_Profondità.Name = "col_Profondità"
        Me.col_Profondità.ReadOnly = True
        Me.col_Profondità.Width = 60
        '
        'col_Altezza
        '
        Me.col_Altezza.DataPropertyName = "Altezza"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.col_Altezza.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_Altezza.HeaderText = "H"
        Me.col_Altezza.Name = "col_Altezza"
        Me.col_Altezza.ReadOnly = True
        Me.col_Altezza.Width = 60
        '
        'col_Diametro
        '
        Me.col_Diametro.DataPropertyName = "Diametro"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.col_Diametro.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_Diametro.HeaderText = "Ø"
        Me.col_Diametro.Name = "col_Diametro"
        Me.col_Diametro.ReadOnly = True
        Me.col_Diametro.Width = 60
        '
        'col_UmDimensione
        '
        Me.col_UmDimensione.DataPropertyName = "UmDimensione"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.col_UmDimensione.DefaultCellStyle = DataGridViewCellStyle15
        Me.col_UmDimensione.HeaderText = "U.M. Misure"
        Me.col_UmDimensione.Name = "col_UmDimensione"
        Me.col_UmDimensione.ReadOnly = True
        '
        'txtIDArticolo
        '
        Me.txtIDArticolo.Location = New System.Drawing.Point(78, 13)
        Me.txtIDArticolo.Name = "txtIDArticolo"
        Me.txtIDArticolo.Size = New System.Drawing.Size(57, 22)
        Me.txtIDArticolo.TabIndex = 929
        Me.txtIDArticolo.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 930
        Me.Label10.Text = "IDArticolo"
        Me.Label10.Visible = False
        '
        'Form_Formati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1010, 448)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanNewFormato)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_Formati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Formati"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanNewFormato.ResumeLayout(False)
        Me.PanNewFormato.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dgFormati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents btnEsci As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtProfondità As TextBox
    Friend WithEvents txtLunghezza As TextBox
    Friend WithEvents txtAltezza As TextBox
    Friend WithEvents txtPeso As TextBox
    Friend WithEvents lblInsDichiarazione As Label
    Friend WithEvents btnGeneraFormato As Button
    Friend WithEvents btnUmPeso As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents btnUmDimensione As Button
    Friend WithEvents PanNewFormato As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents cmbUmPeso As ComboBox
    Friend WithEvents cmbUmDimensione As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents dgFormati As DataGridView
    Friend WithEvents txtDiametro As TextBox
    Friend WithEvents lblDiametro As Label
    Friend WithEvents btnInserisci As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents col_IDFormato As DataGridViewTextBoxColumn
    Friend WithEvents col_Peso As DataGridViewTextBoxColumn
    Friend WithEvents col_UmPeso As DataGridViewTextBoxColumn
    Friend WithEvents col_Lunghezza As DataGridViewTextBoxColumn
    Friend WithEvents col_Profondità As DataGridViewTextBoxColumn
    Friend WithEvents col_Altezza As DataGridViewTextBoxColumn
    Friend WithEvents col_Diametro As DataGridViewTextBoxColumn
    Friend WithEvents col_UmDimensione As DataGridViewTextBoxColumn
    Friend WithEvents col_edit As DataGridViewImageColumn
    Friend WithEvents col_elimina As DataGridViewImageColumn
    Friend WithEvents txtIDArticolo As TextBox
    Friend WithEvents Label10 As Label
End Class
