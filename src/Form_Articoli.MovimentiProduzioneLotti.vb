Imports System.Data.SqlClient
Imports GalsaNor.CLIENTIy
Imports GalsaNor.ModSQL_ARTICOLI
Imports GalsaNor.ModSQL_CLIENTI
Imports GalsaNor.ModSQL_FATTURE_ACQ
Imports GalsaNor.ModSQL_Fatture_Vendita
Imports GalsaNor.ModSQL_LIVELLI_MAGAZZINO
Imports GalsaNor.ModSQL_MagazzinoScorte
Imports GalsaNor.ModSQL_TabArticoli_AttivazioniWebApp
Imports GalsaNor.ModSQL_TabArticoli_Componenti
Imports GalsaNor.ModSQL_TabArticoli_Prod
Imports GalsaNor.ModSQL_TabParametri
Imports GalsaNor.PrestaShop.Api
Imports GalsaNor.RegistrazionePrimOsservazioni

Partial Public Class Form_Articoli
    Inherits Form

    ''' <summary>
    ''' Posts the warehouse movements for producing an assembled article. It first reads every
    ''' component row of the article in intIDArticolo from ARTICOLI_PROD and posts a "SCARICO" for
    ''' each, then posts one "CARICO" for the article itself, and refreshes stock after every
    ''' posting. All postings share one production code and one warehouse. The lot or serial, expiry
    ''' and production date of the new article come from form-level fields, which must be set before
    ''' this is called.
    ''' </summary>
    Private Sub InsMovProdottoAssemblato(intQtaDaProdurre As Single)

        '*** QUESTA PROCEDURA RICHIAMA LE PROCEDURE PER L'INSERIMENTO DEI MOVIMENTI DEI COMPONENTI X PROD. ARTICOLI ASSEMBLATI
        Dim dtmData As Date
        ' Converting through the short date string drops the time of day, so every movement of
        ' this production carries only the date; its year becomes intAnnoDocumento.
        dtmData = dteDataOdierna.Value.ToShortDateString()

        ''***** serve per la tabella TESTATA_MOV
        intAnnoDocumento = dtmData.Year

        ''**** Razionale.
        ''**** qua devo leggere i componenti del prodotto assemblato (mat. prima) e gli inserisco come componente da scaricare
        ''**** Qua devo recuperare dalla tabella ARTICOLI_PROD tutti gli articoli con IDArticolo = Me.txtID.Text
        Dim intNumDocumento As Integer
        Dim intNumRegIvaAcq As Integer
        Dim intNumFatturaAcquisto As Integer
        Dim intNumeroRigaDOC As Integer
        Dim intRiferimento As Integer
        Dim sinQtaVend As Single
        Dim intIDMagazzino As Integer
        Dim intIDUtenteProd As Integer
        Dim strNomeMagazzino As String

        intIDUtenteProd = intIDUtenteConnesso
        ' The same warehouse, taken from cmbMagArtComposti, is used both for discharging the
        ' components and for loading the finished article.
        intIDMagazzino = cmbMagArtComposti.SelectedValue

        strNomeMagazzino = cmbMagArtComposti.Text

        ' Every document number, invoice number, row number and reference is zero, because these
        ' postings are warehouse movements and are not tied to a sales or purchase document.
        sinQtaVend = 0 'questo è un doc. di movimentazione, torno negli acquisti.. che fa una ceck-in.
        intNumDocumento = 0
        intNumRegIvaAcq = 0
        intNumFatturaAcquisto = 0
        intNumeroRigaDOC = 0
        intRiferimento = 0

        'qua devo recuperare tutti i componenti inseriti nella tab. ARTICOLI_PROD 
        '(vedere in form articoli). In questa hanno la stessa struttura dell'articolo, 
        'pertanto riconosco il componente tramite il campo IDArtProd e lo devo valorizzare 
        'nella tabella MOVIMENTI tramite il IDArticolo e IDArticoloProdotto entrambi valorizzati con l'ID dell'articolo prodotto in considerazione.

        Dim strNota As String
        Dim sinQtaArticolo As Single
        Dim intNumeroVolte As Integer

        'ARTICOLI_PROD

        Dim intIDRigoArtPrd As Integer
        Dim intIDArtProd As Integer
        Dim strCodArticoloProd As String
        Dim strDescrArticoloProd As String
        Dim sinQtaArticoloProd As Single
        Dim intIDCodiceIVAProd As Integer
        Dim intIDAnagraficaFornitoreProd As Integer
        Dim strUltimoFornitoreProdotto As String
        Dim intIDCategoriaProd As Integer
        Dim strDescrCatProd As String
        Dim intIDTipologia As Integer
        Dim decPrezzoAcqProd As Decimal
        Dim intIDTipoConto As Integer
        Dim strTipocontoProd As String
        Dim decAliquotaIva As Decimal

        Dim i As Integer

        Dim dsTabArtPrd As DataSet

        ' The component list is filtered by the assembled article's ID. When the article has no
        ' component rows, the loop below does nothing and only the final CARICO is posted.
        dsTabArtPrd = SQL_DSTabARTICOLI_PROD(" WHERE ARTICOLI_PROD.IDArticolo = " & intIDArticolo, Nothing)

        ' The production code is fetched once, before the loop, so every component discharge and
        ' the final load carry the same code and can be linked together; it also appears in each
        ' movement note.
        intCodProduzione = SQL_NuovoCodProduzione()

        For i = 0 To dsTabArtPrd.Tables(0).Rows.Count - 1
            'id ARTICOLI_PROD = tabella dove trovo la lista dei componenti del prodotto assemblato

            intIDRigoArtPrd = dsTabArtPrd.Tables(0).Rows(i).Item("ID")

            intIDArtProd = dsTabArtPrd.Tables(0).Rows(i).Item("IDArtProd")
            strCodArticoloProd = dsTabArtPrd.Tables(0).Rows(i).Item("CodArticoloProd")
            strDescrArticoloProd = dsTabArtPrd.Tables(0).Rows(i).Item("DescrizioneProd")
            sinQtaArticoloProd = dsTabArtPrd.Tables(0).Rows(i).Item("Quantità")
            intIDCodiceIVAProd = dsTabArtPrd.Tables(0).Rows(i).Item("IDCodiceIva")
            ' Nullable columns are mapped to neutral values: no last supplier becomes Nothing, and
            ' a missing supplier, category or price becomes 0.
            If dsTabArtPrd.Tables(0).Rows(i).Item("UltimoFornitore") Is DBNull.Value Then
                strUltimoFornitoreProdotto = Nothing
            Else
                strUltimoFornitoreProdotto = dsTabArtPrd.Tables(0).Rows(i).Item("UltimoFornitore")
            End If
            If dsTabArtPrd.Tables(0).Rows(i).Item("IDAnagraficaFornitore") Is DBNull.Value Then
                intIDAnagraficaFornitoreProd = 0
            Else
                intIDAnagraficaFornitoreProd = dsTabArtPrd.Tables(0).Rows(i).Item("IDAnagraficaFornitore")
            End If
            If dsTabArtPrd.Tables(0).Rows(i).Item("IDCategoriaProd") Is DBNull.Value Then
                intIDCategoriaProd = 0
            Else
                intIDCategoriaProd = dsTabArtPrd.Tables(0).Rows(i).Item("IDCategoriaProd")
            End If
            intIDTipologia = dsTabArtPrd.Tables(0).Rows(i).Item("IDTipologia")
            If dsTabArtPrd.Tables(0).Rows(i).Item("PrezzoFornitore") Is DBNull.Value Then
                decPrezzoAcqProd = 0
            Else
                decPrezzoAcqProd = dsTabArtPrd.Tables(0).Rows(i).Item("PrezzoFornitore")
            End If
            ' Without an account the ID stays 0 and the account type text is empty; otherwise the
            ' type text is looked up from the ID.
            If dsTabArtPrd.Tables(0).Rows(i).Item("IDTipoConto") Is DBNull.Value Then
                intIDTipoConto = 0
                strTipocontoProd = ""
            Else
                intIDTipoConto = dsTabArtPrd.Tables(0).Rows(i).Item("IDTipoConto")
                strTipocontoProd = SQL_RicavaTipologiaConto(intIDTipoConto)
            End If

            ' The category description is looked up only when the existence check returns True;
            ' otherwise an empty description is posted with the movement.
            If ModSQl_VerificaEliminazione.SQL_verEsistIDCategInARTICOLI(intIDCategoriaProd) = True Then
                strDescrCatProd = SQL_RicavacategoriaXID(intIDCategoriaProd)
            Else
                strDescrCatProd = ""
            End If

            'Start Inserimento Dati

            sinQtaArticoloProd = sinQtaArticoloProd * intQtaDaProdurre
            ' The component quantity has just been scaled to the whole production: 2 per unit with
            ' 5 to produce gives 10 to discharge.
            decAliquotaIva = SQL_RicavaAliqIva(intIDCodiceIVAProd)

            ' In these calls the first quantity argument is 0 and the second carries the
            ' discharged amount. The final CARICO call reverses this, passing the produced
            ' quantity first and 0 second.
            sinQtaArticolo = 0
            strNota = "Componenti Art. " & Trim(Me.txtDescrizione.Text) & " Cod. Prod. " & intCodProduzione

            intNumFatturaAcquisto = 0

            ' Lot (2) and serial (3) components set bitCaricaSeriali and are posted without any
            ' supplier. Nothing in this method resets the flag, so it stays True for the later
            ' rows and for the final load.
            If intIDTipologia = 2 Or intIDTipologia = 3 Then
                'qua setto la lettura del lotto e del prodotto.
                bitCaricaSeriali = True
                intIDAnagraficaFornitoreProd = 0
                strUltimoFornitoreProdotto = Nothing
            End If

            ' When the option is on, serial components are discharged one unit per call, so each
            ' unit gets its own movement. For example, 2 per unit times 3 to produce gives 6 calls
            ' with quantity 1. CInt rounds halves to even, so 2.5 gives 2 calls.
            If opzScaricaInProdElemSeriali.Checked = True Then
                If intIDTipologia = 3 Then
                    For intNumeroVolte = 1 To CInt(sinQtaArticoloProd)
                        ModSQL_MOvimentazione.SQL_InserisciMovimentiElementiAssemblato(dtmData, intIDCategoriaProd, strDescrCatProd, intIDArtProd, strCodArticoloProd, strDescrArticoloProd, intIDAnagraficaFornitoreProd, strUltimoFornitoreProdotto, sinQtaArticolo, 1, decPrezzoAcqProd, strNota, intAnnoDocumento, sinQtaVend, intNumDocumento,
                                                                                       intNumRegIvaAcq, intNumFatturaAcquisto, intNumeroRigaDOC, intIDMagazzino, intIDUtenteProd, intIDCodiceIVAProd, decAliquotaIva, intIDTipoConto, "SCARICO", "", Nothing, intIDTipologia, 0, 0, 0, 0D, Nothing, Nothing, 0, strNomeMagazzino, intRiferimento, strTipocontoProd, intIDArticolo, intCodProduzione, strSerialeLottoArtInProduzione, Nothing, 0, Nothing)
                    Next
                Else
                    ' Non-serial components, and every component when the option is off, are
                    ' discharged in a single movement for the full scaled quantity.
                    ModSQL_MOvimentazione.SQL_InserisciMovimentiElementiAssemblato(dtmData, intIDCategoriaProd, strDescrCatProd, intIDArtProd, strCodArticoloProd, strDescrArticoloProd, intIDAnagraficaFornitoreProd, strUltimoFornitoreProdotto, sinQtaArticolo, sinQtaArticoloProd, decPrezzoAcqProd, strNota, intAnnoDocumento, sinQtaVend, intNumDocumento,
                                                                                   intNumRegIvaAcq, intNumFatturaAcquisto, intNumeroRigaDOC, intIDMagazzino, intIDUtenteProd, intIDCodiceIVAProd, decAliquotaIva, intIDTipoConto, "SCARICO", "", Nothing, intIDTipologia, 0, 0, 0, 0D, Nothing, Nothing, 0, strNomeMagazzino, intRiferimento, strTipocontoProd, intIDArticolo, intCodProduzione, strSerialeLottoArtInProduzione, Nothing, 0, Nothing)
                End If
            Else
                ModSQL_MOvimentazione.SQL_InserisciMovimentiElementiAssemblato(dtmData, intIDCategoriaProd, strDescrCatProd, intIDArtProd, strCodArticoloProd, strDescrArticoloProd, intIDAnagraficaFornitoreProd, strUltimoFornitoreProdotto, sinQtaArticolo, sinQtaArticoloProd, decPrezzoAcqProd, strNota, intAnnoDocumento, sinQtaVend, intNumDocumento,
                                                                               intNumRegIvaAcq, intNumFatturaAcquisto, intNumeroRigaDOC, intIDMagazzino, intIDUtenteProd, intIDCodiceIVAProd, decAliquotaIva, intIDTipoConto, "SCARICO", "", Nothing, intIDTipologia, 0, 0, 0, 0D, Nothing, Nothing, 0, strNomeMagazzino, intRiferimento, strTipocontoProd, intIDArticolo, intCodProduzione, strSerialeLottoArtInProduzione, Nothing, 0, Nothing)
            End If

            ' Stock is recomputed for each component right after its movements, before the next
            ' row is handled.
            SQL_AggiornaGiacenzaInTabArticoli(intIDArtProd)

        Next

        Dim sinPrezzoAcq As Single

        sinPrezzoAcq = SQL_RicavaPrzAcq(intIDArticolo)

        ' The note for the produced article uses its code, while the component notes use its
        ' description. Both include the production code, so the movements can be matched.
        strNota = "Art. in Produzione " & Trim(txtCodArticolo.Text) & " Cod. Prod. " & intCodProduzione
        sinQtaArticolo = intQtaDaProdurre
        Dim decPrezzoAcqArt As Decimal

        ' An empty purchase price gives 0. This value is later replaced by the total in
        ' txtTotImportoNC, which is the price actually posted with the CARICO.
        If VerificaLunghezzaNulla.Len2(txtPrezzoAcquisto.Text) = 0 Then
            decPrezzoAcqArt = 0
        Else
            decPrezzoAcqArt = Trim(txtPrezzoAcquisto.Text)
        End If

        'ora carichiamo l'articoplo..  sommiamo alla qta in disponibilità la qta in produzione

        Dim intIDCategoria As Integer
        Dim strDescrCat As String

        ' An empty category combo, or a selected ID that no longer exists, results in category 0
        ' with an empty description.
        If VerificaLunghezzaNulla.Len2(cmbCat.Text) = 0 Then
            intIDCategoria = 0
            strDescrCat = ""
        Else
            intIDCategoria = cmbCat.SelectedValue
            If SQL_VerifEsistenzaCategoria(intIDCategoria) = False Then
                intIDCategoria = 0
                strDescrCat = ""
            Else
                strDescrCat = SQL_RicavacategoriaXID(intIDCategoria)
            End If
        End If

        ' The account comes from the purchase-account ID text box, and its type text is derived
        ' from it the same way as for the components.
        intIDTipoConto = txtIDcontoAcq.Text

        strTipocontoProd = SQL_RicavaTipologiaConto(intIDTipoConto)

        ' This replaces the purchase price read above, so the load is valued at the total shown in
        ' txtTotImportoNC.
        decPrezzoAcqArt = txtTotImportoNC.Text

        Dim intTipoart As Integer

        ' The type of the produced article is read from the database, not from the type combo, and
        ' is passed with the CARICO.
        intTipoart = SQL_RicavaIDTipologiaArticolo(intIDArticolo)

        ' The supplier fields posted with the load are ID 0 with empty text. The "Produzione
        ' Propria" label and ID 0 go only into the last two arguments.
        intIDAnagraficaFornitoreProd = 0
        strUltimoFornitoreProdotto = "Produzione Propria"
        Dim strSerialeFornitore As String = ""
        Dim intIDAn As Integer = 0

        ' The load carries the lot or serial, expiry and production date of the article in
        ' production. The serial argument after the production code is Nothing here, while the
        ' component calls pass strSerialeLottoArtInProduzione in that position.
        ModSQL_MOvimentazione.SQL_InserisciMovimentiElementiAssemblato(dtmData, intIDCategoria, strDescrCat, intIDArticolo, Trim(txtCodArticolo.Text), Trim(txtDescrizione.Text), intIDAn, strSerialeFornitore, sinQtaArticolo, 0, decPrezzoAcqArt, strNota, intAnnoDocumento, sinQtaVend, intNumDocumento,
                                                                       intNumRegIvaAcq, intNumFatturaAcquisto, intNumeroRigaDOC, intIDMagazzino, intIDUtenteProd, intIDCodiceIVAProd, decAliquotaIva, intIDTipoConto, "CARICO", strSerialeLottoArtInProduzione, DataScadenzaArtInProduzione, intTipoart, 0, 0, 0, 0D, Nothing, Nothing, 0, strNomeMagazzino, intRiferimento, strTipocontoProd, intIDArticolo, intCodProduzione, Nothing, DataProduzioneArtInProduzione, intIDAnagraficaFornitoreProd, strUltimoFornitoreProdotto)
        ' The finished article's stock is recomputed only after all component discharges and its
        ' own load have been posted.
        SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo)

    End Sub

    ''' <summary>
    ''' The combo is highlighted in yellow while it has focus and returns to white when focus
    ''' leaves.
    ''' </summary>
    Private Sub cmbMagArtComposti_GotFocus(sender As Object, e As EventArgs) Handles cmbMagArtComposti.GotFocus
        Call YellowColor(cmbMagArtComposti)
    End Sub

    Private Sub cmbMagArtComposti_LostFocus(sender As Object, e As EventArgs) Handles cmbMagArtComposti.LostFocus
        Call WhiteColor(cmbMagArtComposti)
    End Sub

    ''' <summary>
    ''' Opens the warehouse table dialog and then applies its result to cmbMagArtComposti. The code
    ''' treats a nonzero intElementoSel after the dialog as the chosen warehouse ID. On zero it
    ''' restores the text captured from cmbMagazzino before the dialog, or clears the combo if that
    ''' text was empty. Any exception is caught and ignored.
    ''' </summary>
    Private Sub btnSelMagArtComp_Click(sender As Object, e As EventArgs) Handles btnSelMagArtComp.Click

        Try

            ' intElementoSel is shared state read after the dialog closes, so it is cleared first
            ' to keep a value from an earlier selection from being taken as this one.
            intElementoSel = 0

            Dim strMagazzino As String
            strMagazzino = cmbMagArtComposti.Text

            Call AperturaForm.visTabMagazzini()

            ' The combo is repopulated before the selection is applied, so SelectedValue is
            ' matched against the refreshed list.
            Call PopolaCmbMagArtComposti()

            If intElementoSel = 0 Or intElementoSel = 0 Then

                'qua devo stabilire se la ricerca ha dato un risultato vincente.

                If VerificaLunghezzaNulla.Len2(strMagazzino) = 0 Then
                    cmbMagArtComposti.Text = Nothing
                Else
                    cmbMagArtComposti.Text = strMagazzino
                End If

            Else

                cmbMagArtComposti.SelectedValue = intElementoSel

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the total number of articles in lblNumArt.
    ''' </summary>
    Public Sub ConteggioTotArticoli()
        'conteggio num articoli.

        lblNumArt.Text = ContaNumRecord_Articoli(Nothing, False)

    End Sub

    Private Sub cmbTipologiaArticolo_GotFocus(sender As Object, e As EventArgs) Handles cmbTipologiaArticolo.GotFocus
        Call YellowColor(cmbTipologiaArticolo)
    End Sub

    Private Sub cmbTipologiaArticolo_LostFocus(sender As Object, e As EventArgs) Handles cmbTipologiaArticolo.LostFocus
        Call WhiteColor(cmbTipologiaArticolo)
    End Sub

    ''' <summary>
    ''' Maps the displayed type text to the type ID 0-5 used throughout the form. Text matching no
    ''' case leaves the Integer at its default of 0, so it is treated as a stocked article.
    ''' </summary>
    Private Sub cmbTipologiaArticolo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipologiaArticolo.SelectionChangeCommitted
        Dim intIDTipologiaArt As Integer

        'verifico e carico la tipologia dell'articolo inserito: carico giacenze, lotti, q.ta ecc..

        Select Case Trim(Me.cmbTipologiaArticolo.Text)
            Case "Articolo con Magazzino"
                intIDTipologiaArt = 0
            Case "Articolo Assemblato"
                intIDTipologiaArt = 1
            Case "Articolo Con Lotti/Scadenze"
                intIDTipologiaArt = 2
            Case "Articolo con Numero Seriale"
                intIDTipologiaArt = 3
            Case "Articolo Taglie e Colori"
                intIDTipologiaArt = 4
            Case "Articolo/Servizio Senza Magazzino"
                intIDTipologiaArt = 5
        End Select

        Call SelezionaTipologiaArticolo(intIDTipologiaArt)

    End Sub

    ''' <summary>
    ''' Adapts the screen to the article type. It first resets the size combo and shows the
    ''' fiscal-deduction checkbox and the movements panel, then removes the tab pages the type does
    ''' not use. Every Add is guarded by Contains, so switching type repeatedly never duplicates a
    ''' page. Added pages go to the end of the tab strip.
    ''' </summary>
    Public Sub SelezionaTipologiaArticolo(intIDTipologiaArt As Integer)
        Dim intIDTipologiaArtOrig As Integer

        If Registra = False Then
            intIDTipologiaArtOrig = SQL_RicavaIDTipologiaArticolo(txtIDArticolo.Text)
        End If

        cmbTipoDiTaglia.Text = Nothing

        ' The checkbox is shown here on every call, so only type 5 (service without warehouse)
        ' ends with it hidden.
        chkScaricaPrzListinoConDetrFisc.Visible = True

        panMovimentiArticolo.Visible = True

        Select Case intIDTipologiaArt
            Case 0 'articolo con magazz (completo)
                TabPanello.TabPages.Remove(TabSerialiLotti)
                TabPanello.TabPages.Remove(TabProduzione)
                TabPanello.TabPages.Remove(TabTaglieEColori)

            Case 1 'articolo assemblato
                TabPanello.TabPages.Remove(TabSerialiLotti)
                TabPanello.TabPages.Remove(TabTaglieEColori)
                If TabPanello.TabPages.Contains(TabProduzione) = False Then
                    TabPanello.TabPages.Add(TabProduzione)
                End If

            ' Lot and serial articles use both the production tab and the lot/serial tab. Only the
            ' grid's column header differs between them, and the expiry column is shown for both.
            Case 2, 3 'articolo con lotto o con seriale
                TabPanello.TabPages.Remove(TabTaglieEColori)

                If TabPanello.TabPages.Contains(TabProduzione) = False Then
                    TabPanello.TabPages.Add(TabProduzione)
                End If

                If TabPanello.TabPages.Contains(TabSerialiLotti) = False Then
                    TabPanello.TabPages.Add(TabSerialiLotti)
                End If

                If intIDTipologiaArt = 2 Then 'lotto/scadenza
                    dgElencoSerialiLotti.Columns.Item("SerialeLotto").HeaderText = "Lotto"

                    dgElencoSerialiLotti.Columns.Item("Scadenza").Visible = True

                Else
                    dgElencoSerialiLotti.Columns.Item("SerialeLotto").HeaderText = "Num. Seriale"

                    dgElencoSerialiLotti.Columns.Item("Scadenza").Visible = True

                End If

            Case 4 'articolo di taglia e colore
                TabPanello.TabPages.Remove(TabSerialiLotti)
                TabPanello.TabPages.Remove(TabProduzione)
                If TabPanello.TabPages.Contains(TabTaglieEColori) = False Then
                    TabPanello.TabPages.Add(TabTaglieEColori)
                End If

            Case 5 'articolo senza magazzino, quindi senza tag "CARICO / SCARICA"
                TabPanello.TabPages.Remove(TabSerialiLotti)
                TabPanello.TabPages.Remove(TabProduzione)
                TabPanello.TabPages.Remove(TabTaglieEColori)
                chkScaricaPrzListinoConDetrFisc.Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' Fills the lot/serial grid with the stock of one article and totals it. It does nothing for
    ''' ID 0 or for types other than lot (2) and serial (3), before touching the grid. Two options
    ''' control the load: one switches the supplier columns between the reference supplier and the
    ''' last supplier, and the other asks DSLOttiSeriali to group by expiry date.
    ''' </summary>
    Public Sub FiltraSerialiLottiXIDArticolo(intIDArt As Integer, intIDTipologiaArt As Integer)

        'dal dataset qua prendo il campo "ID" e cerco nella tab. lotti/seriali il riferimento e tramite questo ricerco tutto il resto.

        Dim ds As DataSet
        Dim sinGiacPosizSerialeLotto As Single
        Dim intNumRighe As Integer
        Dim i As Integer
        Dim intRaggruppaPerData As Integer
        Dim blnVisFor As Boolean

        If intIDArt = 0 Or (intIDTipologiaArt <> 2 And intIDTipologiaArt <> 3) Then Exit Sub

        ' DSLOttiSeriali receives the grouping choice as the integer flag 1 or 0 rather than as a
        ' Boolean.
        If opzRaggruppaPerDataScad.Checked = True Then
            intRaggruppaPerData = 1
        Else
            intRaggruppaPerData = 0
        End If

        ' With suppliers shown, the columns are bound to the reference-supplier fields and the
        ' last-supplier column is hidden. The other branch binds and shows the last supplier
        ' instead.
        If opzVisFornitori.Checked = True Then
            blnVisFor = True
            Me.dgElencoSerialiLotti.Columns.Item("IdForRiferimento_").DataPropertyName = "IdFornitoreRiferimento"
            Me.dgElencoSerialiLotti.Columns.Item("NomeFornitoreRiferimento_").DataPropertyName = "NomeFornitoreRiferimento"
            Me.dgElencoSerialiLotti.Columns.Item("NomeFornitoreRiferimento_").Visible = True

            Me.dgElencoSerialiLotti.Columns.Item("UltimoFornitore").Visible = False

            dgElencoSerialiLotti.Columns.Item("SerialeLotto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Else
            opzVisFornitori.Checked = False
            blnVisFor = False
            Me.dgElencoSerialiLotti.Columns.Item("IDAnagrafica").DataPropertyName = "IDAnagraficaFornitore"
            Me.dgElencoSerialiLotti.Columns.Item("UltimoFornitore").DataPropertyName = "UltimoFornitore"
            Me.dgElencoSerialiLotti.Columns.Item("UltimoFornitore").Visible = True

            Me.dgElencoSerialiLotti.Columns.Item("NomeFornitoreRiferimento_").Visible = False

            dgElencoSerialiLotti.Columns.Item("SerialeLotto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End If


        If intIDTipologiaArt = 2 Then 'lotto/scadenza
            dgElencoSerialiLotti.Columns.Item("SerialeLotto").HeaderText = "Lotto"

            dgElencoSerialiLotti.Columns.Item("Scadenza").Visible = True

            'funzione che mi carica la griglia con tutti i serali / lotti in giacenza filtrati per ID articolo e tipologia = 2 -lotto/scadenza  e tipologia articolo = 3 seriali

            ds = DSLOttiSeriali(intIDArt, "", False, "", "", Nothing, 2, 0, blnVisFor, intRaggruppaPerData, CkGiacenzaMinoreZero.Checked)

            ' Automatic columns are off, so only the designer columns appear, each filled through
            ' its DataPropertyName from the "ARTICOLI" table of the dataset.
            dgElencoSerialiLotti.AutoGenerateColumns = False

            dgElencoSerialiLotti.DataSource = ds
            dgElencoSerialiLotti.DataMember = "ARTICOLI"

        ElseIf intIDTipologiaArt = 3 Then

            dgElencoSerialiLotti.Columns.Item("SerialeLotto").HeaderText = "Num. Seriale"

            dgElencoSerialiLotti.Columns.Item("Scadenza").Visible = True

            'funzione che mi carica la griglia con tutti i serali / lotti in giacenza filtrati per ID articolo e tipologia = 2 -lotto/scadenza  e tipologia articolo = 3 seriali

            ds = DSLOttiSeriali(intIDArt, "", False, "", "", Nothing, 3, 0, blnVisFor, intRaggruppaPerData, CkGiacenzaMinoreZero.Checked)

            dgElencoSerialiLotti.AutoGenerateColumns = False

            dgElencoSerialiLotti.DataSource = ds
            dgElencoSerialiLotti.DataMember = "ARTICOLI"

        End If


        dgElencoSerialiLotti.AutoGenerateColumns = False

        ' The total is summed from every loaded row's Giacenza. An empty result skips the loop and
        ' shows 0 with two decimals; rows of 3 and 2.5 show 5.50 in the current culture's number
        ' format.
        intNumRighe = ds.Tables(0).Rows.Count - 1
        sinGiacPosizSerialeLotto = 0

        For i = 0 To intNumRighe
            sinGiacPosizSerialeLotto += ds.Tables(0).Rows(i).Item("Giacenza")
        Next

        txtTotGiacSkLottiSeriali.Text = FormatNumber(sinGiacPosizSerialeLotto, 2)


    End Sub

    ''' <summary>
    ''' Opens the lot/serial list for the current article. It stops with a message when no article
    ''' ID is present, and opens nothing for types other than 2 and 3.
    ''' </summary>
    Private Sub btnApriElencoSerialiLotti_Click(sender As Object, e As EventArgs)
        Dim intIDTipologiaArt As Integer
        Dim intIDArt As Integer
        Dim strDescrArticolo As String

        intIDTipologiaArt = _RicavaIDTipologiart()

        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o selezionare prima l'articolo!", "Attenzione")
            Exit Sub
        Else
            intIDArt = txtIDArticolo.Text
            strDescrArticolo = Trim(txtDescrizione.Text)
        End If

        If intIDTipologiaArt = 2 Then
            AperturaForm.visElencoSerialiLotto(Me, intIDArt, intIDTipologiaArt, 0, strDescrArticolo)
        ElseIf intIDTipologiaArt = 3 Then
            AperturaForm.visElencoSerialiLotto(Me, intIDArt, intIDTipologiaArt, 0, strDescrArticolo)
        End If


    End Sub

    Private Sub btnVisDettLottoSeriale_Click(sender As Object, e As EventArgs) Handles btnVisDettLottoSeriale.Click
        Call visDettLottiSerialeSelezionato()
    End Sub

    Private Sub dgElencoSerialiLotti_DoubleClick(sender As Object, e As EventArgs) Handles dgElencoSerialiLotti.DoubleClick
        Call visDettLottiSerialeSelezionato()
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the lot or serial in the grid's current row. The dialog is modal,
    ''' so the grid is reloaded only after it closes, which shows any change made there. The expiry
    ''' is passed only for lot articles (type 2); serials pass Nothing.
    ''' </summary>
    Public Sub visDettLottiSerialeSelezionato()
        'qua carico il ref. del lotto/serale, seleziono la riga., pemto la form di apertura dettaggio aperta
        Dim intIDTipologiaArt As Integer
        Dim intIDArt As Integer
        Dim intCol As Integer
        Dim intRow As Integer
        Dim strSerialeLotto As String
        Dim strScadenza As String

        ' An empty grid returns at once, before CurrentRow is read.
        If dgElencoSerialiLotti.RowCount = 0 Then Exit Sub

        intIDArt = txtIDArticolo.Text
        intCol = dgElencoSerialiLotti.CurrentCell.ColumnIndex
        intRow = dgElencoSerialiLotti.CurrentRow.Index
        strSerialeLotto = Trim(dgElencoSerialiLotti.Item("SerialeLotto", intRow).Value)
        intIDTipologiaArt = _RicavaIDTipologiart()
        If intIDTipologiaArt = 2 Then
            strScadenza = dgElencoSerialiLotti.Item("Scadenza", intRow).Value
        Else
            strScadenza = Nothing
        End If

        Dim dlgMod As New FrmModifLottoSeriale()

        dlgMod.InizializzaForm(intIDArt, strSerialeLotto, strScadenza)
        dlgMod.ShowDialog()

        Dim intIDArticoloTipologiaArt As Integer

        intIDArticoloTipologiaArt = _RicavaIDTipologiart()
        Call FiltraSerialiLottiXIDArticolo(txtIDArticolo.Text, intIDArticoloTipologiaArt)

    End Sub

    ''' <summary>
    ''' Writes a VAT-inclusive list price to an article's price list as a net value. The price is
    ''' stripped of VAT with scorporoIVA for the given VAT code and rounded to 4 decimals through
    ''' FormatNumber. The update runs only when a row for this article and list already exists; no
    ''' row is ever inserted. The same net value is passed as both price arguments.
    ''' </summary>
    Public Sub Aggiorna_PrezziListini(intIDart As Integer, intIDListino As Integer, przListinoIvato As Single, intIDCodIva As Integer)
        Dim przListinoScorp As Single
        Dim strWhere As String
        Dim intNumRecords As Integer

        przListinoScorp = FormatNumber(scorporoIVA(przListinoIvato, intIDCodIva), 4)

        strWhere = "WHERE IDArticolo = " & intIDart & " AND IDListino = " & intIDListino

        intNumRecords = ModSQL_TabListiniPrezzi.SQL_ContaRecord_TabListiniPrezzi(strWhere)
        If intNumRecords > 0 Then
            Call ModSQL_TabListiniPrezzi.SQL_AggPrezzi_InTabListiniPrezzi(przListinoScorp, przListinoScorp, strWhere)
        End If

    End Sub

    ''' <summary>
    ''' Handling DataError with an empty body stops the grid from showing its default error dialog
    ''' when a cell value cannot be converted.
    ''' </summary>
    Private Sub dgElementiArtAss_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgElementiArtAss.DataError
    End Sub

    ''' <summary>
    ''' Recalculates a component row after a cell edit, using fixed column positions: 2 is the
    ''' realise check, 5 the quantity, 6 the price, 10 the quantity in production, and 11 the
    ''' quantity still to produce. Any exception is caught and ignored, leaving the cell as edited.
    ''' </summary>
    Private Sub dgElementiArtAss_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgElementiArtAss.CellEndEdit

        Try
            Dim objCell As DataGridViewCell
            Dim intC As Integer
            Dim intR As Integer
            Dim sinQanew As Single
            Dim decPrzNew As Decimal
            Dim sinQtaArt As Single
            Dim intCKRealizzaComp As Integer
            Dim sinQtaRealizzata As Single

            objCell = dgElementiArtAss.CurrentCell
            intC = objCell.ColumnIndex
            intR = objCell.RowIndex

            Dim intColRealizzaComp As Integer = 2
            Dim intColQta As Integer = 5
            Dim intColPrezzoAcq As Integer = 6
            Dim intColQtaInProduzione As Integer = 10
            Dim intColQtaDaProdotto As Integer = 11

            'la col 5 è la q.ta e la colonna 6 è il prezzo 
            If intC = intColQta Then 'col q.ta

                If VerificaLunghezzaNulla.Len2(objCell.Value) = 0 Then
                    sinQanew = 0
                Else
                    ' A typed dot is turned into a comma before the value is converted to Single,
                    ' so both keys act as the decimal separator.
                    objCell.Value = objCell.Value.ToString.Replace(".", ",") ' Change . key to , 
                    ' A cell holding only a separator is read as 0.
                    If objCell.Value = "," Then
                        sinQanew = 0
                    Else
                        sinQanew = Me.dgElementiArtAss.Item(intColQta, intR).Value
                    End If
                End If

                intCKRealizzaComp = Me.dgElementiArtAss.Item(intColRealizzaComp, intR).Value

                sinQtaArt = Me.dgElementiArtAss.Item(intColQtaInProduzione, intR).Value

                ' Only rows with the realise check set get a quantity to produce, equal to how far
                ' the new quantity exceeds the quantity in production. For example, 3 in
                ' production and 5 entered gives 2, while 2 entered gives 0.
                If intCKRealizzaComp <> 0 Then
                    If sinQtaArt < sinQanew Then
                        sinQtaRealizzata = sinQanew - sinQtaArt
                    Else
                        sinQtaRealizzata = 0
                    End If
                Else
                    sinQtaRealizzata = 0
                End If


                Me.dgElementiArtAss.Item(intColQtaDaProdotto, intR).Value = FormatNumber(sinQtaRealizzata, 2)  'qta art. da produrre

                Me.dgElementiArtAss.Item(intColQta, intR).Value = FormatNumber(sinQanew, 2)

                Call CalcolaTotaliDett()

            ElseIf intC = intColPrezzoAcq Then 'col prezzo di acquisto

                If VerificaLunghezzaNulla.Len2(objCell.Value) = 0 Then
                    decPrzNew = 0
                Else
                    ' A typed dot is the decimal separator only when the text has none yet, so a
                    ' formatted "1.234,500" keeps its thousands separator.
                    If Not objCell.Value.ToString.Contains(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then objCell.Value = objCell.Value.ToString.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                    If objCell.Value = "," Then
                        decPrzNew = 0
                    Else
                        ' The price is reformatted to 3 decimals; an empty cell or a lone comma
                        ' becomes 0.
                        decPrzNew = CDec(Me.dgElementiArtAss.Item(intColPrezzoAcq, intR).Value)
                    End If
                End If

                Me.dgElementiArtAss.Item(intColPrezzoAcq, intR).Value = FormatNumber(decPrzNew, 3)

            End If

            ' Totals are recalculated after every edit, whichever column changed.
            Call CalcolaTotaliDett()

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' When the quantity or price cell is entered, it clears txtDgModifica, shows the row's price
    ''' in txtValoreCella, and sets the display formats N2 for quantity and N3 for price. The
    ''' quantity written to txtValoreCella first is immediately overwritten by the price. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub dgElementiArtAss_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgElementiArtAss.CellEnter
        Dim decPrzAcq As Decimal

        If Me.dgElementiArtAss.Rows.Count = 0 Then Exit Sub

        Try

            txtDgModifica.Text = Nothing

            Dim objCell As DataGridViewCell = dgElementiArtAss.CurrentCell
            Dim intC As Integer = objCell.ColumnIndex
            Dim intR As Integer = objCell.RowIndex
            Dim intCol As Integer = 5
            Dim intColPrezzo As Integer = 6
            '5: qta quela in cui inserico la produzione
            '6: prezzo di acquisto

            If intC = intCol Or intC = intColPrezzo Then 'q.ta

                Dim sinQtaa As Single = dgElementiArtAss.Item(intC, intR).Value
                txtValoreCella.Text = sinQtaa

                decPrzAcq = Me.dgElementiArtAss.Item(intColPrezzo, intR).Value
                txtValoreCella.Text = FormatNumber(decPrzAcq, SQL_intNumDecPrz)

                Me.dgElementiArtAss.Item(intCol, intR).Style.Format = "N" & Convert.ToString(2)

                Me.dgElementiArtAss.Item(intColPrezzo, intR).Style.Format = "N" & Convert.ToString(3)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' For the quantity and price columns, the editing TextBox gets the KeyPress filter below;
    ''' other columns are left unfiltered.
    ''' </summary>
    Private Sub dgElementiArtAss_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgElementiArtAss.EditingControlShowing
        Dim intC As Integer = dgElementiArtAss.CurrentCell.ColumnIndex

        Dim intCol As Integer = 5
        Dim intColPrezzo As Integer = 6

        'la col 5 è la q.ta

        If intC = intCol Or intC = intColPrezzo Then 'q.ta
            RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
            AddHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
            txtDgModifica.Text = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Filters keys typed into the quantity and price editors. Digits, backspace (8), 24, dot and
    ''' comma pass; any other key below '0' or above '9' is replaced with Chr(0). For example, 'a'
    ''' (97) is over 57 and is rejected. A second comma or dot is also rejected when the text
    ''' already has one after its first character, so ',' typed into "12,5" is refused. The handler
    ''' is added at entry and removed at exit, so one call leaves the subscription count unchanged.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)

        Dim objCell As DataGridViewCell = dgElementiArtAss.CurrentCell
        Dim intC As Integer = objCell.ColumnIndex
        Dim intR As Integer = objCell.RowIndex
        Dim tb As TextBox = CType(sender, TextBox)

        ' aggiunge il gestore di eventi  
        AddHandler tb.KeyPress, AddressOf TextBox_KeyPress

        Dim tasto As Short
        tasto = Asc(e.KeyChar)

        Dim intCol As Integer = 5
        Dim intColPrezzo As Integer = 6

        If intC = intCol Or intC = intColPrezzo Then

            txtDgModifica.Text = tb.Text

            If tasto < 48 And tasto <> 24 And tasto <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
                tasto = 0
            ElseIf tasto > 57 Then
                tasto = 0
            End If

            'Verifica che nella stringa ci sia una e sola una virgola
            If tasto = 44 And txtDgModifica.Text.IndexOf(",") > 0 Then
                tasto = 0
            End If
            'Verifica che nella stringa ci sia un solo punto
            If tasto = 46 And txtDgModifica.Text.IndexOf(".") > 0 Then
                tasto = 0
            End If

            e.KeyChar = Chr(tasto)

        End If
        RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress

    End Sub

    ''' <summary>
    ''' Only the quantity column (5) is shaded Gainsboro, on every row.
    ''' </summary>
    Public Sub FormattaCellaPrezziEQta()
        Dim intR As Integer

        For intR = 0 To dgElementiArtAss.RowCount - 1
            Me.dgElementiArtAss.Rows(intR).Cells(5).Style.BackColor = Color.Gainsboro
        Next

    End Sub

    ''' <summary>
    ''' Opens the article search dialog from the search box. Down passes the current text, if any;
    ''' Enter opens it with no argument; Backspace does nothing. Numpad keys 96-105 are shifted by
    ''' 48 to the digit characters, so NumPad7 (103) gives '7'. Any other key passes its key code as
    ''' a character, so Keys.A (65) gives 'A' whatever the Shift state.
    ''' </summary>
    Private Sub txtRicerca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRicerca.KeyDown

        Select Case e.KeyCode
            Case Keys.Down
                If VerificaLunghezzaNulla.Len2(Me.txtRicerca.Text) = 0 Then
                    Call ApriDLgRicerca()
                Else
                    Call ApriDLgRicerca(txtRicerca.Text)
                End If
            Case Keys.Back 'bkspace

            Case Keys.Enter
                Call ApriDLgRicerca()

            Case 96 To 105
                Call ApriDLgRicerca(Convert.ToChar(e.KeyCode - 48))
            Case Else
                Call ApriDLgRicerca(Convert.ToChar(CInt(e.KeyCode)))

        End Select

    End Sub

    Private Sub txtRicerca_MouseClick(sender As Object, e As MouseEventArgs) Handles txtRicerca.MouseClick
        Call ApriDLgRicerca()
    End Sub


    Private Sub txtRicerca_GotFocus(sender As Object, e As EventArgs) Handles txtRicerca.GotFocus
        Call YellowColor(txtRicerca)
    End Sub

    Private Sub txtRicerca_LostFocus(sender As Object, e As EventArgs) Handles txtRicerca.LostFocus
        Call WhiteColor(txtRicerca)
    End Sub

    ''' <summary>
    ''' Opens the search dialog only when "dlgArticoli" is not already open. intElementoSel is
    ''' cleared first so that a selection left from an earlier search is not taken as the result of
    ''' this one.
    ''' </summary>
    Public Sub ApriDLgRicerca(Optional strCarattere As String = Nothing)
        Dim blnFormAperto As Boolean

        blnFormAperto = VerificaFormAperto("dlgArticoli")
        If blnFormAperto = False Then

            intElementoSel = 0

            Call VisualizzaFormDlg()

        End If

    End Sub

End Class
