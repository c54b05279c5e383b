Partial Public Class Form_Documenti
    Inherits Form

#Region "DefinisciClienteFornitore"
    ''' <summary>
    ''' Fills the header from one of two sources. A nonzero intIDCliente reads that customer's
    ''' record and sets billing, delivery, agent, payment, price list, shipping and e-invoice fields
    ''' from it. A zero ID reloads the header from the saved document whose ID is in txtIDDoc. Both
    ''' paths end by loading the open items for the resulting customer.
    ''' </summary>
    Public Sub FiltraDatiCliente(intIDCliente As Integer)
        Dim dsAnagrafica As DataSet
        Dim intAssociato As Integer
        Dim intListinoAssociato As Integer
        Dim intPagamento As Integer
        Dim blnClientePA As Boolean
        Dim intIDDestinazPred As Integer
        Dim intIDVettore As Integer

        Dim strDescrizioneNominativo As String
        Dim strIndirizzo As String = ""
        Dim strCittà As String = ""
        Dim strCap As String = ""
        Dim strProvincia As String = ""

        Dim strCommCodiceNazioneISO As String
        Dim strCodiceStato As String
        Dim intIDIVA As Integer

        Dim strCodiceCentroDidcosto As String
        Dim intIDCentroDiCosto As Integer


        ' The zero branch converts txtIDDoc.Text with Convert.ToInt32, so it needs an integer
        ' there. Blank or non-numeric text throws a FormatException.
        If intIDCliente <> 0 Or intIDCliente <> 0 Then

            ' If the filter matches no record, the loop below does nothing, and every customer
            ' field keeps its previous content. Only the destination link is shown.
            dsAnagrafica = SQL_DSAnagrafica("AND IDAnagrafica = " & intIDCliente & "")

            lnkApriSkDestinatario.Visible = True
            ' Each row writes the same controls, so if the query returned several rows the last
            ' one would win.
            For y As Integer = 0 To dsAnagrafica.Tables(0).Rows.Count - 1
                ' A null agent ID and an agent ID of 0 are treated alike: both clear the agent
                ' fields. Any other value loads that agent.
                If dsAnagrafica.Tables(0).Rows(y)("IDAgenteAssociato") Is DBNull.Value Then
                    PulisciCampiAgente()
                Else
                    If dsAnagrafica.Tables(0).Rows(y)("IDAgenteAssociato") = 0 Then
                        PulisciCampiAgente()
                    Else
                        intAssociato = dsAnagrafica.Tables(0).Rows(y)("IDAgenteAssociato")
                        CaricaDatiAgente(intAssociato)
                    End If
                End If


                ' A null cost centre code clears cmbCentriDiCosto. A code is looked up by exact
                ' text in TabRifCodici, and the ID found becomes the combo's value.
                If dsAnagrafica.Tables(0).Rows(y)("CodCentroDiCosto") Is DBNull.Value Then
                    strCodiceCentroDidcosto = Nothing
                    cmbCentriDiCosto.Text = Nothing
                    cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
                Else
                    strCodiceCentroDidcosto = dsAnagrafica.Tables(0).Rows(y)("CodCentroDiCosto").ToString
                    intIDCentroDiCosto = cl._sqlScalar_int("SELECT ID FROM TabRifCodici WHERE Codice ='" & Apici(strCodiceCentroDidcosto) & "'", Nothing)
                    cmbCentriDiCosto.SelectedValue = intIDCentroDiCosto
                    cmbCentriDiCosto.SelectedValue = intIDCentroDiCosto ' again: under Mono a first set to an ID of no centre (an empty code) selects the bound list's first item
                End If


                ' The production-lot date option is shown and checked only when two things hold:
                ' the global setting returns True, and the customer's ModDataProdLotto is non-null
                ' and nonzero. Every other case hides and unchecks it.
                If _DataProdLottoUgualeADataDoc() Then
                    If dsAnagrafica.Tables(0).Rows(y)("ModDataProdLotto") Is DBNull.Value Then
                        opzDataProduzLotto.Visible = False
                        opzDataProduzLotto.Checked = False
                    Else
                        If dsAnagrafica.Tables(0).Rows(y)("ModDataProdLotto") = 0 Then
                            opzDataProduzLotto.Visible = False
                            opzDataProduzLotto.Checked = False
                        Else
                            opzDataProduzLotto.Visible = True
                            opzDataProduzLotto.Checked = True
                        End If
                    End If
                Else
                    opzDataProduzLotto.Checked = False
                    opzDataProduzLotto.Visible = False
                End If

                ' The suspended-VAT option applies only to document types 2 and 12. For those
                ' types a non-null IvaSospesa shows the box and checks it from the column. The
                ' split-payment label then follows the box's state.
                If intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Then
                    If dsAnagrafica.Tables(0).Rows(y)("IvaSospesa") Is DBNull.Value Then
                        opzIvaSospesa.Visible = False
                        opzIvaSospesa.Checked = False
                        lblSplitPayment.Visible = False
                    Else
                        opzIvaSospesa.Visible = True
                        opzIvaSospesa.Checked = dsAnagrafica.Tables(0).Rows(y)("IvaSospesa")
                    End If
                    If opzIvaSospesa.Checked Then
                        lblSplitPayment.Visible = True
                    Else
                        lblSplitPayment.Visible = False
                    End If
                Else
                    opzIvaSospesa.Visible = False
                    opzIvaSospesa.Checked = False
                    lblSplitPayment.Visible = False
                End If

                ' A null bitClientePA counts as a private customer, so the transmission format
                ' falls back to FPR12.
                If dsAnagrafica.Tables(0).Rows(y)("bitClientePA") Is DBNull.Value Then
                    blnClientePA = False
                Else
                    blnClientePA = dsAnagrafica.Tables(0).Rows(y)("bitClientePA")
                End If
                If blnClientePA Then
                    cmbFormatoTrasmissione.Text = "FPA12"
                Else
                    cmbFormatoTrasmissione.Text = "FPR12"
                End If
                ' This reads opzIvaSospesa.Checked, so it must stay after the block above that
                ' sets the box. Outside types 2 and 12 the box is always unchecked, so index 1 is
                ' always chosen there.
                If opzIvaSospesa.Checked Then
                    cmbEsigibilitàIVA.SelectedIndex = 3
                Else
                    cmbEsigibilitàIVA.SelectedIndex = 1
                End If
                strDescrizioneNominativo = dsAnagrafica.Tables(0).Rows(y)("DescrizioneNominativo").ToString
                txtNomInModifica.Text = Trim(strDescrizioneNominativo)
                txtIDAnagrafica.Text = intIDCliente
                If dsAnagrafica.Tables(0).Rows(y)("IDCodiceIVA") Is DBNull.Value Then
                Else
                    intIDIVA = dsAnagrafica.Tables(0).Rows(y)("IDCodiceIVA")
                End If
                ' A customer with no price list gets list 1.
                If dsAnagrafica.Tables(0).Rows(y)("Listino") Is DBNull.Value Then
                    intListinoAssociato = 1
                    cmbListino.SelectedValue = intListinoAssociato
                Else
                    intListinoAssociato = dsAnagrafica.Tables(0).Rows(y)("Listino")
                    cmbListino.SelectedValue = intListinoAssociato
                End If
                ' A null payment method and a payment method of 0 both fall back to the default
                ' from SQL_Predefinto_InTabModalitaPagamento. The bank selection below then uses
                ' the final value, not the raw column.
                If dsAnagrafica.Tables(0).Rows(y)("IDModPagamento") Is DBNull.Value Then
                    intPagamento = SQL_Predefinto_InTabModalitaPagamento()
                    cmbPagamento.SelectedValue = intPagamento
                Else
                    intPagamento = dsAnagrafica.Tables(0).Rows(y)("IDModPagamento")
                    If intPagamento = 0 Then
                        intPagamento = SQL_Predefinto_InTabModalitaPagamento()
                    End If
                    cmbPagamento.SelectedValue = intPagamento
                End If

                SelezionaBancaAssociataModalità(intPagamento)


                ' GESTIONE DA MODELLO PER DECIDERE DI POPOLARE O MENO
                If dsAnagrafica.Tables(0).Rows(y)("IDSpedizionaAMezzo") Is DBNull.Value Then
                    ' With no shipping ID, the combo text comes from _VisStatoCampoTesto, keyed by
                    ' the control name and this form's Name.
                    cmbAMezzo.Text = _VisStatoCampoTesto("cmbAMezzo", Name)
                Else
                    cmbAMezzo.SelectedValue = Convert.ToInt32(dsAnagrafica.Tables(0).Rows(y)("IDSpedizionaAMezzo"))
                    ' GESTIONE DA MODELLO PER DECIDERE DI POPOLARE O MENO
                    If cmbAMezzo.SelectedValue = Nothing Then
                        cmbAMezzo.Text = _VisStatoCampoTesto("cmbAMezzo", Name)
                    End If
                End If

                ' GESTIONE DA MODELLO PER DECIDERE DI POPOLARE O MENO
                If dsAnagrafica.Tables(0).Rows(y)("IDPorto") Is DBNull.Value Then
                    cmbPorto.Text = _VisStatoCampoTesto("cmbPorto", Name)
                Else
                    cmbPorto.SelectedValue = Convert.ToInt32(dsAnagrafica.Tables(0).Rows(y)("IDPorto"))
                    ' GESTIONE DA MODELLO PER DECIDERE DI POPOLARE O MENO
                    If cmbPorto.SelectedValue = Nothing Then
                        cmbPorto.Text = _VisStatoCampoTesto("cmbPorto", Name)
                    End If
                End If

                ' With no carrier, the carrier name and address fields are cleared. Otherwise
                ' CaricaDatiVettore fills them from the carrier ID.
                If dsAnagrafica.Tables(0).Rows(y)("IDVettore") Is DBNull.Value Then
                    intIDVettore = Nothing
                    txtVettore.Text = Nothing
                    txtIndirizzoVettore.Clear()
                    txtComuneVettore.Clear()
                    txtCapVettore.Clear()
                    txtProvinciaVettore.Clear()
                Else
                    intIDVettore = dsAnagrafica.Tables(0).Rows(y)("IDVettore")
                    CaricaDatiVettore(intIDVettore)
                End If


                ' The discount is shown with the number of decimals the totals use. For example, a
                ' Sconto of 5 with 2 decimals becomes 5,00 under an Italian culture, since
                ' FormatNumber follows the current culture.
                txtScontoTot.Text = FormatNumber(dsAnagrafica.Tables(0).Rows(y)("Sconto"), SQL_intNumDecTotDoc())

                ' The billing address is kept in locals so the delivery block below can copy it
                ' when no separate destination applies.
                strIndirizzo = dsAnagrafica.Tables(0).Rows(y)("Indirizzo").ToString
                strCittà = dsAnagrafica.Tables(0).Rows(y)("Città").ToString
                strProvincia = dsAnagrafica.Tables(0).Rows(y)("Provincia").ToString
                strCap = dsAnagrafica.Tables(0).Rows(y)("Cap").ToString
                txtIDTipologiaSoggetto.Text = dsAnagrafica.Tables(0).Rows(y)("IDTipologia")
                txtTipoContatto.Text = dsAnagrafica.Tables(0).Rows(y)("TipoContatto").ToString
                txtRagSoc_D.Text = strDescrizioneNominativo
                txtIndirizzo_D.Text = dsAnagrafica.Tables(0).Rows(y)("Indirizzo").ToString
                txtCittà_D.Text = dsAnagrafica.Tables(0).Rows(y)("Città").ToString
                txtProvincia_D.Text = dsAnagrafica.Tables(0).Rows(y)("Provincia").ToString
                txtCap_D.Text = dsAnagrafica.Tables(0).Rows(y)("Cap").ToString
                cmbNazione_D.Text = dsAnagrafica.Tables(0).Rows(y)("Nazione").ToString
                txtPIVA_D.Text = dsAnagrafica.Tables(0).Rows(y)("Piva").ToString
                txtCF_D.Text = dsAnagrafica.Tables(0).Rows(y)("CodiceFiscale").ToString

                ' The ISO code is found by matching the trimmed nation description exactly against
                ' Tab_CodiciISOStati. A description that is spelled differently finds no row.
                strCommCodiceNazioneISO = Trim(cmbNazione_D.Text)
                strCodiceStato = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE Descrizione ='" & Apici(strCommCodiceNazioneISO) & "'"))
                txtCodNazione_Committente.Text = strCodiceStato
                txtCodiceDestinatario.Text = dsAnagrafica.Tables(0).Rows(y)("CodUfficioPA").ToString
                txtPEC.Text = dsAnagrafica.Tables(0).Rows(y)("PEC").ToString

                ' A null default destination is treated as 0, which means "deliver to the billing
                ' address". In that case the customer's own Codice fills
                ' txtCodNominativoCommittente.
                If dsAnagrafica.Tables(0).Rows(y)("IDDestinazionePred") Is DBNull.Value Then
                    intIDDestinazPred = 0
                Else
                    intIDDestinazPred = dsAnagrafica.Tables(0).Rows(y)("IDDestinazionePred")
                End If
                If intIDDestinazPred = 0 Then
                    txtRagSociale_D2.Text = strDescrizioneNominativo
                    txtIndirizzo_D2.Text = strIndirizzo
                    txtCittà_D2.Text = strCittà
                    txtProvincia_D2.Text = strProvincia
                    txtCap_D2.Text = strCap
                    cmbNazione_D2.Text = dsAnagrafica.Tables(0).Rows(y)("Nazione").ToString
                    txtCodNominativoCommittente.Text = dsAnagrafica.Tables(0).Rows(y)("Codice").ToString
                Else
                    ' The existence check counts destinations by customer, but the load filters by
                    ' the destination ID. If that ID matches no row, the inner loop runs zero
                    ' times and the delivery fields keep whatever they held before.
                    If SQL_ContRecInDestinazioneMerce("WHERE IDAnagrafica = " & intIDCliente & "") <> 0 Then
                        Dim dscommDestinazione As DataSet
                        dscommDestinazione = SQL_DSDestinazioneMerce("WHERE IDDestinazione = " & intIDDestinazPred & "", "Order by SocietàCL2")
                        For y1 As Integer = 0 To dscommDestinazione.Tables(0).Rows.Count - 1
                            txtRagSociale_D2.Text = dscommDestinazione.Tables(0).Rows(y1)("SocietàCL2").ToString
                            txtIndirizzo_D2.Text = dscommDestinazione.Tables(0).Rows(y1)("Indirizzo2").ToString
                            txtCittà_D2.Text = dscommDestinazione.Tables(0).Rows(y1)("Città2").ToString
                            txtProvincia_D2.Text = dscommDestinazione.Tables(0).Rows(y1)("Provincia2").ToString
                            txtCap_D2.Text = dscommDestinazione.Tables(0).Rows(y1)("CAP2").ToString
                            cmbNazione_D2.Text = dscommDestinazione.Tables(0).Rows(y1)("Nazione2").ToString
                            txtCodNominativoCommittente.Text = dscommDestinazione.Tables(0).Rows(y1)("CodNominativo").ToString
                        Next
                    Else
                        ' The customer has no destinations at all, so billing data is copied.
                        ' Unlike the zero-ID case, the committente code is left empty.
                        txtRagSociale_D2.Text = strDescrizioneNominativo
                        txtIndirizzo_D2.Text = strIndirizzo
                        txtCittà_D2.Text = strCittà
                        txtProvincia_D2.Text = strProvincia
                        txtCap_D2.Text = strCap
                        cmbNazione_D2.Text = dsAnagrafica.Tables(0).Rows(y)("Nazione").ToString
                        txtCodNominativoCommittente.Text = Nothing
                    End If
                End If
            Next
            lnkApriSkDestinatario.Visible = True
        Else
            ' PulisciCampiCliente resets the form-level intIDCliente. The parameter of the same
            ' name shadows that field here, so the parameter keeps its value until it is
            ' reassigned below.
            PulisciCampiCliente()
            Dim IDDoc As Integer
            IDDoc = Convert.ToInt32(txtIDDoc.Text)
            Dim sqlFatt = "SELECT * FROM TabDocumenti WHERE IDDocumento = " & IDDoc & ""
            Dim dsFatt As New DataSet
            dsFatt = cl._DataSet(sqlFatt, "TabDocumenti")
            For Y = 0 To dsFatt.Tables(0).Rows.Count - 1
                txtIDDoc.Text = IDDoc
                txtNomInModifica.Text = Trim(dsFatt.Tables(0).Rows(Y)("RagSociale_Nominativo"))
                ' Reassigning the parameter makes FiltraPartiteAperte at the end use the
                ' document's customer rather than the 0 that was passed in.
                intIDCliente = dsFatt.Tables(0).Rows(Y)("IDAnagrafica")
                txtIDAnagrafica.Text = intIDCliente
                ' When reloading a document, the price list comes from _ListinoPredefCasseVBanco,
                ' not from any customer record.
                intListinoAssociato = _ListinoPredefCasseVBanco()
                cmbListino.SelectedValue = intListinoAssociato

                txtRagSoc_D.Text = dsFatt.Tables(0).Rows(Y)("RagSociale_Nominativo").ToString
                txtIndirizzo_D.Text = dsFatt.Tables(0).Rows(Y)("Indirizzo").ToString
                txtCittà_D.Text = dsFatt.Tables(0).Rows(Y)("Città").ToString
                txtProvincia_D.Text = dsFatt.Tables(0).Rows(Y)("Provincia").ToString
                txtCap_D.Text = dsFatt.Tables(0).Rows(Y)("Cap").ToString
                cmbNazione_D.Text = dsFatt.Tables(0).Rows(Y)("Nazione").ToString
                txtPIVA_D.Text = dsFatt.Tables(0).Rows(Y)("Piva").ToString
                txtCF_D.Text = dsFatt.Tables(0).Rows(Y)("CodiceFiscale").ToString
                ' Name, address, city and province of the delivery address become an empty string
                ' when the column is null or zero-length. Cap_D2 and Nazione_D2 below are checked
                ' only for null.
                If dsFatt.Tables(0).Rows(Y)("Denominazione_D2") Is DBNull.Value OrElse Len2(dsFatt.Tables(0).Rows(Y)("Denominazione_D2")) = 0 Then
                    txtRagSociale_D2.Text = ""
                Else
                    txtRagSociale_D2.Text = dsFatt.Tables(0).Rows(Y)("Denominazione_D2")
                End If
                If dsFatt.Tables(0).Rows(Y)("Indirizzo_D2") Is DBNull.Value OrElse Len2(dsFatt.Tables(0).Rows(Y)("Indirizzo_D2")) = 0 Then
                    txtIndirizzo_D2.Text = ""
                Else
                    txtIndirizzo_D2.Text = dsFatt.Tables(0).Rows(Y)("Indirizzo_D2")
                End If
                If dsFatt.Tables(0).Rows(Y)("Città_D2") Is DBNull.Value OrElse Len2(dsFatt.Tables(0).Rows(Y)("Città_D2")) = 0 Then
                    txtCittà_D2.Text = ""
                Else
                    txtCittà_D2.Text = dsFatt.Tables(0).Rows(Y)("Città_D2")
                End If
                If dsFatt.Tables(0).Rows(Y)("Provincia_D2") Is DBNull.Value OrElse Len2(dsFatt.Tables(0).Rows(Y)("Provincia_D2")) = 0 Then
                    txtProvincia_D2.Text = ""
                Else
                    txtProvincia_D2.Text = dsFatt.Tables(0).Rows(Y)("Provincia_D2")
                End If
                If dsFatt.Tables(0).Rows(Y)("Cap_D2") IsNot DBNull.Value Then
                    txtCap_D2.Text = dsFatt.Tables(0).Rows(Y)("Cap_D2")
                Else
                    txtCap_D2.Text = ""
                End If
                If dsFatt.Tables(0).Rows(Y)("Nazione_D2") IsNot DBNull.Value Then
                    cmbNazione_D2.Text = dsFatt.Tables(0).Rows(Y)("Nazione_D2")
                Else
                    cmbNazione_D2.Text = Nothing
                End If


            Next
        End If
        ' This runs after either branch. In the document branch it receives the IDAnagrafica read
        ' from TabDocumenti; if that query returned no row it receives 0.
        FiltraPartiteAperte(intIDCliente, False)


    End Sub
#End Region


#Region "btnAggIntesta"
    ''' <summary>
    ''' The four lookup buttons share one pattern. The shared intElementoSel is reset, the current
    ''' text is remembered, and the lookup form is opened. The combo is then refilled, and finally
    ''' either the ID picked there is selected or the old text is put back. Any exception is caught
    ''' and its message shown.
    ''' </summary>
    Private Sub btnAMezzo_Click(sender As Object, e As EventArgs) Handles btnAMezzo.Click
        Try
            ' The reset is needed because intElementoSel is a shared field. A value left over from
            ' an earlier lookup would otherwise be taken as a new pick.
            intElementoSel = 0
            Dim strElemento As String = cmbAMezzo.Text
            AperturaForm.visSpedizioneAMezzo()
            ' Refilling comes before the selection so that entries added in the lookup form can be
            ' selected. The text was saved first because refilling the combo can change it.
            PopolaCmbAMezzo()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                ' If the lookup form left intElementoSel at 0, the previous text is restored. An
                ' empty previous text becomes Nothing.
                If Len2(strElemento) = 0 Then
                    cmbAMezzo.Text = Nothing
                Else
                    cmbAMezzo.Text = strElemento
                End If
            Else
                cmbAMezzo.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the shipping button, for the document reason, using AperturaForm.visCausale
    ''' and PopolaCmbCausale.
    ''' </summary>
    Private Sub btnCausale_Click(sender As Object, e As EventArgs) Handles btnCausale.Click
        Try
            intElementoSel = 0
            Dim strElemento As String = cmbCausale.Text
            AperturaForm.visCausale()
            PopolaCmbCausale()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strElemento) = 0 Then
                    cmbCausale.Text = Nothing
                Else
                    cmbCausale.Text = strElemento
                End If
            Else
                cmbCausale.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the port combo. An ID picked in the port lookup replaces any text set
    ''' earlier by FiltraDatiCliente.
    ''' </summary>
    Private Sub btnPorto_Click(sender As Object, e As EventArgs) Handles btnPorto.Click
        Try
            intElementoSel = 0
            Dim strElemento As String = cmbPorto.Text
            AperturaForm.visPorto()
            PopolaCmbPorto()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strElemento) = 0 Then
                    cmbPorto.Text = Nothing
                Else
                    cmbPorto.Text = strElemento
                End If
            Else
                cmbPorto.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the appearance-of-goods combo.
    ''' </summary>
    Private Sub btnAspetto_Click(sender As Object, e As EventArgs) Handles btnAspetto.Click
        Try
            intElementoSel = 0
            Dim strElemento As String = cmbAspetto.Text
            AperturaForm.visAspettoBeni()
            PopolaCmbAspetto()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strElemento) = 0 Then
                    cmbAspetto.Text = Nothing
                Else
                    cmbAspetto.Text = strElemento
                End If
            Else
                cmbAspetto.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
#End Region

#Region "btnNote"
    ''' <summary>
    ''' The notes dialog reports the chosen note's ID through intElementoSel. That ID is turned into
    ''' text by SQL_FiltraInTabNoteDocumento, and the text replaces the whole notes box rather than
    ''' being appended.
    ''' </summary>
    Private Sub btnNoteDoc_Click(sender As Object, e As EventArgs) Handles btnNoteDoc.Click
        Try
            intElementoSel = 0
            Dim strCampo As String
            ' The saved text is trimmed, so cancelling the dialog also trims away spaces the user
            ' had typed at either end.
            Dim strElemento As String = Trim(txtNoteGeneriche.Text)
            DlgNoteDocumenti.ShowDialog()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strElemento) = 0 Then
                    txtNoteGeneriche.Text = Nothing
                Else
                    txtNoteGeneriche.Text = strElemento
                End If
            Else
                strCampo = SQL_FiltraInTabNoteDocumento(intElementoSel)
                txtNoteGeneriche.Text = Trim(strCampo)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the document notes, but for the footer-notes combo, with the text resolved by
    ''' SQL_FiltraInTabNotePieDiPagina.
    ''' </summary>
    Private Sub btnNotePièDiPagina_Click(sender As Object, e As EventArgs) Handles btnNotePièDiPagina.Click
        Try
            intElementoSel = 0
            Dim strCampo As String
            Dim strElemento As String = Trim(cmbNotePieDiPagina.Text)
            DlgNotePieDiPagina.ShowDialog()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strElemento) = 0 Then
                    cmbNotePieDiPagina.Text = Nothing
                Else
                    cmbNotePieDiPagina.Text = strElemento
                End If
            Else
                strCampo = SQL_FiltraInTabNotePieDiPagina(intElementoSel)
                cmbNotePieDiPagina.Text = Trim(strCampo)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "btnNavigazione"
    ''' <summary>
    ''' The user is asked to confirm discarding only when Registra is True and the grid already
    ''' holds rows. Answering No leaves the current document untouched; every other case starts a
    ''' new one at once.
    ''' </summary>
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click

        If Registra Then
            If dgDettagli.Rows.Count > 0 Then
                Dim Scelta As DialogResult = MessageBox.Show("Attenzione documento non salvato! Vuoi annullare il documento in corso?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Scelta = DialogResult.Yes Then
                    NuovoDocumento()
                Else
                    Exit Sub
                End If
            Else
                NuovoDocumento()
            End If
        Else
            NuovoDocumento()
        End If

    End Sub


#End Region

#Region "btnArticoli"

    ''' <summary>
    ''' intIDIndice must be a valid row index of dgDettagli, or the Item lookup throws.
    ''' </summary>
    Public Sub SelezionaRigaInserita(intIDIndice As Integer)
        dgDettagli.Item(nCol_Descrizione, intIDIndice).Selected = True
        dgDettagli.Rows(intIDIndice).Selected = True
    End Sub

    Private Sub btnArticoli_Click(sender As Object, e As EventArgs) Handles btnArticoli.Click

        InserisciArticoli()
        btnArticoli.Focus()
    End Sub

    ''' <summary>
    ''' Does nothing until VerificaInserimentoNominativo returns True. CollectionArtInDoc is cleared
    ''' first, so that AggiornaDataGrid later sees only the articles picked in this selection.
    ''' </summary>
    Public Sub InserisciArticoli()
        If VerificaInserimentoNominativo() Then
            CollectionArtInDoc.Clear()

            ' Type 14 opens the selector with price list 0 and customer 0, so no customer or list
            ' data is passed.
            If intTipoDocumento = eTipoDoc.DocumentoDiTrasportoFornitore Then
                AperturaForm.visArtInSelArt(Me, intTipoDocumento, opzInsPrzIvato.Checked, 0, Nothing, Nothing, 0)
            Else
                Dim intIDAnag As Integer
                Dim intIDListino As Integer
                ' An empty customer ID is sent as 0. The price list comes from the combo, and a
                ' SelectedValue of Nothing converts to 0.
                If Len2(txtIDAnagrafica.Text) = 0 Then
                    intIDAnag = 0
                Else
                    intIDAnag = Convert.ToInt32(txtIDAnagrafica.Text)
                End If

                intIDListino = Convert.ToInt32(cmbListino.SelectedValue)
                AperturaForm.visArtInSelArt(Me, intTipoDocumento, opzInsPrzIvato.Checked, intIDListino, Nothing, Nothing, intIDAnag)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the ID in the form-level intIDArticolo. An ID of 0 is ignored, while any other ID
    ''' goes through VerificaTipologiaArt once with the given quantity and warehouse.
    ''' </summary>
    Public Sub InsArticoloSelezionato(QtaInsArticolo As Single, intIDMag As Integer, intIDArt As Integer)
        intIDArticolo = intIDArt

        If intIDArticolo = 0 Or intIDArticolo = 0 Then
        Else
            VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)
        End If
    End Sub

    ''' <summary>
    ''' With an empty CollectionArtInDoc, only intIDArt is inserted. Otherwise each collected ID is
    ''' inserted with the same quantity and warehouse, and intIDArt serves only for the zero check.
    ''' For example, a collection holding 7 and 9 inserts both articles, and intIDArticolo ends as
    ''' 9.
    ''' </summary>
    Public Sub AggiornaDataGrid(QtaInsArticolo As Single, intIDMag As Integer, intIDArt As Integer)
        intIDArticolo = intIDArt
        If intIDArticolo = 0 Or intIDArticolo = 0 Then
        Else
            If CollectionArtInDoc.Count = 0 Then
                VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)
            Else
                For Each obj In CollectionArtInDoc
                    intIDArticolo = obj
                    VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)
                Next
            End If
        End If


    End Sub

#End Region

#Region "btnEliminaRiga"
    ''' <summary>
    ''' CalcNumColli runs after EliminaRiga even when the user declines the deletion or the grid is
    ''' empty.
    ''' </summary>
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        EliminaRiga()
        CalcNumColli()
    End Sub

    ''' <summary>
    ''' The row to delete is taken from the grid's current cell and must be confirmed. After
    ''' removal, totals are recomputed, and the payment installments are handled according to what
    ''' remains. Exceptions are caught and discarded.
    ''' </summary>
    Public Sub EliminaRiga()
        Try
            If dgDettagli.RowCount = 0 Then Exit Sub
            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If
            Dim intRiga As Integer = dgDettagli.CurrentCell.RowIndex
            dgDettagli(nCol_Descrizione, intRiga).Selected = True
            dgDettagli.CurrentRow.Selected = True

            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
            Else
                If dgDettagli.CurrentRow.Selected = False Then
                    MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Else
                    Dim Scelta As DialogResult = MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Scelta = DialogResult.Yes Then
                        dgDettagli.Rows.RemoveAt(intRiga)
                        ' Clearing the installments when the last row goes means the next test
                        ' always takes the zero-installment path for an empty document.
                        If dgDettagli.RowCount = 0 Then
                            dgRatePagamenti.Rows.Clear()
                        End If
                        ' With installments still present and Registra True, they are rebuilt
                        ' through InserisciRateInCollection(False, False) rather than only
                        ' rebalanced by RicalcolaSaldoPagamenti.
                        If dgRatePagamenti.RowCount = 0 Then
                            CalcoloTotali()

                            RicalcolaSaldoPagamenti()
                        Else
                            CalcoloTotali()
                            If Registra = True Then
                                InserisciRateInCollection(False, False)
                            Else
                                RicalcolaSaldoPagamenti()
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "btnAnnullaAnagrafica"
    ''' <summary>
    ''' Resets the form-level customer ID and the name box, then clears the remaining customer
    ''' fields.
    ''' </summary>
    Private Sub LinkAnnulla_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try
            intIDCliente = 0
            txtNomInModifica.Text = Nothing
            PulisciCampiCliente()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clears the billing fields and the e-invoice code, PEC and nation code. The delivery name is
    ''' set to IDEM and the rest of the delivery address is emptied. cmbNazione_D, the price list
    ''' and the payment method are not touched. Assigning Nothing to the Integer intIDCliente stores
    ''' 0.
    ''' </summary>
    Public Sub PulisciCampiCliente()
        txtIDAnagrafica.Text = Nothing
        txtIDTipologiaSoggetto.Text = Nothing
        txtTipoContatto.Text = Nothing
        txtRagSoc_D.Text = Nothing
        txtIndirizzo_D.Text = Nothing
        txtCittà_D.Text = Nothing
        txtProvincia_D.Text = Nothing
        txtCap_D.Text = Nothing
        txtPIVA_D.Text = Nothing
        txtCF_D.Text = Nothing

        txtRagSociale_D2.Text = "IDEM"
        txtIndirizzo_D2.Text = Nothing
        txtCittà_D2.Text = Nothing
        txtProvincia_D2.Text = Nothing
        txtCap_D2.Text = Nothing
        txtCodNazione_Committente.Text = Nothing
        txtCodiceDestinatario.Text = Nothing
        txtPEC.Text = Nothing

        cmbNazione_D2.Text = Nothing
        intIDCliente = Nothing
        lnkApriSkDestinatario.Visible = False
    End Sub
#End Region


#Region "btnInserimentoArticolo"
    ''' <summary>
    ''' Needs VerificaInserimentoNominativo to pass. txtIDAnagrafica is then converted directly, so
    ''' it must hold an integer. An empty txtIDDoc sends document ID 0.
    ''' </summary>
    Private Sub btnInsManuale_Click(sender As Object, e As EventArgs) Handles btnInsManuale.Click
        If VerificaInserimentoNominativo() = False Then
        Else
            Dim intIDAnag As Integer
            Dim intIdDoc As Integer
            intIDAnag = Convert.ToInt32(txtIDAnagrafica.Text)
            If Len2(txtIDDoc.Text) = 0 Then
                intIdDoc = 0 '' Nuovo documento
            Else
                intIdDoc = Convert.ToInt32(txtIDDoc.Text) '' il documento è già stato inserito
            End If
            ' The document date and year are refreshed from the date picker, and
            ' _PROVV_IMPOST_IN_TABELLA is set to True. Both happen before the free-insert form
            ' opens.
            DataDocumento = DataDoc.Value.Date
            intAnnoDocumento = CInt(DataDocumento.Year)
            _PROVV_IMPOST_IN_TABELLA = True
            AperturaForm.InsLiberoArticoli(Me, intIdDoc, intTipoDocumento, "Ricavo", intIDAnag, intAnnoDocumento)
        End If

    End Sub

    ''' <summary>
    ''' Opens the customer's article list modally, owned by this form, after loading it for the
    ''' customer in txtIDAnagrafica. It is also given the active document type and strTipoFatt as
    ''' its document code.
    ''' </summary>
    Private Sub btnArticoliCLiente_Click(sender As Object, e As EventArgs) Handles btnArticoliCLiente.Click
        If VerificaInserimentoNominativo() = False Then
        Else
            Dim chiamante As New ElencoArtPerCLiente With {.Owner = Me}
            chiamante.caricaDati(Convert.ToInt32(txtIDAnagrafica.Text))
            chiamante.TipoDocAttivo(intTipoDocumento)
            chiamante._CodiceDocumento = strTipoFatt
            chiamante.ShowDialog()
        End If
    End Sub
#End Region

End Class
