Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing.Printing
Imports ClosedXML.Excel
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Scadenzario
    Inherits System.Windows.Forms.Form

    'Necessario per Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents IDDocumento_PR As DataGridViewTextBoxColumn
    Friend WithEvents Descrizione_PR As DataGridViewTextBoxColumn
    Friend WithEvents DataScadenza_PR As DataGridViewTextBoxColumn
    ''' <summary>
    ''' colMostraDopoLaScadenza is the only check-box column among the promemoria columns. Its cells
    ''' hold Boolean-style values, while the other _PR columns are text boxes.
    ''' </summary>
    Friend WithEvents colMostraDopoLaScadenza As DataGridViewCheckBoxColumn
    Friend WithEvents IDAnagrafica_PR As DataGridViewTextBoxColumn
    Friend WithEvents NGiorniScad_PR As DataGridViewTextBoxColumn
    Friend WithEvents TipoScadenza_PR As DataGridViewTextBoxColumn
    Friend WithEvents TipoContatto_PR As DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDoc_PR As DataGridViewTextBoxColumn
    Friend WithEvents IDAppuntamento_PR As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn73 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' NumGiorniPreavviso, intIDCliente and dteDataCorrente start at 0, 0 and Date.MinValue. A
    ''' reader cannot tell an unassigned field from one set to that default, so code that runs
    ''' before they are assigned sees a zero day count, a zero id and the minimum date.
    ''' </summary>
    Dim NumGiorniPreavviso As Integer
    Dim intIDCliente As Integer
    Dim dteDataCorrente As Date

    ''' <summary>
    ''' These nine fields are Integers that share the ncol_ prefix with the column objects above.
    ''' They hold only numbers and start at 0. Zero is also a valid column index, so if one is used
    ''' as an index before it is assigned, it silently refers to a grid's first column instead of
    ''' failing.
    ''' </summary>
    Dim ncol_IDDocumento As Integer
    Dim ncol_Descrizione As Integer
    Dim ncol_DataScadenza As Integer
    Dim ncol_IDAnagrafica As Integer
    Dim ncol_NGiorniScad As Integer
    Dim ncol_TipoScadenza As Integer
    Dim ncol_TipoContatto As Integer
    Dim ncol_IDTipoDoc As Integer
    Dim ncol_IDAppuntamento As Integer

    ''' <summary>
    ''' Every DataSet field is Nothing until assigned. Reading Tables from one before it has been
    ''' created throws NullReferenceException, so any refresh that can run before loading needs a
    ''' Nothing check.
    ''' </summary>
    Dim dsArt As DataSet
    Dim dsProme As DataSet
    Dim dsPag As DataSet
    Dim dsPlan As DataSet
    Dim dsAssegni As DataSet
    ''' <summary>
    ''' The grouped and invoice DataSets come in separate E and U pairs. A DataTable can belong to
    ''' only one DataSet, and adding it to a second one throws. A table cannot be shared between the
    ''' entry and exit sets without first taking a Copy.
    ''' </summary>
    Dim dsPagRagrE As DataSet
    Dim dsPagRagrU As DataSet
    Dim dsPagFattureE As DataSet
    Dim dsPagFattureU As DataSet

    'Assegni
    Dim dsPagAssegniRagrEntrata As DataSet
    ''' <summary>
    ''' The four cheque DataSets follow the same rule. Each one is a separate object that starts as
    ''' Nothing, and any table placed in one cannot also be placed in another without copying it.
    ''' </summary>
    Dim dsPagAssegni_Non_RagrEntrata As DataSet
    Dim dsPagAssegniRagrUscita As DataSet
    Dim dsPagAssegni_Non_RagrUscita As DataSet

    'Thread Scadenze Date
    Dim thFiltraScadenze As Thread
    ''' <summary>
    ''' thFiltraScadenze and thFiltraScadenzeRaggruppate are Nothing until assigned. Windows Forms
    ''' controls may only be touched from the thread that created them, so work running on either
    ''' thread must reach the grids and trees through Invoke or BeginInvoke. A Thread that has
    ''' already been started cannot be started again, so every run needs a new Thread object in the
    ''' field.
    ''' </summary>
    Dim thFiltraScadenzeRaggruppate As Thread
End Class
