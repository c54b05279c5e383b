Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_SituazioniScorte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the controls and private state behind the stock-status form, as a
    ''' designer-generated partial class that derives from Form. The Friend WithEvents fields
    ''' reference every grid, filter box, option button, menu and tab page. Because they are
    ''' WithEvents, handlers bound with Handles clauses follow whichever instance is assigned to
    ''' each field. Two grids, dgSituazioneScorte and dgAndamentoScorte, each have their own run of
    ''' column fields. A second set of filter controls, with names ending in 2, sits beside the
    ''' first. The closing Dim fields hold a DataSet, several integer IDs, a filter string, a
    ''' quantity and a flag, and each starts at its type's default value.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelAndamento As System.Windows.Forms.Panel
    Friend WithEvents LBL_PanAndamento As System.Windows.Forms.Label
    Friend WithEvents PanelSituazione As System.Windows.Forms.Panel
    Friend WithEvents LBL_PanSituazione As System.Windows.Forms.Label
    Friend WithEvents PanelBTnPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' cmbMagazzino2 follows the same SelectedIndex -1 rule as cmbMagazzino, and its selection is
    ''' independent of that control's selection.
    ''' </summary>
    Friend WithEvents cmbMagazzino2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LineShape draws only when its parent is a ShapeContainer, which is itself added to a form
    ''' or panel as a control. Removing ShapeContainer1 would hide LineShape1.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents btnCercaPerDate As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewCheckBoxColumn cell keeps its new value in edit mode until the edit is
    ''' committed. Reading the seleziona value right after a click can return the old state unless
    ''' CommitEdit runs first.
    ''' </summary>
    Friend WithEvents seleziona As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodiceArticolo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ModArticolo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents PrezzoFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Visual Basic allows identifiers that contain à. References to QtàDisponibile, QtàMinima and
    ''' the col_Qtà fields must use that exact character, because a plain a names a different
    ''' member.
    ''' </summary>
    Friend WithEvents QtàDisponibile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtàMinima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QtàOrdinata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QtàRiordino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QtàVenduta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataUltimoScarico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_QtàVendutaGiornaliera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataFinescorta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneNominativo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Assemblato As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IDMagazzino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDAnagraficaFornitore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDArticolo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ModArticolo2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colPrezzoUnitarioMedio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCaricato2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colScaricato2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGiacenzaForn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValoreMerceInMag2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotaleAcquistato2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotaleScaricato2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotRicavo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private, so this DataSet and the fields below are visible only inside
    ''' Form_SituazioniScorte. The DataSet stays Nothing until assigned, and reading its tables
    ''' before then throws NullReferenceException.
    ''' </summary>
    Dim DSSituazioneScorte As DataSet

    Dim intIDCategoria As Integer

    ''' <summary>
    ''' Integer fields start at 0, so by value alone an ID of 0 cannot be told apart from one that
    ''' was never set.
    ''' </summary>
    Dim intIDForn As Integer
    Dim intIDMagazzino As Integer

    Dim intIDArticolo As Integer
    ''' <summary>
    ''' A String field starts as Nothing. In Visual Basic the = operator treats Nothing and "" as
    ''' equal, so FiltraArticoli = "" is True at first, while FiltraArticoli.Length would throw.
    ''' </summary>
    Dim FiltraArticoli As String
    ''' <summary>
    ''' Single holds about seven significant digits. For example, 16777217 stored in QtàArticolo
    ''' becomes 16777216, and 0.1 is not held exactly.
    ''' </summary>
    Dim QtàArticolo As Single

    ''' <summary>
    ''' Like every Boolean field, bitAvviaFiltro starts False on each new instance of the form.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean

End Class
