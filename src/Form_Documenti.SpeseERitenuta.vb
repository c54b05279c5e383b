Imports System.Data.SqlClient
Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the index of the detail grid column that flags which rows are subject to withholding
    ''' tax. VerificaRitAccontoSelezionata shows or hides that column to match opzRitenutaAcconto.
    ''' </summary>
    Dim nCol_CalcRitAcconto As Integer

    Friend WithEvents txtIdSpesa As TextBox

    Private Sub btnSpeseC_Click(sender As System.Object, e As System.EventArgs) Handles btnSpeseC.Click


        ' The calculated charges window opens only when VerificaInserimentoNominativo returns
        ' True. Otherwise the click does nothing.
        If VerificaInserimentoNominativo() = True Then

            'Effettuo il controllo presenza cliente solo qualora si stia inserendo una spesa manualmente

            'apre form spese
            Dim IDDOC As Integer
            ' An empty document ID is passed on as 0. Convert.ToInt32 is never reached with empty
            ' text.
            If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then
                IDDOC = 0
            Else
                IDDOC = Convert.ToInt32(txtIDDoc.Text)
            End If
            Dim frm As New Form_SpeseCalcolate
            ' Setting Owner to this form gives the dialog a reference back to this form while it
            ' is open.
            frm.Owner = Me
            frm.btnAggiungiInDoc.Visible = True
            ' The dialog receives the document ID and type before ShowDialog, because ShowDialog
            ' blocks until the dialog is closed.
            frm.DocAttivo(IDDOC, intTipoDocumento)
            frm.ShowDialog()
        End If
    End Sub

    Private Sub txtScontoTot_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtScontoTot.KeyPress

        ' The keystroke filter works on the character code. Codes below 48 are dropped unless they
        ' are 24, backspace (8), a dot or a comma, and codes above 57 are dropped. A dot is turned
        ' into a comma (44). For example, "-" becomes 0, and "." typed after "12" gives "12,".
        Dim x As Short
        x = Asc(e.KeyChar)

        If x < 48 And x <> 24 And x <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then x = 0 'solo numeri, virgola, punto e backspace
        If x > 57 Then x = 0

        If e.KeyChar = "." Then x = 44

        ' A comma is refused as the first character. It is also refused when the text already
        ' contains a comma, so "12,5" cannot receive a second one. An existing comma can never sit
        ' at index 0 because of the first-character rule, so the test IndexOf > 0 is enough.
        If txtScontoTot.TextLength = 0 And x = 44 Then x = 0 'se è il primo carattere non può essere la virgola
        If x = 44 And txtScontoTot.Text.IndexOf(",") > 0 Then x = 0

        ' A rejected key leaves the handler as character 0 in place of what was typed.
        e.KeyChar = Chr(x)

    End Sub

    Private Sub txtScontoTot_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoTot.GotFocus
        YellowColor(txtScontoTot)
    End Sub

    ''' <summary>
    ''' On leaving the field, empty text becomes 0 and the value is rewritten with
    ''' SQL_intNumDecTotDoc decimals. For example, with 2 decimals in a comma-decimal culture,
    ''' "12,5" is shown as "12,50".
    ''' </summary>
    Private Sub txtScontoTot_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScontoTot.LostFocus
        WhiteColor(txtScontoTot)

        Dim myval As Decimal
        If VerificaLunghezzaNulla.Len2(txtScontoTot.Text) = 0 Then
            myval = 0
        Else
            myval = Convert.ToDecimal(txtScontoTot.Text)
        End If
        txtScontoTot.Text = FormatNumber(myval, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
    End Sub

    Private Sub btnSpese_Click(sender As System.Object, e As System.EventArgs) Handles btnSpese.Click

        ' intElementoSel is reset before VisSpese runs. This keeps a selection left from an
        ' earlier call from being read as a new choice.
        intElementoSel = 0

        'salvo dati spesa corrente
        Dim x_Spesa As String


        Dim x_Importo_spesa As Decimal
        Dim x_aliquota_IVA As Decimal
        Dim x_Imposta As Decimal

        ' The current charge is saved so it can be restored if the user closes the selection
        ' without choosing a charge.
        x_Spesa = Trim(txtSpesa.Text)

        x_Importo_spesa = txtImportoSpese.Text
        x_aliquota_IVA = txtAliqIvaSpesa.Text
        x_Imposta = txtImpostaSpesa.Text

        ' VisSpese shows the list of revenue charges for this document type. The chosen charge ID
        ' comes back through intElementoSel.
        VisSpese(Me, intTipoDocumento, "Ricavo")

        'se non seleziono una spesa
        If intElementoSel = 0 Or intElementoSel = Nothing Then
            txtSpesa.Text = x_Spesa

            txtImportoSpese.Text = FormatNumber(x_Importo_spesa, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            txtAliqIvaSpesa.Text = FormatNumber(x_aliquota_IVA, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            txtImpostaSpesa.Text = FormatNumber(x_Imposta, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            Exit Sub

        Else
            ' txtIdSpesa records which stored charge is now applied. The cancel link clears this
            ' field again.
            txtIdSpesa.Text = intElementoSel
        End If

        Dim intIDSpeseDoc As Integer
        intIDSpeseDoc = intElementoSel

        ' The steps run in a fixed order. The charge fields are loaded first, then the document
        ' totals are recomputed, and then the instalments are rebuilt.
        CalcInserisciSpesa(intIDSpeseDoc)
        CalcoloTotali()
        InserisciRateInCollection(False, False)

    End Sub

    Private Sub txtImportoSpese_Validated(sender As System.Object, e As System.EventArgs) Handles txtImportoSpese.Validated
        ' The tax on the charge is amount × rate / 100. For example, 200 at 22 gives 44. Blank
        ' fields count as 0, and all three fields are rewritten in their display formats before
        ' the totals and instalments are recalculated.
        If bitAvviaFiltro Then
            Dim ImportoSpese As Decimal
            Dim importo As Decimal
            Dim AliqIva As Decimal
            If VerificaLunghezzaNulla.Len2(txtImportoSpese.Text) = 0 Then
                importo = 0
            Else
                importo = Convert.ToDecimal(txtImportoSpese.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtAliqIvaSpesa.Text) = 0 Then
                AliqIva = 0
            Else
                AliqIva = Convert.ToDecimal(txtAliqIvaSpesa.Text)
            End If

            ImportoSpese = Convert.ToDecimal(importo * AliqIva / 100)

            txtImportoSpese.Text = FormatNumber(importo, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            txtAliqIvaSpesa.Text = FormatNumber(AliqIva, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            txtImpostaSpesa.Text = FormatNumber(ImportoSpese, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

            CalcoloTotali()
            InserisciRateInCollection(False, False)
        End If
    End Sub

    Private Sub txtAliqIvaSpesa_Validated(sender As System.Object, e As System.EventArgs) Handles txtAliqIvaSpesa.Validated
        ' This handler repeats the calculation of txtImportoSpese_Validated. Editing either the
        ' amount or the VAT rate therefore recomputes the tax, the totals and the instalments in
        ' the same way.
        If bitAvviaFiltro Then
            Dim ImportoSpese As Decimal
            Dim importo As Decimal
            Dim AliqIva As Decimal

            If VerificaLunghezzaNulla.Len2(txtImportoSpese.Text) = 0 Then
                importo = 0
            Else
                importo = Convert.ToDecimal(txtImportoSpese.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtAliqIvaSpesa.Text) = 0 Then
                AliqIva = 0
            Else
                AliqIva = Convert.ToDecimal(txtAliqIvaSpesa.Text)
            End If

            ImportoSpese = Convert.ToDecimal(importo * AliqIva / 100)

            txtImportoSpese.Text = FormatNumber(importo, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            txtAliqIvaSpesa.Text = FormatNumber(AliqIva, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
            txtImpostaSpesa.Text = FormatNumber(ImportoSpese, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

            CalcoloTotali()
            InserisciRateInCollection(False, False)
        End If
    End Sub

    Private Sub CalcInserisciSpesa(intIDSpeseDoc As Integer)
        ''Carica dati spesa selezionata
        Dim Dr As SqlDataReader

        Dim strSQl As String

        ' The lookup is by IDSpesaDoc, so at most one row is expected. If several rows come back,
        ' the values of the last row read are the ones kept.
        strSQl = "SELECT Descrizione, AliquotaIVA, Prezzo FROM SpeseDocumento WHERE IDSpesaDoc = " & intIDSpeseDoc & " ORDER BY Descrizione"
        ' With CommandBehavior.CloseConnection, the connection is closed together with the reader.
        Dr = cl._command_for_SqlDataReader(strSQl, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)

        Dim x_Importo_spesa As Decimal
        Dim x_aliquota_IVA As Decimal
        Dim x_Imposta As Decimal

        While Dr.Read
            txtSpesa.Text = Trim(Dr("Descrizione"))
            ' A NULL VAT rate or price counts as 0. If no row is found, the description keeps its
            ' previous text while the rate, the amount and the tax all become 0.
            If (Dr("AliquotaIVA") Is System.DBNull.Value) Then
                x_aliquota_IVA = 0
            Else
                x_aliquota_IVA = CDec(Dr("AliquotaIVA"))
            End If

            If (Dr("Prezzo") Is System.DBNull.Value) Then
                x_Importo_spesa = 0
            Else
                x_Importo_spesa = CDec(Dr("Prezzo"))
            End If
        End While
        Dr.Close()
        ' The tax is computed once, after the loop, from the last values read. For example, a
        ' price of 50 at 22% gives 11.
        x_Imposta = Convert.ToDecimal(x_Importo_spesa * x_aliquota_IVA / 100)

        ' The rate uses the {0:N2} format, so it shows two decimals, the same as the rate fields
        ' elsewhere on this form.
        txtAliqIvaSpesa.Text = String.Format("{0:N2}", x_aliquota_IVA)
        txtImportoSpese.Text = FormatNumber(x_Importo_spesa, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtImpostaSpesa.Text = FormatNumber(x_Imposta, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub lmk_AnnullaSpesaAggintiva_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lmk_AnnullaSpesaAggintiva.LinkClicked

        ' Cancelling the additional charge clears its ID and description, sets the rate, amount
        ' and tax to formatted zeros, and then recalculates the totals and instalments without the
        ' charge.
        txtIdSpesa.Text = Nothing
        txtSpesa.Text = Nothing
        txtAliqIvaSpesa.Text = FormatNumber(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtImportoSpese.Text = FormatNumber(0, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtImpostaSpesa.Text = FormatNumber(0, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        CalcoloTotali()
        InserisciRateInCollection(False, False)

    End Sub

    Private Sub opzRitenutaAcconto_Click(sender As Object, e As EventArgs) Handles opzRitenutaAcconto.Click
        ' The Click event comes only from the user, unlike CheckedChanged. The notice therefore
        ' appears only when the user turns the option on by hand.
        If opzRitenutaAcconto.Checked Then
            MessageBoxAutoClose.Show("Specificare per quali righe si desidera applicare la ritenuta d'acconto.  " & vbNewLine & vbNewLine & "Attivare/Disattivare attraverso il flag sulle righe del documento (colonna Rit.Acconto).", "attenzione")
        End If
    End Sub

    Private Sub btnRicalcolaRitenuta_Click(sender As Object, e As EventArgs) Handles btnRicalcolaRitenuta.Click
        ' The withholding is recomputed from the taxable and VAT-inclusive totals as they are
        ' currently shown. Then Registra decides between rebuilding the instalments and only
        ' recomputing the balance.
        CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
        If Registra = True Then
            InserisciRateInCollection(False, False)
        Else
            RicalcolaSaldoPagamenti()
        End If
    End Sub

    Private Sub opzRitenutaAcconto_CheckedChanged(sender As Object, e As EventArgs) Handles opzRitenutaAcconto.CheckedChanged

        ' CheckedChanged also fires when Checked is set in code, so the withholding controls are
        ' updated when the box changes for any reason.
        VerificaRitAccontoSelezionata()

        If Registra = True Then
            InserisciRateInCollection(False, False)
        Else
            RicalcolaSaldoPagamenti()
        End If

    End Sub

    Public Sub VerificaRitAccontoSelezionata()
        ' An empty document ID is taken as 0. The method also
        ' stores that value in intIDDocumento, which btnInsModPagDaElenco_Click relies on later.
        If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then
            intIDDocumento = 0
        Else
            intIDDocumento = Convert.ToInt32(txtIDDoc.Text)
        End If
        If opzRitenutaAcconto.Checked = True Then

            opzRitenutaAcconto.BackColor = Color.Lavender
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = True
            txtPercRitAcconto.Enabled = True
            txtPercRitAccSuImp.Enabled = True
            lblRitAccontoSuImpon.Enabled = True
            txtRitAccontoSuImp.Enabled = True
            lblNettoAPagare.Enabled = True


            ' With Registra True, the withholding rate is taken from the single value in
            ' TAB_PARAMETRI, and the share of the taxable amount it applies to is set to 100.
            If Registra = True Then

                Dim percRitAcconto As Single
                percRitAcconto = cl._sqlScalar_snl("SELECT PercRitAcconto FROM TAB_PARAMETRI", Nothing)

                'Valore percentuale di ritenuta
                txtPercRitAcconto.Text = percRitAcconto
                txtPercRitAccSuImp.Text = String.Format("{0:N}", "100")

            Else

                Dim percRitAcconto As Single
                Dim percSuImponRitAcc As Single
                percSuImponRitAcc = Nothing
                percRitAcconto = Nothing
                Dim DR_Documenti As DataSet
                ' The stored document rows are read, and the last row determines the values. A
                ' NULL share of the taxable amount counts as 100.
                DR_Documenti = SQL_DSTabDocumenti(intIDDocumento)
                For i As Integer = 0 To DR_Documenti.Tables(0).Rows.Count - 1
                    If DR_Documenti.Tables(0).Rows(i).Item("percSuImponRitAcc") Is System.DBNull.Value Then
                        percSuImponRitAcc = 100
                    Else
                        percSuImponRitAcc = CSng(DR_Documenti.Tables(0).Rows(i).Item("percSuImponRitAcc"))
                    End If
                    percRitAcconto = CSng(DR_Documenti.Tables(0).Rows(i).Item("percRitAcconto"))

                Next

                txtPercRitAccSuImp.Text = String.Format("{0:N}", percSuImponRitAcc)

                ' A stored rate of 0 falls back to the default in TAB_PARAMETRI. Any other stored
                ' rate, for example 20, is shown as it is.
                If percRitAcconto = 0 Then
                    Dim percRitAcconto_backup As Single = cl._sqlScalar_snl("SELECT PercRitAcconto FROM TAB_PARAMETRI", Nothing)
                    txtPercRitAcconto.Text = percRitAcconto_backup
                Else
                    Dim percRitAcconto_faild As Single
                    For i As Integer = 0 To SQL_DSTabDocumenti(intIDDocumento).Tables(0).Rows.Count - 1
                        percRitAcconto_faild = CSng(DR_Documenti.Tables(0).Rows(i).Item("percRitAcconto"))
                    Next

                    txtPercRitAcconto.Text = percRitAcconto_faild
                End If
            End If


            'Ricalcolo ritenuta acconto
            CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
            'Totale pagamento
            RicalcolaSaldoPagamenti()
        Else
            ' With the option off, the withholding column is hidden, the percentages are cleared
            ' and their controls disabled, the label text is reset and the withholding is set to
            ' zero.
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = False
            opzRitenutaAcconto.BackColor = Color.Transparent
            txtPercRitAcconto.Enabled = False
            txtPercRitAcconto.Text = Nothing
            txtPercRitAccSuImp.Enabled = False
            txtPercRitAccSuImp.Text = Nothing
            lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
            lblRitAccontoSuImpon.Enabled = False

            txtRitAccontoSuImp.Enabled = False
            lblNettoAPagare.Enabled = False
            txtNettoAPagare.Enabled = False

            ' The withholding has just been set to a formatted zero. The net amount due therefore
            ' equals the VAT-inclusive total, so 1.220,00 gives a net of 1.220,00.
            txtRitAccontoSuImp.Text = FormatNumber(0, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

            'calcolo netto a pagare
            Dim ritAccontoSuImp As Decimal
            If VerificaLunghezzaNulla.Len2(txtRitAccontoSuImp.Text) = 0 Then
                ritAccontoSuImp = 0
            Else
                ritAccontoSuImp = CDec(txtRitAccontoSuImp.Text)
            End If
            Dim TotIvato As Decimal
            If VerificaLunghezzaNulla.Len2(txtTotIvato.Text) = 0 Then
                TotIvato = 0
            Else
                TotIvato = CDec(txtTotIvato.Text)
            End If

            Dim nettoAPagre As Decimal
            nettoAPagre = TotIvato - ritAccontoSuImp
            txtNettoAPagare.Text = FormatNumber(nettoAPagre, SQL_intNumDecTotDoc, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

            'Totale pagamento
            RicalcolaSaldoPagamenti()

        End If

    End Sub

    Private Sub txtPercRitAcconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercRitAcconto.KeyPress

        ' This applies the same keystroke filter as txtScontoTot: only digits, backspace, code 24
        ' and a single comma, with a dot turned into a comma and no comma allowed as the first
        ' character.
        Dim x As Short
        x = Asc(e.KeyChar)

        If x < 48 And x <> 24 And x <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then x = 0 'solo numeri, virgola, punto e backspace
        If x > 57 Then x = 0

        If e.KeyChar = "." Then x = 44
        If txtPercRitAcconto.TextLength = 0 And x = 44 Then x = 0 'se è il primo carattere non può essere la virgola
        If x = 44 And txtPercRitAcconto.Text.IndexOf(",") > 0 Then x = 0

        e.KeyChar = Chr(x)

    End Sub

    ''' <summary>
    ''' This sorts a 1-based VB Collection in place, in ascending order. The items are copied to
    ''' array slots 1..Count, leaving slot 0 unused, and are then compared with the late-bound &lt;
    ''' operator. An empty collection is left as it is.
    ''' </summary>
    Public Sub OrdinaCollection(ByRef COLLDAORDINARE As Collection)
        Dim vettore() As Object

        ReDim vettore(COLLDAORDINARE.Count)
        For i As Integer = 1 To COLLDAORDINARE.Count
            vettore(i) = COLLDAORDINARE(i)
        Next i
        Dim appo As Object
        Dim j As Integer
        ' This is an exchange sort. Each pass moves the smallest remaining item into slot i, so
        ' {3,1,2} becomes {1,2,3} in the array.
        For i As Integer = 1 To UBound(vettore) - 1
            For j = i + 1 To UBound(vettore)
                If vettore(j) < vettore(i) Then
                    appo = vettore(i)
                    vettore(i) = vettore(j)
                    vettore(j) = appo
                End If
            Next j
        Next i
        ' Each step removes the first original item and appends the next sorted one. For {3,1,2}
        ' the collection goes {1,2,1}, then {2,1,2}, then {1,2,3}. Items are appended without
        ' keys, so any keys they had are lost.
        For i As Integer = 1 To UBound(vettore)
            COLLDAORDINARE.Remove(1)
            COLLDAORDINARE.Add(vettore(i))
        Next i


    End Sub

    ''' <summary>
    ''' This handler and the other two txtAcconto handlers have no Handles clause. They run only if
    ''' they are attached with AddHandler.
    ''' </summary>
    Private Sub txtAcconto_GotFocus(sender As Object, e As EventArgs) Handles txtAcconto.GotFocus
        YellowColor(txtAcconto)
    End Sub

    Private Sub txtAcconto_LostFocus(sender As Object, e As EventArgs) Handles txtAcconto.LostFocus
        WhiteColor(txtAcconto)

        ' An empty down payment clears the field instead of showing zero. Any other value is
        ' rewritten with the {0:N} format. In both cases the payment balance is recomputed
        ' afterwards.
        Dim Accmt As Decimal
        If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then
            Accmt = 0
            txtAcconto.Text = Nothing
        Else
            Accmt = Convert.ToDecimal(txtAcconto.Text)
            txtAcconto.Text = String.Format("{0:N}", Accmt)
        End If
        RicalcolaSaldoPagamenti()
    End Sub

    Private Sub txtAcconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAcconto.KeyPress
        ' This applies the same keystroke filter as the other amount fields: digits, backspace,
        ' code 24 and one comma, with a dot turned into a comma.
        Dim x As Short
        x = Asc(e.KeyChar)

        If x < 48 And x <> 24 And x <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then x = 0 'solo numeri, virgola, punto e backspace
        If x > 57 Then x = 0

        If e.KeyChar = "." Then x = 44
        If txtAcconto.TextLength = 0 And x = 44 Then x = 0 'se è il primo carattere non può essere la virgola
        If x = 44 And txtAcconto.Text.IndexOf(",") > 0 Then x = 0

        e.KeyChar = Chr(x)
    End Sub

    ''' <summary>
    ''' Because this handler exists, DataGridView does not show its default error dialog when a cell
    ''' value in the instalment grid cannot be converted or displayed.
    ''' </summary>
    Private Sub dgRatePagamenti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgRatePagamenti.DataError
        'do not remove this empty sub
    End Sub

    Private Sub DeleteRecordOrfaniTabPagamentiDettagli()

        ' Detail rows whose IDPagamento no longer exists in TabPagamenti are removed, so that
        ' leftover rows are not counted as paid instalments by the check that follows.
        Dim sql As String = "
        DELETE FROM TabPagamentiDettagli
        WHERE IDPagamento NOT IN (
            SELECT IDPagamento FROM TabPagamenti
        );"
        cl._sql_comando(sql, "")
    End Sub

    Private Sub btnInsModPagDaElenco_Click(sender As Object, e As EventArgs) Handles btnInsModPagDaElenco.Click

        ' Both tests rely on an Integer converted to Boolean, where any nonzero value is True. The
        ' method continues only when a payment method has been entered and the document has at
        ' least one detail row.
        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) Then
            If dgDettagli.RowCount Then

                ' For a saved document, any payment detail rows block the change. The combo box is
                ' set back to the payment method stored in TabDocumenti before the handler exits.
                If intIDDocumento <> Nothing Then
                    'verifica presenza di rate saldate all'interno del documento.
                    'Qualora ve ne sia almeno una, uscire dalla funzione.
                    DeleteRecordOrfaniTabPagamentiDettagli()
                    Dim intNumeroRate As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TabPagamentiDettagli WHERE IDDocumento = " & intIDDocumento, Nothing)
                    If intNumeroRate <> 0 Then
                        MessageBox.Show("Sono presenti pagamenti saldati all'interno del documento." & vbNewLine & "Eliminare tali pagamenti prima di procedere.", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Dim IdModPfgRep As Integer = cl._sqlScalar_int("SELECT IDModPagamento FROM TabDocumenti WHERE IDDocumento = " & intIDDocumento, Nothing)
                        cmbPagamento.SelectedValue = IdModPfgRep
                        Exit Sub
                    End If
                End If

                ' When instalments already exist, the user chooses between clearing everything,
                ' which calls InserisciRateInCollection(True, True), and keeping the paid
                ' instalments, which calls (False, True). A Yes/No box allows no other result.
                If dgRatePagamenti.RowCount Then

                    Dim avvisoSE_ImpSpeseSP As DialogResult = MessageBox.Show("Vuoi cancellare gli acconti e le rate saldate? " & vbNewLine &
                                           vbNewLine &
                                           "Si -> Cancella tutto" & vbNewLine &
                                           "No -> Lascia le rate saldate", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If avvisoSE_ImpSpeseSP = DialogResult.Yes Then
                        'AZZERA
                        InserisciRateInCollection(True, True)
                    ElseIf avvisoSE_ImpSpeseSP = DialogResult.No Then
                        'RICALCOLA IMPORTI SENZA I PAGAMENTI SALDATI
                        InserisciRateInCollection(False, True)
                    End If
                Else
                    ' When there are no instalments yet, nothing needs to be kept, so the schedule
                    ' is built from scratch with the clear-all arguments.
                    InserisciRateInCollection(True, True)
                End If
            End If
        End If
    End Sub

End Class
