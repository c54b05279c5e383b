''' <summary>
''' Dialog for editing one document line. VisArticolo binds the lookup combos and fills the boxes.
''' The key, focus and change handlers keep the net price, gross price, discounts and the three
''' totals in step. AggiornaInRIga copies the result into the owner form's dgDettagli grid. Every
''' grid write goes through CType(Owner, ...), so the form must be shown with its Owner set before
''' the user confirms. Prices and discounts are kept as comma-decimal text such as "0,00": the key
''' filters turn "." into ",", and values are read back with CDec, Convert or FormatNumber.
''' </summary>
Public Class ModificaInRiga
    'ID tipo documento (vedi AggiungiInDoc di selezionaArt e Form_Articoli.ApriDocumento). I tipi che il
    'programma non registra in TabDocumenti hanno un ID fuori da quelli in uso (1-21).
    Private Const _IDTipoDoc_DDTVen As Integer = 1
    Private Const _IDTipoDoc_FattVen As Integer = 2
    Private Const _IDTipoDoc_FattAcc As Integer = 2
    Private Const _IDTipoDoc_ORDINE_FORNITORE As Integer = 4
    Private Const _IDTipoDoc_ORDINE_CLIENTE As Integer = 5
    Private Const _IDTipoDoc_Preventivo As Integer = 6
    Private Const _IDTipoDoc_ProformaVen As Integer = 7
    Private Const _IDTipoDoc_DDTAcq As Integer = 11
    Private Const _IDTipoDoc_NotaDiCredVen As Integer = 12
    Private Const _IDTipoDoc_NotaDiCredAcq As Integer = 13
    Private Const _IDTipoDoc_ProformaAcq As Integer = 101
    Private Const _IDTipoDoc_AutofatturaAcq As Integer = 102
    Private Const _IDTipoDoc_BUONO_PRELIEVO_MAGAZZINO As Integer = 103
    Private Const _IDTipoDoc_CONTRATTI As Integer = 104
    Private Const _IDTipoDoc_MovimentoDiCassa As Integer = 105
    Private Const _IDTipoDoc_MovimentoDiFatturazione As Integer = 106
    Private Const _IDTipoDoc_Parcella As Integer = 107
    Private Const _IDTipoDoc_Gas_Fd_Ricambio As Integer = 108
    ''' <summary>
    ''' Index in the owner's dgDettagli of the row that the first Case of AggiornaInRIga overwrites.
    ''' The caller sets it before confirming. The quote branches write to the appended row instead.
    ''' </summary>
    Public numRigaDoc As Integer
    ''' <summary>
    ''' Document type of the owner. AggiornaInRIga switches on it to decide whether the line
    ''' overwrites row numRigaDoc, is appended as a new row, or is not written at all.
    ''' </summary>
    Public intIDTipoDocAttivo As Integer
    Private percIVA As Decimal
    Private intIDRiga As Integer
    Private intIDDocAttivo As Integer
    ''' <summary>
    ''' Quantity read during the save. An empty box yields 1. It is written to the grid as text in
    ''' the Form_Documenti paths and as a number in the VBTouch_Screen path.
    ''' </summary>
    Private qtaInserita As Decimal
    ''' <summary>
    ''' Despite the int prefix, intsconto1 to intsconto5 are Decimal. They hold the five percentages
    ''' read during the save, and each goes unchanged to its Sconto column; an empty box gives 0.
    ''' </summary>
    Private intsconto1 As Decimal
    Private intsconto2 As Decimal
    Private intsconto3 As Decimal
    Private intsconto4 As Decimal
    Private intsconto5 As Decimal
    Private prezzoImponibile As Decimal
    Private ImportoRigaIvato As Decimal
    Private strNumDoc As String
    Private strTipologiaCOnto As String


    ''' <summary>
    ''' Grid column indices. They are resolved by column name through FnumCol at every save, so the
    ''' code does not depend on the column order of dgDettagli.
    ''' </summary>
    Private nCol_IDRiga As Integer
    Private nCol_IDDocumento As Integer
    Private nCol_NumDoc As Integer
    Private nCol_CodArticolo As Integer
    Private nCol_categoria As Integer
    Private nCol_Descrizione As Integer
    Private nCol_UnitàM As Integer
    Private nCol_AliquotaIVA As Integer
    Private nCol_Quantità As Integer
    Private nCol_Listino As Integer
    Private ncol_ModListino As Integer
    Private nCol_PrzUnit4dec As Integer
    Private ncol_PrzIvaEscl As Integer
    Private ncol_PrzIvaIncl As Integer
    Private nCol_Sconto1 As Integer
    Private nCol_Sconto2 As Integer
    Private nCol_Sconto3 As Integer
    Private nCol_Sconto4 As Integer
    Private nCol_Sconto5 As Integer
    Private nCol_TotImponibile As Integer
    Private nCol_TotImposta As Integer
    Private nCol_Importo As Integer
    Private ncol_ImportoIvato As Integer
    Private nCol_IDarticolo As Integer
    Private nCol_IDCodIva As Integer
    Private nCol_Anno As Integer
    Private nCol_IDCategorie As Integer
    Private nCol_Provv As Integer
    Private nCol_percentRic As Integer
    Private nCol_prezzoAcquisto As Integer
    Private ncol_przAcquistoIvato As Integer
    Private nCol_CalcRitAcconto As Integer
    Private nCol_Magazzino As Integer
    Private nCol_IDTipoConto As Integer
    Private ncol_TipoConto As Integer
    Private nCol_IDDocIncluso As Integer
    Private nCol_IDTipoDocIncluso As Integer
    Private nCol_ScaricaMagazzino As Integer
    Private nCol_PrzScontato As Integer
    Private ncol_SerialeLotto As Integer
    Private ncol_DataScadLotto As Integer
    Private ncol_IDTipologiaArt As Integer
    Private nCol_StoricoPrz As Integer
    Private ncol_IDCentroDiCosto As Integer
    Private ncol_CentroDiCosto As Integer
    Private intIDCliente As Integer
    Private intAnnoDocumento As Integer


    ''' <summary>
    ''' Closes without touching the owner's grid, so nothing typed in the dialog is kept.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads one line into the dialog. Each assignment below raises change events on the boxes and
    ''' combos, so the totals are recomputed several times while the fields fill. Only the explicit
    ''' call at the end sees every passed value.
    ''' </summary>
    Public Sub VisArticolo(strDescrizione As String, strCodice As String, strUM As String, intIDMag As Integer, qta As Decimal, intIDCIva As Integer, valPrzUnit As Decimal, valPrzUnitIvato As Decimal, sc1 As Decimal, sc2 As Decimal, sc3 As Decimal, sc4 As Decimal, sc5 As Decimal, intIDConto As Integer, strCategoria As String)
        ' The combos are bound first so that the SelectedValue assignments below have lists to
        ' search; their value members are the IDs the caller passes.
        PopolaCmbIva()

        PopolacmbUM()
        PopolaCategorie()
        PopolaTipoConto(strTipologiaCOnto)
        PopolaCmbMag()
        ' Description and code are trimmed, so leading or trailing blanks passed in are not shown
        ' or saved back.
        txtDescrizione.Text = Trim(strDescrizione)
        txtCodArticolo.Text = Trim(strCodice)
        cmbUM.Text = Trim(strUM)
        ' The warehouse is selected by IDMagazzino; its display text becomes the warehouse name
        ' that the save passes on together with the ID.
        cmbMagazzino.SelectedValue = intIDMag
        ' The quantity is shown with SQL_intNumDecQta decimals, and the assignment fires
        ' txtQtà_TextChanged.
        txtQtà.Text = FormatNumber(qta, SQL_intNumDecQta)
        ' Selecting the VAT code raises cmbCodiceIVA_SelectedIndexChanged and TextChanged, which
        ' rewrite the gross price from whatever net price is in the box at that moment. The net
        ' and gross prices are therefore assigned after this line, so the caller's values are the
        ' ones that remain.
        cmbCodiceIVA.SelectedValue = intIDCIva
        ' Hidden box that keeps the net unit price at 4 decimals, while the visible box is rounded
        ' to SQL_intNumDecPrz. For example, 12.34567 with 2 price decimals shows as 12,35 but is
        ' kept here as 12,3457, which is the value saved to PrzUnit4dec.
        txtPrzVen4Dec.Text = FormatNumber(valPrzUnit, 4)
        txtPrezzoVendita.Text = FormatNumber(valPrzUnit, SQL_intNumDecPrz)
        ' The gross price is taken from the caller as is, not recomputed from the net price and
        ' the rate.
        txtPrzVenditaIVATO.Text = FormatNumber(valPrzUnitIvato, SQL_intNumDecPrz)
        ' Each discount is shown with _NumDecSconti decimals, and each assignment fires its
        ' TextChanged handler and a recomputation of the totals.
        txtSconto1.Text = FormatNumber(sc1, _NumDecSconti)
        txtSconto2.Text = FormatNumber(sc2, _NumDecSconti)
        txtSconto3.Text = FormatNumber(sc3, _NumDecSconti)
        txtSconto4.Text = FormatNumber(sc4, _NumDecSconti)
        txtSconto5.Text = FormatNumber(sc5, _NumDecSconti)
        ' The same account ID goes to the read-only code box, selects the account-type combo
        ' (whose values are IDTipoConto) and drives the Tipologia lookup.
        txtIDConto.Text = intIDConto
        cmbTipoConto.SelectedValue = intIDConto
        txtTipologia.Text = SQL_RicavaTipologiaConto(intIDConto)
        ' An empty or Nothing category clears the combo text; Len returns 0 for Nothing as well as
        ' for "".
        If Len(strCategoria) = 0 Then
            cmbCategoria.Text = Nothing
        Else
            cmbCategoria.Text = strCategoria
        End If

        ' Final recomputation, run once every box holds the passed values.
        CalcolaTOtaliInRIga()
    End Sub
    ''' <summary>
    ''' Only replaces the window icon. The data is loaded by VisArticolo, not here.
    ''' </summary>
    Private Sub ModificaInRiga_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub

    ''' <summary>
    ''' Binds the VAT combo to TabellaCodiciIva. The display is Descrizione and the value is
    ''' IDCodiceIva, which is the ID that CalcoloIVA, scorporoIVA and SQL_RicavaAliqIva receive
    ''' elsewhere in this form.
    ''' </summary>
    Sub PopolaCmbIva()
        Dim ds As DataSet = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = ds.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub
    ''' <summary>
    ''' Binds the account-type combo with IDTipoConto as its value, replacing the CodiceRegistro
    ''' value member set in the designer. The selected value is what the save writes to the
    ''' IDTipoConto column.
    ''' </summary>
    Sub PopolaTipoConto(strTipo As String)
        Dim ds As DataSet = SQL_DSTab_TipoConto(Nothing)
        cmbTipoConto.DataSource = ds.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"

    End Sub
    ''' <summary>
    ''' Binds the warehouses with IDMagazzino as the value and Magazzino as the text. SelectedValue
    ''' is therefore the warehouse ID and Text its name, both read by AggiornaInRIga.
    ''' </summary>
    Sub PopolaCmbMag()
        Dim ds As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = ds.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub
    ''' <summary>
    ''' Selects a default VAT code. It uses the customer's own IDCodiceIVA from ANAGRAFICA when
    ''' SQL_VerifIvaPredefNominativo returns True, and AliquotaPredef from TAB_PARAMETRI otherwise.
    ''' Selecting the code raises the combo events, which recompute the gross price.
    ''' </summary>
    Sub VerificaIvaCl(ByVal intIDCliente As Integer)
        Dim intIvaPredefinitaCliente As Integer
        Dim intIvaPredefinitaTab As Integer
        ' For an Integer, comparing with Nothing is the same as comparing with 0, so an ID of 0
        ' goes straight to the parameter-table default.
        If intIDCliente = Nothing Then
            intIvaPredefinitaTab = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
            cmbCodiceIVA.SelectedValue = intIvaPredefinitaTab
            SQL_RicavaAliqIva(intIvaPredefinitaTab)
            Exit Sub
        End If
        ' The customer-specific code is used only when the customer is flagged as having one;
        ' otherwise the table default applies, exactly as for ID 0.
        If SQL_VerifIvaPredefNominativo(intIDCliente) = True Then
            intIvaPredefinitaCliente = cl._sqlScalar_int("SELECT IDCodiceIVA FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDCliente & "'", Nothing)
            cmbCodiceIVA.SelectedValue = intIvaPredefinitaCliente
            SQL_RicavaAliqIva(intIvaPredefinitaCliente)
        Else
            'CODICE IVA PREDEFINITO TABELLA PARAMETRI
            intIvaPredefinitaTab = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
            cmbCodiceIVA.SelectedValue = intIvaPredefinitaTab
            SQL_RicavaAliqIva(intIvaPredefinitaTab)
        End If
    End Sub
    ''' <summary>
    ''' Filters the keys typed in the net price box. A key that breaks a rule is replaced by
    ''' character 0 before being handed back, which is how this code rejects it. The keys that pass
    ''' are digits, Backspace (8), comma (44), period (46), minus (45) and the control codes for
    ''' Ctrl+C (3), Ctrl+X (24) and Ctrl+V (22).
    ''' </summary>
    Private Sub txtPrezzoVendita_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzoVendita.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        ' Any code below 48 that is not in the allowed set, and anything above 57, is rejected, so
        ' letters and symbols such as "+" never reach the box.
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And keyAscii <> 44 And keyAscii <> 46 And keyAscii <> 45 And keyAscii <> 3 And keyAscii <> 22 Then
            'ammette numeri, freccia indietro e ins canc, decimali, meno davanti e copia e incolla
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        ' A period is turned into a comma, so typing "12.5" leaves "12,5" in the box.
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        ' A second comma is refused once the text already holds one, whether it was typed as ","
        ' or as ".".
        If keyAscii = 44 And txtPrezzoVendita.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio separatore

        If keyAscii = 45 And txtPrezzoVendita.Text.IndexOf("-") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio segno -
        ' Together with the check above, a minus passes only when the text has no minus yet and at
        ' most one character. Typing "-" into an empty box works; typing it after "15" does not.
        If keyAscii = 45 And txtPrezzoVendita.TextLength > 1 Then
            keyAscii = 0
        End If 'solo all'inizio il segno -
        ' Ctrl+V passes only if IsNumeric accepts the whole clipboard text; the paste then inserts
        ' that text unchanged.
        If keyAscii = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then keyAscii = 0 'impedisce il paste non numerico
        End If
        ' The filtered code is written back into the event, so the box receives either the
        ' original key, a comma in place of a period, or character 0.
        e.KeyChar = Chr(keyAscii)
        ' Every key press, accepted or not, empties the hidden 4-decimal price.
        ' txtPrezzoVendita_LostFocus then computes the gross price from the typed net price
        ' instead of the older 4-decimal value.
        txtPrzVen4Dec.Text = Nothing
    End Sub
    ''' <summary>
    ''' Same filter as the net price box, but it does not clear the hidden 4-decimal price; that
    ''' price is rebuilt from the gross price when the box loses focus.
    ''' </summary>
    Private Sub txtPrzVenditaIVATO_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzVenditaIVATO.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And keyAscii <> 44 And keyAscii <> 46 And keyAscii <> 45 And keyAscii <> 3 And keyAscii <> 22 Then
            'ammette numeri, freccia indietro e ins canc, decimali, meno davanti e copia e incolla
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        If keyAscii = 44 And txtPrzVenditaIVATO.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio separatore

        If keyAscii = 45 And txtPrzVenditaIVATO.Text.IndexOf("-") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio segno -
        If keyAscii = 45 And txtPrzVenditaIVATO.TextLength > 1 Then
            keyAscii = 0
        End If 'solo all'inizio il segno -
        If keyAscii = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then keyAscii = 0 'impedisce il paste non numerico
        End If
        e.KeyChar = Chr(keyAscii)

    End Sub
    ''' <summary>
    ''' The GotFocus and LostFocus handlers throughout the form call YellowColor and WhiteColor on
    ''' the same control. The price and discount LostFocus handlers also normalise their text.
    ''' </summary>
    Private Sub cmbCodiceIVA_GotFocus(sender As Object, e As EventArgs) Handles cmbCodiceIVA.GotFocus
        YellowColor(cmbCodiceIVA)
    End Sub
    ''' <summary>
    ''' The VAT combo is a DropDownList, so typed characters only move the selection. Only digits
    ''' and Backspace get through; every other key is marked handled.
    ''' </summary>
    Private Sub cmbCodiceIVA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCodiceIVA.KeyPress
        ' IsNumeric on a single character is True only for the digits 0 to 9.
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbCodiceIVA_LostFocus(sender As Object, e As EventArgs) Handles cmbCodiceIVA.LostFocus
        WhiteColor(cmbCodiceIVA)
    End Sub
    ''' <summary>
    ''' Recomputes the gross price when the VAT code changes. Empty combo text means code 0 and
    ''' skips the rate lookup; otherwise the selected ID is used. If the net price text cannot be
    ''' converted, the exception is swallowed and the gross price stays as it was. The totals are
    ''' not refreshed here; SelectionChangeCommitted does that when the user picks a code.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged
        Try
            Dim strIDCodIVA As Integer
            If Len2(cmbCodiceIVA.Text) = 0 Then
                strIDCodIVA = 0
            Else
                strIDCodIVA = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                SQL_RicavaAliqIva(strIDCodIVA)
            End If

            ' The net price text is converted implicitly to Single before it goes to CalcoloIVA.
            Dim valPrz As Single = txtPrezzoVendita.Text
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(valPrz, strIDCodIVA), SQL_intNumDecPrz)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same computation on text changes, so the gross price also follows changes of the combo text
    ''' that do not come with an index change. Here SelectedValue is converted implicitly rather
    ''' than with Convert.ToInt32.
    ''' </summary>
    Private Sub cmbCodiceIVA_TextChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.TextChanged
        Try
            Dim strIDCodIVA As Integer
            If Len2(cmbCodiceIVA.Text) = 0 Then
                strIDCodIVA = 0
            Else
                strIDCodIVA = cmbCodiceIVA.SelectedValue
                SQL_RicavaAliqIva(strIDCodIVA)
            End If

            Dim valPrz As Single = txtPrezzoVendita.Text
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(valPrz, strIDCodIVA), SQL_intNumDecPrz)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub
    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub


    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub
    Private Sub cmbUM_GotFocus(sender As Object, e As EventArgs) Handles cmbUM.GotFocus
        YellowColor(cmbUM)
    End Sub
    Private Sub cmbUM_LostFocus(sender As Object, e As EventArgs) Handles cmbUM.LostFocus
        WhiteColor(cmbUM)
    End Sub


    Private Sub txtPrzVenditaIVATO_GotFocus(sender As Object, e As EventArgs) Handles txtPrzVenditaIVATO.GotFocus
        YellowColor(txtPrzVenditaIVATO)
    End Sub
    Private Sub txtPrezzoVendita_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzoVendita.GotFocus
        YellowColor(txtPrezzoVendita)
    End Sub
    Private Sub txtScontoAcq1_GotFocus(sender As Object, e As EventArgs) Handles txtSconto1.GotFocus
        YellowColor(txtSconto1)
    End Sub
    ''' <summary>
    ''' Normalises the first discount when focus leaves. Empty text or a lone comma becomes 0;
    ''' anything else goes through CDec, and the value is rewritten with _NumDecSconti decimals, so
    ''' "5" becomes "5,00" with two decimals. The rewrite fires txtSconto1_TextChanged, which
    ''' recomputes the totals. Text that CDec cannot parse, pasted in, becomes 0 too.
    ''' </summary>
    Private Sub txtScontoAcq1_LostFocus(sender As Object, e As EventArgs) Handles txtSconto1.LostFocus
        Dim valore As Decimal
        WhiteColor(txtSconto1)
        PuntoComeVirgolaDecimale(txtSconto1)
        ' Len2 is what this form uses for every emptiness test, so an empty box and a Nothing text
        ' take the same branch.
        If Len2(txtSconto1.Text) = 0 Then
            valore = 0
        Else
            If txtSconto1.Text = "," Then
                valore = 0
            ElseIf IsNumeric(txtSconto1.Text) Then
                valore = CDec(txtSconto1.Text)
            Else
                valore = 0
            End If
        End If
        txtSconto1.Text = FormatNumber(valore, _NumDecSconti)
    End Sub
    Private Sub txtScontoAcq2_GotFocus(sender As Object, e As EventArgs) Handles txtSconto2.GotFocus
        YellowColor(txtSconto2)
    End Sub
    ''' <summary>
    ''' Same normalisation as for the first discount, applied to discount 2.
    ''' </summary>
    Private Sub txtScontoAcq2_LostFocus(sender As Object, e As EventArgs) Handles txtSconto2.LostFocus
        Dim valore As Decimal
        WhiteColor(txtSconto2)
        PuntoComeVirgolaDecimale(txtSconto2)
        If Len2(txtSconto2.Text) = 0 Then
            valore = 0
        Else
            If txtSconto2.Text = "," Then
                valore = 0
            ElseIf IsNumeric(txtSconto2.Text) Then
                valore = CDec(txtSconto2.Text)
            Else
                valore = 0
            End If
        End If
        txtSconto2.Text = FormatNumber(valore, _NumDecSconti)

    End Sub
    Private Sub txtScontoAcq3_GotFocus(sender As Object, e As EventArgs) Handles txtSconto3.GotFocus
        YellowColor(txtSconto3)
    End Sub
    ''' <summary>
    ''' Same normalisation as for the first discount, applied to discount 3.
    ''' </summary>
    Private Sub txtScontoAcq3_LostFocus(sender As Object, e As EventArgs) Handles txtSconto3.LostFocus
        Dim valore As Decimal
        WhiteColor(txtSconto3)
        PuntoComeVirgolaDecimale(txtSconto3)
        If Len2(txtSconto3.Text) = 0 Then
            valore = 0
        Else
            If txtSconto3.Text = "," Then
                valore = 0
            ElseIf IsNumeric(txtSconto3.Text) Then
                valore = CDec(txtSconto3.Text)
            Else
                valore = 0
            End If
        End If
        txtSconto3.Text = FormatNumber(valore, _NumDecSconti)
    End Sub

    Private Sub txtScontoAcq4_GotFocus(sender As Object, e As EventArgs) Handles txtSconto4.GotFocus
        YellowColor(txtSconto4)

    End Sub
    ''' <summary>
    ''' Same normalisation as for the first discount, applied to discount 4.
    ''' </summary>
    Private Sub txtScontoAcq4_LostFocus(sender As Object, e As EventArgs) Handles txtSconto4.LostFocus
        Dim valore As Decimal
        WhiteColor(txtSconto4)
        PuntoComeVirgolaDecimale(txtSconto4)
        If Len2(txtSconto4.Text) = 0 Then
            valore = 0
        Else
            If txtSconto4.Text = "," Then
                valore = 0
            ElseIf IsNumeric(txtSconto4.Text) Then
                valore = CDec(txtSconto4.Text)
            Else
                valore = 0
            End If
        End If
        txtSconto4.Text = FormatNumber(valore, _NumDecSconti)

    End Sub
    Private Sub txtScontoAcq5_GotFocus(sender As Object, e As EventArgs) Handles txtSconto5.GotFocus
        YellowColor(txtSconto5)
    End Sub
    ''' <summary>
    ''' Same normalisation as for the first discount, applied to discount 5.
    ''' </summary>
    Private Sub txtScontoAcq5_LostFocus(sender As Object, e As EventArgs) Handles txtSconto5.LostFocus
        Dim valore As Decimal
        WhiteColor(txtSconto5)
        PuntoComeVirgolaDecimale(txtSconto5)
        If Len2(txtSconto5.Text) = 0 Then
            valore = 0
        Else
            If txtSconto5.Text = "," Then
                valore = 0
            ElseIf IsNumeric(txtSconto5.Text) Then
                valore = CDec(txtSconto5.Text)
            Else
                valore = 0
            End If
        End If
        txtSconto5.Text = FormatNumber(valore, _NumDecSconti)
    End Sub
    Private Sub txtQtà_GotFocus(sender As Object, e As EventArgs) Handles txtQtà.GotFocus
        YellowColor(txtQtà)
    End Sub
    ''' <summary>
    ''' Unlike the price and discount boxes, the quantity text is not reformatted when focus leaves;
    ''' it stays as typed.
    ''' </summary>
    Private Sub txtQtà_LostFocus(sender As Object, e As EventArgs) Handles txtQtà.LostFocus
        WhiteColor(txtQtà)
    End Sub
    ''' <summary>
    ''' Resets the line fields to their empty defaults and puts the focus on the article code. The
    ''' VAT, unit, warehouse, category and account combos are left as they are.
    ''' </summary>
    Sub puliscicampi()
        txtCodArticolo.Clear()
        txtDescrizione.Clear()
        txtPrezzoVendita.Text = (FormatNumber(0, SQL_intNumDecPrz))
        txtPrzVenditaIVATO.Text = (FormatNumber(0, SQL_intNumDecPrz))
        txtSconto1.Text = (FormatNumber(0, _NumDecSconti))
        txtSconto2.Text = (FormatNumber(0, _NumDecSconti))
        txtSconto3.Text = (FormatNumber(0, _NumDecSconti))
        txtSconto4.Text = (FormatNumber(0, _NumDecSconti))
        txtSconto5.Text = (FormatNumber(0, _NumDecSconti))
        ' The quantity is reset to 1, formatted with SQL_intNumDecPrz decimals.
        txtQtà.Text = FormatNumber(1, SQL_intNumDecPrz)
        txtCodArticolo.Focus()
    End Sub
    ''' <summary>
    ''' Quantity filter. Digits, Backspace, Ctrl+X (24), period and comma pass; minus and the Ctrl+C
    ''' and Ctrl+V codes are rejected, so a quantity cannot be typed negative.
    ''' </summary>
    Private Sub txtQtà_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtà.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            'ammette numeri, freccia indietro e ins canc
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        ' A separator cannot be the first character, so a half must be typed as "0,5" rather than
        ' ",5".
        If txtQtà.TextLength = 0 And keyAscii = 44 Then keyAscii = 0
        ' Typing can never put a comma at index 0, so for typed input a test of IndexOf greater
        ' than 0 is enough to refuse a second separator.
        If keyAscii = 44 And txtQtà.Text.IndexOf(",") > 0 Then
            keyAscii = 0
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub
    ''' <summary>
    ''' Discount filter. It works like the price filter but without minus, so discounts cannot be
    ''' typed negative; a period becomes a comma and a second comma is refused. The other four
    ''' discount boxes apply the same rules.
    ''' </summary>
    Private Sub txtScontoAcq1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto1.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And keyAscii <> 44 And keyAscii <> 46 And keyAscii <> 3 And keyAscii <> 22 Then
            'ammette numeri, freccia indietro e ins canc, decimali, e copia e incolla
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        If keyAscii = 44 And txtSconto1.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio separatore
        If keyAscii = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then keyAscii = 0 'impedisce il paste non numerico
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub
    Private Sub txtScontoAcq2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto2.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And keyAscii <> 44 And keyAscii <> 46 And keyAscii <> 3 And keyAscii <> 22 Then
            'ammette numeri, freccia indietro e ins canc, decimali e copia e incolla
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        If keyAscii = 44 And txtSconto2.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio separatore
        If keyAscii = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then keyAscii = 0 'impedisce il paste non numerico
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub
    Private Sub txtScontoAcq3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto3.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And keyAscii <> 44 And keyAscii <> 46 And keyAscii <> 3 And keyAscii <> 22 Then
            'ammette numeri, freccia indietro e ins canc, decimali e copi e incolla
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        If keyAscii = 44 And txtSconto3.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio separatore
        If keyAscii = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then keyAscii = 0 'impedisce il paste non numerico
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub
    Private Sub txtScontoAcq4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto4.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And keyAscii <> 44 And keyAscii <> 46 And keyAscii <> 3 And keyAscii <> 22 Then
            'ammette numeri, freccia indietro e ins canc, decimali e copia e incolla
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        If keyAscii = 44 And txtSconto4.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio separatore
        If keyAscii = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then keyAscii = 0 'impedisce il paste non numerico
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub

    Private Sub txtScontoAcq5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSconto5.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        If keyAscii < 48 And keyAscii <> 24 And keyAscii <> 8 And keyAscii <> 44 And keyAscii <> 46 And keyAscii <> 3 And keyAscii <> 22 Then
            'ammette numeri, freccia indietro e ins canc, decimali e copia e incolla
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If
        If e.KeyChar = "." Then 'accetta anche il punto come separatore di decimali
            keyAscii = 44
        End If
        If keyAscii = 44 And txtSconto5.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If 'evita il doppio separatore
        If keyAscii = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then keyAscii = 0 'impedisce il paste non numerico
        End If
        e.KeyChar = Chr(keyAscii)
    End Sub

    ''' <summary>
    ''' Runs when the net price box loses focus. Empty text, "," or "-" count as 0. The gross price
    ''' is computed by CalcoloIVA from the hidden 4-decimal price if it still holds a value, or from
    ''' the typed price if a key press emptied it. Example: a line loaded with 12,3457 hidden and
    ''' 12,35 shown keeps a gross based on 12,3457 when the user only tabs through the box.
    ''' </summary>
    Private Sub txtPrezzoVendita_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzoVendita.LostFocus
        WhiteColor(txtPrezzoVendita)
        PuntoComeVirgolaDecimale(txtPrezzoVendita)
        Dim valore As Decimal
        If Len2(txtPrezzoVendita.Text) = 0 Then
            valore = 0
        Else
            If txtPrezzoVendita.Text = "," Or txtPrezzoVendita.Text = "-" Then
                valore = 0
            Else
                valore = CDec(txtPrezzoVendita.Text)
            End If
        End If
        ' With no VAT code selected, Convert.ToInt32 turns the Nothing value into 0.
        Dim intIDIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        If Len2(txtPrzVen4Dec.Text) = 0 Then
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(valore, intIDIva), SQL_intNumDecPrz)
        Else
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(CDec(txtPrzVen4Dec.Text), intIDIva), SQL_intNumDecPrz)
        End If

        ' Assigning the formatted net price fires txtPrezzoVendita_TextChanged, which recomputes
        ' the totals.
        txtPrezzoVendita.Text = FormatNumber(valore, SQL_intNumDecPrz)
        ' The hidden price is rebuilt from the new gross price through scorporoIVA at 4 decimals.
        ' This keeps the net and gross prices tied together for the next edit and for the save.
        txtPrzVen4Dec.Text = FormatNumber(scorporoIVA(CDec(txtPrzVenditaIVATO.Text), intIDIva), 4)
    End Sub
    ''' <summary>
    ''' When the gross price loses focus, it becomes the source value. Empty text, "," or "-" count
    ''' as 0, and the gross price is reformatted. Both the visible net price and the hidden
    ''' 4-decimal price are derived from it with scorporoIVA.
    ''' </summary>
    Private Sub txtPrzVenditaIVATO_LostFocus(sender As Object, e As EventArgs) Handles txtPrzVenditaIVATO.LostFocus
        WhiteColor(txtPrzVenditaIVATO)
        PuntoComeVirgolaDecimale(txtPrzVenditaIVATO)
        Dim valore As Decimal
        If Len2(txtPrzVenditaIVATO.Text) = 0 Then
            valore = 0
        Else
            If txtPrzVenditaIVATO.Text = "," Or txtPrzVenditaIVATO.Text = "-" Then
                valore = 0
            Else
                valore = CDec(txtPrzVenditaIVATO.Text)
            End If
        End If
        Dim intIDIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        txtPrzVenditaIVATO.Text = FormatNumber(valore, SQL_intNumDecPrz)
        ' Writing the net price fires its TextChanged handler, so the totals are already
        ' recomputed once before the explicit call below.
        txtPrezzoVendita.Text = FormatNumber(scorporoIVA(valore, intIDIva), SQL_intNumDecPrz)
        txtPrzVen4Dec.Text = FormatNumber(scorporoIVA(valore, intIDIva), 4)
        ' Explicit recomputation, needed because the gross box has no TextChanged handler; typing
        ' a gross price changes the totals only here.
        CalcolaTOtaliInRIga()
    End Sub

    ''' <summary>
    ''' The dialog closes after AggiornaInRIga returns. This includes the early return for an empty
    ''' description, in which case nothing is written to the grid.
    ''' </summary>
    Private Sub btnAggiornaRiga_Click(sender As Object, e As EventArgs) Handles btnAggiornaRiga.Click
        AggiornaInRIga()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the dialog into the owner's detail grid. It first reads and converts every box, then
    ''' acts on intIDTipoDocAttivo: it overwrites row numRigaDoc, appends a new row for quotes, or
    ''' writes nothing. The owner must be a Form_Documenti, or for quotes a form named
    ''' VBTouch_Screen; any other owner makes the CType casts fail. After the cells are filled, the
    ''' row is handed to the owner's own methods.
    ''' </summary>
    Public Sub AggiornaInRIga()
        Dim strCodICe As String
        Dim strDescrizione As String
        Dim strCategoria As String
        Dim strUM As String
        Dim Pzz4dec As Decimal
        Dim prPzz As Decimal
        Dim prPzzIvato As Decimal
        Dim strIDCodIVA As Integer
        Dim IDArticolo As Integer
        Dim IDTipoConto As Integer
        Dim intIDCentroDiCosto As Integer
        Dim strCentroDiCosto As String
        Dim prPzzAcq As Decimal
        Dim prPzzAcqIvato As Decimal
        'memorizzo l'antry in uscita
        Dim intIDMag As Integer = cmbMagazzino.SelectedValue
        ' The warehouse ID and display name are captured together and later passed as a pair to
        ' ModificaMagazzinoInDg.
        Dim strMag As String = Trim(cmbMagazzino.Text)

        'CONTROLLI TABELLA


        If Len2(txtDescrizione.Text) = 0 Then
            ' The description is the only required field; code, category and unit may be empty.
            MessageBox.Show("Inserire la Descrizione ")
            Exit Sub
        Else
            strCodICe = Trim(txtCodArticolo.Text)
            strDescrizione = Trim(txtDescrizione.Text)
            strCategoria = Trim(cmbCategoria.Text)
            strUM = (cmbUM.Text)
        End If

        'SCONTO DI RIGA
        If Len2(txtSconto1.Text) = 0 Then
            ' For each discount an empty box gives 0. Otherwise Convert.ToDecimal parses with the
            ' current culture, so "10,00" reads as 10 where the comma is the decimal separator.
            intsconto1 = 0
        Else
            intsconto1 = Convert.ToDecimal(txtSconto1.Text)
        End If
        If Len2(txtSconto2.Text) = 0 Then
            intsconto2 = 0
        Else
            intsconto2 = Convert.ToDecimal(txtSconto2.Text)
        End If
        If Len2(txtSconto3.Text) = 0 Then
            intsconto3 = 0
        Else
            intsconto3 = Convert.ToDecimal(txtSconto3.Text)
        End If
        If Len2(txtSconto4.Text) = 0 Then
            intsconto4 = 0
        Else
            intsconto4 = Convert.ToDecimal(txtSconto4.Text)
        End If
        If Len2(txtSconto5.Text) = 0 Then
            intsconto5 = 0
        Else
            intsconto5 = Convert.ToDecimal(txtSconto5.Text)
        End If


        'QTA
        If Len2(txtQtà.Text) = 0 Then
            ' An empty quantity becomes 1 here, whereas CalcolaTOtaliInRIga treats an empty box as
            ' 0. A non-empty text goes through Convert.ToSingle before it is stored in the Decimal
            ' field.
            qtaInserita = 1
        Else
            qtaInserita = Convert.ToSingle(txtQtà.Text)

        End If

        'TIPO CONTO
        If Len2(cmbTipoConto.Text) = 0 Then
            ' An empty account type gives ID 0, which later writes the placeholder "Tipo di Conto"
            ' label instead of a name.
            IDTipoConto = 0
        Else
            IDTipoConto = Convert.ToInt32(cmbTipoConto.SelectedValue)

        End If
        'PREZZO 4 DECIMALI UNITARIO IMPONIBILE
        If Len2(txtPrzVen4Dec.Text) = 0 Then
            ' The hidden 4-decimal net price is what goes to PrzUnit4dec; an empty box gives 0.
            Pzz4dec = 0
        Else
            Pzz4dec = CDec(txtPrzVen4Dec.Text)
        End If

        'PREZZI UNITARI IMPONIBILI/IVATI ROUNDED SECONDO FORMATTAZIONE DOC
        If Len2(txtPrzVenditaIVATO.Text) = 0 Then
            prPzzIvato = 0
        Else
            ' FormatNumber returns text rounded to SQL_intNumDecPrz decimals, which is then
            ' converted implicitly to Decimal, so the grid gets the price as displayed. For
            ' example, 10,126 with two decimals is stored as 10,13.
            prPzzIvato = FormatNumber(txtPrzVenditaIVATO.Text, SQL_intNumDecPrz)
        End If
        If Len2(txtPrezzoVendita.Text) = 0 Then
            prPzz = 0
        Else
            ' The net price is rounded the same way as the gross price, so PrzIvaEscl holds the
            ' displayed value while PrzUnit4dec keeps the finer one.
            prPzz = FormatNumber(txtPrezzoVendita.Text, SQL_intNumDecPrz)
        End If

        'AGGIORNO ALIQUOTA IVA
        strIDCodIVA = CInt(cmbCodiceIVA.SelectedValue)
        SQL_RicavaAliqIva(strIDCodIVA)

        'AGGIORNO CATEGORIA
        If Len2(cmbCategoria.Text) = 0 Then
            ' An empty category text gives 0; otherwise the selected category ID is used.
            IDArticolo = 0
        Else
            ' Despite its name, IDArticolo holds the selected IDcategorie value and is written to
            ' the IDCategorie column, not to IDarticolo.
            IDArticolo = cmbCategoria.SelectedValue
        End If
        'salvo in riga modificata
        Select Case intIDTipoDocAttivo
            ' Row-update branch: the cells of row numRigaDoc in Form_Documenti.dgDettagli are
            ' overwritten, and the row count does not change.
            Case _IDTipoDoc_FattVen, _IDTipoDoc_FattAcc, _IDTipoDoc_DDTVen, _IDTipoDoc_DDTAcq, _IDTipoDoc_ProformaVen, _IDTipoDoc_ProformaAcq, _IDTipoDoc_AutofatturaAcq, _IDTipoDoc_NotaDiCredVen, _IDTipoDoc_NotaDiCredAcq
                ' Each index is looked up by column name at every save, so renaming a column in
                ' the owner's grid breaks this lookup rather than silently shifting the values.
                nCol_IDRiga = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga")
                nCol_IDDocumento = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento")
                nCol_NumDoc = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc")
                nCol_CodArticolo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo")
                nCol_categoria = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "categoria")
                nCol_Descrizione = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione")
                nCol_UnitàM = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM")

                nCol_AliquotaIVA = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA")
                nCol_Quantità = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità")
                nCol_Listino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino")
                ncol_ModListino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ModListino")
                nCol_PrzUnit4dec = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec")
                ncol_PrzIvaEscl = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl")
                ncol_PrzIvaIncl = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl")
                nCol_Sconto1 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1")
                nCol_Sconto2 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2")
                nCol_Sconto3 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3")
                nCol_Sconto4 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto4")
                nCol_Sconto5 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto5")
                nCol_TotImponibile = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile")
                nCol_TotImposta = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta")
                nCol_Importo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
                ncol_ImportoIvato = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ImportoIvato")
                nCol_prezzoAcquisto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto")
                ncol_przAcquistoIvato = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato")
                nCol_IDarticolo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo")
                nCol_IDCodIva = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva")
                nCol_Anno = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno")
                nCol_IDCategorie = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie")
                nCol_Provv = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv")
                nCol_percentRic = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic")
                nCol_CalcRitAcconto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto")
                nCol_Magazzino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino")
                nCol_IDDocIncluso = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso")
                nCol_IDTipoDocIncluso = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso")
                nCol_ScaricaMagazzino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino")
                ncol_SerialeLotto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto")
                ncol_DataScadLotto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto")
                ncol_IDTipologiaArt = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt")
                nCol_IDTipoConto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto")
                ncol_TipoConto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto")
                nCol_StoricoPrz = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "StoricoPrezzi")
                ncol_CentroDiCosto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CentroDiCosto")
                ncol_IDCentroDiCosto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCentroDiCosto")
                ' The document number shown in the grid is the owner's txtNumDoc followed by
                ' cmbNr2, both trimmed; for example "125" and "/A" give "125/A".
                strNumDoc = Trim(CType(Owner, Form_Documenti).txtNumDoc.Text) & Trim(CType(Owner, Form_Documenti).cmbNr2.Text)
                ' The cost centre comes from the owner's document-level combo, not from this
                ' dialog, so the written row always takes the document's current choice.
                intIDCentroDiCosto = CInt(CType(Owner, Form_Documenti).cmbCentriDiCosto.SelectedValue)
                'compilo il datagrid
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDDocumento, numRigaDoc).Value = intIDDocAttivo
                ' The ID columns receive the numeric IDs, while the matching display columns below
                ' receive readable labels.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_NumDoc, numRigaDoc).Value = strNumDoc
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CodArticolo, numRigaDoc).Value = strCodICe
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_categoria, numRigaDoc).Value = strCategoria
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Descrizione, numRigaDoc).Value = strDescrizione
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_UnitàM, numRigaDoc).Value = strUM
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, numRigaDoc).Value = strIDCodIVA
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDTipoConto, numRigaDoc).Value = IDTipoConto
                ' A VAT code of 0 writes the placeholder "Selezionare Aliquota". Any other code
                ' writes its description from SQL_RicavaDescrIva followed by "  (Apri...)".
                If strIDCodIVA = 0 Then
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, numRigaDoc).Value = "Selezionare Aliquota"
                Else
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, numRigaDoc).Value = SQL_RicavaDescrIva(strIDCodIVA).ToString & "  (Apri...)"
                End If
                ' The account label is the combo text plus "  (Apri...)", or a placeholder when
                ' the ID is 0.
                If IDTipoConto = 0 Then
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, numRigaDoc).Value = "Tipo di Conto  (Apri...)"
                Else
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, numRigaDoc).Value = Trim(cmbTipoConto.Text) & "  (Apri...)"
                End If
                ' A cost centre of 0 writes a placeholder; otherwise its description is looked up
                ' in TabRifCodici by ID.
                If intIDCentroDiCosto = 0 Then
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, numRigaDoc).Value = "Centri di Costo  (Apri...)"
                Else
                    strCentroDiCosto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCentroDiCosto & "'"))
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, numRigaDoc).Value = strCentroDiCosto & "  (Apri...)"
                End If


                ' The quantity is written as text through Convert.ToString, so it follows the
                ' current culture's formatting.
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Quantità, numRigaDoc).Value = Convert.ToString(qtaInserita)
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_IDCentroDiCosto, numRigaDoc).Value = intIDCentroDiCosto
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_PrzUnit4dec, numRigaDoc).Value = Pzz4dec
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaEscl, numRigaDoc).Value = prPzz
                CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaIncl, numRigaDoc).Value = prPzzIvato
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto1, numRigaDoc).Value = intsconto1
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto2, numRigaDoc).Value = intsconto2
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto3, numRigaDoc).Value = intsconto3
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto4, numRigaDoc).Value = intsconto4
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto5, numRigaDoc).Value = intsconto5
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, numRigaDoc).Value = strIDCodIVA
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Anno, numRigaDoc).Value = intAnnoDocumento
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCategorie, numRigaDoc).Value = IDArticolo
                ' The withholding flag is copied from the owner's opzRitenutaAcconto option, so it
                ' follows the document, not this line.
                Dim calcRitAcc As Boolean = CType(Owner, Form_Documenti).opzRitenutaAcconto.Checked
                CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CalcRitAcconto, numRigaDoc).Value = CBool(calcRitAcc)

                ' Owner calls in this branch: warehouse cells first, then formatting of the price
                ' and amount cells, then the row calculation and the commission calculation, and
                ' finally a repaint. All of them run only after every cell above has been written.
                CType(Owner, Form_Documenti).ModificaMagazzinoInDg(intIDMag, strMag, numRigaDoc)
                CType(Owner, Form_Documenti).FormattaCellaPrezziEImporti(numRigaDoc)

                ' CalcoliInDettagli receives the same row index that was just filled, so it works
                ' on the values written above.
                CType(Owner, Form_Documenti).CalcoliInDettagli(numRigaDoc)
                CType(Owner, Form_Documenti).CalcolaProvvigioni()

                CType(Owner, Form_Documenti).dgDettagli.Refresh()
            ' These Case branches are empty. For these document types the dialog writes nothing,
            ' and btnAggiornaRiga_Click still closes it.
            Case _IDTipoDoc_BUONO_PRELIEVO_MAGAZZINO


            Case _IDTipoDoc_CONTRATTI


            Case _IDTipoDoc_ORDINE_FORNITORE, _IDTipoDoc_ORDINE_CLIENTE

            Case _IDTipoDoc_MovimentoDiCassa, _IDTipoDoc_MovimentoDiFatturazione, _IDTipoDoc_Parcella, _IDTipoDoc_Gas_Fd_Ricambio
            ' Quote branch: the line is appended as a new row instead of overwriting one. Which
            ' owner type is used depends on the owner's Name.
            Case _IDTipoDoc_Preventivo
                ' Owner.Name is the form's Name string. An owner with any other name is cast to
                ' Form_Documenti.
                If Owner.Name = "VBTouch_Screen" Then
                    'memorizzo le colonne del datagrid del documento attivo
                    nCol_IDRiga = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDRiga")
                    ' Index lookup for the VBTouch_Screen grid, by the same column names as for
                    ' Form_Documenti; this set omits the lot, typology, price-history and
                    ' cost-centre columns.
                    nCol_IDDocumento = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDDocumento")
                    nCol_NumDoc = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "NumDoc")
                    nCol_CodArticolo = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "CodArticolo")
                    nCol_categoria = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "categoria")
                    nCol_Descrizione = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Descrizione")
                    nCol_UnitàM = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "UnitàM")

                    nCol_AliquotaIVA = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "AliquotaIVA")
                    nCol_Quantità = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Quantità")
                    nCol_Listino = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Listino")
                    ncol_ModListino = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ModListino")
                    nCol_PrzUnit4dec = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzUnit4dec")
                    ncol_PrzIvaEscl = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzIvaEscl")
                    ncol_PrzIvaIncl = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "PrzIvaIncl")
                    nCol_Sconto1 = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto1")
                    nCol_Sconto2 = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto2")
                    nCol_Sconto3 = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto3")
                    nCol_Sconto4 = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto4")
                    nCol_Sconto5 = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Sconto5")
                    nCol_TotImponibile = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "TotaleImponibile")
                    nCol_TotImposta = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "TotaleImposta")
                    nCol_Importo = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Importo")
                    ncol_ImportoIvato = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ImportoIvato")
                    nCol_prezzoAcquisto = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "prezzoAcquisto")
                    ncol_przAcquistoIvato = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "przAcquistoIvato")
                    nCol_IDarticolo = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDarticolo")
                    nCol_IDCodIva = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDCodIva")
                    nCol_Anno = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Anno")
                    nCol_IDCategorie = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDCategorie")
                    nCol_Provv = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Provv")
                    nCol_percentRic = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "percentRic")
                    nCol_CalcRitAcconto = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "CalcRitAcconto")
                    nCol_Magazzino = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "Magazzino")
                    nCol_IDTipoConto = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDTipoConto")
                    ncol_TipoConto = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "colTipoConto")
                    nCol_IDDocIncluso = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDDocIncluso")
                    nCol_IDTipoDocIncluso = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "IDTipoDocIncluso")
                    nCol_ScaricaMagazzino = FnumCol(CType(Owner, VBTouch_Screen).dgDettagli, "ScaricaMagazzino")

                    ' For this owner the document number is txtNumDoc alone, with no second part.
                    strNumDoc = Trim(CType(Owner, VBTouch_Screen).txtNumDoc.Text)
                    ' rigaInserita takes the RowCount read before Rows.Add, and every cell written
                    ' below uses that index.
                    Dim rigaInserita As Integer = 0
                    'memorizzo l'antry nella prima riga libera
                    rigaInserita = CType(Owner, VBTouch_Screen).dgDettagli.RowCount
                    CType(Owner, VBTouch_Screen).dgDettagli.Rows.Add()
                    'compilo il datagrid
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDDocumento, rigaInserita).Value = intIDDocAttivo
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_NumDoc, rigaInserita).Value = strNumDoc
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_CodArticolo, rigaInserita).Value = strCodICe
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Descrizione, rigaInserita).Value = strDescrizione
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_UnitàM, rigaInserita).Value = strUM
                    ' Here the quantity is written as a number and no category text is written,
                    ' unlike the Form_Documenti paths.
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Quantità, rigaInserita).Value = qtaInserita
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDCodIva, rigaInserita).Value = strIDCodIVA
                    If strIDCodIVA = 0 Then
                        CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_AliquotaIVA, rigaInserita).Value = "Selezionare Aliquota"
                    Else
                        CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_AliquotaIVA, rigaInserita).Value = SQL_RicavaDescrIva(strIDCodIVA).ToString & "  (Apri...)"
                    End If
                    If IDTipoConto = 0 Then
                        CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_TipoConto, rigaInserita).Value = "Tipo di Conto  (Apri...)"
                    Else
                        CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_TipoConto, rigaInserita).Value = Trim(cmbTipoConto.Text) & "  (Apri...)"

                    End If

                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_PrzUnit4dec, rigaInserita).Value = Pzz4dec
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_PrzIvaEscl, rigaInserita).Value = prPzz
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_PrzIvaIncl, rigaInserita).Value = prPzzIvato
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto1, rigaInserita).Value = intsconto1
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto2, rigaInserita).Value = intsconto2
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto3, rigaInserita).Value = intsconto3
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto4, rigaInserita).Value = intsconto4
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Sconto5, rigaInserita).Value = intsconto5
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDCodIva, rigaInserita).Value = strIDCodIVA
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_Anno, rigaInserita).Value = intAnnoDocumento
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDCategorie, rigaInserita).Value = IDArticolo
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_prezzoAcquisto, rigaInserita).Value = prPzzAcq
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(ncol_przAcquistoIvato, rigaInserita).Value = prPzzAcqIvato
                    CType(Owner, VBTouch_Screen).dgDettagli.Item(nCol_IDTipoConto, rigaInserita).Value = IDTipoConto

                    CType(Owner, VBTouch_Screen).ModificaMagazzinoInDg(intIDMag, strMag, rigaInserita)
                    ' For this owner the new row gets CalcoliInDettagli, then the document gets
                    ' CalcoloTotali; there is no formatting or commission call.
                    CType(Owner, VBTouch_Screen).CalcoliInDettagli(rigaInserita)

                    CType(Owner, VBTouch_Screen).CalcoloTotali()
                    CType(Owner, VBTouch_Screen).dgDettagli.Refresh()

                Else
                    'memorizzo le colonne del datagrid del documento attivo
                    nCol_IDRiga = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga")
                    ' Same column lookup and cell filling as the row-update branch, but the cells
                    ' written are those of the appended row.
                    nCol_IDDocumento = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento")
                    nCol_NumDoc = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc")
                    nCol_CodArticolo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo")
                    nCol_categoria = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "categoria")
                    nCol_Descrizione = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione")
                    nCol_UnitàM = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM")

                    nCol_AliquotaIVA = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA")
                    nCol_Quantità = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità")
                    nCol_Listino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino")
                    ncol_ModListino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ModListino")
                    nCol_PrzUnit4dec = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec")
                    ncol_PrzIvaEscl = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl")
                    ncol_PrzIvaIncl = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl")
                    nCol_Sconto1 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1")
                    nCol_Sconto2 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2")
                    nCol_Sconto3 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3")
                    nCol_Sconto4 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto4")
                    nCol_Sconto5 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto5")
                    nCol_TotImponibile = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile")
                    nCol_TotImposta = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta")
                    nCol_Importo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
                    ncol_ImportoIvato = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ImportoIvato")
                    nCol_prezzoAcquisto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto")
                    ncol_przAcquistoIvato = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato")
                    nCol_IDarticolo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo")
                    nCol_IDCodIva = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva")
                    nCol_Anno = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno")
                    nCol_IDCategorie = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie")
                    nCol_Provv = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv")
                    nCol_percentRic = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic")
                    nCol_CalcRitAcconto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto")
                    nCol_Magazzino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino")

                    nCol_IDDocIncluso = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso")
                    nCol_IDTipoDocIncluso = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso")
                    nCol_ScaricaMagazzino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino")
                    ncol_SerialeLotto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto")
                    ncol_DataScadLotto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto")
                    ncol_IDTipologiaArt = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt")
                    nCol_IDTipoConto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto")
                    ncol_TipoConto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto")
                    nCol_StoricoPrz = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "StoricoPrezzi")
                    ncol_CentroDiCosto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CentroDiCosto")
                    ncol_IDCentroDiCosto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCentroDiCosto")


                    'DG SALVO
                    strNumDoc = Trim(CType(Owner, Form_Documenti).txtNumDoc.Text) & Trim(CType(Owner, Form_Documenti).cmbNr2.Text)
                    ' The cost centre again comes from the owner's combo, converted with CInt.
                    intIDCentroDiCosto = CInt(CType(Owner, Form_Documenti).cmbCentriDiCosto.SelectedValue)
                    Dim rigaInserita As Integer = 0
                    'memorizzo l'antry nella prima riga libera
                    rigaInserita = CType(Owner, Form_Documenti).dgDettagli.RowCount
                    ' The row count is read before this Add, and that number is the index used for
                    ' the cells below.
                    CType(Owner, Form_Documenti).dgDettagli.Rows.Add()
                    'compilo il datagrid
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDDocumento, rigaInserita).Value = intIDDocAttivo
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_NumDoc, rigaInserita).Value = strNumDoc
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CodArticolo, rigaInserita).Value = strCodICe
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_categoria, rigaInserita).Value = strCategoria
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Descrizione, rigaInserita).Value = strDescrizione
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_UnitàM, rigaInserita).Value = strUM
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, rigaInserita).Value = strIDCodIVA
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDTipoConto, rigaInserita).Value = IDTipoConto
                    If strIDCodIVA = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, rigaInserita).Value = "Selezionare Aliquota"
                    Else
                        CType(Owner, Form_Documenti).dgDettagli.Item(nCol_AliquotaIVA, rigaInserita).Value = SQL_RicavaDescrIva(strIDCodIVA).ToString & "  (Apri...)"
                    End If
                    If IDTipoConto = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, rigaInserita).Value = "Tipo di Conto  (Apri...)"
                    Else
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_TipoConto, rigaInserita).Value = Trim(cmbTipoConto.Text) & "  (Apri...)"
                    End If
                    If intIDCentroDiCosto = 0 Then
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, rigaInserita).Value = "Centri di Costo  (Apri...)"
                    Else
                        strCentroDiCosto = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID ='" & intIDCentroDiCosto & "'"))
                        CType(Owner, Form_Documenti).dgDettagli.Item(ncol_CentroDiCosto, rigaInserita).Value = strCentroDiCosto & "  (Apri...)"
                    End If


                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Quantità, rigaInserita).Value = Convert.ToString(qtaInserita)
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_IDCentroDiCosto, rigaInserita).Value = intIDCentroDiCosto
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_PrzUnit4dec, rigaInserita).Value = Pzz4dec
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaEscl, rigaInserita).Value = prPzz
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_PrzIvaIncl, rigaInserita).Value = prPzzIvato
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto1, rigaInserita).Value = intsconto1
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto2, rigaInserita).Value = intsconto2
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto3, rigaInserita).Value = intsconto3
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto4, rigaInserita).Value = intsconto4
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Sconto5, rigaInserita).Value = intsconto5
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCodIva, rigaInserita).Value = strIDCodIVA
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_Anno, rigaInserita).Value = intAnnoDocumento
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_IDCategorie, rigaInserita).Value = IDArticolo
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_prezzoAcquisto, rigaInserita).Value = prPzzAcq
                    CType(Owner, Form_Documenti).dgDettagli.Item(ncol_przAcquistoIvato, rigaInserita).Value = prPzzAcqIvato
                    Dim calcRitAcc As Boolean = CType(Owner, Form_Documenti).opzRitenutaAcconto.Checked
                    CType(Owner, Form_Documenti).dgDettagli.Item(nCol_CalcRitAcconto, rigaInserita).Value = CBool(calcRitAcc)

                    ' In this branch formatting runs before the warehouse call, the row
                    ' calculation follows, and CalcolaProvvigioni is not called.
                    CType(Owner, Form_Documenti).FormattaCellaPrezziEImporti(rigaInserita)
                    CType(Owner, Form_Documenti).ModificaMagazzinoInDg(intIDMag, strMag, rigaInserita)
                    CType(Owner, Form_Documenti).CalcoliInDettagli(rigaInserita)
                    CType(Owner, Form_Documenti).dgDettagli.Refresh()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Picker pattern shared with the VAT, category, account and warehouse buttons. It clears the
    ''' shared intElementoSel, opens the picker, rebinds the combo so rows added in the picker
    ''' appear, then selects the returned ID, or restores the previous text when the picker left 0.
    ''' Here the previous text is read after visUM returns.
    ''' </summary>
    Private Sub btnViewUM_Click(sender As Object, e As EventArgs) Handles btnViewUM.Click
        Try
            ' intElementoSel is reset before the picker opens, so a value left over from an
            ' earlier picker cannot be taken as this one's choice.
            intElementoSel = 0
            visUM()

            'RESTITUISCO IL VALORE SELEZIONATO
            Dim umTemp As String = cmbUM.Text
            ' Rebinding is needed so that a unit just created in the picker can be found by
            ' SelectedValue.
            PopolacmbUM()
            ' intElementoSel = Nothing and intElementoSel = 0 test the same thing for an Integer;
            ' either way nothing was chosen.
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(umTemp) = 0 Then
                    cmbUM.Text = Nothing
                Else
                    cmbUM.Text = umTemp
                End If
            Else
                ' The returned value is matched against IDUnitaMisura, the combo's value member.
                cmbUM.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reformats both price boxes with SQL_intNumDecPrz decimals through an implicit Single
    ''' conversion. Text that is not numeric raises an exception out of this method.
    ''' </summary>
    Sub FormattaCampi()
        Dim valore As Single = txtPrezzoVendita.Text
        txtPrezzoVendita.Text = FormatNumber(valore, SQL_intNumDecPrz)
        Dim valore4 As Single = txtPrzVenditaIVATO.Text
        txtPrzVenditaIVATO.Text = FormatNumber(valore4, SQL_intNumDecPrz)
    End Sub
    ''' <summary>
    ''' Loads the units from the database behind _connectStringBelbeRel, ordered by Descrizione.
    ''' Fill opens and closes the connection itself. The combo stays editable, so VisArticolo can
    ''' set a unit text that is not in the list.
    ''' </summary>
    Sub PopolacmbUM()
        Dim BMconnection As New SqlClient.SqlConnection(_connectStringBelbeRel)
        Dim BMCmd As New SqlClient.SqlCommand("SELECT * FROM TabellaUnitaMIsura Order by Descrizione", BMconnection)
        Dim sda As New SqlClient.SqlDataAdapter(BMCmd)
        Dim dsUnitaMisura As New DataSet
        sda.Fill(dsUnitaMisura, "TabellaUnitaMIsura")
        cmbUM.DataSource = dsUnitaMisura.Tables("TabellaUnitaMIsura")
        cmbUM.DisplayMember = "UM"
        cmbUM.ValueMember = "IDUnitaMisura"
    End Sub
    Sub PopolaCategorie()
        ' Categories come from the connection that GetConnectionString returns, not from the
        ' units' connection. The display is categoria and the value is IDcategorie.
        Dim BMconnection As New SqlClient.SqlConnection(GetConnectionString)
        Dim BMCmd As New SqlClient.SqlCommand("SELECT * FROM CATEGORIE Order by categoria", BMconnection)
        Dim sda As New SqlClient.SqlDataAdapter(BMCmd)
        Dim dsCategorie As New DataSet
        sda.Fill(dsCategorie, "CATEGORIE")
        cmbCategoria.DataSource = dsCategorie.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"
    End Sub

    ''' <summary>
    ''' Same picker pattern for the VAT code, but the previous text is saved before visCodiciIva,
    ''' which receives this form. Re-selecting a code raises the VAT combo events, which recompute
    ''' the gross price.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try
            intElementoSel = 0
            Dim ivaTemp As String = cmbCodiceIVA.Text
            visCodiciIva(Me)
            PopolaCmbIva()

            'RESTITUISCO IL VALORE SELEZIONATO
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(ivaTemp) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = ivaTemp
                End If
            Else
                ' Setting SelectedValue from code does not raise SelectionChangeCommitted, so the
                ' totals are not recomputed by this selection.
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same picker pattern for categories; the previous text is read after visCategoria returns.
    ''' </summary>
    Private Sub btnViewCat_Click(sender As Object, e As EventArgs) Handles btnViewCat.Click
        Try
            intElementoSel = 0
            visCategoria()

            'RESTITUISCO IL VALORE SELEZIONATO
            Dim catTemp As String = cmbCategoria.Text
            PopolaCategorie()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(catTemp) = 0 Then
                    cmbCategoria.Text = Nothing
                Else
                    cmbCategoria.Text = catTemp
                End If
            Else
                cmbCategoria.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    ''' <summary>
    ''' Same picker pattern for the account type. When an ID comes back, it also fills the Tipologia
    ''' and code boxes directly.
    ''' </summary>
    Private Sub btnTipoConto_Click(sender As Object, e As EventArgs) Handles btnTipoConto.Click
        Try
            intElementoSel = 0
            ' The picker receives strTipologiaCOnto and this form, and the same string is passed
            ' to PopolaTipoConto for the rebinding.
            visTipoConto(strTipologiaCOnto, Me)


            'RESTITUISCO IL VALORE SELEZIONATO
            Dim tipoContoTemp As String = cmbTipoConto.Text
            PopolaTipoConto(strTipologiaCOnto)
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(tipoContoTemp) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = tipoContoTemp
                End If

            Else

                'RESTITUISCO IL VALORE SELEZIONATO
                cmbTipoConto.SelectedValue = intElementoSel
                txtTipologia.Text = SQL_RicavaTipologiaConto(intElementoSel)
                txtIDConto.Text = intElementoSel

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the account code and Tipologia boxes in step with the combo. Empty text clears
    ''' Tipologia but leaves the previous code in txtIDConto. Exceptions from the conversion or the
    ''' lookup are swallowed.
    ''' </summary>
    Private Sub cmbTipoConto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoConto.SelectedIndexChanged
        Try
            Dim idConto As Integer
            If Len2(cmbTipoConto.Text) = 0 Then
                idConto = 0
                txtTipologia.Text = Nothing
            Else
                idConto = Convert.ToInt32(cmbTipoConto.SelectedValue)
                txtIDConto.Text = idConto
                'VERIFICO la TIPOLOGIA DI CONTO, IN BASE AL QUALE APPLICHERO' LE AGEVOLAZIONI SULLE SPESE.
                txtTipologia.Text = SQL_RicavaTipologiaConto(idConto)
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Picks the default account from TAB_PARAMETRI. The string "Costo" selects IDContoAcq; any
    ''' other value, including an empty one, selects IDContoVend.
    ''' </summary>
    Public Sub ImpostaControPartitaPredef(strTipologia As String)
        Dim countTipologia As Integer
        Dim IDContoVend As Integer = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
        Dim IDContoAcq As Integer = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
        If strTipologia = "Costo" Then countTipologia = IDContoAcq
        If strTipologia <> "Costo" Then countTipologia = IDContoVend

        ' The same ID fills the code box, the combo and the Tipologia box. The combo selection
        ' also raises cmbTipoConto_SelectedIndexChanged, which writes the same two boxes.
        txtIDConto.Text = countTipologia
        cmbTipoConto.SelectedValue = countTipologia
        txtTipologia.Text = SQL_RicavaTipologiaConto(countTipologia)

    End Sub

    ''' <summary>
    ''' Same picker pattern for warehouses; the previous text is saved before visTabMagazzini opens.
    ''' </summary>
    Private Sub btnMagazzino_Click(sender As Object, e As EventArgs) Handles btnMagazzino.Click
        Try
            intElementoSel = 0
            Dim magTemp As String = cmbMagazzino.Text
            visTabMagazzini()
            PopolaCmbMag()

            'RESTITUISCO IL VALORE SELEZIONATO
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(magTemp) = 0 Then
                    cmbMagazzino.Text = Nothing
                Else
                    cmbMagazzino.Text = magTemp
                End If
            Else
                cmbMagazzino.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the three read-only totals from the net price, the quantity, the five discounts
    ''' and the VAT code. Empty boxes count as 0, so an empty quantity shows zero totals. If any
    ''' text cannot be converted, for instance a net price holding only "-", the exception ends the
    ''' calculation and the totals keep their previous values.
    ''' </summary>
    Sub CalcolaTOtaliInRIga()
        Dim prPzz As Decimal
        Dim qta As Decimal
        Dim sc1 As Decimal
        Dim sc2 As Decimal
        Dim sc3 As Decimal
        Dim sc4 As Decimal
        Dim sc5 As Decimal
        'CALCOLi L'IMPONIBILE DI RIGA
        Try
            ' With no VAT code selected, CInt of the Nothing value gives 0.
            Dim strIDCIva As Integer = CInt(cmbCodiceIVA.SelectedValue)
            If Len2(txtPrezzoVendita.Text) = 0 Then
                prPzz = 0
            Else
                prPzz = CDec(txtPrezzoVendita.Text)
            End If
            ' Unlike the save, an empty quantity counts as 0 here.
            If Len2(txtQtà.Text) = 0 Then
                qta = 0
            Else
                qta = CDec(txtQtà.Text)
            End If
            If Len2(txtSconto1.Text) = 0 Then
                sc1 = 0
            Else
                sc1 = CDec(txtSconto1.Text)
            End If
            If Len2(txtSconto2.Text) = 0 Then
                sc2 = 0
            Else
                sc2 = CDec(txtSconto2.Text)
            End If
            If Len2(txtSconto3.Text) = 0 Then
                sc3 = 0
            Else
                sc3 = CDec(txtSconto3.Text)
            End If
            If Len2(txtSconto4.Text) = 0 Then
                sc4 = 0
            Else
                sc4 = CDec(txtSconto4.Text)
            End If
            If Len2(txtSconto5.Text) = 0 Then
                sc5 = 0
            Else
                sc5 = CDec(txtSconto5.Text)
            End If
            ' The three functions are chained on unrounded Decimal values; only the display below
            ' rounds them, to SQL_intNumDecTotDoc decimals.
            Dim ttImponibile = CalcImponibileRiga(prPzz, qta, sc1, sc2, sc3, sc4, sc5)
            Dim ttImposta = CalcImpostaRiga(strIDCIva, ttImponibile)
            Dim ttImportoIvato = CalcImportoTotaleRiga(ttImponibile, ttImposta)
            txtTotImponibile.Text = FormatNumber(ttImponibile, SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(ttImposta, SQL_intNumDecTotDoc)
            txtTotIvato.Text = FormatNumber(ttImportoIvato, SQL_intNumDecTotDoc)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies five discounts in cascade, each on the price left by the previous one, then
    ''' multiplies by the quantity. Example: price 100 with 10% and 5% gives 90 and then 85,5, a
    ''' total cut of 14,5% rather than 15%; with quantity 2 the taxable amount is 171. Discounts are
    ''' not range-checked, so 120% gives a negative price.
    ''' </summary>
    Public Function CalcImponibileRiga(przUnitario As Decimal, qta As Decimal, valSc1 As Decimal, valsc2 As Decimal, valsc3 As Decimal, valsc4 As Decimal, valsc5 As Decimal) As Decimal
        ' The unit price is first rounded to SQL_intNumDecPrz decimals, so the totals match the
        ' displayed price. Math.Round's default rounds half to even: 10,125 with two decimals
        ' becomes 10,12.
        przUnitario = Math.Round(przUnitario, SQL_intNumDecPrz)
        Dim przSconto1 As Decimal = przUnitario - przUnitario * valSc1 / 100
        Dim przSconto2 As Decimal = przSconto1 - przSconto1 * valsc2 / 100
        Dim przSconto3 As Decimal = przSconto2 - przSconto2 * valsc3 / 100
        Dim przSconto4 As Decimal = przSconto3 - przSconto3 * valsc4 / 100
        Dim przScontato As Decimal = Convert.ToDecimal(przSconto4 - przSconto4 * valsc5 / 100)
        ' Only the discounted unit price is multiplied by the quantity; the product is not rounded
        ' here.
        Return qta * przScontato
    End Function

    ''' <summary>
    ''' Multiplies the taxable amount by the rate from SQL_RicavaAliqIva, read as a percentage.
    ''' Continuing the example, 171 at a rate of 22 gives 171 × 22 / 100 = 37,62.
    ''' </summary>
    Public Function CalcImpostaRiga(IntIDCodIva As Integer, valImponibileRiga As Decimal) As Decimal
        Dim aliquota As Decimal = SQL_RicavaAliqIva(IntIDCodIva)
        Return Convert.ToDecimal(valImponibileRiga * aliquota / 100)
    End Function

    ''' <summary>
    ''' The gross line total is taxable amount plus tax, so 171 + 37,62 gives 208,62.
    ''' </summary>
    Public Function CalcImportoTotaleRiga(valImponibileRiga As Decimal, valImpostaRiga As Decimal) As Decimal
        Return valImponibileRiga + valImpostaRiga
    End Function

    ''' <summary>
    ''' Quantity, net price and discount changes recompute the totals on every keystroke. The gross
    ''' price box has no such handler; see its LostFocus.
    ''' </summary>
    Private Sub txtQtà_TextChanged(sender As Object, e As EventArgs) Handles txtQtà.TextChanged
        CalcolaTOtaliInRIga()
    End Sub

    Private Sub txtPrezzoVendita_TextChanged(sender As Object, e As EventArgs) Handles txtPrezzoVendita.TextChanged
        CalcolaTOtaliInRIga()
    End Sub

    Private Sub txtSconto1_TextChanged(sender As Object, e As EventArgs) Handles txtSconto1.TextChanged
        CalcolaTOtaliInRIga()
    End Sub

    Private Sub txtSconto2_TextChanged(sender As Object, e As EventArgs) Handles txtSconto2.TextChanged
        CalcolaTOtaliInRIga()
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by user selection, so this recomputation does not
    ''' run when code sets SelectedValue.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectionChangeCommitted
        CalcolaTOtaliInRIga()
    End Sub

    Private Sub txtSconto4_TextChanged(sender As Object, e As EventArgs) Handles txtSconto4.TextChanged
        CalcolaTOtaliInRIga()
    End Sub

    Private Sub txtSconto3_TextChanged(sender As Object, e As EventArgs) Handles txtSconto3.TextChanged
        CalcolaTOtaliInRIga()
    End Sub

    Private Sub txtSconto5_TextChanged(sender As Object, e As EventArgs) Handles txtSconto5.TextChanged
        CalcolaTOtaliInRIga()
    End Sub

End Class
