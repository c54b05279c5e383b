Partial Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    Friend WithEvents AggiungiCartellaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripDelCartella As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EliminaCartellaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiungiNotaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblMsgPreferiti As System.Windows.Forms.Label
    Friend WithEvents btnGestioneBuoni As System.Windows.Forms.Button
    Friend WithEvents btnFacebook As System.Windows.Forms.Button
    Friend WithEvents btnInstagram As System.Windows.Forms.Button
    Friend WithEvents btnWhatsapp As System.Windows.Forms.Button
    Friend WithEvents lblVersione As System.Windows.Forms.Label
    Friend WithEvents btnlinkedin As System.Windows.Forms.Button
    Friend WithEvents btnyoutube As System.Windows.Forms.Button
    Friend WithEvents mnuCambiaColore As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CambiaColoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LimeGreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkGreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MagentaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LightPurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkPurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TealToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkBlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YellowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkOrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkRedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColoreDefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliminaPulsanteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
