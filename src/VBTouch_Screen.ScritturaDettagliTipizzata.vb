Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves every line of dgDettagli for document intIDDoc. For each row it converts each cell to
    ''' a typed local using blank-to-default rules and uses the return column to decide whether the
    ''' row books a CARICO movement. It then registers the detail with SQL_RegistraDettagliDoc and,
    ''' only when the backup service is active and its drive is gone, books a SCARICO as well. After
    ''' the loop, with the backup service inactive it runs procedAggMovimenti, a stock refresh and
    ''' the negative-quantity reset; with the service active it only refreshes queued articles, and
    ''' only when online-shop sync is on.
    ''' </summary>
    Sub ScriviNeiDettagli_(ByVal intIDDoc As Integer,
                           ByVal intIDTipoDoc As Integer)  'Scrive i dettagli del buono vuoto se non presenti i movimenti magazzino
        ' Backup helper queried on every row and again after the loop. When its service is active
        ' and its drive is gone, movements go through it or through Modulo_AggQtaDisp depending on
        ' the article's colBACK bit, and after the loop only its own per-article refresh runs.
        Dim cl As New CL_USB_BACKUP

        '---------------------------------------
        'BLOCCHETTO AGGIUNTO PER PRESTASHOP 

        'creo una variabile in cui inserirò tutti gli idarticolo dei record che inserisco o che modifico
        Dim arrIDArtInAgg As New ArrayList


        '---------------------------------------

        Dim datDataDoc As Date = DataDoc.Text

        ' Set together on each row from the return flag and stored with the detail: a return gives
        ' resoMg True and ScaricaMagazzino False, and a sale the reverse.
        Dim ScaricaMagazzino As Boolean
        Dim resoMg As Boolean
        Dim strCodArticolo As String
        Dim strCategoria As String
        Dim strSottoCategoria As String
        Dim strMarca As String
        Dim strDescrizione As String
        Dim strUnitàM As String
        ' Decimal despite the prefix. For return rows it is negated in place, so every later step
        ' for that row, including the detail record, sees the signed value.
        Dim dblQuantità As Decimal
        Dim intListino As Integer
        Dim dblPrzUnit4dec As Decimal
        Dim dblSconto1 As Decimal
        Dim dblSconto2 As Decimal
        Dim dblSconto3 As Decimal
        Dim Sconto4 As Decimal
        Dim Sconto5 As Decimal
        Dim dblTotImponibile As Decimal
        Dim dblTotImposta As Decimal
        Dim IDArticolo As Integer
        Dim AnnataArt As Integer
        Dim IDcategoria As Integer
        Dim IDCodIva As Integer
        Dim FND_AliquoteIva As Decimal

        Dim intProvvigione As Decimal
        Dim dblpercentRicarIVA As Decimal
        Dim curPrezzoAcquisto As Decimal
        Dim RitenutaAcconto As Boolean
        Dim intMagazzino As Integer
        Dim intTipoConto As Integer
        Dim intIDDocIncluso As Integer
        Dim intIDTipoDocIncluso As Integer
        Dim ScaricaMagazzinoDoc As Boolean
        Dim IDtipologiaArticolo As Integer
        Dim NumRegpart As Integer
        Dim SerialeLotto As String
        Dim DataScadLotto As String
        Dim DataProdLotto As String
        Dim taglia As String
        Dim colore As String
        Dim IDTaglia As Integer
        Dim IDcolore As Integer


        ' Holds the quantity captured before any return negation and stored with the detail, so a
        ' returned 3 is registered with quantity -3 but with this value still 3.
        Dim dblQtaCaricata As Decimal

        Dim dblQtaCarCommessa As Decimal

        Dim IDRiga As Integer

        '---------------------------------------------

        Dim RiferimPadre As Single

        Dim IDColI As Integer
        Dim ColI As String
        Dim data_ord_forn As String
        Dim ColIdFornRif As Integer
        Dim ColNomeFornRif As String
        Dim intCodProduzione As Integer

        Dim intIDBuono As Integer
        Dim IDFormato As Integer

        ' Row ID read from the grid's "IDRiga" column on every row. It is overwritten with 0 for
        ' return rows, and because it is re-read per row the reset never carries into the next
        ' row.
        Dim intIDRiga As Integer
        Dim intNPos As Integer
        Dim Magazzino As String

        ' The article's colBACK bit. It only matters when the backup service is active and its
        ' drive is gone.
        Dim ColBACK As Boolean
        Dim flagGestLotti As Boolean

        ' Integer quantities for the movement calls. Assigning the Decimal quantity rounds to the
        ' nearest integer with ties to even, so 2.5 becomes 2 and 3.5 becomes 4.
        Dim Qcaric As Integer
        Dim Qscaric As Integer
        Dim curTotImponibileRicavo As Decimal
        'FINE VARIABILI PER BACKUP USB....................


        '---------------------------------------

        Dim IDTipoContatto As Integer

        ' Initially built for sale rows. The return branch rebuilds it with " (RESO) " for that
        ' row's movements, and it is built again at the end of every row, so procedAggMovimenti
        ' receives the document's own wording.
        Dim strDescrizioneTipoDoc As String

        ' Looked up from intTipoConto for every row and passed to every movement call, the
        ' SCARICO calls included.
        Dim strTipologiaConto As String
        Dim intIDCliente As Integer
        Dim strNomeCliente As String
        Dim strNumDoc As String

        Dim intPos As Integer

        strNomeCliente = Trim(txtCliente.Text)

        ' Produces, for example, strDescrizioneDoc & " N° 15/A del " & the date text, with number
        ' parts trimmed and no separator added between them.
        strDescrizioneTipoDoc = strDescrizioneDoc _
            & " N° " & Trim(txtNumDoc.Text) _
            & Trim(txtNumerazAnno.Text) _
            & Trim(cmbNr2.Text) _
            & " del " & DataDoc.Text


        Dim IDUtenteDoc As Integer

        ' User recorded on every movement and passed to procedAggMovimenti, taken from the global
        ' intIDUtenteConnesso at save time.
        IDUtenteDoc = intIDUtenteConnesso

        ' Any text other than blank or "0" goes through Convert.ToInt32, which throws on
        ' non-numeric text such as "12a", so the field must hold digits only.
        If Len2(txtIDCliente.Text) = 0 Or txtIDCliente.Text = "0" Then
            intIDCliente = 0
        Else
            intIDCliente = Convert.ToInt32(txtIDCliente.Text)
        End If

        ' A real customer's contact type is looked up once for the whole document and passed to
        ' every movement and to procedAggMovimenti; with no customer it stays 0.
        If intIDCliente = 0 Then
            IDTipoContatto = 0
        Else

            IDTipoContatto = SQL_RicavaTipoContatto(intIDCliente)

        End If


        ' Document number stored with each detail record: the three trimmed texts joined directly,
        ' so "15", "/A" and "" give "15/A".
        strNumDoc = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)

        '--------------------------------------------------------------------------------
        'Cerco in dgDettagli elenco buoni anziche in by reference con Form...


        Dim RigaIniziale As Integer = 0


        ' Walks the grid by index from 0 to RowCount - 1. An empty grid skips the loop, but the
        ' post-loop stock refresh still runs. RigaIniziale is advanced near the end of the body,
        ' so any new Continue Do must advance it first or the loop never ends.
        Do While RigaIniziale <> dgDettagli.RowCount
            '----------------------------------------------------------------------
            'MODIFICA DEL 06-10-2012


            If Len2(dgDettagli.Item(nCol_CodArticolo, RigaIniziale).Value) = 0 Then
                ' Len2 is zero for a blank cell. Strings then default to "", numbers to 0 and
                ' flags to False, and the reads below follow this pattern unless noted.
                strCodArticolo = ""
            Else
                strCodArticolo = dgDettagli.Item(nCol_CodArticolo, RigaIniziale).Value
            End If

            ' Read by column Name rather than by index, like the other string-keyed reads below,
            ' so the column's Name property must match exactly.
            If Len2(dgDettagli.Item("col_SottoCategoria",
                                      RigaIniziale).Value) = 0 Then
                strSottoCategoria = ""
            Else
                strSottoCategoria = dgDettagli.Item("col_SottoCategoria",
                                                    RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item("col_Marca",
                                      RigaIniziale).Value) = 0 Then
                strMarca = ""
            Else
                strMarca = dgDettagli.Item("col_Marca",
                                                                   RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_Descrizione,
                                      RigaIniziale).Value) = 0 Then

                strDescrizione = ""
            Else
                strDescrizione = dgDettagli.Item(nCol_Descrizione,
                                                      RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_categoria,
                                      RigaIniziale).Value) = 0 Then
                strCategoria = ""
            Else
                strCategoria = dgDettagli.Item(nCol_categoria,
                                                 RigaIniziale).Value
            End If
            If Len2(dgDettagli.Item(nCol_UnitàM,
                                      RigaIniziale).Value) = 0 Then
                strUnitàM = ""
            Else
                strUnitàM = dgDettagli.Item(nCol_UnitàM,
                                                 RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_Quantità,
                                      RigaIniziale).Value) = 0 Then
                dblQuantità = 0
            Else
                ' The cell value is converted implicitly to Decimal, and a non-numeric value
                ' throws InvalidCastException and ends the save at this row.
                dblQuantità = dgDettagli.Item(nCol_Quantità,
                                                   RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_Listino,
                                      RigaIniziale).Value) = 0 Then

                ' A blank price-list cell means list 1, not 0, and this number goes to both the
                ' movement and the detail record.
                intListino = 1
            Else
                intListino = dgDettagli.Item(nCol_Listino,
                                                  RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_PrzUnit4dec,
                                      RigaIniziale).Value) = 0 Then
                dblPrzUnit4dec = 0
            Else
                dblPrzUnit4dec = dgDettagli.Item(nCol_PrzUnit4dec,
                                                      RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_Sconto1,
                                      RigaIniziale).Value) = 0 Then
                dblSconto1 = 0
            Else
                dblSconto1 = dgDettagli.Item(nCol_Sconto1,
                                                  RigaIniziale).Value
            End If
            If Len2(dgDettagli.Item(nCol_Sconto2,
                                      RigaIniziale).Value) = 0 Then
                dblSconto2 = 0
            Else
                dblSconto2 = dgDettagli.Item(nCol_Sconto2,
                                                  RigaIniziale).Value
            End If
            If Len2(dgDettagli.Item(nCol_Sconto3,
                                      RigaIniziale).Value) = 0 Then
                dblSconto3 = 0
            Else
                dblSconto3 = dgDettagli.Item(nCol_Sconto3,
                                                  RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item("Sconto4",
                                      RigaIniziale).Value) = 0 Then
                Sconto4 = 0
            Else
                Sconto4 = dgDettagli.Item("Sconto4",
                                               RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item("Sconto5",
                                      RigaIniziale).Value) = 0 Then
                Sconto5 = 0
            Else
                Sconto5 = dgDettagli.Item("Sconto5",
                                               RigaIniziale).Value
            End If
            If Len2(dgDettagli.Item(nCol_TotImponibile,
                                      RigaIniziale).Value) = 0 Then
                dblTotImponibile = 0
            Else
                ' Row totals are taken from the grid as already computed there; nothing in this
                ' routine recalculates them from price, quantity or discounts.
                dblTotImponibile = dgDettagli.Item(nCol_TotImponibile,
                                                        RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_TotImposta,
                                      RigaIniziale).Value) = 0 Then
                dblTotImposta = 0
            Else
                dblTotImposta = dgDettagli.Item(nCol_TotImposta,
                                                     RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_IDarticolo,
                                      RigaIniziale).Value) = 0 Then
                ' A blank article ID becomes 0. Such rows are still registered and still used in
                ' the colBACK query, but they are left out of the online-shop queue.
                IDArticolo = 0
            Else
                IDArticolo = dgDettagli.Item(nCol_IDarticolo,
                                                  RigaIniziale).Value
            End If
            '---------------------------------
            AnnataArt = dgDettagli.Item(nCol_Anno,
                                         RigaIniziale).Value


            If Len2(dgDettagli.Item(nCol_IDCategorie,
                                      RigaIniziale).Value) = 0 Then
                IDcategoria = 0
            Else
                IDcategoria = dgDettagli.Item(nCol_IDCategorie,
                                                   RigaIniziale).Value
            End If

            IDCodIva = dgDettagli.Item(nCol_IDCodIva,
                                            RigaIniziale).Value  'Cod Id iva
            ' One SQL_RicavaAliqIva call per row; both the VAT code ID and its rate are stored
            ' with the movement and the detail.
            FND_AliquoteIva = SQL_RicavaAliqIva(IDCodIva)


            If Len2(dgDettagli.Item(nCol_Provv,
                                      RigaIniziale).Value) = 0 Then
                intProvvigione = 0
            Else
                intProvvigione = dgDettagli.Item(nCol_Provv,
                                                      RigaIniziale).Value
            End If


            If Len2(dgDettagli.Item(nCol_percentRic,
                                      RigaIniziale).Value) = 0 Then
                dblpercentRicarIVA = 0
            Else
                dblpercentRicarIVA = dgDettagli.Item(nCol_percentRic,
                                                          RigaIniziale).Value
            End If


            If Len2(dgDettagli.Item(nCol_prezzoAcquisto,
                                      RigaIniziale).Value) = 0 Then
                curPrezzoAcquisto = 0
            Else
                curPrezzoAcquisto = dgDettagli.Item(nCol_prezzoAcquisto,
                                                         RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_CalcRitAcconto,
                                      RigaIniziale).Value) = 0 Then
                RitenutaAcconto = False
            Else
                RitenutaAcconto = dgDettagli.Item(nCol_CalcRitAcconto,
                                                       RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item("colIDMagazzino",
                                      RigaIniziale).Value) = 0 Then
                ' intMagazzino comes from the "colIDMagazzino" column, whereas Magazzino further
                ' down is the nCol_Magazzino text, and the movement calls receive both.
                intMagazzino = 0
            Else
                intMagazzino = dgDettagli.Item("colIDMagazzino",
                                                    RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_IDTipoConto,
                                      RigaIniziale).Value) = 0 Then
                intTipoConto = 0
            Else
                intTipoConto = dgDettagli.Item(nCol_IDTipoConto,
                                                    RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_IDDocIncluso,
                                      RigaIniziale).Value) = 0 Then
                intIDDocIncluso = 0
            Else
                intIDDocIncluso = dgDettagli.Item(nCol_IDDocIncluso,
                                                       RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_IDTipoDocIncluso,
                                      RigaIniziale).Value) = 0 Then
                intIDTipoDocIncluso = 0
            Else
                intIDTipoDocIncluso = dgDettagli.Item(nCol_IDTipoDocIncluso,
                                                           RigaIniziale).Value
            End If

            If Len2(dgDettagli.Item(nCol_ScaricaMagazzino,
                                      RigaIniziale).Value) = 0 Then
                ScaricaMagazzinoDoc = False
            Else
                ScaricaMagazzinoDoc = dgDettagli.Item(nCol_ScaricaMagazzino,
                                                           RigaIniziale).Value
            End If

            ' Lot strings are later converted with ToNullableDate (a missing one gives no date) and
            ' passed to both the movement and the detail record.
            If Not IsDBNull(dgDettagli.Item(ncol_SerialeLotto,
                                             RigaIniziale).Value) Then
                SerialeLotto = dgDettagli.Item(ncol_SerialeLotto,
                                                      RigaIniziale).Value
            Else
                SerialeLotto = ""
            End If

            If Not IsDBNull(dgDettagli.Item(ncol_DataScadLotto,
                                             RigaIniziale).Value) Then
                DataScadLotto = dgDettagli.Item(ncol_DataScadLotto,
                                                     RigaIniziale).Value
            Else
                DataScadLotto = Nothing
            End If

            If Not IsDBNull(dgDettagli.Item(nCol_DataProdLotto,
                                             RigaIniziale).Value) Then
                DataProdLotto = dgDettagli.Item(nCol_DataProdLotto,
                                                     RigaIniziale).Value
            Else
                ' Like the expiry string, a null production date becomes Nothing rather than "".
                DataProdLotto = Nothing
            End If


            ''''''''FORNITORE RIF
            If Len2(dgDettagli.Item(ncol_IdFornRif,
                                      RigaIniziale).Value) <> 0 Then

                ' The ID defaults to 0 when blank, while ColNomeFornRif below is copied from its
                ' cell directly.
                ColIdFornRif = dgDettagli.Item(ncol_IdFornRif,
                                                    RigaIniziale).Value
            Else
                ColIdFornRif = 0
            End If

            ColNomeFornRif = dgDettagli.Item(ncol_NomeFornRif,
                                                  RigaIniziale).Value
            ''''''''FORNITORE RIF

            If Len2(dgDettagli.Item("colCodProduzione",
                                       RigaIniziale).Value) <> 0 Then

                intCodProduzione = dgDettagli.Item("colCodProduzione",
                                                        RigaIniziale).Value
            Else
                intCodProduzione = 0
            End If

            If Len2(dgDettagli.Item(ncol_IDTipologiaArt,
                                      RigaIniziale).Value) = 0 Then
                IDtipologiaArticolo = 0
            Else
                IDtipologiaArticolo = dgDettagli.Item(ncol_IDTipologiaArt,
                                                           RigaIniziale).Value
            End If

            If Not IsDBNull(dgDettagli.Item(ncol_NumReparto,
                                             RigaIniziale).Value) Then
                NumRegpart = dgDettagli.Item(ncol_NumReparto,
                                                  RigaIniziale).Value
            Else
                NumRegpart = 0
            End If

            If Not IsDBNull(dgDettagli.Item(ncol_Taglia,
                                             RigaIniziale).Value) Then
                taglia = dgDettagli.Item(ncol_Taglia,
                                              RigaIniziale).Value
            Else
                taglia = ""
            End If

            If Not IsDBNull(dgDettagli.Item(ncol_Colore,
                                             RigaIniziale).Value) Then
                colore = dgDettagli.Item(ncol_Colore,
                                              RigaIniziale).Value
            Else
                colore = ""
            End If

            If Len2(dgDettagli.Item(ncol_IDTaglia,
                                      RigaIniziale).Value) = 0 Then
                IDTaglia = 0
            Else
                IDTaglia = dgDettagli.Item(ncol_IDTaglia,
                                                RigaIniziale).Value
            End If


            If Len2(dgDettagli.Item(ncol_IDColore,
                                      RigaIniziale).Value) = 0 Then
                IDcolore = 0
            Else
                IDcolore = dgDettagli.Item(ncol_IDColore,
                                                RigaIniziale).Value
            End If

            ' Per-row values not taken from the grid. dblQtaCaricata keeps the quantity before any
            ' return negation, while dblQtaCarCommessa, IDRiga, IDColI, ColI and data_ord_forn are
            ' reset so nothing carries over. This IDRiga is a local that is always 0 and is
            ' distinct from intIDRiga.
            dblQtaCaricata = dblQuantità
            dblQtaCarCommessa = 0
            IDRiga = 0

            IDColI = 0

            ColI = Nothing
            data_ord_forn = Nothing

            ' intIDBuono, IDFormato, intIDRiga and intNPos are checked only for database null and
            ' otherwise converted from the cell as-is.
            If Not IsDBNull(dgDettagli.Item("colIDBuono",
                                             RigaIniziale).Value) Then
                intIDBuono = dgDettagli.Item("colIDBuono",
                                                  RigaIniziale).Value

            Else
                intIDBuono = 0
            End If

            If Not IsDBNull(dgDettagli.Item("colIDFormato",
                                             RigaIniziale).Value) Then
                IDFormato = dgDettagli.Item("colIDFormato",
                                                 RigaIniziale).Value

            Else
                IDFormato = 0
            End If

            If Not IsDBNull(dgDettagli.Item("IDRiga",
                                             RigaIniziale).Value) Then
                intIDRiga = dgDettagli.Item("IDRiga",
                                                 RigaIniziale).Value
            Else
                intIDRiga = 0
            End If

            If Not IsDBNull(dgDettagli.Item("Col_nPos",
                                             RigaIniziale).Value) Then
                intNPos = dgDettagli.Item("Col_nPos",
                                               RigaIniziale).Value
            Else
                intNPos = 0
            End If

            ' Warehouse text from nCol_Magazzino, copied with no null or blank check.
            Magazzino = dgDettagli.Item(nCol_Magazzino,
                                         RigaIniziale).Value

            ' The position passed to every movement call is always 0 in this routine.
            intPos = 0

            ' One query per row for the article's colBACK bit. It only steers which helper books a
            ' movement when the backup service is active and its drive is gone, and otherwise has
            ' no effect.
            ColBACK = VariabiliGlobali.cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & (CStr(IDArticolo)) & "'")
            ' A True return flag turns the row into a stock load. For a grid quantity of 3,
            ' dblQuantità becomes -3, Qcaric -3 and Qscaric 0, and the detail record below also
            ' receives -3.
            If dgDettagli(ncol_reso, RigaIniziale).Value = True Then
                resoMg = True
                ScaricaMagazzino = False
                dblQuantità = dblQuantità * (-1)
                Qcaric = dblQuantità
                Qscaric = 0

                Call SQL_RicavaNomeMagazzino(intMagazzino)
                ' Looked up here for returns and in the sale branch for sales, and the same
                ' variable is passed to the SCARICO calls further down.
                strTipologiaConto = SQL_RicavaTipologiaConto(intTipoConto)
                ' Lot handling is switched on for the return's movement and its detail record;
                ' sale rows pass False.
                flagGestLotti = True
                ' This reset makes return rows reach SQL_RegistraDettagliDoc with row ID 0.
                intIDRiga = 0 'impostato per evitare inserimento ID Riga padre noel movimento magazz. per il reso 28-11-2013
                ' Produces, for example, strDescrizioneDoc & " (RESO)  N° 15/A del " & the date
                ' text, with a double space because both pieces carry their own spaces.
                strDescrizioneTipoDoc = strDescrizioneDoc & " (RESO) " & " N° " & Trim(txtNumDoc.Text) _
                                & Trim(txtNumerazAnno.Text) _
                                & Trim(cmbNr2.Text) _
                                & " del " & DataDoc.Text


                ' With the backup service active, a return is booked only when its drive is gone,
                ' so while the drive is still present no CARICO is written for the row. With the
                ' service inactive, the Else branch books it through Modulo_AggQtaDisp.
                If cl.USB_Serv_Backup_Active Then
                    If cl.USB_Drive_Backup_IsGone Then

                        strTipologiaConto = SQL_RicavaTipologiaConto(intTipoConto)

                        ' colBACK True sends the CARICO through the backup helper and refreshes
                        ' that article's stock at once; False books it through Modulo_AggQtaDisp
                        ' with no immediate refresh.
                        If ColBACK Then 'servizio modifica valorizzazio giacenze per articoli servizio-lavoro


                            ' The five movement calls share one positional argument layout and
                            ' differ only in the helper, the "CARICO"/"SCARICO" literal and the
                            ' lot flag, so a change to one call should be mirrored in the others.
                            cl.SQL_InserisciMovimentiInMagazzino(datDataDoc,
                                                                  IDcategoria,
                                                                  strCategoria,
                                                                  IDArticolo,
                                                                  strCodArticolo,
                                                                  strDescrizione,
                                                                  intIDCliente,
                                                                  strNomeCliente,
                                                                  Qcaric,
                                                                  Qscaric,
                                                                  curPrezzoAcquisto,
                                                                  strDescrizioneTipoDoc,
                                                                  AnnataArt,
                                                                  dblpercentRicarIVA,
                                                                  intListino,
                                                                  intIDDoc,
                                                                  intTipoDocumento,
                                                                  intPos,
                                                                  intMagazzino,
                                                                  IDUtenteDoc,
                                                                  IDCodIva,
                                                                  FND_AliquoteIva,
                                                                  intTipoConto,
                                                                  "CARICO",
                                                                  SerialeLotto,
                                                                  ToNullableDate(DataScadLotto),
                                                                  IDtipologiaArticolo,
                                                                  CSng(dblSconto1),
                                                                  CSng(dblSconto2),
                                                                  CSng(dblSconto3),
                                                                  0, Nothing, Nothing, 0, Magazzino, IDTipoContatto, strTipologiaConto, 0, IDTaglia, IDcolore, taglia, colore, ColIdFornRif, ColNomeFornRif, ToNullableDate(DataProdLotto), flagGestLotti, "", IDFormato)

                            Call cl.SQL_AggiornaGiacenzaPerIDArticolo(IDArticolo)

                        Else

                            Call Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(datDataDoc,
                                                                  IDcategoria,
                                                                  strCategoria,
                                                                  IDArticolo,
                                                                  strCodArticolo,
                                                                  strDescrizione,
                                                                  intIDCliente,
                                                                  strNomeCliente,
                                                                  Qcaric,
                                                                  Qscaric,
                                                                  curPrezzoAcquisto,
                                                                  strDescrizioneTipoDoc,
                                                                  AnnataArt,
                                                                  dblpercentRicarIVA,
                                                                  intListino,
                                                                  intIDDoc,
                                                                  intTipoDocumento,
                                                                  intPos,
                                                                  intMagazzino,
                                                                  IDUtenteDoc,
                                                                  IDCodIva,
                                                                  FND_AliquoteIva,
                                                                  intTipoConto,
                                                                  "CARICO",
                                                                  SerialeLotto,
                                                                  ToNullableDate(DataScadLotto),
                                                                  IDtipologiaArticolo,
                                                                  CSng(dblSconto1),
                                                                  CSng(dblSconto2),
                                                                  CSng(dblSconto3),
                                                                  0, Nothing, Nothing, 0, Magazzino, IDTipoContatto, strTipologiaConto, 0, IDTaglia, IDcolore, taglia, colore, ColIdFornRif, ColNomeFornRif, ToNullableDate(DataProdLotto), flagGestLotti, "", IDFormato)
                        End If
                    End If
                Else
                    ' Backup service inactive: the return's CARICO is booked directly through
                    ' Modulo_AggQtaDisp.
                    Call Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(datDataDoc,
                                                                  IDcategoria,
                                                                  strCategoria,
                                                                  IDArticolo,
                                                                  strCodArticolo,
                                                                  strDescrizione,
                                                                  intIDCliente,
                                                                  strNomeCliente,
                                                                  Qcaric,
                                                                  Qscaric,
                                                                  curPrezzoAcquisto,
                                                                  strDescrizioneTipoDoc,
                                                                  AnnataArt,
                                                                  dblpercentRicarIVA,
                                                                  intListino,
                                                                  intIDDoc,
                                                                  intTipoDocumento,
                                                                  intPos,
                                                                  intMagazzino,
                                                                  IDUtenteDoc,
                                                                  IDCodIva,
                                                                  FND_AliquoteIva,
                                                                  intTipoConto,
                                                                  "CARICO",
                                                                  SerialeLotto,
                                                                  ToNullableDate(DataScadLotto),
                                                                  IDtipologiaArticolo,
                                                                  CSng(dblSconto1),
                                                                  CSng(dblSconto2),
                                                                  CSng(dblSconto3),
                                                                  0, Nothing, Nothing, 0, Magazzino, IDTipoContatto, strTipologiaConto, 0, IDTaglia, IDcolore, taglia, colore, ColIdFornRif, ColNomeFornRif, ToNullableDate(DataProdLotto), flagGestLotti, "", IDFormato)
                End If

            Else
                ' Sale row: it is flagged to unload stock, keeps a positive quantity and sets it
                ' as Qscaric. No movement is booked in this branch; the only per-row SCARICO is
                ' the backup-path call below.
                resoMg = False
                ScaricaMagazzino = True
                flagGestLotti = False
                Qcaric = 0
                Qscaric = dblQuantità
                strTipologiaConto = SQL_RicavaTipologiaConto(intTipoConto)
            End If


            ' Read just before the detail call, and a blank cell means 0.
            If Len2(dgDettagli.Item("TotImponibileRicavo",
                                    RigaIniziale).Value) = 0 Then
                curTotImponibileRicavo = 0
            Else
                curTotImponibileRicavo = dgDettagli.Item("TotImponibileRicavo",
                                                               RigaIniziale).Value
            End If

            ' Runs for every row, returns included, with the signed quantity, the row's flags, and
            ' constant zeros or False in the fixed slots. The argument layout is positional, so it
            ' must match SQL_RegistraDettagliDoc exactly.
            Call SQL_RegistraDettagliDoc(intIDDoc,
                                                    intTipoDocumento,
                                                    strNumDoc,
                                                    strCodArticolo,
                                                    strDescrizione,
                                                    strCategoria,
                                                    strUnitàM,
                                                    FND_AliquoteIva,
                                                    dblQuantità,
                                                    intListino,
                                                    dblPrzUnit4dec,
                                                    0,
                                                    dblSconto1,
                                                    dblSconto2,
                                                    dblSconto3,
                                                    dblTotImposta,
                                                    dblTotImponibile,
                                                    IDArticolo,
                                                    IDCodIva,
                                                    AnnataArt,
                                                    IDcategoria,
                                                    dblpercentRicarIVA,
                                                    curPrezzoAcquisto,
                                                    intProvvigione,
                                                    RitenutaAcconto,
                                                    intMagazzino,
                                                    intTipoConto,
                                                    intIDDocIncluso,
                                                    intIDTipoDocIncluso,
                                                    ScaricaMagazzino,
                                                    resoMg,
                                                    SerialeLotto,
                                                    ToNullableDate(DataScadLotto),
                                                    IDtipologiaArticolo,
                                                    NumRegpart,
                                                    IDTaglia, IDcolore, taglia,
                                                    colore, ColIdFornRif, ColNomeFornRif, ToNullableDate(DataProdLotto), dblQtaCaricata, dblQtaCarCommessa, IDRiga, flagGestLotti, RiferimPadre,
                                                    0, 0,
                                                    False,
                                                    False,
                                                    curTotImponibileRicavo,
                                                    Sconto4,
                                                    Sconto5,
                                                    intIDCliente,
                                                    strMarca,
                                                    strSottoCategoria,
                                                    IDColI, ColI, ToNullableDate(data_ord_forn), intIDBuono, intCodProduzione, 0, 0, intIDRiga, intNPos, IDFormato)

            '---------------------------------------------------------------------------------------

            If cl.USB_Serv_Backup_Active Then
                ' Second movement per row, written only when the backup service is active and its
                ' drive is gone. It runs for every row, returns included, using the Qcaric and
                ' Qscaric set above, with lot handling off.
                If cl.USB_Drive_Backup_IsGone Then

                    ' As with returns, colBACK chooses between the backup helper followed by an
                    ' immediate per-article refresh and Modulo_AggQtaDisp.
                    If ColBACK Then 'servizio scarica giacenze per articoli servizio-lavoro

                        Call cl.SQL_InserisciMovimentiInMagazzino(datDataDoc,
                                                              IDcategoria,
                                                              strCategoria,
                                                              IDArticolo,
                                                              strCodArticolo,
                                                              strDescrizione,
                                                              intIDCliente,
                                                              strNomeCliente,
                                                              Qcaric,
                                                              Qscaric,
                                                              curPrezzoAcquisto,
                                                              strDescrizioneTipoDoc,
                                                              AnnataArt,
                                                              dblpercentRicarIVA,
                                                              intListino,
                                                              intIDDoc,
                                                              intTipoDocumento,
                                                              intPos,
                                                              intMagazzino,
                                                              IDUtenteDoc,
                                                              IDCodIva,
                                                              FND_AliquoteIva,
                                                              intTipoConto,
                                                              "SCARICO",
                                                              SerialeLotto,
                                                              ToNullableDate(DataScadLotto),
                                                              IDtipologiaArticolo,
                                                              CSng(dblSconto1),
                                                              CSng(dblSconto2),
                                                              CSng(dblSconto3),
                                                              0, Nothing, Nothing, 0, Magazzino, IDTipoContatto, strTipologiaConto, 0, IDTaglia, IDcolore, taglia, colore, ColIdFornRif, ColNomeFornRif, ToNullableDate(DataProdLotto), False, "", IDFormato)

                        Call cl.SQL_AggiornaGiacenzaPerIDArticolo(IDArticolo)
                    Else
                        Call Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(datDataDoc,
                                                              IDcategoria,
                                                              strCategoria,
                                                              IDArticolo,
                                                              strCodArticolo,
                                                              strDescrizione,
                                                              intIDCliente,
                                                              strNomeCliente,
                                                              Qcaric,
                                                              Qscaric,
                                                              curPrezzoAcquisto,
                                                              strDescrizioneTipoDoc,
                                                              AnnataArt,
                                                              dblpercentRicarIVA,
                                                              intListino,
                                                              intIDDoc,
                                                              intTipoDocumento,
                                                              intPos,
                                                              intMagazzino,
                                                              IDUtenteDoc,
                                                              IDCodIva,
                                                              FND_AliquoteIva,
                                                              intTipoConto,
                                                              "SCARICO",
                                                              SerialeLotto,
                                                              ToNullableDate(DataScadLotto),
                                                              IDtipologiaArticolo,
                                                              CSng(dblSconto1),
                                                              CSng(dblSconto2),
                                                              CSng(dblSconto3),
                                                              0, Nothing, Nothing, 0, Magazzino, IDTipoContatto, strTipologiaConto, 0, IDTaglia, IDcolore, taglia, colore, ColIdFornRif, ColNomeFornRif, ToNullableDate(DataProdLotto), False, "", IDFormato)
                    End If
                End If
            End If



            ' A return's wording stays on that row's movements only.
            strDescrizioneTipoDoc = strDescrizioneDoc _
                & " N° " & Trim(txtNumDoc.Text) _
                & Trim(txtNumerazAnno.Text) _
                & Trim(cmbNr2.Text) _
                & " del " & DataDoc.Text

            ' Advanced before the online-shop step, which uses the IDArticolo of the row just
            ' saved, so the order does not matter.
            RigaIniziale = RigaIniziale + 1

            ' With online-shop sync on, each saved article gets its sync state reset and, if its
            ' ID is non-zero, is queued for the post-loop refresh. An article on two rows is reset
            ' and queued twice.
            If _ServAttivoPrestaShop = 1 Then
                ReimpStatoSincrPrestaShop(IDArticolo)

                If IDArticolo <> 0 Then
                    arrIDArtInAgg.Add(IDArticolo)
                End If

            End If


        Loop

        ' Backup service inactive: procedAggMovimenti runs once for the whole document, then stock
        ' is refreshed and negative quantities are reset. Service active: only the queued articles
        ' are refreshed, through the backup helper.
        If cl.USB_Serv_Backup_Active = False Then

            'se inserito codice cliente non presente nel documento (per errore), imposta il codice
            Call procedAggMovimenti(intIDDoc,
                                    intIDCliente,
                                    strNomeCliente, strDescrizioneTipoDoc,
                                    IDUtenteDoc, IDTipoContatto, datDataDoc)

            ' With sync on only the queued articles are refreshed, and the list is empty if every
            ' row had article ID 0; otherwise SQL_AggiornaGiacenzaTotale refreshes all stock.
            If _ServAttivoPrestaShop = 1 Then
                Call SQL_AggiornaGiacenzaArticolo(arrIDArtInAgg, False)
            Else
                Call SQL_AggiornaGiacenzaTotale()
            End If


            ' IN QUESTA PROC VENGONO DISATTIVATI ARTICOLI NON CLASSIFICATI PER IL MAGAZZINO 25-06-2014
            Call SQL_AggiornaaZeroArticoliConQtaNegativa()
        Else
            ' With sync off the backup path does no post-loop refresh, and the only refreshes are
            ' the per-article ones already made for colBACK rows inside the loop.
            If _ServAttivoPrestaShop = 1 Then
                Call cl.SQL_AggiornaGiacenzaArticolo(arrIDArtInAgg)
            End If
        End If


    End Sub

End Class
