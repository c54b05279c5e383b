Imports GalsaNor.MDIMain
Imports GalsaNor.General
Imports System.Data.SqlClient
Imports System.Data
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' From here the columns have specific names, and those names are how code can reach them
    ''' through the grid's Columns collection.
    ''' </summary>
    Friend WithEvents IDArticolo As DataGridViewTextBoxColumn
    Friend WithEvents CodiceArticolo As DataGridViewTextBoxColumn
    Friend WithEvents DataOperazione As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewLinkColumn draws its cells as links, and a click on one raises the grid's
    ''' CellContentClick event. Descrizione and colCausale are the only two columns of that kind.
    ''' </summary>
    Friend WithEvents Descrizione As DataGridViewLinkColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents colPrezzoUnitario As DataGridViewTextBoxColumn
    Friend WithEvents colPrzUnitarioIvato As DataGridViewTextBoxColumn
    Friend WithEvents Giacenza As DataGridViewTextBoxColumn
    Friend WithEvents Caricato As DataGridViewTextBoxColumn
    Friend WithEvents Scaricato As DataGridViewTextBoxColumn
    Friend WithEvents IDcategorie As DataGridViewTextBoxColumn
    Friend WithEvents TipoMovimento As DataGridViewTextBoxColumn
    Friend WithEvents colMagazzino As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoTotale As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoTotIvato As DataGridViewTextBoxColumn
    Friend WithEvents IDMagazzino As DataGridViewTextBoxColumn
    Friend WithEvents colLottoSeriale As DataGridViewTextBoxColumn
    Friend WithEvents col_Taglia As DataGridViewTextBoxColumn
    Friend WithEvents col_Colore As DataGridViewTextBoxColumn
    Friend WithEvents colTotImponibileRicavo As DataGridViewTextBoxColumn
    Friend WithEvents colCausale As DataGridViewLinkColumn
    Friend WithEvents colTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents CodContropartita As DataGridViewTextBoxColumn
    Friend WithEvents colRagSociale As DataGridViewTextBoxColumn
    Friend WithEvents colFornitore As DataGridViewTextBoxColumn
    Friend WithEvents colIDDoc As DataGridViewTextBoxColumn
    Friend WithEvents ColIDTipoDoc As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Declared with Dim and no As clause, StampaSTatistiche is a Private field of type Object.
    ''' Every member access on it is late-bound and resolved only at run time.
    ''' </summary>
    Dim StampaSTatistiche
    ''' <summary>
    ''' DTStatistiche is Private because of Dim at class level, and it is Nothing until some code
    ''' assigns a DataTable to it.
    ''' </summary>
    Dim DTStatistiche As DataTable

    ''' <summary>
    ''' bitAvviaFiltro is a Private Boolean, so it starts as False until code sets it.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
End Class
