Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves every grid row of the document. For each row it reads the cells into locals, writes
    ''' one detail row through SQL_RegistraDettagliDoc, and, only when _Serv_Backup_Active is on,
    ''' writes that row's warehouse movement and refreshes that article's stock and average cost at
    ''' once. Otherwise one bulk insert through procedAggMovimenti runs after the loop. It then
    ''' updates purchase prices, colour variants and sync state per row, and ends with a stock and
    ''' cost refresh whose scope depends on the shop and backup settings.
    ''' </summary>
    Sub ScriviNeiDettagli(ByVal intIDFatt As Integer)
        'inserito procedura per aggiornamento  ultimo prezzo acquisto articolo in fase di carico 30/05/2014

        Dim ArticoliNonVisibili As ArrayList = New ArrayList()

        ' VAT rate looked up from the row's VAT code, passed both to the detail row and to the
        ' per-row movement.
        Dim aliquoteIva As Decimal


        '***(valori non ancora gestiti)****
        Dim ProvviggVend As Single = 0

        ' Load flag written to the detail row. For types 10 and 15 it copies the row's flag; for
        ' type 21 it is forced False. For any other type it keeps the value from the previous row.
        Dim CaricaMag As Boolean   'campi di tabDocumenti_Dettaglio che contengono il carico e lo scarico.

        ' Quantity passed as the unloaded amount of a per-row movement. It is zero for loads and
        ' the unit-converted quantity for type 21.
        Dim QtaTanto As Decimal

        ' Receives the row's load flag for type 21 in place of CaricaMag, so that type is recorded
        ' as an unload rather than a load.
        Dim ScaricoProduzioneEstera As Boolean

        ' Document number stored on each detail row, built from the two number controls. For
        ' example "12" and "A" give "12A". It always uses txtNumDoc, even for types whose
        ' description below uses txtNumFatt.
        Dim NumeroDocumento As String = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text)


        'dichiaro tutte le variabili che si ricavano dai campi della tabella TabDOCUMENTI_Dettaglio
        '##################################################################
        Dim intIDArt As Integer
        Dim strCodiceArt As String
        Dim strArticolo As String
        Dim eCategoria As String, sottoCategoria As String, sMarca As String
        Dim strUnitaMis As String


        Dim intQuantità As Decimal
        Dim intPrzUnit As Decimal
        Dim intSconto1 As Decimal
        Dim intSconto2 As Decimal
        Dim intSconto3 As Decimal
        Dim intSconto4 As Decimal
        Dim intSconto5 As Decimal
        Dim intTotImponibile As Decimal
        Dim intTotImposta As Decimal


        Dim intIDAnnoDocumento As Integer   'anno documento
        Dim IDCategoria1 As Integer
        Dim intCodIva As Integer
        Dim intIDMagazzino As Integer
        Dim intIDTipoConto As Integer
        Dim intIDDocumentoIncluso As Integer
        Dim intIDTipoDocumentoIncluso As Integer
        Dim flCaricaMagazzino As Boolean
        Dim strSerialeLotto As String
        Dim dataScadLotto As Date?
        Dim DataProdLotto As Date?
        Dim IDTipologiaArt As Integer

        Dim strTaglia As String
        Dim strColore As String
        Dim intIDColore As Integer
        Dim intIDTaglia As Integer
        Dim intIDCentroDiCosto As Integer
        Dim DocIncluso As Integer

        Dim idchecklist As Integer
        Dim strDesckit As String
        Dim strResp As String

        Dim DataScadenza As Date?

        Dim imp As Integer
        Dim valEcoContributo As Single
        Dim sconto6 As Decimal
        Dim ImportoTotVariante As Decimal
        Dim idforn As Integer


        'imposto la data di registrazione del documento
        Dim DataRegDoc As Date = dteDataRegDoc.Text
        ''imposto la data del documento
        Dim DataDoc As String = dteDataFattura.Text
        'eseguo la trim del numero del documento
        Dim NumDoc As String = Trim(txtNumFatt.Text)


        ' Movement direction; the per-row branch and the code after the loop each set it again
        ' from intTipoDocumento.
        Dim tipoMovimento As String = "CARICO"
        ' Quantity passed as the loaded amount of a per-row movement: the row quantity for loads,
        ' zero for type 21.
        Dim QtaGiacCaricoScarico As Decimal

        'memorizzo il nome del documento
        Dim NomeDocumento As String
        'inizializzo DocIncluso a 0
        DocIncluso = 0
        'scrivo la causale del documento
        If intTipoDocumento = Enumeratore.CaricoNonFiscale Or intTipoDocumento = Enumeratore.DDT_Carico Then
            ' For types 15 and 21 the description uses txtNumDoc, e.g. "<strNomeDocumento> N° 12
            ' del <date>". It becomes the movement causale.
            NomeDocumento = strNomeDocumento & " N° " & txtNumDoc.Text & " del " & dteDataFattura.Text
        Else
            ' Every other type takes its number from txtNumFatt instead.
            NomeDocumento = strNomeDocumento & " N° " & txtNumFatt.Text & " del " & dteDataFattura.Text
        End If

        'verifico il tipo documento per l'iserimento nei dettagli
        '################## INIZIO ###################################

        'registro la riga selezionata del datagrid
        'registro il seguente documento
        Dim IDformita As Integer = intIDUtenteConnesso
        ' Set only for types other than 21, from the supplier's contact type. For type 21 it stays
        ' at its default of 0 and reaches procedAggMovimenti with that value.
        Dim IDTipoContatto As Integer
        ' Format id copied from each row into both the detail and the movement.
        Dim intIDformato As Integer

        'leggo il parametro con l'utente connesso

        'inserisco un ciclo for per la lettura del datagrid
        For righagrid As Integer = 0 To dgDettagli.RowCount - 1

            'estrpolo tutti i valoro dal datagrid

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_CodArticolo, righagrid).Value)) = 0 Then
                ' Each read follows the same rule. When VerificaLunghezzaNulla.Len2 reports zero
                ' length for the cell text, the field gets an empty string or zero. Otherwise the
                ' cell value is converted implicitly to the local's type.
                strCodiceArt = ""
            Else
                strCodiceArt = dgDettagli.Item(nCol_CodArticolo, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_categoria, righagrid).Value)) = 0 Then
                eCategoria = ""
            Else
                eCategoria = dgDettagli.Item(nCol_categoria, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item("col_SottoCategoria", righagrid).Value)) = 0 Then
                sottoCategoria = ""
            Else
                sottoCategoria = dgDettagli.Item("col_SottoCategoria", righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item("col_Marca", righagrid).Value)) = 0 Then
                sMarca = ""
            Else
                sMarca = dgDettagli.Item("col_Marca", righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_Descrizione, righagrid).Value)) = 0 Then
                strArticolo = ""
            Else
                strArticolo = dgDettagli.Item(nCol_Descrizione, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_UnitàM, righagrid).Value)) = 0 Then
                strUnitaMis = ""
            Else
                strUnitaMis = dgDettagli.Item(nCol_UnitàM, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_Quantità, righagrid).Value)) = 0 Then
                intQuantità = 0.0
            Else
                ' Row quantity; a blank cell gives 0, which is still saved as a detail row.
                intQuantità = dgDettagli.Item(nCol_Quantità, righagrid).Value
            End If

            'PrezzoUnitario
            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_PrzUnit4dec, righagrid).Value)) = 0 Then
                intPrzUnit = 0.0
            Else
                ' Unit price is read from the four-decimal column, so the saved price keeps that
                ' precision.
                intPrzUnit = dgDettagli.Item(nCol_PrzUnit4dec, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_Sconto1, righagrid).Value)) = 0 Then
                intSconto1 = 0.0
            Else
                intSconto1 = dgDettagli.Item(nCol_Sconto1, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_Sconto2, righagrid).Value)) = 0 Then
                intSconto2 = 0.0
            Else
                intSconto2 = dgDettagli.Item(nCol_Sconto2, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_Sconto3, righagrid).Value)) = 0 Then
                intSconto3 = 0.0
            Else
                intSconto3 = dgDettagli.Item(nCol_Sconto3, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item("Sconto4", righagrid).Value)) = 0 Then
                intSconto4 = 0.0
            Else
                ' The fourth and fifth discounts are addressed by column name rather than by index
                ' constant, but follow the same empty-to-zero rule.
                intSconto4 = dgDettagli.Item("Sconto4", righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item("Sconto5", righagrid).Value)) = 0 Then
                intSconto5 = 0.0
            Else
                intSconto5 = dgDettagli.Item("Sconto5", righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_TotImponibile, righagrid).Value)) = 0 Then
                intTotImponibile = 0.0
            Else
                intTotImponibile = dgDettagli.Item(nCol_TotImponibile, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_TotImposta, righagrid).Value)) = 0 Then
                intTotImposta = 0.0
            Else
                intTotImposta = dgDettagli.Item(nCol_TotImposta, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_IDarticolo, righagrid).Value)) = 0 Then
                intIDArt = 0
            Else
                intIDArt = dgDettagli.Item(nCol_IDarticolo, righagrid).Value
            End If

            '***************************************************************************************************
            ' controllo la valorizzazione della colonna e la assegno alla variabile locale corrispondente
            intIDAnnoDocumento = intAnnoDocumento

            ' Writes the form's document year back into the grid cell, overwriting whatever the
            ' row held, so the grid matches what is saved.
            dgDettagli.Item(nCol_Anno, righagrid).Value = intAnnoDocumento


            'inserito da me
            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_IDCategorie, righagrid).Value)) = 0 Then
                IDCategoria1 = 0
            Else
                IDCategoria1 = dgDettagli.Item(nCol_IDCategorie, righagrid).Value
            End If

            ' Read without the empty check used for other columns, so the cell must hold a VAT
            ' code.
            intCodIva = dgDettagli.Item(nCol_IDCodIva, righagrid).Value

            aliquoteIva = SQL_RicavaAliqIva(intCodIva)


            'inserito da me
            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item("colIDMagazzino", righagrid).Value)) = 0 Then
                intIDMagazzino = 0
            Else
                intIDMagazzino = dgDettagli.Item("colIDMagazzino", righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_IDTipoConto, righagrid).Value)) = 0 Then
                intIDTipoConto = 0
            Else
                intIDTipoConto = dgDettagli.Item(nCol_IDTipoConto, righagrid).Value
            End If

            'IDDocIncluso

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_IDDocIncluso, righagrid).Value)) = 0 Then
                intIDDocumentoIncluso = 0
            Else
                intIDDocumentoIncluso = dgDettagli.Item(nCol_IDDocIncluso, righagrid).Value
            End If

            'IDTipoDocIncluso

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_IDTipoDocIncluso, righagrid).Value)) = 0 Then
                intIDTipoDocumentoIncluso = 0
            Else
                intIDTipoDocumentoIncluso = dgDettagli.Item(nCol_IDTipoDocIncluso, righagrid).Value
            End If

            'CaricaMagazzino

            'Serve a determinare se è un articolo per conto terzi o da caricare in magazzino 
            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_CaricaMagazzino, righagrid).Value)) = 0 Then

                flCaricaMagazzino = False
            Else
                ' False means the row is not loaded into stock. It later decides CaricaMag or
                ' ScaricoProduzioneEstera and whether the article is queued for the shop refresh.
                flCaricaMagazzino = dgDettagli.Item(nCol_CaricaMagazzino, righagrid).Value
            End If

            If Not IsDBNull(dgDettagli.Item(nCol_SerialeLotto, righagrid).Value) Then
                ' A DBNull lot serial becomes Nothing, unlike taglia and colore below, which fall
                ' back to an empty string.
                strSerialeLotto = dgDettagli.Item(nCol_SerialeLotto, righagrid).Value
            Else
                strSerialeLotto = Nothing
            End If

            ' Lot expiry and production dates become nullable dates, so an empty cell is stored as
            ' no date.
            dataScadLotto = ToNullableDate(dgDettagli.Item(ncol_DataScadLotto, righagrid).Value)
            DataProdLotto = ToNullableDate(dgDettagli.Item(nCol_DataProdLotto, righagrid).Value)

            ' No due date is recorded for detail rows written here.
            DataScadenza = Nothing

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(nCol_IDTipologiaArt, righagrid).Value)) = 0 Then
                IDTipologiaArt = 0
            Else
                IDTipologiaArt = dgDettagli.Item(nCol_IDTipologiaArt, righagrid).Value
            End If

            ' The category text read from the grid is replaced by the name looked up from the
            ' category id; a missing name is stored as an empty string.
            eCategoria = SQL_RicavacategoriaXID(IDCategoria1)
            If eCategoria Is Nothing Then eCategoria = ""

            If Not (IsDBNull(dgDettagli.Item(ncol_Taglia, righagrid).Value)) Then
                strTaglia = dgDettagli.Item(ncol_Taglia, righagrid).Value
            Else
                strTaglia = ""
            End If

            If Not (IsDBNull(dgDettagli.Item(ncol_Colore, righagrid).Value)) Then
                strColore = dgDettagli.Item(ncol_Colore, righagrid).Value
            Else
                strColore = ""
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(ncol_IDTaglia, righagrid).Value)) = 0 Then
                intIDTaglia = 0
            Else
                intIDTaglia = dgDettagli.Item(ncol_IDTaglia, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(ncol_IDColore, righagrid).Value)) = 0 Then
                intIDColore = 0
            Else
                intIDColore = dgDettagli.Item(ncol_IDColore, righagrid).Value
            End If

            If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item(ncol_IDCentroDiCosto, righagrid).Value)) = 0 Then
                intIDCentroDiCosto = 0
            Else
                intIDCentroDiCosto = dgDettagli.Item(ncol_IDCentroDiCosto, righagrid).Value
            End If


            ' Checklist id, kit description and imp are reset for every row and always saved as
            ' zero or Nothing.
            idchecklist = 0

            strDesckit = Nothing

            imp = 0

            'inserisco la registrazione di valori nella tabella dei dettagli
            'inserisco i dati nella tabella

            If intTipoDocumento = 10 Or intTipoDocumento = Enumeratore.CaricoNonFiscale Then
                ' Only types 10, 15 and 21 set the two flags.
                CaricaMag = flCaricaMagazzino
                ScaricoProduzioneEstera = False
            ElseIf intTipoDocumento = Enumeratore.DDT_Carico Then
                CaricaMag = False
                ScaricoProduzioneEstera = flCaricaMagazzino
            End If


            '***********************************************************************
            'inserimento del valore sulla variabile intIDFormato
            '***********************************************************************

            If Not IsDBNull(dgDettagli.Item("colIDFormato", righagrid).Value) Then
                ' A DBNull format cell becomes 0.
                intIDformato = dgDettagli.Item("colIDFormato", righagrid).Value
            Else
                intIDformato = 0
            End If

            '*******************************************************************************************

            'inserisco i valori sul database.
            '*********************************************************************************************

            ImportoTotVariante = CalcImportXQtaESconti(intPrzUnit, 1, intSconto1, intSconto2, intSconto3, intSconto4, intSconto5)

            ' Sconto6 is always 0 here; the five grid discounts are already applied in
            ' ImportoTotVariante.
            sconto6 = 0

            If intTipoDocumento = Enumeratore.DDT_Carico Then
                If VerificaLunghezzaNulla.Len2(CStr(dgDettagli.Item("IdFornRiferimento", righagrid).Value)) <> 0 Then
                    ' For type 21 the supplier comes from each row's reference-supplier columns,
                    ' so rows may name different suppliers.
                    idforn = dgDettagli.Item("IdFornRiferimento", righagrid).Value
                Else
                    idforn = 0

                End If


                ' The reference supplier name is read as is, with no empty check.
                strResp = dgDettagli.Item("NomeFornitoreRif", righagrid).Value
            Else
                If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Or (txtIDFornitore.Text = "0") Then
                    idforn = 0
                Else
                    ' For other types every row takes the supplier from the form header. An empty
                    ' field or "0" gives no supplier and contact type 0.
                    idforn = Convert.ToInt32(txtIDFornitore.Text)
                End If

                If idforn = 0 Then
                    IDTipoContatto = 0
                Else
                    IDTipoContatto = SQL_RicavaTipoContatto(idforn)
                End If

                ' After this the detail row is saved with idforn in both supplier parameters.
                ' idforn, strResp and IDTipoContatto keep the last row's values after the loop and
                ' are what procedAggMovimenti receives.
                strResp = Trim(txtNomInModifica.Text)
            End If

            'inserimento dati nella tabella modificata dei DETTAGLI
            SQL_RegistraDettagliDoc(intIDFatt, intTipoDocumento, NumeroDocumento, strCodiceArt, strArticolo, eCategoria, strUnitaMis, aliquoteIva,
                                    intQuantità, DocIncluso, intPrzUnit, 0, intSconto1, intSconto2, intSconto3, intTotImposta, intTotImponibile,
                                    intIDArt, intCodIva, intIDAnnoDocumento, IDCategoria1, 0, ImportoTotVariante, 0, False, intIDMagazzino, intIDTipoConto,
                                    intIDDocumentoIncluso, intIDTipoDocumentoIncluso, ScaricoProduzioneEstera, CaricaMag, strSerialeLotto, dataScadLotto,
                                    IDTipologiaArt, 0, intIDTaglia, intIDColore, strTaglia, strColore, idforn, strResp, DataProdLotto,
                                    0, 0, intIDCentroDiCosto, False, valEcoContributo, 0, 0, False, False, sconto6, intSconto4, intSconto5, idforn,
                                    sMarca, sottoCategoria, idchecklist, strDesckit, DataScadenza, imp, 0, 0, 0, 0, 0, intIDformato)
            '################################################

            If _Serv_Backup_Active Then

                'verifico se l'articolo è visibile
                Dim CaricaArt As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & intIDArt & "'")


                'inserisco i valori nella tabella MovimentiMagazzino

                If intTipoDocumento = 10 Then
                    ' Inside the _Serv_Backup_Active branch each row gets its own movement. Loads
                    ' put the row quantity in the loaded amount and zero in the unloaded amount.
                    tipoMovimento = "CARICO"
                    QtaGiacCaricoScarico = intQuantità
                    QtaTanto = 0.0
                ElseIf intTipoDocumento = Enumeratore.CaricoNonFiscale Then '''''''''entrata merce
                    tipoMovimento = "CARICO"
                    QtaGiacCaricoScarico = intQuantità
                    QtaTanto = 0.0

                ElseIf intTipoDocumento = Enumeratore.DDT_Carico Then

                    ' Type 21 reverses this. The unloaded amount goes through
                    ' CalcolaQuantitaScaricoMagazzinoConConversioneUM, so articles with a unit
                    ' conversion are unloaded in the converted unit.
                    tipoMovimento = "SCARICO"
                    QtaGiacCaricoScarico = 0.0
                    QtaTanto = CalcolaQuantitaScaricoMagazzinoConConversioneUM(intIDArt, intQuantità)
                End If
                ' No separate VAT id is sent; the VAT code and rate are passed in other arguments.
                Dim IDIva As Integer = 0
                ' Holds the text of the warehouse column and is passed next to the numeric
                ' intIDMagazzino.
                Dim IDMagazzino As String = dgDettagli.Item(nCol_Magazzino, righagrid).Value
                Dim tipologiaConto As String = SQL_RicavaTipologiaConto(intIDTipoConto)

                ' The article's colBACK bit (looked up just above) chooses the writer: clUSB for
                ' flagged articles, Modulo_AggQtaDisp otherwise. Both receive the same arguments.
                If CaricaArt = True Then
                    clUSB.SQL_InserisciMovimentiInMagazzino(DataRegDoc, IDCategoria1, eCategoria, intIDArt, strCodiceArt, strArticolo, idforn, strResp, QtaGiacCaricoScarico, QtaTanto,
                                                           ImportoTotVariante, NomeDocumento, intIDAnnoDocumento, ProvviggVend, DocIncluso, intIDFatt, intTipoDocumento, IDIva, intIDMagazzino,
                                                           IDformita, intCodIva, aliquoteIva, intIDTipoConto, tipoMovimento, strSerialeLotto, dataScadLotto, IDTipologiaArt,
                                                           0, 0, 0, 0, Nothing, Nothing, 0, IDMagazzino, IDTipoContatto, tipologiaConto, 0, intIDTaglia, intIDColore,
                                                           strTaglia, strColore, idforn, strResp, DataProdLotto, False, "", intIDformato)
                    'dopo aver compilato i Dettagli devo aggiornare anche la giacenza del singolo articolo e ricalcolare
                    'il costo medio in PA.
                    clUSB.SQL_AggiornaGiacenzaPerIDArticolo(intIDArt)
                    ' Stock is refreshed before average cost, so the cost is recomputed after this
                    ' row's movement is counted.
                    clUSB.SQL_AggiornaCostoMedio(intIDArt)
                Else
                    Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(DataRegDoc, IDCategoria1, eCategoria, intIDArt, strCodiceArt, strArticolo, idforn, strResp, QtaGiacCaricoScarico, QtaTanto,
                                                           ImportoTotVariante, NomeDocumento, intIDAnnoDocumento, ProvviggVend, DocIncluso, intIDFatt, intTipoDocumento, IDIva, intIDMagazzino,
                                                           IDformita, intCodIva, aliquoteIva, intIDTipoConto, tipoMovimento, strSerialeLotto, dataScadLotto, IDTipologiaArt,
                                                           0, 0, 0, 0, Nothing, Nothing, 0, IDMagazzino, IDTipoContatto, tipologiaConto, 0, intIDTaglia, intIDColore,
                                                           strTaglia, strColore, idforn, strResp, DataProdLotto, False, "", intIDformato)
                    SQL_AggiornaGiacenzaPerIDArticolo(intIDArt)
                    ' The same stock-then-cost order is used for the non-flagged path, through the
                    ' form's own routines.
                    SQL_AggiornaCostoMedioInTabArticoli(intIDArt)
                End If

                '#################################################################
            End If
            'qui sotto eseguo la modifica sui prezzi di acquisto dell'articolo solo nel caso in cui la data modifica del documento sia piu recente di quella precedente.

            If opzAggPrzForn.Checked Then
                Dim sqlTFT As String
                ' Finds the newest supplier-invoice date among all loaded detail rows of this
                ' article, to decide whether this document is recent enough to set its last
                ' purchase price.
                sqlTFT = "SELECT  MAX(TabDocumenti.DataFattFornitore) AS MAXData FROM TabDocumenti_Dettaglio INNER JOIN TabDocumenti ON TabDocumenti_Dettaglio.IDDocumento = TabDocumenti.IDDocumento WHERE (TabDocumenti_Dettaglio.Carica = 1) AND (IDarticolo = '" & CStr(intIDArt) & "')"

                'separo il caso in cui ho ottenuto un risultato nullo.
                'nel caso in cui non abbia trovato nessun risultato significa che è il primo inserimento e quindi si entra nella condizione.

                Dim dataDocTFT As String
                Dim verificaData As Integer


                ' An empty result means the article has no loaded rows yet.
                dataDocTFT = cl.sqlScalar_str((sqlTFT))

                If Not (dataDocTFT = "") Then
                    Dim dataMaxTFT As Date = FormattaDataISO(dataDocTFT)
                    ' Compares this invoice's date with the newest loaded date. Equal or later
                    ' dates allow the update; an earlier date keeps the existing price.
                    verificaData = Date.Compare(FormattaDataISO(dteDataFattura.Text), dataMaxTFT)
                Else
                    ' With no earlier load the update always proceeds.
                    verificaData = 1
                End If

                'in questo caso devo verificare se la data dell'ultimo carico è piu recente dei documenti 
                'prececedentemente caricati. 
                'In caso sia piu recente aggiorno il prezzo di ultimo acquisto

                If verificaData <> -1 Then 'verifico se la data del documento precedentemente caricato è ANTECEDENTE ALLA DATA ATTUALE DELLA FATTURA o all'ULTIMA DATA CARICATA
                    'aggiorno il prezzo di acquisto

                    If dgDettagli.Item("colCheckListino", righagrid).Value = True Then

                        ' Only rows whose price-list check box is ticked go through
                        ' VerificaModificaPrezzo with the net unit price. The box is then cleared
                        ' so the same row does not trigger it again on a later save.
                        VerificaModificaPrezzo(intIDArt, ImportoTotVariante)
                        dgDettagli.Item("colCheckListino", righagrid).Value = False

                    End If


                    ' Saves ImportoTotVariante, the unit price net of the five discounts computed
                    ' for quantity 1, as the article's purchase price along with the raw
                    ' discounts.
                    AggiornaPrzAcquisto(intIDArt, ImportoTotVariante, strCodiceArt, strArticolo, IDCategoria1, IDTipologiaArt, intSconto1, intSconto2, intSconto3, intSconto4, intSconto5)

                End If

            End If


            ' For articles of tipology 4 a colour variant is created after the load when the
            ' article has none for this colour id.
            If IDTipologiaArt = 4 Then
                'verifico la presenza di una variante definita per l'inserimento  dell'articolo variante.

                If VerificaEsistenzaCOloreInTab(intIDArt, intIDColore) = False Then

                    InserisciVarianteColoreDopoCaricoMerce(intIDColore, intIDTaglia, intIDArt)

                End If
            End If


            'cerco gli articoli per aggiornamento movimenti articolo CARICO o SCARICO
            If _ServAttivoPrestaShop = 1 Then

                'imposto lo stato "in lavorazione" solo nel caso in cui lo stato sia = "sincronizzato" ovvero abbia già concluso la procedura di aggiornamento
                'in questo modo nel caso ci sia una variazione che avviene mentre è in corso l'aggiornamento, non ne verrà persa traccia.
                ModSQL_ARTICOLI.ReimpStatoSincrPrestaShop(intIDArt)


                'aggiungo gli articoli caricati alla lista di articoli nella sessione che accumula tutti quelli caricati.
                If flCaricaMagazzino And intIDArt <> 0 Then

                    ' The list is filled only when the shop service is active and the row is
                    ' loaded. An article on several rows is added once per row, and the list
                    ' drives the refreshes after the loop.
                    ArticoliNonVisibili.Add(intIDArt)

                End If

            End If


        Next


        '############### FINE #####################################

        If intTipoDocumento = 10 Then
            ' Sets the direction once more for the bulk insert, since the loop only sets it when
            ' the backup service is on. Other types keep its last value.
            tipoMovimento = "CARICO"
        ElseIf intTipoDocumento = Enumeratore.CaricoNonFiscale Then
            tipoMovimento = "CARICO"
        ElseIf intTipoDocumento = Enumeratore.DDT_Carico Then
            tipoMovimento = "SCARICO"

        End If

        ' Movements are inserted here only when they were not already written row by row inside
        ' the loop.
        If _Serv_Backup_Active = False Then
            'registro i movimenti di magazzino riguardanti questo documento.
            procedAggMovimenti(intIDFatt, tipoMovimento, idforn, strResp, NomeDocumento, IDformita, IDTipoContatto, DataRegDoc)

        End If

        ' The final refresh depends on two settings.
        If opzAggPrzForn.Checked = True Then
            If _ServAttivoPrestaShop = 1 Then
                ' With the shop service on, average cost and then stock are refreshed only for the
                ' queued articles; the backup flag is passed through.
                SQL_AggiornaCostoMedioArticolo(ArticoliNonVisibili, _Serv_Backup_Active)
                SQL_AggiornaGiacenzaArticolo(ArticoliNonVisibili, _Serv_Backup_Active)
            Else
                If _Serv_Backup_Active = False Then
                    ' Without the shop service, stock and average cost are refreshed for
                    ' everything, and only when the backup service is off.
                    SQL_AggiornaGiacenzaECostoMedio()
                End If
            End If
        Else
            If _ServAttivoPrestaShop = 1 Then
                ' When purchase prices are not updated, only stock is refreshed: for the queued
                ' articles with the shop service on, otherwise in full.
                SQL_AggiornaGiacenzaArticolo(ArticoliNonVisibili, _Serv_Backup_Active)
            Else
                If _Serv_Backup_Active = False Then
                    SQL_AggiornaGiacenzaTotale()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Inserts all movements of a saved document in one INSERT ... SELECT. The rows come from
    ''' TabDocumenti_Dettaglio, joined to ARTICOLI for the unloading conversion factor. Header data
    ''' such as date, counterpart, description, user, company and contact type come in as
    ''' parameters, while per-line values come from the detail columns; for type 21 the
    ''' counterpart is each row's reference supplier.
    ''' </summary>
    Sub procedAggMovimenti(ByVal intIDDOc As Integer, ByVal strTipoMovimento As String, ByVal intIDAnagrafica As Integer, ByVal strRagSocCL As String,
                           ByVal strDescrizioneDoc As String, ByVal intIDUtenteCorrente As Integer, ByVal intIDTipoContatto As Integer, ByVal dteDataOperazione As Date)

        ' Declared outside the Try so the Catch can show the statement that failed.
        Dim sql As String = ""
        Try

            Dim strNumDoc As String = Trim(txtNumFatt.Text)
            Dim dteDataDoc As Date = dteDataFattura.Value.Date
            ' Always True, so only detail rows whose load or unload column is 1 are moved.
            Dim flDaMovimentare As Boolean = True

            If DocumentoAbilitaConversioneScaricoMagazzino() AndAlso strTipoMovimento = "SCARICO" Then
                ' Runs before the query that reads ARTICOLI.ScaricoMagazzinoConConversioneUM and
                ' FattoreConversioneScarico, and only when an unload uses conversion.
                VerificaCampiConversioneScaricoMagazzino()
            End If

            Dim strCampoDaMovimentare As String = ""
            If intTipoDocumento = 10 OrElse intTipoDocumento = Enumeratore.CaricoNonFiscale Then
                ' Types 10 and 15 filter on the load column, and types 14 and 21 on the unload
                ' column.
                strCampoDaMovimentare = "D.Carica"
            ElseIf intTipoDocumento = 14 OrElse intTipoDocumento = Enumeratore.DDT_Carico Then
                strCampoDaMovimentare = "D.Scarica"
            Else
                ' Any other type throws. The Catch below shows it, and no movement is inserted.
                Throw New Exception("Tipo documento non gestito per la movimentazione: " & CStr(intTipoDocumento))
            End If

            Dim strCaricato As String
            Dim strScaricato As String

            If strTipoMovimento = "SCARICO" Then
                strCaricato = "0"
                If DocumentoAbilitaConversioneScaricoMagazzino() Then
                    ' With conversion enabled, an article flagged for conversion with a positive
                    ' factor is unloaded at quantity times factor. For example, 3 with factor 12
                    ' gives 36, while a zero or null factor leaves 3.
                    strScaricato = "CASE WHEN ISNULL(A.ScaricoMagazzinoConConversioneUM, 0) = 1 AND ISNULL(A.FattoreConversioneScarico, 0) > 0 THEN D.Quantità * A.FattoreConversioneScarico ELSE D.Quantità END"
                Else
                    strScaricato = "D.Quantità"
                End If
            Else
                strCaricato = "D.Quantità"
                ' A load fills Caricato with the row quantity and leaves Scaricato at 0; an unload
                ' does the reverse.
                strScaricato = "0"
            End If

            ' Expiry and production dates below the lowest SQL Server datetime value are stored as
            ' NULL, so out-of-range values never reach the insert.
            Dim strScadenza = "CASE WHEN D.Scadenza IS NULL THEN NULL WHEN D.Scadenza < CONVERT(datetime, '17530101', 112) THEN NULL ELSE D.Scadenza END"
            Dim strDataProd = "CASE WHEN D.DataProduzioneLotto IS NULL THEN NULL WHEN D.DataProduzioneLotto < CONVERT(datetime, '17530101', 112) THEN NULL ELSE D.DataProduzioneLotto END"

            ' Unit price plus VAT is PrezzoAcquisto × (1 + rate/100): price 10 at 22 gives 12.20.
            ' The total with VAT is taxable plus tax, so 100 + 22 gives 122. Warehouse name and
            ' account tipology come from subqueries. Rows without an article id and rows of
            ' tipology 5 are skipped.
            sql = "" &
                "INSERT INTO MovimentazioneArticoli " &
                "([DataOperazione],[IDcategorie],[categoria],[IDArticolo],[CodiceArticolo],[Descrizione],[IDAnagrafica],[RagSociale_DescNominativo],[Caricato],[Scaricato],[PrezzoUnitario],[IDRegistro],[Causale],[AnnoDocumento],[percRicarico],[IDListino],[IDDocumento],[IDTipoDoc],[IDMagazzino],[IDArtAssemblato],[IDUtente],[IDAliqIva],[AliqIva],[IDAzienda],[TipoContatto],[QtaInArrivo],[PrzUnitarioIvato],[ImportoTotale],[ImportoTotIvato],[EcoContributo],[Sconto1],[Sconto2],[Sconto3],[Sconto4],[Sconto5],[IDDettDoc],[Magazzino],[IDTipoConto],[TipologiaConto],[TipoMovimento],[SerialeLotto],[Scadenza],[IDTipologiaArticolo],[DataFattFornitore],[NumFattFornitore],[IDTaglia],[Taglia],[IDColore],[Colore],[IdFornitoreRiferimento],[NomeFornitoreRiferimento],[DataProduzioneLotto],[Reso],[InVisione],[OperazioneArtInVisione],[TotImponibileRicavo],[IDFormato]) " &
                "SELECT " &
                  "@DataOperazione, " &
                  "D.IDcategorie, " &
                  "D.categoria, " &
                  "D.IDArticolo, " &
                  "D.CodiceArticolo, " &
                  "D.Descrizione, " &
                  If(intTipoDocumento = Enumeratore.DDT_Carico, "ISNULL(D.IdFornitoreRiferimento, 0), ", "@IDAnagrafica, ") &
                  If(intTipoDocumento = Enumeratore.DDT_Carico, "ISNULL(D.NomeFornitoreRiferimento, ''), ", "@RagSocCL, ") &
                  strCaricato & ", " &
                  strScaricato & ", " &
                  "D.PrezzoAcquisto, " &
                  "0, " &
                  "@Causale, " &
                  "D.AnnoDocumento, " &
                  "D.percRicarico, " &
                  "D.Listino, " &
                  "D.IDDocumento, " &
                  "D.IDTipoDocumento, " &
                  "D.IDMagazzino, " &
                  "0, " &
                  "@IDUtente, " &
                  "D.IDCodiceIva, " &
                  "D.AliquotaIVA, " &
                  "@IDAzienda, " &
                  "@TipoContatto, " &
                  "0, " &
                  "D.PrezzoAcquisto + ((D.PrezzoAcquisto * D.AliquotaIva) / 100), " &
                  "D.TotaleImponibile, " &
                  "D.TotaleImponibile + D.TotaleImposta, " &
                  "D.EcoContributo, " &
                  "D.Sconto1, " &
                  "D.Sconto2, " &
                  "D.Sconto3, " &
                  "D.Sconto4, " &
                  "D.Sconto5, " &
                  "D.IDRiga, " &
                  "(SELECT M.Magazzino FROM TabMagazzini M WHERE M.IDMagazzino = D.IDMagazzino), " &
                  "D.IDTipoConto, " &
                  "(SELECT TC.Tipologia FROM Tab_TipoConto TC WHERE TC.IDTipoConto = D.IDTipoConto), " &
                  "@TipoMovimento, " &
                  "D.SerialeLotto, " &
                  strScadenza & ", " &
                  "D.IDTipologiaArticolo, " &
                  "@DataFattFornitore, " &
                  "@NumFattFornitore, " &
                  "D.IDTaglia, " &
                  "D.Taglia, " &
                  "D.IDColore, " &
                  "D.Colore, " &
                  "D.IdFornitoreRiferimento, " &
                  "D.NomeFornitoreRiferimento, " &
                  strDataProd & ", " &
                  "D.Reso, " &
                  "D.InVisione, " &
                  "D.OperazioneArtInVisione, " &
                  "D.TotImponibileRicavo, " &
                  "D.IDFormato " &
                "FROM TabDocumenti_Dettaglio D " &
                "LEFT JOIN ARTICOLI A ON A.IDArticolo = D.IDArticolo " &
                "WHERE D.IDDocumento = @IDDocumento " &
                "AND " & strCampoDaMovimentare & " = @Movimenta " &
                "AND D.IDArticolo <> 0 " &
                "AND D.IDTipologiaArticolo <> 5"

            ' The Using blocks close the connection and dispose the command even when the insert
            ' fails.
            Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Using cm As New SqlClient.SqlCommand(sql, cn)
                    ' The operation date is the registration date from the caller, reduced to its
                    ' date part.
                    cm.Parameters.Add("@DataOperazione", SqlDbType.DateTime).Value = dteDataOperazione.Date
                    cm.Parameters.Add("@IDAnagrafica", SqlDbType.Int).Value = intIDAnagrafica
                    ' Nothing strings are sent as empty text instead of NULL.
                    cm.Parameters.Add("@RagSocCL", SqlDbType.NVarChar).Value = If(strRagSocCL, "")
                    cm.Parameters.Add("@Causale", SqlDbType.NVarChar).Value = If(strDescrizioneDoc, "")
                    cm.Parameters.Add("@IDUtente", SqlDbType.Int).Value = intIDUtenteCorrente
                    cm.Parameters.Add("@IDAzienda", SqlDbType.Int).Value = intIDAziendaCorrente
                    cm.Parameters.Add("@TipoContatto", SqlDbType.Int).Value = intIDTipoContatto
                    cm.Parameters.Add("@TipoMovimento", SqlDbType.NVarChar).Value = If(strTipoMovimento, "")
                    ' The supplier-invoice date and number always come from dteDataFattura and
                    ' txtNumFatt, whatever the document type.
                    cm.Parameters.Add("@DataFattFornitore", SqlDbType.DateTime).Value = dteDataDoc
                    cm.Parameters.Add("@NumFattFornitore", SqlDbType.NVarChar).Value = If(strNumDoc, "")
                    cm.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDOc
                    cm.Parameters.Add("@Movimenta", SqlDbType.Bit).Value = flDaMovimentare
                    cn.Open()
                    ' One statement inserts every qualifying row, so it either adds all of them or
                    ' none.
                    cm.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' The error message includes the SQL text. The exception is logged and not rethrown,
            ' so ScriviNeiDettagli goes on to its stock refresh even when no movement was written.
            Windows.Forms.MessageBox.Show("Errore procedAggMovimenti" & vbCrLf & ex.Message &
                                          vbCrLf & vbCrLf & "SQL:" & vbCrLf & sql,
                                          "Errore procedAggMovimenti", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            LogErrore(ex)
        End Try
    End Sub

End Class
