Partial Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnScaricoArticoloNonFIscale As Windows.Forms.Button
    Friend WithEvents MnuTraceLottiSeriali As Windows.Forms.Button
    Friend WithEvents btnCaricoArticoloNonFIscale As Windows.Forms.Button
    Friend WithEvents StampaArticoliToolStripMenuItem As Windows.Forms.Button
    Friend WithEvents MnuSituazioneLottiScadenze As Windows.Forms.Button
    Friend WithEvents TabPage_Andamento As TabPage
    Friend WithEvents lnkFatturaPro As Button
    Friend WithEvents MnuAggiornamentiDisponibili As Button
    Friend WithEvents MnuAttivaSoftware As Button
    Friend WithEvents btnImpostazioni As Button
    Friend WithEvents btnArchvioDoc As Button
    Friend WithEvents MnuGestioneMultiazienda As Button
    Friend WithEvents btnElencoScadenze As Button
    Friend WithEvents btnTeleassistenza As Button
    Friend WithEvents MnuBackupDb As Button
    Friend WithEvents PanelPositionButton As Panel
    Friend WithEvents TabPage_Preferiti As TabPage
    Friend WithEvents Label4 As Label
    Friend WithEvents PanelBTnPanel As Panel
    Friend WithEvents PanelPreferiti As Panel
    Friend WithEvents LBL_Preferiti As Label
    Friend WithEvents PB_Preferiti2 As PictureBox
    Friend WithEvents PanelAndamento As Panel
    Friend WithEvents LBL_Andamento As Label
    Friend WithEvents PB_Andamento2 As PictureBox
    Friend WithEvents PanelDash As Panel
    Friend WithEvents LBL_PanPrincipale As Label
    Friend WithEvents PB_PanPrincipale2 As PictureBox
    Friend WithEvents btnCloseMenu As Button
    Friend WithEvents btnOpenMenu As Button
    Friend WithEvents PanelPulsantiSottoTestata As Panel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PanelTabelle As Panel
    Friend WithEvents LBL_Tabelle As Label
    Friend WithEvents PB_Tabelle2 As PictureBox
    Friend WithEvents btnClose As Button
    Friend WithEvents panPreferiti As Panel
    Friend WithEvents lblButtonSelect As Label
    Friend WithEvents btnFatturaElettronica As Button
    Friend WithEvents btnMemo As Button
    Friend WithEvents ContextMenuStripAddBtn As ContextMenuStrip
    Friend WithEvents AggiungiPulsanteToolStripMenuItem As ToolStripMenuItem
End Class
