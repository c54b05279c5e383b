<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemoPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMemoPanel))
        Me.txtTestoNota = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCambiaColore = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuElimina = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTestoNota
        '
        Me.txtTestoNota.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTestoNota.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtTestoNota.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTestoNota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestoNota.Location = New System.Drawing.Point(-1, 27)
        Me.txtTestoNota.Name = "txtTestoNota"
        Me.txtTestoNota.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtTestoNota.Size = New System.Drawing.Size(237, 185)
        Me.txtTestoNota.TabIndex = 3
        Me.txtTestoNota.Text = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(234, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCambiaColore, Me.mnuElimina, Me.mnuChiudi})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.MenuToolStripMenuItem.Text = "Seleziona"
        '
        'mnuCambiaColore
        '
        Me.mnuCambiaColore.Name = "mnuCambiaColore"
        Me.mnuCambiaColore.Size = New System.Drawing.Size(151, 22)
        Me.mnuCambiaColore.Text = "Cambia colore"
        '
        'mnuElimina
        '
        Me.mnuElimina.Name = "mnuElimina"
        Me.mnuElimina.Size = New System.Drawing.Size(151, 22)
        Me.mnuElimina.Text = "Elimina"
        '
        'mnuChiudi
        '
        Me.mnuChiudi.Name = "mnuChiudi"
        Me.mnuChiudi.Size = New System.Drawing.Size(151, 22)
        Me.mnuChiudi.Text = "Chiudi"
        '
        'frmMemoPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ClientSize = New System.Drawing.Size(234, 211)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtTestoNota)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(600, 630)
        Me.MinimumSize = New System.Drawing.Size(208, 80)
        Me.Name = "frmMemoPanel"
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Nota"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtTestoNota As RichTextBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuCambiaColore As ToolStripMenuItem
    Friend WithEvents mnuElimina As ToolStripMenuItem
    Friend WithEvents mnuChiudi As ToolStripMenuItem
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
