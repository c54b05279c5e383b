Partial Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnUltimo As System.Windows.Forms.Button
    Friend WithEvents btnSuccessivo As System.Windows.Forms.Button
    Friend WithEvents chkAttivaPaginazione As System.Windows.Forms.CheckBox
    Friend WithEvents cmbFiltraMese As System.Windows.Forms.ComboBox
    Friend WithEvents XMLGenerato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents xmlInviato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colXMLConsegnato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_status_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDocStampato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Pagato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDUtente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAzienda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAgente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagrafica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumFattFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataFattFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumDDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Numerazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_RifOrdine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCassa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDoc As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents RagSociale_Nominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Piva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFiscale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatoDocumento As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents AnnoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModalitàPagamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleIVA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NettoAPagare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleCosto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleRicavo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPercentualeRicavo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents percSuImponRitAcc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RitAcconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Contante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Resto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleSaldato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotaleSaldoResiduo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Esportato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Acconto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDocGenerato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScontrinoEmesso As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colVettore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPeso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDestinazioneSec As System.Windows.Forms.DataGridViewTextBoxColumn 'DESTINAZIONE SECONDARIA
    Friend WithEvents colIndirizzoD2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCittà_D2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProvincia_D2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCap_D2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Evaso As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
