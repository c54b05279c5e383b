<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelPathFilePDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelPathFilePDF))
        Me.DTRigheDocumentoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.txtPercorsoPDF = New System.Windows.Forms.TextBox()
        Me.cmbTipoDiReport = New System.Windows.Forms.ComboBox()
        Me.lblTipoReport = New System.Windows.Forms.Label()
        Me.lblNFileSelez = New System.Windows.Forms.Label()
        Me.lblMsgNFile = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.opzStampaPagamentiAggiornati = New System.Windows.Forms.RadioButton()
        Me.opzStampaPagPrimaRegistrazione = New System.Windows.Forms.RadioButton()
        Me.lblContaEmail = New System.Windows.Forms.Label()
        Me.linkPath_Predef_Pdf = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnSalvaPathPDF = New System.Windows.Forms.Button()
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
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
        'txtPercorsoPDF
        '
        Me.txtPercorsoPDF.BackColor = System.Drawing.SystemColors.Info
        Me.txtPercorsoPDF.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.txtPercorsoPDF.Location = New System.Drawing.Point(11, 43)
        Me.txtPercorsoPDF.Name = "txtPercorsoPDF"
        Me.txtPercorsoPDF.ReadOnly = True
        Me.txtPercorsoPDF.Size = New System.Drawing.Size(350, 22)
        Me.txtPercorsoPDF.TabIndex = 4
        '
        'cmbTipoDiReport
        '
        Me.cmbTipoDiReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbTipoDiReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbTipoDiReport.DisplayMember = "Magazzino"
        Me.cmbTipoDiReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDiReport.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.cmbTipoDiReport.FormattingEnabled = True
        Me.cmbTipoDiReport.Location = New System.Drawing.Point(11, 106)
        Me.cmbTipoDiReport.Name = "cmbTipoDiReport"
        Me.cmbTipoDiReport.Size = New System.Drawing.Size(203, 21)
        Me.cmbTipoDiReport.TabIndex = 717
        Me.cmbTipoDiReport.ValueMember = "IDMagazzino"
        '
        'lblTipoReport
        '
        Me.lblTipoReport.AutoSize = True
        Me.lblTipoReport.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTipoReport.Location = New System.Drawing.Point(11, 90)
        Me.lblTipoReport.Name = "lblTipoReport"
        Me.lblTipoReport.Size = New System.Drawing.Size(81, 13)
        Me.lblTipoReport.TabIndex = 718
        Me.lblTipoReport.Text = "Tipo di Report"
        '
        'lblNFileSelez
        '
        Me.lblNFileSelez.AutoSize = True
        Me.lblNFileSelez.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNFileSelez.Location = New System.Drawing.Point(269, 3)
        Me.lblNFileSelez.Name = "lblNFileSelez"
        Me.lblNFileSelez.Size = New System.Drawing.Size(101, 13)
        Me.lblNFileSelez.TabIndex = 723
        Me.lblNFileSelez.Text = "N° File selezionati "
        '
        'lblMsgNFile
        '
        Me.lblMsgNFile.AutoSize = True
        Me.lblMsgNFile.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblMsgNFile.Location = New System.Drawing.Point(11, 27)
        Me.lblMsgNFile.Name = "lblMsgNFile"
        Me.lblMsgNFile.Size = New System.Drawing.Size(217, 13)
        Me.lblMsgNFile.TabIndex = 722
        Me.lblMsgNFile.Text = "Il file verrà salvato nel seguente percorso"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(11, 223)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(382, 15)
        Me.ProgressBar1.TabIndex = 724
        Me.ProgressBar1.Visible = False
        '
        'opzStampaPagamentiAggiornati
        '
        Me.opzStampaPagamentiAggiornati.AutoSize = True
        Me.opzStampaPagamentiAggiornati.Checked = True
        Me.opzStampaPagamentiAggiornati.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPagamentiAggiornati.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaPagamentiAggiornati.Location = New System.Drawing.Point(11, 140)
        Me.opzStampaPagamentiAggiornati.Name = "opzStampaPagamentiAggiornati"
        Me.opzStampaPagamentiAggiornati.Size = New System.Drawing.Size(231, 17)
        Me.opzStampaPagamentiAggiornati.TabIndex = 729
        Me.opzStampaPagamentiAggiornati.TabStop = True
        Me.opzStampaPagamentiAggiornati.Text = "Stampa in Fattura pagamenti aggiornati"
        Me.opzStampaPagamentiAggiornati.UseVisualStyleBackColor = True
        '
        'opzStampaPagPrimaRegistrazione
        '
        Me.opzStampaPagPrimaRegistrazione.AutoSize = True
        Me.opzStampaPagPrimaRegistrazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPagPrimaRegistrazione.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.opzStampaPagPrimaRegistrazione.Location = New System.Drawing.Point(11, 164)
        Me.opzStampaPagPrimaRegistrazione.Name = "opzStampaPagPrimaRegistrazione"
        Me.opzStampaPagPrimaRegistrazione.Size = New System.Drawing.Size(305, 17)
        Me.opzStampaPagPrimaRegistrazione.TabIndex = 728
        Me.opzStampaPagPrimaRegistrazione.Text = "Stampa i pagamenti della fattura emessa e consegnata"
        Me.opzStampaPagPrimaRegistrazione.UseVisualStyleBackColor = True
        '
        'lblContaEmail
        '
        Me.lblContaEmail.AutoSize = True
        Me.lblContaEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblContaEmail.ForeColor = System.Drawing.Color.Black
        Me.lblContaEmail.Location = New System.Drawing.Point(11, 206)
        Me.lblContaEmail.Name = "lblContaEmail"
        Me.lblContaEmail.Size = New System.Drawing.Size(127, 13)
        Me.lblContaEmail.TabIndex = 731
        Me.lblContaEmail.Text = "Preparazione in corso..."
        Me.lblContaEmail.Visible = False
        '
        'linkPath_Predef_Pdf
        '
        Me.linkPath_Predef_Pdf.AutoSize = True
        Me.linkPath_Predef_Pdf.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.linkPath_Predef_Pdf.Location = New System.Drawing.Point(174, 68)
        Me.linkPath_Predef_Pdf.Name = "linkPath_Predef_Pdf"
        Me.linkPath_Predef_Pdf.Size = New System.Drawing.Size(187, 13)
        Me.linkPath_Predef_Pdf.TabIndex = 732
        Me.linkPath_Predef_Pdf.TabStop = True
        Me.linkPath_Predef_Pdf.Text = "imposta come percorso predefinito"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnConferma)
        Me.Panel2.Controls.Add(Me.btnChiudi)
        Me.Panel2.Location = New System.Drawing.Point(3, 264)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(398, 49)
        Me.Panel2.TabIndex = 898
        '
        'btnConferma
        '
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_32px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(4, 5)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(110, 40)
        Me.btnConferma.TabIndex = 730
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.White
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.btnChiudi.Image = My.Resources.Resources.win10_exit_32px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(285, 4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(110, 40)
        Me.btnChiudi.TabIndex = 729
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btnSalvaPathPDF
        '
        Me.btnSalvaPathPDF.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaPathPDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaPathPDF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaPathPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaPathPDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaPathPDF.Image = My.Resources.Resources.w10_search_25px
        Me.btnSalvaPathPDF.Location = New System.Drawing.Point(363, 39)
        Me.btnSalvaPathPDF.Name = "btnSalvaPathPDF"
        Me.btnSalvaPathPDF.Size = New System.Drawing.Size(30, 30)
        Me.btnSalvaPathPDF.TabIndex = 899
        Me.btnSalvaPathPDF.TabStop = False
        Me.btnSalvaPathPDF.UseVisualStyleBackColor = False
        '
        'SelPathFilePDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(405, 315)
        Me.Controls.Add(Me.btnSalvaPathPDF)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.linkPath_Predef_Pdf)
        Me.Controls.Add(Me.lblContaEmail)
        Me.Controls.Add(Me.opzStampaPagamentiAggiornati)
        Me.Controls.Add(Me.opzStampaPagPrimaRegistrazione)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblNFileSelez)
        Me.Controls.Add(Me.lblMsgNFile)
        Me.Controls.Add(Me.lblTipoReport)
        Me.Controls.Add(Me.cmbTipoDiReport)
        Me.Controls.Add(Me.txtPercorsoPDF)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelPathFilePDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Percorso File PDF"
        CType(Me.DTRigheDocumentoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtPercorsoPDF As TextBox
    Friend WithEvents cmbTipoDiReport As ComboBox
    Friend WithEvents lblTipoReport As Label
    Friend WithEvents lblNFileSelez As Label
    Friend WithEvents lblMsgNFile As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents DTRigheDocumentoBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents opzStampaPagamentiAggiornati As RadioButton
    Friend WithEvents opzStampaPagPrimaRegistrazione As RadioButton
    Friend WithEvents lblContaEmail As Label
    Friend WithEvents linkPath_Predef_Pdf As LinkLabel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents btnSalvaPathPDF As Button
End Class
