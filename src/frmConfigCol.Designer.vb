<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigCol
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigCol))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnReimposta = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSalvaImpCorr = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnReimposta)
        Me.Panel1.Location = New System.Drawing.Point(4, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(425, 43)
        Me.Panel1.TabIndex = 902
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Info
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(116, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 34)
        Me.Label1.TabIndex = 902
        Me.Label1.Text = "Ripristina le impostazioni originali della visualizzazione delle colonne : larghe" &
    "zza e altezza "
        '
        'btnReimposta
        '
        Me.btnReimposta.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnReimposta.BackColor = System.Drawing.Color.GhostWhite
        Me.btnReimposta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReimposta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReimposta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReimposta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReimposta.ForeColor = System.Drawing.Color.Black
        Me.btnReimposta.Image = My.Resources.Resources.w10_reset_25px
        Me.btnReimposta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReimposta.Location = New System.Drawing.Point(4, 6)
        Me.btnReimposta.Name = "btnReimposta"
        Me.btnReimposta.Size = New System.Drawing.Size(100, 36)
        Me.btnReimposta.TabIndex = 901
        Me.btnReimposta.Text = "Reimposta"
        Me.btnReimposta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReimposta.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.btnSalvaImpCorr)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(4, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(425, 61)
        Me.Panel2.TabIndex = 903
        '
        'btnSalvaImpCorr
        '
        Me.btnSalvaImpCorr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaImpCorr.BackColor = System.Drawing.Color.GhostWhite
        Me.btnSalvaImpCorr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalvaImpCorr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvaImpCorr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSalvaImpCorr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvaImpCorr.ForeColor = System.Drawing.Color.Black
        Me.btnSalvaImpCorr.Image = My.Resources.Resources.w10_save_32px
        Me.btnSalvaImpCorr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvaImpCorr.Location = New System.Drawing.Point(4, 14)
        Me.btnSalvaImpCorr.Name = "btnSalvaImpCorr"
        Me.btnSalvaImpCorr.Size = New System.Drawing.Size(100, 36)
        Me.btnSalvaImpCorr.TabIndex = 905
        Me.btnSalvaImpCorr.Text = "Salva"
        Me.btnSalvaImpCorr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalvaImpCorr.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(116, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(306, 50)
        Me.Label2.TabIndex = 902
        Me.Label2.Text = "Salva le impostazioni di visualizzazione della colonna corrente selezionata : larg" &
    "hezza e altezza." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La modifica dell'altezza verrà applicata a tutte le righe." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnClose)
        Me.Panel4.Location = New System.Drawing.Point(6, 153)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(423, 44)
        Me.Panel4.TabIndex = 904
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.GhostWhite
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.win10_exit_32px
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(317, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 36)
        Me.btnClose.TabIndex = 905
        Me.btnClose.Text = "Esci"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmConfigCol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(434, 202)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigCol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni visualizzazione colonne"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnReimposta As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents btnSalvaImpCorr As System.Windows.Forms.Button
End Class
