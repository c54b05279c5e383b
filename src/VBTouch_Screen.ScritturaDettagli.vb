Imports System.Data.SqlClient
Imports System.Media
Imports ClosedXML.Excel
Imports System.IO
Imports System.Data.SqlTypes
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Data.OleDb

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

#Region "Scrittura dati delle righe della griglia dei dettagli"


    ''' <summary>
    ''' Metodo standard per la scrittura dei dettagli
    ''' </summary>
    ''' <param name="intIDDoc">IDDocumento al quale associare i dettagli</param>
    Public Sub ScriviNeiDettagli(intIDDoc As Integer, intIDTipoDoc As Integer)

        ' Collects the article IDs touched by this document so that only their stock is refreshed
        ' when PrestaShop sync is on. An article appears once for each row that carries it.
        Dim arrIDArticoliToTouchProduct As New ArrayList

        Dim boolCalcolaRitenuta As Boolean
        Dim strSottoCat, strMarca As String
        Dim IDTipoRagSoc As Integer
        Dim nQta, nPercentRic, nProvvig, nSconto1, nSconto2, nSconto3, nSconto4, nSconto5, Cons As Decimal
        Dim nListino, nAnno, nIDArt, nIDCat, nIDAliqIVA, nIDMagazzino, IDPagamento As Integer
        Dim nPrezzoAcq, nPrezzoUnit, _TotImponibileRicavo, nTotaleRiga, nAliqIVA, TotaleImposta As Decimal
        Dim Descr, nCat, nCodArt, nUM As String
        Dim _ScaricaMagazzino As Boolean
        Dim nIDDocIncluso, nIDTipoDocIncluso As Integer
        Dim _CaricaMagazzino As Boolean
        Dim ResoDaMagazzino As Boolean
        ' Pack count passed to every detail row; nothing here changes it from 0.
        Dim _Colli As Single = 0

        Dim strTipoConto As String
        Dim strNumeroSerialeLotto As String
        Dim DataScadenzaLotto As Date?
        Dim DataProdLotto As Date?
        Dim intIDFornitoreRif As Integer
        Dim strNomeFornitoreRif As String
        Dim CodUnivocoProd As Integer
        Dim nIDTipologia As Integer
        Dim strTaglia As String
        Dim strColore As String
        Dim nIDTaglia As Integer
        Dim nIDColore As Integer

        Dim Costop As Decimal
        Dim nIDPos As Integer
        ' Parses the picker's text with the current culture, so the same date is used for every
        ' movement of the document.
        Dim DataDocumentoAttuale As DateTime = CType(DataDoc.Text, DateTime)


        ' Trimmed customer name, passed as the counterpart name to every movement.
        Dim st4dec As String = Trim(txtCliente.Text)
        ' Description for unload movements. With strDescrizioneDoc "Scontrino", number "15",
        ' txtNumerazAnno "A" and cmbNr2 empty, it reads "Scontrino N° 15A del " followed by the
        ' picker text.
        Dim SCARICO As String = strDescrizioneDoc & " N° " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " del " & DataDoc.Text

        ' Logged-in user, recorded as the operator on each movement.
        Dim nIDOperat = VariabiliGlobali.intIDUtenteConnesso

        'Determina il tipo di contatto estrapolandolo dal cliente 
        If VerificaLunghezzaNulla.Len2(txtIDCliente.Text) = 0 Or txtIDCliente.Text = "0" Then
            IDTipoRagSoc = 0
        Else
            IDTipoRagSoc = Convert.ToInt32(txtIDCliente.Text)
        End If
        Dim IDTipoContatto As Integer
        If IDTipoRagSoc = 0 Then
            IDTipoContatto = 0
        Else
            ' Contact type comes from the customer record and is passed to every movement.
            IDTipoContatto = Mod_FunzioniSQL.SQL_RicavaTipoContatto(IDTipoRagSoc)
        End If


        ' Same number pieces as SCARICO without the description and date, for example "15" and "A"
        ' give "15A". It is stored on each detail row.
        Dim NumeroDoc As String = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)

        Dim i As Integer = 0
        Dim _IDPosizioneArticolo As Integer
        Dim _IDRigadoc As Integer

        ' One pass per grid row; i is incremented near the end of the body, before the PrestaShop
        ' step, which still uses the current row's article.
        Do Until i = dgDettagli.RowCount

            ' Pattern used for most cells below: if Len2 reports the cell's text as zero length, a
            ' default applies (empty text, 0 or False); otherwise the cell value is converted
            ' implicitly to the variable's type.
            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_CodArticolo, i).Value, String)) = 0 Then
                nCodArt = ""
            Else
                nCodArt = dgDettagli.Item(nCol_CodArticolo, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item("col_SottoCategoria", i).Value, String)) = 0 Then
                strSottoCat = ""
            Else
                strSottoCat = dgDettagli.Item("col_SottoCategoria", i).Value
            End If
            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item("col_Marca", i).Value, String)) = 0 Then
                strMarca = ""
            Else
                strMarca = dgDettagli.Item("col_Marca", i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_Descrizione, i).Value, String)) = 0 Then
                Descr = ""
            Else
                Descr = dgDettagli.Item(nCol_Descrizione, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_categoria, i).Value, String)) = 0 Then
                nCat = ""
            Else
                nCat = dgDettagli.Item(nCol_categoria, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_UnitàM, i).Value, String)) = 0 Then
                nUM = ""
            Else
                nUM = dgDettagli.Item(nCol_UnitàM, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_Quantità, i).Value, String)) = 0 Then
                nQta = 0
            Else
                nQta = dgDettagli.Item(nCol_Quantità, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_Listino, i).Value, String)) = 0 Then
                ' An empty price list cell falls back to list 1, not 0.
                nListino = 1
            Else
                nListino = dgDettagli.Item(nCol_Listino, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_PrzUnit4dec, i).Value, String)) = 0 Then
                nPrezzoUnit = 0
            Else
                nPrezzoUnit = dgDettagli.Item(nCol_PrzUnit4dec, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_Sconto1, i).Value, String)) = 0 Then
                nSconto1 = 0
            Else
                nSconto1 = dgDettagli.Item(nCol_Sconto1, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_Sconto2, i).Value, String)) = 0 Then
                nSconto2 = 0
            Else
                nSconto2 = dgDettagli.Item(nCol_Sconto2, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_Sconto3, i).Value, String)) = 0 Then
                nSconto3 = 0
            Else
                nSconto3 = dgDettagli.Item(nCol_Sconto3, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item("Sconto4", i).Value, String)) = 0 Then
                nSconto4 = 0
            Else
                nSconto4 = dgDettagli.Item("Sconto4", i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item("Sconto5", i).Value, String)) = 0 Then
                nSconto5 = 0
            Else
                nSconto5 = dgDettagli.Item("Sconto5", i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_TotImponibile, i).Value, String)) = 0 Then
                nTotaleRiga = 0
            Else
                nTotaleRiga = dgDettagli.Item(nCol_TotImponibile, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_TotImposta, i).Value, String)) = 0 Then
                TotaleImposta = 0
            Else
                TotaleImposta = dgDettagli.Item(nCol_TotImposta, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_IDarticolo, i).Value, String)) = 0 Then
                nIDArt = 0
            Else
                nIDArt = dgDettagli.Item(nCol_IDarticolo, i).Value
            End If

            ' The year cell has no empty check and must hold a number.
            nAnno = dgDettagli.Item(nCol_Anno, i).Value

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_IDCategorie, i).Value, String)) = 0 Then
                nIDCat = 0
            Else
                nIDCat = dgDettagli.Item(nCol_IDCategorie, i).Value
            End If

            nIDAliqIVA = dgDettagli.Item(nCol_IDCodIva, i).Value
            ' The VAT percentage is looked up from the VAT code ID on every row, so the VAT code
            ' cell must hold a valid ID.
            nAliqIVA = Mod_TabCodiciIva.SQL_RicavaAliqIva(nIDAliqIVA)

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_Provv, i).Value, String)) = 0 Then
                nProvvig = 0
            Else
                nProvvig = dgDettagli.Item(nCol_Provv, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_percentRic, i).Value, String)) = 0 Then
                nPercentRic = 0
            Else
                nPercentRic = dgDettagli.Item(nCol_percentRic, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_prezzoAcquisto, i).Value, String)) = 0 Then
                nPrezzoAcq = 0
            Else
                nPrezzoAcq = dgDettagli.Item(nCol_prezzoAcquisto, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_CalcRitAcconto, i).Value, String)) = 0 Then
                boolCalcolaRitenuta = False
            Else
                boolCalcolaRitenuta = dgDettagli.Item(nCol_CalcRitAcconto, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item("colIDMagazzino", i).Value, String)) = 0 Then
                nIDMagazzino = 0
            Else
                nIDMagazzino = dgDettagli.Item("colIDMagazzino", i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_IDTipoConto, i).Value, String)) = 0 Then
                IDPagamento = 0
            Else
                IDPagamento = dgDettagli.Item(nCol_IDTipoConto, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_IDDocIncluso, i).Value, String)) = 0 Then
                nIDDocIncluso = 0
            Else
                nIDDocIncluso = dgDettagli.Item(nCol_IDDocIncluso, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value, String)) = 0 Then
                nIDTipoDocIncluso = 0
            Else
                nIDTipoDocIncluso = dgDettagli.Item(nCol_IDTipoDocIncluso, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(nCol_ScaricaMagazzino, i).Value, String)) = 0 Then
                _ScaricaMagazzino = False
            Else
                _ScaricaMagazzino = dgDettagli.Item(nCol_ScaricaMagazzino, i).Value
            End If


            ' Account type is looked up even when the payment ID is 0, and is passed to the
            ' movements.
            strTipoConto = Mod_FunzioniSQL.SQL_RicavaTipologiaConto(IDPagamento)


            ' Some columns, like this one, are only checked for DBNull rather than Len2, so an
            ' empty string is kept as it is.
            If Not IsDBNull(dgDettagli.Item(ncol_SerialeLotto, i).Value) Then
                strNumeroSerialeLotto = dgDettagli.Item(ncol_SerialeLotto, i).Value
            Else
                strNumeroSerialeLotto = ""
            End If

            ' Lot expiry and production dates stay Nothing when the cell has no date, and are
            ' passed through as nullable values.
            DataScadenzaLotto = ToNullableDate(dgDettagli.Item(ncol_DataScadLotto, i).Value)
            DataProdLotto = ToNullableDate(dgDettagli.Item(nCol_DataProdLotto, i).Value)

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(ncol_IdFornRif, i).Value, String)) <> 0 Then
                intIDFornitoreRif = dgDettagli.Item(ncol_IdFornRif, i).Value
            Else
                intIDFornitoreRif = 0
            End If

            strNomeFornitoreRif = dgDettagli.Item(ncol_NomeFornRif, i).Value


            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item("colCodProduzione", i).Value, String)) <> 0 Then
                CodUnivocoProd = dgDettagli.Item("colCodProduzione", i).Value
            Else
                CodUnivocoProd = 0
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(ncol_IDTipologiaArt, i).Value, String)) = 0 Then
                nIDTipologia = 0
            Else
                nIDTipologia = dgDettagli.Item(ncol_IDTipologiaArt, i).Value
            End If

            Dim _NumeroReparto As Integer

            If Not IsDBNull(dgDettagli.Item(ncol_NumReparto, i).Value) Then
                _NumeroReparto = dgDettagli.Item(ncol_NumReparto, i).Value
            Else
                _NumeroReparto = 0
            End If


            If Not IsDBNull(dgDettagli.Item(ncol_Taglia, i).Value) Then
                strTaglia = dgDettagli.Item(ncol_Taglia, i).Value
            Else
                strTaglia = ""
            End If


            If Not IsDBNull(dgDettagli.Item(ncol_Colore, i).Value) Then
                strColore = dgDettagli.Item(ncol_Colore, i).Value
            Else
                strColore = ""
            End If


            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(ncol_IDTaglia, i).Value, String)) = 0 Then
                nIDTaglia = 0
            Else
                nIDTaglia = dgDettagli.Item(ncol_IDTaglia, i).Value
            End If

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item(ncol_IDColore, i).Value, String)) = 0 Then
                nIDColore = 0
            Else
                nIDColore = dgDettagli.Item(ncol_IDColore, i).Value
            End If

            'variabili per l'uso futuro

            Cons = nQta
            ' Consumption was set to the row quantity just above; cost and position are always 0
            ' here.
            Costop = 0
            nIDPos = 0

            ' Row number and order reference are fixed to 0 and Nothing for every detail written
            ' here.
            Dim numeroRiga As Integer = 0
            Dim NumOrdCliqueFatt As String = Nothing
            Dim IDCodKitStd As Integer

            ' The colIDBuono value is passed to the detail as IDCodKitStd.
            If Not IsDBNull(dgDettagli.Item("colIDBuono", i).Value) Then
                IDCodKitStd = dgDettagli.Item("colIDBuono", i).Value
            Else
                IDCodKitStd = 0
            End If

            Dim IDricettazioneFAP As Integer

            ' The colIDFormato value is passed to both the movements and the detail.
            If Not IsDBNull(dgDettagli.Item("colIDFormato", i).Value) Then
                IDricettazioneFAP = dgDettagli.Item("colIDFormato", i).Value
            Else
                IDricettazioneFAP = 0
            End If


            ' Existing detail row ID and article position from the grid; 0 when the cell is
            ' DBNull.
            If Not IsDBNull(dgDettagli.Item("IDRiga", i).Value) Then
                _IDRigadoc = dgDettagli.Item("IDRiga", i).Value
            Else
                _IDRigadoc = 0
            End If


            If Not IsDBNull(dgDettagli.Item("Col_nPos", i).Value) Then
                _IDPosizioneArticolo = dgDettagli.Item("Col_nPos", i).Value
            Else
                _IDPosizioneArticolo = 0
            End If


            ' Text from the warehouse column, passed to the movements as the department.
            Dim _Reparto As String = dgDettagli.Item(nCol_Magazzino, i).Value

            ResoDaMagazzino = dgDettagli.Item(ncol_reso, i).Value

            ' The under-stock reference is always 0 for movements written from this screen.
            Dim _IDSottoscorta As Integer = 0

            If VerificaLunghezzaNulla.Len2(CType(dgDettagli.Item("TotImponibileRicavo", i).Value, String)) = 0 Then
                _TotImponibileRicavo = 0
            Else
                _TotImponibileRicavo = dgDettagli.Item("TotImponibileRicavo", i).Value
            End If

            ' The article's colBACK bit decides, when the backup server is active, whether
            ' movements go to the backup database or to the local module. It is queried once per
            ' row even when backup is inactive.
            Dim ColloModificanteBack As Boolean = VariabiliGlobali.cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & nIDArt & "'")


            ' Return row: goods come back into stock, so the load movement is written before the
            ' detail is registered.
            If ResoDaMagazzino = True Then ' CARICA

                ' These flags override the value read from the grid and are the ones stored with
                ' the detail below.
                _ScaricaMagazzino = False
                _CaricaMagazzino = True


                ' Flips the sign of the grid quantity: a row with quantity -2 loads 2 units, and a
                ' row with +2 would give -2.
                Dim nQtaCar As Single = nQta * -1

                Dim nQtaScar As Single = 0


                ' Same text as SCARICO but with "(RESO)" after the document description, so
                ' returns can be told apart in the movement log.
                Dim _StrOperazione As String = strDescrizioneDoc & " (RESO)  N° " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " del " & DataDoc.Text


                'serve per gestire la versione con file au seerver ed il programmna py termianle stampati.
                If _Serv_Backup_Active Then

                    ' On the backup database, stock for this article is refreshed right after the
                    ' load; no average cost refresh is done for returns.
                    If ColloModificanteBack Then
                        'il Database di BK deve avere la struttura allineata con quello di INF, quindi va aperto lo stesso DBF ART
                        VariabiliGlobali.clUSB.SQL_InserisciMovimentiInMagazzino(DataDocumentoAttuale, nIDCat, nCat, nIDArt, nCodArt, Descr, IDTipoRagSoc, st4dec, nQtaCar, nQtaScar, nPrezzoAcq, _StrOperazione, nAnno, nPercentRic, nListino, intIDDoc, intTipoDocumento, _IDSottoscorta, nIDMagazzino, nIDOperat, nIDAliqIVA, nAliqIVA, IDPagamento, "CARICO", strNumeroSerialeLotto, DataScadenzaLotto, nIDTipologia, nSconto1, nSconto2, nSconto3, 0, Nothing, Nothing, 0, _Reparto, IDTipoContatto, strTipoConto, 0, nIDTaglia, nIDColore, strTaglia, strColore, intIDFornitoreRif, strNomeFornitoreRif, DataProdLotto, ResoDaMagazzino, "", IDricettazioneFAP)
                        VariabiliGlobali.clUSB.SQL_AggiornaGiacenzaPerIDArticolo(nIDArt)
                    Else
                        'il Database di BK deve avere la struttura allineata con quello di INF, quindi va aperto lo stesso DBF ART
                        Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(DataDocumentoAttuale, nIDCat, nCat, nIDArt, nCodArt, Descr, IDTipoRagSoc, st4dec, nQtaCar, nQtaScar, nPrezzoAcq, _StrOperazione, nAnno, nPercentRic, nListino, intIDDoc, intTipoDocumento, _IDSottoscorta, nIDMagazzino, nIDOperat, nIDAliqIVA, nAliqIVA, IDPagamento, "CARICO", strNumeroSerialeLotto, DataScadenzaLotto, nIDTipologia, nSconto1, nSconto2, nSconto3, 0, Nothing, Nothing, 0, _Reparto, IDTipoContatto, strTipoConto, 0, nIDTaglia, nIDColore, strTaglia, strColore, intIDFornitoreRif, strNomeFornitoreRif, DataProdLotto, ResoDaMagazzino, "", IDricettazioneFAP)
                    End If
                Else
                    ' Without backup, the load goes through Modulo_AggQtaDisp. No per-article
                    ' refresh runs here; stock totals are refreshed after the loop.
                    Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(DataDocumentoAttuale, nIDCat, nCat, nIDArt, nCodArt, Descr, IDTipoRagSoc, st4dec, nQtaCar, nQtaScar, nPrezzoAcq, _StrOperazione, nAnno, nPercentRic, nListino, intIDDoc, intTipoDocumento, _IDSottoscorta, nIDMagazzino, nIDOperat, nIDAliqIVA, nAliqIVA, IDPagamento, "CARICO", strNumeroSerialeLotto, DataScadenzaLotto, nIDTipologia, nSconto1, nSconto2, nSconto3, 0, Nothing, Nothing, 0, _Reparto, IDTipoContatto, strTipoConto, 0, nIDTaglia, nIDColore, strTaglia, strColore, intIDFornitoreRif, strNomeFornitoreRif, DataProdLotto, ResoDaMagazzino, "", IDricettazioneFAP)
                End If


            Else    '    '"RESO DA VENDO"

                ' Sale row: stored with the detail as an unload, and the movement itself follows
                ' the detail registration.
                _ScaricaMagazzino = True
                _CaricaMagazzino = False

            End If

            ' Registers the row whichever branch ran, with the load/unload flags just set, the
            ' defaults gathered above and fixed zeros and Nothing for the fields this screen does
            ' not use.
            ModSQL_TabDocumentoDettaglio.SQL_RegistraDettagliDoc(intIDDoc, intTipoDocumento, NumeroDoc, nCodArt, Descr, nCat, nUM, nAliqIVA, nQta, nListino, nPrezzoUnit, 0, nSconto1, nSconto2, nSconto3, TotaleImposta, nTotaleRiga, nIDArt, nIDAliqIVA, nAnno, nIDCat, nPercentRic, nPrezzoAcq, nProvvig, boolCalcolaRitenuta, nIDMagazzino, IDPagamento, nIDDocIncluso, nIDTipoDocIncluso, _ScaricaMagazzino, _CaricaMagazzino, strNumeroSerialeLotto, DataScadenzaLotto, nIDTipologia, _NumeroReparto, nIDTaglia, nIDColore, strTaglia, strColore, intIDFornitoreRif, strNomeFornitoreRif, DataProdLotto, Cons, Costop, nIDPos, ResoDaMagazzino, _Colli, 0, 0, False, False, _TotImponibileRicavo, nSconto4, nSconto5, IDTipoRagSoc, strMarca, strSottoCat, numeroRiga, NumOrdCliqueFatt, Nothing, IDCodKitStd, CodUnivocoProd, 0, 0, _IDRigadoc, _IDPosizioneArticolo, IDricettazioneFAP)


            ' The load for returns was already written above, so only sale rows take the unload
            ' step.
            If ResoDaMagazzino = True Then ' CARICA è già stato fatto prima

            Else    '    '"RESO DA VENDO"    Qua lo scarico


                _ScaricaMagazzino = True
                _CaricaMagazzino = False

                Dim nQtaCar As Single = 0

                ' The unload quantity goes through the article's unit-of-measure conversion, so it
                ' can differ from the grid quantity.
                Dim nImportoUniVendo As Single = Me.CalcolaQuantitaScaricoMagazzinoConConversioneUM(nIDArt, nQta)

                Dim nQtaScar As Single = nImportoUniVendo


                ' Uses the plain document description, without the "(RESO)" marker.
                Dim _StrOperazione As String = SCARICO

                'serve per gestire la versione con file au seerver ed il programmna py termianle stampati.
                If _Serv_Backup_Active Then

                    ' On the backup database, both the article's stock and its average cost are
                    ' refreshed after each unload.
                    If ColloModificanteBack Then
                        'il Database di BK deve avere la struttura allineata con quello di INF, quindi va aperto lo stesso DBF ART
                        VariabiliGlobali.clUSB.SQL_InserisciMovimentiInMagazzino(DataDocumentoAttuale, nIDCat, nCat, nIDArt, nCodArt, Descr, IDTipoRagSoc, st4dec, nQtaCar, nQtaScar, nPrezzoAcq, _StrOperazione, nAnno, nPercentRic, nListino, intIDDoc, intTipoDocumento, _IDSottoscorta, nIDMagazzino, nIDOperat, nIDAliqIVA, nAliqIVA, IDPagamento, "SCARICO", strNumeroSerialeLotto, DataScadenzaLotto, nIDTipologia, nSconto1, nSconto2, nSconto3, 0, Nothing, Nothing, 0, _Reparto, IDTipoContatto, strTipoConto, 0, nIDTaglia, nIDColore, strTaglia, strColore, intIDFornitoreRif, strNomeFornitoreRif, DataProdLotto, False, "", IDricettazioneFAP)
                        VariabiliGlobali.clUSB.SQL_AggiornaGiacenzaPerIDArticolo(nIDArt)
                        VariabiliGlobali.clUSB.SQL_AggiornaCostoMedio(nIDArt)
                    Else
                        'il Database di BK deve avere la struttura allineata con quello di INF, quindi va aperto lo stesso DBF ART
                        Modulo_AggQtaDisp.SQL_InserisciMovimentiInMagazzino(DataDocumentoAttuale, nIDCat, nCat, nIDArt, nCodArt, Descr, IDTipoRagSoc, st4dec, nQtaCar, nQtaScar, nPrezzoAcq, _StrOperazione, nAnno, nPercentRic, nListino, intIDDoc, intTipoDocumento, _IDSottoscorta, nIDMagazzino, nIDOperat, nIDAliqIVA, nAliqIVA, IDPagamento, "SCARICO", strNumeroSerialeLotto, DataScadenzaLotto, nIDTipologia, nSconto1, nSconto2, nSconto3, 0, Nothing, Nothing, 0, _Reparto, IDTipoContatto, strTipoConto, 0, nIDTaglia, nIDColore, strTaglia, strColore, intIDFornitoreRif, strNomeFornitoreRif, DataProdLotto, False, "", IDricettazioneFAP)
                        ' Same refreshes through the local modules when the article's colBACK bit
                        ' is not set.
                        Mod_FunzioniSQL.SQL_AggiornaGiacenzaPerIDArticolo(nIDArt)
                        Mod_FunzioniSQL.SQL_AggiornaCostoMedioInTabArticoli(nIDArt)
                    End If

                End If
            End If


            i = i + 1

            If VariabiliGlobali._ServAttivoPrestaShop = 1 Then
                ' Marks the article for a new PrestaShop sync on every row, including rows whose
                ' article ID is 0; only non-zero IDs are collected for the stock refresh.
                ModSQL_ARTICOLI.ReimpStatoSincrPrestaShop(nIDArt)

                If nIDArt <> 0 Then
                    arrIDArticoliToTouchProduct.Add(nIDArt)
                End If

            End If

        Loop

        ' Runs once after all rows, so document-level movement handling and stock recalculation
        ' see every detail already written.
        If _Serv_Backup_Active = False Then

            ' Receives the same customer, name, description, operator, contact type and date used
            ' for the per-row movements.
            procedAggMovimenti(intIDDoc, IDTipoRagSoc, st4dec, SCARICO, nIDOperat, IDTipoContatto, DataDocumentoAttuale)

            If VariabiliGlobali._ServAttivoPrestaShop = 1 Then

                ' With PrestaShop on, only the collected articles are recalculated; otherwise the
                ' full stock total is recomputed.
                Mod_FunzioniSQL.SQL_AggiornaGiacenzaArticolo(arrIDArticoliToTouchProduct, False)

            Else

                Mod_FunzioniSQL.SQL_AggiornaGiacenzaTotale()

            End If

            ' Runs last, after stock quantities have been recalculated by one of the two calls
            ' above.
            Mod_FunzioniSQL.SQL_AggiornaaZeroArticoliConQtaNegativa()

        Else

            ' On the backup path the per-row refreshes already ran, so only the PrestaShop
            ' articles are refreshed on the backup database.
            If VariabiliGlobali._ServAttivoPrestaShop = 1 Then

                VariabiliGlobali.clUSB.SQL_AggiornaGiacenzaArticolo(arrIDArticoliToTouchProduct)

            End If

        End If


    End Sub

#End Region



    ''' <summary>
    ''' Saves the document with argument 0, then puts focus back in the barcode box so the next scan
    ''' goes there.
    ''' </summary>
    Private Sub btnRegistra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistra.Click

        Me.Registra_ModificaDocumento(0)
        txtBarcode.Focus()

    End Sub


End Class
