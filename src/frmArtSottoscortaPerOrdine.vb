<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Sconto4 As DataGridViewTextBoxColumn
    Friend WithEvents Sconto5 As DataGridViewTextBoxColumn
    Friend WithEvents PrzUnitScontato As DataGridViewTextBoxColumn
    Friend WithEvents PrzUnitScontatoIvato As DataGridViewTextBoxColumn
    Friend WithEvents CentroDiCosto As DataGridViewLinkColumn
    ''' <summary>
    ''' The ID columns (IDCentroDiCosto, IDarticolo, IDCodIva and the rest) are ordinary text
    ''' columns. Their cell values stay Object and must be converted before they are used as
    ''' numbers.
    ''' </summary>
    Friend WithEvents IDCentroDiCosto As DataGridViewTextBoxColumn
    Friend WithEvents TotaleImponibile As DataGridViewTextBoxColumn
    Friend WithEvents TotaleImposta As DataGridViewTextBoxColumn
    Friend WithEvents IDarticolo As DataGridViewTextBoxColumn
    Friend WithEvents IDCodIva As DataGridViewTextBoxColumn
    Friend WithEvents Anno As DataGridViewTextBoxColumn
    Friend WithEvents IDCategorie As DataGridViewTextBoxColumn
    Friend WithEvents Importo As DataGridViewTextBoxColumn
    Friend WithEvents ImportoIvato As DataGridViewTextBoxColumn
    Friend WithEvents Provv As DataGridViewTextBoxColumn
    Friend WithEvents col_ProvvigioneFissa As DataGridViewTextBoxColumn
    Friend WithEvents percentRic As DataGridViewTextBoxColumn
    Friend WithEvents prezzoAcquisto As DataGridViewTextBoxColumn
    Friend WithEvents przAcquistoIvato As DataGridViewTextBoxColumn
    Friend WithEvents TotImponibileRicavo As DataGridViewTextBoxColumn
    ''' <summary>
    ''' CalcRitAcconto, ScaricaMagazzino and col_CompSaldato are further checkbox columns. Their
    ''' values follow the same True, False or Nothing rules and commit only when the edit is
    ''' committed.
    ''' </summary>
    Friend WithEvents CalcRitAcconto As DataGridViewCheckBoxColumn
    Friend WithEvents QtaConsegnata As DataGridViewTextBoxColumn
    Friend WithEvents QtaDaConsegnare As DataGridViewTextBoxColumn
    Friend WithEvents Magazzino As DataGridViewLinkColumn
    Friend WithEvents colTipoConto As DataGridViewLinkColumn
    Friend WithEvents IDTipoConto As DataGridViewTextBoxColumn
    Friend WithEvents IDTaglia As DataGridViewTextBoxColumn
    Friend WithEvents IDColore As DataGridViewTextBoxColumn
    Friend WithEvents IDDocIncluso As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDocIncluso As DataGridViewTextBoxColumn
    Friend WithEvents ScaricaMagazzino As DataGridViewCheckBoxColumn
    Friend WithEvents SerialeLotto As DataGridViewTextBoxColumn
    Friend WithEvents DataScadLotto As DataGridViewTextBoxColumn
    Friend WithEvents DataProdLotto As DataGridViewTextBoxColumn
    Friend WithEvents IDTipologiaArt As DataGridViewTextBoxColumn
    Friend WithEvents Giacenza As DataGridViewTextBoxColumn
    Friend WithEvents IdFornRiferimento As DataGridViewTextBoxColumn
    Friend WithEvents NomeFornitoreRif As DataGridViewLinkColumn
    Friend WithEvents colIDMagazzino As DataGridViewTextBoxColumn
    Friend WithEvents col_ImportoCompenso As DataGridViewTextBoxColumn
    Friend WithEvents col_CompSaldato As DataGridViewCheckBoxColumn
    Friend WithEvents col_SottoCategoria As DataGridViewTextBoxColumn
    Friend WithEvents col_Marca As DataGridViewTextBoxColumn
    ''' <summary>
    ''' col_quantitàMinima and col_quantitàOrdinata are text columns too, so comparing them means
    ''' converting both cell values first. An empty cell gives Nothing or DBNull instead of zero.
    ''' </summary>
    Friend WithEvents col_quantitàMinima As DataGridViewTextBoxColumn
    Friend WithEvents col_quantitàOrdinata As DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private to the form. This Boolean starts as False until code sets it,
    ''' and it keeps its value for the whole life of the form instance.
    ''' </summary>
    Dim bitAvviSpostamentoColonne As Boolean

    ''' <summary>
    ''' _PROVV_IMPOST_IN_TABELLA is a private Boolean that starts as False. Since it is a field, a
    ''' value set in one handler stays visible in all later ones.
    ''' </summary>
    Dim _PROVV_IMPOST_IN_TABELLA As Boolean

    ''' <summary>
    ''' These Public integers can be set by any code that holds the form instance. If nothing
    ''' assigns them they read as 0, and 0 cannot be told apart from a value that was never set.
    ''' </summary>
    Public intIDTipoDoc_Fattura_Vbanco As Integer
    Public intIDDoc_Fattura_Vbanco_Origine As Integer
    ''' <summary>
    ''' intIDDocumentoOrdine is private, so only this class can change it. It starts at 0 like the
    ''' other integers.
    ''' </summary>
    Dim intIDDocumentoOrdine As Integer
    ''' <summary>
    ''' intAnnoDocumento and intIDCliente are Public and writable from outside. Both read as 0 until
    ''' assigned.
    ''' </summary>
    Public intAnnoDocumento As Integer
    Public intIDCliente As Integer
    ''' <summary>
    ''' FormPadre is a Public String that starts as Nothing. In Visual Basic, comparing Nothing with
    ''' "" using = gives True, but calling a method on it throws.
    ''' </summary>
    Public FormPadre As String

    ''' <summary>
    ''' intTipoDocumento is a private Integer that starts at 0.
    ''' </summary>
    Dim intTipoDocumento As Integer

    ''' <summary>
    ''' strNomeDocumento starts as Nothing. String concatenation treats Nothing as an empty string,
    ''' while a direct call such as .Length on it throws.
    ''' </summary>
    Dim strNomeDocumento As String


    ''' <summary>
    ''' Registra is a private Boolean field that starts as False. It holds its value across handler
    ''' calls for as long as the form instance lives.
    ''' </summary>
    Dim Registra As Boolean


End Class
