Imports System.Web.Services.Discovery

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

#Region " Controlli generati da Progettazione Windows Form "

    ''' <summary>
    ''' Every field in this region is declared WithEvents, so a procedure whose Handles clause names
    ''' the field stays attached to whichever control the field holds: assigning a new control moves
    ''' those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbCollezione As ComboBox
    ''' <summary>
    ''' cmbUltimoFornitore, eticUltimoFornitore and btnUltimoFornitore are separate fields, so each
    ''' can be shown, hidden or bound on its own.
    ''' </summary>
    Friend WithEvents cmbUltimoFornitore As ComboBox
    Friend WithEvents eticUltimoFornitore As Label
    Friend WithEvents btnUltimoFornitore As Button
    ''' <summary>
    ''' Being Friend, these fields can be read or changed by any code in the same assembly, not only
    ''' by this form.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn88 As DataGridViewTextBoxColumn
    Friend WithEvents Label114 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents lblQtaScaricataPerSpostamento_Art As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents lblTotaleVenduto_Art As Label
    Friend WithEvents lblDataUltimoScarico As Label
    Friend WithEvents lblTotResoAlFornitore As Label
    Friend WithEvents lblTotResoDalCliente As Label
    Friend WithEvents lblDataUltimoCarico As Label
    Friend WithEvents lblDataPrimoCarico As Label
    Friend WithEvents lblCostoUltimo As Label
    Friend WithEvents lblCostoMedio As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label30 As Label
    ''' <summary>
    ''' Panel8 and the GroupBox fields only hold and arrange other controls; moving a control
    ''' between containers changes where it is drawn, not which field refers to it.
    ''' </summary>
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label33 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents Label111 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label109 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents GroupBox20 As GroupBox
    Friend WithEvents lblElementi As Label
    ''' <summary>
    ''' Each column field holds the column object itself, so code can reach a grid column through
    ''' this reference rather than by an index that shifts when columns are reordered.
    ''' </summary>
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents IDArtProd As DataGridViewTextBoxColumn
    Friend WithEvents CodArticoloProd As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneProd As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Quantità is a legal Visual Basic identifier because identifiers may contain accented
    ''' letters, and code must spell it with the accent.
    ''' </summary>
    Friend WithEvents Quantità As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoFornitore As DataGridViewTextBoxColumn
    Friend WithEvents PrzIvato As DataGridViewTextBoxColumn
    Friend WithEvents IDCodiceIva As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents QtaDisponibile As DataGridViewTextBoxColumn
    Friend WithEvents QtaDaOrdinare As DataGridViewTextBoxColumn
    Friend WithEvents IDCategoriaProd As DataGridViewTextBoxColumn
    Friend WithEvents IDTipologia As DataGridViewTextBoxColumn
    Friend WithEvents Fornitore As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents GroupBox26 As GroupBox
    ''' <summary>
    ''' The three variant stock buttons share no handler through their declarations; each button's
    ''' Click is handled only where a Handles clause names that button.
    ''' </summary>
    Friend WithEvents btnVariantiRettificaInMag As Button
    Friend WithEvents btnVariantiScaricaInMag As Button
    Friend WithEvents btnVariantiCaricaInMag As Button
    Friend WithEvents GroupBox25 As GroupBox
    Friend WithEvents Label73 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents btnRettGiacenza As Button

#End Region

End Class
