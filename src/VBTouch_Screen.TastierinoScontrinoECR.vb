Imports System
Imports System.Data
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the number typed on the display as the quantity of the current row. Three guards
    ''' stop the edit silently or with a message: no rows, an empty display, or a display that
    ''' already starts with the euro marker (the user pressed keys in the wrong order). Any failure,
    ''' including a non-numeric entry, ends in the Catch, which clears the display.
    ''' </summary>
    Private Sub btnCalc_Qta_Click(sender As Object, e As EventArgs) Handles btnCalc_Qta.Click
        Try
            ' Focus goes back to the barcode box first, so scanner input lands there even when a
            ' guard exits early.
            txtBarcode.Focus()
            Dim Prezzo As Decimal
            If dgDettagli.RowCount = 0 Then Exit Sub
            If Len2(txtDisplay.Text) = 0 Then Exit Sub
            If VerificaCarattereInizialeEuroInserito() = True Then
                MessageBoxAutoClose.Show("Digitare prima il numero e poi cliccare sul tasto Q.tà ", "Attenzione")
                txtBarcode.Focus()
                Exit Sub
            End If
            ModificaQta = True
            Dim indice As Integer
            Dim valqta As Single
            Dim intRiga As Integer
            'Determino la riga su cui si tova la quantità da modificare
            intRiga = dgDettagli.CurrentCell.RowIndex
            'Trasformo la quantità inserita da campo di testo a variabile
            valqta = Convert.ToSingle(txtDisplay.Text)
            'aggiorno la quantià nella giusta colonna e riga
            dgDettagli.Item(nCol_Quantità, intRiga).Value = valqta
            Prezzo = CDec(dgDettagli.Item(nCol_PrzUnit4dec, intRiga).Value)
            ' The row is recomputed after the cell write and before ScriviDescrizioneDisplay, so
            ' the description shown reflects the edited quantity.
            CalcoliInDettagli(intRiga)

            ScriviDescrizioneDisplay(intRiga)

            txtBarcode.Focus()
        Catch ex As Exception
            MessageBoxAutoClose.Show("Caratteri digitati non validi!", "Attenzione")
            txtDisplay.Text = Nothing
            txtDisplay.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Writes a typed price into the current row and keeps the unit-price, VAT-excluded and
    ''' VAT-included columns consistent with one another. opzInsPrzIvato decides whether the typed
    ''' figure is the gross or the net price. The row's VAT code drives both conversions.
    ''' </summary>
    Private Sub btnCalc_Prezzo_Click(sender As Object, e As EventArgs) Handles btnCalc_Prezzo.Click
        Try
            txtBarcode.Focus()
            If dgDettagli.RowCount = 0 Then Exit Sub
            If Len2(txtDisplay.Text) = 0 Then Exit Sub
            If VerificaCarattereInizialeEuroInserito() = True Then
                MessageBoxAutoClose.Show("Digitare prima il numero e poi cliccare sul tasto Prezzo ", "Attenzione")
                Exit Sub
            End If
            ModificaPrezzo = True
            Dim IDCodIva As Integer
            Dim Prezzo As Decimal
            Dim Prz_IvaRiportata As Decimal
            Dim indiceRiga As Integer
            Dim indiceColonna As Integer

            indiceRiga = dgDettagli.CurrentCell.RowIndex
            ' ricavo il codiceIva della riga facendo riferimento alla colonna

            If Len2(dgDettagli.Item(nCol_IDCodIva, indiceRiga).Value) = 0 Then
                IDCodIva = 0
            Else
                IDCodIva = Convert.ToInt32(dgDettagli.Item(nCol_IDCodIva, indiceRiga).Value)

            End If

            'scrivo il prezzo al dettaglio sulla colonna giusta e riga giusta
            'Ricavo dalla stringa digitata il prezzo inserito e lo trasformo in valore prezzo
            Prz_IvaRiportata = New Decimal(Convert.ToSingle(txtDisplay.Text))

            ' Gross entry: the typed value is stored as VAT-included and scorporoIVA derives the
            ' net value that fills both net columns. For instance, if the code's rate were 22%,
            ' typing 12,20 would store 12,20 gross and 10,00 net.
            If opzInsPrzIvato.Checked = True Then
                dgDettagli.Item(ncol_PrzIvaIncl, indiceRiga).Value = Prz_IvaRiportata
                Prezzo = scorporoIVA(Prz_IvaRiportata, IDCodIva)
                dgDettagli.Item(nCol_PrzUnit4dec, indiceRiga).Value = Prezzo
                dgDettagli.Item(nCol_PrzIvaEscl, indiceRiga).Value = Prezzo
            Else
                ' Net entry: the typed value fills both net columns and CalcoloIVA adds VAT to
                ' produce the gross column.
                Prezzo = Prz_IvaRiportata
                dgDettagli.Item(nCol_PrzUnit4dec, indiceRiga).Value = Prezzo
                dgDettagli.Item(nCol_PrzIvaEscl, indiceRiga).Value = Prezzo
                dgDettagli.Item(ncol_PrzIvaIncl, indiceRiga).Value = CalcoloIVA(Prezzo, IDCodIva)
            End If


            ' Recalculation uses the three price columns just written, so it must follow both
            ' branches above.
            CalcoliInDettagli(indiceRiga)
            ScriviDescrizioneDisplay(indiceRiga)
            txtBarcode.Focus()
        Catch ex As Exception
            MessageBoxAutoClose.Show("Caratteri digitati non validi!", "Attenzione")
            txtDisplay.Text = Nothing
            txtDisplay.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the typed percentage into the first discount column of the current row.
    ''' CalcoliInDettagli then applies it to the row's amounts. Guards and error handling follow the
    ''' quantity handler.
    ''' </summary>
    Private Sub btnCalc_PercSconto_Click(sender As Object, e As EventArgs) Handles btnCalc_PercSconto.Click
        txtBarcode.Focus()

        Try
            If dgDettagli.RowCount = 0 Then Exit Sub
            If Len2(txtDisplay.Text) = 0 Then Exit Sub
            If VerificaCarattereInizialeEuroInserito() = True Then
                MessageBoxAutoClose.Show("Digitare prima il numero e poi cliccare sul tasto % Sc. Articolo ", "Attenzione")
                Exit Sub
            End If

            Dim indice As Integer
            Dim ValSconto As Single
            Dim riga As Integer
            Dim prezzo As Decimal
            'Determino la riga su cui si tova lo sconto da modificare
            riga = dgDettagli.CurrentCell.RowIndex
            'Trasformo lo sconto inserito in valore numerico
            ValSconto = Convert.ToSingle(txtDisplay.Text)

            'aggiorno lo sconto nella giusta posizione sulla riga corretta
            dgDettagli.Item(nCol_Sconto1, riga).Value = ValSconto
            prezzo = CDec(dgDettagli.Item(nCol_PrzUnit4dec, riga).Value)

            CalcoliInDettagli(riga)

            ScriviDescrizioneDisplay(riga)
            txtBarcode.Focus()
        Catch ex As Exception
            MessageBoxAutoClose.Show("Caratteri digitati non validi!", "Attenzione")
            txtDisplay.Text = Nothing
            txtDisplay.Focus()
        End Try
    End Sub
    ''' <summary>
    ''' Applies a discount on the whole receipt. The typed value is kept only as the text of
    ''' lblScontoTot, and CalcoloTotali runs immediately after it is set. The handler then reselects
    ''' the current row and refreshes the display.
    ''' </summary>
    Private Sub btnCalc_ScontoTot_Click(sender As Object, e As EventArgs) Handles btnCalc_ScontoTot.Click
        Try
            txtBarcode.Focus()
            Dim ValScontoTot As Decimal
            If dgDettagli.RowCount = 0 Then Exit Sub
            If Len2(txtDisplay.Text) = 0 Then Exit Sub
            If VerificaCarattereInizialeEuroInserito() = True Then
                MessageBoxAutoClose.Show("Digitare prima il numero e poi cliccare sul tasto % Sc. Tot. ", "Attenzione")
                Exit Sub
            End If
            ValScontoTot = Convert.ToDecimal(txtDisplay.Text)

            ' The Decimal is turned into label text by an implicit conversion that follows the
            ' current culture.
            lblScontoTot.Text = ValScontoTot
            CalcoloTotali()
            ' The display is cleared only after the totals are recomputed, so a failure in
            ' CalcoloTotali leaves the Catch to clear it.
            txtDisplay.Text = Nothing
            Dim CurCell As DataGridViewCell
            Dim RigaCorrente As Integer
            Dim Coloncorr As Integer


            ' The current cell is read after the totals are recomputed so the same row can be
            ' reselected and shown again.
            CurCell = dgDettagli.CurrentCell

            Coloncorr = CurCell.ColumnIndex
            RigaCorrente = CurCell.RowIndex
            SelezionaRigaInserita(RigaCorrente)
            ScriviDescrizioneDisplay(RigaCorrente)

            ' Forces the grid to redraw with the new totals before focus moves back to the display
            ' and the barcode box.
            dgDettagli.Refresh()
            selezionaDisplay()
            txtBarcode.Focus()

        Catch ex As Exception
            MessageBoxAutoClose.Show("Caratteri digitati non validi!", "Attenzione")
            txtDisplay.Text = Nothing
            txtDisplay.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Sends the sale to the cash register and records or updates the document, depending on
    ''' Registra. In both modes, EseguiComandiECR returning False stops everything, and the outcome
    ''' is then judged by whether the register's error file exists. NuovoDocumento resets the screen
    ''' at the end. In record mode a failed print still records the sale, shows the register error
    ''' and returns early after its own reset.
    ''' </summary>
    Public Sub Stampa_e_RegistraScontrino(_TipoScontrinoFiscale As String, _CF_PIVA As String, strNominativo As String, _IDMOdPagamento As Integer)
        Dim strIDFattura As String
        Dim IDFattura As Integer

        _CF_PivaScontrinoParlante = _CF_PIVA

        '*******************************************
        'CONTROLLI
        '*******************************************

        If dgDettagli.RowCount = 0 Then
            MessageBoxAutoClose.Show("Non sono presenti articoli!", "Attenzione")
            Exit Sub
        End If
        ' limite inserimento vale per quando si vuole solo registrare
        If Registra = True Then
            If LimiteMaxInserimentoSuperato(intTipoDocumento) Then
                MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" +
                    vbCrLf + "Per acquistare la versione completa contattare EvralixSoftware " +
                    vbCrLf + "email: info@vendor-demo.example sito web: http://www.vendor-demo.example",
                    "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' A failure to open the web page is swallowed, so the message box is the only
                ' feedback the user gets.
                Try
                    Process.Start("http://www.vendor-demo.example")
                Catch ex As Exception
                End Try
                Exit Sub
            End If

        End If

        If Registra Then ' SOLO REGISTRA E NON STAMPA

            Dim esitoScontrino As Boolean
            ' A False result means no command reached the register, so nothing is recorded and the
            ' screen is left as it is.
            If EseguiComandiECR(_TipoScontrinoFiscale, strNominativo, _IDMOdPagamento) = False Then Exit Sub
            'se non si verica alcun problema con le credenziali allora procedo

            ' effettuo un controllo se è stato creato il file di errore
            ' quando va in errore per qualsiasi motivo
            ' il file di errore una volta creato c'è e rimane anche alla successiva operazione
            If VerEsistenzaFileErroreECR() = True Then
                esitoScontrino = False
            Else
                esitoScontrino = True
            End If
            ' opzScontrinoOK mirrors the outcome; the print branch later reads it to refuse
            ' printing the same sale twice.
            opzScontrinoOK.Checked = esitoScontrino

            If esitoScontrino Then ' se va tutto bene registro il documento
                RegistraNuovoDoc(intTipoDocumento, _IDMOdPagamento)
                ' txtIDFattura is read after RegistraNuovoDoc has run; empty text is treated as 0
                ' instead of failing conversion.
                If Len2(txtIDFattura.Text) = 0 Then
                    IDFattura = 0
                Else
                    IDFattura = Convert.ToInt32(txtIDFattura.Text)
                End If
                If IDFattura = 0 Then
                End If

            Else
                ' The sale is recorded even though the receipt did not print, so it can later be
                ' recalled to print it again.
                RegistraNuovoDoc(intTipoDocumento, _IDMOdPagamento)

                MessageBoxAutoClose.Show("Scontrino non stampato :la vendita è stata registrata!" + vbCrLf +
                 "Per stampare lo scontrino risolvere i problemi dell'ECR e richiamare le vendite sospese" + vbCrLf +
                 "Errore Reg. Cassa: " + vbCrLf + LetturaFileErr() + vbCrLf +
                 "Se il problema persiste contattare il supporto tecnico. ", "Attenzione")
                ' LetturaFileErr has already been evaluated inside the message argument before
                ' eliminafiledata runs, so the error text shown is read first.
                eliminafiledata()
                esitoScontrino = False
                ' The screen is reset here and the method returns, so the NuovoDocumento at the
                ' end runs only once per call.
                NuovoDocumento()
                Exit Sub
            End If
        Else ' SOLO STAMPA

            ' A checked box means this sale's receipt already printed; stopping here keeps the
            ' register from issuing a duplicate receipt.
            If opzScontrinoOK.Checked Then
                MessageBoxAutoClose.Show("Scontrino già stampato per questa vendita!" + vbCrLf +
                    "Fare clic su nuova vendita per stampare un nuovo scontrino", "Attenzione")
                Exit Sub

            End If
            If EseguiComandiECR(_TipoScontrinoFiscale, strNominativo, _IDMOdPagamento) = False Then Exit Sub
            ' se non va tutto bene segnalo errore
            Dim msg As String
            ' The error text is read into msg before eliminafiledata runs, and the message is
            ' shown only afterwards.
            If VerEsistenzaFileErroreECR() = True Then
                opzScontrinoOK.Checked = False
                msg = "Scontrino non stampato :la vendita è stata registrata!" + vbCrLf +
                "Per stampare lo scontrino risolvere i problemi dell'ECR e richiamare le vendite sospese" + vbCrLf +
                    "Errore Reg. Cassa: " + vbCrLf + LetturaFileErr() + vbCrLf +
                 "Se il problema persiste contattare il supporto tecnico. "
                eliminafiledata()
                MessageBoxAutoClose.Show(msg, "Attenzione")

            Else
                opzScontrinoOK.Checked = True
            End If

            ' The existing document is updated whether or not printing succeeded, so its stored
            ' state follows opzScontrinoOK.
            ModificaDoc()
        End If
        NuovoDocumento()
    End Sub

    ''' <summary>
    ''' Returns the register's error file as text, with each line followed by CRLF, or Nothing when
    ''' the file is absent. The name is "SR_ERR.00" followed by the trimmed port setting, e.g. a
    ''' port value of 1 gives SR_ERR.001 inside the exchange folder. Lines are collected into a list
    ''' first and joined after the reader is closed, so an empty file leaves the result Nothing.
    ''' </summary>
    Function LetturaFileErr() As String
        Dim strLetturaErrECR As String

        Dim strNomeFileErr As String
        Dim str2 As String
        Dim percLocalFile As String
        If VerEsistenzaFileErroreECR() = True Then
            str2 = Trim(Mod_CreaFileConfig._PortaCOM_ECR())
            strNomeFileErr = "\SR_ERR.00" + str2
            percLocalFile = Mod_CreaFileConfig._PathFileScambioECR()
            Dim objReaderPercLocale As New StreamReader(percLocalFile + strNomeFileErr)
            Dim riga As String = ""
            Dim lista As New ArrayList
            Do
                riga = objReaderPercLocale.ReadLine()
                If Not (riga Is Nothing) Then
                    lista.Add(riga)
                End If
            Loop Until riga Is Nothing
            objReaderPercLocale.Close()
            For Each riga In lista
                strLetturaErrECR = strLetturaErrECR + riga + vbCrLf
            Next
        Else
            strLetturaErrECR = Nothing
        End If
        Return strLetturaErrECR
    End Function
    ''' <summary>
    ''' Reports whether the register wrote its error file. The name is built from the port setting
    ''' just as in LetturaFileErr. Only the presence of the file is checked, not its content.
    ''' </summary>
    Function VerEsistenzaFileErroreECR() As Boolean
        ' Scontrino non stampato se si verifica questa condizione

        Dim VerifEsistenzaFileErrore As Boolean
        Dim percorsoTrasf As String

        Dim NomeFileErrore As String
        Dim strPortaCom As String
        strPortaCom = Trim(Mod_CreaFileConfig._PortaCOM_ECR())
        NomeFileErrore = "\SR_ERR.00" + strPortaCom
        ' A Nothing or empty exchange path prompts the user and opens the folder dialog, and the
        ' chosen folder is the path used for the check.
        If Mod_CreaFileConfig._PathFileScambioECR() Is Nothing Or Len2(Mod_CreaFileConfig._PathFileScambioECR()) = 0 Then
            MessageBoxAutoClose.Show("impostare percorso salvataggio file scontrino", "Attenzione")
            SelPathFileERC.ShowDialog()
        End If
        percorsoTrasf = Mod_CreaFileConfig._PathFileScambioECR()

        If File.Exists(percorsoTrasf + NomeFileErrore) Then
            VerifEsistenzaFileErrore = True
        Else
            VerifEsistenzaFileErrore = False
        End If
        Return VerifEsistenzaFileErrore
    End Function

    ''' <summary>
    ''' Reports whether the register's end-of-receipt file "FINESCO.00" plus the trimmed port value
    ''' exists in the exchange folder. It uses the same path prompt as VerEsistenzaFileErroreECR.
    ''' </summary>
    Function VerificaStampaScontrino() As Boolean
        Dim esito As Boolean

        Dim NomeFileFINESCO As String
        Dim strPortaCom As String
        Dim percorsoTrasf As String
        strPortaCom = Trim(Mod_CreaFileConfig._PortaCOM_ECR())
        NomeFileFINESCO = "\FINESCO.00" + strPortaCom
        If Mod_CreaFileConfig._PathFileScambioECR() Is Nothing Or Len2(Mod_CreaFileConfig._PathFileScambioECR()) = 0 Then
            MessageBoxAutoClose.Show("impostare percorso salvataggio file scontrino", "Attenzione")
            SelPathFileERC.ShowDialog()
        End If
        percorsoTrasf = Mod_CreaFileConfig._PathFileScambioECR()

        If File.Exists(percorsoTrasf + NomeFileFINESCO) Then
            esito = True
        Else
            esito = False
        End If

        Return esito
    End Function
    ''' <summary>
    ''' Cancelling is allowed only in print mode, after a Yes confirmation. The cancel command is
    ''' sent with no name and payment ID 0, and the screen resets only if EseguiComandiECR succeeds.
    ''' In record mode the request is refused with a message.
    ''' </summary>
    Private Sub btnAnnullaScontrino_Click(sender As Object, e As EventArgs) Handles btnAnnullaScontrino.Click
        If Registra = False Then
            Dim res As Windows.Forms.DialogResult
            res = MessageBox.Show("Annullare lo scontrino corrente?", "Conferma operazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If res = Windows.Forms.DialogResult.Yes Then
                If EseguiComandiECR("AnnullaScontrino", Nothing, 0) = False Then Exit Sub
                'se non si verica alcun problema con le credenziali allora procedo
                NuovoDocumento()
            End If

        Else
            MessageBoxAutoClose.Show("Scontrino non emesso, operazione non consentita ! ", "Attenzione")

            txtBarcode.Focus()
            Exit Sub
        End If
        txtBarcode.Focus()
    End Sub
    ''' <summary>
    ''' Stabilisce se il tipo di stampa ECR richiede anche la chiusura con incasso.
    ''' Per scontrini, scontrini parlanti e fatture serve il comando di pagamento ECR.
    ''' </summary>
    ''' <param name="tipoStampa">Tipo stampa ECR.</param>
    ''' <returns>True se bisogna aggiungere il pagamento al comando ECR.</returns>
    Private Function TipoStampaRichiedePagamentoECR(tipoStampa As String) As Boolean
        Try
            ' After trimming, the comparison is exact and case-sensitive, so " Fattura " matches
            ' but "fattura" does not; any other value returns False.
            Dim stampa As String = SafeText(tipoStampa).Trim()

            If stampa = "Scontrino" OrElse
               stampa = "ScontrinoParlante" OrElse
               stampa = "Fattura" Then

                Return True
            End If

            Return False

        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica del tipo di stampa ECR." & vbCrLf &
                            "Dettaglio errore: " & ex.Message,
                            "Errore pagamento ECR",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Legge dal database la modalità di pagamento selezionata
    ''' e ricava tutti i dati necessari per costruire il comando ECR.
    ''' </summary>
    ''' <param name="intIDModPagamento">ID della modalità di pagamento selezionata.</param>
    ''' <param name="datiPagamento">Dati del pagamento letti dal database.</param>
    ''' <param name="strMessaggioErrore">Messaggio di errore da mostrare all'utente.</param>
    ''' <returns>True se la modalità è valida e utilizzabile dall'ECR.</returns>
    Private Function TryRicavaDatiPagamentoECR(intIDModPagamento As Integer,
                                               ByRef datiPagamento As DatiPagamentoECR,
                                               ByRef strMessaggioErrore As String) As Boolean
        Try
            ' A fresh object is assigned before any check, so the caller never receives Nothing,
            ' even on failure.
            datiPagamento = New DatiPagamentoECR()
            strMessaggioErrore = Nothing

            ' Se non è stata selezionata alcuna modalità di pagamento, lo scontrino non può
            ' essere inviato all'ECR perché RTSW1220 richiede il tipo di pagamento.
            If intIDModPagamento <= 0 Then
                strMessaggioErrore = "Non è stata selezionata una modalità di pagamento valida."
                Return False
            End If

            ' La modalità selezionata determina il comando di pagamento da eseguire.
            Dim istruzioneSQL As String =
                "SELECT TOP 1 " &
                "MP.IDModPagamento, MP.descrizione, MP.PagamentoImmediato, MP.TipoPagamento, " &
                "COD.Codifica " &
                "FROM TabModalitaPagamento AS MP " &
                "LEFT JOIN TabCodificaFattPA AS COD " &
                "ON COD.TipoCodifica = 'MP' " &
                "AND LTRIM(RTRIM(COD.Descrizione)) = LTRIM(RTRIM(MP.TipoPagamento)) " &
                "WHERE MP.IDModPagamento = " & intIDModPagamento

            ' The LEFT JOIN keeps the payment row even when no code matches, so a missing code
            ' shows up as an empty Codifica rather than a missing row. Trimming both sides ignores
            ' surrounding spaces, and TOP 1 keeps a single row if several codes match.
            Dim ds As DataSet = cl._DataSet(istruzioneSQL, "PagamentoECR")

            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                strMessaggioErrore = "La modalità di pagamento selezionata non esiste nell'archivio." & vbCrLf &
                                     "ID modalità: " & intIDModPagamento
                Return False
            End If

            Dim dr As DataRow = ds.Tables(0).Rows(0)

            datiPagamento.IDModPagamento = DbInteger(dr("IDModPagamento"))
            datiPagamento.DescrizioneModalita = SafeText(dr("descrizione")).Trim()
            datiPagamento.TipoPagamento = SafeText(dr("TipoPagamento")).Trim()
            ' Upper-casing lets a stored " mp08 " still match the Case "MP08" below.
            datiPagamento.CodificaMP = SafeText(dr("Codifica")).Trim().ToUpperInvariant()

            ' La modalità deve essere configurata come pagamento immediato.
            If DbBoolean(dr("PagamentoImmediato")) = False Then
                strMessaggioErrore = "La modalità di pagamento selezionata non è configurata come pagamento immediato." & vbCrLf &
                                     "Modalità: " & datiPagamento.DescrizioneModalita
                Return False
            End If

            ' Il TipoPagamento dovrebbe sempre permettere il ricavo della codifica MP.
            ' Se manca possiamo fermarci prima di inviare comandi errati
            If Len2(datiPagamento.TipoPagamento) = 0 Then
                strMessaggioErrore = "La modalità di pagamento non ha un TipoPagamento associato." & vbCrLf &
                                     "Modalità: " & datiPagamento.DescrizioneModalita
                Return False
            End If

            If Len2(datiPagamento.CodificaMP) = 0 Then
                strMessaggioErrore = "Non è stata trovata la codifica dell'Agenzia delle Entrate per la modalità selezionata." & vbCrLf &
                                     "Modalità: " & datiPagamento.DescrizioneModalita & vbCrLf &
                                     "Tipo pagamento: " & datiPagamento.TipoPagamento
                Return False
            End If

            ' Maps the code to the register command: MP01 gives CASH with a tendered amount
            ' allowed, MP08 gives CARD with no amount. CreaComandoPagamentoECR later reads both
            ' fields.
            Select Case datiPagamento.CodificaMP
                Case "MP01"
                    ' Contanti.
                    ' In questo caso l'ECR richiede CASH, con eventuale importo versato.
                    datiPagamento.Comando = "CASH"
                    datiPagamento.UsaImportoVersato = True

                Case "MP08"
                    ' Carta/POS.
                    ' Non deve essere inserito alcun importo.
                    datiPagamento.Comando = "CARD"
                    datiPagamento.UsaImportoVersato = False

                Case Else
                    ' Sono gestiti solo i casi Contanti e Carta/POS.
                    strMessaggioErrore = "La modalità di pagamento non è ancora gestita dal collegamento RTSWPOS1." & vbCrLf &
                                         "Modalità: " & datiPagamento.DescrizioneModalita & vbCrLf &
                                         "Codifica: " & datiPagamento.CodificaMP & vbCrLf & vbCrLf &
                                         "Sono attualmente supportati Contanti (MP01) e Carta/POS (MP08)."
                    Return False
            End Select

            Return True

        Catch ex As Exception
            strMessaggioErrore = "Errore durante la lettura della modalità di pagamento per lo scontrino." & vbCrLf &
                                 "Dettaglio errore: " & ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Crea il testo del comando di pagamento da aggiungere al comando ECR dello scontrino.
    ''' In caso di pagamento con contante viene usato l'importo indicato,
    ''' eliminando la virgola decimale come richiesto da RTSW1220.
    ''' </summary>
    ''' <param name="datiPagamento">Dati della modalità di pagamento già ricavati dal database.</param>
    ''' <param name="valContante">Importo da usare per il pagamento contante, se previsto.</param>
    ''' <param name="strMessaggioErrore">Messaggio di errore da mostrare all'utente.</param>
    ''' <returns>Comando da aggiungere dopo il reso scontrino o Nothing in caso di errore.</returns>
    Private Function CreaComandoPagamentoECR(datiPagamento As DatiPagamentoECR,
                                             valContante As Decimal,
                                             ByRef strMessaggioErrore As String) As String
        Try
            strMessaggioErrore = Nothing

            ' Comando comes from TryRicavaDatiPagamentoECR; any other value, including Nothing,
            ' returns Nothing with a message.
            Select Case datiPagamento.Comando

                Case "CASH"
                    ' Caso 1:
                    ' la modalità è Contanti esatto e non viene digitato alcun importo.
                    ' In questo caso il comando deve chiudere il pagamento senza specificare
                    ' un importo diverso da quello totale dello scontrino.
                    '
                    ' Esempio per scontrino di 1,00 euro:
                    ' CASH;
                    If valContante <= 0D Then
                        ' Zero or a negative amount both produce the bare command, closing the
                        ' payment at the receipt total.
                        Return "CASH;"
                    End If

                    ' Caso 2:
                    ' la modalità è Contanti e viene inserito un importo versato.
                    ' L'importo deve essere convertito in testo e privato della virgola.
                    '
                    ' Esempio con 2,45 euro inseriti:
                    ' CASH,V245;
                    Dim importoContante As String = Convert.ToString(valContante)

                    ' Manteniamo la logica già presente nel programma per il generatore ECR.
                    ' Esempio 2,45 -> 245 per gli altri modelli
                    ' Esempio 2,45 -> 2.45 per DITRON
                    If _LeggiModelloECR() = "DITRON" Then
                        ' Only commas are replaced, so the result depends on Convert.ToString
                        ' having produced a comma, which follows the current culture.
                        importoContante = importoContante.Replace(",", ".")
                    Else
                        ' Every other model value, including an empty one, goes through
                        ' EliminaVirgolaDalPrezzo.
                        importoContante = EliminaVirgolaDalPrezzo(importoContante)
                    End If

                    ' The amount sits between the V prefix and the terminating semicolon; the
                    ' caller appends this text to the receipt command.
                    Return "CASH,V" & importoContante & ";"


                Case "CARD"
                    ' Caso 3:
                    ' la modalità è Carta/POS.
                    ' Il comando deve essere inserito secco, senza importo.
                    '
                    ' Esempio:
                    ' CARD;
                    Return "CARD;"
                Case Else
                    strMessaggioErrore = "Il comando di pagamento ECR non è valido." & vbCrLf &
                                         "Comando: " & SafeText(datiPagamento.Comando)

                    Return Nothing
            End Select

        Catch ex As Exception
            ' Any exception yields Nothing plus a message, the same signal the caller gets for an
            ' unknown command.
            strMessaggioErrore = "Errore durante la generazione del comando di pagamento ECR." & vbCrLf &
                                 "Dettaglio errore: " & ex.Message

            Return Nothing
        End Try
    End Function

End Class
