<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form_ElencoAnagrafica
    Inherits System.Windows.Forms.Form

    'Requisito di Progettazione Windows Form
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Declared inside GroupBox1's block of fields; whether it is actually a child of that group
    ''' box is set by its Parent, not by the order of these declarations.
    ''' </summary>
    Friend WithEvents lnkAggiornaGarsavia As LinkLabel
    Friend WithEvents lnkAssociaListino As LinkLabel
  Friend WithEvents chkNominativiConTesseraPunti As CheckBox
    ''' <summary>
    ''' A Label field; any text it shows is assigned outside this declaration.
    ''' </summary>
    Friend WithEvents lblNContattiDisabilitati As Label
  ''' <summary>
  ''' UltimoDoc and PEC keep names without the col_ prefix used by their neighbours; use these field
  ''' names as they stand when referring to the columns.
  ''' </summary>
  Friend WithEvents UltimoDoc As DataGridViewTextBoxColumn
  ''' <summary>
  ''' IDAnagrafica_, IDTipologia_ and IDAzienda_ are separate column fields from the Integer fields
  ''' of similar names below, so a grid value must be read from the row cell before it can be stored
  ''' in one of them.
  ''' </summary>
  Friend WithEvents IDAnagrafica_ As DataGridViewTextBoxColumn
  Friend WithEvents col_Codice As DataGridViewTextBoxColumn
  Friend WithEvents col_TipoContatto As DataGridViewTextBoxColumn
  Friend WithEvents IDTipologia_ As DataGridViewTextBoxColumn
  Friend WithEvents IDAzienda_ As DataGridViewTextBoxColumn
  Friend WithEvents col_DescrizioneNominativo As DataGridViewTextBoxColumn
  Friend WithEvents col_RagSociale As DataGridViewTextBoxColumn
  Friend WithEvents col_Cognome As DataGridViewTextBoxColumn
  Friend WithEvents col_Nome As DataGridViewTextBoxColumn
  Friend WithEvents col_DataDiNascita As DataGridViewTextBoxColumn
  Friend WithEvents col_Piva As DataGridViewTextBoxColumn
  Friend WithEvents col_CodiceFiscale As DataGridViewTextBoxColumn
  Friend WithEvents col_Indirizzo As DataGridViewTextBoxColumn
  Friend WithEvents col_Cap As DataGridViewTextBoxColumn
  Friend WithEvents col_Città As DataGridViewTextBoxColumn
  Friend WithEvents col_Provincia As DataGridViewTextBoxColumn
  Friend WithEvents col_Nazione As DataGridViewTextBoxColumn
  Friend WithEvents col_Telefono As DataGridViewTextBoxColumn
  Friend WithEvents col_Cellulare As DataGridViewTextBoxColumn
  Friend WithEvents col_Fax As DataGridViewTextBoxColumn
  Friend WithEvents col_Email As DataGridViewTextBoxColumn
  Friend WithEvents PEC As DataGridViewTextBoxColumn
  Friend WithEvents col_SitoWeb As DataGridViewTextBoxColumn
  Friend WithEvents col_Banca As DataGridViewTextBoxColumn
  Friend WithEvents col_IBAN As DataGridViewTextBoxColumn
  Friend WithEvents col_Garsavia As DataGridViewTextBoxColumn
  Friend WithEvents col_Sconto As DataGridViewTextBoxColumn
  ''' <summary>
  ''' A grid column declaration carries no masking; how its cells are displayed depends on the
  ''' column's settings and the grid's formatting events.
  ''' </summary>
  Friend WithEvents col_PasswordWeb As DataGridViewTextBoxColumn
  Friend WithEvents Col_AgenteAssociato As DataGridViewTextBoxColumn

  ''' <summary>
  ''' A Dim at class level gives Private access, so this and the following fields are visible only
  ''' inside Form_ElencoAnagrafica; a Boolean field starts as False.
  ''' </summary>
  Dim VoceSelezionata As Boolean
  ''' <summary>
  ''' An Integer field starts at 0, which is also a valid row index, so 0 cannot mark a missing row.
  ''' </summary>
  Dim numriga As Integer
  ''' <summary>
  ''' One Dim declares all three Integer fields, and each starts at 0 until assigned.
  ''' </summary>
  Dim intIDTipoDocAttivo, intIDTipoContatto, intIDAnagrafica As Integer
  ''' <summary>
  ''' A DataSet field, distinct from the typed DataSet1 field above and Nothing until created; a
  ''' DataSet's tables can be bound to a BindingSource or grid.
  ''' </summary>
  Dim DSElencoAnagrafica As DataSet
  ''' <summary>
  ''' A String field is Nothing until assigned, so String.IsNullOrEmpty is the check that covers
  ''' both an unassigned field and an empty string.
  ''' </summary>
  Private _strFiltriReport As String
  ''' <summary>
  ''' Starts as False.
  ''' </summary>
  Private gestFidelityCard As Boolean
End Class
