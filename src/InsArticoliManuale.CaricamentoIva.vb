Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports VB = Microsoft.VisualBasic

Partial Public Class InsArticoliManuale
    Inherits System.Windows.Forms.Form


    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the form icon, then enables the two purchase-price boxes (VAT excluded and VAT
    ''' included) when chkGestisciCosti is checked and disables them otherwise, and puts the caret
    ''' in the description.
    ''' </summary>
    Private Sub InsArticoliManuale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        If chkGestisciCosti.Checked = True Then
            txtPrzAcqIvaEscl.Enabled = True
            txtPrzAcqIvaIncl.Enabled = True

        Else
            txtPrzAcqIvaEscl.Enabled = False
            txtPrzAcqIvaIncl.Enabled = False

        End If

        Me.ActiveControl = txtDescrizione
    End Sub


    ''' <summary>
    ''' Binds the VAT combo to the "TabellaCodiciIva" table returned by SQL_DSTabellaCodiciIva: the
    ''' list shows each row's Descrizione, and SelectedValue yields its IDCodiceIva, which the
    ''' selection handlers below pass to SQL_RicavaAliqIva and CalcoloIVA.
    ''' </summary>
    Sub PopolaCmbIva()
        Dim dsTipiIva As DataSet

        dsTipiIva = SQL_DSTabellaCodiciIva(Nothing)

        cmbCodiceIVA.DataSource = dsTipiIva.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"

    End Sub

    ''' <summary>
    ''' Picks the starting VAT code for the combo: the code stored on the record's ANAGRAFICA row
    ''' when SQL_VerifIvaPredefNominativo says that record has its own default, otherwise
    ''' AliquotaPredef from TAB_PARAMETRI. Setting SelectedValue can raise the combo's change
    ''' handlers, which recompute the VAT-inclusive price.
    ''' </summary>
    Sub VerificaIvaCl(intIDCliente As Integer)
        Dim intIVA As Integer

        ' For an Integer, comparing with Nothing means comparing with 0, so an ID of 0 skips the
        ' record lookup and goes straight to the TAB_PARAMETRI default.
        If intIDCliente <> Nothing Then


            If SQL_VerifIvaPredefNominativo(intIDCliente) = True Then

                intIVA = cl._sqlScalar_int("SELECT IDCodiceIVA FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDCliente & "'", Nothing)

                cmbCodiceIVA.SelectedValue = intIVA
                SQL_RicavaAliqIva(intIVA)

            Else

                intIVA = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)

                cmbCodiceIVA.SelectedValue = intIVA
                SQL_RicavaAliqIva(intIVA)

            End If

        Else

            intIVA = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)

            cmbCodiceIVA.SelectedValue = intIVA
            SQL_RicavaAliqIva(intIVA)

        End If


    End Sub

    ''' <summary>
    ''' Filters keystrokes for the net sales price. Digits 48–57 pass, and so do backspace (8),
    ''' comma (44), period (46), minus (45), Ctrl+C (3), Ctrl+V (22) and Ctrl+X (24). Anything else
    ''' is replaced with Chr(0), which the text box does not insert.
    ''' </summary>
    Private Sub txtPrezzoVendita_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrezzoVendita.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        If keyAscii < 48 And Not keyAscii = 24 And Not keyAscii = 8 And Not keyAscii = 44 And Not keyAscii = 46 And Not keyAscii = 45 And Not keyAscii = 3 And Not keyAscii = 22 Then
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If

        ' A period is turned into a comma, so the only decimal separator ever typed into the box
        ' is the comma.
        If e.KeyChar = "." Then
            keyAscii = 44
        End If

        ' Rejects a second comma once the text already holds one.
        If keyAscii = 44 And txtPrezzoVendita.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If

        If keyAscii = 45 And txtPrezzoVendita.Text.IndexOf("-") >= 0 Then
            keyAscii = 0
        End If

        ' With more than one character already present, minus is not inserted at the caret: the
        ' sign is put in front of the whole text instead. For example, "12" becomes "-12". With
        ' zero or one character, the minus goes in where the caret is.
        If keyAscii = 45 And txtPrezzoVendita.TextLength > 1 Then
            txtPrezzoVendita.Text = "-" & txtPrezzoVendita.Text
            keyAscii = 0
        End If

        ' Ctrl+V is allowed only when the clipboard text is numeric, so a paste cannot put letters
        ' into the price.
        If keyAscii = 22 Then

            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                keyAscii = 0
            End If
        End If

        e.KeyChar = Chr(keyAscii)

        ' Every keystroke in the net price, accepted or not, blanks txtPrzVen4Dec, so that box
        ' never keeps a figure for a price that is being edited.
        txtPrzVen4Dec.Text = Nothing

    End Sub
    ''' <summary>
    ''' Same keystroke filter as the net sales price, applied to the VAT-inclusive price, except
    ''' that txtPrzVen4Dec is left as it is.
    ''' </summary>
    Private Sub txtPrzVenditaIVATO_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrzVenditaIVATO.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        If keyAscii < 48 And Not keyAscii = 24 And Not keyAscii = 8 And Not keyAscii = 44 And Not keyAscii = 46 And Not keyAscii = 45 And Not keyAscii = 3 And Not keyAscii = 22 Then
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If

        If e.KeyChar = "." Then
            keyAscii = 44
        End If

        If keyAscii = 44 And txtPrzVenditaIVATO.Text.IndexOf(",") >= 0 Then
            keyAscii = 0
        End If

        If keyAscii = 45 And txtPrzVenditaIVATO.Text.IndexOf("-") >= 0 Then
            keyAscii = 0
        End If

        If keyAscii = 45 And txtPrzVenditaIVATO.TextLength > 1 Then
            txtPrzVenditaIVATO.Text = "-" & txtPrzVenditaIVATO.Text
            keyAscii = 0
        End If

        If keyAscii = 22 Then

            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                keyAscii = 0
            End If
        End If

        e.KeyChar = Chr(keyAscii)

    End Sub

    Private Sub cmbCodiceIVA_GotFocus(sender As Object, e As EventArgs) Handles cmbCodiceIVA.GotFocus
        YellowColor(cmbCodiceIVA)
    End Sub

    ''' <summary>
    ''' Only digits and backspace reach the VAT combo's text. Setting Handled stops every other
    ''' character.
    ''' </summary>
    Private Sub cmbCodiceIVA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCodiceIVA.KeyPress
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmbCodiceIVA_LostFocus(sender As Object, e As EventArgs) Handles cmbCodiceIVA.LostFocus
        WhiteColor(cmbCodiceIVA)
    End Sub

    ''' <summary>
    ''' Recomputes the VAT-inclusive price from the net price and the chosen VAT code. An empty
    ''' combo text means code 0, and in that case SQL_RicavaAliqIva is not called. The result is
    ''' formatted with the number of decimals from SQL_intNumDecPrz.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged

        Try
            Dim iva As Integer
            Dim prezzo As Decimal

            If Len2(cmbCodiceIVA.Text) = 0 Then
                iva = 0
            Else
                iva = System.Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                SQL_RicavaAliqIva(iva)
            End If

            ' The net price text is converted to Decimal implicitly. If the text is empty or not a
            ' number, the conversion throws, the empty Catch absorbs it, and the VAT-inclusive box
            ' keeps its previous value.
            prezzo = txtPrezzoVendita.Text
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(prezzo, iva), SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Repeats the SelectedIndexChanged calculation whenever the combo text changes, including
    ''' while a code is being typed. Here SelectedValue is converted implicitly rather than through
    ''' Convert.ToInt32, and failures are again absorbed silently.
    ''' </summary>
    Private Sub cmbCodiceIVA_TextChanged(sender As Object, e As EventArgs) Handles cmbCodiceIVA.TextChanged


        Try
            Dim iva As Integer
            Dim prezzo As Decimal

            If Len2(cmbCodiceIVA.Text) = 0 Then
                iva = 0
            Else
                iva = cmbCodiceIVA.SelectedValue
                SQL_RicavaAliqIva(iva)
            End If

            prezzo = txtPrezzoVendita.Text
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(prezzo, iva), SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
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

    Private Sub txtScontoAcq1_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAcq1.GotFocus
        YellowColor(txtScontoAcq1)
    End Sub

    ''' <summary>
    ''' Normalizes the discount when the box loses focus. Periods become commas, and an empty box or
    ''' a lone separator becomes 0, and so does text that is not a number. Any other text goes
    ''' through CDec and is reformatted with _NumDecSconti decimals. For example, "12.5" becomes "12,5", which under a comma-decimal
    ''' culture is 12.5 and, with two decimals, shows as "12,50".
    ''' </summary>
    Private Sub txtScontoAcq1_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAcq1.LostFocus
        Dim decSconto As Decimal
        Dim strStringa As String

        WhiteColor(txtScontoAcq1)

        strStringa = txtScontoAcq1.Text
        strStringa = strStringa.Replace(".", ",")

        ' Emptiness is tested on the raw text, but the lone-separator test uses the converted
        ' string, so both "." and "," end up as 0.
        If Len2(txtScontoAcq1.Text) = 0 Then
            decSconto = 0
        ElseIf strStringa = "," Then
            decSconto = 0
        ElseIf IsNumeric(strStringa) Then
            decSconto = CDec(strStringa)
        Else
            decSconto = 0
        End If

        txtScontoAcq1.Text = FormatNumber(decSconto, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub txtScontoAcq2_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAcq2.GotFocus
        YellowColor(txtScontoAcq2)
    End Sub

    ''' <summary>
    ''' Same normalization as txtScontoAcq1, applied to the second purchase discount.
    ''' </summary>
    Private Sub txtScontoAcq2_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAcq2.LostFocus
        Dim decSconto As Decimal
        Dim strStringa As String

        WhiteColor(txtScontoAcq2)

        strStringa = txtScontoAcq2.Text
        strStringa = strStringa.Replace(".", ",")

        If Len2(txtScontoAcq2.Text) = 0 Then
            decSconto = 0
        ElseIf strStringa = "," Then
            decSconto = 0
        ElseIf IsNumeric(strStringa) Then
            decSconto = CDec(strStringa)
        Else
            decSconto = 0
        End If

        txtScontoAcq2.Text = FormatNumber(decSconto, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub txtScontoAcq3_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAcq3.GotFocus
        YellowColor(txtScontoAcq3)
    End Sub

    ''' <summary>
    ''' Same normalization as txtScontoAcq1, applied to the third purchase discount.
    ''' </summary>
    Private Sub txtScontoAcq3_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAcq3.LostFocus
        Dim decSconto As Decimal
        Dim strStringa As String

        WhiteColor(txtScontoAcq3)

        strStringa = txtScontoAcq3.Text
        strStringa = strStringa.Replace(".", ",")

        If Len2(txtScontoAcq3.Text) = 0 Then
            decSconto = 0
        ElseIf strStringa = "," Then
            decSconto = 0
        ElseIf IsNumeric(strStringa) Then
            decSconto = CDec(strStringa)
        Else
            decSconto = 0
        End If

        txtScontoAcq3.Text = FormatNumber(decSconto, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub txtScontoAcq4_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAcq4.GotFocus
        YellowColor(txtScontoAcq4)
    End Sub

    ''' <summary>
    ''' Same normalization as txtScontoAcq1, applied to the fourth purchase discount.
    ''' </summary>
    Private Sub txtScontoAcq4_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAcq4.LostFocus
        Dim decSconto As Decimal
        Dim strStringa As String

        WhiteColor(txtScontoAcq4)

        strStringa = txtScontoAcq4.Text
        strStringa = strStringa.Replace(".", ",")

        If Len2(txtScontoAcq4.Text) = 0 Then
            decSconto = 0
        ElseIf strStringa = "," Then
            decSconto = 0
        ElseIf IsNumeric(strStringa) Then
            decSconto = CDec(strStringa)
        Else
            decSconto = 0
        End If

        txtScontoAcq4.Text = FormatNumber(decSconto, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub txtScontoAcq5_GotFocus(sender As Object, e As EventArgs) Handles txtScontoAcq5.GotFocus
        YellowColor(txtScontoAcq5)
    End Sub

    ''' <summary>
    ''' Same normalization as txtScontoAcq1, applied to the fifth purchase discount.
    ''' </summary>
    Private Sub txtScontoAcq5_LostFocus(sender As Object, e As EventArgs) Handles txtScontoAcq5.LostFocus
        Dim decSconto As Decimal
        Dim strStringa As String

        WhiteColor(txtScontoAcq5)

        strStringa = txtScontoAcq5.Text
        strStringa = strStringa.Replace(".", ",")

        If Len2(txtScontoAcq5.Text) = 0 Then
            decSconto = 0
        ElseIf strStringa = "," Then
            decSconto = 0
        ElseIf IsNumeric(strStringa) Then
            decSconto = CDec(strStringa)
        Else
            decSconto = 0
        End If

        txtScontoAcq5.Text = FormatNumber(decSconto, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub
    Private Sub txtQtà_GotFocus(sender As Object, e As EventArgs) Handles txtQtà.GotFocus
        YellowColor(txtQtà)
    End Sub

    Private Sub txtQtà_LostFocus(sender As Object, e As EventArgs) Handles txtQtà.LostFocus
        WhiteColor(txtQtà)
    End Sub

    ''' <summary>
    ''' Resets the entry fields for a new article. Code and description are emptied. Every price box
    ''' gets 0 formatted with SQL_intNumDecPrz decimals, and every discount gets 0 with
    ''' _NumDecSconti decimals. Quantity starts at 1, formatted with the price decimals. The combos,
    ''' txtCodConto, txtIDConto and txtDescrizioneConto are not touched.
    ''' </summary>
    Sub puliscicampi()

        txtCodArticolo.Clear()
        txtDescrizione.Clear()
        txtPrzVen4Dec.Text = FormatNumber(0, SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtPrezzoVendita.Text = FormatNumber(0, SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtPrzVenditaIVATO.Text = FormatNumber(0, SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtPrzAcq4Dec.Text = FormatNumber(0, SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtPrzAcqIvaEscl.Text = FormatNumber(0, SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtPrzAcqIvaIncl.Text = FormatNumber(0, SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtScontoAcq1.Text = FormatNumber(0, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtScontoAcq2.Text = FormatNumber(0, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtScontoAcq3.Text = FormatNumber(0, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtScontoAcq4.Text = FormatNumber(0, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtScontoAcq5.Text = FormatNumber(0, _NumDecSconti(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtQtà.Text = FormatNumber(1, SQL_intNumDecPrz(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtDescrizione.Focus()

    End Sub

    ''' <summary>
    ''' Filters quantity keystrokes. Only digits, backspace, Ctrl+X, period and comma pass. Unlike
    ''' the price boxes, minus, Ctrl+C and Ctrl+V are rejected, so a quantity cannot be typed as
    ''' negative or pasted.
    ''' </summary>
    Private Sub txtQtà_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtà.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        If keyAscii < 48 And Not keyAscii = 24 And Not keyAscii = 8 And Not e.KeyChar = "." And Not e.KeyChar = "," Then
            keyAscii = 0
        ElseIf keyAscii > 57 Then
            keyAscii = 0
        End If

        If e.KeyChar = "." Then
            keyAscii = 44
        End If

        ' A separator cannot be the first character. Pressing "," or "." in an empty box is
        ' discarded, so the user has to type "0,5" rather than ",5".
        If txtQtà.TextLength = 0 And keyAscii = 44 Then
            keyAscii = 0
        End If

        ' A further comma is discarded once the existing text holds one past its first position,
        ' which keeps the quantity to a single decimal separator.
        If keyAscii = 44 And txtQtà.Text.IndexOf(",") > 0 Then
            keyAscii = 0
        End If

        e.KeyChar = Chr(keyAscii)

    End Sub

End Class
