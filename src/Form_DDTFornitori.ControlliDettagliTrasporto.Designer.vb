Partial Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    Friend WithEvents dgDettagli As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents pannelloInsRapido As System.Windows.Forms.Panel
    Friend WithEvents txtIDArticolo As System.Windows.Forms.TextBox
    Friend WithEvents lblPrezzo As System.Windows.Forms.Label
    Friend WithEvents txtPrezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtQta As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents btnAggiungiAlDoc As System.Windows.Forms.Button
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCodArticolo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbMagazzino As System.Windows.Forms.ComboBox
    Friend WithEvents btnNumerazione As System.Windows.Forms.Button
    Friend WithEvents cmbNr2 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MnuOrdineAlFornitore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtOraTrasporto As System.Windows.Forms.TextBox
    Friend WithEvents btnAMezzo As System.Windows.Forms.Button
    Friend WithEvents btnCausale As System.Windows.Forms.Button
    Friend WithEvents cmbAMezzo As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnAspetto As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbCausale As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents dteInizioTrasporto As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbAspetto As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPorto As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cmbVettore As System.Windows.Forms.ComboBox
    Friend WithEvents btnPorto As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label

End Class
