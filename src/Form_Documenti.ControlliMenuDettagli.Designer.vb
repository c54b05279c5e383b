Partial Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents Twain32 As Saraff.Twain.Twain32
    Friend WithEvents cmbCausale As System.Windows.Forms.ComboBox
    Friend WithEvents lnk_ClienteGenerico As System.Windows.Forms.LinkLabel
    Friend WithEvents panNOminativiAsociati As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents btnApriEAssociaNominativoAlDoc As System.Windows.Forms.Button
    Friend WithEvents txtNominativoAssociatoAlDoc As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents txtIDNominativoAssociatoAlDoc As System.Windows.Forms.TextBox
    Friend WithEvents lnkEliminaAssoc As System.Windows.Forms.LinkLabel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents txtTotRicavo As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents txtTotCosto As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtTotPercRIcavo As System.Windows.Forms.TextBox
    Friend WithEvents PanelCostiERicavi As System.Windows.Forms.Panel
    Friend WithEvents chkMostraCostiRicavi As System.Windows.Forms.CheckBox
    Friend WithEvents txtTotRicavo_zero As System.Windows.Forms.TextBox
    Friend WithEvents txtTotPercRIcavo_Zero As System.Windows.Forms.TextBox
    Friend WithEvents txtTotCosto_Zero As System.Windows.Forms.TextBox
    Friend WithEvents PanDettagliOpzioni As System.Windows.Forms.Panel
    Friend WithEvents btnColonne As System.Windows.Forms.Button
    Friend WithEvents btnSpostaRigaSu As System.Windows.Forms.Button
    Friend WithEvents btnSpostaRigaGiù As System.Windows.Forms.Button
    Friend WithEvents btnInsRigaVuota As System.Windows.Forms.Button
    Friend WithEvents opzDataProduzLotto As System.Windows.Forms.CheckBox
    Friend WithEvents opzIvaPerCassa As System.Windows.Forms.CheckBox
    Friend WithEvents txtTotVenduto As System.Windows.Forms.TextBox
    Friend WithEvents btnApriDlgAnagrafica As System.Windows.Forms.Button
    Friend WithEvents txtDescrArticolo As System.Windows.Forms.TextBox
    Friend WithEvents btnApriDlgArticolo As System.Windows.Forms.Button
    Friend WithEvents MenuDettagli As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuInfo2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuImpostaColonne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuElimina As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuGiascenzaPerMagazzino As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuGiacenzaVarianti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuApriArticolo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSpostaRigaSu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSpostaRigaGiù As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbNr2 As System.Windows.Forms.TextBox
    Friend WithEvents dlgNumerazione As System.Windows.Forms.Button
    Friend WithEvents MnuReimpostaMisureArt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuDDT_ConPartiteAperte As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuModRiga As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn


End Class
