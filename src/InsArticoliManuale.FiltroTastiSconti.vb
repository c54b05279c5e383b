Partial Public Class InsArticoliManuale
    Inherits System.Windows.Forms.Form

#Region "GESTIONE SCONTO ACQUISTO"

    ''' <summary>
    ''' Filters keys for the first purchase discount. Digits, backspace (8), comma (44), period (46)
    ''' and Ctrl+C/V/X (3, 22, 24) pass. Any other key, including the minus sign (45), becomes
    ''' character 0, so a discount cannot be typed as negative.
    ''' </summary>
    Private Sub txtScontoAcq1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoAcq1.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        ' The period is turned into a comma before the duplicate check. Typing "." into "12,5"
        ' therefore becomes a second comma and is rejected.
        If e.KeyChar = "." Then
            KeyAscii = CShort(Asc(","))
        End If
        If KeyAscii = 44 And txtScontoAcq1.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        'INCOLLA
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Same filter as the first discount box; the single-comma rule checks this box's own text.
    ''' </summary>
    Private Sub txtScontoAcq2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoAcq2.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then
            KeyAscii = CShort(Asc(","))
        End If
        If KeyAscii = 44 And txtScontoAcq2.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        'INCOLLA
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Same filter as the first discount box, applied to the third discount.
    ''' </summary>
    Private Sub txtScontoAcq3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoAcq3.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then
            KeyAscii = CShort(Asc(","))
        End If
        If KeyAscii = 44 And txtScontoAcq3.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        'INCOLLA
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub
    ''' <summary>
    ''' Same filter as the first discount box, applied to the fourth discount.
    ''' </summary>
    Private Sub txtScontoAcq4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoAcq4.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then
            KeyAscii = CShort(Asc(","))
        End If
        If KeyAscii = 44 And txtScontoAcq4.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        'INCOLLA
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Same filter as the first discount box, applied to the fifth discount.
    ''' </summary>
    Private Sub txtScontoAcq5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoAcq5.KeyPress

        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And KeyAscii <> 22 Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If

        If e.KeyChar = "." Then
            KeyAscii = CShort(Asc(","))
        End If
        If KeyAscii = 44 And txtScontoAcq5.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0
        End If
        'INCOLLA
        If KeyAscii = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                KeyAscii = 0
            End If
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

#End Region

    ''' <summary>
    ''' Runs when the net sale price loses focus. It recalculates the VAT-inclusive price and then
    ''' refreshes the 4-decimal net kept in txtPrzVen4Dec.
    ''' </summary>
    Private Sub txtPrezzoVendita_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrezzoVendita.LostFocus


        WhiteColor(txtPrezzoVendita)
        PuntoComeVirgolaDecimale(txtPrezzoVendita)

        Dim Prezzo As Decimal

        ' An empty box, a lone comma or a lone minus all count as zero. Any other text goes
        ' straight to CDec.
        If Len2(txtPrezzoVendita.Text) = 0 Then
            Prezzo = 0
        ElseIf txtPrezzoVendita.Text = "," Or txtPrezzoVendita.Text = "-" Then
            Prezzo = 0
        Else
            Prezzo = CDec(txtPrezzoVendita.Text)
        End If


        Dim PercIVA As Integer

        'Inserico il valore dell'aliquota al posto del descrizione su cmbCodiceIVA
        PercIVA = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)

        ' When txtPrzVen4Dec already holds a value that rounds to the typed price, the gross price
        ' is computed from that stored 4-decimal net. Otherwise the figure just typed is used.
        If Len2(txtPrzVen4Dec.Text) = 0 OrElse Math.Round(CDec(txtPrzVen4Dec.Text), CInt(SQL_intNumDecPrz), MidpointRounding.AwayFromZero) <> Prezzo Then
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(Prezzo, PercIVA), SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Else
            txtPrzVenditaIVATO.Text = FormatNumber(CalcoloIVA(CDec(txtPrzVen4Dec.Text), PercIVA), SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If

        txtPrezzoVendita.Text = FormatNumber(Prezzo, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        ' Reads back the gross text written above, already rounded to SQL_intNumDecPrz, and
        ' removes VAT at 4 decimals. The gross must be set first for this step to use it.
        txtPrzVen4Dec.Text = FormatNumber(scorporoIVA(CDec(txtPrzVenditaIVATO.Text), PercIVA), 4, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    ''' <summary>
    ''' Runs when the VAT-inclusive price loses focus. It rewrites both net fields from the gross,
    ''' so a later net-price focus loss will build on this 4-decimal net.
    ''' </summary>
    Private Sub txtPrzVenditaIVATO_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrzVenditaIVATO.LostFocus
        'qui dobbiamo vedere prima lo scorporo

        WhiteColor(txtPrzVenditaIVATO)
        PuntoComeVirgolaDecimale(txtPrzVenditaIVATO)

        Dim PrzVendIVATO As Decimal

        ' Same zero rules as the net price: empty, "," or "-" give 0, and other text goes to CDec.
        If Len2(txtPrzVenditaIVATO.Text) = 0 Then
            PrzVendIVATO = 0
        ElseIf txtPrzVenditaIVATO.Text = "," Or txtPrzVenditaIVATO.Text = "-" Then
            PrzVendIVATO = 0
        Else
            PrzVendIVATO = CDec(txtPrzVenditaIVATO.Text)
        End If

        Dim PercIVA As Integer

        'Inserico il valore dell'aliquota al posto del descrizione su cmbCodiceIVA
        PercIVA = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)

        txtPrzVenditaIVATO.Text = FormatNumber(PrzVendIVATO, SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        ' Both net values are taken from the parsed gross, not from the rounded text written just
        ' above. Only the number of decimals differs between the two fields.
        txtPrezzoVendita.Text = FormatNumber(scorporoIVA(PrzVendIVATO, PercIVA), SQL_intNumDecPrz, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        txtPrzVen4Dec.Text = FormatNumber(scorporoIVA(PrzVendIVATO, PercIVA), 4, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order: description, then account, then VAT rate. The first missing
    ''' item shows a message, moves focus to its field and stops. Adding and clearing happen only
    ''' after every check passes.
    ''' </summary>
    Private Sub btnAggiungiInDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungiInDoc.Click

        ' Convert.ToInt32 has no fallback here, so text that is not a whole number raises an
        ' exception before any check runs.
        If Len2(txtIDConto.Text) = 0 Then
            intIDConto = 0
        Else
            intIDConto = Convert.ToInt32(txtIDConto.Text)
        End If

        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Campo Descrizione obbligatorio.", "CAMPI NON COMPLETI", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        ' Only note lines may go without an account. The focus goes to the account description box
        ' rather than the ID box.
        If intIDConto = 0 And Not opzNota.Checked Then
            MessageBox.Show("ATTENZIONE: Nessun conto selezionato.", "CAMPI NON COMPLETI", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizioneConto.Focus()
            Exit Sub
        End If

        ' The check looks at the combo's text, not its SelectedValue. A note may be added with no
        ' rate, and a note that has a rate is added through the Else branch all the same.
        If Len2(cmbCodiceIVA.Text) = 0 Then
            If opzNota.Checked Then
                AggiungiInDoc()
                puliscicampi()
            Else
                MessageBox.Show("ATTENZIONE: Inserire l'Aliquota IVA.", "CAMPI NON COMPLETI", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbCodiceIVA.Focus()
                Exit Sub
            End If
        Else
            ' The fields are cleared only after AggiungiInDoc returns.
            AggiungiInDoc()
            puliscicampi()
        End If

    End Sub

End Class
