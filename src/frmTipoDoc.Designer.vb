<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipoDoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTipoDoc))
        Me.btnFattImm = New System.Windows.Forms.Button()
        Me.btnDDT = New System.Windows.Forms.Button()
        Me.btnFattAcc = New System.Windows.Forms.Button()
        Me.btnNotaAddebito = New System.Windows.Forms.Button()
        Me.btnFattProforma = New System.Windows.Forms.Button()
        Me.btnPreventivo = New System.Windows.Forms.Button()
        Me.btnVBanco = New System.Windows.Forms.Button()
        Me.btnOrdineVendita = New System.Windows.Forms.Button()
        Me.btnResoAlFornitore = New System.Windows.Forms.Button()
        Me.btnOrdineAcquisto = New System.Windows.Forms.Button()
        Me.btnNotadiCredito = New System.Windows.Forms.Button()
        Me.btnRegFattFornitore = New System.Windows.Forms.Button()
        Me.btnRegFattCaricoMag = New System.Windows.Forms.Button()
        Me.btnRegDDTAcq = New System.Windows.Forms.Button()
        Me.btnNotaAccreditoFornitore = New System.Windows.Forms.Button()
        Me.btnDocCaricoNonFiscale = New System.Windows.Forms.Button()
        Me.btnDocScaricoNonFiscale = New System.Windows.Forms.Button()
        Me.btnResoDaCliente = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFattImm
        '
        Me.btnFattImm.BackColor = System.Drawing.Color.GhostWhite
        Me.btnFattImm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFattImm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFattImm.ForeColor = System.Drawing.Color.Black
        Me.btnFattImm.Location = New System.Drawing.Point(5, 69)
        Me.btnFattImm.Name = "btnFattImm"
        Me.btnFattImm.Size = New System.Drawing.Size(149, 27)
        Me.btnFattImm.TabIndex = 0
        Me.btnFattImm.Text = "Fattura Immediata"
        Me.btnFattImm.UseVisualStyleBackColor = False
        '
        'btnDDT
        '
        Me.btnDDT.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDDT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDDT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDDT.ForeColor = System.Drawing.Color.Black
        Me.btnDDT.Location = New System.Drawing.Point(5, 36)
        Me.btnDDT.Name = "btnDDT"
        Me.btnDDT.Size = New System.Drawing.Size(149, 27)
        Me.btnDDT.TabIndex = 4
        Me.btnDDT.Text = "Documento di Trasporto"
        Me.btnDDT.UseVisualStyleBackColor = False
        '
        'btnFattAcc
        '
        Me.btnFattAcc.BackColor = System.Drawing.Color.GhostWhite
        Me.btnFattAcc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFattAcc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFattAcc.ForeColor = System.Drawing.Color.Black
        Me.btnFattAcc.Location = New System.Drawing.Point(5, 102)
        Me.btnFattAcc.Name = "btnFattAcc"
        Me.btnFattAcc.Size = New System.Drawing.Size(149, 27)
        Me.btnFattAcc.TabIndex = 1
        Me.btnFattAcc.Text = "Fattura Accomp."
        Me.btnFattAcc.UseVisualStyleBackColor = False
        '
        'btnNotaAddebito
        '
        Me.btnNotaAddebito.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotaAddebito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotaAddebito.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNotaAddebito.ForeColor = System.Drawing.Color.Black
        Me.btnNotaAddebito.Location = New System.Drawing.Point(5, 135)
        Me.btnNotaAddebito.Name = "btnNotaAddebito"
        Me.btnNotaAddebito.Size = New System.Drawing.Size(149, 27)
        Me.btnNotaAddebito.TabIndex = 8
        Me.btnNotaAddebito.Text = "Nota di addebito"
        Me.btnNotaAddebito.UseVisualStyleBackColor = False
        '
        'btnFattProforma
        '
        Me.btnFattProforma.BackColor = System.Drawing.Color.GhostWhite
        Me.btnFattProforma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFattProforma.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFattProforma.ForeColor = System.Drawing.Color.Black
        Me.btnFattProforma.Location = New System.Drawing.Point(5, 168)
        Me.btnFattProforma.Name = "btnFattProforma"
        Me.btnFattProforma.Size = New System.Drawing.Size(149, 27)
        Me.btnFattProforma.TabIndex = 2
        Me.btnFattProforma.Text = "Fattura Proforma"
        Me.btnFattProforma.UseVisualStyleBackColor = False
        '
        'btnPreventivo
        '
        Me.btnPreventivo.BackColor = System.Drawing.Color.GhostWhite
        Me.btnPreventivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreventivo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPreventivo.ForeColor = System.Drawing.Color.Black
        Me.btnPreventivo.Location = New System.Drawing.Point(5, 201)
        Me.btnPreventivo.Name = "btnPreventivo"
        Me.btnPreventivo.Size = New System.Drawing.Size(149, 27)
        Me.btnPreventivo.TabIndex = 3
        Me.btnPreventivo.Text = "Preventivo di Vendita"
        Me.btnPreventivo.UseVisualStyleBackColor = False
        '
        'btnVBanco
        '
        Me.btnVBanco.BackColor = System.Drawing.Color.GhostWhite
        Me.btnVBanco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnVBanco.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnVBanco.ForeColor = System.Drawing.Color.Black
        Me.btnVBanco.Location = New System.Drawing.Point(5, 234)
        Me.btnVBanco.Name = "btnVBanco"
        Me.btnVBanco.Size = New System.Drawing.Size(149, 27)
        Me.btnVBanco.TabIndex = 5
        Me.btnVBanco.Text = "Vendita a Banco"
        Me.btnVBanco.UseVisualStyleBackColor = False
        '
        'btnOrdineVendita
        '
        Me.btnOrdineVendita.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOrdineVendita.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOrdineVendita.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOrdineVendita.ForeColor = System.Drawing.Color.Black
        Me.btnOrdineVendita.Location = New System.Drawing.Point(5, 269)
        Me.btnOrdineVendita.Name = "btnOrdineVendita"
        Me.btnOrdineVendita.Size = New System.Drawing.Size(149, 27)
        Me.btnOrdineVendita.TabIndex = 9
        Me.btnOrdineVendita.Text = "Ordine di Vendita"
        Me.btnOrdineVendita.UseVisualStyleBackColor = False
        '
        'btnResoAlFornitore
        '
        Me.btnResoAlFornitore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnResoAlFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResoAlFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResoAlFornitore.ForeColor = System.Drawing.Color.Black
        Me.btnResoAlFornitore.Location = New System.Drawing.Point(5, 302)
        Me.btnResoAlFornitore.Name = "btnResoAlFornitore"
        Me.btnResoAlFornitore.Size = New System.Drawing.Size(149, 27)
        Me.btnResoAlFornitore.TabIndex = 9
        Me.btnResoAlFornitore.Text = "Reso al Fornitore"
        Me.btnResoAlFornitore.UseVisualStyleBackColor = False
        '
        'btnOrdineAcquisto
        '
        Me.btnOrdineAcquisto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnOrdineAcquisto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOrdineAcquisto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOrdineAcquisto.ForeColor = System.Drawing.Color.Black
        Me.btnOrdineAcquisto.Location = New System.Drawing.Point(5, 36)
        Me.btnOrdineAcquisto.Name = "btnOrdineAcquisto"
        Me.btnOrdineAcquisto.Size = New System.Drawing.Size(149, 27)
        Me.btnOrdineAcquisto.TabIndex = 5
        Me.btnOrdineAcquisto.Text = "Ordine di Acquisto"
        Me.btnOrdineAcquisto.UseVisualStyleBackColor = False
        '
        'btnNotadiCredito
        '
        Me.btnNotadiCredito.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotadiCredito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotadiCredito.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNotadiCredito.ForeColor = System.Drawing.Color.Black
        Me.btnNotadiCredito.Location = New System.Drawing.Point(5, 69)
        Me.btnNotadiCredito.Name = "btnNotadiCredito"
        Me.btnNotadiCredito.Size = New System.Drawing.Size(149, 27)
        Me.btnNotadiCredito.TabIndex = 10
        Me.btnNotadiCredito.Text = "Nota di credito"
        Me.btnNotadiCredito.UseVisualStyleBackColor = False
        '
        'btnRegFattFornitore
        '
        Me.btnRegFattFornitore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegFattFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegFattFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRegFattFornitore.ForeColor = System.Drawing.Color.Black
        Me.btnRegFattFornitore.Location = New System.Drawing.Point(5, 102)
        Me.btnRegFattFornitore.Name = "btnRegFattFornitore"
        Me.btnRegFattFornitore.Size = New System.Drawing.Size(149, 27)
        Me.btnRegFattFornitore.TabIndex = 6
        Me.btnRegFattFornitore.Text = "Reg. Fatt. da Fornitore"
        Me.btnRegFattFornitore.UseVisualStyleBackColor = False
        '
        'btnRegFattCaricoMag
        '
        Me.btnRegFattCaricoMag.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegFattCaricoMag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegFattCaricoMag.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRegFattCaricoMag.ForeColor = System.Drawing.Color.Black
        Me.btnRegFattCaricoMag.Location = New System.Drawing.Point(5, 135)
        Me.btnRegFattCaricoMag.Name = "btnRegFattCaricoMag"
        Me.btnRegFattCaricoMag.Size = New System.Drawing.Size(149, 27)
        Me.btnRegFattCaricoMag.TabIndex = 0
        Me.btnRegFattCaricoMag.Text = "Reg. Fatt. Carico Magazzino"
        Me.btnRegFattCaricoMag.UseVisualStyleBackColor = False
        '
        'btnRegDDTAcq
        '
        Me.btnRegDDTAcq.BackColor = System.Drawing.Color.GhostWhite
        Me.btnRegDDTAcq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegDDTAcq.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRegDDTAcq.ForeColor = System.Drawing.Color.Black
        Me.btnRegDDTAcq.Location = New System.Drawing.Point(5, 168)
        Me.btnRegDDTAcq.Name = "btnRegDDTAcq"
        Me.btnRegDDTAcq.Size = New System.Drawing.Size(149, 27)
        Me.btnRegDDTAcq.TabIndex = 1
        Me.btnRegDDTAcq.Text = "Reg. D.D.T. Acquisto"
        Me.btnRegDDTAcq.UseVisualStyleBackColor = False
        '
        'btnNotaAccreditoFornitore
        '
        Me.btnNotaAccreditoFornitore.BackColor = System.Drawing.Color.GhostWhite
        Me.btnNotaAccreditoFornitore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotaAccreditoFornitore.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNotaAccreditoFornitore.ForeColor = System.Drawing.Color.Black
        Me.btnNotaAccreditoFornitore.Location = New System.Drawing.Point(5, 201)
        Me.btnNotaAccreditoFornitore.Name = "btnNotaAccreditoFornitore"
        Me.btnNotaAccreditoFornitore.Size = New System.Drawing.Size(149, 27)
        Me.btnNotaAccreditoFornitore.TabIndex = 7
        Me.btnNotaAccreditoFornitore.Text = "Nota accredito da Fornitore"
        Me.btnNotaAccreditoFornitore.UseVisualStyleBackColor = False
        '
        'btnDocCaricoNonFiscale
        '
        Me.btnDocCaricoNonFiscale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDocCaricoNonFiscale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDocCaricoNonFiscale.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDocCaricoNonFiscale.ForeColor = System.Drawing.Color.Black
        Me.btnDocCaricoNonFiscale.Location = New System.Drawing.Point(5, 234)
        Me.btnDocCaricoNonFiscale.Name = "btnDocCaricoNonFiscale"
        Me.btnDocCaricoNonFiscale.Size = New System.Drawing.Size(149, 27)
        Me.btnDocCaricoNonFiscale.TabIndex = 10
        Me.btnDocCaricoNonFiscale.Text = "Doc. Carico Non Fiscale"
        Me.btnDocCaricoNonFiscale.UseVisualStyleBackColor = False
        '
        'btnDocScaricoNonFiscale
        '
        Me.btnDocScaricoNonFiscale.BackColor = System.Drawing.Color.GhostWhite
        Me.btnDocScaricoNonFiscale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDocScaricoNonFiscale.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDocScaricoNonFiscale.ForeColor = System.Drawing.Color.Black
        Me.btnDocScaricoNonFiscale.Location = New System.Drawing.Point(5, 335)
        Me.btnDocScaricoNonFiscale.Name = "btnDocScaricoNonFiscale"
        Me.btnDocScaricoNonFiscale.Size = New System.Drawing.Size(149, 27)
        Me.btnDocScaricoNonFiscale.TabIndex = 11
        Me.btnDocScaricoNonFiscale.Text = "Doc. Scarico Non Fiscale"
        Me.btnDocScaricoNonFiscale.UseVisualStyleBackColor = False
        '
        'btnResoDaCliente
        '
        Me.btnResoDaCliente.BackColor = System.Drawing.Color.GhostWhite
        Me.btnResoDaCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResoDaCliente.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResoDaCliente.ForeColor = System.Drawing.Color.Black
        Me.btnResoDaCliente.Location = New System.Drawing.Point(5, 269)
        Me.btnResoDaCliente.Name = "btnResoDaCliente"
        Me.btnResoDaCliente.Size = New System.Drawing.Size(149, 27)
        Me.btnResoDaCliente.TabIndex = 9
        Me.btnResoDaCliente.Text = "Reso da cliente"
        Me.btnResoDaCliente.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(124, 463)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 32)
        Me.Button1.TabIndex = 893
        Me.Button1.Text = "Chiudi"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnDDT)
        Me.Panel1.Controls.Add(Me.btnFattImm)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.btnFattAcc)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.btnNotaAddebito)
        Me.Panel1.Controls.Add(Me.btnFattProforma)
        Me.Panel1.Controls.Add(Me.btnResoAlFornitore)
        Me.Panel1.Controls.Add(Me.btnDocScaricoNonFiscale)
        Me.Panel1.Controls.Add(Me.btnPreventivo)
        Me.Panel1.Controls.Add(Me.btnOrdineVendita)
        Me.Panel1.Controls.Add(Me.btnVBanco)
        Me.Panel1.Location = New System.Drawing.Point(14, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(160, 444)
        Me.Panel1.TabIndex = 894
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.GalsaNor.My.Resources.Resources.w10_white_docUscita_32px
        Me.PictureBox2.Location = New System.Drawing.Point(119, 404)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Documenti in Uscita"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btnOrdineAcquisto)
        Me.Panel2.Controls.Add(Me.btnNotadiCredito)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Controls.Add(Me.btnRegFattFornitore)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.btnRegFattCaricoMag)
        Me.Panel2.Controls.Add(Me.btnResoDaCliente)
        Me.Panel2.Controls.Add(Me.btnRegDDTAcq)
        Me.Panel2.Controls.Add(Me.btnNotaAccreditoFornitore)
        Me.Panel2.Controls.Add(Me.btnDocCaricoNonFiscale)
        Me.Panel2.Location = New System.Drawing.Point(180, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(160, 444)
        Me.Panel2.TabIndex = 895
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.GalsaNor.My.Resources.Resources.w10_white_docEntrata_32px
        Me.PictureBox3.Location = New System.Drawing.Point(120, 404)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox3.TabIndex = 14
        Me.PictureBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(10, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Documenti in Entrata"
        '
        'frmTipoDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(355, 502)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTipoDoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crea Nuovo Documento"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFattImm As System.Windows.Forms.Button
    Friend WithEvents btnFattAcc As System.Windows.Forms.Button
    Friend WithEvents btnFattProforma As System.Windows.Forms.Button
    Friend WithEvents btnPreventivo As System.Windows.Forms.Button
    Friend WithEvents btnDDT As System.Windows.Forms.Button
    Friend WithEvents btnVBanco As System.Windows.Forms.Button
    Friend WithEvents btnRegFattCaricoMag As System.Windows.Forms.Button
    Friend WithEvents btnRegDDTAcq As System.Windows.Forms.Button
    Friend WithEvents btnNotaAddebito As System.Windows.Forms.Button
    Friend WithEvents btnOrdineAcquisto As System.Windows.Forms.Button
    Friend WithEvents btnRegFattFornitore As System.Windows.Forms.Button
    Friend WithEvents btnOrdineVendita As System.Windows.Forms.Button
    Friend WithEvents btnNotaAccreditoFornitore As System.Windows.Forms.Button
    Friend WithEvents btnResoAlFornitore As System.Windows.Forms.Button
    Friend WithEvents btnNotadiCredito As System.Windows.Forms.Button
    Friend WithEvents btnDocCaricoNonFiscale As System.Windows.Forms.Button
    Friend WithEvents btnDocScaricoNonFiscale As System.Windows.Forms.Button
    Friend WithEvents btnResoDaCliente As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
