Partial Public Class Carico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in a fixed order. Each failed check shows a message, focuses the field at fault
    ''' and exits before anything is written. Only after the user answers Yes does the method reload
    ''' the article row, insert the movement by one of three paths, recompute stock, optionally
    ''' update prices and refresh the warehouse summary. Any exception is caught and shown. The
    ''' method itself undoes nothing that was already written before the exception.
    ''' </summary>
    Private Sub MovimentaMag()
        Try
            Dim strLotto As String = ""
            Dim strMsg As String = ""
            Dim inIDColore As Integer = 0
            Dim inIDTaglia As Integer = 0
            Dim strTaglia As String = ""
            Dim strColore As String = ""

            ' Both dates stay Nothing unless filled in. The production date may be set for any
            ' type, but the expiry date is only read for lot articles. Otherwise Nothing reaches
            ' the movement insert.
            Dim dtDataScadLotto As Date? = Nothing
            Dim dtDataProdLotto As Date? = Nothing

            'Controlli
            If intIDTipologiaArt = 5 Then
                ' This check comes before every other one, so an article of this type never
                ' reaches the confirmation prompt whatever the other fields hold.
                MessageBox.Show("Articolo / Servizio senza il supporto del magazzino " & vbCrLf & vbCrLf & "non può essere movimentato!", "Operazione di carico Magazzino", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'Controllo Articolo Selezionato
            If DbInteger(txtIDArticolo.Text) = 0 Then
                ' A zero ID means no archived article was picked. A description typed by hand,
                ' with no ID behind it, is not enough to record a load.
                MessageBox.Show("Selezionare un articolo presente in archivio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            'Controllo Magazzino selezionato
            If cmbMagazzino.SelectedValue Is Nothing OrElse DbInteger(cmbMagazzino.SelectedValue) = 0 Then
                ' SelectedValue is tested for Nothing first because OrElse skips the conversion
                ' when no warehouse is bound or selected.
                MessageBox.Show("Selezionare il magazzino di riferimento!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'verifica nominativo selezionato
            If DbInteger(txtIDNominativo.Text) = 0 Then
                ' The supplier ID must be non-zero. This check also guarantees that the
                ' contact-type lookup further down always runs.
                MessageBox.Show("Selezionare un Cliente/Fornitore presente in Archivio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Zero and negative quantities stop the load. The serial branch narrows the range
            ' further to above 0 and up to 1.
            Dim dblQta As Decimal = DbDecimal(txtQtà.Text)
            If dblQta <= 0 Then
                MessageBox.Show("Inserire la Qtà da caricare!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtQtà.Focus()
                Exit Sub
            Else
                ' The ID is refreshed here so that the serial uniqueness check and the insert both
                ' use the ID currently in the text box.
                intIDArticolo = DbInteger(txtIDArticolo.Text)

                ' The production date is optional for every type. It is only parsed when the mask
                ' holds input, and input that does not parse as a date stops the save.
                If Not MaskedDateIsEmpty(txtDataProdLotto) Then
                    dtDataProdLotto = ToNullableDate(txtDataProdLotto.Text)
                    If dtDataProdLotto Is Nothing Then
                        MessageBox.Show("Data di Produzione Lotto errata", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtDataProdLotto.Focus()
                        Exit Sub
                    End If
                End If

                'A seconda della Tipologia Articolo
                If intIDTipologiaArt = 2 Then
                    'L'articolo è a LOTTI
                    If Len2(txtLottoSeriale.Text) = 0 Then 'verifica assenza lotto
                        MessageBox.Show("Lotto Mancante", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtLottoSeriale.Focus()
                        Exit Sub
                    End If
                    If MaskedDateIsEmpty(txtDataScadenza) Then 'avviso nel caso non si imposti la data di scadenza del lotto
                        MessageBox.Show("Data Scadenza mancante", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtDataScadenza.Focus()
                        Exit Sub
                    End If
                    ' Expiry is mandatory for lot articles. An empty mask and text that does not
                    ' parse are reported as separate errors.
                    dtDataScadLotto = ToNullableDate(txtDataScadenza.Text)
                    If dtDataScadLotto Is Nothing Then
                        MessageBox.Show("Data Scadenza errata", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtDataScadenza.Focus()
                        Exit Sub
                    End If

                    ' Quantity is shown with SQL_intNumDecQta decimals, the same precision setting
                    ' the rest of the code uses for quantities. Dates that were not set go through
                    ' DataPerDescrizione as Nothing.
                    strMsg = "QUANTITA': " & FormatNumber(dblQta, SQL_intNumDecQta) & vbCrLf &
                        "DESCRIZIONE: " & SafeText(txtDescrArticolo.Text).Trim & vbCrLf &
                        "MAGAZZINO: " & SafeText(cmbMagazzino.Text).Trim & vbCrLf &
                        "LOTTO: " & SafeText(txtLottoSeriale.Text).Trim & vbCrLf &
                        "DATA SCAD.: " & DataPerDescrizione(dtDataScadLotto) & vbCrLf &
                        "DATA PRODUZIONE: " & DataPerDescrizione(dtDataProdLotto) & vbCrLf & vbCrLf &
                        "Confermi?"
                ElseIf intIDTipologiaArt = 3 Then
                    'L'articolo è a numeri SERIALI
                    If Len2(txtLottoSeriale.Text) = 0 Then 'verifica assenza seriale
                        MessageBox.Show("Numero Seriale Mancante", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtLottoSeriale.Focus()
                        Exit Sub
                    End If

                    ' A serial may be registered only once per article. The check runs against
                    ' stored data before confirmation, using the trimmed text that is also saved
                    ' later.
                    If verificaEsistSerialePerArticolo(intIDArticolo, SafeText(txtLottoSeriale.Text).Trim(), 0) Then 'verifica esistenza seriale
                        MessageBox.Show("Seriale già registrato per questo Articolo", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtLottoSeriale.Focus()
                        Exit Sub
                    End If

                    ' A serial identifies a single unit, so together with the earlier quantity
                    ' check the accepted range is above 0 up to 1.
                    If dblQta > 1 Then
                        MessageBox.Show("Seriali caricati più di una volta " & vbCrLf & "La Qtà non può essere superiore a 1", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtQtà.Focus()
                        Exit Sub
                    End If

                    'Stringa di Avviso
                    strMsg = "QUANTITA': " & FormatNumber(dblQta, SQL_intNumDecQta) & vbCrLf &
                        "DESCRIZIONE: " & SafeText(txtDescrArticolo.Text).Trim & vbCrLf &
                        "MAGAZZINO: " & SafeText(cmbMagazzino.Text).Trim & vbCrLf &
                        "N° SERIALE: " & SafeText(txtLottoSeriale.Text).Trim & vbCrLf & vbCrLf &
                        "Confermi?"
                ElseIf intIDTipologiaArt = 4 Then
                    ' Size and colour are both required for this type and are checked by the
                    ' visible combo text.
                    If Len2(cmbTaglie.Text) = 0 Then
                        'Taglia Non Selezionata
                        MessageBox.Show("Selezionare una Taglia!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        cmbTaglie.Focus()
                        Exit Sub
                    End If
                    If Len2(cmbColori.Text) = 0 Then
                        'Colore Non Selezionata
                        MessageBox.Show("Selezionare un colore!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        cmbColori.Focus()
                        Exit Sub
                    End If
                    'Prelevo la Taglia ed il Colore selezionati
                    inIDTaglia = intIDTaglia
                    ' The article's size scheme, the colour ID from SelectedValue and the displayed
                    ' texts go into the movement. For every other type these remain 0 and empty.
                    strTaglia = SafeText(cmbTaglie.Text).Trim
                    inIDColore = DbInteger(cmbColori.SelectedValue)
                    strColore = SafeText(cmbColori.Text).Trim

                    'Stringa di Avviso 
                    strMsg = "QUANTITA': " & FormatNumber(dblQta, SQL_intNumDecQta) & vbCrLf &
                "DESCRIZIONE: " & SafeText(txtDescrArticolo.Text).Trim & vbCrLf &
                "MAGAZZINO: " & SafeText(cmbMagazzino.Text).Trim & vbCrLf &
                "COLORE: " & strColore & vbCrLf &
                "TAGLIA: " & strTaglia & vbCrLf & vbCrLf &
                "Confermi?"
                Else
                    'Stringa di Avviso Articolo ZENERICO
                    strMsg = "QUANTITA': " & FormatNumber(dblQta, SQL_intNumDecQta) & vbCrLf &
                        "DESCRIZIONE: " & SafeText(txtDescrArticolo.Text).Trim & vbCrLf &
                        "MAGAZZINO: " & SafeText(cmbMagazzino.Text).Trim & vbCrLf & vbCrLf &
                        "Confermi?"
                End If

                'Richiesta di conferma operazione
                If MessageBox.Show(strMsg, "Operazione di carico", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    ' Answering No leaves the database untouched and all fields as they were, so
                    ' the user can correct them and retry.
                    Exit Sub
                End If
            End If

            'Procedura di Inserimento MOVIMENTO di Carico Magazzino    

            Dim dataOp As Date = dteDataOperazione.Value.Date
            ' Category, sub-category, VAT code and the other zero or empty values are
            ' placeholders. Most are filled from the article row below, and the rest go to the
            ' insert as fixed zeros.
            Dim intcategoria As Integer = 0
            Dim intsottocategoria As Integer = 0
            ' The warehouse ID is read again from the combo and passed as the movement's table
            ' element.
            Dim inTabElemento As Integer = DbInteger(cmbMagazzino.SelectedValue)
            Dim intIDCodIva As Integer = 0
            Dim intIDUtente As Integer = intIDUtenteConnesso
            ' The movement year comes from the picker's operation date, not from the current
            ' clock.
            Dim intAnnoEsc As Integer = dataOp.Year
            Dim intCRCArt0 As Integer = 0
            ' The account comes from cmbTipoConto, and its type string is looked up just below via
            ' SQL_RicavaTipologiaConto.
            Dim intIDContoPian As Integer = DbInteger(cmbTipoConto.SelectedValue)
            Dim strCodArt As String = SafeText(txtCodArticolo.Text).Trim()
            Dim strDescrCat As String = ""
            Dim strDescrSottoCat As String = ""
            Dim strCausMag As String = "Carico Merce in Magazzino"
            ' The insert takes Single quantities, and Single carries only about seven significant
            ' digits of the Decimal entered.
            Dim singQtaCarico As Single = CSng(dblQta)
            Dim singQtaScarico As Single = 0
            Dim singQtaDisp As Single = 0
            ' The stored cost is the four-decimal net price in txtPrz4Dec, which the VAT-inclusive
            ' price handler fills. It is not the display price in txtPrezzoU.
            Dim decCostoArt As Decimal = DbDecimal(txtPrz4Dec.Text)
            Dim decAliqIva5 As Decimal = 0
            Dim inIDcliForMov As Integer = 0
            Dim inIDcliForOrd As Integer = 0
            Dim inIDNominativoOrd As Integer = DbInteger(txtIDNominativo.Text)
            Dim intTipoDocNominativo As Integer = 0
            Dim strNominativoOrd As String = SafeText(txtFornitore.Text).Trim()
            Dim strTipoConto As String = ""
            ' Always true here, because an ID of zero was already rejected by the supplier check.
            If inIDNominativoOrd <> 0 Then
                intTipoDocNominativo = SQL_RicavaTipoContatto(inIDNominativoOrd)
            End If
            strTipoConto = SQL_RicavaTipologiaConto(intIDContoPian)

            ' Category, description and VAT code are reloaded from the database rather than taken
            ' from the form. An empty result stops the load before anything is written.
            Dim ds As DataSet = ModSQL_ARTICOLI.SQL_DSArticoli($"AND IDArticolo = {intIDArticolo} ", intIDArticolo)
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Impossibile recuperare i dati dell'articolo selezionato.", "Operazione di carico", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim rowArt As DataRow = ds.Tables(0).Rows(0)
            intcategoria = DbInteger(rowArt.Item("IDcategorie"))
            ' A category ID that no longer exists is saved as 0 with an empty description instead
            ' of a dangling reference.
            If Not SQL_VerifEsistenzaCategoria(intcategoria) Then
                intcategoria = 0
                strDescrCat = ""
            Else
                strDescrCat = SQL_RicavacategoriaXID(intcategoria)
            End If
            ' The article description is stored in the sub-category description argument of the
            ' insert.
            strDescrSottoCat = SafeText(rowArt.Item("Descrizione")).Trim()

            intIDCodIva = DbInteger(rowArt.Item("IDCodiceIva"))
            ' The VAT rate comes from the article's own VAT code, not from cmbCodiceIVA on the
            ' form.
            decAliqIva5 = SQL_RicavaAliqIva(intIDCodIva) 'v72

            ' The lot/serial text is passed for every type, so whatever the box holds is stored
            ' even for generic articles.
            strLotto = SafeText(txtLottoSeriale.Text).Trim
            Dim strNomeMag As String = SafeText(cmbMagazzino.Text).Trim
            Dim inIDDeposito As Integer = 0
            Dim inIDAncod As Integer = 0
            Dim strNoteMov As String = SafeText(txtNote.Text).Trim

            'v59
            'VERIFICA SE LA GESTIONE E' DEL BACKUP USB ATTIVA
            If clUSB.USB_Serv_Backup_Active Then
                'Verifica se il DRIVE USB Backup ESISTE ancora
                If clUSB.USB_Drive_Backup_IsGone Then
                    'La PenDriveUSB_Backup NON è più presente => GESTIONE TABELLE IN SQL SERVER
                    'Verifica se l'articolo è da BACKUPPARE su USB
                    If cl.sqlScalar_bit($"SELECT colBACK FROM ARTICOLI WHERE IDArticolo = {intIDArticolo}") Then
                        ' This path is taken only when USB backup is active, the backup drive is
                        ' gone and the article's colBACK flag is set. Both the insert and the
                        ' stock update then go through clUSB. All three insert calls share one
                        ' argument list, so any new parameter must be added to each of them.
                        clUSB.SQL_InserisciMovimentiInMagazzino(dataOp, intcategoria, strDescrCat, intIDArticolo, strCodArt, strDescrSottoCat, inIDNominativoOrd, strNominativoOrd,
                                                            singQtaCarico, singQtaScarico, decCostoArt, strCausMag, intAnnoEsc, singQtaDisp, intCRCArt0, inIDcliForMov, inIDcliForOrd, intsottocategoria, inTabElemento,
                                                            intIDUtente, intIDCodIva, decAliqIva5, intIDContoPian, "CARICO", strLotto, dtDataScadLotto, intIDTipologiaArt, 0, 0, 0, 0,
                                                            Nothing, Nothing, 0, strNomeMag, intTipoDocNominativo, strTipoConto, inIDDeposito, inIDTaglia, inIDColore,
                                                            strTaglia, strColore, inIDNominativoOrd, strNominativoOrd, dtDataProdLotto, False, strNoteMov, inIDAncod)

                        'AGGIORNAMENTO QTA DISPONIBILI in tab. ARTICOLI solo se l'articolo viene BACKUPPATO
                        clUSB.SQL_AggiornaGiacenzaPerIDArticolo(intIDArticolo)
                    Else
                        'AGGIORNAMENTO QTA DISPONIBILI in tab. ARTICOLI solo se l'articolo viene BACKUPPATO su DB SQL Server
                        Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(dataOp, intcategoria, strDescrCat, intIDArticolo, strCodArt, strDescrSottoCat, inIDNominativoOrd, strNominativoOrd,
                                                            singQtaCarico, singQtaScarico, decCostoArt, strCausMag, intAnnoEsc, singQtaDisp, intCRCArt0, inIDcliForMov, inIDcliForOrd, intsottocategoria, inTabElemento,
                                                            intIDUtente, intIDCodIva, decAliqIva5, intIDContoPian, "CARICO", strLotto, dtDataScadLotto, intIDTipologiaArt, 0, 0, 0, 0,
                                                            Nothing, Nothing, 0, strNomeMag, intTipoDocNominativo, strTipoConto, inIDDeposito, inIDTaglia, inIDColore,
                                                            strTaglia, strColore, inIDNominativoOrd, strNominativoOrd, dtDataProdLotto, False, strNoteMov, inIDAncod)
                        ' Stock is recomputed from the movements right after the insert, so it
                        ' must stay after the insert call.
                        SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)
                    End If
                Else
                    'La PenDriveUSB_Backup è attualmente presente => GESTIONE TABELLE IN DB Access (SOLO SE ATTIVO IL DB SU PEN DRIVE)
                    Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(dataOp, intcategoria, strDescrCat, intIDArticolo, strCodArt, strDescrSottoCat, inIDNominativoOrd, strNominativoOrd,
                                                            singQtaCarico, singQtaScarico, decCostoArt, strCausMag, intAnnoEsc, singQtaDisp, intCRCArt0, inIDcliForMov, inIDcliForOrd, intsottocategoria, inTabElemento,
                                                            intIDUtente, intIDCodIva, decAliqIva5, intIDContoPian, "CARICO", strLotto, dtDataScadLotto, intIDTipologiaArt, 0, 0, 0, 0,
                                                            Nothing, Nothing, 0, strNomeMag, intTipoDocNominativo, strTipoConto, inIDDeposito, inIDTaglia, inIDColore,
                                                            strTaglia, strColore, inIDNominativoOrd, strNominativoOrd, dtDataProdLotto, False, strNoteMov, inIDAncod)
                    ' Same order as the other paths: insert first, then the stock recalculation
                    ' for the article.
                    SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)
                End If
            Else
                'NON C'è backup USB attivo
                'AGGIORNAMENTO QTA DISPONIBILI in tab. ARTICOLI solo se l'articolo viene BACKUPPATO su DB SQL Server
                Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(dataOp, intcategoria, strDescrCat, intIDArticolo, strCodArt, strDescrSottoCat, inIDNominativoOrd, strNominativoOrd,
                                                            singQtaCarico, singQtaScarico, decCostoArt, strCausMag, intAnnoEsc, singQtaDisp, intCRCArt0, inIDcliForMov, inIDcliForOrd, intsottocategoria, inTabElemento,
                                                            intIDUtente, intIDCodIva, decAliqIva5, intIDContoPian, "CARICO", strLotto, dtDataScadLotto, intIDTipologiaArt, 0, 0, 0, 0,
                                                            Nothing, Nothing, 0, strNomeMag, intTipoDocNominativo, strTipoConto, inIDDeposito, inIDTaglia, inIDColore,
                                                            strTaglia, strColore, inIDNominativoOrd, strNominativoOrd, dtDataProdLotto, False, strNoteMov, inIDAncod)
                ' This is the usual path when USB backup is off. The movement is written first,
                ' and the stored stock quantity is recalculated from it.
                SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)
            End If

            'v.2.0.4 Reimpostazione riga ARTICOLI_PROD in SUSPENDED
            If _ServAttivoPrestaShop = 1 Then
                ' When the PrestaShop service flag equals 1, the article's synchronisation state
                ' is reset after every load so the new stock is picked up.
                ReimpStatoSincrPrestaShop(intIDArticolo) 'v.2.0.5
            End If

            'v56 Aggiornamento prezzi fornitore e prezzo base articolo
            If opzAggiornaPrezzo.Checked Then
                ' Price updates run only when the box is ticked. The four-decimal cost and the
                ' display price are both reduced to 2 decimals by ArrotondaPerDifettoDec, and
                ' nothing is updated unless the two results differ.
                Dim dbNuovoPrz1 As Decimal = DbDecimal(txtPrezzoU.Text)
                Dim decnuovoprz1Arr As Decimal = ArrotondaPerDifettoDec(decCostoArt, 2)
                Dim dbnuovoprz2Arr As Decimal = ArrotondaPerDifettoDec(dbNuovoPrz1, 2)
                If decnuovoprz1Arr <> dbnuovoprz2Arr Then
                    'AGGIORNAMENTO PREZZO FORNITORE
                    SQL_AggPrezzoFornitore(intIDArticolo, inIDNominativoOrd, decCostoArt, CalcoloIVA(decCostoArt, intIDCodIva), 0, 0, 0, 0, 0)
                    Modulo_AggiornaListini.AggiornaListiniDaModificaPrzBase(intIDArticolo, decCostoArt)
                    ModSQL_TabArticoli_Prod.SQL_AggiornaPrezzoInARTICOLI_PROD(intIDArticolo, dbNuovoPrz1, intIDCodIva, strCodArt,
                                            strDescrSottoCat, intcategoria, intIDTipologiaArt)
                    SQL_AggiornaCostoMedioInTabArticoli(intIDArticolo)
                End If
            End If

            ' The warehouse ID is stored only after a complete load, and the summary is refreshed
            ' for that warehouse.
            intIDMagazzino = DbInteger(cmbMagazzino.SelectedValue)
            AggiornaSituazionaMagazzino(intIDMagazzino)

            MessageBox.Show("Operazione di Carico Effettuata ", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' The exception text is appended so the user sees the cause. Steps completed before
            ' the failure remain in effect.
            MessageBox.Show("Errore durante il carico di magazzino." & vbCrLf & ex.Message, "Carico magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '----------------------------- Controlli d'inserimento sulla Quantità
    Private Sub txtQtà_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtà.KeyPress
        ' Digits 48-57, backspace (8) and Ctrl+X (24) pass unchanged. Any other key except dot and
        ' comma is cancelled by replacing it with ChrW(0), so a minus sign cannot be typed for a
        ' quantity.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 24, 8
            Case Else
                If e.KeyChar <> "." And e.KeyChar <> "," Then
                    e.KeyChar = ChrW(0)
                End If
        End Select
        '-------------------------------------------
        If e.KeyChar = "." Then e.KeyChar = ","
        '-------------------------------------------
        If txtQtà.TextLength = 0 And e.KeyChar = "," Then e.KeyChar = ChrW(0) 'Non permette di inserire prima una virgola
        ' A dot is turned into a comma first, so both rules below apply to either key. For
        ' example, an empty box refuses a leading comma, and with "12,5" already typed IndexOf
        ' returns 2, so a second comma is dropped.
        If e.KeyChar = "," And txtQtà.Text.IndexOf(",") > 0 Then e.KeyChar = ChrW(0) 'Non permette di inserire più virgole
        '-------------------------------------------
    End Sub

    Private Sub dteDataProd_ValueChanged(sender As Object, e As EventArgs) Handles dteDataProd.ValueChanged, dteDataProd.CloseUp
        ' The picker writes its text into the masked box, so a picked date and a typed date end up
        ' in the one field MovimentaMag parses.
        txtDataProdLotto.Text = dteDataProd.Text
    End Sub
    Private Sub txtDataProdLotto_GotFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.GotFocus
        ' Focused fields turn yellow and go back to white on leave, the same pattern used for
        ' every editable field here.
        YellowColor(txtDataProdLotto)
    End Sub
    Private Sub txtDataProdLotto_LostFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.LostFocus
        WhiteColor(txtDataProdLotto)
    End Sub

    Private Sub dteDataScad_ValueChanged(sender As Object, e As EventArgs) Handles dteDataScad.ValueChanged, dteDataScad.CloseUp
        ' As for the production date, the masked box is the only value MovimentaMag reads for
        ' expiry.
        txtDataScadenza.Text = dteDataScad.Text
    End Sub
    Private Sub txtDataScadenza_GotFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.GotFocus
        YellowColor(txtDataScadenza)
    End Sub
    Private Sub txtDataScadenza_LostFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.LostFocus
        WhiteColor(txtDataScadenza)
    End Sub

    ''' <summary>
    ''' Same focus highlighting for the lot/serial field.
    ''' </summary>
    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub
    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub

    ''' <summary>
    ''' After the ID check, the list opens only for lot (2) and serial (3) articles. Any other type
    ''' does nothing.
    ''' </summary>
    Private Sub btnApriElencoSerialiLotti_Click(sender As Object, e As EventArgs) Handles btnApriElencoSerialiLotti.Click
        Dim strDescr As String
        Dim strIDArt As Integer

        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBox.Show("Registrare o caricare prima l'articolo!")
            Exit Sub
        Else
            strIDArt = System.Convert.ToInt32(txtIDArticolo.Text)
            strDescr = Trim(txtDescrArticolo.Text)

            If intIDTipologiaArt = 2 Then
                AperturaForm.visElencoSerialiLotto(Me, strIDArt, intIDTipologiaArt, 0, strDescr)
            ElseIf intIDTipologiaArt = 3 Then
                AperturaForm.visElencoSerialiLotto(Me, strIDArt, intIDTipologiaArt, 0, strDescr)
            End If
        End If
    End Sub
    '----------------------------- Fine Controlli d'inserimento sulla Quantità

    '----------------------------- 
    Private Sub txtPrezzoUIvato_GotFocus(sender As Object, e As EventArgs) Handles txtPrezzoUIvato.GotFocus
        YellowColor(txtPrezzoUIvato)
    End Sub
    Private Sub txtPrezzoUIvato_LostFocus(sender As Object, e As EventArgs) Handles txtPrezzoUIvato.LostFocus
        ' The VAT-inclusive price is where prices are entered. Leaving the box derives both net
        ' fields from it, and MovimentaMag later stores txtPrz4Dec as the cost.
        Dim dbPrz As Decimal
        Dim inCodIVA As Integer

        WhiteColor(txtPrezzoUIvato)
        PuntoComeVirgolaDecimale(txtPrezzoUIvato)

        ' An empty box, a lone comma and any other text that does not parse count as 0.
        Decimal.TryParse(txtPrezzoUIvato.Text, dbPrz)

        ' The VAT code used to strip the tax comes from the form combo, not from the article's
        ' stored code.
        inCodIVA = System.Convert.ToInt32(cmbCodiceIVA.SelectedValue)

        ' The inclusive price is reformatted in place. The net price is written twice: with
        ' SQL_intNumDecPrz decimals for display and with 4 decimals for the saved cost.
        txtPrezzoUIvato.Text = FormatNumber(dbPrz, SQL_intNumDecPrz)
        txtPrezzoU.Text = FormatNumber(scorporoIVA(dbPrz, inCodIVA), SQL_intNumDecPrz)
        txtPrz4Dec.Text = FormatNumber(scorporoIVA(dbPrz, inCodIVA), 4) ' Prz4Dec
    End Sub
    Private Sub txtPrezzoUIvato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoUIvato.KeyPress
        ' Same filter as the quantity box, except that a minus sign is also accepted for prices.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 24, 8
            Case Else
                If e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
                    e.KeyChar = ChrW(0)
                End If
        End Select

        '----------------------------------------------------
        If e.KeyChar = "." Then e.KeyChar = ","
        '-------------------------------------------
        If txtPrezzoUIvato.TextLength = 0 And e.KeyChar = "," Then e.KeyChar = ChrW(0) 'Non permette di inserire prima una virgola
        ' The comma rules match the quantity box: no leading comma and no second comma once one is
        ' present.
        If e.KeyChar = "," And txtPrezzoUIvato.Text.IndexOf(",") > 0 Then e.KeyChar = ChrW(0) 'Non permette di inserire più virgole
        '-------------------------------------------
    End Sub

    ''' <summary>
    ''' The selection is cleared before the VAT list opens, so only a choice made in that dialog
    ''' counts. The combo is then repopulated, either restoring the previous text when nothing was
    ''' chosen or selecting the chosen ID. Errors are discarded silently.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try
            intElementoSel = 0
            Dim strCodIva As String = cmbCodiceIVA.Text
            AperturaForm.visCodiciIva(Me)

            PopolaCmbIva()

            If (intElementoSel = 0) Or (intElementoSel = 0) Then
                If (Len2(strCodIva) = 0) Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = strCodIva
                End If
            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Choosing a VAT code recomputes the inclusive price from the net display price. An empty
    ''' combo uses code 0. txtPrz4Dec is not touched here.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectionChangeCommitted
        Try
            Dim inID_IVA As Integer
            Dim sinPrzUnitNoIVA As Single

            If Len2(cmbCodiceIVA.Text) = 0 Then
                inID_IVA = 0
            Else
                inID_IVA = System.Convert.ToInt32(cmbCodiceIVA.SelectedValue)

                SQL_RicavaAliqIva(inID_IVA)
            End If

            ' Text that CSng cannot convert throws, and the empty Catch leaves every price field
            ' unchanged.
            sinPrzUnitNoIVA = CSng(txtPrezzoU.Text)

            txtPrezzoUIvato.Text = FormatNumber(CalcoloIVA(sinPrzUnitNoIVA, inID_IVA), SQL_intNumDecPrz)
        Catch ex As Exception
        End Try
    End Sub
    '----------------------------- 

    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        YellowColor(txtNote)
    End Sub
    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        WhiteColor(txtNote)
    End Sub

    '-----------------------------

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ' Nothing is passed as the starting search character.
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' The dialog opens only if no dlgAnagrafica is already open, and the shared selection is
    ''' cleared before it is shown.
    ''' </summary>
    Public Sub ApriDLgRicerca(strCarattere As String)
        If Not ModuloFormAperti.VerificaFormAperto("dlgAnagrafica") Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub

    'Apre la DlgRicerca per selezionare l'Articolo
    Private Sub btnRicercaArt_Click(sender As Object, e As EventArgs) Handles btnRicercaArt.Click
        Dim strTmp As String
        ' The shared selection is cleared first so that a value left by an earlier dialog is not
        ' taken as an article chosen here. A non-zero value after the list returns is treated as
        ' the chosen ID.
        intElementoSel = 0

        AperturaForm.visElencoArticoli_Small(Me, 0, Nothing, Nothing, 0)

        strTmp = Trim(txtDescrArticolo.Text)

        If intElementoSel = 0 Or intElementoSel = 0 Then 'Se è stata premuto ESC o l'X oppure non si è selezionato nessun elemento

            ' With no selection, the description is kept or cleared and the form is not reloaded.
            If Len2(strTmp) = 0 Then
                txtDescrArticolo.Text = Nothing
                Exit Sub
            Else
                txtDescrArticolo.Text = strTmp
            End If
        Else 'Altrimenti (se si è selezionato qualcosa) ricerca nel DB
            ' The chosen ID fills both the text box and the field, and the article is then loaded
            ' through the same single-ID query as RicercaArt.
            txtIDArticolo.Text = intElementoSel
            intIDArticolo = intElementoSel

            Dim AND_sql As String = $"AND IDArticolo = {intIDArticolo} " ' PER RICARICARE DATI
            SelezionaArticolo(ModSQL_ARTICOLI.SQL_DSArticoli(AND_sql, intIDArticolo))
        End If

    End Sub

    Public Sub RicercaArt()
        ' Reloads whichever article ID is already in txtIDArticolo, using the same filter and
        ' loader as the search button.
        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        'CARICA I DATI IN MASCHERA
        Dim AND_sql As String = $"AND IDArticolo = {intIDArticolo} " ' PER RICARICARE DATI
        SelezionaArticolo(ModSQL_ARTICOLI.SQL_DSArticoli(AND_sql, intIDArticolo))
    End Sub

    'Apre la DlgRicerca per selezionare il Clienti o Fornitore
    Private Sub btnFornitore_Click(sender As Object, e As EventArgs) Handles btnFornitore.Click
        Dim strTmp As String
        Dim intTipoDocumento As Integer

        Try
            intElementoSel = 0

            ' The supplier list is opened with document type 2.
            intTipoDocumento = 2

            AperturaForm.visElencoNominativiPerDoc(Me, 0, intTipoDocumento)

            strTmp = Trim(txtFornitore.Text)

            If (intElementoSel = 0) Or (intElementoSel = 0) Then
                If (Len2(strTmp) = 0) Then
                    txtFornitore.Text = Nothing
                Else
                    txtFornitore.Text = strTmp
                End If
            Else
                txtIDNominativo.Text = intElementoSel

                ' The name is read back from ANAGRAFICA for the selected ID rather than taken from
                ' the dialog. Any failure is swallowed by the empty Catch.
                strTmp = cl.sqlScalar_str($"SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = {intElementoSel}")
                txtFornitore.Text = Trim(strTmp)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnApriDlgArticolo_Click(sender As Object, e As EventArgs) Handles btnApriDlgArticolo.Click
        ' Focus returns to the description after the article dialog is shown.
        VisualizzaFormDlgArticoli(Nothing)

        txtDescrArticolo.Focus()
    End Sub

    Private Sub Carico_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Each move closes at most one dialog. If both are open, dlgAnagrafica closes first and
        ' dlgArticoli closes on the next move.
        If ModuloFormAperti.VerificaFormAperto("dlgAnagrafica") Then
            'Richiude la form di ricerca Anagrafica
            ModuloFunzioniVarie2.ChiusuraForm_PerNome("dlgAnagrafica")
        ElseIf ModuloFormAperti.VerificaFormAperto("dlgArticoli") Then
            'Richiude la form di ricerca Articoli
            ModuloFunzioniVarie2.ChiusuraForm_PerNome("dlgArticoli")
        End If
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        ' Clears the form for a new entry.
        PulisciCampi()
    End Sub

End Class
