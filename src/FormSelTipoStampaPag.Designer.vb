<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelTipoStampaPag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSelTipoStampaPag))
        Me.opzStampaSelezione = New System.Windows.Forms.RadioButton()
        Me.opzStampaPerFiltro = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAnteprima = New System.Windows.Forms.Button()
        Me.Annulla = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'opzStampaSelezione
        '
        Me.opzStampaSelezione.AutoSize = True
        Me.opzStampaSelezione.Checked = True
        Me.opzStampaSelezione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaSelezione.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaSelezione.ForeColor = System.Drawing.Color.Black
        Me.opzStampaSelezione.Location = New System.Drawing.Point(47, 61)
        Me.opzStampaSelezione.Name = "opzStampaSelezione"
        Me.opzStampaSelezione.Size = New System.Drawing.Size(133, 21)
        Me.opzStampaSelezione.TabIndex = 0
        Me.opzStampaSelezione.TabStop = True
        Me.opzStampaSelezione.Tag = "StampaSelezione"
        Me.opzStampaSelezione.Text = "Record selezionati"
        Me.opzStampaSelezione.UseVisualStyleBackColor = True
        '
        'opzStampaPerFiltro
        '
        Me.opzStampaPerFiltro.AutoSize = True
        Me.opzStampaPerFiltro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opzStampaPerFiltro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzStampaPerFiltro.ForeColor = System.Drawing.Color.Black
        Me.opzStampaPerFiltro.Location = New System.Drawing.Point(244, 61)
        Me.opzStampaPerFiltro.Name = "opzStampaPerFiltro"
        Me.opzStampaPerFiltro.Size = New System.Drawing.Size(107, 21)
        Me.opzStampaPerFiltro.TabIndex = 1
        Me.opzStampaPerFiltro.Tag = "StampaFiltro"
        Me.opzStampaPerFiltro.Text = "Record Filtrati"
        Me.opzStampaPerFiltro.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(57, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 37)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Selezionare la stampa"
        '
        'btnAnteprima
        '
        Me.btnAnteprima.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAnteprima.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAnteprima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAnteprima.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnteprima.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnteprima.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnteprima.ForeColor = System.Drawing.Color.Black
        Me.btnAnteprima.Image = My.Resources.Resources.w10_file_preview_32px
        Me.btnAnteprima.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnteprima.Location = New System.Drawing.Point(11, 3)
        Me.btnAnteprima.Name = "btnAnteprima"
        Me.btnAnteprima.Size = New System.Drawing.Size(110, 40)
        Me.btnAnteprima.TabIndex = 892
        Me.btnAnteprima.Text = "Anteprima" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di Stampa"
        Me.btnAnteprima.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnteprima.UseVisualStyleBackColor = False
        '
        'Annulla
        '
        Me.Annulla.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Annulla.BackColor = System.Drawing.Color.GhostWhite
        Me.Annulla.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Annulla.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Annulla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Annulla.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Annulla.ForeColor = System.Drawing.Color.Black
        Me.Annulla.Image = My.Resources.Resources.w10_return_32px
        Me.Annulla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Annulla.Location = New System.Drawing.Point(275, 3)
        Me.Annulla.Name = "Annulla"
        Me.Annulla.Size = New System.Drawing.Size(110, 40)
        Me.Annulla.TabIndex = 893
        Me.Annulla.Text = "Annulla"
        Me.Annulla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Annulla.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Annulla)
        Me.Panel4.Controls.Add(Me.btnAnteprima)
        Me.Panel4.Location = New System.Drawing.Point(2, 111)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(393, 46)
        Me.Panel4.TabIndex = 894
        '
        'FormSelTipoStampaPag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(398, 160)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.opzStampaPerFiltro)
        Me.Controls.Add(Me.opzStampaSelezione)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSelTipoStampaPag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents opzStampaSelezione As RadioButton
    Friend WithEvents opzStampaPerFiltro As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents btnAnteprima As Button
    Friend WithEvents Annulla As Button
    Friend WithEvents Panel4 As Panel
End Class
