<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class Form_SituazioneLottiSeriali
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SituazioneLottiSeriali))
        Me.PanRicerche = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cmbFornitore = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opzCheiniziaPer_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.opzUgualeA_SerialeLotto = New System.Windows.Forms.RadioButton()
        Me.txtLottoSeriale = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmbCategoria = New System.Windows.Forms.ComboBox()
        Me.txtIDCategoria = New System.Windows.Forms.TextBox()
        Me.BoxScadenzeLotti = New System.Windows.Forms.GroupBox()
        Me.chkGiacMagg_di_zero = New System.Windows.Forms.CheckBox()
        Me.opzCheScadonoIl = New System.Windows.Forms.RadioButton()
        Me.dteDataScadFissa = New System.Windows.Forms.DateTimePicker()
        Me.txtDataScadenzaFIssa = New System.Windows.Forms.MaskedTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.opzScaduti = New System.Windows.Forms.RadioButton()
        Me.opzNessunFiltroScad = New System.Windows.Forms.RadioButton()
        Me.opzConScadenzaEntroIl = New System.Windows.Forms.RadioButton()
        Me.dteDataScad = New System.Windows.Forms.DateTimePicker()
        Me.opzInScadTra = New System.Windows.Forms.RadioButton()
        Me.txtDataScadenza = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumGGAllaScad = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.panOpzFiltraCodArt = New System.Windows.Forms.Panel()
        Me.opzCheContieneCodArt = New System.Windows.Forms.RadioButton()
        Me.opzCheIniziaPerCodArt = New System.Windows.Forms.RadioButton()
        Me.txtCodArticolo = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opzArtLottiEScadenze = New System.Windows.Forms.RadioButton()
        Me.opzArtNumSeriali = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.opzCheiniziaPerDescr = New System.Windows.Forms.RadioButton()
        Me.opzCheContieneDescr = New System.Windows.Forms.RadioButton()
        Me.dgSerialiLotti = New System.Windows.Forms.DataGridView()
        Me.IDArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodiceArticolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDcategorie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._SerialeLotto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Scadenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataProdLotto_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Caricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Scaricato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Causale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Fornitore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialeLottoPadre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnTrace = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.txtTotGiacenza = New System.Windows.Forms.Label()
        Me.lblTotgiacenza = New System.Windows.Forms.Label()
        Me.txtTotcaricato = New System.Windows.Forms.Label()
        Me.txtTotScaricato = New System.Windows.Forms.Label()
        Me.lblTotcaricato = New System.Windows.Forms.Label()
        Me.lblTotScaricato = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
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
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanRicerche.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.BoxScadenzeLotti.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.panOpzFiltraCodArt.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgSerialiLotti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanRicerche
        '
        Me.PanRicerche.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanRicerche.BackColor = System.Drawing.SystemColors.Control
        Me.PanRicerche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanRicerche.Controls.Add(Me.GroupBox6)
        Me.PanRicerche.Controls.Add(Me.GroupBox1)
        Me.PanRicerche.Controls.Add(Me.GroupBox5)
        Me.PanRicerche.Controls.Add(Me.BoxScadenzeLotti)
        Me.PanRicerche.Controls.Add(Me.GroupBox4)
        Me.PanRicerche.Controls.Add(Me.GroupBox2)
        Me.PanRicerche.Controls.Add(Me.GroupBox3)
        Me.PanRicerche.Location = New System.Drawing.Point(1, 2)
        Me.PanRicerche.Name = "PanRicerche"
        Me.PanRicerche.Size = New System.Drawing.Size(288, 585)
        Me.PanRicerche.TabIndex = 501
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbFornitore)
        Me.GroupBox6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(3, 505)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(270, 73)
        Me.GroupBox6.TabIndex = 602
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ultimo Fornitore"
        '
        'cmbFornitore
        '
        Me.cmbFornitore.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbFornitore.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbFornitore.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbFornitore.FormattingEnabled = True
        Me.cmbFornitore.Location = New System.Drawing.Point(6, 33)
        Me.cmbFornitore.Name = "cmbFornitore"
        Me.cmbFornitore.Size = New System.Drawing.Size(230, 21)
        Me.cmbFornitore.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.txtLottoSeriale)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(3, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(270, 73)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lotti \ Seriali"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.opzCheiniziaPer_SerialeLotto)
        Me.Panel5.Controls.Add(Me.opzUgualeA_SerialeLotto)
        Me.Panel5.Location = New System.Drawing.Point(6, 42)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(230, 25)
        Me.Panel5.TabIndex = 733
        '
        'opzCheiniziaPer_SerialeLotto
        '
        Me.opzCheiniziaPer_SerialeLotto.AutoSize = True
        Me.opzCheiniziaPer_SerialeLotto.Checked = True
        Me.opzCheiniziaPer_SerialeLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPer_SerialeLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPer_SerialeLotto.Location = New System.Drawing.Point(6, 4)
        Me.opzCheiniziaPer_SerialeLotto.Name = "opzCheiniziaPer_SerialeLotto"
        Me.opzCheiniziaPer_SerialeLotto.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPer_SerialeLotto.TabIndex = 2
        Me.opzCheiniziaPer_SerialeLotto.TabStop = True
        Me.opzCheiniziaPer_SerialeLotto.Text = "che inizia per..."
        Me.opzCheiniziaPer_SerialeLotto.UseVisualStyleBackColor = True
        '
        'opzUgualeA_SerialeLotto
        '
        Me.opzUgualeA_SerialeLotto.AutoSize = True
        Me.opzUgualeA_SerialeLotto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzUgualeA_SerialeLotto.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzUgualeA_SerialeLotto.Location = New System.Drawing.Point(115, 4)
        Me.opzUgualeA_SerialeLotto.Name = "opzUgualeA_SerialeLotto"
        Me.opzUgualeA_SerialeLotto.Size = New System.Drawing.Size(79, 17)
        Me.opzUgualeA_SerialeLotto.TabIndex = 3
        Me.opzUgualeA_SerialeLotto.Text = "uguale a..."
        Me.opzUgualeA_SerialeLotto.UseVisualStyleBackColor = True
        '
        'txtLottoSeriale
        '
        Me.txtLottoSeriale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtLottoSeriale.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtLottoSeriale.Location = New System.Drawing.Point(6, 19)
        Me.txtLottoSeriale.Name = "txtLottoSeriale"
        Me.txtLottoSeriale.Size = New System.Drawing.Size(230, 22)
        Me.txtLottoSeriale.TabIndex = 6
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmbCategoria)
        Me.GroupBox5.Controls.Add(Me.txtIDCategoria)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(3, 428)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(270, 73)
        Me.GroupBox5.TabIndex = 601
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Categoria"
        '
        'cmbCategoria
        '
        Me.cmbCategoria.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategoria.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbCategoria.FormattingEnabled = True
        Me.cmbCategoria.Location = New System.Drawing.Point(6, 30)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Size = New System.Drawing.Size(230, 21)
        Me.cmbCategoria.TabIndex = 5
        '
        'txtIDCategoria
        '
        Me.txtIDCategoria.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtIDCategoria.Location = New System.Drawing.Point(236, 29)
        Me.txtIDCategoria.Name = "txtIDCategoria"
        Me.txtIDCategoria.Size = New System.Drawing.Size(22, 22)
        Me.txtIDCategoria.TabIndex = 728
        Me.txtIDCategoria.Visible = False
        '
        'BoxScadenzeLotti
        '
        Me.BoxScadenzeLotti.Controls.Add(Me.chkGiacMagg_di_zero)
        Me.BoxScadenzeLotti.Controls.Add(Me.opzCheScadonoIl)
        Me.BoxScadenzeLotti.Controls.Add(Me.dteDataScadFissa)
        Me.BoxScadenzeLotti.Controls.Add(Me.txtDataScadenzaFIssa)
        Me.BoxScadenzeLotti.Controls.Add(Me.Button1)
        Me.BoxScadenzeLotti.Controls.Add(Me.opzScaduti)
        Me.BoxScadenzeLotti.Controls.Add(Me.opzNessunFiltroScad)
        Me.BoxScadenzeLotti.Controls.Add(Me.opzConScadenzaEntroIl)
        Me.BoxScadenzeLotti.Controls.Add(Me.dteDataScad)
        Me.BoxScadenzeLotti.Controls.Add(Me.opzInScadTra)
        Me.BoxScadenzeLotti.Controls.Add(Me.txtDataScadenza)
        Me.BoxScadenzeLotti.Controls.Add(Me.Label4)
        Me.BoxScadenzeLotti.Controls.Add(Me.txtNumGGAllaScad)
        Me.BoxScadenzeLotti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.BoxScadenzeLotti.ForeColor = System.Drawing.Color.Black
        Me.BoxScadenzeLotti.Location = New System.Drawing.Point(3, 50)
        Me.BoxScadenzeLotti.Name = "BoxScadenzeLotti"
        Me.BoxScadenzeLotti.Size = New System.Drawing.Size(269, 143)
        Me.BoxScadenzeLotti.TabIndex = 8
        Me.BoxScadenzeLotti.TabStop = False
        Me.BoxScadenzeLotti.Text = "Scadenze"
        '
        'chkGiacMagg_di_zero
        '
        Me.chkGiacMagg_di_zero.AutoSize = True
        Me.chkGiacMagg_di_zero.Checked = True
        Me.chkGiacMagg_di_zero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGiacMagg_di_zero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkGiacMagg_di_zero.Location = New System.Drawing.Point(155, 114)
        Me.chkGiacMagg_di_zero.Name = "chkGiacMagg_di_zero"
        Me.chkGiacMagg_di_zero.Size = New System.Drawing.Size(92, 17)
        Me.chkGiacMagg_di_zero.TabIndex = 732
        Me.chkGiacMagg_di_zero.Text = "Giacenza > 0"
        Me.chkGiacMagg_di_zero.UseVisualStyleBackColor = True
        Me.chkGiacMagg_di_zero.Visible = False
        '
        'opzCheScadonoIl
        '
        Me.opzCheScadonoIl.AutoSize = True
        Me.opzCheScadonoIl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheScadonoIl.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheScadonoIl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzCheScadonoIl.Location = New System.Drawing.Point(8, 85)
        Me.opzCheScadonoIl.Name = "opzCheScadonoIl"
        Me.opzCheScadonoIl.Size = New System.Drawing.Size(102, 17)
        Me.opzCheScadonoIl.TabIndex = 7
        Me.opzCheScadonoIl.Text = "che scadono il:"
        Me.opzCheScadonoIl.UseVisualStyleBackColor = True
        '
        'dteDataScadFissa
        '
        Me.dteDataScadFissa.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScadFissa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataScadFissa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataScadFissa.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScadFissa.Location = New System.Drawing.Point(218, 82)
        Me.dteDataScadFissa.Name = "dteDataScadFissa"
        Me.dteDataScadFissa.Size = New System.Drawing.Size(17, 22)
        Me.dteDataScadFissa.TabIndex = 731
        Me.dteDataScadFissa.TabStop = False
        '
        'txtDataScadenzaFIssa
        '
        Me.txtDataScadenzaFIssa.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDataScadenzaFIssa.Location = New System.Drawing.Point(144, 82)
        Me.txtDataScadenzaFIssa.Mask = "00/00/0000"
        Me.txtDataScadenzaFIssa.Name = "txtDataScadenzaFIssa"
        Me.txtDataScadenzaFIssa.Size = New System.Drawing.Size(91, 22)
        Me.txtDataScadenzaFIssa.TabIndex = 8
        Me.txtDataScadenzaFIssa.ValidatingType = GetType(Date)
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Button1.Location = New System.Drawing.Point(204, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(34, 23)
        Me.Button1.TabIndex = 729
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'opzScaduti
        '
        Me.opzScaduti.AutoSize = True
        Me.opzScaduti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzScaduti.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzScaduti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzScaduti.Location = New System.Drawing.Point(8, 114)
        Me.opzScaduti.Name = "opzScaduti"
        Me.opzScaduti.Size = New System.Drawing.Size(63, 17)
        Me.opzScaduti.TabIndex = 9
        Me.opzScaduti.Text = "Scaduti"
        Me.opzScaduti.UseVisualStyleBackColor = True
        '
        'opzNessunFiltroScad
        '
        Me.opzNessunFiltroScad.AutoSize = True
        Me.opzNessunFiltroScad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNessunFiltroScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzNessunFiltroScad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzNessunFiltroScad.Location = New System.Drawing.Point(86, 114)
        Me.opzNessunFiltroScad.Name = "opzNessunFiltroScad"
        Me.opzNessunFiltroScad.Size = New System.Drawing.Size(48, 17)
        Me.opzNessunFiltroScad.TabIndex = 10
        Me.opzNessunFiltroScad.Text = "Tutti"
        Me.opzNessunFiltroScad.UseVisualStyleBackColor = True
        '
        'opzConScadenzaEntroIl
        '
        Me.opzConScadenzaEntroIl.AutoSize = True
        Me.opzConScadenzaEntroIl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzConScadenzaEntroIl.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzConScadenzaEntroIl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opzConScadenzaEntroIl.Location = New System.Drawing.Point(8, 56)
        Me.opzConScadenzaEntroIl.Name = "opzConScadenzaEntroIl"
        Me.opzConScadenzaEntroIl.Size = New System.Drawing.Size(133, 17)
        Me.opzConScadenzaEntroIl.TabIndex = 5
        Me.opzConScadenzaEntroIl.Text = "che scadono entro il:"
        Me.opzConScadenzaEntroIl.UseVisualStyleBackColor = True
        '
        'dteDataScad
        '
        Me.dteDataScad.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDataScad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dteDataScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.dteDataScad.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteDataScad.Location = New System.Drawing.Point(218, 53)
        Me.dteDataScad.Name = "dteDataScad"
        Me.dteDataScad.Size = New System.Drawing.Size(17, 22)
        Me.dteDataScad.TabIndex = 661
        Me.dteDataScad.TabStop = False
        '
        'opzInScadTra
        '
        Me.opzInScadTra.AutoSize = True
        Me.opzInScadTra.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzInScadTra.Checked = True
        Me.opzInScadTra.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzInScadTra.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzInScadTra.ForeColor = System.Drawing.Color.White
        Me.opzInScadTra.Location = New System.Drawing.Point(8, 27)
        Me.opzInScadTra.Name = "opzInScadTra"
        Me.opzInScadTra.Size = New System.Drawing.Size(105, 17)
        Me.opzInScadTra.TabIndex = 1
        Me.opzInScadTra.TabStop = True
        Me.opzInScadTra.Text = "In scadenza tra:"
        Me.opzInScadTra.UseVisualStyleBackColor = False
        '
        'txtDataScadenza
        '
        Me.txtDataScadenza.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDataScadenza.Location = New System.Drawing.Point(144, 53)
        Me.txtDataScadenza.Mask = "00/00/0000"
        Me.txtDataScadenza.Name = "txtDataScadenza"
        Me.txtDataScadenza.Size = New System.Drawing.Size(91, 22)
        Me.txtDataScadenza.TabIndex = 6
        Me.txtDataScadenza.ValidatingType = GetType(Date)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(141, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 671
        Me.Label4.Text = "N° giorni"
        '
        'txtNumGGAllaScad
        '
        Me.txtNumGGAllaScad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtNumGGAllaScad.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtNumGGAllaScad.Location = New System.Drawing.Point(144, 24)
        Me.txtNumGGAllaScad.Name = "txtNumGGAllaScad"
        Me.txtNumGGAllaScad.Size = New System.Drawing.Size(51, 22)
        Me.txtNumGGAllaScad.TabIndex = 4
        Me.txtNumGGAllaScad.Text = "10"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.panOpzFiltraCodArt)
        Me.GroupBox4.Controls.Add(Me.txtCodArticolo)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(3, 351)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(270, 73)
        Me.GroupBox4.TabIndex = 600
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cod. Articolo"
        '
        'panOpzFiltraCodArt
        '
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheContieneCodArt)
        Me.panOpzFiltraCodArt.Controls.Add(Me.opzCheIniziaPerCodArt)
        Me.panOpzFiltraCodArt.Location = New System.Drawing.Point(7, 44)
        Me.panOpzFiltraCodArt.Name = "panOpzFiltraCodArt"
        Me.panOpzFiltraCodArt.Size = New System.Drawing.Size(230, 24)
        Me.panOpzFiltraCodArt.TabIndex = 735
        '
        'opzCheContieneCodArt
        '
        Me.opzCheContieneCodArt.AutoSize = True
        Me.opzCheContieneCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneCodArt.Location = New System.Drawing.Point(115, 3)
        Me.opzCheContieneCodArt.Name = "opzCheContieneCodArt"
        Me.opzCheContieneCodArt.Size = New System.Drawing.Size(91, 17)
        Me.opzCheContieneCodArt.TabIndex = 740
        Me.opzCheContieneCodArt.Text = "che contiene"
        Me.opzCheContieneCodArt.UseVisualStyleBackColor = True
        '
        'opzCheIniziaPerCodArt
        '
        Me.opzCheIniziaPerCodArt.AutoSize = True
        Me.opzCheIniziaPerCodArt.Checked = True
        Me.opzCheIniziaPerCodArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheIniziaPerCodArt.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheIniziaPerCodArt.Location = New System.Drawing.Point(6, 3)
        Me.opzCheIniziaPerCodArt.Name = "opzCheIniziaPerCodArt"
        Me.opzCheIniziaPerCodArt.Size = New System.Drawing.Size(102, 17)
        Me.opzCheIniziaPerCodArt.TabIndex = 739
        Me.opzCheIniziaPerCodArt.TabStop = True
        Me.opzCheIniziaPerCodArt.Text = "che inizia per..."
        Me.opzCheIniziaPerCodArt.UseVisualStyleBackColor = True
        '
        'txtCodArticolo
        '
        Me.txtCodArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCodArticolo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtCodArticolo.Location = New System.Drawing.Point(6, 21)
        Me.txtCodArticolo.Name = "txtCodArticolo"
        Me.txtCodArticolo.Size = New System.Drawing.Size(230, 22)
        Me.txtCodArticolo.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opzArtLottiEScadenze)
        Me.GroupBox2.Controls.Add(Me.opzArtNumSeriali)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(269, 40)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipologia Articolo"
        '
        'opzArtLottiEScadenze
        '
        Me.opzArtLottiEScadenze.AutoSize = True
        Me.opzArtLottiEScadenze.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzArtLottiEScadenze.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.opzArtLottiEScadenze.Checked = True
        Me.opzArtLottiEScadenze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzArtLottiEScadenze.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzArtLottiEScadenze.ForeColor = System.Drawing.Color.White
        Me.opzArtLottiEScadenze.Location = New System.Drawing.Point(8, 16)
        Me.opzArtLottiEScadenze.Name = "opzArtLottiEScadenze"
        Me.opzArtLottiEScadenze.Size = New System.Drawing.Size(108, 17)
        Me.opzArtLottiEScadenze.TabIndex = 1
        Me.opzArtLottiEScadenze.TabStop = True
        Me.opzArtLottiEScadenze.Text = "Lotti e Scadenze"
        Me.opzArtLottiEScadenze.UseVisualStyleBackColor = False
        '
        'opzArtNumSeriali
        '
        Me.opzArtNumSeriali.AutoSize = True
        Me.opzArtNumSeriali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzArtNumSeriali.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzArtNumSeriali.Location = New System.Drawing.Point(144, 16)
        Me.opzArtNumSeriali.Name = "opzArtNumSeriali"
        Me.opzArtNumSeriali.Size = New System.Drawing.Size(96, 17)
        Me.opzArtNumSeriali.TabIndex = 2
        Me.opzArtNumSeriali.Text = "Numeri Seriali"
        Me.opzArtNumSeriali.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtDescrizione)
        Me.GroupBox3.Controls.Add(Me.opzCheiniziaPerDescr)
        Me.GroupBox3.Controls.Add(Me.opzCheContieneDescr)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(3, 274)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(270, 73)
        Me.GroupBox3.TabIndex = 599
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Descrizione Articolo"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtDescrizione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtDescrizione.Location = New System.Drawing.Point(6, 21)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(230, 22)
        Me.txtDescrizione.TabIndex = 3
        '
        'opzCheiniziaPerDescr
        '
        Me.opzCheiniziaPerDescr.AutoSize = True
        Me.opzCheiniziaPerDescr.Checked = True
        Me.opzCheiniziaPerDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheiniziaPerDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheiniziaPerDescr.Location = New System.Drawing.Point(12, 49)
        Me.opzCheiniziaPerDescr.Name = "opzCheiniziaPerDescr"
        Me.opzCheiniziaPerDescr.Size = New System.Drawing.Size(102, 17)
        Me.opzCheiniziaPerDescr.TabIndex = 4
        Me.opzCheiniziaPerDescr.TabStop = True
        Me.opzCheiniziaPerDescr.Text = "che inizia per..."
        Me.opzCheiniziaPerDescr.UseVisualStyleBackColor = True
        '
        'opzCheContieneDescr
        '
        Me.opzCheContieneDescr.AutoSize = True
        Me.opzCheContieneDescr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzCheContieneDescr.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzCheContieneDescr.Location = New System.Drawing.Point(121, 49)
        Me.opzCheContieneDescr.Name = "opzCheContieneDescr"
        Me.opzCheContieneDescr.Size = New System.Drawing.Size(100, 17)
        Me.opzCheContieneDescr.TabIndex = 5
        Me.opzCheContieneDescr.Text = "che contiene..."
        Me.opzCheContieneDescr.UseVisualStyleBackColor = True
        '
        'dgSerialiLotti
        '
        Me.dgSerialiLotti.AllowUserToAddRows = False
        Me.dgSerialiLotti.AllowUserToDeleteRows = False
        Me.dgSerialiLotti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSerialiLotti.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgSerialiLotti.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgSerialiLotti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgSerialiLotti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSerialiLotti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDArticolo, Me.CodiceArticolo, Me.Descrizione, Me.IDcategorie, Me.categoria, Me.UM, Me._SerialeLotto, Me._Scadenza, Me.DataProdLotto_, Me.col_Caricato, Me.col_Scaricato, Me.col_Causale, Me.col_Fornitore, Me.SerialeLottoPadre})
        Me.dgSerialiLotti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgSerialiLotti.Location = New System.Drawing.Point(295, 2)
        Me.dgSerialiLotti.MultiSelect = False
        Me.dgSerialiLotti.Name = "dgSerialiLotti"
        Me.dgSerialiLotti.ReadOnly = True
        Me.dgSerialiLotti.RowHeadersVisible = False
        Me.dgSerialiLotti.RowHeadersWidth = 4
        Me.dgSerialiLotti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgSerialiLotti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.DarkBlue
        Me.dgSerialiLotti.RowTemplate.Height = 25
        Me.dgSerialiLotti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSerialiLotti.Size = New System.Drawing.Size(683, 481)
        Me.dgSerialiLotti.TabIndex = 463
        '
        'IDArticolo
        '
        Me.IDArticolo.DataPropertyName = "IDArticolo"
        Me.IDArticolo.HeaderText = "IDArticolo"
        Me.IDArticolo.Name = "IDArticolo"
        Me.IDArticolo.ReadOnly = True
        Me.IDArticolo.Visible = False
        '
        'CodiceArticolo
        '
        Me.CodiceArticolo.DataPropertyName = "CodiceArticolo"
        Me.CodiceArticolo.HeaderText = "Cod. Articolo"
        Me.CodiceArticolo.Name = "CodiceArticolo"
        Me.CodiceArticolo.ReadOnly = True
        '
        'Descrizione
        '
        Me.Descrizione.DataPropertyName = "Descrizione"
        Me.Descrizione.HeaderText = "Descrizione"
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.ReadOnly = True
        Me.Descrizione.Width = 200
        '
        'IDcategorie
        '
        Me.IDcategorie.DataPropertyName = "IDcategorie"
        Me.IDcategorie.HeaderText = "IDcategorie"
        Me.IDcategorie.Name = "IDcategorie"
        Me.IDcategorie.ReadOnly = True
        Me.IDcategorie.Visible = False
        Me.IDcategorie.Width = 80
        '
        'categoria
        '
        Me.categoria.DataPropertyName = "categoria"
        Me.categoria.HeaderText = "Categoria"
        Me.categoria.Name = "categoria"
        Me.categoria.ReadOnly = True
        Me.categoria.Width = 120
        '
        'UM
        '
        Me.UM.DataPropertyName = "UM"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UM.DefaultCellStyle = DataGridViewCellStyle2
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.ReadOnly = True
        Me.UM.Width = 50
        '
        '_SerialeLotto
        '
        Me._SerialeLotto.DataPropertyName = "SerialeLotto"
        Me._SerialeLotto.HeaderText = "Seriale / Lotto"
        Me._SerialeLotto.Name = "_SerialeLotto"
        Me._SerialeLotto.ReadOnly = True
        '
        '_Scadenza
        '
        Me._Scadenza.DataPropertyName = "Scadenza"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me._Scadenza.DefaultCellStyle = DataGridViewCellStyle3
        Me._Scadenza.HeaderText = "Scadenza"
        Me._Scadenza.Name = "_Scadenza"
        Me._Scadenza.ReadOnly = True
        '
        'DataProdLotto_
        '
        Me.DataProdLotto_.DataPropertyName = "DataProduzioneLotto"
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataProdLotto_.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataProdLotto_.HeaderText = "Data Prod. Lotto"
        Me.DataProdLotto_.Name = "DataProdLotto_"
        Me.DataProdLotto_.ReadOnly = True
        '
        'col_Caricato
        '
        Me.col_Caricato.DataPropertyName = "Caricato"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Blue
        Me.col_Caricato.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_Caricato.HeaderText = "Caricato"
        Me.col_Caricato.Name = "col_Caricato"
        Me.col_Caricato.ReadOnly = True
        Me.col_Caricato.Width = 70
        '
        'col_Scaricato
        '
        Me.col_Scaricato.DataPropertyName = "Scaricato"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Blue
        Me.col_Scaricato.DefaultCellStyle = DataGridViewCellStyle6
        Me.col_Scaricato.HeaderText = "Scaricato"
        Me.col_Scaricato.Name = "col_Scaricato"
        Me.col_Scaricato.ReadOnly = True
        Me.col_Scaricato.Width = 70
        '
        'col_Causale
        '
        Me.col_Causale.DataPropertyName = "Causale"
        Me.col_Causale.HeaderText = "Causale"
        Me.col_Causale.Name = "col_Causale"
        Me.col_Causale.ReadOnly = True
        Me.col_Causale.Visible = False
        Me.col_Causale.Width = 350
        '
        'col_Fornitore
        '
        Me.col_Fornitore.DataPropertyName = "NomeFornitoreRiferimento"
        Me.col_Fornitore.HeaderText = "Fornitore"
        Me.col_Fornitore.Name = "col_Fornitore"
        Me.col_Fornitore.ReadOnly = True
        Me.col_Fornitore.Width = 150
        '
        'SerialeLottoPadre
        '
        Me.SerialeLottoPadre.DataPropertyName = "SerialeLottoPadre"
        Me.SerialeLottoPadre.HeaderText = "Seriale / Lotto Produzione"
        Me.SerialeLottoPadre.Name = "SerialeLottoPadre"
        Me.SerialeLottoPadre.ReadOnly = True
        Me.SerialeLottoPadre.Width = 110
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnTrace)
        Me.Panel2.Controls.Add(Me.Cancel_Button)
        Me.Panel2.Controls.Add(Me.btnStampa)
        Me.Panel2.Location = New System.Drawing.Point(295, 535)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(683, 52)
        Me.Panel2.TabIndex = 503
        '
        'btnTrace
        '
        Me.btnTrace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTrace.BackColor = System.Drawing.Color.GhostWhite
        Me.btnTrace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTrace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTrace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTrace.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrace.ForeColor = System.Drawing.Color.Black
        Me.btnTrace.Image = My.Resources.Resources.w10_itinerary_32px
        Me.btnTrace.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTrace.Location = New System.Drawing.Point(255, 4)
        Me.btnTrace.Name = "btnTrace"
        Me.btnTrace.Size = New System.Drawing.Size(200, 40)
        Me.btnTrace.TabIndex = 764
        Me.btnTrace.TabStop = False
        Me.btnTrace.Text = "Tracciabilità Componenti"
        Me.btnTrace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTrace.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(565, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(110, 40)
        Me.Cancel_Button.TabIndex = 762
        Me.Cancel_Button.TabStop = False
        Me.Cancel_Button.Text = "Chiudi"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnStampa
        '
        Me.btnStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStampa.BackColor = System.Drawing.Color.GhostWhite
        Me.btnStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStampa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.ForeColor = System.Drawing.Color.Black
        Me.btnStampa.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(455, 4)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(110, 40)
        Me.btnStampa.TabIndex = 763
        Me.btnStampa.TabStop = False
        Me.btnStampa.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'txtTotGiacenza
        '
        Me.txtTotGiacenza.BackColor = System.Drawing.Color.White
        Me.txtTotGiacenza.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTotGiacenza.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotGiacenza.ForeColor = System.Drawing.Color.Blue
        Me.txtTotGiacenza.Location = New System.Drawing.Point(9, 16)
        Me.txtTotGiacenza.Name = "txtTotGiacenza"
        Me.txtTotGiacenza.Size = New System.Drawing.Size(81, 21)
        Me.txtTotGiacenza.TabIndex = 513
        Me.txtTotGiacenza.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotgiacenza
        '
        Me.lblTotgiacenza.AutoSize = True
        Me.lblTotgiacenza.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotgiacenza.Location = New System.Drawing.Point(12, 0)
        Me.lblTotgiacenza.Name = "lblTotgiacenza"
        Me.lblTotgiacenza.Size = New System.Drawing.Size(74, 13)
        Me.lblTotgiacenza.TabIndex = 514
        Me.lblTotgiacenza.Text = "Tot. Giacenza"
        Me.lblTotgiacenza.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtTotcaricato
        '
        Me.txtTotcaricato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotcaricato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTotcaricato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotcaricato.ForeColor = System.Drawing.Color.Blue
        Me.txtTotcaricato.Location = New System.Drawing.Point(97, 16)
        Me.txtTotcaricato.Name = "txtTotcaricato"
        Me.txtTotcaricato.Size = New System.Drawing.Size(81, 21)
        Me.txtTotcaricato.TabIndex = 511
        Me.txtTotcaricato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTotScaricato
        '
        Me.txtTotScaricato.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotScaricato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTotScaricato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtTotScaricato.ForeColor = System.Drawing.Color.Blue
        Me.txtTotScaricato.Location = New System.Drawing.Point(184, 16)
        Me.txtTotScaricato.Name = "txtTotScaricato"
        Me.txtTotScaricato.Size = New System.Drawing.Size(81, 21)
        Me.txtTotScaricato.TabIndex = 509
        Me.txtTotScaricato.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotcaricato
        '
        Me.lblTotcaricato.AutoSize = True
        Me.lblTotcaricato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotcaricato.Location = New System.Drawing.Point(102, 0)
        Me.lblTotcaricato.Name = "lblTotcaricato"
        Me.lblTotcaricato.Size = New System.Drawing.Size(70, 13)
        Me.lblTotcaricato.TabIndex = 512
        Me.lblTotcaricato.Text = "Tot. Caricato"
        Me.lblTotcaricato.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblTotScaricato
        '
        Me.lblTotScaricato.AutoSize = True
        Me.lblTotScaricato.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTotScaricato.Location = New System.Drawing.Point(187, 0)
        Me.lblTotScaricato.Name = "lblTotScaricato"
        Me.lblTotScaricato.Size = New System.Drawing.Size(74, 13)
        Me.lblTotScaricato.TabIndex = 510
        Me.lblTotScaricato.Text = "Tot. Scaricato"
        Me.lblTotScaricato.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Info Tracciabilità"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.txtTotScaricato)
        Me.Panel4.Controls.Add(Me.lblTotScaricato)
        Me.Panel4.Controls.Add(Me.txtTotcaricato)
        Me.Panel4.Controls.Add(Me.lblTotcaricato)
        Me.Panel4.Controls.Add(Me.txtTotGiacenza)
        Me.Panel4.Controls.Add(Me.lblTotgiacenza)
        Me.Panel4.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Panel4.Location = New System.Drawing.Point(295, 486)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(683, 44)
        Me.Panel4.TabIndex = 598
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IDArticolo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodiceArticolo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Cod. Articolo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Descrizione"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IDcategorie"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IDcategorie"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "categoria"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Categoria"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "UM"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "UM"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "SerialeLotto"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Seriale / Lotto"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Giacenza"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "N1"
        DataGridViewCellStyle8.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn8.HeaderText = "Giacenza"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Scadenza"
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn9.HeaderText = "Scadenza"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "DataProduzioneLotto"
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Prod. Lotto"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "UltimoFornitore"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn11.HeaderText = "UltimoFornitore"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "SerialeLottoPadre"
        DataGridViewCellStyle12.Format = "d"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn12.HeaderText = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 350
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "NomeFornitoreRiferimento"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Fornitore"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn14.HeaderText = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 110
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "SerialeLottoPadre"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Seriale / Lotto Produzione"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 110
        '
        'Form_SituazioneLottiSeriali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(984, 591)
        Me.Controls.Add(Me.dgSerialiLotti)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanRicerche)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SituazioneLottiSeriali"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Situazione Lotti Seriali"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanRicerche.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.BoxScadenzeLotti.ResumeLayout(False)
        Me.BoxScadenzeLotti.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.panOpzFiltraCodArt.ResumeLayout(False)
        Me.panOpzFiltraCodArt.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgSerialiLotti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanRicerche As System.Windows.Forms.Panel
    Friend WithEvents opzCheContieneDescr As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheiniziaPerDescr As System.Windows.Forms.RadioButton
    Friend WithEvents txtLottoSeriale As System.Windows.Forms.TextBox
    Friend WithEvents txtDescrizione As System.Windows.Forms.TextBox
    Friend WithEvents dteDataScad As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataScadenza As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgSerialiLotti As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents opzArtLottiEScadenze As System.Windows.Forms.RadioButton
    Friend WithEvents opzArtNumSeriali As System.Windows.Forms.RadioButton
    Friend WithEvents BoxScadenzeLotti As System.Windows.Forms.GroupBox
    Friend WithEvents opzNessunFiltroScad As System.Windows.Forms.RadioButton
    Friend WithEvents opzConScadenzaEntroIl As System.Windows.Forms.RadioButton
    Friend WithEvents opzInScadTra As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumGGAllaScad As System.Windows.Forms.TextBox
    Friend WithEvents opzScaduti As System.Windows.Forms.RadioButton
    Friend WithEvents cmbFornitore As System.Windows.Forms.ComboBox
    Friend WithEvents txtIDCategoria As System.Windows.Forms.TextBox
    Friend WithEvents cmbCategoria As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents opzCheiniziaPer_SerialeLotto As System.Windows.Forms.RadioButton
    Friend WithEvents opzUgualeA_SerialeLotto As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtTotGiacenza As System.Windows.Forms.Label
    Friend WithEvents lblTotgiacenza As System.Windows.Forms.Label
    Friend WithEvents txtTotcaricato As System.Windows.Forms.Label
    Friend WithEvents txtTotScaricato As System.Windows.Forms.Label
    Friend WithEvents lblTotcaricato As System.Windows.Forms.Label
    Friend WithEvents lblTotScaricato As System.Windows.Forms.Label
    Friend WithEvents opzCheScadonoIl As System.Windows.Forms.RadioButton
    Friend WithEvents dteDataScadFissa As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataScadenzaFIssa As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCodArticolo As System.Windows.Forms.TextBox
    Friend WithEvents panOpzFiltraCodArt As System.Windows.Forms.Panel
    Friend WithEvents opzCheContieneCodArt As System.Windows.Forms.RadioButton
    Friend WithEvents opzCheIniziaPerCodArt As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnStampa As System.Windows.Forms.Button
    Friend WithEvents btnTrace As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkGiacMagg_di_zero As System.Windows.Forms.CheckBox
    Friend WithEvents IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _SerialeLotto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _Scadenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Caricato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Scaricato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Causale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Fornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialeLottoPadre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
