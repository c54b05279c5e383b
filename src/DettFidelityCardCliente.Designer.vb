<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DettFidelityCardCliente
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtPuntiDaAggiungere = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPuntiDaScalare = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTotPunti = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnAddPoint = New System.Windows.Forms.Button()
        Me.btnRemovePoint = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanPulsanti = New System.Windows.Forms.Panel()
        Me.txtCreditoRaggiunto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnDelPunti = New System.Windows.Forms.Button()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.lblElencoVeicolireg = New System.Windows.Forms.Label()
        Me.dgPunti = New System.Windows.Forms.DataGridView()
        Me.IdPunti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_dettaglioPunti = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Elimina = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSubCredito = New System.Windows.Forms.Button()
        Me.txtUpdCredito = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnAddCredito = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnCreaBarcode = New System.Windows.Forms.Button()
        Me.btnGeneraCodTessera = New System.Windows.Forms.Button()
        Me.txtNCartaFedeltà = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.PanPulsanti.SuspendLayout()
        CType(Me.dgPunti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPuntiDaAggiungere
        '
        Me.txtPuntiDaAggiungere.AcceptsReturn = True
        Me.txtPuntiDaAggiungere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPuntiDaAggiungere.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPuntiDaAggiungere.Location = New System.Drawing.Point(12, 26)
        Me.txtPuntiDaAggiungere.MaxLength = 20
        Me.txtPuntiDaAggiungere.Name = "txtPuntiDaAggiungere"
        Me.txtPuntiDaAggiungere.Size = New System.Drawing.Size(113, 22)
        Me.txtPuntiDaAggiungere.TabIndex = 756
        Me.txtPuntiDaAggiungere.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 13)
        Me.Label9.TabIndex = 757
        Me.Label9.Text = "Punti da aggiungere"
        '
        'txtPuntiDaScalare
        '
        Me.txtPuntiDaScalare.AcceptsReturn = True
        Me.txtPuntiDaScalare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPuntiDaScalare.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPuntiDaScalare.Location = New System.Drawing.Point(164, 26)
        Me.txtPuntiDaScalare.MaxLength = 20
        Me.txtPuntiDaScalare.Name = "txtPuntiDaScalare"
        Me.txtPuntiDaScalare.Size = New System.Drawing.Size(113, 22)
        Me.txtPuntiDaScalare.TabIndex = 758
        Me.txtPuntiDaScalare.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(164, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 759
        Me.Label1.Text = "Punti da scalare"
        '
        'txtTotPunti
        '
        Me.txtTotPunti.AcceptsReturn = True
        Me.txtTotPunti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotPunti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotPunti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPunti.Location = New System.Drawing.Point(6, 17)
        Me.txtTotPunti.MaxLength = 20
        Me.txtTotPunti.Name = "txtTotPunti"
        Me.txtTotPunti.ReadOnly = True
        Me.txtTotPunti.Size = New System.Drawing.Size(94, 22)
        Me.txtTotPunti.TabIndex = 760
        Me.txtTotPunti.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 761
        Me.Label2.Text = "Totale Punti"
        '
        'btnAddPoint
        '
        Me.btnAddPoint.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAddPoint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddPoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddPoint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddPoint.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnAddPoint.Image = My.Resources.Resources.Plus_20px
        Me.btnAddPoint.Location = New System.Drawing.Point(128, 22)
        Me.btnAddPoint.Name = "btnAddPoint"
        Me.btnAddPoint.Size = New System.Drawing.Size(30, 30)
        Me.btnAddPoint.TabIndex = 762
        Me.btnAddPoint.UseVisualStyleBackColor = False
        '
        'btnRemovePoint
        '
        Me.btnRemovePoint.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRemovePoint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRemovePoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemovePoint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemovePoint.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnRemovePoint.Image = My.Resources.Resources.minus_20px
        Me.btnRemovePoint.Location = New System.Drawing.Point(280, 22)
        Me.btnRemovePoint.Name = "btnRemovePoint"
        Me.btnRemovePoint.Size = New System.Drawing.Size(30, 30)
        Me.btnRemovePoint.TabIndex = 763
        Me.btnRemovePoint.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PanPulsanti
        '
        Me.PanPulsanti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPulsanti.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.PanPulsanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanPulsanti.Controls.Add(Me.btnCreaBarcode)
        Me.PanPulsanti.Controls.Add(Me.txtCreditoRaggiunto)
        Me.PanPulsanti.Controls.Add(Me.Label3)
        Me.PanPulsanti.Controls.Add(Me.btnDelPunti)
        Me.PanPulsanti.Controls.Add(Me.btnEsci)
        Me.PanPulsanti.Controls.Add(Me.txtTotPunti)
        Me.PanPulsanti.Controls.Add(Me.Label2)
        Me.PanPulsanti.Location = New System.Drawing.Point(4, 458)
        Me.PanPulsanti.Name = "PanPulsanti"
        Me.PanPulsanti.Size = New System.Drawing.Size(577, 46)
        Me.PanPulsanti.TabIndex = 765
        '
        'txtCreditoRaggiunto
        '
        Me.txtCreditoRaggiunto.AcceptsReturn = True
        Me.txtCreditoRaggiunto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCreditoRaggiunto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCreditoRaggiunto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditoRaggiunto.Location = New System.Drawing.Point(104, 17)
        Me.txtCreditoRaggiunto.MaxLength = 20
        Me.txtCreditoRaggiunto.Name = "txtCreditoRaggiunto"
        Me.txtCreditoRaggiunto.ReadOnly = True
        Me.txtCreditoRaggiunto.Size = New System.Drawing.Size(108, 22)
        Me.txtCreditoRaggiunto.TabIndex = 763
        Me.txtCreditoRaggiunto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(101, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 13)
        Me.Label3.TabIndex = 764
        Me.Label3.Text = "Credito da riscattare"
        '
        'btnDelPunti
        '
        Me.btnDelPunti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelPunti.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDelPunti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelPunti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelPunti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelPunti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelPunti.ForeColor = System.Drawing.Color.Black
        Me.btnDelPunti.Image = My.Resources.Resources.w10_delete_row_32px
        Me.btnDelPunti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelPunti.Location = New System.Drawing.Point(230, 5)
        Me.btnDelPunti.Name = "btnDelPunti"
        Me.btnDelPunti.Size = New System.Drawing.Size(119, 36)
        Me.btnDelPunti.TabIndex = 762
        Me.btnDelPunti.Text = "Azzera punti"
        Me.btnDelPunti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelPunti.UseVisualStyleBackColor = False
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
        Me.btnEsci.Location = New System.Drawing.Point(459, 5)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(110, 36)
        Me.btnEsci.TabIndex = 11
        Me.btnEsci.Text = "Chiudi"
        Me.btnEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEsci.UseVisualStyleBackColor = False
        '
        'lblElencoVeicolireg
        '
        Me.lblElencoVeicolireg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblElencoVeicolireg.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblElencoVeicolireg.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElencoVeicolireg.ForeColor = System.Drawing.Color.White
        Me.lblElencoVeicolireg.Location = New System.Drawing.Point(5, 60)
        Me.lblElencoVeicolireg.Name = "lblElencoVeicolireg"
        Me.lblElencoVeicolireg.Size = New System.Drawing.Size(577, 20)
        Me.lblElencoVeicolireg.TabIndex = 766
        Me.lblElencoVeicolireg.Text = "Dettaglio Vendite e Punti accumulati"
        '
        'dgPunti
        '
        Me.dgPunti.AllowUserToAddRows = False
        Me.dgPunti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgPunti.BackgroundColor = System.Drawing.Color.White
        Me.dgPunti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPunti.ColumnHeadersVisible = False
        Me.dgPunti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdPunti, Me.col_dettaglioPunti, Me.Elimina})
        Me.dgPunti.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgPunti.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgPunti.Location = New System.Drawing.Point(4, 83)
        Me.dgPunti.MultiSelect = False
        Me.dgPunti.Name = "dgPunti"
        Me.dgPunti.ReadOnly = True
        Me.dgPunti.RowHeadersVisible = False
        Me.dgPunti.Size = New System.Drawing.Size(578, 339)
        Me.dgPunti.TabIndex = 767
        '
        'IdPunti
        '
        Me.IdPunti.HeaderText = "IdPunti"
        Me.IdPunti.Name = "IdPunti"
        Me.IdPunti.ReadOnly = True
        Me.IdPunti.Visible = False
        Me.IdPunti.Width = 50
        '
        'col_dettaglioPunti
        '
        Me.col_dettaglioPunti.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_dettaglioPunti.HeaderText = "Descrizione"
        Me.col_dettaglioPunti.Name = "col_dettaglioPunti"
        Me.col_dettaglioPunti.ReadOnly = True
        '
        'Elimina
        '
        Me.Elimina.HeaderText = "Elimina"
        Me.Elimina.Image = My.Resources.Resources.img_del_in_dg
        Me.Elimina.Name = "Elimina"
        Me.Elimina.ReadOnly = True
        Me.Elimina.Width = 60
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdPunti"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'btnSubCredito
        '
        Me.btnSubCredito.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSubCredito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubCredito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSubCredito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubCredito.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnSubCredito.Image = My.Resources.Resources.minus_20px
        Me.btnSubCredito.Location = New System.Drawing.Point(442, 22)
        Me.btnSubCredito.Name = "btnSubCredito"
        Me.btnSubCredito.Size = New System.Drawing.Size(30, 30)
        Me.btnSubCredito.TabIndex = 770
        Me.btnSubCredito.Tag = "-"
        Me.btnSubCredito.UseVisualStyleBackColor = False
        Me.btnSubCredito.Visible = False
        '
        'txtUpdCredito
        '
        Me.txtUpdCredito.AcceptsReturn = True
        Me.txtUpdCredito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUpdCredito.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpdCredito.Location = New System.Drawing.Point(326, 26)
        Me.txtUpdCredito.MaxLength = 20
        Me.txtUpdCredito.Name = "txtUpdCredito"
        Me.txtUpdCredito.Size = New System.Drawing.Size(113, 22)
        Me.txtUpdCredito.TabIndex = 768
        Me.txtUpdCredito.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUpdCredito.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(326, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 769
        Me.Label4.Text = "Aggiorna Credito"
        Me.Label4.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(439, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 773
        Me.Label6.Text = "Sub"
        Me.Label6.Visible = False
        '
        'btnAddCredito
        '
        Me.btnAddCredito.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAddCredito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddCredito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddCredito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCredito.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnAddCredito.Image = My.Resources.Resources.Plus_20px
        Me.btnAddCredito.Location = New System.Drawing.Point(478, 22)
        Me.btnAddCredito.Name = "btnAddCredito"
        Me.btnAddCredito.Size = New System.Drawing.Size(30, 30)
        Me.btnAddCredito.TabIndex = 774
        Me.btnAddCredito.Tag = "+"
        Me.btnAddCredito.UseVisualStyleBackColor = False
        Me.btnAddCredito.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(478, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 775
        Me.Label5.Text = "Add"
        Me.Label5.Visible = False
        '
        'btnCreaBarcode
        '
        Me.btnCreaBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreaBarcode.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCreaBarcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCreaBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreaBarcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreaBarcode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreaBarcode.ForeColor = System.Drawing.Color.Black
        Me.btnCreaBarcode.Image = My.Resources.Resources.w10_barcode_32px
        Me.btnCreaBarcode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreaBarcode.Location = New System.Drawing.Point(349, 5)
        Me.btnCreaBarcode.Name = "btnCreaBarcode"
        Me.btnCreaBarcode.Size = New System.Drawing.Size(110, 36)
        Me.btnCreaBarcode.TabIndex = 776
        Me.btnCreaBarcode.Text = "Stampa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Barcode"
        Me.btnCreaBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreaBarcode.UseVisualStyleBackColor = False
        '
        'btnGeneraCodTessera
        '
        Me.btnGeneraCodTessera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGeneraCodTessera.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.btnGeneraCodTessera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGeneraCodTessera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGeneraCodTessera.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneraCodTessera.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneraCodTessera.ForeColor = System.Drawing.Color.Yellow
        Me.btnGeneraCodTessera.Location = New System.Drawing.Point(245, 428)
        Me.btnGeneraCodTessera.Name = "btnGeneraCodTessera"
        Me.btnGeneraCodTessera.Size = New System.Drawing.Size(55, 24)
        Me.btnGeneraCodTessera.TabIndex = 912
        Me.btnGeneraCodTessera.TabStop = False
        Me.btnGeneraCodTessera.Text = "Genera"
        Me.btnGeneraCodTessera.UseVisualStyleBackColor = False
        '
        'txtNCartaFedeltà
        '
        Me.txtNCartaFedeltà.AcceptsReturn = True
        Me.txtNCartaFedeltà.AcceptsTab = True
        Me.txtNCartaFedeltà.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNCartaFedeltà.BackColor = System.Drawing.Color.White
        Me.txtNCartaFedeltà.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCartaFedeltà.Location = New System.Drawing.Point(105, 429)
        Me.txtNCartaFedeltà.Name = "txtNCartaFedeltà"
        Me.txtNCartaFedeltà.Size = New System.Drawing.Size(140, 22)
        Me.txtNCartaFedeltà.TabIndex = 911
        Me.txtNCartaFedeltà.Text = "00000000"
        '
        'Label81
        '
        Me.Label81.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(5, 432)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(90, 13)
        Me.Label81.TabIndex = 910
        Me.Label81.Text = "N. Carta fedeltà:"
        '
        'DettFidelityCardCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(586, 510)
        Me.Controls.Add(Me.btnGeneraCodTessera)
        Me.Controls.Add(Me.txtNCartaFedeltà)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnAddCredito)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnSubCredito)
        Me.Controls.Add(Me.txtUpdCredito)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dgPunti)
        Me.Controls.Add(Me.lblElencoVeicolireg)
        Me.Controls.Add(Me.PanPulsanti)
        Me.Controls.Add(Me.btnRemovePoint)
        Me.Controls.Add(Me.btnAddPoint)
        Me.Controls.Add(Me.txtPuntiDaScalare)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPuntiDaAggiungere)
        Me.Controls.Add(Me.Label9)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DettFidelityCardCliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dettaglio e Modifica Punti"
        Me.PanPulsanti.ResumeLayout(False)
        Me.PanPulsanti.PerformLayout()
        CType(Me.dgPunti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtPuntiDaAggiungere As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtPuntiDaScalare As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTotPunti As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnAddPoint As Button
    Friend WithEvents btnRemovePoint As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents PanPulsanti As Panel
    Friend WithEvents btnEsci As Button
    Friend WithEvents lblElencoVeicolireg As Label
    Friend WithEvents btnDelPunti As Button
    Friend WithEvents dgPunti As DataGridView
    Friend WithEvents IdPunti As DataGridViewTextBoxColumn
    Friend WithEvents col_dettaglioPunti As DataGridViewTextBoxColumn
    Friend WithEvents Elimina As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents txtCreditoRaggiunto As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnSubCredito As Button
    Friend WithEvents txtUpdCredito As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents btnAddCredito As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents btnCreaBarcode As Button
    Friend WithEvents btnGeneraCodTessera As Button
    Friend WithEvents txtNCartaFedeltà As TextBox
    Friend WithEvents Label81 As Label
End Class
