Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbNotePieDiPagina As System.Windows.Forms.TextBox
    Friend WithEvents del_piePagFattv As System.Windows.Forms.LinkLabel
    Friend WithEvents del_noteFattV As System.Windows.Forms.LinkLabel
    Friend WithEvents gruppoSkTrasporto As System.Windows.Forms.GroupBox
    Friend WithEvents panSkTrasporto As System.Windows.Forms.Panel
    Friend WithEvents txtIndirizzoLuogoScarico As System.Windows.Forms.TextBox
    Friend WithEvents lnkPulisciCampiProprietarioMerce As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkPuliscicampicaricatoreMerce As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkPuliscicampicommittente As System.Windows.Forms.LinkLabel
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txtTelProprietario As System.Windows.Forms.TextBox
    Friend WithEvents txtPivaProprietario As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtTelCaricatore As System.Windows.Forms.TextBox
    Friend WithEvents txtPivaCaricatore As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtTelCommittente As System.Windows.Forms.TextBox
    Friend WithEvents txtPivaCommittente As System.Windows.Forms.TextBox
    Friend WithEvents lnkcaricaDatiDestinatarioInProprietario As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkcaricaDatiIntestatarioInCaricatore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkcaricaDatiIntestatarioInCommittente As System.Windows.Forms.LinkLabel
    Friend WithEvents txtIndirizzoLuogoCarico As System.Windows.Forms.TextBox
    Friend WithEvents txtComuneLuogoCarico As System.Windows.Forms.TextBox
    Friend WithEvents txtCapLuogoCarico As System.Windows.Forms.TextBox
    Friend WithEvents txtProvLuogoCarico As System.Windows.Forms.TextBox
    Friend WithEvents txtNominativoCompilatore As System.Windows.Forms.TextBox
    Friend WithEvents txtIndirizzoProprietario As System.Windows.Forms.TextBox
    Friend WithEvents txtComuneProprietario As System.Windows.Forms.TextBox
    Friend WithEvents btnProprietario As System.Windows.Forms.Button
    Friend WithEvents txtCapProprietario As System.Windows.Forms.TextBox
    Friend WithEvents txtRagSocProprietario As System.Windows.Forms.TextBox
    Friend WithEvents txtProvProprietario As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txtIndirizzoCaricatore As System.Windows.Forms.TextBox
    Friend WithEvents txtComuneCaricatore As System.Windows.Forms.TextBox
    Friend WithEvents btnCaricatore As System.Windows.Forms.Button
End Class
