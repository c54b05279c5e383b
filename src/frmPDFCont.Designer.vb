<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPDFCont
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPDFCont))
        Me.lblNFileSelez = New System.Windows.Forms.Label()
        Me.lblMsgNFile = New System.Windows.Forms.Label()
        Me.txtPercorsoPDF = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TabPrimaNotaContabileBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New GalsaNor.DataSet1()
        Me.TabPrimaNotaContabileTableAdapter = New GalsaNor.DataSet1TableAdapters.TabPrimaNotaContabileTableAdapter()
        Me.DataDoc = New System.Windows.Forms.DateTimePicker()
        Me.TblPrimaNotaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnChiudi = New System.Windows.Forms.Button()
        Me.btnConferma = New System.Windows.Forms.Button()
        Me.btnModificaPathPDF = New System.Windows.Forms.Button()
        CType(Me.TabPrimaNotaContabileBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPrimaNotaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNFileSelez
        '
        Me.lblNFileSelez.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNFileSelez.AutoSize = True
        Me.lblNFileSelez.ForeColor = System.Drawing.Color.White
        Me.lblNFileSelez.Location = New System.Drawing.Point(10, 14)
        Me.lblNFileSelez.Name = "lblNFileSelez"
        Me.lblNFileSelez.Size = New System.Drawing.Size(101, 13)
        Me.lblNFileSelez.TabIndex = 727
        Me.lblNFileSelez.Text = "N° File selezionati "
        '
        'lblMsgNFile
        '
        Me.lblMsgNFile.AutoSize = True
        Me.lblMsgNFile.Location = New System.Drawing.Point(15, 15)
        Me.lblMsgNFile.Name = "lblMsgNFile"
        Me.lblMsgNFile.Size = New System.Drawing.Size(217, 13)
        Me.lblMsgNFile.TabIndex = 726
        Me.lblMsgNFile.Text = "Il file verrà salvato nel seguente percorso"
        '
        'txtPercorsoPDF
        '
        Me.txtPercorsoPDF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPercorsoPDF.BackColor = System.Drawing.SystemColors.Info
        Me.txtPercorsoPDF.Location = New System.Drawing.Point(12, 31)
        Me.txtPercorsoPDF.Name = "txtPercorsoPDF"
        Me.txtPercorsoPDF.ReadOnly = True
        Me.txtPercorsoPDF.Size = New System.Drawing.Size(447, 22)
        Me.txtPercorsoPDF.TabIndex = 724
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 57)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(445, 10)
        Me.ProgressBar1.TabIndex = 730
        Me.ProgressBar1.Visible = False
        '
        'TabPrimaNotaContabileBindingSource
        '
        Me.TabPrimaNotaContabileBindingSource.DataMember = "TabPrimaNotaContabile"
        Me.TabPrimaNotaContabileBindingSource.DataSource = Me.DataSet1
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabPrimaNotaContabileTableAdapter
        '
        Me.TabPrimaNotaContabileTableAdapter.ClearBeforeFill = True
        '
        'DataDoc
        '
        Me.DataDoc.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataDoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataDoc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataDoc.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DataDoc.Location = New System.Drawing.Point(245, 8)
        Me.DataDoc.Name = "DataDoc"
        Me.DataDoc.Size = New System.Drawing.Size(112, 25)
        Me.DataDoc.TabIndex = 731
        Me.DataDoc.Visible = False
        '
        'TblPrimaNotaBindingSource
        '
        Me.TblPrimaNotaBindingSource.DataMember = "TblPrimaNota"
        Me.TblPrimaNotaBindingSource.DataSource = Me.DataSet1
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnChiudi)
        Me.Panel4.Controls.Add(Me.btnConferma)
        Me.Panel4.Controls.Add(Me.DataDoc)
        Me.Panel4.Controls.Add(Me.lblNFileSelez)
        Me.Panel4.Location = New System.Drawing.Point(5, 89)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(568, 41)
        Me.Panel4.TabIndex = 734
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.BackColor = System.Drawing.Color.GhostWhite
        Me.btnChiudi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnChiudi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChiudi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChiudi.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.ForeColor = System.Drawing.Color.Black
        Me.btnChiudi.Image = My.Resources.Resources.w10_exit_22px
        Me.btnChiudi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChiudi.Location = New System.Drawing.Point(474, 5)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(90, 30)
        Me.btnChiudi.TabIndex = 733
        Me.btnChiudi.Text = "Esci"
        Me.btnChiudi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnChiudi.UseVisualStyleBackColor = False
        '
        'btnConferma
        '
        Me.btnConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConferma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnConferma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConferma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConferma.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConferma.ForeColor = System.Drawing.Color.Black
        Me.btnConferma.Image = My.Resources.Resources.w10_checkmark_22px
        Me.btnConferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConferma.Location = New System.Drawing.Point(384, 5)
        Me.btnConferma.Name = "btnConferma"
        Me.btnConferma.Size = New System.Drawing.Size(90, 30)
        Me.btnConferma.TabIndex = 732
        Me.btnConferma.Text = "Conferma"
        Me.btnConferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConferma.UseVisualStyleBackColor = False
        '
        'btnModificaPathPDF
        '
        Me.btnModificaPathPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModificaPathPDF.BackColor = System.Drawing.Color.GhostWhite
        Me.btnModificaPathPDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModificaPathPDF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModificaPathPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificaPathPDF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificaPathPDF.ForeColor = System.Drawing.Color.Black
        Me.btnModificaPathPDF.Image = My.Resources.Resources.w10_edit_property_22px
        Me.btnModificaPathPDF.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModificaPathPDF.Location = New System.Drawing.Point(465, 27)
        Me.btnModificaPathPDF.Name = "btnModificaPathPDF"
        Me.btnModificaPathPDF.Size = New System.Drawing.Size(90, 30)
        Me.btnModificaPathPDF.TabIndex = 734
        Me.btnModificaPathPDF.Text = "Modifica"
        Me.btnModificaPathPDF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModificaPathPDF.UseVisualStyleBackColor = False
        '
        'frmPDFCont
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(578, 135)
        Me.Controls.Add(Me.btnModificaPathPDF)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblMsgNFile)
        Me.Controls.Add(Me.txtPercorsoPDF)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPDFCont"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Percorso File PDF"
        CType(Me.TabPrimaNotaContabileBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPrimaNotaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNFileSelez As Label
    Friend WithEvents lblMsgNFile As Label
    Friend WithEvents txtPercorsoPDF As TextBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents TabPrimaNotaContabileBindingSource As BindingSource
    Friend WithEvents DataSet1 As GalsaNor.DataSet1
    Friend WithEvents TabPrimaNotaContabileTableAdapter As DataSet1TableAdapters.TabPrimaNotaContabileTableAdapter
    Friend WithEvents DataDoc As DateTimePicker
    Friend WithEvents TblPrimaNotaBindingSource As BindingSource
    Friend WithEvents btnConferma As Button
    Friend WithEvents btnChiudi As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnModificaPathPDF As Button
End Class
