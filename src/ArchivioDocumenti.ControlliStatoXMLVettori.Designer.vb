Partial Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents panStatoFileXML As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents opzInviatoNoFiltro As System.Windows.Forms.RadioButton
    Friend WithEvents opzXMLInviato_NO As System.Windows.Forms.RadioButton
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents opzXMLInviato_SI As System.Windows.Forms.RadioButton
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents opzCreatoNoFiltro As System.Windows.Forms.RadioButton
    Friend WithEvents opzXMLCreato_NO As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents opzXMLCreato_SI As System.Windows.Forms.RadioButton
    Friend WithEvents mnu_StatoFileXML As System.Windows.Forms.LinkLabel
    Friend WithEvents panDataProduzLotto As System.Windows.Forms.Panel
    Friend WithEvents chkDataProdLottoUgualeDataDoc As System.Windows.Forms.CheckBox
    Friend WithEvents mnu_ImpostaDataProdLotto As System.Windows.Forms.LinkLabel
    Friend WithEvents pan_FiltroMagazzino As System.Windows.Forms.Panel
    Friend WithEvents mnu_MagazzinoAssociato As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents opzConsegnatoNoFiltro As System.Windows.Forms.RadioButton
    Friend WithEvents opzXMLConsegnato_NO As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents opzXMLConsegnato_SI As System.Windows.Forms.RadioButton
    Friend WithEvents btnAggStatoInvio As System.Windows.Forms.Button
    Friend WithEvents ThreadAggiornaStatoXML As System.ComponentModel.BackgroundWorker
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnGeneraNotaDiCredito As System.Windows.Forms.Button
    Friend WithEvents btnWMSMovimenti As System.Windows.Forms.Button
    Friend WithEvents chkMostraNoSyncWMS As System.Windows.Forms.CheckBox
    Friend WithEvents pan_TipoConto As System.Windows.Forms.Panel
    Friend WithEvents btnTipoConto As System.Windows.Forms.Button
    Friend WithEvents lnkDelFiltroTipoConto As System.Windows.Forms.LinkLabel
    Friend WithEvents mnu_FiltraTipoConto As System.Windows.Forms.LinkLabel
    Friend WithEvents cmbTipoConto As System.Windows.Forms.ComboBox
    Friend WithEvents txtIDConto As System.Windows.Forms.TextBox
    Friend WithEvents btnFiltrPerTipoConto As System.Windows.Forms.Button
    Friend WithEvents btnVettori As System.Windows.Forms.Button
    Friend WithEvents panDocPerVettore As System.Windows.Forms.Panel
    Friend WithEvents cmbVettori As System.Windows.Forms.ComboBox
    Friend WithEvents delFiltroVettore As System.Windows.Forms.LinkLabel
    Friend WithEvents mnu_DocPerVettore As System.Windows.Forms.LinkLabel
    Friend WithEvents txtIDVettore As System.Windows.Forms.TextBox
    Friend WithEvents panScrollRecord As System.Windows.Forms.Panel
    Friend WithEvents lblPageStart As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTotRows As System.Windows.Forms.Label
    Friend WithEvents btnPrecedente As System.Windows.Forms.Button
    Friend WithEvents btnPrimo As System.Windows.Forms.Button

End Class
