Imports GalsaNor.Mod_SqlDataHelper

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decides how the payment instalments in dgRatePagamenti may be rebuilt, in two passes. First
    ''' it scans the grid rows; then it runs one database count. A settled row only marks the
    ''' history as protected. An unsettled row that shows any sign of collection stops the check at
    ''' once. For example, one settled row plus one untouched row gives ConservaRateSaldate, but if
    ''' that untouched row has dgImportoSaldato 10 the result is NonConsentita. motivazione is
    ''' always reset, and it is filled only for NonConsentita and Errore.
    ''' </summary>
    Private Function DeterminaModalitaRigenerazioneRate(ByVal intIDDoc As Integer,
                                                        ByRef motivazione As String) As ModalitaRigenerazioneRate
        Try
            motivazione = ""

            Dim hasProtectedRows As Boolean = False

            For Each riga As DataGridViewRow In dgRatePagamenti.Rows
                ' The grid's placeholder row for new entries holds no instalment and would read as
                ' empty values.
                If riga.IsNewRow Then Continue For

                Dim saldato As Boolean = DbBoolean(GetGridCellValue(riga, "dgSaldato"))

                ' Settled rows are not inspected further: they never block regeneration, they only
                ' force the conserving mode.
                If saldato Then
                    hasProtectedRows = True
                    Continue For
                End If

                Dim imVoce As Decimal = DbDecimal(GetGridCellValue(riga, "dgImportoSaldato"))
                Dim bloccoInIncasso As Boolean = DbBoolean(GetGridCellValue(riga, "dgBloccato"))
                Dim haRicevutaBancaria As Boolean = DbBoolean(GetGridCellValue(riga, "colRibaEmessa"))
                Dim incassatoConAssegno As Boolean = DbBoolean(GetGridCellValue(riga, "ColAssegnoIncassato"))
                Dim dtDataSaldo As Date? = ToNullableDate(GetGridCellValue(riga, "dgDataPagamento"))
                Dim dtVersAssegni As Date? = ToNullableDate(GetGridCellValue(riga, "ColDataVersAssegni"))

                ' Any one of these signs on an unsettled row is enough: a partial amount above
                ' zero, a block, an issued Ri.Ba., a cashed cheque, a payment date or a cheque
                ' deposit date.
                If imVoce > 0 OrElse
                   bloccoInIncasso OrElse
                   haRicevutaBancaria OrElse
                   incassatoConAssegno OrElse
                   dtDataSaldo.HasValue OrElse
                   dtVersAssegni.HasValue Then

                    motivazione = "Sono presenti rate non saldate con pagamenti parziali, blocchi, Ri.Ba. emesse oppure dati di incasso già registrati."
                    Return ModalitaRigenerazioneRate.NonConsentita
                End If
            Next

            ' Counts the partial payment details of this document whose parent payment is missing
            ' (the LEFT JOIN leaves P null) or not settled (a null Saldato counts as 0). This
            ' catches partial payments the grid may not show. The document ID is concatenated into
            ' the SQL text as an integer.
            Dim strSql As String = "SELECT COUNT(*) FROM TabPagamentiDettagli D " &
                                   "LEFT JOIN TabPagamenti P ON P.IDPagamento = D.IDPagamento " &
                                   "WHERE D.IDDocumento = " & CStr(intIDDoc) & " AND " &
                                   "(P.IDPagamento IS NULL OR ISNULL(P.Saldato, 0) = 0)"

            ' Any count above zero blocks regeneration, even when every grid row passed the scan.
            If cl._sqlScalar_int(strSql, Nothing) > 0 Then
                motivazione = "Sono presenti pagamenti parziali collegati a rate non saldate."
                Return ModalitaRigenerazioneRate.NonConsentita
            End If

            ' Reached only when nothing blocks. Settled rows decide between keeping them and
            ' rebuilding everything.
            If hasProtectedRows Then
                Return ModalitaRigenerazioneRate.ConservaRateSaldate
            End If

            Return ModalitaRigenerazioneRate.RigeneraTutte

        Catch ex As Exception
            ' The error text goes both to the caller through motivazione and to the user in the
            ' message box.
            motivazione = ex.Message
            MessageBox.Show("Errore durante la verifica dello storico delle rate." & vbCrLf & ex.Message, "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ModalitaRigenerazioneRate.Errore
        End Try
    End Function

    ''' <summary>
    ''' Runs before a document is saved when its date or total may have changed. It returns True to
    ''' let the caller go on, and False to stop. It asks the user through frmMsgAggRate, then turns
    ''' the answer and DeterminaModalitaRigenerazioneRate's verdict into a call to
    ''' InserisciRateInCollection or into a further Yes/No question.
    ''' </summary>
    Private Function GestisciAggiornamentoRatePrimaDelSalvataggio(ByVal intIDDoc As Integer,
                                                                  ByVal dataDocumentoModificata As Boolean) As Boolean
        Try

            ' Document types 1, 4, 5, 6, 7 and 14 skip the whole instalment check and always go
            ' on.
            Select Case intTipoDocumento
                Case eTipoDoc.Ddt, eTipoDoc.OrdineAlFornitore, eTipoDoc.OrdiniCliente, eTipoDoc.Preventivi, eTipoDoc.FatturaProforma, eTipoDoc.DocumentoDiTrasportoFornitore
                    Return True
            End Select

            ' A changed total is detected only by lblNotaRate holding some text, not by comparing
            ' amounts.
            Dim totaleModificato As Boolean = Len2(lblNotaRate.Text) <> 0

            ' With neither a new date nor a new total, the instalments are left alone and the user
            ' is not asked.
            If Not dataDocumentoModificata AndAlso Not totaleModificato Then
                Return True
            End If

            ' Reset before the dialog, so an answer left over from an earlier prompt cannot be
            ' taken as this one. The result below depends only on what the field holds after
            ' ShowDialog returns.
            _ChooseAggRate = Nothing
            Using frmMsg As New frmMsgAggRate
                With frmMsg
                    .Owner = Me
                    .frmName = Me.Name

                    ' The two labels are set only when the date changed. For a total-only change
                    ' the dialog keeps its own label text.
                    If dataDocumentoModificata Then
                        If totaleModificato Then
                            .LabelMex1.Text = "Data o totale del documento sono cambiati. Le rate non risultano allineate."
                        Else
                            .LabelMex1.Text = "La data del documento è cambiata. Le scadenze non vengono spostate automaticamente."
                        End If

                        .LabelMex2.Text = "Si desidera ricalcolare le rate non protette usando la nuova data?"
                    End If

                    .ShowDialog()
                End With
            End Using

            If _ChooseAggRate = "NoAggRateSalvaDoc" Then
                Return True
            End If

            ' Any value other than the two known answers, including Nothing, stops the save.
            If _ChooseAggRate <> "AggRateSalvaDoc" Then
                Return False
            End If

            Dim motivazione As String = ""
            Select Case DeterminaModalitaRigenerazioneRate(intIDDoc, motivazione)
                Case ModalitaRigenerazioneRate.RigeneraTutte
                    ' The first argument is True only when no settled instalment exists. Both
                    ' calls pass True as the second argument.
                    InserisciRateInCollection(True, True)
                    Return True

                Case ModalitaRigenerazioneRate.ConservaRateSaldate
                    InserisciRateInCollection(False, True)
                    Return True

                Case ModalitaRigenerazioneRate.NonConsentita
                    ' The user may still go on: Yes returns True and the save proceeds with the
                    ' due dates unchanged, while No returns False.
                    Return MessageBox.Show(motivazione & vbCrLf & vbCrLf &
                                           "Per proteggere lo storico, le date delle scadenze resteranno invariate." & vbCrLf &
                                           "La nuova data documento sarà comunque riportata in DataFattura e nelle descrizioni." & vbCrLf & vbCrLf &
                                           "Vuoi continuare senza rigenerare le rate?",
                                           "Rate pagamenti protette",
                                           MessageBoxButtons.YesNo,
                                           MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes

                ' DeterminaModalitaRigenerazioneRate has already shown its own error message, so
                ' the save simply stops here.
                Case ModalitaRigenerazioneRate.Errore
                    Return False
            End Select

            Return True

        Catch ex As Exception
            MessageBox.Show("Errore durante la gestione dell'aggiornamento delle rate." & vbCrLf & ex.Message, "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes nuovoAnno into the year cell of every real row of dgDettagli, skipping the new-row
    ''' placeholder. It returns False after showing a message if any assignment throws, and rows
    ''' already written stay changed.
    ''' </summary>
    Private Function AggiornaAnnoNelleRigheDettaglio(ByVal nuovoAnno As Integer) As Boolean
        Try
            For Each riga As DataGridViewRow In dgDettagli.Rows
                If riga.IsNewRow Then Continue For
                riga.Cells(nCol_Anno).Value = nuovoAnno
            Next
            Return True
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento dell'anno nelle righe del documento." & vbCrLf & ex.Message, "Modifica documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads DataDocumento back from TabDocumenti and compares only the date parts. A missing row,
    ''' a null value or a query error all give False.
    ''' </summary>
    Private Function VerificaDataDocumentoSalvata(ByVal intIDDoc As Integer,
                                                  ByVal dataAttesa As Date) As Boolean
        Try
            Dim dtSaved As Date? = ToNullableDate(cl.sqlScalar_date("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = " & CStr(intIDDoc)))
            Return dtSaved.HasValue AndAlso dtSaved.Value.Date = dataAttesa.Date
        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica finale della data documento." & vbCrLf & ex.Message, "Verifica salvataggio", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' When the date of a document being registered is confirmed, its year becomes the numbering
    ''' year. A fresh number is then fetched for that year, the series in cmbNr2 and the document
    ''' type, and the instalments are rebuilt. An edited existing document is left untouched.
    ''' </summary>
    Private Sub DataDoc_Validated(sender As Object, e As System.EventArgs) Handles DataDoc.Validated

        Try
            If Not Registra Then
                Return
            End If

            Dim dtDoc As Date = DataDoc.Value.Date

            ' intAnnoDocumento is form state. It changes here before the new number is asked for,
            ' so a failure below still leaves the new year in place.
            intAnnoDocumento = dtDoc.Year

            Dim _intNumDoc As Integer
            Dim _strInsNum As String = SafeText(cmbNr2.Text)
            _strInsNum = _strInsNum.Trim()

            _intNumDoc = SQL_NuovoNumeroDoc(intAnnoDocumento, _strInsNum, intTipoDocumento)
            txtNumDoc.Text = _intNumDoc.ToString
            ' Shown next to the number as "/" followed by the year.
            txtNumerazAnno.Text = "/" & intAnnoDocumento.ToString

            ' Both arguments are False, unlike the calls made in the pre-save check.
            InserisciRateInCollection(False, False)

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento della data del nuovo documento." & vbCrLf & ex.Message, "Data documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs only when the detail grid has rows. An empty document closes with no prompt and is not
    ''' disposed here.
    ''' </summary>
    Private Sub Form_Documenti_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If dgDettagli.RowCount <> 0 Then

            Dim intIDDoc As Integer

            ' An empty ID text becomes 0, and any other text is converted to an integer, which
            ' throws if it is not numeric.
            If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then
                intIDDoc = 0
            Else
                intIDDoc = Convert.ToInt32(txtIDDoc.Text)
            End If

            ' Registra marks a document not yet stored: the user chooses between Yes (save), No
            ' (discard) and Cancel (stay open).
            If Registra Then

                Dim res As DialogResult

                res = MessageBox.Show("Attenzione documento non salvato " + vbCrLf + "Vuoi salvare il documento?", My.Application.Info.Title,
                                      MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                If res = Windows.Forms.DialogResult.Yes Then

                    ' A failed name check or an existing document number cancels the close, so the
                    ' user can correct the form.
                    If VerificaInserimentoNominativo() = False Then
                        e.Cancel = True
                        Exit Sub
                    End If

                    If VerificaEsistNumDoc() = True Then
                        e.Cancel = True
                        Exit Sub
                    End If

                    ' When TAB_PARAMETRI asks for a warning on low quantity, ConsentiInserimento
                    ' must also pass before the document is registered.
                    If cl.sqlScalar_bit("SELECT AvvisaQtaInferiore FROM TAB_PARAMETRI") = True Then
                        If ConsentiInserimento() = True Then
                            If Registra = True Then
                                RegistraNuovoDoc()
                            End If
                        Else
                            MessageBoxAutoClose.Show("Inserimento annullato" + vbCrLf + "Eliminare gli articoli sottoscorta dal documento", "Attenzione")
                            e.Cancel = True
                            Exit Sub
                        End If
                    Else
                        If Registra = True Then
                            RegistraNuovoDoc()
                        End If
                    End If

                    ' The Yes and No branches leave by Exit Sub, so Me.Dispose below runs only for
                    ' documents that are already stored.
                    Exit Sub

                ElseIf res = Windows.Forms.DialogResult.No Then
                    ' Declining to save resets the form through NuovoDocumento, and the close goes
                    ' ahead because e.Cancel stays False.
                    NuovoDocumento()
                    Exit Sub
                ElseIf res = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                    Exit Sub
                End If

            Else

                ' For a stored document, changes are saved with no prompt only when the
                ' configuration flag for this document type is set.
                If Mod_CreaFileConfig._bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) Then

                    ModificaDocumento(intIDDoc)

                End If

            End If

            Me.Dispose()

        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Filters keystrokes so the text holds only digits, one decimal comma and minus signs.
    ''' Backspace (8) and character 24 are kept. Any other character below '0' (48) or above '9'
    ''' (57) is turned into character 0. A typed '.' becomes ',' (44). A comma is refused as the
    ''' first character, and refused when a comma already sits past the first position. For example,
    ''' typing '.' into "12" gives "12,".
    ''' </summary>
    Private Sub txtImportoSpese_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImportoSpese.KeyPress

        Dim asc As Short = Microsoft.VisualBasic.Asc(e.KeyChar)

        If asc < 48 And asc <> 24 And asc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
            asc = 0
        ElseIf asc > 57 Then
            asc = 0
        End If

        If e.KeyChar = "." Then
            asc = 44
        End If

        If (txtImportoSpese.TextLength = 0 And asc = 44) Then
            asc = 0
        End If

        If (asc = 44 And txtImportoSpese.Text.IndexOf(",") > 0) Then
            asc = 0
        End If

        ' The changed code, possibly 0, replaces the key that the TextBox receives.
        e.KeyChar = Microsoft.VisualBasic.Chr(asc)

    End Sub

    ''' <summary>
    ''' Same filter as txtImportoSpese_KeyPress, applied to the VAT rate of the expense, with the
    ''' minus sign allowed.
    ''' </summary>
    Private Sub txtAliqIvaSpesa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAliqIvaSpesa.KeyPress

        Dim asc As Short = Microsoft.VisualBasic.Asc(e.KeyChar)

        If asc < 48 And asc <> 24 And asc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
            asc = 0
        ElseIf asc > 57 Then
            asc = 0
        End If

        If e.KeyChar = "." Then
            asc = 44
        End If

        If (txtAliqIvaSpesa.TextLength = 0 And asc = 44) Then
            asc = 0
        End If

        If (asc = 44 And txtAliqIvaSpesa.Text.IndexOf(",") > 0) Then
            asc = 0
        End If

        e.KeyChar = Microsoft.VisualBasic.Chr(asc)

    End Sub

    'GESTIONE COLORE CAMPI

    Private Sub txtImportoSpese_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoSpese.GotFocus
        YellowColor(txtImportoSpese)
    End Sub

    ''' <summary>
    ''' Restores the colour, then rewrites the amount with the number of decimals set for document
    ''' totals. Empty text, and text that is not a number such as a lone "-", becomes 0.
    ''' </summary>
    Private Sub txtImportoSpese_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImportoSpese.LostFocus

        Dim doubValore As Decimal

        WhiteColor(txtImportoSpese)

        Decimal.TryParse(txtImportoSpese.Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, doubValore)

        txtImportoSpese.Text = FormatNumber(doubValore, ModSQL_TabParametri.SQL_intNumDecTotDoc(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    Private Sub txtAliqIvaSpesa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAliqIvaSpesa.GotFocus
        YellowColor(txtAliqIvaSpesa)
    End Sub

    ''' <summary>
    ''' Same normalisation as txtImportoSpese_LostFocus, but the white colour is restored after
    ''' formatting.
    ''' </summary>
    Private Sub txtAliqIvaSpesa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAliqIvaSpesa.LostFocus

        Dim doubValore As Decimal

        Decimal.TryParse(txtAliqIvaSpesa.Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, doubValore)

        txtAliqIvaSpesa.Text = FormatNumber(doubValore, ModSQL_TabParametri.SQL_intNumDecTotDoc(), TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        WhiteColor(txtAliqIvaSpesa)

    End Sub

    Private Sub txtInsScInRighe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInsScInRighe.GotFocus
        YellowColor(txtInsScInRighe)
    End Sub

    Private Sub txtInsScInRighe_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInsScInRighe.LostFocus
        WhiteColor(txtInsScInRighe)
    End Sub

    ''' <summary>
    ''' Same keystroke filter as the expense fields, except that '-' is not in the allowed list, so
    ''' negative values cannot be typed. The same holds for the other total fields below.
    ''' </summary>
    Private Sub txtTotImponibile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotImponibile.KeyPress

        Dim asc As Short = Microsoft.VisualBasic.Asc(e.KeyChar)

        If asc < 48 And asc <> 24 And asc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            asc = 0
        ElseIf asc > 57 Then
            asc = 0
        End If

        If e.KeyChar = "." Then
            asc = 44
        End If

        If (txtTotImponibile.TextLength = 0 And asc = 44) Then
            asc = 0
        End If

        If (asc = 44 And txtTotImponibile.Text.IndexOf(",") > 0) Then
            asc = 0
        End If

        e.KeyChar = Microsoft.VisualBasic.Chr(asc)

    End Sub

    Private Sub txtTotIVA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotIVA.KeyPress

        Dim asc As Short = Microsoft.VisualBasic.Asc(e.KeyChar)

        If asc < 48 And asc <> 24 And asc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            asc = 0
        ElseIf asc > 57 Then
            asc = 0
        End If

        If e.KeyChar = "." Then
            asc = 44
        End If

        If (txtTotIVA.TextLength = 0 And asc = 44) Then
            asc = 0
        End If

        If (asc = 44 And txtTotIVA.Text.IndexOf(",") > 0) Then
            asc = 0
        End If

        e.KeyChar = Microsoft.VisualBasic.Chr(asc)

    End Sub

    Private Sub txtTotIvato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotIvato.KeyPress

        Dim asc As Short = Microsoft.VisualBasic.Asc(e.KeyChar)

        If asc < 48 And asc <> 24 And asc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            asc = 0
        ElseIf asc > 57 Then
            asc = 0
        End If

        If e.KeyChar = "." Then
            asc = 44
        End If

        If (txtTotIvato.TextLength = 0 And asc = 44) Then
            asc = 0
        End If

        If (asc = 44 And txtTotIvato.Text.IndexOf(",") > 0) Then
            asc = 0
        End If

        e.KeyChar = Microsoft.VisualBasic.Chr(asc)

    End Sub

    Private Sub txtRitAccontoSuImp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRitAccontoSuImp.KeyPress

        Dim asc As Short = Microsoft.VisualBasic.Asc(e.KeyChar)

        If asc < 48 And asc <> 24 And asc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            asc = 0
        ElseIf asc > 57 Then
            asc = 0
        End If

        If e.KeyChar = "." Then
            asc = 44
        End If

        If (txtRitAccontoSuImp.TextLength = 0 And asc = 44) Then
            asc = 0
        End If

        If (asc = 44 And txtRitAccontoSuImp.Text.IndexOf(",") > 0) Then
            asc = 0
        End If

        e.KeyChar = Microsoft.VisualBasic.Chr(asc)

    End Sub

    Private Sub txtNettoAPagare_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNettoAPagare.KeyPress

        Dim asc As Short = Microsoft.VisualBasic.Asc(e.KeyChar)

        If asc < 48 And asc <> 24 And asc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            asc = 0
        ElseIf asc > 57 Then
            asc = 0
        End If

        If e.KeyChar = "." Then
            asc = 44
        End If

        If (txtNettoAPagare.TextLength = 0 And asc = 44) Then
            asc = 0
        End If

        If (asc = 44 And txtNettoAPagare.Text.IndexOf(",") > 0) Then
            asc = 0
        End If

        e.KeyChar = Microsoft.VisualBasic.Chr(asc)

    End Sub

    ''' <summary>
    ''' Both links empty their box outright, with no confirmation.
    ''' </summary>
    Private Sub del_noteFattV_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles del_noteFattV.LinkClicked
        Me.txtNoteGeneriche.Clear()
    End Sub

    Private Sub del_piePagFattv_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles del_piePagFattv.LinkClicked
        Me.cmbNotePieDiPagina.Clear()
    End Sub

    ''' <summary>
    ''' Checks the lot and serial data of the item rows before saving. Types 4 to 7 pass at once.
    ''' Other types look only at rows of tipologia 2 or 3 whose SerialeLotto cell holds text. On a
    ''' missing lot or serial, or on an invalid expiry date for tipologia 2, it shows a notice,
    ''' makes both lot columns visible, selects the cell at fault and returns False. Otherwise it
    ''' returns True.
    ''' </summary>
    Function verificaInsDataScadenzaLotto() As Boolean

        'GESTIONE CELLE DATASCADLOTTO E SERIALE ENTRO DETTAGLIO

        If (intTipoDocumento = eTipoDoc.OrdineAlFornitore Or intTipoDocumento = eTipoDoc.OrdiniCliente Or intTipoDocumento = eTipoDoc.Preventivi Or intTipoDocumento = eTipoDoc.FatturaProforma) Then

            verificaInsDataScadenzaLotto = True

        Else

            Dim int As Integer

            For int = 0 To dgDettagli.RowCount - 1

                ' Tipologia 2 rows carry a lot with an expiry date, and tipologia 3 rows a serial
                ' only, matching the editable cells set in FormattaDGCelleLottiEScadenze.
                If (dgDettagli.Item(ncol_IDTipologiaArt, int).Value = 2 Or dgDettagli.Item(ncol_IDTipologiaArt, int).Value = 3) Then

                    If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_SerialeLotto, int).Value) <> 0 Then

                        ' "Lotto mancante" and "Seriale mancante" are exact texts held in the
                        ' cell, and the comparison is case-sensitive.
                        If dgDettagli.Item(ncol_SerialeLotto, int).Value.ToString = "Lotto mancante" Then

                            If (intTipoDocumento = eTipoDoc.OrdineAlFornitore Or intTipoDocumento = eTipoDoc.OrdiniCliente Or intTipoDocumento = eTipoDoc.Preventivi Or intTipoDocumento = eTipoDoc.FatturaProforma) Then

                                verificaInsDataScadenzaLotto = True
                                Exit Function

                            Else

                                MessageBoxAutoClose.Show("Lotto non inserito", "Attenzione")

                                ' Unhidden before selecting, so the selected cell can be seen.
                                dgDettagli.Columns.Item("SerialeLotto").Visible = True
                                dgDettagli.Columns.Item("DataScadLotto").Visible = True

                                dgDettagli.Item("SerialeLotto", int).Selected = True

                                verificaInsDataScadenzaLotto = False
                                Exit Function

                            End If

                        ElseIf dgDettagli.Item(ncol_SerialeLotto, int).Value.ToString = "Seriale mancante" Then

                            If (intTipoDocumento = eTipoDoc.OrdineAlFornitore Or intTipoDocumento = eTipoDoc.OrdiniCliente Or intTipoDocumento = eTipoDoc.Preventivi Or intTipoDocumento = eTipoDoc.FatturaProforma) Then

                                verificaInsDataScadenzaLotto = True
                                Exit Function

                            Else

                                MessageBoxAutoClose.Show("Numero seriale non inserito", "Attenzione")

                                dgDettagli.Columns.Item("SerialeLotto").Visible = True
                                dgDettagli.Columns.Item("DataScadLotto").Visible = True

                                dgDettagli.Item("SerialeLotto", int).Selected = True

                                verificaInsDataScadenzaLotto = False

                                Exit Function

                            End If

                        ElseIf dgDettagli.Item(ncol_IDTipologiaArt, int).Value = 2 Then

                            ' The expiry date is checked only for tipologia 2, because tipologia 3
                            ' has no expiry cell to fill.
                            If Not ver_InserimentoData.VerificaInserimentoData(dgDettagli.Item(ncol_DataScadLotto, int).Value) Then

                                MessageBoxAutoClose.Show("Data Scadenza Lotto errata", "Attenzione")

                                dgDettagli.Columns.Item("SerialeLotto").Visible = True
                                dgDettagli.Columns.Item("DataScadLotto").Visible = True

                                dgDettagli.Item(ncol_DataScadLotto, int).Selected = True

                                verificaInsDataScadenzaLotto = False

                                Exit Function

                            End If

                        Else

                            verificaInsDataScadenzaLotto = True
                            Continue For

                        End If

                    End If
                End If

            Next
            verificaInsDataScadenzaLotto = True

        End If

    End Function

    ''' <summary>
    ''' Sets the lot and expiry cells of each row from its tipologia. Tipologia 2 gets both cells
    ''' white and editable, tipologia 3 only the serial cell, and every other value gets both grey
    ''' and read-only. Run it again after a row's tipologia changes, since the style is stored per
    ''' cell.
    ''' </summary>
    Sub FormattaDGCelleLottiEScadenze()

        Dim int As Integer
        Dim intIDTipologiaArt As Integer

        For int = 0 To dgDettagli.RowCount - 1

            ' The cell value is converted implicitly to Integer, so an empty or non-numeric
            ' tipologia cell throws here.
            intIDTipologiaArt = dgDettagli.Item(ncol_IDTipologiaArt, int).Value

            If intIDTipologiaArt = 2 Then

                dgDettagli.Rows(int).Cells(ncol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(int).Cells(ncol_SerialeLotto).ReadOnly = False

                dgDettagli.Rows(int).Cells(ncol_DataScadLotto).Style.BackColor = Color.White
                dgDettagli.Rows(int).Cells(ncol_DataScadLotto).ReadOnly = False

            ElseIf intIDTipologiaArt = 3 Then

                dgDettagli.Rows(int).Cells(ncol_SerialeLotto).Style.BackColor = Color.White
                dgDettagli.Rows(int).Cells(ncol_SerialeLotto).ReadOnly = False

                dgDettagli.Rows(int).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(int).Cells(ncol_DataScadLotto).ReadOnly = True

            Else

                dgDettagli.Rows(int).Cells(ncol_SerialeLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(int).Cells(ncol_SerialeLotto).ReadOnly = True

                dgDettagli.Rows(int).Cells(ncol_DataScadLotto).Style.BackColor = Color.LightGray
                dgDettagli.Rows(int).Cells(ncol_DataScadLotto).ReadOnly = True

            End If

        Next

    End Sub

    ''' <summary>
    ''' Marks the amount, purchase price, taxable and tax cells of every row Gainsboro and
    ''' read-only, so these values cannot be edited by hand in the grid.
    ''' </summary>
    Sub FormattaDGCelleImporto()

        Dim int As Integer

        For int = 0 To dgDettagli.RowCount - 1

            dgDettagli.Rows(int).Cells(nCol_Importo).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(int).Cells(nCol_Importo).ReadOnly = True

            dgDettagli.Rows(int).Cells(ncol_ImportoIvato).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(int).Cells(ncol_ImportoIvato).ReadOnly = True

            dgDettagli.Rows(int).Cells(nCol_prezzoAcquisto).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(int).Cells(nCol_prezzoAcquisto).ReadOnly = True

            dgDettagli.Rows(int).Cells(ncol_przAcquistoIvato).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(int).Cells(ncol_przAcquistoIvato).ReadOnly = True

            dgDettagli.Rows(int).Cells(nCol_TotImponibile).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(int).Cells(nCol_TotImponibile).ReadOnly = True

            dgDettagli.Rows(int).Cells(nCol_TotImposta).Style.BackColor = Color.Gainsboro
            dgDettagli.Rows(int).Cells(nCol_TotImposta).ReadOnly = True

        Next

    End Sub

End Class
