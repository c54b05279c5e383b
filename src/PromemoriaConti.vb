Imports Newtonsoft.Json
Imports ClosedXML
Imports ClosedXML.Excel
Imports Zen.Barcode

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PromemoriaConti
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents panPeriodo As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents opzDataNotifica As System.Windows.Forms.RadioButton
    Friend WithEvents opzDataRegistraz As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents panDateRicerca As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always holds a Value and never Nothing, so both ends of the range carry a
    ''' date even while the range option is not chosen. Nothing stops the start date from being
    ''' later than the end date.
    ''' </summary>
    Friend WithEvents dteDataFine As System.Windows.Forms.DateTimePicker
    Friend WithEvents dteDataInizio As System.Windows.Forms.DateTimePicker
    Friend WithEvents opzDate As System.Windows.Forms.RadioButton
    Friend WithEvents opzAnno As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAnno1 As System.Windows.Forms.ComboBox
    Friend WithEvents opzAdOggi As System.Windows.Forms.RadioButton
    Friend WithEvents opzMeseCorrente As System.Windows.Forms.RadioButton
    Friend WithEvents opzGiornoCorr As System.Windows.Forms.RadioButton
    Friend WithEvents FlowPanelFiltri As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnNuovo As System.Windows.Forms.Button
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents txtValoreCelladescrizione As TextBox
    Friend WithEvents opzClienti As RadioButton
    Friend WithEvents opzFornitori As RadioButton
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents col_IDConto As DataGridViewTextBoxColumn
    Friend WithEvents col_Data As DataGridViewTextBoxColumn
    Friend WithEvents Col_DataAvvisoPromemoria As DataGridViewTextBoxColumn
    ''' <summary>
    ''' In a DataGridViewCheckBoxColumn, an unbound new row's cell value can be Nothing or DBNull
    ''' rather than False. Code that reads it must handle that case before converting it to Boolean.
    ''' </summary>
    Friend WithEvents colMostraOltreScadenza As DataGridViewCheckBoxColumn
    Friend WithEvents col_Nominativo As DataGridViewTextBoxColumn
    Friend WithEvents col_Descrizione As DataGridViewTextBoxColumn
    Friend WithEvents col_TotAcquistato As DataGridViewTextBoxColumn
    Friend WithEvents col_TotSaldato As DataGridViewTextBoxColumn
    Friend WithEvents colTotResiduo As DataGridViewTextBoxColumn
    Friend WithEvents col_IDAnagrafica As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The delete column holds an image, not a button, so clicks on it arrive through the grid's
    ''' cell click events with this column's index.
    ''' </summary>
    Friend WithEvents col_Elimina As DataGridViewImageColumn
    Friend WithEvents lnk_AnnullaFIltro As LinkLabel
    Friend WithEvents opzResiduoUgualeAZero As RadioButton
    Friend WithEvents col_IDDettDoc As DataGridViewTextBoxColumn
    Friend WithEvents col_IDDoc As DataGridViewTextBoxColumn
    Friend WithEvents colFornitoreRif As DataGridViewTextBoxColumn
    Friend WithEvents col_DataDocRif As DataGridViewTextBoxColumn
    Friend WithEvents col_DocRIferimento As DataGridViewTextBoxColumn
    Friend WithEvents col_Servizio As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoCompenso As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This checkbox column has the same Nothing-or-DBNull cell values as colMostraOltreScadenza
    ''' before any value is set.
    ''' </summary>
    Friend WithEvents col_CompensoSaldato As DataGridViewCheckBoxColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lnk_AnnullaFIltroFornitori As LinkLabel
    Friend WithEvents btnApriDlgAnagraficaForn As Button
    Friend WithEvents txtCercaPerFornitore As TextBox
    Friend WithEvents txtIDForn As TextBox
    Friend WithEvents btnApriFornitori As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' These two fields are Public, so a caller can set them after New and before showing the form.
    ''' Until something assigns them they stay 0.
    ''' </summary>
    Public intIDAnagrafica As Integer
    Public intIDTipoContatto As Integer
    ''' <summary>
    ''' These private counters and identifiers start at 0. A 0 left in one of them cannot be told
    ''' apart from an explicit zero.
    ''' </summary>
    Private intIDConto As Integer
    Private intIDRiga As Integer
    Private numRiga As Integer
    ''' <summary>
    ''' This field initializer runs before the constructor body, so ds already exists, as an empty
    ''' DataSet with no tables, when InitializeComponent runs.
    ''' </summary>
    Dim ds As DataSet = New DataSet
    ''' <summary>
    ''' This Boolean defaults to False until some code sets it.
    ''' </summary>
    Private bitAvviaFiltro As Boolean

    ''' <summary>
    ''' The constructor only builds the controls. Anything that reads or configures them must run
    ''' after InitializeComponent, because the WithEvents fields are Nothing before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' form's own resources are still released.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then. components is Nothing whenever the designer created nothing
            ' that needs the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form.Dispose releases the window handle and disposes the controls in the form's
            ' Controls collection. The grids and buttons declared above are freed here, not
            ' through components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
