Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one of two flows, chosen by opzOrdineCliente. The first registers a single type 5
    ''' document for the owner's customer from all ticked rows. The second registers one type 4
    ''' document for each distinct reference supplier. The form closes at the end, unless the
    ''' supplier check stops the run early.
    ''' </summary>
    Private Sub btnConferma_Click(sender As System.Object, e As System.EventArgs) Handles btnConferma.Click
        ' Holds the grid row indexes of the ticked rows. These go to the detail writer and, when
        ' the owner is VBTouch_Screen, back to the owner as well.
        Dim righeSelezionate As Collection = New Collection
        ' Holds the Col_nPos values of the same ticked rows, in the same order. They are handed
        ' back to Form_Documenti so it can locate its own rows.
        Dim righeSelezionate_nPos As Collection = New Collection
        Dim i As Integer

        If opzOrdineCliente.Checked = True Then '******************************************* Se la produzione ordine è sul cliente
            intTipoDocumento = TipoDoc.Ordine_A_CLIENTE
            strNomeDocumento = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)

            Dim n_Pos As Integer

            '***************************** Ridimensiono e raggruppo le righe selezionate in base all'articolo ed alla data di consegna
            For i = 0 To dgDettagli.RowCount - 1 ' Escludo righe già inserite

                If dgDettagli.Item("Col_SelezionaInDg", i).Value = True Then
                    n_Pos = dgDettagli.Item("Col_nPos", i).Value  ' ATTENZIONE questa mi è servita per reperire la riga effettiva da eliminare del documento di provenienza (rappresenta l'effettiva posizione della riga in griglia)

                    ' Both collections are filled in the same step, so item n of one always
                    ' belongs to the same grid row as item n of the other.
                    righeSelezionate_nPos.Add(n_Pos)
                    righeSelezionate.Add(i)
                End If

            Next

            ' Runs before registration in this branch, and in the supplier branch it runs again
            ' before each supplier's order.
            CalcoloTotali()

            ' The wait cursor and the Attendere window cover only the registration call. Both are
            ' reset before the confirmation message and any printing.
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            ' The owner check picks the registration routine matching the owner type. If no row is
            ' ticked, both collections are empty and the registration still runs with no rows.
            If FormPadre = "Form_Documenti" Then
                RegistraNuovoDoc_FormDocumenti(righeSelezionate, 0, intTipoDocumento)
            ElseIf FormPadre = "VBTouch_Screen" Then
                RegistraNuovoDoc_VBTouch_Screen(righeSelezionate, 0, intTipoDocumento)
            End If
            Me.Cursor = Cursors.Default
            Attendere.Close()

            MessageBox.Show("L'ordine è stato registrato correttamente.")

            ' Printing is offered only for the customer order. It relies on intIDDocumentoOrdine,
            ' which the registration call just set, so it must stay after registration.
            If chkStampaOrdineDopoCrezione.Checked = True Then
                Dim visualControllo As Integer = 0 ' StampaSenzaControllo...
                Dim mostraPrezzoIVA As Boolean = chkStampaPrezziIvati.Checked

                ' The preview path passes the order id to StampaDoc and shows it modally.
                ' Otherwise the id is wrapped in a one-item Collection and handed to the printer
                ' chooser.
                If opzMostraAnteprimaOrdine.Checked = True Then
                    If intTipoDocumento = TipoDoc.Ordine_A_CLIENTE Then
                        Dim NewSchedaDoc As New StampaDoc

                        NewSchedaDoc.StampaDocumento(intIDDocumentoOrdine, "", mostraPrezzoIVA, visualControllo, intTipoDocumento, Nothing, True, 0)

                        NewSchedaDoc.ShowDialog()
                    End If

                Else
                    If intTipoDocumento = TipoDoc.Ordine_A_CLIENTE Then
                        Dim documenti As Object = New Collection From {intIDDocumentoOrdine}
                        AperturaForm.ApriSceltaStampante(Me, intTipoDocumento, documenti, visualControllo)
                    End If
                End If
            End If


            ' The owner decides whether to remove the chosen rows. Form_Documenti receives the
            ' Col_nPos values, while VBTouch_Screen receives grid indexes, so the two collections
            ' cannot be swapped.
            If FormPadre = "Form_Documenti" Then ' Natura del form chiamante
                DirectCast(Owner, Form_Documenti).ConfermaCreazioneOrdine(chkEliminaArtSottoscDalDocVendita.Checked, righeSelezionate_nPos)  ' NATURA DEL DOCUMENTO CHIAMANTE


            ElseIf FormPadre = "VBTouch_Screen" Then ' Natura del form chiamante

                DirectCast(Owner, VBTouch_Screen).ConfermaCreazioneOrdine(chkEliminaArtSottoscDalDocVendita.Checked, righeSelezionate)  ' NATURA DEL DOCUMENTO CHIAMANTE
            End If

        Else ' ************* Se la produzione ordine è sui fornitori inserisco solo secondo raggruppamento per fornitori
            ' From here on both Registra routines read intTipoDocumento as 4, which selects the
            ' numbering series and the saved document type.
            intTipoDocumento = TipoDoc.Ordine_A_FORNITORE
            strNomeDocumento = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)

            ' Collects the distinct supplier ids of the ticked rows in first-seen order, each
            ' stored under its own id as the key.
            Dim articoliPerFornitore As Collection = New Collection
            articoliPerFornitore.Clear()
            ' Becomes True as soon as any ticked row has supplier 0. Scanning continues, so every
            ' such row gets highlighted, not just the first.
            Dim rigaNonEvasa As Boolean = False


            '***************************** Ridimensiono e raggruppo le righe selezionate in base all'articolo ed alla data di consegna
            For i = 0 To dgDettagli.RowCount - 1 ' Escludo righe già inserite

                If dgDettagli.Item("Col_SelezionaInDg", i).Value = True Then
                    Dim IdFornitore As Integer = dgDettagli.Item("IdFornRiferimento", i).Value

                    If IdFornitore = 0 Then '***************** Raccolgo le righe senza fornitori di riferimenti per non evaderle.... invio un messaggio però per informare l'utente del problema
                        rigaNonEvasa = True
                        dgDettagli.Rows.Item(i).Selected = True

                    Else '****************** Se il fornitore di riferimento è valido.... ne raccolgo gli ID-Fornitore in una collection
                        ' Contains looks the id up as a key. Adding an existing key would throw an
                        ' ArgumentException, so this check keeps exactly one entry per supplier.
                        ' Example: ticked rows with suppliers 7, 3, 7 give the collection {7, 3}.
                        If articoliPerFornitore.Contains(IdFornitore) = False Then
                            articoliPerFornitore.Add(IdFornitore, IdFornitore)
                        End If

                    End If

                End If

            Next
            ' This check runs before anything is saved, so a single ticked row without a supplier
            ' blocks every order. Exit Sub skips Close, so the form stays open with the offending
            ' rows highlighted for correction.
            If rigaNonEvasa = True Then
                MessageBox.Show("Selezionare un fornitore valido per poter effettuare l'ordine!", "Attenzione!")
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()
            ' ************* Per ogni fornitore di riferimento raccolto vado a registrare il relativo ordine
            Dim ColFornRif As Collection = New Collection
            Dim IdFornitoreSelezionato As Object

            For Each IdFornitoreSelezionato In articoliPerFornitore


                ' Each Collection item is an Object. It is converted to an Integer so it can be
                ' compared with the grid cells and passed on as the supplier id.
                Dim IdForAsPrimaKey_Intero As Integer = Convert.ToUInt32(IdFornitoreSelezionato)  ' Su qs variabile converto in dato Integer e non intero l'ID (siccome ha dimensione superiore)


                ' Rescans the whole grid for each supplier. Continuing the example: supplier 7
                ' collects rows 0 and 2, supplier 3 collects row 1, and two separate orders are
                ' registered.
                For k As Integer = 0 To dgDettagli.RowCount - 1 ' Escludo righe già inserite

                    If dgDettagli.Item("Col_SelezionaInDg", k).Value = True And dgDettagli.Item("IdFornRiferimento", k).Value = IdForAsPrimaKey_Intero Then
                        ColFornRif.Add(k)
                    End If

                Next
                CalcoloTotali()

                ' Unlike the customer branch, this branch also accepts "Form_SituazioniScorte" as
                ' the owner type.
                If FormPadre = "Form_Documenti" Then
                    RegistraNuovoDoc_FormDocumenti(ColFornRif, IdForAsPrimaKey_Intero, intTipoDocumento) ' CREAZIONE DELL ORDINE A FORNITORE

                ElseIf FormPadre = "VBTouch_Screen" Then
                    RegistraNuovoDoc_VBTouch_Screen(ColFornRif, IdForAsPrimaKey_Intero, intTipoDocumento)

                ElseIf FormPadre = "Form_SituazioniScorte" Then
                    RegistraNuovoDoc_Form_SituazioniScorte(ColFornRif, IdForAsPrimaKey_Intero, intTipoDocumento)

                End If

                ' Without this clear, every later supplier's order would also receive the rows of
                ' the suppliers handled before it.
                ColFornRif.Clear()

            Next
            Me.Cursor = Cursors.Default
            Attendere.Close()

            ' If no row was ticked, the loop registers nothing and neither message appears, but
            ' the form still closes below.
            If articoliPerFornitore.Count = 1 Then
                MessageBox.Show("L'ordine è stato registrato correttamente.")
            ElseIf articoliPerFornitore.Count > 1 Then
                MessageBox.Show("Gli ordini sono stati registrati correttamente.")
            End If

        End If

        ' Reached by both branches. The only way out that skips it is the early exit for rows
        ' without a supplier.
        Close()
    End Sub


    ''' <summary>
    ''' Shows the print options panel only while the box is checked. The new state is then saved
    ''' under the control's name through _Agg_StatoCheckBox.
    ''' </summary>
    Private Sub chkStampaOrdineDopoCrezione_Click(sender As Object, e As EventArgs) Handles chkStampaOrdineDopoCrezione.Click
        Dim valCheck As Boolean

        If chkStampaOrdineDopoCrezione.Checked = True Then
            panOpzStampa.Visible = True
            valCheck = True
        Else
            panOpzStampa.Visible = False
            valCheck = False
        End If

        _Agg_StatoCheckBox("chkStampaOrdineDopoCrezione", "", valCheck)

    End Sub

    ''' <summary>
    ''' Only saves the box's state. Its value is read again when the user confirms and is passed to
    ''' the owner there.
    ''' </summary>
    Private Sub chkEliminaArtSottoscDalDocVendita_Click(sender As Object, e As EventArgs) Handles chkEliminaArtSottoscDalDocVendita.Click
        Dim valCheck As Boolean

        If chkEliminaArtSottoscDalDocVendita.Checked = True Then
            valCheck = True
        Else
            valCheck = False

        End If

        _Agg_StatoCheckBox("chkEliminaArtSottoscDalDocVendita", "", valCheck)

    End Sub

    ''' <summary>
    ''' Builds a document header from the Form_Documenti owner, using either its customer or a
    ''' supplier record. It saves the header, reads back the new id into intIDDocumentoOrdine, and
    ''' then writes the detail rows for the given grid indexes. Owner must be a Form_Documenti, or
    ''' every DirectCast throws.
    ''' </summary>
    Public Sub RegistraNuovoDoc_FormDocumenti(collectionArtSelezionati As Collection, intIDFornitoreRif As Integer, intIDtipoDoc As Integer)
        ' The limit check and the saved type come from the intTipoDocumento field, not from
        ' intIDtipoDoc. When the limit is reached, nothing is saved and intIDDocumentoOrdine keeps
        ' its previous value.
        If ModSQL_AggDocumenti.LimiteMaxInserimentoSuperato(intTipoDocumento) Then
            MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf & "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf & "email: info@software-vendor.example sito web: http://www.software-vendor.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Any error from opening the page is caught and ignored, so the method simply returns
            ' after the message.
            Try
                Process.Start("http://www.software-vendor.example")
            Catch ex As Exception
            End Try
        Else
            Dim strRiferimento As String = ""
            ' CDate parses the owner's date text using the current culture. Text that cannot be
            ' parsed throws an InvalidCastException before anything is saved.
            Dim dataDoc As Date = CDate(DirectCast(Owner, Form_Documenti).DataDoc.Text)
            Dim dataTrasporto As Date = DirectCast(Owner, Form_Documenti).dteInizioTrasporto.Value
            Dim strDataDoc As String = dataDoc.ToShortDateString()
            Dim strDataTrasporto As String = dataTrasporto.ToShortDateString()
            intAnnoDocumento = Convert.ToInt32(dataDoc.Year)
            ' An empty secondary numbering is replaced with Nothing, so the number query and the
            ' saved record both receive Nothing for it.
            Dim strNumerazioneSecondaria As String = ModSQL_NumSecondariaDoc.SQL_NumerazionePredef(intTipoDocumento)
            If VerificaLunghezzaNulla.Len2(strNumerazioneSecondaria) = 0 Then
                strNumerazioneSecondaria = Nothing
            End If
            Dim strNumerazAnno As String = Trim(DirectCast(Owner, Form_Documenti).txtNumerazAnno.Text)
            Dim strNuovoNumero As String = Mod_FunzioniSQL.SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazioneSecondaria, intTipoDocumento)
            ' The document number is the trimmed new number, then the owner's year suffix text,
            ' then the secondary numbering. Example: "15", "/24" and Nothing give "15/24", because
            ' Trim(Nothing) returns an empty string.
            Dim strNumeroDocumento As String = Trim(strNuovoNumero) & strNumerazAnno & Trim(strNumerazioneSecondaria)
            Dim strCodiceCIG As String = ""
            Dim decArrotondamento As Decimal = 0
            Dim intIDAgente As Integer = 0
            Dim intIDVettore As Integer = 0
            Dim sngScontoPiede As Single = 0
            Dim decImportoSpesa As Decimal = 0
            Dim decIvaSpesa As Decimal = 0
            Dim sngRitenuta As Single = 0
            Dim sngPercImponibileRitenuta As Single = 100
            Dim decDaPagare As Decimal = 0
            Dim decAcconto As Decimal = Convert.ToDecimal(0)
            Dim intIDListino As Integer = 0
            Dim decImponibile As Decimal = 0
            Dim decImposta As Decimal = 0
            Dim decTotale As Decimal = 0
            Dim decSconto As Decimal = 0
            Dim decSpeseIncasso As Decimal = 0
            Dim decSpeseTrasporto As Decimal = 0
            Dim sngEnasarco As Single = 0
            Dim sngContributo As Single = 0
            Dim sngCassaPrevidenza As Single = 0
            Dim blnSaldato As Boolean
            Dim intIDDestinazione As Integer

            ' decDaPagare is fixed at 0 a few lines above, so blnSaldato always ends up True here.
            If decDaPagare <= 0 Then
                blnSaldato = True
            Else
                blnSaldato = False
            End If

            Dim strRagSoc As String = ""
            Dim strIndirizzo As String = ""
            Dim strCittà As String = ""
            Dim strProvincia As String = ""
            Dim strCap As String = ""
            Dim strNazione As String = ""
            Dim strPIVA As String = ""
            Dim strCF As String = ""
            Dim strRagSoc2 As String = ""
            Dim strIndirizzo2 As String = ""
            Dim strCittà2 As String = ""
            Dim strProvincia2 As String = ""
            Dim strCap2 As String = ""
            Dim strNazione2 As String = ""
            Dim intIDTipologia As Integer
            Dim intTipoContatto As Integer

            ' A supplier id of 0 means a customer order. The identity and both address blocks are
            ' copied from the owner's text boxes. A non-numeric txtIDAnagrafica makes
            ' Convert.ToInt32 throw, while an empty type or contact field becomes 0.
            If intIDFornitoreRif = 0 Then
                intIDCliente = Convert.ToInt32(DirectCast(Owner, Form_Documenti).txtIDAnagrafica.Text)
                If VerificaLunghezzaNulla.Len2(DirectCast(Owner, Form_Documenti).txtIDTipologiaSoggetto.Text) = 0 Then
                    intIDTipologia = 0
                Else
                    intIDTipologia = Convert.ToInt32(DirectCast(Owner, Form_Documenti).txtIDTipologiaSoggetto.Text)
                End If
                If VerificaLunghezzaNulla.Len2(DirectCast(Owner, Form_Documenti).txtTipoContatto.Text) = 0 Then
                    intTipoContatto = 0
                Else
                    intTipoContatto = Convert.ToInt32(DirectCast(Owner, Form_Documenti).txtTipoContatto.Text)
                End If
                strRagSoc = Trim(DirectCast(Owner, Form_Documenti).txtRagSoc_D.Text)
                strIndirizzo = Trim(DirectCast(Owner, Form_Documenti).txtIndirizzo_D.Text)
                strCittà = Trim(DirectCast(Owner, Form_Documenti).txtCittà_D.Text)
                strProvincia = Trim(DirectCast(Owner, Form_Documenti).txtProvincia_D.Text)
                strCap = Trim(DirectCast(Owner, Form_Documenti).txtCap_D.Text)
                strNazione = Trim(DirectCast(Owner, Form_Documenti).cmbNazione_D.Text)
                strPIVA = Trim(DirectCast(Owner, Form_Documenti).txtPIVA_D.Text)
                strCF = Trim(DirectCast(Owner, Form_Documenti).txtCF_D.Text)
                strRagSoc2 = Trim(DirectCast(Owner, Form_Documenti).txtRagSociale_D2.Text)
                strIndirizzo2 = Trim(DirectCast(Owner, Form_Documenti).txtIndirizzo_D2.Text)
                strCittà2 = Trim(DirectCast(Owner, Form_Documenti).txtCittà_D2.Text)
                strProvincia2 = Trim(DirectCast(Owner, Form_Documenti).txtProvincia_D2.Text)
                strCap2 = Trim(DirectCast(Owner, Form_Documenti).txtCap_D2.Text)
                strNazione2 = Trim(DirectCast(Owner, Form_Documenti).cmbNazione_D2.Text)
            Else
                ' For a supplier order, the supplier id is stored in intIDCliente. From here it
                ' drives the category lookup and the detail rows.
                intIDCliente = intIDFornitoreRif
                Dim dsAnagrafica As DataSet = ModSQL_ANAGRAFICA.SQL_DSAnagrafica("AND IDAnagrafica ='" & CStr(intIDFornitoreRif) & "'")
                ' Each returned row overwrites the variables, so the last row wins. If no row is
                ' returned, the strings stay empty and the ids stay 0. The secondary address block
                ' is copied from the primary one.
                For j As Integer = 0 To dsAnagrafica.Tables(0).Rows.Count - 1
                    intIDTipologia = CInt(dsAnagrafica.Tables(0).Rows(j)("IDTipologia"))
                    intTipoContatto = CInt(dsAnagrafica.Tables(0).Rows(j)("TipoContatto").ToString())
                    strRagSoc = dsAnagrafica.Tables(0).Rows(j)("DescrizioneNominativo").ToString()
                    strIndirizzo = dsAnagrafica.Tables(0).Rows(j)("Indirizzo").ToString()
                    strCittà = dsAnagrafica.Tables(0).Rows(j)("Città").ToString()
                    strProvincia = dsAnagrafica.Tables(0).Rows(j)("Provincia").ToString()
                    strCap = dsAnagrafica.Tables(0).Rows(j)("Cap").ToString()
                    strNazione = dsAnagrafica.Tables(0).Rows(j)("Nazione").ToString()
                    strPIVA = dsAnagrafica.Tables(0).Rows(j)("Piva").ToString()
                    strCF = dsAnagrafica.Tables(0).Rows(j)("CodiceFiscale").ToString()
                    strRagSoc2 = strRagSoc
                    strIndirizzo2 = strIndirizzo
                    strCittà2 = strCittà
                    strProvincia2 = strProvincia
                    strCap2 = strCap
                    strNazione2 = strNazione
                Next
            End If

            Dim strDescrizioneDoc As String
            If intIDtipoDoc = TipoDoc.Ordine_A_CLIENTE Then
                strDescrizioneDoc = strNomeDocumento & " N° " & strNumeroDocumento & " (" & Trim(DirectCast(Owner, Form_Documenti).txtNomInModifica.Text) & ")  - del " & strDataDoc
            Else
                strDescrizioneDoc = strNomeDocumento & " N° " & strNumeroDocumento & " (" & strRagSoc & ")  - del " & strDataDoc
            End If

            ' The time text is built from zero-padded parts, so 09:05:07 stays "09:05:07". It is
            ' written into the owner's dteOra and read back, so the saved time is whatever that
            ' control holds after the assignment.
            Dim adesso As Date = Now
            Dim strOra As String = adesso.Hour.ToString("00")
            Dim strMinuti As String = adesso.Minute.ToString("00")
            Dim strSecondi As String = adesso.Second.ToString("00")
            DirectCast(Owner, Form_Documenti).dteOra.Text = strOra & ":" & strMinuti & ":" & strSecondi
            Dim strOraDoc As String = DirectCast(Owner, Form_Documenti).dteOra.Text
            Dim strIDCassa As String = Trim(Mod_CreaFileConfig._IdentificativoCASSA())
            ' Looked up for intIDCliente, which for a supplier order holds the supplier id.
            Dim intIDCategoriaCliente As Integer = Mod_FunzioniSQL.SQL_RecuperaIDCategoriaCliente(intIDCliente)

            Dim blnIvaSospesa As Boolean
            Dim blnIvaPerCassa As Boolean
            Dim intIDCentroCosto As Integer
            ' Suspended VAT, cash VAT and the cost centre come from the owner only when
            ' intIDtipoDoc is 5. Otherwise they are always False, False and 0. An empty
            ' cost-centre text gives 0; otherwise the combo's SelectedValue is used.
            If intIDtipoDoc = TipoDoc.Ordine_A_CLIENTE Then
                blnIvaSospesa = DirectCast(Owner, Form_Documenti).opzIvaSospesa.Checked
                blnIvaPerCassa = DirectCast(Owner, Form_Documenti).opzIvaPerCassa.Checked
                If VerificaLunghezzaNulla.Len2(DirectCast(Owner, Form_Documenti).cmbCentriDiCosto.Text) = 0 Then
                    intIDCentroCosto = 0
                Else
                    intIDCentroCosto = Convert.ToInt32(DirectCast(Owner, Form_Documenti).cmbCentriDiCosto.SelectedValue)
                End If
            Else
                blnIvaSospesa = False
                blnIvaPerCassa = False
                intIDCentroCosto = 0
            End If

            ' The warehouse is taken from the owner for both kinds of order. Empty combo text
            ' gives 0.
            Dim intIDMagazzino As Integer
            If VerificaLunghezzaNulla.Len2(DirectCast(Owner, Form_Documenti).cmbMagazzino.Text) = 0 Then
                intIDMagazzino = 0
            Else
                intIDMagazzino = Convert.ToInt32(DirectCast(Owner, Form_Documenti).cmbMagazzino.SelectedValue)
            End If

            Dim strCausale As String = ""
            Dim decImportoBollo As Decimal = 0
            Dim strCodiceUfficio As String = ""
            Dim strPECDestinatario As String = ""
            Dim strRifAmministrazione As String = ""
            Dim intIDCommessa As Integer = 0

            ' Payment, transport, packaging, notes and footer texts are copied from the owner's
            ' controls, while every amount is saved as 0. intIDDestinazione is never assigned, so
            ' it goes in as 0.
            ModSQL_AggDocumenti.SQL_RegistraNuovoDoc(intTipoDocumento, strRiferimento, intIDCliente, intTipoContatto, intIDTipologia, strRagSoc, strIndirizzo, strCittà, strProvincia, strCap, strNazione, strPIVA, strCF, strRagSoc2, strIndirizzo2, strCittà2, strProvincia2, strCap2, strNazione2, intIDDestinazione, Convert.ToInt32(strNuovoNumero), strNumerazioneSecondaria, strNumeroDocumento, intAnnoDocumento, CDate(strDataDoc), DirectCast(Owner, Form_Documenti).cmbPagamento.Text, Trim(DirectCast(Owner, Form_Documenti).cmbAMezzo.Text), strCausale, Trim(DirectCast(Owner, Form_Documenti).cmbPorto.Text), Trim(DirectCast(Owner, Form_Documenti).txtVettore.Text), Trim(DirectCast(Owner, Form_Documenti).cmbAspetto.Text), Trim(DirectCast(Owner, Form_Documenti).txtNumColli.Text), sngScontoPiede, decImponibile, decImposta, decTotale, decSconto, Trim(DirectCast(Owner, Form_Documenti).txtPeso.Text), Trim(DirectCast(Owner, Form_Documenti).txtNoteGeneriche.Text), CDate(strDataTrasporto), Trim(DirectCast(Owner, Form_Documenti).txtOraTrasporto.Text), intIDAgente, VariabiliGlobali.intIDUtenteConnesso, intIDVettore, Trim(DirectCast(Owner, Form_Documenti).txtSpesa.Text), decImportoSpesa, decIvaSpesa, Trim(DirectCast(Owner, Form_Documenti).cmbNotePieDiPagina.Text), decSpeseIncasso, decSpeseTrasporto, sngRitenuta, sngPercImponibileRitenuta, sngCassaPrevidenza, sngEnasarco, sngContributo, decAcconto, decDaPagare, decArrotondamento, blnSaldato, "", Nothing, "", Nothing, strIDCassa, strOraDoc, False, intIDCategoriaCliente, blnIvaSospesa, blnIvaPerCassa, intIDCentroCosto, strCodiceCIG, intIDListino, intIDMagazzino, 0, decImportoBollo, 0, False, strCodiceUfficio, strPECDestinatario, strRifAmministrazione, intIDCommessa, "")

            ' The new id is read back as the latest document of this type for this till
            ' identifier. This requires that no other document of the same type and till is saved
            ' between the two calls.
            intIDDocumentoOrdine = Mod_FunzioniSQL.SQL_UltimoIDDocRegistrato(intTipoDocumento, strIDCassa)
            ' The detail rows are written for the grid indexes in collectionArtSelezionati, under
            ' the id just read and under intIDCliente.
            ScriviNeiDettagli(intIDDocumentoOrdine, collectionArtSelezionati, intIDCliente)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same sequence as RegistraNuovoDoc_FormDocumenti, but reads a VBTouch_Screen
    ''' owner, which supplies fewer header fields. Owner must be of that type.
    ''' </summary>
    Public Sub RegistraNuovoDoc_VBTouch_Screen(collectionArtSelezionati As Collection, intIDFornitoreRif As Integer, intIDtipoDoc As Integer)
        If ModSQL_AggDocumenti.LimiteMaxInserimentoSuperato(intTipoDocumento) Then
            MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf & "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf & "email: info@software-vendor.example sito web: http://www.software-vendor.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Try
                Process.Start("http://www.software-vendor.example")
            Catch ex As Exception
            End Try
        Else
            Dim strRiferimento As String = ""
            Dim dataDoc As Date = CDate(DirectCast(Owner, VBTouch_Screen).DataDoc.Text)
            ' The transport date is always set equal to the document date, since this owner
            ' provides no separate transport date.
            Dim dataTrasporto As Date = dataDoc
            Dim strDataDoc As String = dataDoc.ToShortDateString()
            Dim strDataTrasporto As String = dataTrasporto.ToShortDateString()
            intAnnoDocumento = Convert.ToInt32(dataDoc.Year)
            Dim strNumerazioneSecondaria As String = ModSQL_NumSecondariaDoc.SQL_NumerazionePredef(intTipoDocumento)
            If VerificaLunghezzaNulla.Len2(strNumerazioneSecondaria) = 0 Then
                strNumerazioneSecondaria = Nothing
            End If
            Dim strNumerazAnno As String = Trim(DirectCast(Owner, VBTouch_Screen).txtNumerazAnno.Text)
            Dim strNuovoNumero As String = Mod_FunzioniSQL.SQL_NuovoNumeroDoc(intAnnoDocumento, strNumerazioneSecondaria, intTipoDocumento)
            Dim strNumeroDocumento As String = Trim(strNuovoNumero) & strNumerazAnno & Trim(strNumerazioneSecondaria)
            Dim strCodiceCIG As String = ""
            Dim intIDAgente As Integer = 0
            Dim intIDVettore As Integer = 0
            Dim sngScontoPiede As Single = 0
            Dim decArrotondamento As Decimal = 0
            Dim decImportoSpesa As Decimal = 0
            Dim decIvaSpesa As Decimal = 0
            Dim sngRitenuta As Single = 0
            Dim sngPercImponibileRitenuta As Single = 100
            Dim decDaPagare As Decimal = 0
            Dim decAcconto As Decimal = Convert.ToDecimal(0)
            Dim intIDListino As Integer = 0
            Dim decImponibile As Decimal = 0
            Dim decImposta As Decimal = 0
            Dim decTotale As Decimal = 0
            Dim decSconto As Decimal = 0
            Dim decSpeseIncasso As Decimal = 0
            Dim decSpeseTrasporto As Decimal = 0
            Dim sngEnasarco As Single = 0
            Dim sngContributo As Single = 0
            Dim sngCassaPrevidenza As Single = 0
            Dim blnSaldato As Boolean
            Dim intIDDestinazione As Integer

            If decDaPagare <= 0 Then
                blnSaldato = True
            Else
                blnSaldato = False
            End If

            Dim strRagSoc As String = ""
            Dim strIndirizzo As String = ""
            Dim strCittà As String = ""
            Dim strProvincia As String = ""
            Dim strCap As String = ""
            Dim strNazione As String = ""
            Dim strPIVA As String = ""
            Dim strCF As String = ""
            Dim strRagSoc2 As String = ""
            Dim strIndirizzo2 As String = ""
            Dim strCittà2 As String = ""
            Dim strProvincia2 As String = ""
            Dim strCap2 As String = ""
            Dim strNazione2 As String = ""
            Dim intIDTipologia As Integer
            Dim intTipoContatto As Integer

            If intIDFornitoreRif = 0 Then
                ' The customer id comes from txtIDCliente. Both address blocks below are filled
                ' from the same primary fields, so they are always identical.
                intIDCliente = Convert.ToInt32(DirectCast(Owner, VBTouch_Screen).txtIDCliente.Text)
                If VerificaLunghezzaNulla.Len2(DirectCast(Owner, VBTouch_Screen).txtIDTipologiaSoggetto.Text) = 0 Then
                    intIDTipologia = 0
                Else
                    intIDTipologia = Convert.ToInt32(DirectCast(Owner, VBTouch_Screen).txtIDTipologiaSoggetto.Text)
                End If
                If VerificaLunghezzaNulla.Len2(DirectCast(Owner, VBTouch_Screen).txtTipoContatto.Text) = 0 Then
                    intTipoContatto = 0
                Else
                    intTipoContatto = Convert.ToInt32(DirectCast(Owner, VBTouch_Screen).txtTipoContatto.Text)
                End If
                strRagSoc = Trim(DirectCast(Owner, VBTouch_Screen).txtRagSoc_D.Text)
                strIndirizzo = Trim(DirectCast(Owner, VBTouch_Screen).txtIndirizzo_D.Text)
                strCittà = Trim(DirectCast(Owner, VBTouch_Screen).txtCittà_D.Text)
                strProvincia = Trim(DirectCast(Owner, VBTouch_Screen).txtProvincia_D.Text)
                strCap = Trim(DirectCast(Owner, VBTouch_Screen).txtCap_D.Text)
                strNazione = Trim(DirectCast(Owner, VBTouch_Screen).cmbNazione_D.Text)
                strPIVA = Trim(DirectCast(Owner, VBTouch_Screen).txtPIVA_D.Text)
                strCF = Trim(DirectCast(Owner, VBTouch_Screen).txtCF_D.Text)
                strRagSoc2 = Trim(DirectCast(Owner, VBTouch_Screen).txtRagSoc_D.Text)
                strIndirizzo2 = Trim(DirectCast(Owner, VBTouch_Screen).txtIndirizzo_D.Text)
                strCittà2 = Trim(DirectCast(Owner, VBTouch_Screen).txtCittà_D.Text)
                strProvincia2 = Trim(DirectCast(Owner, VBTouch_Screen).txtProvincia_D.Text)
                strCap2 = Trim(DirectCast(Owner, VBTouch_Screen).txtCap_D.Text)
                strNazione2 = Trim(DirectCast(Owner, VBTouch_Screen).cmbNazione_D.Text)
            Else
                intIDCliente = intIDFornitoreRif
                ' The supplier lookup behaves as in the other routine: the last returned row wins,
                ' and no row leaves empty strings and zero ids.
                Dim dsAnagrafica As DataSet = ModSQL_ANAGRAFICA.SQL_DSAnagrafica("AND IDAnagrafica ='" & CStr(intIDFornitoreRif) & "'")
                For j As Integer = 0 To dsAnagrafica.Tables(0).Rows.Count - 1
                    intIDTipologia = CInt(dsAnagrafica.Tables(0).Rows(j)("IDTipologia"))
                    intTipoContatto = CInt(dsAnagrafica.Tables(0).Rows(j)("TipoContatto").ToString())
                    strRagSoc = dsAnagrafica.Tables(0).Rows(j)("DescrizioneNominativo").ToString()
                    strIndirizzo = dsAnagrafica.Tables(0).Rows(j)("Indirizzo").ToString()
                    strCittà = dsAnagrafica.Tables(0).Rows(j)("Città").ToString()
                    strProvincia = dsAnagrafica.Tables(0).Rows(j)("Provincia").ToString()
                    strCap = dsAnagrafica.Tables(0).Rows(j)("Cap").ToString()
                    strNazione = dsAnagrafica.Tables(0).Rows(j)("Nazione").ToString()
                    strPIVA = dsAnagrafica.Tables(0).Rows(j)("Piva").ToString()
                    strCF = dsAnagrafica.Tables(0).Rows(j)("CodiceFiscale").ToString()
                    strRagSoc2 = strRagSoc
                    strIndirizzo2 = strIndirizzo
                    strCittà2 = strCittà
                    strProvincia2 = strProvincia
                    strCap2 = strCap
                    strNazione2 = strNazione
                Next
            End If

            Dim strDescrizioneDoc As String
            If intIDtipoDoc = TipoDoc.Ordine_A_CLIENTE Then
                strDescrizioneDoc = strNomeDocumento & " N° " & strNumeroDocumento & " (" & Trim(DirectCast(Owner, VBTouch_Screen).txtCliente.Text) & ")  - del " & strDataDoc
            Else
                strDescrizioneDoc = strNomeDocumento & " N° " & strNumeroDocumento & " (" & strRagSoc & ")  - del " & strDataDoc
            End If

            ' The time text is built and stored the same way: padded parts are written into the
            ' owner's dteOra and read back from it.
            Dim adesso As Date = Now
            Dim strOra As String = adesso.Hour.ToString("00")
            Dim strMinuti As String = adesso.Minute.ToString("00")
            Dim strSecondi As String = adesso.Second.ToString("00")
            DirectCast(Owner, VBTouch_Screen).dteOra.Text = strOra & ":" & strMinuti & ":" & strSecondi
            Dim strOraDoc As String = DirectCast(Owner, VBTouch_Screen).dteOra.Text
            Dim strIDCassa As String = Trim(Mod_CreaFileConfig._IdentificativoCASSA())
            Dim intIDCategoriaCliente As Integer = Mod_FunzioniSQL.SQL_RecuperaIDCategoriaCliente(intIDCliente)

            Dim blnIvaSospesa As Boolean
            Dim blnIvaPerCassa As Boolean
            Dim intIDCentroCosto As Integer
            ' Only suspended VAT is taken from the owner, and only for intIDtipoDoc 5. Cash VAT
            ' and the cost centre are always False and 0 here.
            If intIDtipoDoc = TipoDoc.Ordine_A_CLIENTE Then
                blnIvaSospesa = DirectCast(Owner, VBTouch_Screen).opzIvaSospesa.Checked
                blnIvaPerCassa = False
                intIDCentroCosto = 0
            Else
                blnIvaSospesa = False
                blnIvaPerCassa = False
                intIDCentroCosto = 0
            End If

            Dim intIDMagazzino As Integer
            If VerificaLunghezzaNulla.Len2(DirectCast(Owner, VBTouch_Screen).cmbMagazzino.Text) = 0 Then
                intIDMagazzino = 0
            Else
                intIDMagazzino = Convert.ToInt32(DirectCast(Owner, VBTouch_Screen).cmbMagazzino.SelectedValue)
            End If

            Dim strCausale As String = ""
            Dim decImportoBollo As Decimal = 0
            Dim strCodiceUfficio As String = ""
            Dim strPECDestinatario As String = ""
            Dim strRifAmministrazione As String = ""
            Dim intIDCommessa As Integer = 0

            ' Transport, packaging, weight, carrier and expense texts are saved empty. Payment,
            ' general notes and the footer note come from the owner, and every amount is 0.
            ModSQL_AggDocumenti.SQL_RegistraNuovoDoc(intTipoDocumento, strRiferimento, intIDCliente, intTipoContatto, intIDTipologia, strRagSoc, strIndirizzo, strCittà, strProvincia, strCap, strNazione, strPIVA, strCF, strRagSoc2, strIndirizzo2, strCittà2, strProvincia2, strCap2, strNazione2, intIDDestinazione, Convert.ToInt32(strNuovoNumero), strNumerazioneSecondaria, strNumeroDocumento, intAnnoDocumento, CDate(strDataDoc), DirectCast(Owner, VBTouch_Screen).cmbPagamento.Text, "", strCausale, "", "", "", "", sngScontoPiede, decImponibile, decImposta, decTotale, decSconto, "", Trim(DirectCast(Owner, VBTouch_Screen).txtNoteGeneriche.Text), CDate(strDataTrasporto), "", intIDAgente, VariabiliGlobali.intIDUtenteConnesso, intIDVettore, "", decImportoSpesa, decIvaSpesa, Trim(DirectCast(Owner, VBTouch_Screen).cmbNotePieDiPagina.Text), decSpeseIncasso, decSpeseTrasporto, sngRitenuta, sngPercImponibileRitenuta, sngCassaPrevidenza, sngEnasarco, sngContributo, decAcconto, decDaPagare, decArrotondamento, blnSaldato, "", Nothing, "", Nothing, strIDCassa, strOraDoc, False, intIDCategoriaCliente, blnIvaSospesa, blnIvaPerCassa, intIDCentroCosto, strCodiceCIG, intIDListino, intIDMagazzino, 0, decImportoBollo, 0, False, strCodiceUfficio, strPECDestinatario, strRifAmministrazione, intIDCommessa, "")

            ' Reads the new id back by type and till identifier, as the other routine does, then
            ' writes the detail rows under it.
            intIDDocumentoOrdine = Mod_FunzioniSQL.SQL_UltimoIDDocRegistrato(intTipoDocumento, strIDCassa)
            ScriviNeiDettagli(intIDDocumentoOrdine, collectionArtSelezionati, intIDCliente)
        End If
    End Sub
End Class
