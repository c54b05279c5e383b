Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnApriDettCondizioni As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents txtTipoCalcoloProvv As TextBox

    Friend WithEvents GroupBox1 As GroupBox
    Private WithEvents btnSelProvvPerCateg As Button


    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents grProvv2 As GroupBox
    Private WithEvents btnSelCalcProvvFissa As Button
    Friend WithEvents txtProvviggione As TextBox

    Friend WithEvents Label40 As Label
    Private WithEvents btnSelCalcProvvSuArt As Button
    Friend WithEvents btnArticoliAgente As Button
    Friend WithEvents Label41 As Label
    Friend WithEvents txtVisTipoCalcoloProvv As TextBox

    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label45 As Label
    Friend WithEvents txtCalcTotProvvSuInteroDoc As TextBox

    Friend WithEvents Label42 As Label
    Friend WithEvents txtCalcTotProvvPerCategorie As TextBox

    Friend WithEvents Label71 As Label
    Friend WithEvents txtCalcTotProvvFissaAdOgniArt As TextBox

    Friend WithEvents Label70 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DTRigheDocumentoBindingSource As BindingSource
    Friend WithEvents DataSet1 As DataSet1
    Friend WithEvents btnHelp As Button
    Friend WithEvents pan_AggiornaDatiAnagrafici As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents lnk_AggiornaDatiAnagrafica As LinkLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblBancaRifAzienda As Label
    Friend WithEvents btnBanca As Button
    Friend WithEvents txtIDBancaNs As TextBox
    Friend WithEvents txtBancaAzienda As TextBox
    Friend WithEvents opzStampaPagamentiAggiornati As RadioButton
    Friend WithEvents opzStampaPagPrimaRegistrazione As RadioButton
    Private WithEvents BtnFatturaEmessa As Button
    Friend WithEvents lblFatturaEmessa As Label
    Friend WithEvents chkFattEmessa As CheckBox
    Friend WithEvents txtBarcode As TextBox
    Friend WithEvents txtImpostaSpesa As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents txtTotImportoRate As TextBox
    Friend WithEvents lblNotaRate As Label
    Friend WithEvents MnuDDT_TentataVendita As ToolStripMenuItem
    Friend WithEvents Label93 As Label
    Friend WithEvents txtTargaVeicoloVettore As TextBox
    Friend WithEvents MnuDDT_TentataVendita2 As ToolStripMenuItem
    Friend WithEvents ContextMenuFattAcc As ContextMenuStrip
    Friend WithEvents ToolStripMenuClassic As ToolStripMenuItem
    Friend WithEvents ToolStripMenuPartAperte As ToolStripMenuItem
    Friend WithEvents opzCalcolaColliAut As CheckBox
    Friend WithEvents btnAcquisisci As Button
    Friend WithEvents lnk_ApriCartellaPredef As LinkLabel
End Class
