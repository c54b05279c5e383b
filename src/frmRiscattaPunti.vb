Imports Bukimedia.PrestaSharp.Factories
Imports ClosedXML
Imports ClosedXML.Excel
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports Saraff.Twain
Imports System.Drawing.Text
Imports Zen.Barcode

''' <summary>
''' Dialog for one customer and one open document that offers three uses of the loyalty credit. The
''' constructor loads the prize parameters and the customer's stored credit and fills in the texts.
''' btnConferma_Click applies the chosen option to the database, and AggiungiInDoc, used only by the
''' second option, appends a negative line to the owner form's grid. The caller must show it with
''' Owner set to the document form, because AggiungiInDoc casts Owner to reach that grid.
''' </summary>
Public Class frmRiscattaPunti

    Private Sub frmRiscattoPunti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' One instance per dialog, shared by the two branches of btnConferma_Click that deduct points.
    ''' </summary>
    Dim fidelityManager As New FidelityManager
    ''' <summary>
    ''' Document description from the caller; it is appended to "Punti scalati: " to label the
    ''' points movement.
    ''' </summary>
    Dim _DescrizioneDoc As String

    ''' <summary>
    ''' Document type ID; AggiungiInDoc selects on it to decide which owner form, if any, receives
    ''' the credit line.
    ''' </summary>
    Dim _intIDTIpoDoc As Integer

    ''' <summary>
    ''' Document ID passed with the points movement, so the deduction is tied to this document.
    ''' </summary>
    Dim _intIDDocumento As Integer


    ''' <summary>
    ''' Customer key used by every query and update in this dialog, against ANAGRAFICA and
    ''' TabPuntiTessera.
    ''' </summary>
    Dim intIDAnagrafica As Integer
    ''' <summary>
    ''' The two information lines, built once in the constructor and copied into lblMsg1 and
    ''' lblMsg2.
    ''' </summary>
    Dim msg1 As String
    Dim msg2 As String
    ''' <summary>
    ''' Texts of the three radio options, built in the constructor after the deduction count is
    ''' known.
    ''' </summary>
    Dim msgOpz1 As String
    Dim msgOpz2 As String
    Dim msgOpz3 As String
    ''' <summary>
    ''' Points balance from the caller; it feeds the first message, the points box and the number of
    ''' points to deduct.
    ''' </summary>
    Dim _puntiTotCLiente As Integer
    ''' <summary>
    ''' Points needed for one prize, read from TAB_PARAMETRI. A value of zero stops the constructor
    ''' early.
    ''' </summary>
    Dim _NumPuntiPerPremio As Integer
    ''' <summary>
    ''' Prize value read from TAB_PARAMETRI; only the second message line uses it.
    ''' </summary>
    Dim _importoMinimoDaRiscattare As Decimal
    ''' <summary>
    ''' Credit in currency that the deducting options apply. After construction it holds the value
    ''' read from ANAGRAFICA, and AggiungiInDoc negates it for the sale line.
    ''' </summary>
    Dim _TotCreditoRaggiunto As Decimal
    ''' <summary>
    ''' Largest whole multiple of _NumPuntiPerPremio that does not exceed the balance;
    ''' btnConferma_Click flips its sign before passing it on.
    ''' </summary>
    Dim _nPuntiDaScalare As Integer
    Dim _TotDocumento As Decimal

    ''' <summary>
    ''' The caller supplies the customer, the balance, the document identity and a credit value. The
    ''' dialog reads the prize parameters and the stored credit itself through cl, so a database
    ''' connection must be usable while it is constructed.
    ''' </summary>
    Public Sub New(ByVal idAnagrafica As Integer,
                    ByVal puntiCLiente As Integer,
                    ByVal descDoc As String,
                    ByVal intIDDoc As Integer,
                    ByVal intIDTipoDoc As Integer,
                    ByVal totDoc As Decimal,
                    ByVal _creditoRaggiunto As Decimal)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' The arguments are copied into fields before any query runs, because the customer ID is
        ' needed by the credit lookup below.
        intIDAnagrafica = idAnagrafica
        _puntiTotCLiente = puntiCLiente
        _DescrizioneDoc = descDoc
        _intIDDocumento = intIDDoc
        _intIDTIpoDoc = intIDTipoDoc
        _TotDocumento = totDoc
        _TotCreditoRaggiunto = _creditoRaggiunto
        ' The prize parameters are read before the messages that quote them are built.
        _NumPuntiPerPremio = cl._sqlScalar_int("SELECT NumPuntiPerPremio FROM TAB_PARAMETRI", Nothing)
        _importoMinimoDaRiscattare = cl._sqlScalar_dec("SELECT ImportoDaRiscattare FROM TAB_PARAMETRI")

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Icon = IconaProgramma()
        ' Replaces the designer's "{}" placeholder texts with real numbers: 275 points and a
        ' threshold of 100 give "Il cliente con 275 punti ha superato i punti necessari 100 ...".
        msg1 = String.Format("Il cliente con {0} punti ha superato i punti necessari {1} per ottenere il premio fedeltà.", _puntiTotCLiente, _NumPuntiPerPremio)
        ' The second line quotes both the threshold and the prize value from TAB_PARAMETRI, e.g.
        ' 100 points and 10.
        msg2 = String.Format("Il premio fedeltà impostato al raggiungimento di {0} punti è di euro {1}", _NumPuntiPerPremio, _importoMinimoDaRiscattare)
        lblMsg1.Text = msg1
        lblMsg2.Text = msg2
        ' The Integer goes into Text through implicit conversion.
        txtTotPunti.Text = _puntiTotCLiente
        ' The credit shown and later applied is read again from the customer's record, so it
        ' replaces the value passed in as _creditoRaggiunto.
        _TotCreditoRaggiunto = cl._sqlScalar_dec(String.Format("SELECT TotCreditoRaggiunto FROM ANAGRAFICA WHERE IDAnagrafica = {0} ", intIDAnagrafica))
        ' One formatted string feeds the read-only box and both deducting option texts, so all
        ' three show the credit with the same decimal count and currency format.
        Dim _creditoRaggiuntoFormat As String = Format(_TotCreditoRaggiunto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
        txtCreditoRaggiunto.Text = _creditoRaggiuntoFormat
        ' Checking for a zero threshold avoids a division by zero in the prize count below.
        If _NumPuntiPerPremio <> 0 Then
            ' The / operator divides as Double, Floor drops the fraction, and the result converts
            ' to Integer. For example, 275 points at 100 per prize gives 2.75, then 2 prizes.
            Dim intNRealePremi As Integer = Math.Floor(_puntiTotCLiente / _NumPuntiPerPremio)
            ' Continuing the example, 2 prizes times 100 gives 200 points to deduct, and 75 stay
            ' on the card.
            _nPuntiDaScalare = intNRealePremi * _NumPuntiPerPremio
        Else
            ' On this path the constructor returns before the option texts are set, so the radio
            ' buttons keep their designer wording and _nPuntiDaScalare stays 0.
            MessageBox.Show("Attenzione parametri non definiti nelle impostazioni principali per la gestione della Fidelity Card:", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The first option keeps the credit for a later purchase; both of its lines show the same
        ' formatted amount.
        msgOpz1 = String.Format("Scalare {0} punti e rendere la somma disponibile di {1} per successivo acquisto.", _nPuntiDaScalare, _creditoRaggiuntoFormat) & ControlChars.NewLine &
            String.Format("(Buono acquisto del valore di: {0})", _creditoRaggiuntoFormat)
        ' The second option subtracts the credit from this sale. When the sale is smaller, the
        ' text says the rest of the credit can be used later.
        msgOpz2 = String.Format("Scalare {0} punti e la somma di {1} dall’importo totale della vendita. ", _nPuntiDaScalare, _creditoRaggiuntoFormat) & ControlChars.NewLine &
            String.Format("Se la vendita è inferiore a {0} euro il resto del credito potrà essere utilizzato successivamente.", _creditoRaggiuntoFormat)
        ' The third option changes nothing; btnConferma_Click only closes the dialog for it.
        msgOpz3 = "Continuare senza scalare punti e importo rendendoli disponibili successivamente."
        ' The runtime texts overwrite the designer texts, which contain literal "{nPunti}" and
        ' "{credito}" markers.
        check1.Text = msgOpz1
        check2.Text = msgOpz2
        check3.Text = msgOpz3

    End Sub
    ''' <summary>
    ''' All three radio buttons sit in GroupBox1, so at most one is checked. Every branch ends by
    ''' closing the dialog.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        If check1.Checked = True Then
            ' The count is made negative so that the points call records a deduction: 200 becomes
            ' -200. The field itself is changed, and the dialog closes right after.
            _nPuntiDaScalare = _nPuntiDaScalare * -1
            ' Labels the movement with the document description and passes the customer and
            ' document IDs.
            fidelityManager.Add_Remove_Point(String.Format("Punti scalati: {0}", _DescrizioneDoc), _nPuntiDaScalare, intIDAnagrafica, _intIDDocumento)
            '-----------------------------------------------------------
            'Imposta il TotcreditoRaggiunto a Zero dopo un riscatto
            'nel caso di scalo punti e di riporto del buono acuisto
            '--------------------------------------
            Dim strSqlPuntiTotali As String = $"SELECT  SUM(TotPunti) AS Somma
                                FROM  TabPuntiTessera
                                WHERE (IDAnagrafica = {intIDAnagrafica}) 
                                GROUP BY IDAnagrafica"
            ' The sum is read after Add_Remove_Point has run. The total written back to ANAGRAFICA
            ' is therefore rebuilt from the TabPuntiTessera rows as they stand at that moment, not
            ' adjusted by arithmetic here. GROUP BY over one customer yields at most one row.
            Dim puntiCliente As Integer = cl._sqlScalar_dec(strSqlPuntiTotali)
            ' A single UPDATE sets the credit to zero and replaces the points total, so the two
            ' columns change together.
            cl._sql_comando($"UPDATE ANAGRAFICA SET TotCreditoRaggiunto = 0,  TotPunti = {puntiCliente} WHERE IDAnagrafica = {intIDAnagrafica}", "")
            Me.Close()
        ElseIf check2.Checked = True Then
            ' Same deduction and record update as the first option. The only difference is the
            ' grid line added afterwards.
            _nPuntiDaScalare = _nPuntiDaScalare * -1
            fidelityManager.Add_Remove_Point(String.Format("Punti scalati: {0}", _DescrizioneDoc), _nPuntiDaScalare, intIDAnagrafica, _intIDDocumento)
            '-----------------------------------------------------------
            'Imposta il TotcreditoRaggiunto a Zero dopo un riscatto
            'nel caso di scalo punti e di riporto del buono acuisto
            '--------------------------------------
            Dim strSqlPuntiTotali As String = $"SELECT  SUM(TotPunti) AS Somma
                                FROM  TabPuntiTessera
                                WHERE (IDAnagrafica = {intIDAnagrafica}) 
                                GROUP BY IDAnagrafica"
            ' Rebuilt from the per-card rows after the deduction, exactly as in the first branch.
            Dim puntiCliente As Integer = cl._sqlScalar_dec(strSqlPuntiTotali)

            ' Zeroes the stored credit before the grid line is added, so the credit recorded on
            ' the customer no longer includes the amount applied to this sale.
            cl._sql_comando($"UPDATE ANAGRAFICA SET TotCreditoRaggiunto = 0,  TotPunti = {puntiCliente} WHERE IDAnagrafica = {intIDAnagrafica}", "")
            ' Runs after the UPDATE has zeroed TotCreditoRaggiunto in the database. AggiungiInDoc
            ' reads the in-memory _TotCreditoRaggiunto, which still holds the credit loaded in the
            ' constructor.
            AggiungiInDoc()
            ' Closing comes after the line is added, so the owner grid already shows the credit
            ' line when the dialog disappears.
            Me.Close()

        Else
            ' Reached for the third option: nothing is written, so points and credit stay as they
            ' were.
            Me.Close()

        End If


    End Sub


    ''' <summary>
    ''' Appends one line to the owner form's dgDettagli with unit prices equal to minus the credit,
    ''' quantity 1, no article, no discounts and zero purchase cost, then asks the owner to
    ''' recompute. Columns are found by name through FnumCol, so renaming a grid column on the owner
    ''' changes which cell is written. The owner form is chosen by document type and, for type 8, by
    ''' the owner's Name.
    ''' </summary>
    Public Sub AggiungiInDoc()
        Dim intIDRiga As Integer
        Dim IntIDDoc As Integer
        Dim IntNumDocStr As String
        Dim IntIDArt As String = ""
        Dim strCategoria As String = ""
        Dim StrSottoCategoria As String = ""
        Dim StrMarca As String = ""
        ' Fixed description printed on the credit line.
        Dim StrDescrArt As String = "Applicazione bonus di credito carta fedeltà."
        Dim StrModArt As String = ""
        Dim StrUnMis As String = ""
        Dim StrTipoConto As String = ""
        Dim IntIDTipoConto As Integer = 0
        Dim StrAliqIva As String
        Dim StrIDCodIva As String
        Dim IntIDCodIva As Integer = 0
        ' Called with the VAT code ID before it is used. Whatever ID IntIDCodIva holds afterwards
        ' decides the VAT label, and 0 leaves the "Selezionare Aliquota" prompt on the line.
        SQL_RicavaAliqIva(IntIDCodIva)
        Dim IntAliqIva As Integer
        Dim IntListino As Integer = 0
        Dim DblQuant As Decimal = 0
        ' A quantity of 1 makes the line total equal to its unit price, so the whole credit is
        ' deducted once.
        Dim DblQuantOrd As Decimal = 1.0000
        Dim DblQuantostampa As String
        Dim IntAnno As Integer
        ' A stored credit of 10.00 makes the net, VAT-excluded and VAT-included prices all -10.00.
        ' The line then lowers the document by 10.00 when the owner recomputes it.
        Dim DblPrezzoNetto As Decimal = -_TotCreditoRaggiunto
        Dim DblPrezzoLordoIva As Decimal
        Dim DblPrezzoIvaEscl As Decimal = -_TotCreditoRaggiunto
        Dim DblPrezzoIvaIncl As Decimal = -_TotCreditoRaggiunto
        Dim DblPrezzoUnit4Dec As Decimal
        Dim DblImportoIvatoNoSconto As Decimal
        Dim IntRifCodMov As Integer = 0
        Dim DblSconto1 As Decimal = 0
        Dim DblSconto2 As Decimal = 0
        Dim DblSconto3 As Decimal = 0
        Dim DblSconto4 As Decimal = 0
        Dim DblSconto5 As Decimal = 0
        Dim StrDataOrd As String
        Dim DblProvv As Decimal = 0
        Dim DblPercRic As Decimal = 0
        ' Fixed at 5 and written to IDTipologiaArt. Because it is never 99, the branches below
        ' that fill the VAT, account and cost-centre labels are always the ones taken.
        Dim IntTipoPz As Integer = 5
        Dim StrUnit2 As String
        ' Both measure values default to 1 and neutral discounts are 0, so no factor alters the
        ' negative price.
        Dim DblValMis1 As Decimal = 1
        Dim unitaMis2 As String
        Dim DblValMis2 As Decimal = 1
        Dim TExtraTime As Decimal = 0
        Dim DblCalcRitAcconto As Boolean
        Dim DblPrezzoAcquisto As Decimal = 0
        Dim DblPrezzoAcquistoIvato As Decimal = 0
        Dim StrDesArt As String
        ' Never assigned, so the lot and expiry cells receive Nothing.
        Dim StrSerialeLotto As Object
        Dim StrDataScadLotto As Object
        Dim intCategoria As Integer = 0
        Dim blnPresenzaArtNoDisp As Boolean


        ' Types 1, 2, 4, 5, 6, 7, 9, 12 and 14 go to Form_Documenti. Type 8 goes to the touch
        ' screen or to Form_Documenti depending on the owner. Types 3, 10, 11 and 13, and any
        ' other value, add no line.
        Select Case _intIDTIpoDoc
            Case 1, 2, 4, 5, 6, 7, 9, 12, 14
                ' Each cast requires Owner to be a Form_Documenti. Another form type makes CType
                ' throw InvalidCastException, and a missing owner makes the member access throw
                ' NullReferenceException.
                Dim colInd_intIDRiga As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga")
                Dim colInd_intIDDoc As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento")
                Dim colInd_NumDoc As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc")
                Dim colInd_CodArt As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo")
                Dim colInd_Categoria As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "categoria")
                Dim colInd_Descrizione As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione")
                Dim colInd_UnitaMis As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM")
                Dim colInd_AliqIva As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA")
                Dim colInd_Quantità As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità")
                Dim colInd_Listino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino")
                Dim colInd_ModListino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ModListino")
                Dim colInd_PrxUnit4Dec As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec")
                Dim colInd_PrxIvaEscl As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl")
                Dim colInd_PrxIvaIncl As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl")
                Dim colInd_Sconto1 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1")
                Dim colInd_Sconto2 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2")
                Dim colInd_Sconto3 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3")
                Dim colInd_Sconto4 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto4")
                Dim colInd_Sconto5 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto5")
                Dim colInd_TotImponib As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile")
                Dim colInd_TotImposta As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta")
                Dim colInd_Importo As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
                Dim colInd_ImportoIv As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ImportoIvato")
                Dim colInd_PrzAcquisto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto")
                Dim colInd_PrzAcquistoIvato As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato")
                Dim colInd_IDArticolo As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo")
                Dim colInd_IDCodIva As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva")
                Dim colInd_Anno As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno")
                Dim colInd_IDCategorie As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie")
                Dim colInd_Provv As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv")
                Dim colInd_PercentRic As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic")
                Dim colInd_CalcRitAcconto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto")
                Dim colInd_Magazzino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino")
                Dim colInd_IDDocIncluso As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso")
                Dim colInd_IDtipoDocIncluso As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso")
                Dim colInd_ScaricaMagazzino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino")
                Dim colInd_SerialeLotto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto")
                Dim colInd_DataScadLotto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto")
                Dim colInd_IDTipologiaArt As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt")
                Dim colInd_IDTipoConto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto")
                Dim colInd_TipoContoStr As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto")
                Dim ColInd_StoricoPrezzi As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "StoricoPrezzi")
                Dim colInd_CDCStr As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CentroDiCosto")
                Dim colInd_CDC As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCentroDiCosto")
                ' The document number shown in the grid joins the two number fields after
                ' trimming: "15" and "B" give "15B".
                Dim strNumDoc As String = Trim(CType(Owner, Form_Documenti).txtNumDoc.Text) & Trim(CType(Owner, Form_Documenti).cmbNr2.Text)
                ' Cost centre currently selected on the owner. A value of 0 shows a placeholder
                ' label instead of a description.
                Dim intIDCDC As Integer = CType(Owner, Form_Documenti).cmbCentriDiCosto.SelectedValue
                Dim IntRowToAdd As Integer = 0
                ' RowCount read before Add is the index the appended row takes when rows go at the
                ' end: with 3 existing rows, the credit line becomes row 3.
                IntRowToAdd = CType(Owner, Form_Documenti).dgDettagli.RowCount
                CType(Owner, Form_Documenti).dgDettagli.Rows().Add()
                CType(Owner, Form_Documenti).dgDettagli(colInd_intIDDoc, IntRowToAdd).Value = intIDRiga
                CType(Owner, Form_Documenti).dgDettagli(colInd_NumDoc, IntRowToAdd).Value = strNumDoc
                CType(Owner, Form_Documenti).dgDettagli(colInd_CodArt, IntRowToAdd).Value = IntIDArt
                CType(Owner, Form_Documenti).dgDettagli(colInd_Categoria, IntRowToAdd).Value = strCategoria
                CType(Owner, Form_Documenti).dgDettagli(colInd_Descrizione, IntRowToAdd).Value = StrDescrArt
                CType(Owner, Form_Documenti).dgDettagli(colInd_UnitaMis, IntRowToAdd).Value = StrUnMis
                ' VAT code and account type IDs are written before the labels that describe them.
                CType(Owner, Form_Documenti).dgDettagli(colInd_IDCodIva, IntRowToAdd).Value = IntIDCodIva
                CType(Owner, Form_Documenti).dgDettagli(colInd_IDTipoConto, IntRowToAdd).Value = IntIDTipoConto
                CType(Owner, Form_Documenti).dgDettagli("col_SottoCategoria", IntRowToAdd).Value = StrSottoCategoria
                CType(Owner, Form_Documenti).dgDettagli("col_Marca", IntRowToAdd).Value = StrMarca
                ' Shows the disabled edit icon in the article-edit column, since the line has no
                ' article behind it.
                CType(Owner, Form_Documenti).dgDettagli("col_ModArticolo", IntRowToAdd).Value = My.Resources.edita_InRigaDIsabled
                CType(Owner, Form_Documenti).dgDettagli(ColInd_StoricoPrezzi, IntRowToAdd).Value = ""
                CType(Owner, Form_Documenti).dgDettagli(colInd_ModListino, IntRowToAdd).Value = ""
                CType(Owner, Form_Documenti).dgDettagli(colInd_Magazzino, IntRowToAdd).Value = ""
                ' No warehouse is set: an empty name and ID 0.
                CType(Owner, Form_Documenti).dgDettagli("colIDMagazzino", IntRowToAdd).Value = 0

                If IntTipoPz <> 99 Then
                    ' A VAT code of 0 leaves a prompt for the operator to choose one. Otherwise
                    ' the description is looked up and given the same "(Apri...)" suffix as the
                    ' other lines.
                    If IntIDCodIva = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = "Selezionare Aliquota"
                    Else
                        CType(Owner, Form_Documenti).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = SQL_RicavaDescrIva(IntIDCodIva).ToString & "  (Apri...)"
                    End If
                    ' IntIDTipoConto is declared 0 and never changed, so the account cell always
                    ' gets the generic "Tipo di Conto" label.
                    If IntIDTipoConto = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = "Tipo di Conto  (Apri...)"
                    Else
                        CType(Owner, Form_Documenti).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = StrTipoConto & "  (Apri...)"
                    End If
                    ' The cost-centre label follows the owner's current selection, and the ID cell
                    ' is filled further down from the same value.
                    If intIDCDC = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli(colInd_CDCStr, IntRowToAdd).Value = "Centri di Costo  (Apri...)"
                    Else
                        ' Description of the selected cost centre from TabRifCodici, trimmed
                        ' before the suffix is added.
                        Dim strCDC As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCDC & "'"))
                        CType(Owner, Form_Documenti).dgDettagli(colInd_CDCStr, IntRowToAdd).Value = strCDC & "  (Apri...)"
                    End If
                Else
                    CType(Owner, Form_Documenti).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli(colInd_CDCStr, IntRowToAdd).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = ""
                End If
                ' On Form_Documenti the quantity goes in as text, while the touch-screen branch
                ' stores the Decimal itself.
                CType(Owner, Form_Documenti).dgDettagli(colInd_Quantità, IntRowToAdd).Value = Convert.ToString(DblQuantOrd)
                CType(Owner, Form_Documenti).dgDettagli(colInd_Listino, IntRowToAdd).Value = IntListino
                CType(Owner, Form_Documenti).dgDettagli(colInd_CDC, IntRowToAdd).Value = intIDCDC
                ' All three price cells receive the negative credit. The total and tax columns are
                ' not written here; CalcoliInDettagli fills them from these cells.
                CType(Owner, Form_Documenti).dgDettagli(colInd_PrxUnit4Dec, IntRowToAdd).Value = DblPrezzoNetto
                CType(Owner, Form_Documenti).dgDettagli(colInd_PrxIvaEscl, IntRowToAdd).Value = DblPrezzoIvaEscl
                CType(Owner, Form_Documenti).dgDettagli(colInd_PrxIvaIncl, IntRowToAdd).Value = DblPrezzoIvaIncl
                CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto1, IntRowToAdd).Value = DblSconto1
                CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto2, IntRowToAdd).Value = DblSconto2
                CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto3, IntRowToAdd).Value = DblSconto3
                CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto4, IntRowToAdd).Value = DblSconto4
                CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto5, IntRowToAdd).Value = DblSconto5
                ' Article ID 0 and empty code and category mark a free line that is not tied to
                ' any stock item.
                CType(Owner, Form_Documenti).dgDettagli(colInd_IDArticolo, IntRowToAdd).Value = 0
                CType(Owner, Form_Documenti).dgDettagli(colInd_IDCodIva, IntRowToAdd).Value = IntIDCodIva
                CType(Owner, Form_Documenti).dgDettagli(colInd_Anno, IntRowToAdd).Value = IntAnno
                CType(Owner, Form_Documenti).dgDettagli(colInd_IDCategorie, IntRowToAdd).Value = intCategoria
                CType(Owner, Form_Documenti).dgDettagli(colInd_Provv, IntRowToAdd).Value = 0
                CType(Owner, Form_Documenti).dgDettagli(colInd_PercentRic, IntRowToAdd).Value = 0
                CType(Owner, Form_Documenti).dgDettagli(colInd_PrzAcquisto, IntRowToAdd).Value = DblPrezzoAcquisto
                CType(Owner, Form_Documenti).dgDettagli(colInd_PrzAcquistoIvato, IntRowToAdd).Value = DblPrezzoAcquistoIvato
                ' The withholding-tax flag is off, so no withholding is computed on the credit.
                Dim bln As Boolean = False
                CType(Owner, Form_Documenti).dgDettagli(colInd_CalcRitAcconto, IntRowToAdd).Value = bln

                ' The cells are formatted after the prices are filled and before the lot values
                ' are written.
                CType(Owner, Form_Documenti).FormattaCellaLottiEScadenze(IntRowToAdd, 0)
                CType(Owner, Form_Documenti).FormattaCellaPrezziEImporti(IntRowToAdd)
                CType(Owner, Form_Documenti).dgDettagli(colInd_SerialeLotto, IntRowToAdd).Value = StrSerialeLotto
                CType(Owner, Form_Documenti).dgDettagli(colInd_DataScadLotto, IntRowToAdd).Value = StrDataScadLotto
                ' Written after formatting so the type cell holds 5 when the row is recalculated.
                CType(Owner, Form_Documenti).dgDettagli("IDTipologiaArt", IntRowToAdd).Value = IntTipoPz
                ' The line amounts are computed before CalcolaProvvigioni runs, so that call sees
                ' the new row with its amounts filled; Refresh then repaints the grid.
                CType(Owner, Form_Documenti).CalcoliInDettagli(IntRowToAdd)
                CType(Owner, Form_Documenti).CalcolaProvvigioni()
                CType(Owner, Form_Documenti).dgDettagli.Refresh()

            Case 8
                ' The touch-screen owner is recognised by its Name, not its type. Any other owner
                ' with document type 8 is treated as a Form_Documenti.
                If Owner.Name = "VBTouch_Screen" Then
                    Dim colInd_intIDRiga As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDRiga")
                    Dim colInd_intIDDoc As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDDocumento")
                    Dim colInd_NumDoc As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "NumDoc")
                    Dim colInd_CodArt As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "CodArticolo")
                    Dim colInd_Categoria As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "categoria")
                    Dim colInd_Descrizione As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Descrizione")
                    Dim colInd_UnitaMis As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "UnitàM")
                    Dim colInd_AliqIva As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "AliquotaIVA")
                    Dim colInd_Quantità As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Quantità")
                    Dim colInd_Listino As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Listino")
                    Dim colInd_ModListino As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ModListino")
                    Dim colInd_PrxUnit4Dec As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzUnit4dec")
                    Dim colInd_PrxIvaEscl As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzIvaEscl")
                    Dim colInd_PrxIvaIncl As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzIvaIncl")
                    Dim colInd_Sconto1 As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto1")
                    Dim colInd_Sconto2 As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto2")
                    Dim colInd_Sconto3 As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto3")
                    Dim colInd_Sconto4 As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto4")
                    Dim colInd_Sconto5 As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto5")
                    Dim colInd_TotImponib As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "TotaleImponibile")
                    Dim colInd_TotImposta As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "TotaleImposta")
                    Dim colInd_Importo As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Importo")
                    Dim colInd_ImportoIv As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ImportoIvato")
                    Dim colInd_PrzAcquisto As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "prezzoAcquisto")
                    Dim colInd_PrzAcquistoIvato As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "przAcquistoIvato")
                    Dim colInd_IDArticolo As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDarticolo")
                    Dim colInd_IDCodIva As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDCodIva")
                    Dim colInd_Anno As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Anno")
                    Dim colInd_IDCategorie As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDCategorie")
                    Dim colInd_Provv As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Provv")
                    Dim colInd_PercentRic As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "percentRic")
                    Dim colInd_CalcRitAcconto As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "CalcRitAcconto")
                    Dim colInd_Magazzino As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Magazzino")
                    Dim colInd_IDTipoConto As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDTipoConto")
                    Dim colInd_IDDocIncluso As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDDocIncluso")
                    Dim colInd_IDtipoDocIncluso As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDTipoDocIncluso")
                    Dim colInd_ScaricaMagazzino As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ScaricaMagazzino")
                    Dim colInd_IDReparto As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "NumReparto")
                    Dim colInd_TipoContoStr As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "colTipoConto")
                    Dim colInd_SerialeLotto As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "SerialeLotto")
                    Dim colInd_DataScadLotto As Integer = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "DataScadLotto")
                    Dim intNumReparto As Integer
                    ' Unlike the Form_Documenti branches, only txtNumDoc forms the number here.
                    Dim StrNumDoc As String = Trim(CType(Owner, VBTouch_Screen).txtNumDoc.Text)

                    Dim IntRowToAdd As Integer = 0
                    ' As in the first case, the row count taken before Add gives the new row's
                    ' index.
                    IntRowToAdd = CType(Owner, VBTouch_Screen).dgDettagli.RowCount
                    CType(Owner, VBTouch_Screen).dgDettagli.Rows().Add()
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_intIDDoc, IntRowToAdd).Value = intIDRiga
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_NumDoc, IntRowToAdd).Value = StrNumDoc
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_CodArt, IntRowToAdd).Value = IntIDArt
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Categoria, IntRowToAdd).Value = strCategoria
                    CType(Owner, VBTouch_Screen).dgDettagli("col_SottoCategoria", IntRowToAdd).Value = StrSottoCategoria
                    CType(Owner, VBTouch_Screen).dgDettagli("col_Marca", IntRowToAdd).Value = StrMarca
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Descrizione, IntRowToAdd).Value = StrDescrArt
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_UnitaMis, IntRowToAdd).Value = StrUnMis
                    ' Here the quantity is stored as the Decimal 1, not as text.
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Quantità, IntRowToAdd).Value = DblQuantOrd
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_IDCodIva, IntRowToAdd).Value = IntIDCodIva
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_ModListino, IntRowToAdd).Value = ""
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Magazzino, IntRowToAdd).Value = ""
                    CType(Owner, VBTouch_Screen).dgDettagli("colIDMagazzino", IntRowToAdd).Value = 0

                    ' Same label rules as Form_Documenti, without the cost-centre column, which
                    ' this branch does not fill.
                    If IntTipoPz <> 99 Then
                        If IntIDCodIva = 0 Then
                            CType(Owner, VBTouch_Screen).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = "Selezionare Aliquota"
                        Else
                            CType(Owner, VBTouch_Screen).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = SQL_RicavaDescrIva(IntIDCodIva).ToString & "  (Apri...)"
                        End If
                        If IntIDTipoConto = 0 Then
                            CType(Owner, VBTouch_Screen).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = "Tipo di Conto  (Apri...)"
                        Else
                            CType(Owner, VBTouch_Screen).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = StrTipoConto & "  (Apri...)"
                        End If
                    Else
                        CType(Owner, VBTouch_Screen).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = ""
                        CType(Owner, VBTouch_Screen).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = ""
                    End If
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_PrxUnit4Dec, IntRowToAdd).Value = DblPrezzoNetto
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_PrxIvaEscl, IntRowToAdd).Value = DblPrezzoIvaEscl
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_PrxIvaIncl, IntRowToAdd).Value = DblPrezzoIvaIncl
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Sconto1, IntRowToAdd).Value = DblSconto1
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Sconto2, IntRowToAdd).Value = DblSconto2
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Sconto3, IntRowToAdd).Value = DblSconto3
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Sconto4, IntRowToAdd).Value = DblSconto4
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Sconto5, IntRowToAdd).Value = DblSconto5
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_IDArticolo, IntRowToAdd).Value = 0
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_IDCodIva, IntRowToAdd).Value = IntIDCodIva
                    ' Department number derived from the line's VAT code; only the touch-screen
                    ' grid has this column.
                    intNumReparto = SQL_RicavaNumReparto(IntIDCodIva)
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_IDReparto, IntRowToAdd).Value = intNumReparto
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Anno, IntRowToAdd).Value = IntAnno
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_IDCategorie, IntRowToAdd).Value = intCategoria
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_Provv, IntRowToAdd).Value = 0
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_PercentRic, IntRowToAdd).Value = 0
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_PrzAcquisto, IntRowToAdd).Value = DblPrezzoAcquisto
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_PrzAcquistoIvato, IntRowToAdd).Value = DblPrezzoAcquistoIvato
                    ' The withholding flag is written directly as False, with the same effect as
                    ' the bln variable in the other branches.
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_CalcRitAcconto, IntRowToAdd).Value = False
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_IDTipoConto, IntRowToAdd).Value = IntIDTipoConto
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_SerialeLotto, IntRowToAdd).Value = StrSerialeLotto
                    CType(Owner, VBTouch_Screen).dgDettagli(colInd_DataScadLotto, IntRowToAdd).Value = StrDataScadLotto
                    CType(Owner, VBTouch_Screen).dgDettagli("IDTipologiaArt", IntRowToAdd).Value = IntTipoPz
                    ' After the row's amounts, the touch screen recomputes the document totals and
                    ' ModificaDoc is called before the grid is repainted.
                    CType(Owner, VBTouch_Screen).CalcoliInDettagli(IntRowToAdd)  'Calcolo importi della riga aggiunta
                    CType(Owner, VBTouch_Screen)._CalcoloTotaliDocPostVendita()
                    CType(Owner, VBTouch_Screen).ModificaDoc()
                    CType(Owner, VBTouch_Screen).dgDettagli.Refresh()
                Else
                    ' Fills the line the same way as the first case for a Form_Documenti owner
                    ' with document type 8. This branch does not call CalcolaProvvigioni.
                    Dim colInd_intIDRiga As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga")
                    Dim colInd_intIDDoc As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento")
                    Dim colInd_NumDoc As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc")
                    Dim colInd_CodArt As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo")
                    Dim colInd_Categoria As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "categoria")
                    Dim colInd_Descrizione As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione")
                    Dim colInd_UnitaMis As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM")
                    Dim colInd_AliqIva As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA")
                    Dim colInd_Quantità As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità")
                    Dim colInd_Listino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino")
                    Dim colInd_ModListino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ModListino")
                    Dim colInd_PrxUnit4Dec As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec")
                    Dim colInd_PrxIvaEscl As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl")
                    Dim colInd_PrxIvaIncl As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl")
                    Dim colInd_Sconto1 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1")
                    Dim colInd_Sconto2 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2")
                    Dim colInd_Sconto3 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3")
                    Dim colInd_Sconto4 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto4")
                    Dim colInd_Sconto5 As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto5")
                    Dim colInd_TotImponib As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile")
                    Dim colInd_TotImposta As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta")
                    Dim colInd_Importo As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
                    Dim colInd_ImportoIv As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ImportoIvato")
                    Dim colInd_PrzAcquisto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto")
                    Dim colInd_PrzAcquistoIvato As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato")
                    Dim colInd_IDArticolo As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo")
                    Dim colInd_IDCodIva As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva")
                    Dim colInd_Anno As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno")
                    Dim colInd_IDCategorie As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie")
                    Dim colInd_Provv As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv")
                    Dim colInd_PercentRic As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic")
                    Dim colInd_CalcRitAcconto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto")
                    Dim colInd_Magazzino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino")
                    Dim colInd_IDDocIncluso As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso")
                    Dim colInd_IDtipoDocIncluso As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso")
                    Dim colInd_ScaricaMagazzino As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino")
                    Dim colInd_SerialeLotto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto")
                    Dim colInd_DataScadLotto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto")
                    Dim colInd_IDTipologiaArt As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt")
                    Dim colInd_IDTipoConto As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto")
                    Dim colInd_TipoContoStr As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto")
                    Dim ColInd_StoricoPrezzi As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "StoricoPrezzi")
                    Dim colInd_CDCStr As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CentroDiCosto")
                    Dim colInd_CDC As Integer = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCentroDiCosto")
                    Dim strNumDoc As String = Trim(CType(Owner, Form_Documenti).txtNumDoc.Text) & Trim(CType(Owner, Form_Documenti).cmbNr2.Text)
                    ' Cost centre selected on the owner, handled like the first case: 0 gives the
                    ' placeholder label.
                    Dim intIDCDC As Integer = CType(Owner, Form_Documenti).cmbCentriDiCosto.SelectedValue

                    Dim IntRowToAdd As Integer = 0
                    ' The new row's index is taken before Add, as in the other branches.
                    IntRowToAdd = CType(Owner, Form_Documenti).dgDettagli.RowCount
                    CType(Owner, Form_Documenti).dgDettagli.Rows().Add()
                    CType(Owner, Form_Documenti).dgDettagli(colInd_intIDDoc, IntRowToAdd).Value = intIDRiga
                    CType(Owner, Form_Documenti).dgDettagli(colInd_NumDoc, IntRowToAdd).Value = strNumDoc
                    CType(Owner, Form_Documenti).dgDettagli(colInd_CodArt, IntRowToAdd).Value = IntIDArt
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Categoria, IntRowToAdd).Value = strCategoria
                    CType(Owner, Form_Documenti).dgDettagli("col_SottoCategoria", IntRowToAdd).Value = StrSottoCategoria
                    CType(Owner, Form_Documenti).dgDettagli("col_Marca", IntRowToAdd).Value = StrMarca
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Descrizione, IntRowToAdd).Value = StrDescrArt
                    CType(Owner, Form_Documenti).dgDettagli(colInd_UnitaMis, IntRowToAdd).Value = StrUnMis
                    CType(Owner, Form_Documenti).dgDettagli(colInd_IDCodIva, IntRowToAdd).Value = IntIDCodIva
                    CType(Owner, Form_Documenti).dgDettagli(colInd_IDTipoConto, IntRowToAdd).Value = IntIDTipoConto
                    CType(Owner, Form_Documenti).dgDettagli("col_ModArticolo", IntRowToAdd).Value = My.Resources.edita_InRigaDIsabled
                    CType(Owner, Form_Documenti).dgDettagli(ColInd_StoricoPrezzi, IntRowToAdd).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli(colInd_ModListino, IntRowToAdd).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Magazzino, IntRowToAdd).Value = ""
                    CType(Owner, Form_Documenti).dgDettagli("colIDMagazzino", IntRowToAdd).Value = 0
                    Dim bln As Boolean
                    ' IntTipoPz is 5, so this labelled branch always runs.
                    If IntTipoPz <> 99 Then
                        If IntIDCodIva = 0 Then
                            CType(Owner, Form_Documenti).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = "Selezionare Aliquota"
                        Else
                            CType(Owner, Form_Documenti).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = SQL_RicavaDescrIva(IntIDCodIva).ToString & "  (Apri...)"
                        End If
                        If IntIDTipoConto = 0 Then
                            CType(Owner, Form_Documenti).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = "Tipo di Conto  (Apri...)"
                        Else
                            CType(Owner, Form_Documenti).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = StrTipoConto & "  (Apri...)"
                        End If

                        ' The cost-centre label uses the lookup in TabRifCodici only when a centre
                        ' is selected.
                        If intIDCDC = 0 Then
                            CType(Owner, Form_Documenti).dgDettagli(colInd_CDCStr, IntRowToAdd).Value = "Centri di Costo  (Apri...)"
                        Else
                            Dim strCDC As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCDC & "'"))
                            CType(Owner, Form_Documenti).dgDettagli(colInd_CDCStr, IntRowToAdd).Value = strCDC & "  (Apri...)"
                        End If
                    Else
                        CType(Owner, Form_Documenti).dgDettagli(colInd_AliqIva, IntRowToAdd).Value = ""
                        CType(Owner, Form_Documenti).dgDettagli(colInd_CDCStr, IntRowToAdd).Value = ""
                        CType(Owner, Form_Documenti).dgDettagli(colInd_TipoContoStr, IntRowToAdd).Value = ""
                    End If
                    ' The quantity is stored as text, matching the first Form_Documenti branch.
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Quantità, IntRowToAdd).Value = Convert.ToString(DblQuantOrd)
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Listino, IntRowToAdd).Value = IntListino
                    CType(Owner, Form_Documenti).dgDettagli(colInd_CDC, IntRowToAdd).Value = intIDCDC
                    CType(Owner, Form_Documenti).dgDettagli(colInd_PrxUnit4Dec, IntRowToAdd).Value = DblPrezzoNetto
                    CType(Owner, Form_Documenti).dgDettagli(colInd_PrxIvaEscl, IntRowToAdd).Value = DblPrezzoIvaEscl
                    CType(Owner, Form_Documenti).dgDettagli(colInd_PrxIvaIncl, IntRowToAdd).Value = DblPrezzoIvaIncl
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto1, IntRowToAdd).Value = DblSconto1
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto2, IntRowToAdd).Value = DblSconto2
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto3, IntRowToAdd).Value = DblSconto3
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto4, IntRowToAdd).Value = DblSconto4
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Sconto5, IntRowToAdd).Value = DblSconto5
                    CType(Owner, Form_Documenti).dgDettagli(colInd_IDArticolo, IntRowToAdd).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(colInd_IDCodIva, IntRowToAdd).Value = IntIDCodIva
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Anno, IntRowToAdd).Value = IntAnno
                    CType(Owner, Form_Documenti).dgDettagli(colInd_IDCategorie, IntRowToAdd).Value = intCategoria
                    CType(Owner, Form_Documenti).dgDettagli(colInd_Provv, IntRowToAdd).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(colInd_PercentRic, IntRowToAdd).Value = 0
                    CType(Owner, Form_Documenti).dgDettagli(colInd_PrzAcquisto, IntRowToAdd).Value = DblPrezzoAcquisto
                    CType(Owner, Form_Documenti).dgDettagli(colInd_PrzAcquistoIvato, IntRowToAdd).Value = DblPrezzoAcquistoIvato
                    ' bln is set to False here, so the cell gets the same value as in the first
                    ' case.
                    bln = False
                    CType(Owner, Form_Documenti).dgDettagli(colInd_CalcRitAcconto, IntRowToAdd).Value = bln
                    ' Formatting happens before the lot cells and the type are written, in the
                    ' same order as the first case.
                    CType(Owner, Form_Documenti).FormattaCellaLottiEScadenze(IntRowToAdd, 0)
                    CType(Owner, Form_Documenti).FormattaCellaPrezziEImporti(IntRowToAdd)
                    CType(Owner, Form_Documenti).dgDettagli(colInd_SerialeLotto, IntRowToAdd).Value = StrSerialeLotto
                    CType(Owner, Form_Documenti).dgDettagli(colInd_DataScadLotto, IntRowToAdd).Value = StrDataScadLotto
                    CType(Owner, Form_Documenti).dgDettagli("IDTipologiaArt", IntRowToAdd).Value = IntTipoPz
                    ' Only the row is recalculated in this branch; the grid is repainted
                    ' afterwards.
                    CType(Owner, Form_Documenti).CalcoliInDettagli(IntRowToAdd)
                    CType(Owner, Form_Documenti).dgDettagli.Refresh()

                End If

            ' These types get no line. By the time AggiungiInDoc runs, btnConferma_Click has
            ' already deducted the points and zeroed the stored credit.
            Case 3, 10, 11, 13

        End Select


    End Sub
    ''' <summary>
    ''' Handles clicks on all three options and moves the LightCyan highlight to whichever one is
    ''' checked. The designer starts with check2 checked and highlighted, which matches this rule.
    ''' </summary>
    Private Sub check1_Click(sender As Object, e As EventArgs) Handles check1.Click, check3.Click, check2.Click

        ' Only Checked decides the colours, so a click on the option that is already selected
        ' leaves the highlight unchanged.
        If check1.Checked Then
            check1.BackColor = Color.LightCyan
            check2.BackColor = Color.Transparent
            check3.BackColor = Color.Transparent
        ElseIf check2.Checked Then
            check1.BackColor = Color.Transparent
            check2.BackColor = Color.LightCyan
            check3.BackColor = Color.Transparent
        ElseIf check3.Checked Then
            check1.BackColor = Color.Transparent
            check2.BackColor = Color.Transparent
            check3.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing anything, with the same effect on the database as the third option.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
End Class
