<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateAssocConti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdateAssocConti))
        Me.lblIDConto = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescrizione = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodConto = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnEsci = New System.Windows.Forms.Button()
        Me.btnModifica = New System.Windows.Forms.Button()
        Me.btnSelezionaConto = New System.Windows.Forms.Button()
        Me.lblOperazioneAssociata = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblIDConto
        '
        Me.lblIDConto.AutoSize = True
        Me.lblIDConto.Location = New System.Drawing.Point(390, 67)
        Me.lblIDConto.Name = "lblIDConto"
        Me.lblIDConto.Size = New System.Drawing.Size(13, 13)
        Me.lblIDConto.TabIndex = 738
        Me.lblIDConto.Text = "0"
        Me.lblIDConto.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 737
        Me.Label2.Text = "Operazione Associata"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtDescrizione.Enabled = False
        Me.txtDescrizione.ForeColor = System.Drawing.Color.Black
        Me.txtDescrizione.Location = New System.Drawing.Point(92, 83)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.ReadOnly = True
        Me.txtDescrizione.Size = New System.Drawing.Size(327, 22)
        Me.txtDescrizione.TabIndex = 728
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(95, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 729
        Me.Label3.Text = "Descrizione Conto"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 730
        Me.Label1.Text = "Codice Conto"
        '
        'txtCodConto
        '
        Me.txtCodConto.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtCodConto.Enabled = False
        Me.txtCodConto.ForeColor = System.Drawing.Color.Black
        Me.txtCodConto.Location = New System.Drawing.Point(6, 83)
        Me.txtCodConto.Name = "txtCodConto"
        Me.txtCodConto.ReadOnly = True
        Me.txtCodConto.Size = New System.Drawing.Size(80, 22)
        Me.txtCodConto.TabIndex = 727
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnEsci)
        Me.Panel4.Controls.Add(Me.btnModifica)
        Me.Panel4.Location = New System.Drawing.Point(4, 160)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(415, 44)
        Me.Panel4.TabIndex = 743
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
        Me.btnEsci.Image = My.Resources.Resources.w10_return_32px
        Me.btnEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEsci.Location = New System.Drawing.Point(309, 3)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(100, 36)
        Me.btnEsci.TabIndex = 4
        Me.btnEsci.Text = "Annulla"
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
        Me.btnModifica.Location = New System.Drawing.Point(209, 3)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(100, 36)
        Me.btnModifica.TabIndex = 2
        Me.btnModifica.Text = "Modifica"
        Me.btnModifica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnModifica.UseVisualStyleBackColor = False
        '
        'btnSelezionaConto
        '
        Me.btnSelezionaConto.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSelezionaConto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSelezionaConto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelezionaConto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelezionaConto.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelezionaConto.Image = My.Resources.Resources.w10_search_25px
        Me.btnSelezionaConto.Location = New System.Drawing.Point(294, 109)
        Me.btnSelezionaConto.Name = "btnSelezionaConto"
        Me.btnSelezionaConto.Size = New System.Drawing.Size(125, 37)
        Me.btnSelezionaConto.TabIndex = 917
        Me.btnSelezionaConto.TabStop = False
        Me.btnSelezionaConto.Text = "Seleziona conto"
        Me.btnSelezionaConto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelezionaConto.UseVisualStyleBackColor = False
        '
        'lblOperazioneAssociata
        '
        Me.lblOperazioneAssociata.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.lblOperazioneAssociata.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperazioneAssociata.ForeColor = System.Drawing.Color.Yellow
        Me.lblOperazioneAssociata.Location = New System.Drawing.Point(6, 23)
        Me.lblOperazioneAssociata.Name = "lblOperazioneAssociata"
        Me.lblOperazioneAssociata.Size = New System.Drawing.Size(413, 24)
        Me.lblOperazioneAssociata.TabIndex = 918
        Me.lblOperazioneAssociata.Text = "Vendita Merce"
        '
        'frmUpdateAssocConti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(425, 208)
        Me.Controls.Add(Me.lblOperazioneAssociata)
        Me.Controls.Add(Me.btnSelezionaConto)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCodConto)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDescrizione)
        Me.Controls.Add(Me.lblIDConto)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUpdateAssocConti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna dati"
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblIDConto As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtDescrizione As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCodConto As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnEsci As Button
    Friend WithEvents btnModifica As Button
    Friend WithEvents btnSelezionaConto As Button
    Friend WithEvents lblOperazioneAssociata As Label
End Class
