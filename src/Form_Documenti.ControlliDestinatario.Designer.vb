Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtNumColli As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dgDettagli As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents opzRitenutaAcconto As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtPercRitAccSuImp As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtPercRitAcconto As System.Windows.Forms.TextBox
    Friend WithEvents panelPulsanti As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents LinkRicavaCF As System.Windows.Forms.LinkLabel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtCF_D As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtPIVA_D As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia_D As System.Windows.Forms.TextBox
    Friend WithEvents txtCap_D As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtIndirizzo_D As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtRagSoc_D As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents LinkUgualeAlDestinatario As System.Windows.Forms.LinkLabel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents LinkAltriIndirizzi As System.Windows.Forms.LinkLabel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtProvincia_D2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCap_D2 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtIndirizzo_D2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRagSociale_D2 As System.Windows.Forms.TextBox
    Friend WithEvents btnComuneD1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
