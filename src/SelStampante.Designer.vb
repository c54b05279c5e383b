<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelStampante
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelStampante))
        Me.DTRigheDocumentoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.txtNumPag = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtStampPredef = New System.Windows.Forms.TextBox()
        Me.cmbStampanti = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.opzPrezziIvati = New System.Windows.Forms.CheckBox()
        Me.lblTipoReport = New System.Windows.Forms.Label()
        Me.cmbTipoDiReport = New System.Windows.Forms.ComboBox()
        Me.opzNascondiIntestazioneAzienda = New System.Windows.Forms.CheckBox()
        Me.opzNascondiTotaliIvati = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opzStampaFAttDoppiaCopiaPartitaAperta = New System.Windows.Forms.CheckBox()
        Me.opzStampaPagamentiAggiornati = New System.Windows.Forms.RadioButton()
        Me.opzStampaPagPrimaRegistrazione = New System.Windows.Forms.RadioButton()
        Me.btnStampa = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DTRigheDocumentoBindingSource
        '
        Me.DTRigheDocumentoBindingSource.DataMember = "DTRigheDocumento"
        Me.DTRigheDocumentoBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtNumPag
        '
        Me.txtNumPag.Location = New System.Drawing.Point(62, 18)
        Me.txtNumPag.Name = "txtNumPag"
        Me.txtNumPag.Size = New System.Drawing.Size(70, 22)
        Me.txtNumPag.TabIndex = 3
        Me.txtNumPag.Text = "1"
        Me.txtNumPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(59, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Num Copie"
        '
        'txtStampPredef
        '
        Me.txtStampPredef.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStampPredef.Location = New System.Drawing.Point(10, 28)
        Me.txtStampPredef.Name = "txtStampPredef"
        Me.txtStampPredef.ReadOnly = True
        Me.txtStampPredef.Size = New System.Drawing.Size(330, 22)
        Me.txtStampPredef.TabIndex = 5
        '
        'cmbStampanti
        '
        Me.cmbStampanti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStampanti.FormattingEnabled = True
        Me.cmbStampanti.Location = New System.Drawing.Point(10, 71)
        Me.cmbStampanti.Name = "cmbStampanti"
        Me.cmbStampanti.Size = New System.Drawing.Size(330, 21)
        Me.cmbStampanti.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Seleziona Stampante"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(7, 12)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(121, 13)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Stampante Predefinita"
        '
        'opzPrezziIvati
        '
        Me.opzPrezziIvati.AutoSize = True
        Me.opzPrezziIvati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzPrezziIvati.Location = New System.Drawing.Point(13, 165)
        Me.opzPrezziIvati.Name = "opzPrezziIvati"
        Me.opzPrezziIvati.Size = New System.Drawing.Size(121, 17)
        Me.opzPrezziIvati.TabIndex = 708
        Me.opzPrezziIvati.Text = "Stampa prezzi Ivati"
        Me.opzPrezziIvati.UseVisualStyleBackColor = True
        '
        'lblTipoReport
        '
        Me.lblTipoReport.AutoSize = True
        Me.lblTipoReport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoReport.Location = New System.Drawing.Point(9, 99)
        Me.lblTipoReport.Name = "lblTipoReport"
        Me.lblTipoReport.Size = New System.Drawing.Size(81, 13)
        Me.lblTipoReport.TabIndex = 720
        Me.lblTipoReport.Text = "Tipo di Report"
        '
        'cmbTipoDiReport
        '
        Me.cmbTipoDiReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoDiReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoDiReport.DisplayMember = "Magazzino"
        Me.cmbTipoDiReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDiReport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDiReport.FormattingEnabled = True
        Me.cmbTipoDiReport.Location = New System.Drawing.Point(10, 115)
        Me.cmbTipoDiReport.Name = "cmbTipoDiReport"
        Me.cmbTipoDiReport.Size = New System.Drawing.Size(330, 21)
        Me.cmbTipoDiReport.TabIndex = 719
        Me.cmbTipoDiReport.ValueMember = "IDMagazzino"
        '
        'opzNascondiIntestazioneAzienda
        '
        Me.opzNascondiIntestazioneAzienda.AutoSize = True
        Me.opzNascondiIntestazioneAzienda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNascondiIntestazioneAzienda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzNascondiIntestazioneAzienda.ForeColor = System.Drawing.Color.Black
        Me.opzNascondiIntestazioneAzienda.Location = New System.Drawing.Point(13, 142)
        Me.opzNascondiIntestazioneAzienda.Name = "opzNascondiIntestazioneAzienda"
        Me.opzNascondiIntestazioneAzienda.Size = New System.Drawing.Size(208, 17)
        Me.opzNascondiIntestazioneAzienda.TabIndex = 721
        Me.opzNascondiIntestazioneAzienda.Text = "Non stampare intestazione Azienda"
        Me.opzNascondiIntestazioneAzienda.UseVisualStyleBackColor = True
        '
        'opzNascondiTotaliIvati
        '
        Me.opzNascondiTotaliIvati.AutoSize = True
        Me.opzNascondiTotaliIvati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzNascondiTotaliIvati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzNascondiTotaliIvati.ForeColor = System.Drawing.Color.Black
        Me.opzNascondiTotaliIvati.Location = New System.Drawing.Point(179, 165)
        Me.opzNascondiTotaliIvati.Name = "opzNascondiTotaliIvati"
        Me.opzNascondiTotaliIvati.Size = New System.Drawing.Size(153, 17)
        Me.opzNascondiTotaliIvati.TabIndex = 722
        Me.opzNascondiTotaliIvati.Text = "Non stampare Totali Ivati"
        Me.opzNascondiTotaliIvati.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.opzStampaFAttDoppiaCopiaPartitaAperta)
        Me.GroupBox1.Controls.Add(Me.opzStampaPagamentiAggiornati)
        Me.GroupBox1.Controls.Add(Me.opzStampaPagPrimaRegistrazione)
        Me.GroupBox1.Controls.Add(Me.txtStampPredef)
        Me.GroupBox1.Controls.Add(Me.opzNascondiTotaliIvati)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.opzNascondiIntestazioneAzienda)
        Me.GroupBox1.Controls.Add(Me.cmbStampanti)
        Me.GroupBox1.Controls.Add(Me.opzPrezziIvati)
        Me.GroupBox1.Controls.Add(Me.lblTipoReport)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbTipoDiReport)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(367, 261)
        Me.GroupBox1.TabIndex = 723
        Me.GroupBox1.TabStop = False
        '
        'opzStampaFAttDoppiaCopiaPartitaAperta
        '
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.AutoSize = True
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.Location = New System.Drawing.Point(13, 188)
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.Name = "opzStampaFAttDoppiaCopiaPartitaAperta"
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.Size = New System.Drawing.Size(271, 17)
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.TabIndex = 726
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.Text = "Stampa Report Doppia Copia con Partite Aperte"
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.UseVisualStyleBackColor = True
        Me.opzStampaFAttDoppiaCopiaPartitaAperta.Visible = False
        '
        'opzStampaPagamentiAggiornati
        '
        Me.opzStampaPagamentiAggiornati.AutoSize = True
        Me.opzStampaPagamentiAggiornati.Checked = True
        Me.opzStampaPagamentiAggiornati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPagamentiAggiornati.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaPagamentiAggiornati.Location = New System.Drawing.Point(13, 211)
        Me.opzStampaPagamentiAggiornati.Name = "opzStampaPagamentiAggiornati"
        Me.opzStampaPagamentiAggiornati.Size = New System.Drawing.Size(231, 17)
        Me.opzStampaPagamentiAggiornati.TabIndex = 725
        Me.opzStampaPagamentiAggiornati.TabStop = True
        Me.opzStampaPagamentiAggiornati.Text = "Stampa in Fattura pagamenti aggiornati"
        Me.opzStampaPagamentiAggiornati.UseVisualStyleBackColor = True
        '
        'opzStampaPagPrimaRegistrazione
        '
        Me.opzStampaPagPrimaRegistrazione.AutoSize = True
        Me.opzStampaPagPrimaRegistrazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPagPrimaRegistrazione.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaPagPrimaRegistrazione.Location = New System.Drawing.Point(13, 234)
        Me.opzStampaPagPrimaRegistrazione.Name = "opzStampaPagPrimaRegistrazione"
        Me.opzStampaPagPrimaRegistrazione.Size = New System.Drawing.Size(305, 17)
        Me.opzStampaPagPrimaRegistrazione.TabIndex = 724
        Me.opzStampaPagPrimaRegistrazione.Text = "Stampa i pagamenti della fattura emessa e consegnata"
        Me.opzStampaPagPrimaRegistrazione.UseVisualStyleBackColor = True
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
        Me.btnStampa.Image = My.Resources.Resources.w10_print_32px
        Me.btnStampa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStampa.Location = New System.Drawing.Point(162, 3)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(100, 36)
        Me.btnStampa.TabIndex = 736
        Me.btnStampa.TabStop = False
        Me.btnStampa.Text = "Stampa"
        Me.btnStampa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStampa.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Cancel_Button)
        Me.Panel1.Controls.Add(Me.btnStampa)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtNumPag)
        Me.Panel1.Location = New System.Drawing.Point(5, 270)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(368, 44)
        Me.Panel1.TabIndex = 738
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.BackColor = System.Drawing.Color.GhostWhite
        Me.Cancel_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Cancel_Button.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = My.Resources.Resources.win10_exit_32px
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(262, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 36)
        Me.Cancel_Button.TabIndex = 738
        Me.Cancel_Button.Text = "Esci"
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'SelStampante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(378, 319)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelStampante"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa documento"
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents IDOrdineDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DataDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ClienteDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ImportoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents txtNumPag As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtStampPredef As TextBox
    Friend WithEvents cmbStampanti As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents opzPrezziIvati As CheckBox
    Friend WithEvents DTRigheDocumentoBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents lblTipoReport As Label
    Friend WithEvents cmbTipoDiReport As ComboBox
    Friend WithEvents opzNascondiIntestazioneAzienda As CheckBox
    Friend WithEvents opzNascondiTotaliIvati As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents opzStampaPagamentiAggiornati As RadioButton
    Friend WithEvents opzStampaPagPrimaRegistrazione As RadioButton
    Friend WithEvents opzStampaFAttDoppiaCopiaPartitaAperta As CheckBox
    Friend WithEvents btnStampa As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Cancel_Button As Button
End Class
