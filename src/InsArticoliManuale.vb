<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class InsArticoliManuale
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents BtnMarcaArt As Button
    Friend WithEvents btnViewSottoCat As Button
    Friend WithEvents cmbMarca As ComboBox
    Friend WithEvents Label106 As Label
    Friend WithEvents cmbSottoCat As ComboBox
    Friend WithEvents Label107 As Label
    Friend WithEvents txtIDConto As TextBox
    Friend WithEvents lblErr As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents btnApriDlgConti As Button
    Friend WithEvents btnApriElenco As Button
    Friend WithEvents txtDescrizioneConto As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtCodConto As TextBox
    Friend WithEvents Label13 As Label

    ''' <summary>
    ''' These state fields are Dim at class level, so they are Private to the form and start at 0,
    ''' or Nothing for the strings, until code sets them.
    ''' </summary>
    Dim intIDConto As Integer
    Dim percIVA As Decimal
    Dim intIDRiga As Integer
    Dim intIDDocAttivo As Integer
    Dim intIDTipoDocAttivo As Integer
    Dim qtaInserita As Decimal
    ''' <summary>
    ''' Despite the int prefix, the five discount fields are Decimal. A fractional discount keeps
    ''' its decimals, with no rounding to a whole number.
    ''' </summary>
    Dim intsconto1 As Decimal
    Dim intsconto2 As Decimal
    Dim intsconto3 As Decimal
    Dim intsconto4 As Decimal
    Dim intsconto5 As Decimal
    ''' <summary>
    ''' Both amounts are Decimal, which avoids the binary rounding that Double would add to prices.
    ''' For example, 0.1 + 0.2 gives exactly 0.3.
    ''' </summary>
    Dim prezzoImponibile As Decimal
    Dim ImportoRigaIvato As Decimal
    Dim strNumDoc As String
    Dim strTipologiaCOnto As String

    ''' <summary>
    ''' In VB.NET a single As clause at the end of a list types every name in it. So every nCol_ and
    ''' ncol_ name on these lines is an Integer, and each starts at 0 until it is assigned.
    ''' </summary>
    Dim nCol_IDRiga, nCol_IDDocumento, nCol_NumDoc, nCol_CodArticolo, nCol_categoria, nCol_Descrizione, nCol_UnitàM As Integer
    Dim nCol_AliquotaIVA, nCol_Quantità, nCol_Listino, ncol_ModListino, nCol_PrzUnit4dec, ncol_PrzIvaEscl, ncol_PrzIvaIncl As Integer
    Dim nCol_Sconto1, nCol_Sconto2, nCol_Sconto3, nCol_Sconto4, nCol_Sconto5 As Integer
    Dim nCol_TotImponibile, nCol_TotImposta, nCol_Importo, ncol_ImportoIvato, nCol_IDarticolo, nCol_IDCodIva, nCol_Anno, nCol_IDCategorie As Integer
    Dim nCol_Provv, nCol_percentRic, nCol_prezzoAcquisto, ncol_przAcquistoIvato, nCol_CalcRitAcconto As Integer
    Dim nCol_Magazzino As Integer
    Dim nCol_IDTipoConto As Integer
    Dim ncol_TipoConto As Integer
    Dim nCol_IDDocIncluso, nCol_IDTipoDocIncluso As Integer
    Dim nCol_ScaricaMagazzino As Integer
    Dim nCol_PrzScontato As Integer
    Dim ncol_SerialeLotto As Integer
    Dim ncol_DataScadLotto As Integer
    Dim ncol_IDTipologiaArt As Integer
    Dim nCol_StoricoPrz As Integer
    Dim ncol_IDCentroDiCosto As Integer
    Dim ncol_CentroDiCosto As Integer
    Dim ncol_NumReparto As Integer
    Dim intIDCliente As Integer
    Dim intIDTipologiaArticolo As Integer
    Dim intAnnoDocumento As Integer

    ''' <summary>
    ''' InitializeComponent has to run before anything touches a control. Until it runs, the
    ''' WithEvents fields are Nothing, and any access to them raises NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose always runs, even if disposing
        ' components throws an exception. Without it, the form's own handle and resources could be
        ' left unreleased.
        Try
            ' The components container is released only on the explicit dispose path. When
            ' disposing is False, as in finalization, managed objects are not touched. The IsNot
            ' Nothing check skips the call when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The disposing flag is passed on unchanged, so the base class releases managed
            ' resources only on the same path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
