Partial Public Class ArchivioDocumenti
    Inherits Form


    ''' <summary>
    ''' Builds one new document from the ids in the form-level CollectionDocSelect. Types 1 and 12
    ''' open Form_Documenti, 10 opens Form_FattCaricoMagazzino and 11 opens Form_DDTFornitori. For
    ''' each source id it adds a reference entry, a heading line and the copied detail lines, then
    ''' shows the form modally. CollectionDoc is read only for its Count, so callers pass the same
    ''' collection they filled.
    ''' </summary>
    Sub GeneraDocDaAltroDoc(ByVal intIDTipoDocDaGenerare As Integer, ByVal CollectionDoc As Collection,
                            ByVal strTipoFatt As String, bitRggr As Boolean)

        ' CurrentRow is read before any check, so the grid must have a current row; the
        ' credit-note handler exits first when RowCount is 0.
        Dim intRowIndex As Integer = dgElenco.CurrentRow.Index 'Ottengo l'indice della riga selezionata

        Dim intIDAnagr As Integer
        Dim intTipoDoc As Integer
        Dim intIDDoc As Integer
        Dim strRagSoc_Nom As String
        Dim strDescrDocumento As String
        Dim strNumFatt As String
        Dim strData As String
        ' These values are reassigned for each source header row, so whatever the last row read
        ' sets is what gets passed on for that document.
        Dim decTotIvato As Decimal
        Dim decSaldo As Decimal
        Dim bitEvaso As Boolean

        ' With several documents selected, the account comes from the search box rather than from
        ' a row, so all included documents are tied to the nominative typed there.
        If CollectionDoc.Count > 1 Then
            If VerificaLunghezzaNulla.Len2(txtCercaXNominativo.Text) = 0 Then
                ' Clearing the selection here means the caller's loop has nothing left to process
                ' after the warning.
                CollectionDocSelect.Clear()
                MessageBox.Show("Selezionare un Nominativo per l'inclusione multipla", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

                txtCercaXNominativo.Focus()
                Exit Sub
            Else
                ' Convert.ToInt32 throws FormatException when txtIDAnagr is empty or not numeric,
                ' even if the name box has text.
                intIDAnagr = Convert.ToInt32(txtIDAnagr.Text)
            End If
        Else
            ' Single selection: account, document id and the evaded flag are taken from the
            ' current grid row.
            intIDAnagr = dgElenco.Item("IDAnagrafica", intRowIndex).Value
            intIDDoc = dgElenco.Item("IDDocumento", intRowIndex).Value

            ' A null col_Evaso counts as not evaded; assigning DBNull straight to a Boolean would
            ' throw InvalidCastException.
            If dgElenco.Item("col_Evaso", intRowIndex).Value Is DBNull.Value Then
                bitEvaso = False
            Else
                bitEvaso = dgElenco.Item("col_Evaso", intRowIndex).Value
            End If

            Dim intTipoDocSorgente As Integer = dgElenco.Item("TipoDocumento", intRowIndex).Value

            ' Source types 4 and 5 bypass the already-converted check, so per the comment an order
            ' can be converted again; any other type is refused once SQL_RicavaIDDocGenerato
            ' returns a non-zero id for it.
            If intTipoDocSorgente = 4 Or intTipoDocSorgente = 5 Then
                'Per gli Ordini cliente Evasi permetto un'ulteriore conversione dell'ordine

                If bitEvaso = False Then
                End If
            Else
                If SQL_RicavaIDDocGenerato(intIDDoc) <> 0 Then
                    'Esco se il documento selezionato è già stato generato
                    MessageBox.Show("Il documento selezionato è già stato convertito nel documento: " & vbNewLine & vbNewLine &
                           SQL_RicavaTipoDocGenerato(intIDDoc), "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

        End If

        ' Answering No clears the selection and leaves without creating anything.
        If MessageBox.Show("Procedere l'operazione?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

            ' Types 1 and 12 share Form_Documenti; SelezionaTipoDoc receives the target type and
            ' strTipoFatt, which is Nothing when called from the credit-note button.
            If intIDTipoDocDaGenerare = 1 Or intIDTipoDocDaGenerare = 12 Then
                'Genera un Documento Vendita o Acquisto

                Dim frmnewDoc As New Form_Documenti
                frmnewDoc.Owner = Me 'azzera la variabile intTipoDocumento nel Dettaglio

                ' Type selection, field clearing and new-document setup run before the customer is
                ' loaded and rows are added, so the included rows land in a fresh, empty document.
                frmnewDoc.SelezionaTipoDoc(intIDTipoDocDaGenerare, strTipoFatt)
                frmnewDoc.PulisciCampi()
                frmnewDoc.NuovoDocumento()

                ' The new form's bitAvviaFiltro is False only while FiltraDatiCliente loads
                ' intIDAnagr and is then set back to True; on this screen the same flag gates the
                ' combo handlers.
                frmnewDoc.bitAvviaFiltro = False
                frmnewDoc.FiltraDatiCliente(intIDAnagr)
                frmnewDoc.bitAvviaFiltro = True

                Dim numDoc As Integer
                ' The loop walks CollectionDocSelect, not the CollectionDoc parameter.
                For Each numDoc In CollectionDocSelect

                    Dim dsDocInclusi As DataSet

                    ' A document already converted into another one is skipped.
                    If SQL_RicavaIDDocGenerato(numDoc) = 0 Then

                        dsDocInclusi = SQL_DSTabDocumenti(numDoc)
                        ' Each header row overwrites the locals, so with more than one row for an
                        ' id the last row's values are used.
                        For i = 0 To dsDocInclusi.Tables(0).Rows.Count - 1
                            intTipoDoc = dsDocInclusi.Tables(0).Rows(i).Item("TipoDocumento")
                            strRagSoc_Nom = dsDocInclusi.Tables(0).Rows(i).Item("RagSociale_Nominativo")

                            ' Number and date columns depend on the source type: 10 reads the
                            ' supplier invoice fields, 11 the DDT fields, any other type the
                            ' internal numbering and document date.
                            If intTipoDoc = 10 Then
                                strNumFatt = dsDocInclusi.Tables(0).Rows(i).Item("NumFattFornitore")
                                ' The late-bound conversion of these cells to String throws
                                ' InvalidCastException when the column is null.
                                strData = dsDocInclusi.Tables(0).Rows(i).Item("DataFattFornitore")
                            ElseIf intTipoDoc = 11 Then
                                strNumFatt = dsDocInclusi.Tables(0).Rows(i).Item("NumDDT")
                                strData = dsDocInclusi.Tables(0).Rows(i).Item("DataDDT")
                            Else
                                strNumFatt = dsDocInclusi.Tables(0).Rows(i).Item("Numerazione")
                                strData = dsDocInclusi.Tables(0).Rows(i).Item("DataDocumento")
                            End If

                            ' The account is overwritten with the source document's own
                            ' IDAnagrafica after the form has already been filtered on the earlier
                            ' value.
                            intIDAnagr = dsDocInclusi.Tables(0).Rows(i).Item("IDAnagrafica")

                            decTotIvato = dsDocInclusi.Tables(0).Rows(i).Item("TotaleIvato")

                            ' A null Acconto sets decSaldo to 0; otherwise the value is added to
                            ' the running total. Example: rows with 50 and then 30 give 80, but a
                            ' null on a later row resets it to 0.
                            If dsDocInclusi.Tables(0).Rows(i).Item("Acconto") Is DBNull.Value Then
                                decSaldo = 0
                            Else
                                decSaldo = decSaldo + dsDocInclusi.Tables(0).Rows(i).Item("Acconto")
                            End If

                        Next

                        ' Type 2 gets the fixed description "Fattura"; every other type is looked
                        ' up through DSFiltraDescrDocumento.
                        If intTipoDoc = 2 Then
                            strDescrDocumento = "Fattura"
                        Else
                            strDescrDocumento = DSFiltraDescrDocumento(intTipoDoc)
                        End If

                        'Nuovo per Ver. 1.4.8
                        frmnewDoc.InserisciRifDocIncluso(0, numDoc, intTipoDoc, strRagSoc_Nom, strDescrDocumento, strNumFatt, strData, intIDAnagr, decTotIvato, decSaldo)


                        Dim dsDettDocAperto As DataSet

                        ' Type 5 sources copy only the lines returned by
                        ' DS_DettagliOrdiniNonEvasi; all other types copy every detail line
                        ' ordered by nPos.
                        If intTipoDoc = 5 Then
                            'Genera tutti gli ordini non Evasi
                            dsDettDocAperto = DS_DettagliOrdiniNonEvasi(numDoc, False)
                        Else
                            dsDettDocAperto = SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & numDoc & "'", "nPos")
                        End If

                        Dim strTestoDocIncluso As String

                        ' Example: description "Fattura" and number "15" give "Rif. - Fattura N°
                        ' 15 del " followed by strData.
                        strTestoDocIncluso = "Rif. - " & strDescrDocumento & " N° " & strNumFatt & " del " & strData
                        ' The heading line goes in before SQL_InsDettagliDocIncluso, so each
                        ' copied block is preceded by its reference text.
                        frmnewDoc.InsIntestazInDettagli(numDoc, intTipoDoc, strTestoDocIncluso)
                        frmnewDoc.SQL_InsDettagliDocIncluso(dsDettDocAperto, numDoc, intTipoDoc, strTestoDocIncluso, False)
                    End If

                Next numDoc

                ' Modal, so control returns here only after the user closes the new document.
                frmnewDoc.ShowDialog()

            Else

                ' Declared as Object, so every member used below is late-bound and a missing
                ' member fails only at run time with MissingMemberException.
                Dim frmnewDoc = New Object

                If intIDTipoDocDaGenerare = 10 Then
                    'IdTipoDoc = 10 Fattura Carico da Fornitore
                    frmnewDoc = Form_FattCaricoMagazzino
                    frmnewDoc.Owner = Me 'azzera la variabile intTipoDocumento nel Dettaglio
                    frmnewDoc.intTipoDocumento = 10 'Va obbligatoriamente dopo la riga precedente
                    frmnewDoc.SelezionaTipoDoc()
                    frmnewDoc.PulisciCampi()
                    frmnewDoc.NuovoDocumento()
                    frmnewDoc.FiltraDatiFornitore(intIDAnagr)

                ElseIf intIDTipoDocDaGenerare = 11 Then
                    'Bolla Carico da Fornitore
                    frmnewDoc = Form_DDTFornitori
                    frmnewDoc.Owner = Me 'azzera la variabile intTipoDocumento nel Dettaglio
                    ' The DDT form takes its type through the TipoDoc call rather than an
                    ' intTipoDocumento assignment.
                    frmnewDoc.TipoDoc(11)
                    frmnewDoc.PulisciCampi()
                    frmnewDoc.NuovoDocumento()
                    frmnewDoc.FiltraDatiFornitore(intIDAnagr)
                End If

                ' The wait form stays open while rows are copied and is closed just before the new
                ' document is shown.
                Attendere.Show()
                Me.Cursor = Cursors.WaitCursor

                Dim numDoc As Integer
                For Each numDoc In CollectionDocSelect

                    Dim dsDocInclusi As DataSet
                    dsDocInclusi = SQL_DSTabDocumenti(numDoc)

                    For i = 0 To dsDocInclusi.Tables(0).Rows.Count - 1
                        intTipoDoc = dsDocInclusi.Tables(0).Rows(i).Item("TipoDocumento")
                        strRagSoc_Nom = dsDocInclusi.Tables(0).Rows(i).Item("RagSociale_Nominativo")

                        If intTipoDoc = 10 Then
                            strNumFatt = dsDocInclusi.Tables(0).Rows(i).Item("NumFattFornitore")
                            strData = dsDocInclusi.Tables(0).Rows(i).Item("DataFattFornitore")
                        ElseIf intTipoDoc = 11 Then
                            strNumFatt = dsDocInclusi.Tables(0).Rows(i).Item("NumDDT")
                            ' ToString turns a null DataDDT into an empty string, whereas the
                            ' other date assignments throw on null.
                            strData = dsDocInclusi.Tables(0).Rows(i).Item("DataDDT").ToString
                        Else
                            strNumFatt = dsDocInclusi.Tables(0).Rows(i).Item("Numerazione")
                            strData = dsDocInclusi.Tables(0).Rows(i).Item("DataDocumento")
                        End If

                        intIDAnagr = dsDocInclusi.Tables(0).Rows(i).Item("IDAnagrafica")
                        decTotIvato = dsDocInclusi.Tables(0).Rows(i).Item("TotaleIvato")

                        If dsDocInclusi.Tables(0).Rows(i).Item("Acconto") Is DBNull.Value Then
                            decSaldo = 0
                        Else
                            decSaldo = decSaldo + dsDocInclusi.Tables(0).Rows(i).Item("Acconto")
                        End If
                    Next

                    ' Unlike the first branch, type 2 has no fixed "Fattura" description here;
                    ' every type goes through DSFiltraDescrDocumento.
                    strDescrDocumento = DSFiltraDescrDocumento(intTipoDoc)

                    'Nuovo per Ver. 1.4.8
                    frmnewDoc.InserisciRifDocIncluso(0, numDoc, intTipoDoc, strRagSoc_Nom, strDescrDocumento, strNumFatt, strData, intIDAnagr, decTotIvato, decSaldo)


                    Dim dsDettDocAperto As DataSet

                    ' In this branch only type 4 sources take the non-evaded lines, while the
                    ' first branch does it for type 5.
                    If intTipoDoc = 4 Then
                        'Genera tutti gli ordini non Evasi
                        dsDettDocAperto = DS_DettagliOrdiniNonEvasi(numDoc, False)
                    Else
                        dsDettDocAperto = SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & numDoc & "'", "nPos")
                    End If

                    Dim strTestoDocIncluso As String

                    strTestoDocIncluso = "Rif. - " & strDescrDocumento & " N° " & strNumFatt & " del " & strData
                    frmnewDoc.InsIntestazInDettagli(numDoc, intTipoDoc, strTestoDocIncluso)
                    frmnewDoc.SQL_InsDettagliDocIncluso(dsDettDocAperto, numDoc, intTipoDoc, strTestoDocIncluso, False)
                Next numDoc

                Attendere.Close()
                Me.Cursor = Cursors.Default

                frmnewDoc.ShowDialog()

            End If

        Else
            ' Declining the confirmation clears the selection so the next click starts empty.
            CollectionDocSelect.Clear()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Collects the IDDocumento of every selected row and asks GeneraDocDaAltroDoc for type 12. The
    ''' collection is cleared before and after, so ids never carry over between clicks.
    ''' </summary>
    Private Sub btnGeneraNotaDiCredito_Click(sender As Object, e As EventArgs) Handles btnGeneraNotaDiCredito.Click

        'Nuovo per Ver. 1.4.8
        CollectionDocSelect.Clear()

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If

        Dim objRow As DataGridViewRow


        For Each objRow In Me.dgElenco.SelectedRows
            Dim idDoc As Integer = objRow.Cells("IDDocumento").Value
            ' One selected row gives a count of 1 and takes the single-row checks; several rows
            ' require a nominative in the search box.
            CollectionDocSelect.Add(idDoc)
        Next

        Dim intRowIndex As Integer = dgElenco.CurrentRow.Index 'Ottengo l'indice della riga selezionata

        Dim intTipoDoc As Integer = dgElenco.Item("TipoDocumento", intRowIndex).Value

        'Seleziona il tipo di Documento da generare ---------------------
        Dim intIDTipoDocDaGenerare As Integer = 12

        ' The Nothing passed for the Boolean parameter arrives as False.
        GeneraDocDaAltroDoc(intIDTipoDocDaGenerare, CollectionDocSelect, Nothing, Nothing)
        CollectionDocSelect.Clear()

    End Sub

    ''' <summary>
    ''' Opens frmMovimWMS for the current row only, with its update button hidden.
    ''' </summary>
    Private Sub btnWMSMovimenti_Click(sender As Object, e As EventArgs) Handles btnWMSMovimenti.Click

        If dgElenco.RowCount = 0 Then
            MessageBox.Show("Nessun documento selezionato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim intColIndex As Integer = dgElenco.CurrentCell.ColumnIndex
        Dim intRowIndex As Integer = dgElenco.CurrentRow.Index

        Dim intIDProprietario As Integer
        Dim intIDTipoDoc As Integer
        Dim strNumDocVendita As String
        Dim strNumDocAcquisto As String
        Dim intIDDoc As Integer


        intIDProprietario = dgElenco.Item("IDAnagrafica", intRowIndex).Value

        intIDTipoDoc = dgElenco.Item("TipoDocumento", intRowIndex).Value
        ' Both numbers are read as String; a null cell in Numerazione or NumDDT throws
        ' InvalidCastException before the form opens.
        strNumDocVendita = dgElenco.Item("Numerazione", intRowIndex).Value
        strNumDocAcquisto = dgElenco.Item("NumDDT", intRowIndex).Value
        intIDDoc = dgElenco.Item("IDDocumento", intRowIndex).Value 'Ora intIDDoc è impostato

        Dim frmmov As New frmMovimWMS
        frmmov.Owner = Me
        frmmov.btnAggiornaDoc.Visible = False 'in sola visualizzazione

        frmmov.IDDOC = intIDDoc
        frmmov.NumDDTVendita = strNumDocVendita
        frmmov.NumDDTAcquisto = strNumDocAcquisto
        frmmov.IDPROPRIETARIO = intIDProprietario
        frmmov.IDTIPODOC = intIDTipoDoc

        frmmov.ShowDialog()

    End Sub

    Private Sub chkMostraNoSyncWMS_Click(sender As Object, e As EventArgs) Handles chkMostraNoSyncWMS.Click

        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Emptying the combo text and refiltering drops the account-type filter.
    ''' </summary>
    Private Sub lnkDelFiltroTipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles _
        lnkDelFiltroTipoConto.LinkClicked

        cmbTipoConto.Text = Nothing
        FiltraRecord()

    End Sub

    Private Sub btnFiltrPerTipoConto_Click(sender As Object, e As EventArgs) Handles btnFiltrPerTipoConto.Click

        FiltraRecord()

    End Sub

    ''' <summary>
    ''' intElementoSel is reset so that a non-zero value after the dialog means a carrier was picked
    ''' there. The old text is saved because PopolaVettori rebinds the combo. Any exception is
    ''' swallowed and the list is left as it was.
    ''' </summary>
    Private Sub btnVettori_Click(sender As Object, e As EventArgs) Handles btnVettori.Click

        Try

            intElementoSel = 0
            Dim strott As String = cmbVettori.Text

            Dim frmVettori As New frmVettore
            frmVettori.Owner = Me
            frmVettori.Text = "Elenco Vettori - " & My.Application.Info.Title
            frmVettori.panAggInDoc.Visible = True
            frmVettori.ShowDialog()

            ' Rebinding raises the combo's change events, which refilter when bitAvviaFiltro is
            ' True; the explicit FiltraRecord below still runs afterwards.
            PopolaVettori()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strott) = 0 Then
                    cmbVettori.Text = Nothing
                Else
                    cmbVettori.Text = strott
                End If
            Else
                ' A carrier picked in the dialog is selected by id, and its id is also copied to
                ' txtIDVettore for the filter.
                cmbVettori.SelectedValue = intElementoSel
                txtIDVettore.Text = intElementoSel
            End If

            FiltraRecord()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only copies the selected id; filtering waits for btnFiltrPerTipoConto.
    ''' </summary>
    Private Sub cmbTipoConto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _
        cmbTipoConto.SelectedIndexChanged

        Try
            If bitAvviaFiltro Then
                txtIDConto.Text = Convert.ToString(cmbTipoConto.SelectedValue)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbVettori_GotFocus(sender As Object, e As EventArgs) Handles cmbVettori.GotFocus

        VariabiliGlobali.YellowColor(cmbVettori)

    End Sub

    Private Sub cmbVettori_LostFocus(sender As Object, e As EventArgs) Handles cmbVettori.LostFocus

        VariabiliGlobali.WhiteColor(cmbVettori)

    End Sub

    Private Sub cmbVettori_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVettori.SelectedIndexChanged

        Try
            If bitAvviaFiltro Then
                ' Convert.ToString gives an empty string when SelectedValue is Nothing, for
                ' instance when typed text matches no carrier, which clears the carrier id used by
                ' the filter.
                txtIDVettore.Text = Convert.ToString(cmbVettori.SelectedValue)
                FiltraRecord()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub cmbVettori_TextChanged(sender As Object, e As EventArgs) Handles cmbVettori.TextChanged

        Try
            If bitAvviaFiltro Then
                ' Typing also refilters on each keystroke while bitAvviaFiltro is True.
                txtIDVettore.Text = Convert.ToString(cmbVettori.SelectedValue)
                FiltraRecord()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub delFiltroVettore_Click(sender As Object, e As EventArgs) Handles delFiltroVettore.Click

        cmbVettori.Text = Nothing
        txtIDVettore.Clear()

        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Same save-and-restore pattern as the carrier button, using AperturaForm.visTipoConto; unlike
    ''' that button it does not refilter.
    ''' </summary>
    Private Sub btnTipoConto_Click(sender As Object, e As EventArgs) Handles btnTipoConto.Click

        Try

            intElementoSel = 0
            Dim strott As String = cmbTipoConto.Text

            AperturaForm.visTipoConto("", Me)


            PopolaTipoConto()
            ' The text is cleared after rebinding so the first bound item is not shown unless it
            ' is restored or chosen below.
            cmbTipoConto.Text = Nothing

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strott) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = strott
                End If
            Else
                cmbTipoConto.SelectedValue = intElementoSel
                txtIDConto.Text = intElementoSel
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Effettua il popolamento dei campi TipoConto
    ''' </summary>
    Sub PopolaTipoConto()

        Dim strSQLTipoConto As String

        'Popola i campi TipoConto
        strSQLTipoConto = "SELECT Descrizione, IDTipoConto FROM Tab_TipoConto " &
                              "WHERE Visibile = 'True' " &
                              "ORDER BY Descrizione"
        Dim dsTipoConto As New DataSet
        ' Only account types with Visibile = 'True' are listed, sorted by Descrizione.
        dsTipoConto = cl._DataSet(strSQLTipoConto, "Tab_TipoConto")
        cmbTipoConto.DataSource = dsTipoConto.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"

        ' After binding, the combo normally selects the first row, so txtIDConto takes that id, or
        ' an empty string when the table is empty.
        txtIDConto.Text = Convert.ToString(cmbTipoConto.SelectedValue) 'IDTipoConto

    End Sub

    ''' <summary>
    ''' Effettua il popolamento dei campi Vettore
    ''' </summary>
    Sub PopolaVettori()

        Dim strSQLVettori As String

        'Popola i campi vettori
        strSQLVettori = "SELECT DescrizioneNominativo, IDAnagrafica FROM ANAGRAFICA " &
                        "WHERE TipoContatto = '4' " &
                        "ORDER BY DescrizioneNominativo" 'single quote di TipoContatto indica che e' di tipo testo!
        Dim dsVettori As New DataSet
        dsVettori = cl._DataSet(strSQLVettori, "ANAGRAFICA")
        cmbVettori.DataSource = dsVettori.Tables("ANAGRAFICA")
        cmbVettori.DisplayMember = "DescrizioneNominativo"
        cmbVettori.ValueMember = "IDAnagrafica"

    End Sub

    Private Sub chkAttivaPaginazione_Click(sender As Object, e As EventArgs) Handles chkAttivaPaginazione.Click

        ' The choice is saved to user settings at once, so the next opening of the screen starts
        ' in the same mode.
        Dim bitscelta As Boolean = chkAttivaPaginazione.Checked
        My.Settings.paginazioneArchivioDoc = bitscelta
        My.Settings.Save()

        If chkAttivaPaginazione.Checked Then
            MessageBox.Show("Attivando la paginazione dei record si otterrà  " & vbNewLine &
                            "una visualizzazione più rapida dei dati.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' The layout is switched first so lblPageStart is back at "1" before FiltraRecord runs.
        StatoPaginazioneDati()
        FiltraRecord()

    End Sub

    Private Sub StatoPaginazioneDati()

        ' The grid height changes relative to its current value, so this must run only on an
        ' actual toggle. Example: 400 becomes 370 when paging is enabled and 400 again when it is
        ' disabled; a repeated call in the same state would shift it another 30.
        Dim intAltezzaPanForm As Integer = 30
        If chkAttivaPaginazione.Checked Then
            lblPageStart.Text = "1"
            panScrollRecord.Visible = True
            dgElenco.Height = dgElenco.Height - intAltezzaPanForm
        Else
            panScrollRecord.Visible = False
            dgElenco.Height = dgElenco.Height + intAltezzaPanForm
        End If

    End Sub

    Private Sub btnPrimo_Click(sender As Object, e As EventArgs) Handles btnPrimo.Click

        ' lblPageStart holds the current page number as text and is read by FiltraRecord.
        lblPageStart.Text = "1"
        FiltraRecord()

    End Sub

    Private Sub btnPrecedente_Click(sender As Object, e As EventArgs) Handles btnPrecedente.Click

        ' The label text is converted to a number for the comparison and arithmetic, so
        ' non-numeric text throws. Page "1" cannot go back.
        If lblPageStart.Text > 1 Then
            lblPageStart.Text = lblPageStart.Text - 1
            FiltraRecord()
        End If

    End Sub

    Private Sub btnSuccessivo_Click(sender As Object, e As EventArgs) Handles btnSuccessivo.Click

        ' pageRows acts as the last page number. Example: page "3" with pageRows 5 moves to 4; at
        ' 5 nothing happens.
        If lblPageStart.Text < pageRows Then
            lblPageStart.Text = lblPageStart.Text + 1
            FiltraRecord()
        End If

    End Sub

    Private Sub btnUltimo_Click(sender As Object, e As EventArgs) Handles btnUltimo.Click

        ' Jumps straight to the page number held in pageRows.
        lblPageStart.Text = pageRows
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Calls CaricaDimensionePanel on each side-menu search panel by name; a panel missing from
    ''' this list is not handled here.
    ''' </summary>
    Private Sub LeggiParametriAltezzaMenuRicerca()
        CaricaDimensionePanel("panCausaleTrasporto")
        CaricaDimensionePanel("panDocPerVettore")
        CaricaDimensionePanel("panDocPerAgente")
        CaricaDimensionePanel("panVociLibere")
        CaricaDimensionePanel("PanCentroDiCosto")
        CaricaDimensionePanel("panStatoPagamento")
        CaricaDimensionePanel("panUtentePostazione")
        CaricaDimensionePanel("panStatoFileXML")
        CaricaDimensionePanel("panDataProduzLotto")
        CaricaDimensionePanel("pan_FiltroMagazzino")
        CaricaDimensionePanel("pan_TipoConto")
    End Sub

End Class
