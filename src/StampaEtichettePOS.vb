Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Reporting.WinForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StampaEtichettePOS
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Per la Selezione Articolo"
    ''' <summary>
    ''' strFileName is Public and starts as Nothing until something assigns it.
    ''' </summary>
    Public strFileName As String
    Friend WithEvents BarcodeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PrezzoIvatoDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ImgBarcodeDataGridViewImageColumn As DataGridViewImageColumn
    Friend WithEvents btnCloseArt As Button
    Friend WithEvents txtIDArticolo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TabBarcodeBindingSource As BindingSource
    Friend WithEvents rptBarcode As Microsoft.Reporting.WinForms.ReportViewer
    ''' <summary>
    ''' These two CheckBoxes are written with the full System.Windows.Forms qualifier, but they are
    ''' the same type as the unqualified CheckBox fields above.
    ''' </summary>
    Friend WithEvents opzStampaDescrizione As System.Windows.Forms.CheckBox
    Friend WithEvents opzStampaPrezzo As System.Windows.Forms.CheckBox
#End Region

#Region "Proprietà impostate dal chiamante"
    ''' <summary>
    ''' Being Public, this can be left as Nothing by the caller, and Path.Combine with a Nothing
    ''' argument throws ArgumentNullException. Any path built from it needs a Nothing or empty check
    ''' first.
    ''' </summary>
    Public strBLOBFilePath As String        'Cartella ove sono copiate le immagini (da utilizzare per copiare il file jpg da utilizzare come background)
    ''' <summary>
    ''' These caller-set fields get only the language defaults: _DataFattura starts as
    ''' DateTime.MinValue (1 January of year 1), _IDFornitore as Nothing and _intIDDoc as 0. An
    ''' unset value can be recognised only by comparing against those defaults.
    ''' </summary>
    Public _DataFattura As DateTime
    Public _IDFornitore As String
    Public _intIDDoc As Integer
#End Region

#Region "Varie"
    ''' <summary>
    ''' NomeFIleReport is private and stays Nothing until it is assigned inside the class.
    ''' </summary>
    Private NomeFIleReport As String
    ''' <summary>
    ''' Params is typed Object, so it can hold any value, including a boxed value type or an array.
    ''' Using it as a concrete type needs a cast such as DirectCast or CType, and a mismatched cast
    ''' fails only at run time with InvalidCastException.
    ''' </summary>
    Private Params As Object
#End Region
End Class
