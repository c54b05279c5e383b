Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Management
Imports System.ServiceProcess

Imports System.Data.SqlClient
Imports ClosedXML
Imports ClosedXML.Excel
Imports System.Windows
Imports System.Security
Imports System.Web.Services
Imports System.Drawing.Printing
Imports System.Data.Sql
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities
Imports Newtonsoft.Json
Imports Zen.Barcode

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Impostazioni
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents txtIDContoVendite As TextBox
	Friend WithEvents txtIDContoAcq As TextBox
	Friend WithEvents txtIDContoServizi As TextBox
	Friend WithEvents Label76 As Label
	Friend WithEvents txtDescrContropVMerce As TextBox
	Friend WithEvents txtCodVenditaMerci As TextBox
	Friend WithEvents Label73 As Label
	Friend WithEvents Label72 As Label
	Friend WithEvents Label71 As Label
	Friend WithEvents txtDescrContropAcqMerce As TextBox
	Friend WithEvents txtCodAcqMerci As TextBox
	Friend WithEvents Label70 As Label
	Friend WithEvents Label74 As Label
	Friend WithEvents txtCodVenditaServizi As TextBox
	Friend WithEvents txtDescrContropServ As TextBox
	Friend WithEvents txtIDCorrVendita As TextBox
	Friend WithEvents Label27 As Label
	Friend WithEvents txtCodCorrispVendita As TextBox
	Friend WithEvents txtDescrCorrispV As TextBox
	Friend WithEvents Panel29 As Panel
	Friend WithEvents chkLineeDescrInclusione As CheckBox
	Friend WithEvents Panel30 As Panel
	Friend WithEvents chkMostraImpostazProdottiCombinati As CheckBox
	Friend WithEvents chkTesseraPunti As CheckBox
	Friend WithEvents btnFidelityCard As Button
	Friend WithEvents Label40 As Label
	Friend WithEvents Panel31 As Panel
	Friend WithEvents Label44 As Label
	Friend WithEvents cmbTimeout As ComboBox
	Friend WithEvents Label43 As Label
	Friend WithEvents Panel32 As Panel
	Friend WithEvents Panel33 As Panel
	Friend WithEvents Label45 As Label
	Friend WithEvents chkCodArticoloUgualeBarcode As CheckBox
	Friend WithEvents GroupBox2 As GroupBox
	Friend WithEvents btnGestioneBarcodeDuplicati As Button
	Friend WithEvents btnParFattElettronica As Button
	Friend WithEvents opzUpdCodArtInMov As CheckBox
	Friend WithEvents lnlPathFileUtente As LinkLabel
	Friend WithEvents Panel34 As Panel
	Friend WithEvents Label55 As Label
	''' <summary>
	''' The radio buttons spell the stem RMD, while the code box spells it RDM. Search for both
	''' spellings when tracing this option.
	''' </summary>
	Friend WithEvents chkRMDspecificoPerArticolo As RadioButton
	Friend WithEvents chkRMDunico As RadioButton
	Friend WithEvents txtCodRDMUnico As TextBox
	Friend WithEvents Panel35 As Panel
	Friend WithEvents cmbLayoutPrint As ComboBox
	Friend WithEvents Label51 As Label
	Friend WithEvents btnSaveLayout As Button
	Friend WithEvents Label58 As Label
	''' <summary>
	''' A separate store from txtIDAzienda and from the intIDAzienda field. Changing one of the
	''' three does not change the others unless code copies the value across.
	''' </summary>
	Friend WithEvents txtCodAzienda As TextBox

    ''' <summary>
    ''' Class-level Dim fields are Private and exist once per form instance. This one starts as
    ''' Nothing, so calling a String method on it before assignment throws NullReferenceException,
    ''' while VB's = "" comparison treats Nothing as equal to the empty string.
    ''' </summary>
    Dim strFileName As String
    ''' <summary>
    ''' Starts at 0 in every new window, so this field alone cannot tell a stored 0 apart from a
    ''' value that was never assigned.
    ''' </summary>
    Dim intIDAzienda As Integer
    ''' <summary>
    ''' Starts False and keeps its value only for the life of this instance. Two settings windows
    ''' open at once each hold their own copy.
    ''' </summary>
    Dim Registra As Boolean

    ''' <summary>
    ''' Four counters with suffixes 1 to 4, each starting at 0 per instance. VB checks Integer
    ''' overflow by default, so unless the project turns those checks off, incrementing past
    ''' 2147483647 raises OverflowException instead of wrapping.
    ''' </summary>
    Dim intNUmApertureSk1 As Integer
    Dim intNUmApertureSk2 As Integer
    Dim intNUmApertureSk3 As Integer
    Dim intNUmApertureSk4 As Integer

    ''' <summary>
    ''' Boolean flag that starts False in each new window. It is not shared with other instances and
    ''' is not reset by anything shown here, so it holds whatever value it was last given for as
    ''' long as the window exists.
    ''' </summary>
    Dim bitAttivaModificaInSkDoc As Boolean

End Class
