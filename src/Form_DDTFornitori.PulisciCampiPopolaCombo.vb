Imports Microsoft.VisualBasic.Strings

Imports System.Drawing.Printing 'Necessaria per eliminare finestra di dialogo standard di stampa

Imports System.IO 'Necessaria per la creazione di cartelle
Imports ClosedXML.Excel
Imports System.Data.OleDb

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form
    Private Const vbCtrlC As Char = ChrW(3)  'Ctrl+C
    Private Const vbCtrlV As Char = ChrW(22) 'Ctrl+V

    ''' <summary>
    ''' Resets every control to the state of a new, empty delivery note; the ID becomes 0, both
    ''' dates become today, quantity defaults to 1 and all totals show zero.
    ''' </summary>
    Public Sub PulisciCampi()

        ' Throws ArgumentOutOfRangeException if cmbSelSconto has no items, so its list must be
        ' filled before this runs.
        cmbSelSconto.SelectedIndex = 0
        cmbListino.SelectedValue = 1
        bitAvviaFiltro = False
        ' The "update supplier price" option follows a stored setting instead of a fixed default.
        opzAggPrzForn.Checked = _bitImpostaPrzAcqAutomatic()
        txtFocusSu.Text = Nothing
        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
        opzMovimentaMagazzino.Checked = True

        lblMsgBarcode.Visible = False
        ' Assigning Nothing to an Integer gives 0, so the next line shows "0" as the ID of an
        ' unsaved note.
        intIDBollaAcq = Nothing
        _dataRegistrazioneOriginale = Nothing
        _dataDDTOriginale = Nothing

        txtIDBolla.Text = intIDBollaAcq
        txtIDFornitore.Text = Nothing
        txtNomInModifica.Text = Nothing
        txtNumDDT.Text = Nothing
        txtNumDoc.Text = Nothing
        cmbNr2.Text = Nothing

        ' Only the date part is kept, so both pickers show today at midnight whatever the current
        ' time is.
        DataDocumento = DataNow.Date
        dteDataRegDoc.Text = DataDocumento
        dteDataDDT.Text = DataDocumento

        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        txtIDArticolo.Text = Nothing
        txtCodArticolo.Text = Nothing
        txtBarcode.Text = Nothing
        txtDescrArticolo.Text = Nothing
        txtQta.Text = "1"
        txtPrezzo.Text = Nothing
        txtPrezzoIvato.Text = Nothing

        dgDettagli.Rows.Clear()

        ' Totals use the document's configured decimal count; for example, with 2 decimals, 0 is
        ' shown as 0,00 or 0.00 depending on the regional settings.
        txtTotImponibile.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotIVA.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotIvato.Text = FormatNumber(0, SQL_intNumDecTotDoc())

        txtLibero1.Text = Nothing
        txtLibero2.Text = Nothing
        txtLibero3.Text = Nothing

        txtSpesa.Text = Nothing
        txtAliqIvaSpesa.Text = FormatNumber(0, 2)
        txtImportoSpese.Text = FormatNumber(0, SQL_intNumDecTotDoc())

        txtScontoTot.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        ' The per-line discount box is formatted with one decimal, unlike the document totals.
        txtInsScInRighe.Text = FormatNumber(0, 1)

        cmbAMezzo.Text = Nothing
        cmbCausale.Text = Nothing
        cmbPorto.Text = Nothing
        cmbVettore.Text = Nothing

        cmbAspetto.Text = Nothing
        txtNumColli.Text = Nothing
        txtPeso.Text = Nothing
        txtOraTrasporto.Text = Nothing

        cmbCausale.Text = Nothing

        txtNoteGeneriche.Text = Nothing
        cmbNotePieDiPagina.Text = Nothing

        txtIDTipologiaSoggetto.Text = Nothing
        txtTipoContatto.Text = Nothing

        txtRagSoc_D.Text = Nothing
        txtIndirizzo_D.Text = Nothing
        txtCittà_D.Text = Nothing
        txtProvincia_D.Text = Nothing
        txtCap_D.Text = Nothing
        txtPIVA_D.Text = Nothing
        txtCF_D.Text = Nothing
        Dim strTestoCombo As String
        ' The destination country defaults to the description of the row whose ISO code is IT,
        ' with surrounding spaces trimmed.
        strTestoCombo = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE CodISO = 'IT'"))
        cmbNazione_D.Text = strTestoCombo

        cmbPagamento.Text = Nothing
        txtSaldato.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtDaSaldare.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotImportoPagamento.Text = FormatNumber(0, SQL_intNumDecTotDoc())

        lblTotQta.Text = "Tot. Qtà: " & FormatNumber(0, SQL_intNumDecQta())

        dgDocInclusi.Rows.Clear()

        lnkApriSkFornitore.Visible = False

        dgDocInclusi.Rows.Clear()

        dgFileAllegati.Rows.Clear()
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        ' Navigating to an empty address blanks the attachment preview, and the picture box is
        ' hidden so that only the empty browser shows.
        WebBrowser1.Navigate("")

        bitAvviaFiltro = True

    End Sub

    ''' <summary>
    ''' Binds the cost-centre combo to the TabRifCodici rows whose Oggetto is CentriCosto; the combo
    ''' shows Descrizione and returns ID as SelectedValue.
    ''' </summary>
    Public Sub PopolaCentroDiCosto()

        Dim sSQL As String
        Dim ds As DataSet

        sSQL = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE Oggetto ='CentriCosto'"
        ds = cl._DataSet(sSQL, "TabRifCodici")
        cmbCentriDiCosto.DataSource = ds.Tables("TabRifCodici")
        cmbCentriDiCosto.DisplayMember = "Descrizione"
        cmbCentriDiCosto.ValueMember = "ID"

    End Sub

    Public Sub PopolaCmbMagazzino()
        Dim ds As DataSet

        ' Passing Nothing to the helper gives its unfiltered warehouse list; the table name used
        ' below must match the name the helper gives the table, or DataSource becomes Nothing.
        ds = SQL_DSTabMagazzini(Nothing)

        cmbMagazzino.DataSource = ds.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"

    End Sub

    Public Sub PopolaModPagamenti()
        Dim sSQL As String
        Dim ds As New DataSet

        ' Ordered by description, so the payment combo lists its entries alphabetically.
        sSQL = "SELECT Descrizione, IDModPagamento FROM TabModalitaPagamento ORDER BY Descrizione"
        ds = cl._DataSet(sSQL, "TabModalitaPagamento")

        cmbPagamento.DataSource = ds.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"

    End Sub

    Public Sub PopolaNotePièDiPagina()

        Dim ds As DataSet
        ds = DS_TabNotePieDiPagina(Nothing)

        cmbNotePieDiPagina.DataSource = ds.Tables("TabNotePieDiPagina")
        cmbNotePieDiPagina.DisplayMember = "VociNotePieDiPagina"
        cmbNotePieDiPagina.ValueMember = "IDNotePieDiagina"
    End Sub

    Public Sub PopolaNumSecondaria()

        Dim ds As DataSet
        ds = DS_TabNum(Nothing)

        ' Fills the secondary numbering list that PulisciCampi later empties through cmbNr2.Text.
        cmbNr2.DataSource = ds.Tables("TabNumerazioneSec")
        cmbNr2.DisplayMember = "Descrizione"
        cmbNr2.ValueMember = "IDNumSec"
    End Sub

    Public Sub PopolaCmbAMezzo()

        Dim ds As DataSet
        ds = SQL_DSTabAMezzo(Nothing)

        cmbAMezzo.DataSource = ds.Tables("TabeAmezzo")
        cmbAMezzo.DisplayMember = "Descrizione"
        cmbAMezzo.ValueMember = "IDAmezzo"
    End Sub

    Public Sub PopolaCmbCausale()

        Dim ds As DataSet
        ds = SQL_DSTabCausaleTrasporto(Nothing)

        cmbCausale.DataSource = ds.Tables("TabCausaleTrasporto")
        cmbCausale.DisplayMember = "CausaleTrasporto"
        cmbCausale.ValueMember = "IDCausale"
    End Sub

    Public Sub PopolaCmbPorto()

        Dim ds As DataSet
        ds = SQL_DSTAbePorto(Nothing)

        cmbPorto.DataSource = ds.Tables("TAbePorto")
        cmbPorto.DisplayMember = "Descrizione"
        cmbPorto.ValueMember = "IDporto"
    End Sub

    Public Sub PopolaCmbVettore()

        Dim sSQL As String
        Dim ds As New DataSet

        ' Carriers are only active ANAGRAFICA records of contact type 4, sorted by name;
        ' SelectedValue returns their IDAnagrafica.
        sSQL = "SELECT DescrizioneNominativo, IDAnagrafica FROM ANAGRAFICA WHERE bitDisabilita = 'False' AND TipoContatto = '4' ORDER BY DescrizioneNominativo"
        ds = cl._DataSet(sSQL, "ANAGRAFICA")

        cmbVettore.DataSource = ds.Tables("ANAGRAFICA")
        cmbVettore.DisplayMember = "DescrizioneNominativo"
        cmbVettore.ValueMember = "IDAnagrafica"
    End Sub

    Public Sub PopolaCmbAspetto()
        Dim ds As DataSet
        ds = SQL_DSTabAspettoBeni(Nothing)
        cmbAspetto.DataSource = ds.Tables("TabAspettoBeni")
        cmbAspetto.DisplayMember = "AspettoBeni"
        cmbAspetto.ValueMember = "IDAspettoBeni"

    End Sub

    'Contollo formato inserimento Qta
    Private Sub txtQta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQta.KeyPress
        ' All three KeyPress filters work the same way: the key's code is rewritten, and a
        ' rejected key becomes Chr(0), so no character is typed.
        Dim KeyAscii As Short = Asc(e.KeyChar)

        ' Characters below "0" pass only if they appear in this list; since ",", "-" and "." all
        ' sort before "0", they get through, while letters fail the next test.
        If (KeyAscii < Asc("0") And KeyAscii <> 24 And KeyAscii <> Asc(vbBack) And KeyAscii <> Asc(",") And KeyAscii <> Asc("-") And KeyAscii <> Asc(".") And KeyAscii <> Asc(vbCtrlC) And KeyAscii <> Asc(vbCtrlV)) Then
            KeyAscii = 0
        ElseIf KeyAscii > Asc("9") Then

            KeyAscii = 0
        End If

        ' Tests the original KeyChar, so a typed period is always turned into a comma, and the
        ' duplicate check below then treats it as a comma.
        If e.KeyChar = "." Then
            KeyAscii = Asc(",") 'sostituisci punto con virgola
        End If

        ' Only one comma and one minus are allowed per box; for example, typing "." into "1,5" is
        ' first turned into "," and then rejected.
        If KeyAscii = Asc(",") And (txtQta.Text.IndexOf(",") >= 0) Then KeyAscii = 0 'se è già presente una virgola non permetterne un secondo inserimento
        If KeyAscii = Asc("-") And (txtQta.Text.IndexOf("-") >= 0) Then KeyAscii = 0 'se è già presente un meno non permetterne un secondo inserimento

        ' A paste keystroke is kept only when the whole clipboard text passes IsNumeric.
        If KeyAscii = Asc(vbCtrlV) Then 'controllo in caso di incolla
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                KeyAscii = 0
            End If
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    'Gestione Lost e GotFocus del Prezzo IVATO
    Private Sub txtPrezzoIvato_GotFocus(sender As Object, e As System.EventArgs) Handles txtPrezzoIvato.GotFocus
        YellowColor(txtPrezzoIvato)
    End Sub

    ''' <summary>
    ''' Turns the typed gross price into a net price: it parses the text, looks up the article's VAT
    ''' code, reformats the gross value and writes the net value into both txtPrezzo and txtPrz4Dec.
    ''' </summary>
    Private Sub txtPrezzoIvato_LostFocus(sender As Object, e As System.EventArgs) Handles txtPrezzoIvato.LostFocus

        WhiteColor(txtPrezzoIvato)

        PuntoComeVirgolaDecimale(txtPrezzoIvato)

        Dim dblPrezzoIvato As Decimal

        ' A lone "," or "-", which the key filter allows, and an empty box all count as 0, so CDec
        ' only sees text containing a digit.
        If Len2(txtPrezzoIvato.Text) <> 0 Then
            If txtPrezzoIvato.Text = "," Then
                dblPrezzoIvato = 0
            ElseIf txtPrezzoIvato.Text = "-" Then
                dblPrezzoIvato = 0
            Else
                dblPrezzoIvato = CDec(txtPrezzoIvato.Text)
            End If
        Else
            dblPrezzoIvato = 0
        End If

        Dim strIDArticolo As Integer

        ' With no article selected, ID 0 is passed to the VAT lookup.
        If Len2(txtIDArticolo.Text) = 0 Then
            strIDArticolo = 0
        Else
            strIDArticolo = CInt(txtIDArticolo.Text)
        End If

        Dim strIDIva As Integer = SQL_RecuperaIDCodIvaArt(strIDArticolo)

        ' The gross value is rounded to the price decimal count for display, but the net value
        ' below is computed from the unrounded dblPrezzoIvato.
        txtPrezzoIvato.Text = FormatNumber(dblPrezzoIvato, SQL_intNumDecPrz())

        Dim strPrezzo As Decimal

        strPrezzo = scorporoIVA(dblPrezzoIvato, strIDIva)

        txtPrezzo.Text = FormatNumber(strPrezzo, SQL_intNumDecPrz())
        ' The net price is stored here without FormatNumber, keeping its full precision for
        ' txtPrezzo_LostFocus; txtPrezzo only shows the rounded copy.
        txtPrz4Dec.Text = scorporoIVA(dblPrezzoIvato, strIDIva)

    End Sub

    'Controllo formato inserimento Prezzo IVA
    Private Sub txtPrezzoIvato_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoIvato.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If (KeyAscii < Asc("0") And KeyAscii <> 24 And KeyAscii <> Asc(vbBack) And KeyAscii <> Asc(",") And KeyAscii <> Asc("-") And KeyAscii <> Asc(".") And KeyAscii <> Asc(vbCtrlC) And KeyAscii <> Asc(vbCtrlV)) Then
            KeyAscii = 0
        ElseIf KeyAscii > Asc("9") Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then
            KeyAscii = Asc(",") 'sostituisci punto con virgola
        End If

        If KeyAscii = Asc(",") And (txtPrezzoIvato.Text.IndexOf(",") >= 0) Then KeyAscii = 0 'se è già presente una virgola non permetterne un secondo inserimento
        If KeyAscii = Asc("-") And (txtPrezzoIvato.Text.IndexOf("-") >= 0) Then KeyAscii = 0 'se è già presente un meno non permetterne un secondo inserimento
        If KeyAscii = Asc(vbCtrlV) Then 'controllo in caso di incolla
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                KeyAscii = 0
            End If
        End If

        e.KeyChar = Chr(KeyAscii)

    End Sub

    'Gestione Lost e GotFocus del Prezzo
    Private Sub txtPrezzo_GotFocus(sender As Object, e As System.EventArgs) Handles txtPrezzo.GotFocus
        YellowColor(txtPrezzo)
    End Sub

    ''' <summary>
    ''' Turns the net price into a gross price; if txtPrz4Dec still holds a precise net value, that
    ''' value is used instead of the typed text.
    ''' </summary>
    Private Sub txtPrezzo_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzo.LostFocus
        WhiteColor(txtPrezzo)

        PuntoComeVirgolaDecimale(txtPrezzo)

        Dim dblPrezzo As Decimal

        If Len2(txtPrezzo.Text) <> 0 Then
            If txtPrezzo.Text = "," Then
                dblPrezzo = 0
            ElseIf txtPrezzo.Text = "-" Then
                dblPrezzo = 0
            Else
                dblPrezzo = CDec(txtPrezzo.Text)
            End If
        Else
            dblPrezzo = 0
        End If

        Dim strIDArticolo As Integer

        If Len2(txtIDArticolo.Text) = 0 Then
            strIDArticolo = 0
        Else
            strIDArticolo = CInt(txtIDArticolo.Text)
        End If

        Dim strIDIva As Integer = SQL_RecuperaIDCodIvaArt(strIDArticolo)


        ' txtPrz4Dec is empty when the net price was just typed with the VAT-inclusive option off,
        ' because txtPrezzo_KeyPress clears it, so the gross price comes from the typed value;
        ' otherwise the stored precise net value is used, so a rounded display does not change the
        ' gross price.
        If Len2(txtPrz4Dec.Text) = 0 Then
            txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(dblPrezzo, strIDIva), SQL_intNumDecPrz())
        Else
            txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(CDec(txtPrz4Dec.Text), strIDIva), SQL_intNumDecPrz())
        End If

        ' Reformatting happens after the gross price is computed, so the rounding of the display
        ' never feeds into the VAT calculation.
        txtPrezzo.Text = FormatNumber(dblPrezzo, SQL_intNumDecPrz())
        ' Derived from the already rounded gross text, so txtPrz4Dec always matches the gross
        ' price that is shown.
        txtPrz4Dec.Text = scorporoIVA(CDec(txtPrezzoIvato.Text), strIDIva)

    End Sub

    'Controllo formato inserimento Prezzo
    Private Sub txtPrezzo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzo.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If (KeyAscii < Asc("0") And KeyAscii <> 24 And KeyAscii <> Asc(vbBack) And KeyAscii <> Asc(",") And KeyAscii <> Asc("-") And KeyAscii <> Asc(".") And KeyAscii <> Asc(vbCtrlC) And KeyAscii <> Asc(vbCtrlV)) Then
            KeyAscii = 0
        ElseIf KeyAscii > Asc("9") Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then
            KeyAscii = Asc(",") 'sostituisci punto con virgola
        End If

        If KeyAscii = Asc(",") And (txtPrezzo.Text.IndexOf(",") >= 0) Then KeyAscii = 0 'se è già presente una virgola non permetterne un secondo inserimento
        If KeyAscii = Asc("-") And (txtPrezzo.Text.IndexOf("-") >= 0) Then KeyAscii = 0 'se è già presente un meno non permetterne un secondo inserimento
        If KeyAscii = Asc(vbCtrlV) Then 'controllo in caso di incolla
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                KeyAscii = 0
            End If
        End If

        ' Runs for every character key, including rejected ones, so any keystroke in the net box
        ' with the VAT-inclusive option off makes the typed net price the value that
        ' txtPrezzo_LostFocus uses.
        e.KeyChar = Chr(KeyAscii)
        If opzInsPrzIvato.Checked = False Then
            txtPrz4Dec.Text = Nothing
        End If
    End Sub

    Private Sub cmbMagazzino_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMagazzino.KeyDown

        If e.KeyCode = Keys.Enter Then

            ' Enter moves focus to the next control in tab order, skipping controls without a tab
            ' stop, entering nested containers and wrapping back to the first control after the
            ' last one.
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)
        End If
    End Sub


End Class
