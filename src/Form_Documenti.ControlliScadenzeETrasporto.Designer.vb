Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtAliqIvaSpesa As System.Windows.Forms.TextBox
    Friend WithEvents txtImportoSpese As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents btnSpese As System.Windows.Forms.Button
    Friend WithEvents txtScontoTot As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEscludiSelezionato As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents dgDocInclusi As System.Windows.Forms.DataGridView
    Friend WithEvents btnCalcolaProvv As System.Windows.Forms.Button
    Friend WithEvents txtDataLiquidazione As System.Windows.Forms.TextBox
    Friend WithEvents dteDataLiquidazione As System.Windows.Forms.DateTimePicker
    Friend WithEvents opzLiquidata As System.Windows.Forms.CheckBox
    Friend WithEvents lblDataLiquidazione As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents panelInsScadenzeEPagamenti As System.Windows.Forms.GroupBox
    Friend WithEvents btnAggiungiPagamento As System.Windows.Forms.Button
    Friend WithEvents btnEliminaPagamento As System.Windows.Forms.Button
    Friend WithEvents btnModificaPagamento As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbPagamento As System.Windows.Forms.ComboBox
    Friend WithEvents btnInsModPagDaElenco As System.Windows.Forms.Button
    Friend WithEvents panelScadenze As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents dgRatePagamenti As System.Windows.Forms.DataGridView
    Friend WithEvents PanTotaliRate As System.Windows.Forms.Panel
    Friend WithEvents txtTotImportoPagamento As System.Windows.Forms.TextBox
    Friend WithEvents txtSaldato As System.Windows.Forms.TextBox
    Friend WithEvents txtDaSaldare As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtOraTrasporto As System.Windows.Forms.TextBox
    Friend WithEvents btnAMezzo As System.Windows.Forms.Button
    Friend WithEvents btnCausale As System.Windows.Forms.Button
    Friend WithEvents cmbAMezzo As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnAspetto As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents dteInizioTrasporto As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbAspetto As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPorto As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btnPorto As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtPeso As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label

End Class
