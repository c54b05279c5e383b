Imports System.Data.SqlClient
Imports GalsaNor.ModSQL_AggDocumenti
Imports ClosedXML.Excel
Imports System.Text

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes every argument unchanged to procedAggMovimenti. Any exception is shown to the user
    ''' and logged instead of being raised, so the caller carries on as if the call had returned
    ''' normally.
    ''' </summary>
    Public Sub _procedAggMovimenti(ByVal intIDDOc As Integer, ByVal strTipoMovimento As String, ByVal intIDAnagrafica As Integer, ByVal strRagSocCL As String, ByVal strDescrizioneDoc As String, ByVal intIDUtenteCorrente As Integer, ByVal intIDTipoContatto As Integer, ByVal dteDataOperazione As Date)
        Try
            procedAggMovimenti(intIDDOc, strTipoMovimento, intIDAnagrafica, strRagSocCL, strDescrizioneDoc, intIDUtenteCorrente, intIDTipoContatto, dteDataOperazione)
        Catch ex As Exception
            MessageBox.Show("Errore durante l'esecuzione della procedura legacy di movimentazione magazzino." & vbCrLf & ex.Message, "Errore procedAggMovimenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogErrore(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when an existing document is being edited and its full number is already
    ''' in use, which tells the caller to stop. For a new document a clash triggers automatic
    ''' renumbering instead, and the result is False, so saving continues with the new number.
    ''' </summary>
    Function VerificaEsistNumDoc() As Boolean
        Dim intIDDocumento As Integer
        ' Empty ID means an unsaved document, so 0 is passed as its ID to the lookup.
        If Len2(txtIDFattura.Text) = 0 Then
            intIDDocumento = 0
        Else
            intIDDocumento = Convert.ToInt32(txtIDFattura.Text)
        End If
        Dim strSuffisso As String
        If Len2(cmbNr2.Text) = 0 Then
            strSuffisso = Nothing
        Else
            strSuffisso = Trim(cmbNr2.Text)
        End If
        ' The separator is empty, so the full number is the number followed by the suffix: "125"
        ' and "B" give "125B", the same form RegistraNuovoDoc saves as strDocCompleto.
        Dim strSeparatore As String = ""
        Dim strDocCompleto = Trim(txtNumDoc.Text) & strSeparatore & Trim(strSuffisso)


        If Registra = True Then
            ' For a new document the lookup gets ID 0 and True; the year used is the one
            ' intAnnoDocumento held before this call.
            If _VerificaNumerazioneEsistente(strDocCompleto, 0, intTipoDocumento, True, intAnnoDocumento) > 0 Then
                ' On a clash the year comes from the registration picker. A
                ' fresh number for that year and suffix is written into txtNumDoc, so
                ' RegistraNuovoDoc reads the replacement number afterwards.
                DataDocumento = Me.dteDataRegDoc.Value.Date
                intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
                ' Here an empty suffix becomes "" rather than Nothing, as SQL_NuovoNumeroDoc
                ' receives it in btnRegistra_Click too.
                If Len2(cmbNr2.Text) = 0 Then
                    strSuffisso = ""
                Else
                    strSuffisso = Trim(cmbNr2.Text)
                End If
                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strSuffisso, intTipoDocumento)
                VerificaEsistNumDoc = False
            End If
        Else
            ' In edit mode the document's own ID and False are passed, and a positive count blocks
            ' the save with a warning and focus on the number box.
            If _VerificaNumerazioneEsistente(strDocCompleto, intIDDocumento, intTipoDocumento, False, intAnnoDocumento) > 0 Then
                MessageBoxAutoClose.Show("Il Numero Documento " & Trim(txtNumDoc.Text) & Trim(cmbNr2.Text) & " è" &
                                             " già esistente!" + vbCrLf & vbCrLf &
                                             "E' necessario assegnare un altro numero" & vbCrLf & "" & "", "Attenzione")
                txtNumDoc.Focus()
                VerificaEsistNumDoc = True
            Else
                VerificaEsistNumDoc = False
            End If
        End If
    End Function


    ''' <summary>
    ''' Counts TabDocumenti rows of the same document type and supplier with the same supplier
    ''' invoice number and date, leaving out the current document once it has an ID. Returns True
    ''' when any exist, optionally with a message, and focuses the invoice number box. When the date
    ''' text is empty, the function ends without a Return and yields False. When the query throws
    ''' it yields False too, unless VisMsgBox is set (the save path): then the error is shown and
    ''' True is returned so that nothing is saved.
    ''' </summary>
    Public Function SQL_VerifEsistFatturaFornitore(VisMsgBox As Boolean) As Boolean
        Dim intVerEsistFatt As Integer
        Dim strAND As New StringBuilder
        Dim intIDFatturaDoc As Integer
        If Len2(txtIDFattura.Text) = 0 Then
            intIDFatturaDoc = 0
        Else
            intIDFatturaDoc = Convert.ToInt32(txtIDFattura.Text)
        End If

        Dim intIDFornitore As Integer
        If Len2(txtIDFornitore.Text) = 0 Then
            intIDFornitore = 0
        Else
            intIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
        End If

        Dim strNumeroFatt As String = Trim(txtNumFatt.Text)
        ' The invoice date goes to the query as the picker's Date value; the text is used for the message.
        Dim strDataFattura As String = dteDataFattura.Text
        If Len2(strDataFattura) = 0 Then Exit Function
        ' When editing, the document's own row is excluded: a saved ID of 40 appends "AND
        ' IDDocumento <> '40'", so the document is not counted as its own duplicate.
        If intIDFatturaDoc <> 0 Then
            strAND.Append(" AND IDDocumento <> '" & intIDFatturaDoc & "'")
        End If

        ' Invoice number and date are parameters; supplier ID, type and the exclusion are integers
        ' written into the text.
        Dim SQLCHKEsistDoc As String = " SELECT COUNT(*) FROM TabDocumenti" &
                                       " WHERE NumFattFornitore = @NumFattFornitore" &
                                       " AND DataFattFornitore = @DataFattFornitore" &
                                       " AND IDAnagrafica = '" & intIDFornitore & "'" &
                                       " AND TipoDocumento = '" & intTipoDocumento & "' " & strAND.ToString.Substring(0)

        Dim cnNUM As SqlConnection = New SqlConnection(GetConnectionString())
        Using cnNUM
            Dim cmdCnt As SqlCommand = New SqlCommand(SQLCHKEsistDoc, cnNUM)
            cmdCnt.Parameters.AddWithValue("@NumFattFornitore", strNumeroFatt)
            cmdCnt.Parameters.AddWithValue("@DataFattFornitore", dteDataFattura.Value.Date)
            Try
                cnNUM.Open()
                ' A Nothing result counts as 0; otherwise the scalar is converted to the count.
                If cmdCnt.ExecuteScalar() = Nothing Then
                    intVerEsistFatt = 0
                Else
                    intVerEsistFatt = Convert.ToInt32(cmdCnt.ExecuteScalar())
                End If

                cnNUM.Close()

                If intVerEsistFatt > 0 Then
                    ' The message is optional, but focus moves to the invoice number whenever a
                    ' duplicate is found.
                    If VisMsgBox = True Then
                        MessageBoxAutoClose.Show("La Fattura N° " & Trim(txtNumFatt.Text) & " Data : " & strDataFattura & " del Fornitore: " & Trim(txtNomInModifica.Text) & " già risulta registrata!" + vbCrLf & vbCrLf &
                                      "E' necessario assegnare un altro numero" & vbCrLf & "" & "", "Attenzione")
                    End If

                    Me.txtNumFatt.Focus()
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                ' On the save path (VisMsgBox) a failed check is shown and stops the save.
                If VisMsgBox Then
                    MessageBox.Show("Errore durante la verifica della fattura fornitore." & vbCrLf & ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LogErrore(ex)
                    Return True
                End If
            End Try
        End Using

    End Function

    ''' <summary>
    ''' Runs the save gates in order: a document number (offering an automatic one), the supplier
    ''' check, the payment type check, then the supplier-invoice duplicate check, and only then a
    ''' new insert or a modification. A failing gate simply ends the handler with nothing saved.
    ''' </summary>
    Private Sub btnRegistra_Click(sender As Object, e As EventArgs) Handles btnRegistra.Click
        Dim intIDDocumento As Integer
        ' An empty or non-numeric supplier box gives 0 here, leaving the supplier gate to warn.
        Dim intIDFornitore As Integer
        Integer.TryParse(Me.txtIDFornitore.Text, intIDFornitore)
        ' An empty number or "0" counts as missing. Yes fetches the next number for
        ' intAnnoDocumento and the current suffix; No returns focus to the number box and stops.
        If Len2(txtNumDoc.Text) = 0 Or txtNumDoc.Text = "0" Then
            If MessageBox.Show("Attenzione Numero documento non specificato! " & vbCrLf & "Selezionare Si per inserire in automatico il numero progressivo?" & vbCrLf & "Selezionare No per inserire manualmente", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim strSuffisso As String
                If Len2(cmbNr2.Text) = 0 Then
                    strSuffisso = ""
                Else
                    strSuffisso = Trim(cmbNr2.Text)
                End If
                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strSuffisso, intTipoDocumento)
            Else

                txtNumDoc.Focus()
                Exit Sub
            End If
        End If
        ' Convert throws here if the number box does not hold an integer, before anything is
        ' written.
        Dim intNumDoc As Integer = Convert.ToInt32(txtNumDoc.Text)
        If Len2(txtIDFattura.Text) = 0 Then
            intIDDocumento = 0
        Else
            intIDDocumento = Convert.ToInt32(txtIDFattura.Text)
        End If

        If VerificaInserimentoFornitore() Then
            If TipologiaPagamenti_Inserita() Then
                ' OrElse short-circuits, so type 15 never runs the duplicate query or shows its
                ' message.
                If intTipoDocumento = Enumeratore.CaricoNonFiscale OrElse SQL_VerifEsistFatturaFornitore(True) = False Then
                    'REGISTRAZIONE NUOVO DOCUMENTO
                    If Registra Then
                        Call RegistraNuovoDoc()
                    Else
                        'MODIFICA DOCUMENTO
                        ModificaDocumento(intIDDocumento)
                        Exit Sub
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates, writes the header with one SQL_RegistraNuovoDoc call, reads the new ID back and
    ''' writes the lines against it. It optionally updates supplier prices and, except for types 15
    ''' and 21, writes payments, the balance date, included-document references and attachments.
    ''' Finally it refreshes the open archive and switches the form into modify mode.
    ''' </summary>
    Public Sub RegistraNuovoDoc()
        ' At least one grid row is required; nothing is written otherwise.
        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "Attenzione")
            Exit Sub
        End If
        DataDocumento = Me.dteDataRegDoc.Value.Date
        ' ConfermaCambioAnnoRegistrazione can veto a registration date whose year needs
        ' confirmation.
        If ConfermaCambioAnnoRegistrazione(DataDocumento) = False Then Exit Sub

        ' In new mode this may replace txtNumDoc, so the number used from here on, including in
        ' the insert, is the final one.
        If VerificaEsistNumDoc() = True Then Exit Sub

        Dim strSuffisso As String
        If Len2(cmbNr2.Text) = 0 Then
            strSuffisso = Nothing
        Else
            strSuffisso = Trim(cmbNr2.Text)
        End If

        Dim strDocCompleto = Trim(txtNumDoc.Text) & Trim(strSuffisso)

        Dim strNumeroFatt As String = Trim(txtNumFatt.Text)
        ' Re-read because VerificaEsistNumDoc may have set DataDocumento while
        ' renumbering; the saved date always comes from the picker.
        DataDocumento = Me.dteDataRegDoc.Value.Date
        Dim datDataFattura As Date = dteDataFattura.Value.Date

        ' For types 15 and 21 the supplier invoice number is the registration number: registration
        ' 125 saves "125" as invoice number and description number.
        If intTipoDocumento = Enumeratore.CaricoNonFiscale Or intTipoDocumento = Enumeratore.DDT_Carico Then
            strNumeroFatt = Trim(txtNumDoc.Text)
        End If

        Dim strDataDocCompleto As String = DataPerDescrizione(DataDocumento)
        Dim strDataFattCompleto As String = DataPerDescrizione(datDataFattura)

        ' The year is recomputed from the registration date, so the stored year follows the picker.
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        Dim intIDFornitore = Convert.ToInt32(Me.txtIDFornitore.Text)

        Dim intPagamento As Integer
        If Len2(Me.cmbPagamento.Text) = 0 Then
            intPagamento = 0
        Else
            intPagamento = Convert.ToInt32(Me.cmbPagamento.SelectedValue)
        End If

        Dim curAcconto As Decimal
        ' Empty boxes become 0; other text goes through Convert with the current culture, and
        ' non-numeric text throws before anything is saved.
        If Len2(Me.txtAcconto.Text) = 0 Then
            curAcconto = Convert.ToDecimal(0)
        Else
            curAcconto = Convert.ToDecimal(Me.txtAcconto.Text)
        End If

        Dim sngScontoTot As Single
        If Len2(Me.txtScontoTot.Text) = 0 Then
            sngScontoTot = 0
        Else
            sngScontoTot = Convert.ToSingle(Me.txtScontoTot.Text)
        End If

        Dim curAliqIva, curImportoSpese As Decimal
        If Len2(txtAliqIvaSpesa.Text) = 0 Then
            curAliqIva = 0
        Else
            curAliqIva = Convert.ToDecimal(txtAliqIvaSpesa.Text)

        End If
        If Len2(txtImportoSpese.Text) = 0 Then
            curImportoSpese = 0
        Else
            curImportoSpese = Convert.ToDecimal(txtImportoSpese.Text)
        End If


        Dim curDaSaldare As Decimal
        If Len2(Me.txtDaSaldare.Text) = 0 Then
            curDaSaldare = 0
        Else
            curDaSaldare = Convert.ToDecimal(Me.txtDaSaldare.Text)
        End If
        Dim bl_Saldato As Boolean
        ' Zero or negative remaining means paid: 0.00 or -5 give True, 12.50 gives False.
        If curDaSaldare <= 0 Then
            bl_Saldato = True
        Else
            bl_Saldato = False
        End If

        Dim intIDBanca As Integer
        If Len2(Me.txtIDBancaNs.Text) = 0 Then
            intIDBanca = 0
        Else
            intIDBanca = Convert.ToInt32(Me.txtIDBancaNs.Text)
        End If

        ' The three totals have no empty check and must hold numbers; the document total is the
        ' taxed total.
        Dim curImpNettoImponibile As Decimal = Convert.ToDecimal(Me.txtTotImponibile.Text)
        Dim curTotIva As Decimal = Convert.ToDecimal(Me.txtTotIVA.Text)
        Dim curTotIvato As Decimal = Convert.ToDecimal(Me.txtTotIvato.Text)
        Dim curTotDocumento As Decimal = curTotIvato

        Dim intIDTipologiaSoggetto As Integer
        If Len2(Me.txtIDTipologiaSoggetto.Text) = 0 Then
            intIDTipologiaSoggetto = 0
        Else
            intIDTipologiaSoggetto = Convert.ToInt32(Me.txtIDTipologiaSoggetto.Text)
        End If


        Dim intTipoContatto As Integer
        If Len2(Me.txtTipoContatto.Text) = 0 Then
            intTipoContatto = 0
        Else
            intTipoContatto = Convert.ToInt32(Me.txtTipoContatto.Text)
        End If
        ' Example: invoice "4711", supplier "Supplier", registration 125 gives "<name> N° 4711
        ' (Supplier)  del <invoice date> - Reg. Doc. N. 125 effettuato il <picker text>".
        strDescrizioneDocumento = strNomeDocumento & " N° " & strNumeroFatt & " (" & Trim(Me.txtNomInModifica.Text) & ")  del " & strDataFattCompleto & " - Reg. Doc. N. " & Me.txtNumDoc.Text & " effettuato il " & Me.dteDataRegDoc.Text


        Dim strNumAssegno As String = ""
        Dim strDataEmissAsseg = ""
        Dim strDataScadenzaAsseg As String = ""
        Dim intIDTransazione As Integer = 0
        Dim intIDDestinazione As Integer

        ' A Decimal set to Nothing is 0, so these amounts reach the insert as zero; the nullable
        ' dates stay Nothing.
        Dim curTotCaparra As Decimal = Nothing
        Dim curTotTrasp As Decimal = Nothing

        Dim curTotSconto As Decimal = Nothing
        ' The paid amount from txtSaldato goes into this insert slot; the box has no empty check.
        Dim curRitAcconto As Decimal = Convert.ToDecimal(Me.txtSaldato.Text)
        Dim curRitPrevid As Decimal = Nothing

        Dim curImportoMagg As Decimal = Nothing
        Dim sngPercSconto1 As Single
        Dim sngPercSconto2 As Single
        Dim datDataSaldoDoc As Date?
        Dim datDataEmissAsseg As Date?


        ' The time string is zero-padded (9:05:07 gives "09:05:07"); strOra is read back from the
        ' picker, so the saved text is in the picker's own format.
        Dim dataOra = Now
        Dim intRegOra = dataOra.Hour.ToString("00")
        Dim intRegMin = dataOra.Minute.ToString("00")
        Dim intRegSec = dataOra.Second.ToString("00")
        Me.dteOra.Text = intRegOra & ":" & intRegMin & ":" & intRegSec
        Dim strOra As String = dteOra.Text
        ' The lot-expiry check and the balance-date read come before the limit check and before
        ' any write, so failing either leaves nothing saved.
        If verificaInsDataScadenzaLotto() = False Then Exit Sub

        Dim datDataSaldoTotDoc As Date? = Nothing
        ' Only types other than 15 and 21 read a balance date; it is later passed to
        ' SQL_AggiornaDataSaldoTotNeiDoc.
        If intTipoDocumento <> Enumeratore.CaricoNonFiscale AndAlso intTipoDocumento <> Enumeratore.DDT_Carico AndAlso TryLeggiDataSaldoDocumento(datDataSaldoTotDoc) = False Then Exit Sub

        ' When the insert limit for this type is reached, a message is shown, an attempt to open a
        ' web page ignores any error, and nothing is saved.
        If LimiteMaxInserimentoSuperato(intTipoDocumento) = True Then
            MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf &
                            "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf &
                            "email: info@software-gestionale.example" &
                            " sito web: " & "http://www.software-gestionale.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Try
                Process.Start("http://www.software-gestionale.example")
            Catch ex As Exception

            End Try
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        Attendere.Show()
        ' The same cash identifier is passed to the insert and to SQL_UltimoIDDocRegistrato,
        ' pairing the read-back with this registration.
        Dim strIdentificativoCassa As String = Trim(_IdentificativoCASSA())
        Dim intIDCategoriaCliente As Integer = SQL_RecuperaIDCategoriaCliente(intIDFornitore)
        ' Exemption and regime flags are always False for this form.
        Dim booEsenzioneIvaCliente = False
        Dim booRegimeVessato336 As Boolean = False

        Dim intIDCentroDiCosto As Integer
        If Len2(Me.cmbCentriDiCosto.Text) = 0 Then
            intIDCentroDiCosto = 0
        Else
            intIDCentroDiCosto = Convert.ToInt32(Me.cmbCentriDiCosto.SelectedValue)
        End If

        Dim intIDMagazzino As Integer
        If Len2(Me.cmbMagazzino.Text) = 0 Then
            intIDMagazzino = 0
        Else
            intIDMagazzino = Convert.ToInt32(Me.cmbMagazzino.SelectedValue)
        End If
        Dim curTotSpeseTrasporto As Decimal = Nothing

        Dim strLibero1 As String = Trim(txtLibero1.Text)
        Dim strLibero2 As String = Trim(txtLibero2.Text)
        Dim strLibero3 As String = Trim(txtLibero3.Text)
        Dim intIDSpesa As Integer = 0
        If Len2(txtIdSpesa.Text) = 0 Then
            intIDSpesa = 0
        Else
            intIDSpesa = Convert.ToDecimal(txtIdSpesa.Text)
        End If

        ' One insert carries the whole header. The recipient fields fill both address blocks with
        ' the same values, and the number is converted from txtNumDoc again after any renumbering.
        SQL_RegistraNuovoDoc(intTipoDocumento, "", intIDFornitore, intTipoContatto, intIDTipologiaSoggetto, Trim(Me.txtRagSoc_D.Text), Trim(Me.txtIndirizzo_D.Text), Trim(Me.txtCittà_D.Text), Trim(Me.txtProvincia_D.Text), Trim(Me.txtCap_D.Text), Trim(Me.cmbNazione_D.Text), Trim(Me.txtPIVA_D.Text), Trim(Me.txtCF_D.Text), Trim(Me.txtRagSoc_D.Text), Trim(Me.txtIndirizzo_D.Text), Trim(Me.txtCittà_D.Text), Trim(Me.txtProvincia_D.Text), Trim(Me.txtCap_D.Text), Trim(cmbNazione_D.Text), intIDDestinazione, Convert.ToInt32(Trim(txtNumDoc.Text)), strSuffisso, strDocCompleto, intAnnoDocumento, DataDocumento, cmbPagamento.Text, "", "", "", "", "", strNumAssegno, sngScontoTot, curImpNettoImponibile, curTotIva, curTotIvato, curTotDocumento, strDataEmissAsseg, Trim(txtNoteGeneriche.Text), datDataSaldoDoc, strDataScadenzaAsseg, intPagamento, intIDUtenteConnesso, intIDTransazione, Trim(txtSpesa.Text), curAliqIva, curImportoSpese, Trim(cmbNotePieDiPagina.Text), curTotCaparra, curTotTrasp, sngPercSconto1, sngPercSconto2, curTotSconto, curRitPrevid, curImportoMagg, curRitAcconto, curDaSaldare, curAcconto, bl_Saldato, strNumeroFatt, datDataFattura, "", datDataEmissAsseg, strIdentificativoCassa, strOra, False, intIDCategoriaCliente, booEsenzioneIvaCliente, booRegimeVessato336, intIDCentroDiCosto, "", intIDBanca, intIDMagazzino, 0, curTotSpeseTrasporto, 0, opzInsPrzIvato.Checked, strLibero1, strLibero2, strLibero3, intIDSpesa, "")

        'LEGGO IL NUMERO DOCUMENTO APPENA REGISTRATO
        intIDFattura = SQL_UltimoIDDocRegistrato(intTipoDocumento, strIdentificativoCassa)
        'RECUPERO l'IDFattura
        Me.txtIDFattura.Text = intIDFattura

        ' Lines are written against the ID just read back, so this must follow the insert and the
        ' read-back.
        ScriviNeiDettagli(intIDFattura)
        ' Supplier prices are updated only when the option is checked, after the lines are
        ' written.
        If opzAggPrzForn.Checked Then
            AggiornaListiniMOdificati()
        End If
        ' Payments are written before the balance date, references and attachments; types 15 and
        ' 21 get none of these.
        If intTipoDocumento <> Enumeratore.CaricoNonFiscale And intTipoDocumento <> Enumeratore.DDT_Carico Then
            ScriviNeiPagamenti(intIDFattura, strDescrizioneDocumento)

            'INSERIAMO LA DATA SALDO_TOT SE DOCUMENTO SALDATO
            SQL_AggiornaDataSaldoTotNeiDoc(intIDFattura, curTotDocumento, datDataSaldoTotDoc)

            ScriviRifDocIncluso(intIDFattura, intTipoDocumento)

            LeggiFileAllegatiInDgERegistra()

        End If

        ' Refreshes the owner archive when it is open; any error, such as an owner of another
        ' type, is ignored because the document is already saved.
        Try
            If VerificaFormAperto("ArchivioDocumenti") Then
                CType(Owner, ArchivioDocumenti).FiltraRecord()
            End If
        Catch ex As Exception
        End Try

        Me.Cursor = Cursors.Default

        Attendere.Close()
        MessageBoxAutoClose.Show("Il documento: " + vbCrLf + strDescrizioneDocumento +
                                         vbCrLf + "è stato registrato.", "Attenzione")
        ' From here the form is in modify mode: the name box shows the recipient, Registra is
        ' False and the button reads "Modifica".
        Me.txtNomInModifica.Text = Trim(Me.txtRagSoc_D.Text)
        Me.txtNomInModifica.Visible = True
        Registra = False
        Me.btnRegistra.Text = "Modifica"
        ' Records the dates just saved for the later modification path.
        _dataRegistrazioneOriginale = DataDocumento
        _dataDocumentoFornitoreOriginale = datDataFattura

    End Sub

End Class
