Partial Public Class Scarica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the form in a fixed order, builds a confirmation text that depends on
    ''' intIDTipologiaArt, and writes one outgoing movement and refreshes stock only after the user
    ''' answers Yes. Each failed check shows a message, usually moves focus to the offending
    ''' control, and returns before anything is written. The quantity written is decQtàScarico, the
    ''' result of the unit-of-measure conversion, not the raw typed decQtà.
    ''' </summary>
    Private Sub btnScarica_Click(sender As Object, e As System.EventArgs) Handles btnScarica.Click
        Dim strDataScadenza As String
        Dim strLotto As String
        Dim strMessaggio As String
        Dim decQtà As Decimal
        Dim datScadenza As Date? = Nothing
        Dim datProduzione As Date? = Nothing
        Dim decQtàScarico As Decimal = 0
        Dim intIDTaglia As Integer = 0
        Dim intIDColore As Integer = 0
        Dim strColore As String = ""
        Dim strTaglia As String = ""
        Dim strDataProduzione As String

        ' Items of type 5 are stopped here, before any other check, so none of the later
        ' validation runs for them.
        If intIDTipologiaArt = 5 Then
            MessageBox.Show("Articolo / Servizio senza il supporto del magazzino " & vbCrLf & vbCrLf & "non può essere movimentato!", "Operazione di scarico Magazzino", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If Len2(txtIDArticolo.Text) = 0 Or Trim(txtIDArticolo.Text) = "0" Then
            MessageBox.Show("Selezionare un articolo presente in archivio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtDescrArticolo.Focus()
            Exit Sub
        End If

        If cmbMagazzino.SelectedValue = Nothing Then
            MessageBox.Show("Selezionare il magazzino di riferimento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        ' With no contact selected, the unload is refused unless clUSB reports the backup drive
        ' gone. On every path that continues, the quantity box is required and read before the
        ' conversion below.
        If Len2(txtIDNominativo.Text) = 0 Or Trim(txtIDNominativo.Text) = "0" Then
            If Not clUSB.USB_Drive_Backup_IsGone() Then
                MessageBox.Show("Selezionare un Cliente/Fornitore presente in Archivio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtNominativo.Focus()
                Exit Sub
            End If
        End If

        If Len2(txtQtà.Text) = 0 Then
            MessageBox.Show("Inserire la Qtà da scaricare!", "Scarico manuale magazzino", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtQtà.Focus()
            Exit Sub
        End If
        ' The quantity is required and parsed whether or not a contact is chosen. The key filter on
        ' txtQtà limits the text to digits and a single comma.
        decQtà = Convert.ToSingle(txtQtà.Text)

        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        ' The item ID and the typed quantity both go through the conversion. The result is later
        ' recorded as the unloaded quantity and is also passed with decQtà to build the conversion
        ' note.
        decQtàScarico = CalcolaQuantitaScaricoManualeConConversioneUM(intIDArticolo, decQtà)

        ' "  /  /" is the text of the masked date box when left blank, so an empty production date
        ' is accepted as no date. Any other text must pass VerificaInserimentoData or the unload
        ' stops.
        If txtDataProdLotto.Text = "  /  /" Then
            strDataProduzione = Nothing
            datProduzione = Nothing
        ElseIf VerificaInserimentoData(txtDataProdLotto.Text) Then
            strDataProduzione = Trim(txtDataProdLotto.Text)
            datProduzione = ToNullableDate(strDataProduzione)
        Else
            MessageBox.Show("Data di Produzione Lotto errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            txtDataProdLotto.Focus()
            Exit Sub
        End If

        ' Type 2 needs a lot code and an expiry date. Type 3 needs a serial picked from the loaded
        ' list and a quantity of at most 1. Type 4 needs a size and a colour, and other types need
        ' nothing extra. Each branch builds its own confirmation text.
        If intIDTipologiaArt = 2 Then
            If Len2(txtLottoSeriale.Text) = 0 Then
                MessageBox.Show("Lotto Mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                txtLottoSeriale.Focus()
                Exit Sub
            End If

            ' The validity test runs before the blank test. A blank mask that passes validation
            ' ends at the "missing" message, while text that fails validation ends at the "errata"
            ' message.
            If VerificaInserimentoData(txtDataScadenza.Text) Then
                If txtDataScadenza.Text = "  /  /" Then
                    strDataScadenza = Nothing
                    datScadenza = Nothing
                Else
                    strDataScadenza = Trim(txtDataScadenza.Text)
                    datScadenza = ToNullableDate(strDataScadenza)
                End If

                If Len2(strDataScadenza) = 0 Then
                    MessageBox.Show("Data Scadenza mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    txtDataScadenza.Focus()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Data Scadenza errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                txtDataScadenza.Focus()
                Exit Sub
            End If

            ' The confirmation repeats the typed quantity, not the converted one. Any conversion
            ' text is appended to it further down.
            strMessaggio = "QUANTITA': " & decQtà & vbCrLf &
                           "DESCRIZIONE: " & Trim(txtDescrArticolo.Text) & vbCrLf &
                           "MAGAZZINO: " & Trim(cmbMagazzino.Text) & vbCrLf &
                           "LOTTO: " & Trim(txtLottoSeriale.Text) & vbCrLf &
                           "DATA SCAD.: " & Trim(txtDataScadenza.Text) & vbCrLf &
                           "DATA PRODUZIONE: " & Trim(strDataProduzione) & vbCrLf & vbCrLf &
                           "Confermi?"

        ElseIf intIDTipologiaArt = 3 Then
            ' Both supplier ID boxes at 0 means no loaded serial has been picked yet, so the
            ' serial list is opened for the user instead of continuing.
            If CDbl(txtIDFornitore.Text) = 0 And CDbl(txtIDFornitoreRif.Text) = 0 Then
                MessageBox.Show("Selezionare Lotto/Seriale Caricato.")
                btnApriElencoSerialiLotti.PerformClick()
                Exit Sub
            End If

            If Len2(txtLottoSeriale.Text) = 0 Then
                MessageBox.Show("Numero Seriale Mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                txtLottoSeriale.Focus()
                Exit Sub
            End If

            ' A serial stands for a single unit, so only quantities up to 1 pass. For example, 2
            ' is rejected and 1 is accepted.
            If decQtà > 1 Then
                MessageBox.Show("Seriali caricati più di una volta " & vbCrLf & "La qtà non può essere superiore a 1", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                txtQtà.Focus()
                Exit Sub
            End If

            strMessaggio = "QUANTITA': " & decQtà & vbCrLf &
                           "DESCRIZIONE: " & Trim(txtDescrArticolo.Text) & vbCrLf &
                           "MAGAZZINO: " & Trim(cmbMagazzino.Text) & vbCrLf &
                           "N° SERIALE: " & Trim(txtLottoSeriale.Text) & vbCrLf & vbCrLf &
                           "Confermi?"

        ElseIf intIDTipologiaArt = 5 Then
            strMessaggio = "Articolo / Servizio senza il supporto del magazzino " & vbCrLf & vbCrLf & "non può essere movimentato!"

        ElseIf intIDTipologiaArt = 4 Then
            If Len2(cmbTaglie.Text) = 0 Then
                MessageBox.Show("Selezionare una Taglia!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                cmbTaglie.Focus()
                Exit Sub
            End If

            If Len2(cmbColori.Text) = 0 Then
                MessageBox.Show("Selezionare un colore!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                cmbColori.Focus()
                Exit Sub
            End If

            ' The article's size scheme, the colour ID and the displayed texts of size and colour
            ' are kept, because the movement record receives each.
            intIDTaglia = Me.intIDTaglia
            strTaglia = Trim(cmbTaglie.Text)
            intIDColore = CInt(cmbColori.SelectedValue)
            strColore = Trim(cmbColori.Text)

            strMessaggio = "QUANTITA': " & decQtà & vbCrLf &
                           "DESCRIZIONE: " & Trim(txtDescrArticolo.Text) & vbCrLf &
                           "MAGAZZINO: " & Trim(cmbMagazzino.Text) & vbCrLf &
                           "COLORE: " & strColore & vbCrLf &
                           "TAGLIA: " & strTaglia & vbCrLf & vbCrLf &
                           "Confermi?"
        Else
            strMessaggio = "QUANTITA': " & decQtà & vbCrLf &
                           "DESCRIZIONE: " & Trim(txtDescrArticolo.Text) & vbCrLf &
                           "MAGAZZINO: " & Trim(cmbMagazzino.Text) & vbCrLf & vbCrLf &
                           "Confermi?"
        End If

        ' The note is appended only when TestoNotaConversioneScaricoManuale returns text, so the
        ' user sees it before confirming.
        Dim strNotaConversione As String = TestoNotaConversioneScaricoManuale(decQtà, decQtàScarico)
        If Not String.IsNullOrEmpty(strNotaConversione) Then
            strMessaggio = strMessaggio & vbCrLf & vbCrLf & strNotaConversione
        End If

        ' Any answer other than No continues to the write. Type 5 only gets an informational box
        ' and returns without writing.
        If intIDTipologiaArt <> 5 Then
            If MessageBox.Show(strMessaggio, "Operazione di Scarico", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        Else
            MessageBox.Show(strMessaggio, "Operazione di Scarico", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Round-tripping through ToShortDateString drops the time part of the picker value, so the
        ' movement carries only the date, and intAnno is taken from that date's year.
        Dim datOperazione As Date = CDate(dteDataOperazione.Value.ToShortDateString())
        Dim intIDCategoria As Integer
        Dim intIDTipoDoc As Integer
        Dim intIDMagazzino As Integer
        Dim intIDCodiceIva As Integer
        Dim intIDUtente As Integer
        Dim intAnno As Integer
        Dim intIDDocumento As Integer
        Dim intIDTipoConto As Integer
        Dim intTipoContatto As Integer
        Dim strCodArticolo As String
        Dim strCategoria As String
        Dim strDescrArticolo As String
        Dim strCausale As String
        Dim sngQtàCaricata As Single
        Dim sngQtàScaricata As Single
        Dim sngSconto As Single
        Dim decPrezzoUnitario As Decimal
        Dim decAliqIva As Decimal
        Dim intNumeroDoc As Integer
        Dim intIDRigaDoc As Integer
        Dim intIDNominativo As Integer
        Dim strNominativo As String

        ' In VB, comparing a String to Nothing also matches the empty string, so an empty ID box
        ' takes the second branch and yields contact 0 with contact type 0.
        If txtIDNominativo.Text <> Nothing Then
            intIDNominativo = Convert.ToInt32(txtIDNominativo.Text)
            strNominativo = Trim(txtNominativo.Text)
        Else
            intIDNominativo = 0
            strNominativo = ""
        End If

        If intIDNominativo = 0 Then
            intTipoContatto = 0
        Else
            intTipoContatto = SQL_RicavaTipoContatto(intIDNominativo)
        End If

        Dim strTipologiaConto As String
        Dim intIDFornitore As Integer
        Dim strFornitore As String

        ' The reference supplier boxes take precedence over the plain supplier boxes whenever
        ' txtFornitoreRif has text. An empty ID box in the chosen pair gives supplier 0.
        If Len2(txtFornitoreRif.Text) = 0 Then
            strFornitore = txtFornitore.Text
            If Len2(txtIDFornitore.Text) = 0 Then
                intIDFornitore = 0
            Else
                intIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
            End If
        Else
            strFornitore = Trim(txtFornitoreRif.Text)
            If Len2(txtIDFornitoreRif.Text) = 0 Then
                intIDFornitore = 0
            Else
                intIDFornitore = Convert.ToInt32(txtIDFornitoreRif.Text)
            End If
        End If

        strCodArticolo = Trim(txtCodArticolo.Text)
        ' A manual unload records nothing loaded and the converted quantity as unloaded, with no
        ' document, row, discount or document type attached.
        sngQtàCaricata = 0
        sngQtàScaricata = Convert.ToSingle(decQtàScarico)
        ' txtPrz4Dec is filled by txtPrezzoUIvato_LostFocus with the net price at four decimals,
        ' so the recorded unit price depends on that handler having run.
        decPrezzoUnitario = Convert.ToDecimal(txtPrz4Dec.Text)
        strCausale = "Scarico Merce in Magazzino"
        intAnno = Convert.ToInt32(datOperazione.Year)
        sngSconto = 0
        intIDDocumento = 0
        intNumeroDoc = 0
        intIDRigaDoc = 0
        intIDTipoDoc = 0
        intIDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
        intIDUtente = intIDUtenteConnesso
        ' The account type ID is also turned into its name, because the movement record is given
        ' both.
        intIDTipoConto = Convert.ToInt32(cmbTipoConto.SelectedValue)
        strTipologiaConto = SQL_RicavaTipologiaConto(intIDTipoConto)

        ' Category, description and VAT data come from the item row. With several rows the last
        ' one wins, and with none these variables keep their defaults. A category that no longer
        ' exists is recorded as ID 0 with an empty name.
        Dim dsArticolo As DataSet = SQL_DSArticoli("AND IDArticolo = '" & intIDArticolo & "' ", intIDArticolo)
        Dim strMagazzino As String
        Dim intIDRifMovimento As Integer
        Dim intIDMovCollegato As Integer
        Dim strNote As String

        For intRiga As Integer = 0 To dsArticolo.Tables(0).Rows.Count - 1
            intIDCategoria = CInt(dsArticolo.Tables(0).Rows(intRiga)("IDcategorie"))
            If Not SQL_VerifEsistenzaCategoria(CStr(intIDCategoria)) Then
                intIDCategoria = 0
                strCategoria = ""
            Else
                strCategoria = SQL_RicavacategoriaXID(intIDCategoria)
            End If
            strDescrArticolo = CStr(dsArticolo.Tables(0).Rows(intRiga)("Descrizione"))
            intIDCodiceIva = CInt(dsArticolo.Tables(0).Rows(intRiga)("IDCodiceIva"))
            decAliqIva = SQL_RicavaAliqIva(intIDCodiceIva)
        Next

        strLotto = Trim(txtLottoSeriale.Text)
        strMagazzino = cmbMagazzino.Text
        intIDRifMovimento = 0
        intIDMovCollegato = 0
        strNote = Trim(txtNote.Text).ToString()

        ' The movement goes to one of two stores. If the USB backup service is active, the backup
        ' drive is gone and the item's colBACK flag is set, both the movement and the stock update
        ' go to clUSB. Every other case writes to the main store through the module-level
        ' routines. The clUSB call and the main-store calls all pass intIDFornitore and
        ' strFornitore as the supplier pair.
        If clUSB.USB_Serv_Backup_Active Then
            If clUSB.USB_Drive_Backup_IsGone() Then
                If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & intIDArticolo & "'") Then
                    clUSB.SQL_InserisciMovimentiInMagazzino(datOperazione, intIDCategoria, strCategoria, intIDArticolo, strCodArticolo, strDescrArticolo,
                                                            intIDNominativo, strNominativo, sngQtàCaricata, sngQtàScaricata, decPrezzoUnitario, strCausale,
                                                            intAnno, sngSconto, intIDDocumento, intNumeroDoc, intIDRigaDoc, intIDTipoDoc, intIDMagazzino,
                                                            intIDUtente, intIDCodiceIva, decAliqIva, intIDTipoConto, "SCARICO", strLotto, datScadenza,
                                                            intIDTipologiaArt, 0, 0, 0, 0, Nothing, Nothing, 0, strMagazzino, intTipoContatto,
                                                            strTipologiaConto, intIDRifMovimento, intIDTaglia, intIDColore, strTaglia, strColore,
                                                            intIDFornitore, strFornitore, datProduzione, False, strNote, intIDMovCollegato)
                    ' Stock for the item is recomputed in the same store that just received the
                    ' movement, so movement and stock stay in step.
                    clUSB.SQL_AggiornaGiacenzaPerIDArticolo(intIDArticolo)
                Else
                    SQL_InserisciMovimentiInMagazzino(datOperazione, intIDCategoria, strCategoria, intIDArticolo, strCodArticolo, strDescrArticolo,
                                                      intIDNominativo, strNominativo, sngQtàCaricata, sngQtàScaricata, decPrezzoUnitario, strCausale,
                                                      intAnno, sngSconto, intIDDocumento, intNumeroDoc, intIDRigaDoc, intIDTipoDoc, intIDMagazzino,
                                                      intIDUtente, intIDCodiceIva, decAliqIva, intIDTipoConto, "SCARICO", strLotto, datScadenza,
                                                      intIDTipologiaArt, 0, 0, 0, 0, Nothing, Nothing, 0, strMagazzino, intTipoContatto,
                                                      strTipologiaConto, intIDRifMovimento, intIDTaglia, intIDColore, strTaglia, strColore,
                                                      intIDFornitore, strFornitore, datProduzione, False, strNote, intIDMovCollegato)
                    SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)
                End If
            Else
                SQL_InserisciMovimentiInMagazzino(datOperazione, intIDCategoria, strCategoria, intIDArticolo, strCodArticolo, strDescrArticolo,
                                                  intIDNominativo, strNominativo, sngQtàCaricata, sngQtàScaricata, decPrezzoUnitario, strCausale,
                                                  intAnno, sngSconto, intIDDocumento, intNumeroDoc, intIDRigaDoc, intIDTipoDoc, intIDMagazzino,
                                                  intIDUtente, intIDCodiceIva, decAliqIva, intIDTipoConto, "SCARICO", strLotto, datScadenza,
                                                  intIDTipologiaArt, 0, 0, 0, 0, Nothing, Nothing, 0, strMagazzino, intTipoContatto,
                                                  strTipologiaConto, intIDRifMovimento, intIDTaglia, intIDColore, strTaglia, strColore,
                                                  intIDFornitore, strFornitore, datProduzione, False, strNote, intIDMovCollegato)
                SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)
            End If
        Else
            SQL_InserisciMovimentiInMagazzino(datOperazione, intIDCategoria, strCategoria, intIDArticolo, strCodArticolo, strDescrArticolo,
                                              intIDNominativo, strNominativo, sngQtàCaricata, sngQtàScaricata, decPrezzoUnitario, strCausale,
                                              intAnno, sngSconto, intIDDocumento, intNumeroDoc, intIDRigaDoc, intIDTipoDoc, intIDMagazzino,
                                              intIDUtente, intIDCodiceIva, decAliqIva, intIDTipoConto, "SCARICO", strLotto, datScadenza,
                                              intIDTipologiaArt, 0, 0, 0, 0, Nothing, Nothing, 0, strMagazzino, intTipoContatto,
                                              strTipologiaConto, intIDRifMovimento, intIDTaglia, intIDColore, strTaglia, strColore,
                                              intIDFornitore, strFornitore, datProduzione, False, strNote, intIDMovCollegato)
            SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)
        End If

        ' The warehouse summary is refreshed after the write, whichever store took the movement.
        AggiornaSituazionaMagazzino(intIDMagazzino)

        ' When the online-shop service flag is 1, the item's sync state is reset so the changed
        ' stock is picked up again.
        If _ServAttivoPrestaShop = 1 Then
            ReimpStatoSincrPrestaShop(intIDArticolo)
        End If

        MessageBox.Show("Operazione di Scarico Effettuata ", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Filters the quantity box to digits, backspace, code 24 and one decimal comma. A typed "." is
    ''' turned into code 44, the comma, and any rejected key is replaced by character 0.
    ''' </summary>
    Private Sub txtQtà_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtà.KeyPress

        Dim nAsc As Int16

        nAsc = Asc(e.KeyChar)

        ' For example, "a" (97) fails the first test because it is not below 48, then is zeroed by
        ' the above-57 test. "." (46) passes the first test because of the "." exception and is
        ' then turned into 44.
        If (nAsc < 48 And nAsc <> 24 And nAsc <> 8) And (e.KeyChar & "" <> "." And e.KeyChar & "" <> ",") Then
            nAsc = 0
        Else
            If nAsc > 57 Then
                nAsc = 0
            End If
        End If

        If e.KeyChar & "" = "." Then
            nAsc = 44
        End If

        ' A comma cannot be the first character. A second comma is zeroed when one already sits
        ' after the first position.
        If (txtQtà.TextLength = 0) And (nAsc = 44) Then
            nAsc = 0
        End If

        If (nAsc = 44) And (txtQtà.Text.IndexOf(",") > 0) Then
            nAsc = 0
        End If

        e.KeyChar = Chr(nAsc)
    End Sub

    ''' <summary>
    ''' Picking a date in the picker copies its text into the masked box, which is the text
    ''' btnScarica_Click reads.
    ''' </summary>
    Private Sub dteDataProd_ValueChanged(sender As Object, e As System.EventArgs) Handles dteDataProd.ValueChanged, dteDataProd.CloseUp
        txtDataProdLotto.Text = dteDataProd.Text
    End Sub

    ''' <summary>
    ''' These focus handlers only highlight the focused control in yellow and restore white when it
    ''' loses focus.
    ''' </summary>
    Private Sub txtDataProdLotto_GotFocus(sender As Object, e As System.EventArgs) Handles txtDataProdLotto.GotFocus
        Call YellowColor(txtDataProdLotto)
    End Sub

    Private Sub txtDataProdLotto_LostFocus(sender As Object, e As System.EventArgs) Handles txtDataProdLotto.LostFocus
        Call WhiteColor(txtDataProdLotto)
    End Sub

    Private Sub dteDataScad_ValueChanged(sender As Object, e As System.EventArgs) Handles dteDataScad.ValueChanged, dteDataScad.CloseUp
        txtDataScadenza.Text = dteDataScad.Text
    End Sub

    Private Sub txtDataScadenza_GotFocus(sender As Object, e As System.EventArgs) Handles txtDataScadenza.GotFocus
        Call YellowColor(txtDataScadenza)
    End Sub

    Private Sub txtDataScadenza_LostFocus(sender As Object, e As System.EventArgs) Handles txtDataScadenza.LostFocus
        Call WhiteColor(txtDataScadenza)
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As System.EventArgs) Handles txtLottoSeriale.GotFocus
        Call YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As System.EventArgs) Handles txtLottoSeriale.LostFocus
        Call WhiteColor(txtLottoSeriale)
    End Sub

    ''' <summary>
    ''' Opens the lot/serial list only for types 2 and 3, with the same arguments for both; other
    ''' types get nothing. btnScarica_Click also triggers this for serial items that have no
    ''' selected serial.
    ''' </summary>
    Private Sub btnApriElencoSerialiLotti_Click(sender As Object, e As EventArgs) Handles btnApriElencoSerialiLotti.Click
        Dim lngIDArt As Integer
        Dim strDescrArt As String

        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBox.Show("Registrare o caricare prima l'articolo!")
            Exit Sub
        Else
            lngIDArt = Convert.ToInt32(txtIDArticolo.Text)
            strDescrArt = Trim(txtDescrArticolo.Text)
        End If

        If intIDTipologiaArt = 2 Then
            AperturaForm.visElencoSerialiLotto(Me, lngIDArt, intIDTipologiaArt, 0, strDescrArt)
        ElseIf intIDTipologiaArt = 3 Then
            AperturaForm.visElencoSerialiLotto(Me, lngIDArt, intIDTipologiaArt, 0, strDescrArt)
        End If

    End Sub

    Private Sub txtPrezzoUIvato_GotFocus(sender As Object, e As System.EventArgs) Handles txtPrezzoUIvato.GotFocus
        Call YellowColor(txtPrezzoUIvato)
    End Sub

    ''' <summary>
    ''' Rebuilds all price fields from the gross price. The gross price is formatted with
    ''' SQL_intNumDecPrz decimals, and the net price from scorporoIVA with the selected VAT code
    ''' goes to txtPrezzoU with the same decimals and to txtPrz4Dec with four.
    ''' </summary>
    Private Sub txtPrezzoUIvato_LostFocus(sender As Object, e As System.EventArgs) Handles txtPrezzoUIvato.LostFocus
        Dim dblPcoIva As Decimal
        Dim lngIDCodIva As Integer

        Call WhiteColor(txtPrezzoUIvato)

        PuntoComeVirgolaDecimale(txtPrezzoUIvato)


        ' Empty text, a lone comma or text that does not parse leaves dblPcoIva as Nothing, which
        ' for a Decimal is 0, so all three fields then show zero-based prices.
        If Len2(txtPrezzoUIvato.Text) = 0 Then
            dblPcoIva = Nothing
        Else
            If txtPrezzoUIvato.Text = "," Then
                dblPcoIva = Nothing
            Else
                If Not Decimal.TryParse(txtPrezzoUIvato.Text, dblPcoIva) Then dblPcoIva = Nothing
            End If
        End If

        lngIDCodIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)

        txtPrezzoUIvato.Text = FormatNumber(dblPcoIva,
                                                SQL_intNumDecPrz,
                                                TriState.UseDefault,
                                                TriState.UseDefault,
                                                TriState.UseDefault)

        txtPrezzoU.Text = FormatNumber(scorporoIVA(dblPcoIva, lngIDCodIva),
                                        SQL_intNumDecPrz,
                                        TriState.UseDefault,
                                        TriState.UseDefault,
                                        TriState.UseDefault)

        txtPrz4Dec.Text = FormatNumber(scorporoIVA(dblPcoIva, lngIDCodIva), 4, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

    End Sub

    ''' <summary>
    ''' Same filter as txtQtà_KeyPress, except that the minus sign is also kept.
    ''' </summary>
    Private Sub txtPrezzoUIvato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoUIvato.KeyPress
        Dim nAsc As Int16

        nAsc = Asc(e.KeyChar)

        'CONSENTO ANCHE L'INSERIMENTO DEL CARATTERE "-" PER LE NOTE DI ACCREDITO
        If nAsc < 48 And nAsc <> 24 And nAsc <> 8 And e.KeyChar & "" <> "." And e.KeyChar & "" <> "," And e.KeyChar & "" <> "-" Then
            nAsc = 0
        Else
            If nAsc > 57 Then
                nAsc = 0
            End If
        End If

        If e.KeyChar & "" = "." Then
            nAsc = 44
        End If

        If (txtPrezzoUIvato.TextLength = 0) And (nAsc = 44) Then
            nAsc = 0
        End If

        If (nAsc = 44) And (txtPrezzoUIvato.Text.IndexOf(",") > 0) Then
            nAsc = 0
        End If

        e.KeyChar = Chr(nAsc)
    End Sub

    ''' <summary>
    ''' Remembers the current VAT text, opens the VAT code list and reloads the combo. If no code
    ''' was chosen, intElementoSel is still 0 and the old text is put back; otherwise the chosen ID
    ''' is selected. Any exception is swallowed.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As System.EventArgs) Handles btnDescIVA.Click
        Dim lngCodicieIVA As String

        Try
            ' intElementoSel is shared with the picker forms. It is reset to 0 before a picker
            ' opens and read back once the call returns, with 0 meaning nothing was picked.
            intElementoSel = 0
            lngCodicieIVA = cmbCodiceIVA.Text
            AperturaForm.visCodiciIva(Me)
            PopolaCmbIva()

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(lngCodicieIVA) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = lngCodicieIVA
                End If
            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When a VAT code is committed, recalculates the gross price from txtPrezzoU with CalcoloIVA;
    ''' an empty combo gives 0. Any exception, such as non-numeric price text, is swallowed and
    ''' leaves the gross field unchanged.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cmbCodiceIVA.SelectionChangeCommitted
        Dim intAliqIva As Integer
        Dim sngPrezzo As Single

        Try
            If Len2(cmbCodiceIVA.Text) = 0 Then
                intAliqIva = 0
            Else
                intAliqIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                Call SQL_RicavaAliqIva(intAliqIva)
            End If

            sngPrezzo = CSng(txtPrezzoU.Text)

            txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(sngPrezzo, intAliqIva),
                                                SQL_intNumDecPrz,
                                                TriState.UseDefault,
                                                TriState.UseDefault,
                                                TriState.UseDefault)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        Call YellowColor(txtNote)
    End Sub

    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        Call WhiteColor(txtNote)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' Opens the contact search only if no dlgAnagrafica is already open, so repeated clicks or
    ''' keystrokes do not stack dialogs.
    ''' </summary>
    Public Sub ApriDLgRicerca(strCarattere As String)
        If Not VerificaFormAperto("dlgAnagrafica") Then
            intElementoSel = 0
            Call VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    ''' <summary>
    ''' The dialog filters by contact type: 1 when opzCliente is checked, otherwise 2. It is
    ''' prefilled with strCarattere, with the caret at the end of the text. It is sized to
    ''' txtNominativo's width and 300 high, placed at txtNominativo's coordinates, and shown
    ''' modelessly with this form as owner.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim intTipoCntt As Integer

        If opzCliente.Checked Then
            intTipoCntt = 1
        Else
            intTipoCntt = 2
        End If

        Dim dlgAna As New dlgAnagrafica
        Dim intIDTipContatto As Integer
        Dim strX As String
        Dim strY As String
        Dim intW As Integer

        intIDTipContatto = 0

        dlgAna.txtCercaXRagSociale.Text = strCarattere & ""
        dlgAna.txtCercaXRagSociale.SelectionStart = dlgAna.txtCercaXRagSociale.Text.Length

        strX = RecuperaCoordinate_Oggetto(txtNominativo, "X")
        strY = RecuperaCoordinate_Oggetto(txtNominativo, "Y")

        intW = txtNominativo.Width

        dlgAna.ClientSize = New System.Drawing.Size(intW, 300)
        dlgAna.Owner = Me
        dlgAna.Location = New Point(strX, strY)
        dlgAna.Visualizza(Me, intIDTipContatto, intTipoCntt, "Rag Sociale")
        dlgAna.Show()

    End Sub

    ''' <summary>
    ''' After the article list returns, a picked ID fills txtIDArticolo and intIDArticolo and loads
    ''' the item through SelezionaArticolo. If nothing was picked, the description box keeps its
    ''' previous text.
    ''' </summary>
    Private Sub btnRicercaArt_Click(sender As Object, e As EventArgs) Handles btnRicercaArt.Click
        Dim SQL As String
        Dim strCodiceArt As String

        intElementoSel = 0

        AperturaForm.visElencoArticoli_Small(Me, 0, Nothing, Nothing, 0)

        strCodiceArt = Trim(txtDescrArticolo.Text)

        If intElementoSel = 0 Or intElementoSel = Nothing Then
            If Len2(strCodiceArt) = 0 Then
                txtDescrArticolo.Text = Nothing
            Else
                txtDescrArticolo.Text = strCodiceArt
            End If
        Else
            txtIDArticolo.Text = intElementoSel
            intIDArticolo = intElementoSel

            SQL = "AND IDArticolo = '" & intIDArticolo & "' "
            Call SelezionaArticolo(SQL_DSArticoli(SQL, intIDArticolo))

        End If

    End Sub

    ''' <summary>
    ''' Reloads the item whose ID is already in txtIDArticolo. The box must hold a valid integer, or
    ''' Convert.ToInt32 throws.
    ''' </summary>
    Public Sub RicercaArt()
        Dim SQL As String

        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

        SQL = "AND IDArticolo = '" & intIDArticolo & "' "

        Call SelezionaArticolo(SQL_DSArticoli(SQL, intIDArticolo))
    End Sub

    ''' <summary>
    ''' Uses the same picker pattern for contacts, with type 1 or 2 taken from opzCliente. A picked
    ''' ID is written to txtIDNominativo, and the name is read from ANAGRAFICA. Exceptions are
    ''' swallowed.
    ''' </summary>
    Private Sub btnFornitore_Click(sender As Object, e As EventArgs) Handles btnFornitore.Click
        Try
            Dim intTipoCntt As Integer
            Dim strNominativo As String
            Dim StrSQL As String

            If opzCliente.Checked Then
                intTipoCntt = 1
            Else
                intTipoCntt = 2
            End If

            intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, 0, intTipoCntt)

            strNominativo = Trim(txtNominativo.Text)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strNominativo) = 0 Then
                    txtNominativo.Text = Nothing
                Else
                    txtNominativo.Text = strNominativo
                End If
            Else
                txtIDNominativo.Text = intElementoSel
                StrSQL = "SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'"
                strNominativo = cl.sqlScalar_str(StrSQL)
                txtNominativo.Text = Trim(strNominativo)
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
