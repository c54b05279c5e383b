Public Class FrmModifArtAssoc

    ' *******************************************************************************
    ' Init delle VARIABILI 
    Dim intIDAnagrafica As Integer
    ''' <summary>
    ''' IDs read from the loaded row and kept for the save, which passes intIDAnagrafica and
    ''' intIDArticolo to the update and uses intIDArticolo to look up the article code.
    ''' </summary>
    Dim intIDArticolo As Integer
    ''' <summary>
    ''' Refreshed from the combo selections when saving; a combo with no selection gives 0 through
    ''' implicit conversion of Nothing to Integer.
    ''' </summary>
    Dim intIDCodiceIVA As Integer
    Dim intIDMagazzino As Integer
    Dim intID As Integer
    ' *******************************************************************************

    Private Sub FrmModifArtAssoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ****************************************************************************************
        ' *** Imposto l'ICONA del programma
        ' ****************************************************************************************
        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub

    ''' <summary>
    ''' Entry point for filling the dialog from the ArticoliCliente row with ID _intID. Both combos
    ''' are bound first so that the SelectedValue assignments in the loop can match an IDCodiceIVA
    ''' or IDMagazzino against loaded items. If the query returns no rows, the fields keep their
    ''' defaults of 0 and the controls keep their designer values.
    ''' </summary>
    Public Sub CaricaDati(ByVal _intID As Integer)
        ' ****************************************************
        ' *** PASSAGGIO DELLE VARIABILI
        ' ****************************************************
        intID = _intID

        ' *** CARICHE LE COMBo
        PopolaCmbMagazzino()
        ' Binds the VAT list from the shared codes table, so the IDCodiceIVA read below is
        ' selected by value.
        PopolaCmbIva_SkArtAssociati()

        Dim dcPrezzoUnitario As Decimal

        ' *** Leggo la tabella Articoli Cliente
        Dim tblArtAss As DataTable = ModSQl_ARTICOLI_CLIENTE.SQL_DT_ARTICOLI_CLIENTE(" AND ID = " & intID, Nothing)

        ' Rows are read in order, so with more than one match the values from the last row remain
        ' in the fields and controls.
        For r As Integer = 0 To tblArtAss.Rows.Count - 1
            ' *** Leggo le proprietà dell'OBJ
            intID = tblArtAss.Rows(r)("ID")
            ' The ID from the row overwrites the one passed in, and the hidden txtID mirrors it.
            txtID.Text = intID

            intIDAnagrafica = tblArtAss.Rows(r)("IDAnagrafica")
            intIDArticolo = tblArtAss.Rows(r)("IDArticolo")

            txtIDArticoloDaAssociare.Text = intIDArticolo
            txtArticoloDaAssociare.Text = tblArtAss.Rows(r)("Descrizione").ToString
            dcPrezzoUnitario = tblArtAss.Rows(r)("Prezzo")
            intIDCodiceIVA = tblArtAss.Rows(r)("IDCodiceIVA")
            cmbIVAArtAssociato.SelectedValue = intIDCodiceIVA
            ' Setting the price raises TextChanged, which recomputes the discounted price with
            ' whatever discount texts are present at that moment (the designer default is "0").
            txtPrezzoArtDaAssoc.Text = FormatNumber(dcPrezzoUnitario, ModSQL_TabParametri.SQL_intNumDecPrz)
            opzAbilitato.Checked = tblArtAss.Rows(r)("Abilita")
            intIDMagazzino = tblArtAss.Rows(r)("IDMagazzino")
            cmbMagazzinoArtAssociato.SelectedValue = intIDMagazzino

            ' Each discount assignment recomputes the discounted price again, using the price
            ' already loaded above.
            txtScontoAssociato1.Text = FormatNumber(tblArtAss.Rows(r)("Sconto1ASS"), ModSQL_TabParametri._NumDecSconti)
            txtScontoAssociato2.Text = FormatNumber(tblArtAss.Rows(r)("Sconto2ASS"), ModSQL_TabParametri._NumDecSconti)
            txtScontoAssociato3.Text = FormatNumber(tblArtAss.Rows(r)("Sconto3ASS"), ModSQL_TabParametri._NumDecSconti)
            ' Written last, so after loading, the discounted box shows the stored
            ' PrezzoScontatoASS rather than the recomputed value, until the price or a discount is
            ' edited.
            txtPrezzoArtDaAssocScontato.Text = FormatNumber(tblArtAss.Rows(r)("PrezzoScontatoASS"), ModSQL_TabParametri.SQL_intNumDecPrz)

        Next
    End Sub

    Public Sub PopolaCmbMagazzino()
        ' ****************************************************************************************
        ' *** POPOLO la combo dei MAGAZZINI
        ' ****************************************************************************************
        Dim connString As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        ' SqlDataAdapter.Fill opens and closes the connection itself, so the connection is never
        ' opened explicitly here.
        Dim dCmd As New SqlClient.SqlCommand("SELECT * FROM TabMagazzini Order by IDMagazzino", connString)
        Dim da As New SqlClient.SqlDataAdapter(dCmd)
        Dim ds As New DataSet
        da.Fill(ds, "TabMagazzini")
        cmbMagazzinoArtAssociato.DataSource = ds.Tables("TabMagazzini")
        ' Replaces the "categoria" DisplayMember set in the designer; the list shows Magazzino and
        ' the value used by CaricaDati and the save is IDMagazzino.
        cmbMagazzinoArtAssociato.DisplayMember = "Magazzino"
        cmbMagazzinoArtAssociato.ValueMember = "IDMagazzino"
    End Sub

    Private Sub txtArticoloDaAssociare_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtArticoloDaAssociare.KeyPress
        ' *** Levo il BIP del WINDOWS
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Control characters below a space are rejected except codes 24 and 8; letters, digits,
        ' spaces and punctuation can be typed into this description box. A
        ' rejected key is turned into character 0 rather than being marked as handled.
        If KeyAscii < 32 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not e.KeyChar = "." And Not e.KeyChar = "," And Not e.KeyChar = "-" Then '24=CTRL+V, ,
            KeyAscii = 0
        End If

        ' ** trasformo il . in VIRGOLA
        If e.KeyChar = "." Then KeyAscii = 44

        ' The comma checks on this line and the next look at the description box's own text.
        If txtArticoloDaAssociare.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtArticoloDaAssociare.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        ' The filtered code goes back into KeyChar; for example, a control code such as 1 becomes
        ' 0 and '.' (46) becomes ','.
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtArticoloDaAssociare_GotFocus(sender As Object, e As EventArgs) Handles txtArticoloDaAssociare.GotFocus
        VariabiliGlobali.YellowColor(txtArticoloDaAssociare)
    End Sub

    Private Sub txtArticoloDaAssociare_LostFocus(sender As Object, e As EventArgs) Handles txtArticoloDaAssociare.LostFocus
        VariabiliGlobali.WhiteColor(txtArticoloDaAssociare)
    End Sub


    Private Sub txtPrezzoArtDaAssoc_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzoArtDaAssoc.GotFocus
        VariabiliGlobali.YellowColor(txtPrezzoArtDaAssoc)
    End Sub

    Private Sub txtPrezzoArtDaAssoc_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzoArtDaAssoc.LostFocus
        VariabiliGlobali.WhiteColor(txtPrezzoArtDaAssoc)

        Dim sngCostoUnit As Decimal
        ' An empty price becomes 0 before formatting, so leaving the box blank shows a zero price.
        If VerificaLunghezzaNulla.Len2(txtPrezzoArtDaAssoc.Text) = 0 Then
            sngCostoUnit = 0
        Else
            ' Implicit string-to-Decimal conversion of the typed text; the value is then
            ' reformatted with the configured number of price decimals. The new text raises
            ' TextChanged and so recomputes the discounted price.
            sngCostoUnit = txtPrezzoArtDaAssoc.Text
        End If
        txtPrezzoArtDaAssoc.Text = FormatNumber(sngCostoUnit, ModSQL_TabParametri.SQL_intNumDecPrz)
    End Sub

#Region "Eventi KeyPress per Celle"

    Private Sub txtPrezzoArtDaAssoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzoArtDaAssoc.KeyPress
        ' *** Levo il BIP del WINDOWS
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' The same filter as the description box, without '-', so a negative price cannot be
        ' typed.
        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not e.KeyChar = "." And Not e.KeyChar = "," Then '24=CTRL+V, ,
            KeyAscii = 0
        ElseIf (KeyAscii > 57) Then
            KeyAscii = 0
        End If

        ' ** trasformo il . in VIRGOLA
        If e.KeyChar = "." Then KeyAscii = 44

        If txtPrezzoArtDaAssoc.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtPrezzoArtDaAssoc.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub txtScontoAssociato1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScontoAssociato1.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Discount boxes also let through codes 44 and 46, 3, and 22 (the character Ctrl+V sends),
        ' which is checked against the clipboard below.
        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not KeyAscii = 44 And Not KeyAscii = 46 And Not KeyAscii = 3 And Not KeyAscii = 22 Then '24=CTRL+V, ,
            KeyAscii = 0
        ElseIf (KeyAscii > 57) Then
            KeyAscii = 0
        End If

        ' ** trasformo il . in VIRGOLA
        If e.KeyChar = "." Then KeyAscii = 44
        ' Here the test uses >= 0, so any comma already present, even at position 0, blocks
        ' another one.
        If KeyAscii = 44 And txtScontoAssociato1.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        If KeyAscii = 22 Then
            ' A paste keystroke is kept only when the whole clipboard text is numeric; otherwise
            ' it becomes character 0.
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    Private Sub txtScontoAssociato2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScontoAssociato2.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not KeyAscii = 44 And Not KeyAscii = 46 And Not KeyAscii = 3 And Not KeyAscii = 22 Then '24=CTRL+V, ,
            KeyAscii = 0
        ElseIf (KeyAscii > 57) Then
            KeyAscii = 0
        End If

        ' ** trasformo il . in VIRGOLA
        If e.KeyChar = "." Then KeyAscii = 44
        ' Same rule as discount 1: only one comma is allowed in the text.
        If KeyAscii = 44 And txtScontoAssociato2.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        If KeyAscii = 22 Then
            ' Paste is accepted only for numeric clipboard text, as for the other discount boxes.
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    Private Sub txtScontoAssociato3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScontoAssociato3.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And Not KeyAscii = 24 And Not KeyAscii = 8 And Not KeyAscii = 44 And Not KeyAscii = 46 And Not KeyAscii = 3 And Not KeyAscii = 22 Then '24=CTRL+V, ,
            KeyAscii = 0
        ElseIf (KeyAscii > 57) Then
            KeyAscii = 0
        End If

        ' ** trasformo il . in VIRGOLA
        If e.KeyChar = "." Then KeyAscii = 44
        ' One comma at most, as in the other two discount handlers.
        If KeyAscii = 44 And txtScontoAssociato3.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        If KeyAscii = 22 Then
            ' Same clipboard check before a paste is allowed.
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    Private Sub txtScontoAssociato1_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAssociato1.GotFocus
        VariabiliGlobali.YellowColor(txtScontoAssociato1)
    End Sub
    Private Sub txtScontoAssociato1_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAssociato1.LostFocus
        VariabiliGlobali.WhiteColor(txtScontoAssociato1)

        ' Dots are turned into commas before parsing because the code treats the comma as the
        ' decimal separator; for example, "12.5" becomes "12,5".
        txtScontoAssociato1.Text = txtScontoAssociato1.Text.Replace(".", ",")
        Dim dcSconto As Decimal
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato1.Text) = 0 Then
            dcSconto = 0
        ElseIf txtScontoAssociato1.Text = "," Then
            dcSconto = 0
        Else
            dcSconto = txtScontoAssociato1.Text
        End If
        ' Reformatting with the configured discount decimals raises TextChanged, which refreshes
        ' the discounted price.
        txtScontoAssociato1.Text = FormatNumber(dcSconto, ModSQL_TabParametri._NumDecSconti)
    End Sub

    Private Sub txtScontoAssociato2_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAssociato2.GotFocus
        VariabiliGlobali.YellowColor(txtScontoAssociato2)
    End Sub
    Private Sub txtScontoAssociato2_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAssociato2.LostFocus
        VariabiliGlobali.WhiteColor(txtScontoAssociato2)

        ' Same normalisation as discount 1: dot to comma, then an empty entry or a lone comma
        ' becomes 0.
        txtScontoAssociato2.Text = txtScontoAssociato2.Text.Replace(".", ",")
        Dim dcSconto As Decimal
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato2.Text) = 0 Then
            dcSconto = 0
        ElseIf txtScontoAssociato2.Text = "," Then
            dcSconto = 0
        Else
            dcSconto = txtScontoAssociato2.Text
        End If
        ' Reformatted text raises TextChanged and recomputes the discounted price.
        txtScontoAssociato2.Text = FormatNumber(dcSconto, ModSQL_TabParametri._NumDecSconti)
    End Sub

    Private Sub txtScontoAssociato3_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAssociato3.GotFocus
        VariabiliGlobali.YellowColor(txtScontoAssociato3)
    End Sub
    Private Sub txtScontoAssociato3_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAssociato3.LostFocus
        VariabiliGlobali.WhiteColor(txtScontoAssociato3)

        ' Same normalisation as the other two discount boxes.
        txtScontoAssociato3.Text = txtScontoAssociato3.Text.Replace(".", ",")
        Dim dcSconto As Decimal
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato3.Text) = 0 Then
            dcSconto = 0
        ElseIf txtScontoAssociato3.Text = "," Then
            dcSconto = 0
        Else
            dcSconto = txtScontoAssociato3.Text
        End If
        ' Reformatting triggers the recalculation through TextChanged.
        txtScontoAssociato3.Text = FormatNumber(dcSconto, ModSQL_TabParametri._NumDecSconti)
    End Sub

    ''' <summary>
    ''' Reads the price and the three discounts from their text boxes, treating empty text as 0, and
    ''' writes the cascaded result to the read-only discounted-price box. It runs on every text
    ''' change of the price or any discount, including those made by CaricaDati and the LostFocus
    ''' handlers.
    ''' </summary>
    Public Sub CalcoloMisuraTot()
        Dim dcValMisura As Decimal
        Dim dcPrzScontato As Decimal
        Dim dcSConto1 As Decimal
        Dim dcSConto2 As Decimal
        Dim dcSConto3 As Decimal
        Dim dcSconto4 As Decimal
        Dim dcSconto5 As Decimal

        If VerificaLunghezzaNulla.Len2(txtPrezzoArtDaAssoc.Text) = 0 Then
            dcValMisura = 0
        Else
            ' Implicit conversion of the price text to Decimal; text that is not numeric raises an
            ' exception from inside the TextChanged handler.
            dcValMisura = txtPrezzoArtDaAssoc.Text
        End If

        ' *** SCONTI
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato1.Text) = 0 Or txtScontoAssociato1.Text = "," Then
            dcSConto1 = 0
        Else
            ' Convert.ToDecimal parses with the current culture; a lone ',' is treated as 0 above,
            ' as in the LostFocus handlers.
            dcSConto1 = Convert.ToDecimal(txtScontoAssociato1.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato2.Text) = 0 Or txtScontoAssociato2.Text = "," Then
            dcSConto2 = 0
        Else
            dcSConto2 = Convert.ToDecimal(txtScontoAssociato2.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato3.Text) = 0 Or txtScontoAssociato3.Text = "," Then
            dcSConto3 = 0
        Else
            dcSConto3 = Convert.ToDecimal(txtScontoAssociato3.Text)
        End If
        ' Only three discounts exist in this dialog, so the fourth and fifth steps of
        ' CalcPrzUnitScontato are given 0 and leave the price unchanged.
        dcSconto4 = 0
        dcSconto5 = 0

        ' *** Calcolo IL PREZZO SCONTATO
        dcPrzScontato = CalcPrzUnitScontato(dcValMisura, dcSConto1, dcSConto2, dcSConto3, dcSconto4, dcSconto5)

        ' *** FORMATTING
        txtPrezzoArtDaAssocScontato.Text = FormatNumber(dcPrzScontato, ModSQL_TabParametri.SQL_intNumDecPrz)

    End Sub

    ''' <summary>
    ''' Applies each percentage to the result of the previous one, not to the original price. For
    ''' example, 100 with discounts 10, 5, 0, 0, 0 gives 90, then 85.5, then 85.5. Discounts above
    ''' 100 give a negative price, and no argument is range-checked.
    ''' </summary>
    Public Function CalcPrzUnitScontato(ByVal przUnitario As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal
        ' **************************************************************************************
        ' *** Funzione che calcola il PREZZO SCONTATO disponendo del prezzo UNITARIO e delle percentuali di SCONTO. 
        ' *** CALCOLA SCALARMENTE 
        ' **************************************************************************************
        ' ** SCONTO 1
        Dim dcTotale1 As Decimal = przUnitario - (przUnitario * valSc1 / 100)
        ' ** SCONTO 2
        Dim dcTotale2 As Decimal = dcTotale1 - (dcTotale1 * valsc2 / 100)
        ' ** SCONTO 3
        Dim dcTotale3 As Decimal = dcTotale2 - (dcTotale2 * valsc3 / 100)
        ' ** SCONTO 4
        Dim dcTotale4 As Decimal = dcTotale3 - (dcTotale3 * valsc4 / 100)
        ' ** SCONTO 5
        Dim dcTotale5 As Decimal = dcTotale4 - (dcTotale4 * valsc5 / 100)
        ' The result is not rounded here; rounding to the configured price decimals happens only
        ' in FormatNumber when it is displayed.
        Return Convert.ToDecimal(dcTotale5)
    End Function

#End Region

    ''' <summary>
    ''' One handler for four controls, so any edit of the price or a discount recomputes the
    ''' discounted price at once, keystroke by keystroke.
    ''' </summary>
    Private Sub txtPrezzoArtDaAssoc_TextChanged(sender As Object, e As EventArgs) Handles txtPrezzoArtDaAssoc.TextChanged, txtScontoAssociato1.TextChanged, txtScontoAssociato2.TextChanged, txtScontoAssociato3.TextChanged
        CalcoloMisuraTot()
    End Sub

    ''' <summary>
    ''' Rebinding the DataSource resets the selection, so callers reselect a value afterwards;
    ''' CaricaDati uses intIDCodiceIVA and btnIvaSKArtAssoc_Click uses the saved text or the
    ''' returned ID.
    ''' </summary>
    Public Sub PopolaCmbIva_SkArtAssociati()

        ' *** Prendo la tabella CODICI IVA
        Dim dsTblIva As DataSet = Mod_TabCodiciIva.SQL_DSTabellaCodiciIva(Nothing)

        ' *** popolo i dati della combo IVA
        cmbIVAArtAssociato.DataSource = dsTblIva.Tables("TabellaCodiciIva")
        ' ValueMember IDCodiceIva is the key matched by SelectedValue in CaricaDati and read back
        ' in the save.
        cmbIVAArtAssociato.DisplayMember = "Descrizione"
        cmbIVAArtAssociato.ValueMember = "IDCodiceIva"

    End Sub

    ''' <summary>
    ''' Opens the VAT codes form and then rebinds the combo. If that form set
    ''' VariabiliGlobali.intElementoSel, the returned ID is selected; otherwise the text shown
    ''' before opening is restored. Any exception is caught and ignored.
    ''' </summary>
    Private Sub btnIvaSKArtAssoc_Click(sender As Object, e As EventArgs) Handles btnIvaSKArtAssoc.Click
        Try
            ' *** ------------------------------------------------------------------------------------
            ' *** SE RITORNO DA UN FORM, RILEGGO LA DESCRIZIONE ALL'INTERNO DELLA COMBO
            ' *** ------------------------------------------------------------------------------------
            VariabiliGlobali.intElementoSel = 0
            ' The current description is saved first because PopolaCmbIva_SkArtAssociati below
            ' rebinds the list and loses the selection.
            Dim strText As String = cmbIVAArtAssociato.Text

            ' *** RICHIAMO IL FORM
            AperturaForm.visCodiciIva(Me)

            ' *** ------------------------------------------------------------------------------------
            ' *** REIMPOSTO IL VALORE PRECEDENTE DELLA CB
            ' *** ------------------------------------------------------------------------------------
            ' ** Se l'elemento selezionato è = 0
            PopolaCmbIva_SkArtAssociati()
            ' A value of 0 means the other form returned no choice, since intElementoSel was reset
            ' to 0 before it was opened.
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                ' ** se la stringa della descrizione è vuota, allora metto vuota anche la CB
                If VerificaLunghezzaNulla.Len2(strText) = 0 Then
                    ' An empty saved description leaves the combo with nothing selected after the
                    ' rebind.
                    cmbIVAArtAssociato.Text = Nothing
                Else
                    cmbIVAArtAssociato.Text = strText
                End If
            Else
                ' ** .... Altrimenti imposto l'elemento selezionato nel FORM dei CODICI IVA
                cmbIVAArtAssociato.SelectedValue = VariabiliGlobali.intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Reads every input back from the controls, converts empty text to 0, looks up the article's
    ''' internal code, writes everything in one update call and closes. The discounted price saved
    ''' is the text of the read-only box, which is the stored value or the last recomputation.
    ''' </summary>
    Private Sub btnSalvaModifiche_Click(sender As Object, e As EventArgs) Handles btnSalvaModifiche.Click

        ' ****************************************************************************************
        ' *** CLICK sul SALVAGGIO delle MODIFICHE
        ' ****************************************************************************************
        Dim dcPrz As Decimal
        ' Filled by a scalar query on ARTICOLI for the loaded intIDArticolo and passed to the
        ' update together with the other values.
        Dim strCodArtInterno As String
        Dim sngSconto1 As Decimal
        Dim sngSconto2 As Decimal
        Dim sngSconto3 As Decimal
        Dim sngPrzScontato As Decimal

        Dim bolAbilita As Boolean = opzAbilitato.Checked
        ' Implicit conversion of SelectedValue to Integer; with no selected item, Nothing becomes
        ' 0.
        intIDCodiceIVA = cmbIVAArtAssociato.SelectedValue
        intIDMagazzino = cmbMagazzinoArtAssociato.SelectedValue

        ' *** CELLE PREZZO
        If VerificaLunghezzaNulla.Len2(txtPrezzoArtDaAssoc.Text) = 0 Then
            ' Assigning Nothing to a Decimal stores 0, so an empty price is saved as zero, and the
            ' same holds for the empty discount boxes below.
            dcPrz = Nothing
        Else
            dcPrz = Convert.ToDecimal(txtPrezzoArtDaAssoc.Text)
        End If

        ' ** LEGGO IL CODICE INTERNO SUL DB
        strCodArtInterno = VariabiliGlobali.cl.sqlScalar_str("SELECT CodiceArticolo FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'")

        ' *** CELLE SCONTI
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato1.Text) = 0 Then
            sngSconto1 = Nothing
        Else
            sngSconto1 = Convert.ToDecimal(txtScontoAssociato1.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato2.Text) = 0 Then
            sngSconto2 = Nothing
        Else
            sngSconto2 = Convert.ToDecimal(txtScontoAssociato2.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtScontoAssociato3.Text) = 0 Then
            sngSconto3 = Nothing
        Else
            sngSconto3 = Convert.ToDecimal(txtScontoAssociato3.Text)
        End If
        If VerificaLunghezzaNulla.Len2(txtPrezzoArtDaAssocScontato.Text) = 0 Then
            sngPrzScontato = Nothing
        Else
            ' The discounted text may carry digit grouping from FormatNumber, depending on the
            ' regional settings, and is parsed with the current culture.
            sngPrzScontato = Convert.ToDecimal(txtPrezzoArtDaAssocScontato.Text)
        End If

        ' *** ------------------------------------------
        ' *** Aggiorno il Database
        ' *** ------------------------------------------
        ModSQl_ARTICOLI_CLIENTE.SQL_UPDATEInARTICOLI_CLIENTE(intIDAnagrafica, intIDArticolo, Trim(txtArticoloDaAssociare.Text), intIDCodiceIVA,
                                                             dcPrz, bolAbilita, intIDMagazzino, strCodArtInterno, sngSconto1, sngSconto2, sngSconto3, sngPrzScontato)
        ' The dialog closes only after the update call returns; an exception thrown before this
        ' line leaves it open.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing anything; edits made in the controls are discarded.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' *** uscita SENZA SALVATAGGIO
        Me.Close()
    End Sub
End Class
