Imports errManager

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ' Variabili Generali


    ''' <summary>
    ''' Saves the sale without returning a result. The stock check runs first and only when
    ''' AvvisaQtaInferiore is on. Then the document is either inserted (demo limit, non-empty grid,
    ''' save, optional new document) or modified (only while no receipt is printed, after
    ''' confirmation, then points and credit are recalculated).
    ''' </summary>
    Public Sub Registra_ModificaDocumento(ByVal _IDModPagDaScontrino As Integer)
        VerificaInserimentoCliente(txtIDCliente.Text)              'Verifico se è inserito il cliente
        ' Without a payment type the method stops here, before any check or write.
        If Not TipologiaPagamenti_Inserita() Then Exit Sub         'Verifico se è inserita la tipologia di pagamento


        'Qui devo verificare se devo consentire l inserimento nonostante che ci sono articoli con giacenze minore delle quantità
        'new 01/08/2014 controllo se è possibile inserimento se attivata opzione controllo disp.giac
        If VariabiliGlobali.cl.sqlScalar_bit("SELECT AvvisaQtaInferiore FROM TAB_PARAMETRI") Then
            ' A refused stock warning aborts the whole save. No insert or modification happens
            ' while short lines remain.
            If ConsentiInserimento_ArticoliConGIacenzaInferiore() = False Then
                MessageBoxAutoClose.Show("Inserimento annullato" & vbCrLf & "Eliminare gli articoli sottoscorta dal documento", "Attenzione")
                Exit Sub
            End If
            ' The insert and edit steps in this branch are repeated almost line for line in the
            ' Else branch below. A change to one must be copied to the other.
            If Registra Then
                'INSERIMNETO NUOVO DOCUMENTO
                If ModSQL_AggDocumenti.LimiteMaxInserimentoSuperato(intTipoDocumento) Then
                    ' In insert mode the demo cap is checked before the empty-grid test and before
                    ' anything is written.
                    MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf & "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf & "email: info@venditore.example sito web: http://www.venditore.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Finestra di browser sul sito
                    Try
                        ' Any failure to launch the browser is swallowed, so the save is still
                        ' refused with no further message.
                        System.Diagnostics.Process.Start("http://www.venditore.example")
                    Catch ex As Exception

                    End Try
                    Exit Sub
                End If

                ' An empty detail grid blocks the insert. No header is written for a document with
                ' no lines.
                If dgDettagli.RowCount = 0 Then
                    MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "Attenzione")
                    Exit Sub
                End If

                RegistraNuovoDoc(intTipoDocumento, _IDModPagDaScontrino)
                ' The number is read only after RegistraNuovoDoc, so it shows the stored values.
                ' For example, "7", then "/" plus the year, then series "B" gives "7/<year>B"; an
                ' empty series adds nothing.
                Dim strNumerazione = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)

                ' MODULO DI LETTURA PER SAPERE SE DEVO APRIRE IL NUOVO DOCUMENTO
                Dim ApriNuovoDoc As String = Mod_CreaFileConfig._VisStatoCampoTesto("NewDocDopoRegVBTouch", "VBTouch_Screen")


                ' An empty stored setting means the user has never chosen. They are asked once,
                ' and the choice is saved as "SI" or "NO" so later saves skip the question.
                If VerificaLunghezzaNulla.Len2(ApriNuovoDoc) = 0 Then 'SE NON è ENTRATO ALMENO UNA VOLTA MI VERRà SCRITTO IL CAMPO E fA CHIEDERE DOMANDA
                    Dim riposta = MessageBox.Show("Il documento è stato registrato con il numero: " & strNumerazione & vbCrLf & vbCrLf & _
                               "Vuoi impostare in automatico un nuovo documento dopo ogni registrazione? " & vbCrLf & vbCrLf & _
                               "La scelta può essere gestita cliccando sul tasto Configurazione.", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If riposta = DialogResult.Yes Then
                        ' aprirò nuovo documento
                        Mod_CreaFileConfig._Agg_StatoCampoTesto("NewDocDopoRegVBTouch", Me.Name, "SI")
                        NuovoDocumento()

                    Else
                        ' scrivo e non apro nuovo documento
                        Mod_CreaFileConfig._Agg_StatoCampoTesto("NewDocDopoRegVBTouch", Me.Name, "NO")
                    End If
                Else 'QUI GIà è STATO DECISO MA LA DECISIONE è MEMORIZZATA NEL FILE TXT

                    ' Once a choice is stored, later saves only show the auto-closing
                    ' confirmation.
                    MessageBoxAutoClose.Show("Il documento è stato registrato con il numero: " & strNumerazione, "Attenzione") 'semplice messaggio di registrazione

                    ' The match here is exact and case-sensitive, unlike
                    ' GestisciNuovoDocumentoDopoRegistrazione, which trims the value and ignores
                    ' case.
                    If ApriNuovoDoc = "SI" Then ' GIà AVEVA DECISO CHE DOPO AVRE CONFERMATO DEVO APRIRE NUOVO DOCUMENTO

                        NuovoDocumento()

                    Else 'ALTRIMENTI NON FA NULLA DOPO LA REGISTRAZIONE
                    End If
                End If

            Else
                'MODIFICA DOCUMENTO
                If Not opzScontrinoOK.Checked Then
                    ' Editing is allowed only while opzScontrinoOK is unchecked. Once a receipt is
                    ' marked as printed, the document is read-only here.
                    If MessageBox.Show("Confermi la modifica del Documento?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ModificaDoc()
                        ' Points and credit are recalculated after ModificaDoc, so they reflect
                        ' the modified lines.
                        _CalcolaPunti_VerificaCredito()
                        Dim strNumerazione = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
                        MessageBoxAutoClose.Show("Il documento N° " & strNumerazione & " è stato modificato", "Attenzione")

                    Else
                        ' Declining the confirmation leaves the document untouched.
                        Exit Sub
                    End If
                Else
                    ' The same block applies whether or not the stock check ran.
                    MessageBoxAutoClose.Show("Scontrino già stampato per questa vendita!" & vbCrLf & "Non è possibile modificare il documento", "Attenzione")
                    Exit Sub
                End If
            End If
        Else 'SE l opzione è disattivata non faccio le verifiche
            'INSERIMENTO NUOVO DOCUMENTO
            If Registra Then
                ' Mirror of the insert path above, used when the stock warning parameter is off.
                If ModSQL_AggDocumenti.LimiteMaxInserimentoSuperato(intTipoDocumento) Then
                    MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf & "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf & "email: info@venditore.example sito web: http://www.venditore.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    'Finestra di browser sul sito
                    Try
                        System.Diagnostics.Process.Start("http://www.venditore.example")
                    Catch ex As Exception

                    End Try
                    Exit Sub
                End If

                If dgDettagli.RowCount = 0 Then
                    MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "Attenzione")
                    Exit Sub
                End If


                RegistraNuovoDoc(intTipoDocumento, _IDModPagDaScontrino)
                Dim strNumerazione = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)

                ' MODULO DI LETTURA PER SAPERE SE DEVO APRIRE IL NUOVO DOCUMENTO
                Dim ApriNuovoDoc As String = Mod_CreaFileConfig._VisStatoCampoTesto("NewDocDopoRegVBTouch", "VBTouch_Screen")

                If VerificaLunghezzaNulla.Len2(ApriNuovoDoc) = 0 Then 'SE NON éENTRATO ALMENO UNA VOLTA MI VERRà SCRITTO IL CAMPO E fA CHIEDERE DOMANDA
                    Dim riposta = MessageBox.Show("Il documento è stato registrato con il numero: " & strNumerazione & vbCrLf & vbCrLf & _
                               "Vuoi impostare in automatico un nuovo documento dopo ogni registrazione? " & vbCrLf & vbCrLf & _
                               "La scelta può essere gestita cliccando sul tasto Configurazione.", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If riposta = DialogResult.Yes Then
                        ' aprirò nuovo documento
                        Mod_CreaFileConfig._Agg_StatoCampoTesto("NewDocDopoRegVBTouch", Me.Name, "SI")
                        NuovoDocumento()

                    Else
                        ' scrivo e non apro nuovo documento
                        Mod_CreaFileConfig._Agg_StatoCampoTesto("NewDocDopoRegVBTouch", Me.Name, "NO")
                    End If
                Else 'QUI GIà è STATO DECISO MA LA DECISIONE è MEMORIZZATA NEL FILE TXT

                    MessageBoxAutoClose.Show("Il documento è stato registrato con il numero: " & strNumerazione, "Attenzione") 'semplice messaggio di registrazione

                    If ApriNuovoDoc = "SI" Then ' GIà AVEVA DECISO CHE DOPO AVRE CONFERMATO DEVO APRIRE NUOVO DOCUMENTO
                        NuovoDocumento()
                    Else 'ALTRIMENTI NON FA NULLA DOPO LA REGISTRAZIONE
                    End If
                End If


            Else        'MODIFICA DOCUMENTO
                If Not opzScontrinoOK.Checked Then
                    ' Unlike the branch above, declining here simply falls through to the end with
                    ' no explicit exit. The effect is the same.
                    If MessageBox.Show("Confermi la modifica del Documento?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ModificaDoc()
                        _CalcolaPunti_VerificaCredito()
                        Dim strNumerazione = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
                        MessageBoxAutoClose.Show("Il documento N° " & strNumerazione & " è stato modificato", "Attenzione")
                    End If
                Else
                    MessageBoxAutoClose.Show("Scontrino già stampato per questa vendita!" & vbCrLf & "Non è possibile modificare il documento", "Attenzione")
                    Exit Sub
                End If        'Fine modifica documento
            End If
        End If


    End Sub

    ''' <summary>
    ''' Asks the new-document question once, or applies the stored answer. The stored value is
    ''' trimmed and compared ignoring case, and errors are shown instead of thrown. The setting is
    ''' read under the literal "VBTouch_Screen" but written under Me.Name, so the two match only
    ''' while the form keeps that name.
    ''' </summary>
    Private Sub GestisciNuovoDocumentoDopoRegistrazione(ByVal strNumerazione As String)
        Try
            ' Lettura salvata da configurazione precedente
            Dim ApriNuovoDoc As String = Mod_CreaFileConfig._VisStatoCampoTesto("NewDocDopoRegVBTouch", "VBTouch_Screen")

            ' Gestione iniziale della domanda
            If VerificaLunghezzaNulla.Len2(ApriNuovoDoc) = 0 Then
                Dim risposta As DialogResult = MessageBox.Show(
                "Il documento è stato registrato con il numero: " & strNumerazione & vbCrLf & vbCrLf &
                "Vuoi impostare in automatico un nuovo documento dopo ogni registrazione? " & vbCrLf & vbCrLf &
                "La scelta può essere gestita cliccando sul tasto Configurazione.",
                "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If risposta = DialogResult.Yes Then
                    Mod_CreaFileConfig._Agg_StatoCampoTesto("NewDocDopoRegVBTouch", Me.Name, "SI")
                    NuovoDocumento()
                Else
                    Mod_CreaFileConfig._Agg_StatoCampoTesto("NewDocDopoRegVBTouch", Me.Name, "NO")
                End If
            Else
                MessageBoxAutoClose.Show("Il documento è stato registrato con il numero: " & strNumerazione, "Attenzione")

                ' Any stored value other than "SI" (after trimming, any case), including "NO",
                ' leaves the just-saved document on screen.
                If String.Equals(ApriNuovoDoc.Trim(), "SI", StringComparison.OrdinalIgnoreCase) Then
                    NuovoDocumento()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante la gestione del nuovo documento dopo la registrazione." & vbCrLf &
                        ex.Message, "Vendita a banco", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Used after a modification. It never asks; it only acts on an answer stored by an earlier
    ''' insert. If none is stored, nothing happens.
    ''' </summary>
    Private Sub ApplicaNuovoDocumentoDopoModificaSeConfigurato()
        Try
            ' Lettura salvata da configurazione precedente
            Dim apriNuovoDoc As String = Mod_CreaFileConfig._VisStatoCampoTesto("NewDocDopoRegVBTouch", "VBTouch_Screen").Trim()

            ' dopo la modifica non chiedo, rispetto lo stato già salvato
            If String.Equals(apriNuovoDoc, "SI", StringComparison.OrdinalIgnoreCase) Then
                NuovoDocumento()
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante l'apertura automatica del nuovo documento." & vbCrLf &
                        ex.Message, "Vendita a banco", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the document is saved or modified and the form state confirms it. Any
    ''' refusal, cancel or exception returns False. When preregistrazioneFidelity is True, the
    ''' new-document handling is skipped after an insert, and in edit mode the method returns True
    ''' at once without modifying anything.
    ''' </summary>
    Public Function Registra_EmettiScontrino(ByVal idModPagamentoDaScontrino As Integer, Optional ByVal preregistrazioneFidelity As Boolean = False) As Boolean
        Try
            VerificaInserimentoCliente(txtIDCliente.Text)

            If Not TipologiaPagamenti_Inserita() Then
                Return False
            End If

            ' Same optional stock gate as in Registra_ModificaDocumento, but reported through the
            ' return value.
            If VariabiliGlobali.cl.sqlScalar_bit("SELECT AvvisaQtaInferiore FROM TAB_PARAMETRI") Then
                If Not ConsentiInserimento_ArticoliConGIacenzaInferiore() Then
                    MessageBoxAutoClose.Show("Inserimento annullato" & vbCrLf & "Eliminare gli articoli sottoscorta dal documento", "Attenzione")
                    Return False
                End If
            End If

            If Registra Then
                ' Demo limit and empty grid are checked before RegistraNuovoDoc, so a False result
                ' from them means nothing was written.
                If ModSQL_AggDocumenti.LimiteMaxInserimentoSuperato(intTipoDocumento) Then
                    MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf & "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf & "email: info@venditore.example sito web: http://www.venditore.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Try
                        System.Diagnostics.Process.Start("http://www.venditore.example")
                    Catch
                    End Try

                    Return False
                End If

                If dgDettagli.RowCount = 0 Then
                    MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "Attenzione")
                    Return False
                End If

                RegistraNuovoDoc(intTipoDocumento, idModPagamentoDaScontrino)

                ' Success is judged from form state after RegistraNuovoDoc. It counts only if
                ' Registra is now False, intIDFattura is positive and txtIDFattura is not empty;
                ' otherwise False is returned and the subtotal window is not opened.
                If Registra OrElse intIDFattura <= 0 OrElse Len2(txtIDFattura.Text) = 0 Then
                    MessageBox.Show("Il documento non è stato preregistrato correttamente." & vbCrLf &
                                    "La finestra del subtotale non verrà aperta.",
                                    "Vendita a banco",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)
                    Return False
                End If

                Dim strNumerazione = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)

                ' During a fidelity pre-registration the prompt and any new document are skipped,
                ' so the saved document stays loaded for the caller.
                If Not preregistrazioneFidelity Then
                    GestisciNuovoDocumentoDopoRegistrazione(strNumerazione)
                End If

                Return True
            Else
                ' In edit mode a fidelity pre-registration returns True without confirming or
                ' calling ModificaDoc.
                If preregistrazioneFidelity Then
                    Return True
                End If

                If Not opzScontrinoOK.Checked Then
                    If MessageBox.Show("Confermi la modifica del Documento?",
                                       My.Application.Info.Title,
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question) = DialogResult.Yes Then

                        ModificaDoc()
                        _CalcolaPunti_VerificaCredito()

                        ' After modifying, the same ID and text checks decide success. They cannot
                        ' detect a partial update that left the ID in place.
                        If intIDFattura <= 0 OrElse Len2(txtIDFattura.Text) = 0 Then
                            MessageBox.Show("La modifica del documento non è stata completata correttamente.",
                                            "Vendita a banco",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Error)
                            Return False
                        End If

                        Dim strNumerazione = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
                        MessageBoxAutoClose.Show("Il documento N° " & strNumerazione & " è stato modificato", "Attenzione")

                        ' This test is always True here, because the fidelity case already
                        ' returned above.
                        If Not preregistrazioneFidelity Then
                            ApplicaNuovoDocumentoDopoModificaSeConfigurato()
                        End If

                        Return True
                    Else
                        Return False
                    End If
                Else
                    MessageBoxAutoClose.Show("Scontrino già stampato per questa vendita!" & vbCrLf & "Non è possibile modificare il documento", "Attenzione")
                    Return False
                End If
            End If

        Catch ex As Exception
            ' Every exception in the flow ends here as an error message and False. The caller
            ' never sees the exception.
            MessageBox.Show("Errore durante la registrazione della vendita a banco." & vbCrLf &
                            ex.Message, "Vendita a banco", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    'Verifica se è già presente il numero documento inserito
    Public Function VerificaEsistNumDoc(ByVal intIDTipoDOc As Integer) As Boolean
        ' Returns True only in edit mode when the entered number is already taken. In insert mode
        ' it always returns False: a clash is resolved by assigning a new number rather than by
        ' blocking.
        Dim intNumDoc As Integer
        Dim strNumSerie As String
        Dim strNumerazione As String
        Dim strNumeroAnno As String

        If Len2(txtIDFattura.Text) = 0 Then
            intNumDoc = 0
        Else
            ' Convert.ToInt32 throws on text that is not numeric. Only an empty ID is mapped to 0.
            intNumDoc = Convert.ToInt32(txtIDFattura.Text)
        End If

        If Len2(cmbNr2.Text) = 0 Then
            ' Trim of Nothing in Visual Basic gives an empty string, so a missing series adds
            ' nothing to strNumerazione.
            strNumSerie = Nothing
        Else
            strNumSerie = Trim(cmbNr2.Text)
        End If

        strNumeroAnno = Trim(txtNumerazAnno.Text)
        ' Built in the same number, year, series order as the confirmation messages, so the check
        ' and the displayed number agree.
        strNumerazione = Trim(txtNumDoc.Text) & strNumeroAnno & Trim(strNumSerie)

        If Registra = True Then
            ' In insert mode the check is called with ID 0 and True. On a clash the date is reset
            ' to today and a fresh number is taken for that year and series, without any message.
            If _VerificaNumerazioneEsistente(strNumerazione, 0, intTipoDocumento, True, intAnnoDocumento) > 0 Then
                DataDocumento = VariabiliGlobali.DataNow().Date
                DataDoc.Text = DataDocumento
                intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumSerie, intIDTipoDOc)
                ' The year suffix is rebuilt as "/" plus the year, matching the format read back
                ' into strNumerazione.
                txtNumerazAnno.Text = Trim("/" & Convert.ToString(intAnnoDocumento))
                Return False
            Else
                Return False
            End If
        Else
            ' In edit mode the document's own ID is passed. A positive result keeps the user on
            ' the number field so they can change it.
            If _VerificaNumerazioneEsistente(strNumerazione, intNumDoc, intTipoDocumento, False, intAnnoDocumento) > 0 Then
                MessageBoxAutoClose.Show("Il Numero Documento " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " è già esistente!" & vbCrLf & _
                                vbCrLf & "E' necessario assegnare un altro numero" & vbCrLf & "", "Attenzione")
                txtNumDoc.Focus()
                Return True
            Else
                Return False
            End If
        End If
    End Function

    'Verifica se nella griglia di vendita ci sono articoli con giacenza inferiore alla quantità inserita
    Public Function ConsentiInserimento_ArticoliConGIacenzaInferiore() As Boolean
        ' Returns True when no stock-moving line is short, or when the user accepts the shortage
        ' list. It returns False when the user refuses or an error occurs. InserisciOk is left at
        ' 1 on the no-shortage path.
        Try

            Dim QtaInserita As Decimal
            Dim Giacenza As Decimal
            Dim idArticolo As Integer
            Dim idMagazzino As Integer
            Dim descrArt As String
            Dim idtipologiaart As Integer
            Dim Taglia As String
            Dim Colore As String
            Dim nSerialeLotto As String
            Dim dataScadLotto As Date?
            Dim dataProdLotto As Date?
            Dim idFornRif As Integer
            Dim ScaricaMgz As Boolean

            ' Each short line adds one text entry. The count after the loop decides whether the
            ' dialog appears at all.
            Dim col As New Collection
            col.Clear()

            ' Assigning Nothing to an Integer gives 0, so the dialog must set a nonzero value for
            ' the save to go ahead.
            InserisciOk = Nothing 'Variabili utilizzate  in questa funzione per verifica impostazione opzioni tramite scelta su messaggio di dialogo

            For Each rowx As DataGridViewRow In dgDettagli.Rows

                ' The grid's blank new-entry row is skipped so it is never looked up in stock.
                If rowx.IsNewRow Then Continue For

                idArticolo = Mod_SqlDataHelper.DbInteger(rowx.Cells(nCol_IDarticolo).Value)
                ' Lines without an article ID, such as free-text lines, carry no stock.
                If idArticolo = 0 Then Continue For

                QtaInserita = Mod_SqlDataHelper.DbDecimal(rowx.Cells(nCol_Quantità).Value)
                ' Zero or negative quantities, such as returns, cannot exceed stock and are
                ' skipped.
                If QtaInserita <= 0 Then Continue For
                ScaricaMgz = Mod_SqlDataHelper.DbBoolean(rowx.Cells(nCol_ScaricaMagazzino).Value)
                ' Lines that do not unload the warehouse are exempt from the check.
                If ScaricaMgz = False Then Continue For
                ' The warehouse cell is looked up by column name, while the other cells use the
                ' index fields.
                idMagazzino = Mod_SqlDataHelper.DbInteger(rowx.Cells("colIDMagazzino").Value)
                descrArt = Mod_SqlDataHelper.SafeText(rowx.Cells(nCol_Descrizione).Value).Trim()

                idtipologiaart = Mod_SqlDataHelper.DbInteger(rowx.Cells(ncol_IDTipologiaArt).Value)
                Taglia = Mod_SqlDataHelper.SafeText(rowx.Cells(ncol_Taglia).Value).Trim()
                Colore = Mod_SqlDataHelper.SafeText(rowx.Cells(ncol_Colore).Value).Trim()
                nSerialeLotto = Mod_SqlDataHelper.SafeText(rowx.Cells(ncol_SerialeLotto).Value).Trim()
                dataScadLotto = Mod_SqlDataHelper.ToNullableDate(rowx.Cells(ncol_DataScadLotto).Value)
                dataProdLotto = Mod_SqlDataHelper.ToNullableDate(rowx.Cells(nCol_DataProdLotto).Value)
                idFornRif = Mod_SqlDataHelper.DbInteger(rowx.Cells(ncol_IdFornRif).Value)


                ' Stock is fetched for the exact variant: size, color, lot serial, lot dates and
                ' supplier. intIDFattura is passed as well, so the lookup has the current
                ' document. The local Giacenza shadows the grid column field of the same name.
                Giacenza = CDec(SQL_RicavaGiacenzaArticoloPerTipologiaArt(idArticolo, idMagazzino, idtipologiaart, Taglia, Colore, nSerialeLotto, dataScadLotto, dataProdLotto, idFornRif, intIDFattura))

                ' A line is reported only when the quantity is strictly greater than stock. For
                ' example, quantity 5 against stock 3 is listed with both values formatted to two
                ' decimals; 3 against 3 is not.
                If QtaInserita > Giacenza Then 'allora avverto
                    ' Gives the entry a readable label even when the description cell is empty.
                    If descrArt = "" Then descrArt = "Articolo ID " & idArticolo.ToString
                    col.Add(descrArt & " - Qtà inserita: " & FormatNumber(QtaInserita, 2) & " - Giacenza: " & FormatNumber(Giacenza, 2))

                End If
            Next


            'FINE ciclo For
            If col.Count > 0 Then
                Dim frmListaArticoli As New frmMsgListaArticoli

                With frmListaArticoli
                    .Owner = Me
                    ._nomeFormPadre = Me.Name
                    .strTipoLista.Text = "I seguenti articoli hanno una giacenza inferiore a quella inserita:"
                    ._collectionElementi = col
                    .ShowDialog()
                End With
                ' The dialog is modal, so InserisciOk is read only after it closes.
                ConsentiInserimento_ArticoliConGIacenzaInferiore = (InserisciOk <> 0)
                Exit Function
            End If
            'FINE verifica di giacenza

            InserisciOk = 1
            ' No line was short, so the save is allowed without showing anything.
            Return True


        Catch ex As Exception
            MessageBox.Show("Errore durante il controllo della giacenza articoli." & vbCrLf &
                        ex.Message, "Controllo giacenza", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An error during the check counts as a refusal, which blocks the save.
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Rewrites Col_nPos as a gap-free sequence following the current grid row order. For three
    ''' rows the values become 0, 1 and 2, whatever they held before.
    ''' </summary>
    Private Sub Update_nPos_inRow()
        Dim i As Integer
        Dim yPos As Integer

        'nell'aggiornamento  riposiziono la riga da modificare agligin eventuali ID riga aumentate
        yPos = 0
        For i = 0 To dgDettagli.RowCount - 1
            dgDettagli.Item("Col_nPos", i).Value = yPos ' imposto l'id_pos sequenziale
            yPos += 1
        Next

    End Sub


End Class
