Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Data.Sql
Imports GalsaNor.VBFatture
Imports Zen.Barcode
Imports System.Drawing.Imaging


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Provv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents percentRic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prezzoAcquisto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents przAcquistoIvato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalcRitAcconto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTipoConto As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents IDDocIncluso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipoDocIncluso As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' In a check-box column, a click changes the cell's value only after the edit is committed.
    ''' Calling CommitEdit from CurrentCellDirtyStateChanged makes a new tick visible to
    ''' CellValueChanged at once.
    ''' </summary>
    Friend WithEvents ScaricaMagazzino As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NumReparto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDTipologiaArt As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Windows Forms controls may only be used from the thread that created them, so code on this
    ''' thread must reach the form through Invoke or BeginInvoke. The field is Nothing until a
    ''' Thread is assigned. A thread left with IsBackground False keeps the process running after
    ''' the form closes.
    ''' </summary>
    Private thSottoScorta As System.Threading.Thread
    ''' <summary>
    ''' Integer fields at class level start at 0 until assigned, so 0 is what is read before any
    ''' value has been stored.
    ''' </summary>
    Private intIDCategoriaSelez As Integer
    ''' <summary>
    ''' This field is Nothing until assigned. String.IsNullOrEmpty handles Nothing without error,
    ''' whereas reading a member such as Length on Nothing throws NullReferenceException.
    ''' </summary>
    Private _percorsoImmagine As String

    ''' <summary>
    ''' Both Boolean flags start False and stay False until code in this class sets them.
    ''' </summary>
    Private gestFidelityCard As Boolean
    Private tesseraFidelityAttiva As Boolean

    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so 0.10D * 3 equals 0.30D. Dividing a Decimal by this
    ''' field while it is still 0 throws DivideByZeroException, unlike Single or Double division,
    ''' which yields Infinity.
    ''' </summary>
    Private _ImportoPerPunto As Decimal
    ''' <summary>
    ''' The \ operator divides Integers with truncation, so 250 \ 100 gives 2. The / operator
    ''' returns a Double, and converting back with CInt rounds half to even, so CInt(2.5) gives 2
    ''' and CInt(3.5) gives 4.
    ''' </summary>
    Private _NumPuntiPerPremio As Integer
    Private _TotPuntiPreced As Integer

    ''' <summary>
    ''' Dim at class level declares a Private field, visible only to this class's own members.
    ''' </summary>
    Dim intIDFattura As Integer
    Dim _descrTipoDocumento As String
    Dim strCodHD As String
    ''' <summary>
    ''' These String fields start as Nothing. VB's = operator treats Nothing and a zero-length
    ''' string as equal, but String.Equals and member calls such as Trim do not, and a member call
    ''' on Nothing throws.
    ''' </summary>
    Dim Col_seleziona As String
    ''' <summary>
    ''' Public fields can be written by any code holding a reference to the form, so their values
    ''' may change between this form's own calls.
    ''' </summary>
    Public InserisciOk As Integer
    Dim conta As Integer
    Dim bitMostraGiacenza As Boolean


    Dim bitScontrinoEmesso As Boolean


    ''' <summary>
    ''' A Date field starts at Date.MinValue rather than the current day. A value read before
    ''' assignment is that minimum, never Nothing.
    ''' </summary>
    Dim DataDocumento As Date
    Dim strTipoFattura As String
    Dim strDescrizioneDocumento As String

    Dim ModificaQta As Boolean
    Dim ModificaPrezzo As Boolean

    ''' <summary>
    ''' These column-index fields start at 0, which is itself a valid DataGridView column index. A
    ''' field read before it is assigned therefore addresses the first column instead of failing.
    ''' </summary>
    Dim nCol_IDRiga As Integer

    ''' <summary>
    ''' VB identifiers ignore case, so the ncol_ and nCol_ prefixes are two spellings of the same
    ''' thing. A new field that differs from an existing one only in letter case is a duplicate
    ''' declaration.
    ''' </summary>
    Dim ncol_PrzIvaIncl As Integer
    Dim nCol_IDDocIncluso As Integer
    Dim nCol_IDTipoDocIncluso As Integer


    ''' <summary>
    ''' Single keeps about seven significant digits, so a value such as 0.1 is stored only
    ''' approximately. An expression mixing Single and Decimal yields Single, so assigning its
    ''' result to a Decimal under Option Strict On needs CDec, and the result carries Single's
    ''' precision.
    ''' </summary>
    Public valSc1Vend As Single

    ''' <summary>
    ''' This field is Nothing until a DataSet is created. Its Tables collection indexed by an
    ''' unknown name returns Nothing rather than throwing, so a mistyped table name shows up later
    ''' as a NullReferenceException.
    ''' </summary>
    Dim dsDettagliEMovimenti As DataSet

    ''' <summary>
    ''' Being Public, this field can be set from outside the form before or after it is shown. It is
    ''' Nothing until then.
    ''' </summary>
    Public _CF_PivaScontrinoParlante As String
    Private _Barcode As String
    Private strUltimaSchedaAttiva As String

    ''' <summary>
    ''' Both flags start False. Being Private, they can only be changed by this class's own code.
    ''' </summary>
    Private _Serv_Backup_Active As Boolean

#Region "FUNZIONI LOAD - SELEZ NOMINATIVO - CARICA DETTAGLI DOCUMENTO"

#End Region

#Region "------------------------ FUNZIONI x DATA GRID VIEW -------------------------"

#End Region

#Region "      FUNZIONI x COLLEGARE MENU DESKTOP          "

#Region "INSERISCI ARTICOLI CON CONVERSIONE DI UN DOCUMENTO IN QUELLO SUCCESSIVO"


#End Region

#Region "ANTEPRIMA STAMPA"


#End Region


#End Region

#Region "UTENZE E PROVVIGIONI"


#End Region

#Region "          GESTIONE MENU TOUCH SCREEN           "


#End Region

#Region "AZIONI SELEZIONE DI UN ARTICOLO DALLA GRID"


#End Region

#Region "DISAPPROVAZIONE DI UNA QUALUNQUE FATTURA"


#End Region

#Region "CREA RIBA ANNULLA RIBA"


#End Region


#Region " LINK PIEDE PAGINA FATTURA"

#End Region

#Region "FUNZIONI X USO DEL BARCODE READER"


#End Region

#Region "FUNZIONI TEST"


#End Region

#Region "FUNZIONI PER WEB ACCESS - CONNETTORI"


#End Region

#Region "Funzioni per aprire  altre schede"


#End Region

#Region "FUNZIONI PER ANNULLO SCONTRINO - RESO"


#End Region

#Region "FUNZIONI AZIONE DEL MOUSE NELLA GRID TOTALI PER AVERE I NUMERI DI FATTURE"

#End Region


#Region "AZIONI SU TITLE BAR"

#End Region


#Region "INDICATORE SOTTOSCORTA"

#End Region


#Region "------------------------SELEZIONE CATEGORIA"

#End Region


#Region "------------------------------------  ACCESSO A WORDPRESS --------------------------" 


#End Region

#Region "      VERIFICA ESISTENZA VERSIONE WEB E RIGENERA ID PRODOTTO IN CASO DI VERSIONE DI BACK UP"

#End Region

#Region "FUNZIONI BACKUP REG"

#End Region

#Region "Funzioni tessera fidelity card"


#End Region

#Region "-----------------COMANDI DI PASSAGGIO--------------"

#End Region

#Region "----------- FUNZIONE COPIA-INCOLLA ------------"

#End Region

#Region "----------FUNZIONI PER IL MODO SCARICO MAGAZZ"


#End Region

#Region "----------- FUNZIONE PER IL REPARTO ------------"

#End Region

#Region "FUNZIONI TMP"

#End Region

#Region "FUNZIONI PER STAMPA DOCUMENTO"

#End Region

#Region "FUNZIONI STAMPA SU CARTA"

#End Region

#Region "FUNZIONI SOSPENSIONE VENDITE"

#End Region

#Region "FUNZIONI PER DOCUMENTI FIGLI"

#End Region

#Region "FUNZIONI PER EXPORT IN PDF"

#End Region

#Region "FUNZIONI PAGINAZIONE PREVIEW 2"


#End Region

#Region "FUNZIONI PER STAMPA DI ANTEPRIMA"


#End Region

#Region "FUNZIONI PER EXPRT DOC"

#End Region

#Region "funzioni per usare memoria documento x stampe"

#End Region

#Region "FUNZIONI PER INVIO DOCUMENTO AI CLIENTI PER EMAIL"

#End Region

#Region "FUNZIONI x ANAGRAFICH"

#End Region

#Region "FUNZIONI AGGIUNTIVE ANAGRAFICA"

#End Region

#Region "Funzioni per verifica magazzini negativi"

#End Region

#Region "GIACENZA FUORI"



#End Region

#Region "CHIUSURA MAGAZZINO"

#End Region

#Region "FUNZIONI PER BACK UP GESTIONE"

#End Region

#Region "FUNZIONI PER BACK UP AUTOMATICO"

#End Region

#Region "FUNZIONI PER BACK UP AUTOMATICO IN CLOUD"
#End Region

#Region "FUNZIONI X LIMITAZIONI STANDARD PLUS PREMIUM"

#End Region

#Region "FUNZIONI PER LA GESTIONE PUNTI"

#End Region

#Region "FUNZIONI X ORDINI"

#End Region

#Region "VERIFICA SE IL DOCUMENTO SELEZIONATO è ASSOCIATO AD UNA VENDITA PER BANCO"

#End Region

#Region "FUNZIONI PER CREAZIONE COUPON"

#End Region



End Class
