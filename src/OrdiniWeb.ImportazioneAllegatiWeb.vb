Imports System.IO
Imports System.Net

Partial Public Class OrdiniWeb
    Inherits System.Windows.Forms.Form

#Region "IMPORTA ORDINI WEB"
    Private Sub thread_import_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles thread_import.DoWork
        ' Any exception raised below ends the whole run and is rethrown, so the completion handler
        ' shows it; orders handled before it stay imported and the remaining ones are fetched again
        ' on the next run.
        Try
            Dim dtsOrdini As DataSet = New DataSet
            Dim intIDOrdine As Integer
            ' Only cloud rows whose Importato column reads 'False' are fetched, and the count is
            ' stored in the shared _totOrdiniDaImportare field before any order is processed.
            dtsOrdini = cloud._Dataset("SELECT * FROM Ordini WHERE Importato = 'False'", "Ordini")
            _totOrdiniDaImportare = dtsOrdini.Tables(0).Rows.Count
            ' With no pending orders the worker ends without reporting any progress.
            If _totOrdiniDaImportare = 0 Then
                Exit Sub
            Else
                ' Each iteration handles one order end to end: header, web flags, detail lines,
                ' cloud update, then ReportProgress.
                For i = 0 To dtsOrdini.Tables(0).Rows.Count - 1
                    ' IDOrdine, CodCliente, DataOrdine, TotOrdine and Anno are read without
                    ' IsDBNull checks, so a null in any of them throws and stops the run; the
                    ' nullable columns below fall back to an empty string, zero or False.
                    intIDOrdine = dtsOrdini.Tables(0).Rows(i).Item("IDOrdine")
                    Dim strCodCliente As String = dtsOrdini.Tables(0).Rows(i).Item("CodCliente")
                    Dim dtmDataOrdine As Date = dtsOrdini.Tables(0).Rows(i).Item("DataOrdine")
                    Dim curTotOrdine As Decimal = dtsOrdini.Tables(0).Rows(i).Item("TotOrdine")
                    Dim intAnno As Integer = dtsOrdini.Tables(0).Rows(i).Item("Anno")
                    Dim strNote As String
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("Note")) Then
                        strNote = dtsOrdini.Tables(0).Rows(i).Item("Note")
                    Else
                        strNote = ""
                    End If
                    Dim bitEvaso As Boolean
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("Evaso")) Then
                        bitEvaso = dtsOrdini.Tables(0).Rows(i).Item("Evaso")
                    End If

                    Dim intNumAllegati As Integer
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("NumAllegati")) Then
                        intNumAllegati = dtsOrdini.Tables(0).Rows(i).Item("NumAllegati")
                    Else
                        intNumAllegati = 0
                    End If
                    Dim bitImportato As Boolean
                    ' A null Importato counts as not imported.
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("Importato")) Then
                        bitImportato = dtsOrdini.Tables(0).Rows(i).Item("Importato")
                    Else
                        bitImportato = False
                    End If
                    Dim bitComandaOrd As Boolean
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("bitComanda")) Then
                        bitComandaOrd = dtsOrdini.Tables(0).Rows(i).Item("bitComanda")
                    Else
                        bitComandaOrd = False
                    End If
                    Dim bitUrgenteOrd As Boolean
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("bitUrgente")) Then
                        bitUrgenteOrd = dtsOrdini.Tables(0).Rows(i).Item("bitUrgente")
                    Else
                        bitUrgenteOrd = False
                    End If
                    Dim bitOriginaliOrd As Boolean
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("bitOriginali")) Then
                        bitOriginaliOrd = dtsOrdini.Tables(0).Rows(i).Item("bitOriginali")
                    Else
                        bitOriginaliOrd = False
                    End If
                    Dim bitNonUrgenteOrd As Boolean
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("bitNonUrgente")) Then
                        bitNonUrgenteOrd = dtsOrdini.Tables(0).Rows(i).Item("bitNonUrgente")
                    Else
                        bitNonUrgenteOrd = False
                    End If

                    Dim bitPreventivoOrd As Boolean
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("bitPreventivo")) Then
                        bitPreventivoOrd = dtsOrdini.Tables(0).Rows(i).Item("bitPreventivo")
                    Else
                        bitPreventivoOrd = False
                    End If

                    Dim bitDiConcorrenzaOrd As Boolean
                    If Not IsDBNull(dtsOrdini.Tables(0).Rows(i).Item("bitDiConcorrenza")) Then
                        bitDiConcorrenzaOrd = dtsOrdini.Tables(0).Rows(i).Item("bitDiConcorrenza")
                    Else
                        bitDiConcorrenzaOrd = False
                    End If
                    Dim ImportoOrdine As Decimal
                    '
                    ' Se l'ordine web non è stato ancora importato
                    '
                    If bitImportato = False Then

                        ' Form-level flag, set when a pending order starts being processed and not
                        ' cleared in this method.
                        _ImportInCorso = True


                        ' The header's taxable total, tax total and document total all take
                        ' TotOrdine unchanged; the separate taxable and VAT sums are computed from
                        ' the detail lines further down.
                        Dim curTotImponibile As Decimal = curTotOrdine
                        Dim curTotImposta As Decimal = curTotOrdine
                        Dim curTotDocumento As Decimal = curTotOrdine

                        Dim strDataOrdine As String


                        ' ToShortDateString uses the current culture, and CDate later turns the
                        ' string back into a Date for the header, so both conversions go through
                        ' the same culture and the time part is dropped.
                        strDataOrdine = dtmDataOrdine.ToShortDateString

                        Dim StrOraOrdine As String = dtmDataOrdine.Hour.ToString
                        Dim strMinOrdine As String = dtmDataOrdine.Minute.ToString
                        Dim strSecOrdine As String = dtmDataOrdine.Second.ToString

                        ' The parts are not zero-padded: 9 hours, 5 minutes and 7 seconds give
                        ' "9:5:7".
                        Dim strOra As String = StrOraOrdine & ":" & strMinOrdine & ":" & strSecOrdine
                        '
                        ' Estraggo l'anno solare dalla data
                        ' con annoIn più delle partite IVA andrà cmq esercitato
                        ' un controllo sulla data visto che sarà possibile inserire operazioni
                        ' contabili con riferimento a periodi pregressi.
                        '
                        Dim intAnnoSolare As Integer = Convert.ToInt32(dtmDataOrdine.Year)
                        '
                        ' DEPOSITO DOCUMENTO
                        '
                        Dim IntIDMagazzino As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                        ' Default contact type, replaced by TipoContatto when the customer code is
                        ' found in ANAGRAFICA.
                        Dim intTipoCliente As Integer = 2
                        ' intRif 5 is the document type given to SQL_NuovoNumeroDoc, the numbering
                        ' check and SQL_RegistraNuovoDoc, and the later TabDocumenti queries
                        ' filter on TipoDocumento = 5, so the two values must stay equal.
                        Dim intRif As Integer = 5
                        Dim intRifFatt As Integer = 0
                        Dim strCircoscrizione As String = ""
                        Dim strAllaCortese As String = ""
                        Dim strCodDestinazione As String = ""
                        Dim strDataConsegna As String = Nothing
                        Dim strTipoCondConsegna As String = ""
                        Dim intNumSegnacolli As Integer = 0
                        Dim curPeso As Decimal = 0
                        Dim bitImballoNonFatturato As Boolean = False
                        Dim strSerieDoc As String = Nothing
                        Dim bitTrasportoNonFatturato As Boolean = False
                        Dim intNumPackage As Integer = 0
                        ' The bank is the TabBanche row flagged Predefinito, just as the warehouse
                        ' above is the default one read from TAB_PARAMETRI.
                        Dim intIDBanca As Integer = cl._sqlScalar_int("SELECT IDBanca  FROM TabBanche  WHERE  (Predefinito = 'True')", Nothing)
                        Dim curImponibileImpacchettamento As Decimal = 0
                        Dim curImponibileImballoTrasp As Decimal = 0
                        Dim curImposteTrasporto As Decimal = 0
                        Dim curImponibilePreCONAI As Decimal = 0
                        Dim curImponibileContributoCONAI As Decimal = 0
                        Dim curImposteCONAI As Decimal = 0
                        Dim curImponibileIntrastat As Decimal = 0
                        Dim curImposteImpacchettamento As Decimal = 0
                        Dim curImposteImballo As Decimal = 0
                        Dim strTipodiRitenuta As String = ""
                        Dim curAliquotaRitenuta As Decimal = 0
                        Dim curImportoRitenuta As Decimal = 0
                        Dim intImponibileSogg As Integer = 0
                        Dim bitNonSoggettaRit As Boolean = False
                        Dim bitDocCorrispSpese As Boolean = False
                        Dim strDistintaBase As String = ""
                        Dim curScontoMerce As Decimal = 0
                        Dim intIDGruppoDiLavoro As Integer
                        ' Trimmed cash-register identifier from Mod_CreaFileConfig, stored with
                        ' the document.
                        Dim strUtenteCassa As String = Trim(Mod_CreaFileConfig._IdentificativoCASSA)
                        Dim strModPagamento As String = ""
                        Dim intIDModPagamento As Integer = 0
                        ' intIDModPagamento is 0 here, so the lookup asks TabModalitaPagamento for
                        ' the description of ID 0.
                        strModPagamento = cl.sqlScalar_str("SELECT descrizione FROM TabModalitaPagamento WHERE IDModPagamento ='" & intIDModPagamento & "'")
                        Dim dtsAnag As DataSet = New DataSet
                        Dim intTipoSogg As Integer
                        Dim strRagSocialeSped As String
                        Dim strIndirizzoSped As String
                        Dim strCittaSped As String
                        Dim strProvSped As String
                        Dim strCapSped As String
                        Dim strNazSped As String
                        Dim strPartitaIva As String
                        Dim strCodiceFiscale As String
                        '
                        ' Query su tabella anagrafica per reperire i datio associati al codice cliente
                        '
                        dtsAnag = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE Codice = '" & Replace(strCodCliente, "'", "''") & "'", "ANAGRAFICA")
                        ' Customer data is read from the local ANAGRAFICA by code, with single
                        ' quotes doubled in the query. If several rows share the code, the last
                        ' one wins, and the same values fill both the customer and the shipping
                        ' fields of the header.
                        intIDCliente = 0
                        For j = 0 To dtsAnag.Tables(0).Rows.Count - 1
                            ' intIDCliente is not declared in this method. The value found here is
                            ' the one the header and every detail line of this order receive.
                            intIDCliente = dtsAnag.Tables(0).Rows(j).Item("IDAnagrafica")
                            intTipoCliente = dtsAnag.Tables(0).Rows(j).Item("TipoContatto")
                            intTipoSogg = dtsAnag.Tables(0).Rows(j).Item("IDTipologia")
                            strRagSocialeSped = dtsAnag.Tables(0).Rows(j).Item("DescrizioneNominativo")
                            strIndirizzoSped = dtsAnag.Tables(0).Rows(j).Item("Indirizzo")
                            strCittaSped = dtsAnag.Tables(0).Rows(j).Item("Città")
                            strProvSped = dtsAnag.Tables(0).Rows(j).Item("Provincia")
                            strCapSped = dtsAnag.Tables(0).Rows(j).Item("Cap")
                            strNazSped = dtsAnag.Tables(0).Rows(j).Item("Nazione")
                            strPartitaIva = dtsAnag.Tables(0).Rows(j).Item("Piva")
                            strCodiceFiscale = dtsAnag.Tables(0).Rows(j).Item("CodiceFiscale")
                        Next j
                        intIDGruppoDiLavoro = Mod_FunzioniSQL.SQL_RecuperaIDCategoriaCliente(intIDCliente)
                        Dim strProgressivo As String
                        Dim strAnno As String
                        Dim strNumerazione As String
                        ' Recupera il prossimo numero di documento e inserisce la serie alfanumerica se prevista
                        strProgressivo = SQL_NuovoNumeroDoc(intAnnoSolare, strSerieDoc, intRif)

                        strNumerazione = Trim(strProgressivo) & Trim(strSerieDoc)
                        strAnno = "/" & Convert.ToString(intAnnoSolare)

                        ' The numbering kept is the trimmed progressive, a slash and the calendar
                        ' year of DataOrdine, so progressive 12 gives "12/" followed by the year.
                        strNumerazione = Trim(strProgressivo) & strAnno
                        ' The header's taxable and VAT totals are summed on the cloud side from
                        ' this order's OrdiniDettagli rows rather than taken from TotOrdine.
                        Dim curTotImponibileVend As Decimal = cloud._scalar_dec("SELECT SUM(TotImponibile) AS SommaImponibile FROM OrdiniDettagli WHERE  (IDOrdine ='" & intIDOrdine & "')")
                        Dim curTotIVA As Decimal = cloud._scalar_dec("SELECT SUM(TotImposta) AS SommaImposta FROM OrdiniDettagli WHERE  (IDOrdine ='" & intIDOrdine & "')")
                        '
                        Dim strSerieConto As String = ""
                        '
                        ' Verifica Numerazione documento e provvede
                        ' all'inserimento nel primo numero disponibile
                        '
                        If Mod_FunzioniSQL._VerificaNumerazioneEsistente(strNumerazione, 0, intRif, True, intAnnoSolare) = 1 Then

                            ' When the check returns 1, a fresh number from SQL_NuovoNumeroDoc
                            ' replaces the progressive and is joined to the year with the slash
                            ' used above.
                            strProgressivo = Convert.ToString(Mod_FunzioniSQL.SQL_NuovoNumeroDoc(intAnnoSolare, strSerieDoc, intRif))
                            strNumerazione = Trim(strProgressivo) & strAnno

                        End If
                        '
                        Dim strCodMagazzino As String = ""
                        Dim strCodSottoconto As String = ""
                        Dim strTipoFattura As String = ""
                        Dim intIDSottoConto As Integer = 0
                        '
                        '  REGISTRAZIONE DECUMENTO
                        '
                        ModSQL_AggDocumenti.SQL_RegistraNuovoDoc(intRif, "",
                                                                 intIDCliente, intTipoCliente, intTipoSogg, Trim(strRagSocialeSped), Trim(strIndirizzoSped),
                                                                 Trim(strCittaSped), Trim(strProvSped), Trim(strCapSped), Trim(strNazSped),
                                                                 Trim(strPartitaIva), Trim(strCodiceFiscale), Trim(strRagSocialeSped), Trim(strIndirizzoSped),
                                                                 Trim(strCittaSped), Trim(strProvSped), Trim(strCapSped), Trim(strNazSped), intRifFatt,
                                                                 Convert.ToInt32(Trim(strProgressivo)), strSerieDoc, strNumerazione, intAnnoSolare, CDate(strDataOrdine),
                                                                 strModPagamento, "", "", "",
                                                                 "", "", Trim(strCircoscrizione),
                                                                 Convert.ToSingle(curImponibileImballoTrasp), curTotImponibileVend, curTotIVA, curTotDocumento,
                                                                 curTotImposta, strCodDestinazione, Trim(strNote), Nothing, strTipoCondConsegna, intIDModPagamento,
                                                                 intIDUtenteConnesso, intNumSegnacolli, Trim(strAllaCortese), curImposteTrasporto, curImponibilePreCONAI,
                                                                 Trim(strTipodiRitenuta), curImponibileIntrastat, curImposteImpacchettamento,
                                                                 Convert.ToSingle(curAliquotaRitenuta), Convert.ToSingle(curImportoRitenuta), Convert.ToSingle(curImposteImballo),
                                                                 Convert.ToSingle(curImponibileContributoCONAI), Convert.ToSingle(curImposteCONAI),
                                                                 curPeso, curTotImponibile, curImponibileImpacchettamento, bitImballoNonFatturato,
                                                                 "", Nothing, "", Nothing,
                                                                 strUtenteCassa, strOra, False,
                                                                 intIDGruppoDiLavoro, bitNonSoggettaRit, bitDocCorrispSpese, intImponibileSogg, strDistintaBase,
                                                                 intIDBanca, IntIDMagazzino, intNumPackage, curScontoMerce, 0, bitTrasportoNonFatturato,
                                                                 strCodMagazzino, strCodSottoconto, strTipoFattura, intIDSottoConto, "")



                        ' The header's ID is looked up by type 5 and the final numbering, taking
                        ' MAX when several rows match. Every detail line below is attached to this
                        ' ID, so the numbering must equal the one just registered.
                        Dim intLastIDRegDoc As Integer = cl._sqlScalar_int("SELECT MAX(IDDocumento) AS UltimoIDReg FROM TabDocumenti WHERE (TipoDocumento = 5 AND Numerazione ='" & strNumerazione & "')", Nothing)
                        ' Links the local document to the web order and copies the order's flags
                        ' onto it. Boolean values are concatenated into the SQL as the text True
                        ' or False, and the WHERE uses the same type and numbering as the lookup
                        ' above.
                        Dim strAggDoc As String = "UPDATE TabDocumenti SET IDOrdineWeb = '" & intIDOrdine & "', OrdineWeb = 'True', OrdineWebImportato = 'True', NumAllgatiWeb = '" & intNumAllegati & "', ComandaOrdWeb ='" & bitComandaOrd & "', UrgenteOrdWeb = '" & bitUrgenteOrd & "', OriginaliOrdWeb = '" & bitOriginaliOrd & "', NonUrgenteOrdWeb ='" & bitNonUrgenteOrd & "', PreventivoOrdWeb = '" & bitPreventivoOrd & "', DiConcorrenzaOrdWeb = '" & bitDiConcorrenzaOrd & "' WHERE TipoDocumento = 5 AND Numerazione ='" & strNumerazione & "'"
                        ' The local document gets IDOrdineWeb and its flags before the cloud row
                        ' changes state.
                        cl._sql_comando(strAggDoc, "")


                        Dim intIDDocLocale As Integer = cl._sqlScalar_int("SELECT IDDocumento FROM TabDocumenti WHERE Numerazione ='" & strNumerazione & "' AND TipoDocumento = 5", Nothing)
                        '
                        'QUERY SU ORDINI DETTAGLIO
                        Dim dtsDettagli As DataSet = New DataSet
                        ' Every cloud detail row of the order becomes one local detail line, in
                        ' the order the query returns them.
                        dtsDettagli = cloud._Dataset("SELECT * FROM OrdiniDettagli WHERE IDOrdine = '" & intIDOrdine & "'", "OrdiniDettagli")
                        For j = 0 To dtsDettagli.Tables(0).Rows.Count - 1
                            ' IDarticoloLocale and IDListinoLocale are stored on the cloud row as
                            ' local IDs and are passed on as they are, the first also keying the
                            ' ARTICOLI lookup.
                            Dim IntIDArticolo As Integer = dtsDettagli.Tables(0).Rows(j).Item("IDarticoloLocale")
                            Dim strCodArt As String = dtsDettagli.Tables(0).Rows(j).Item("CodArt")
                            ' The ordered quantity goes into intUnMisura and is also copied to
                            ' UnMisLav, which is passed further along the same registration call.
                            Dim intUnMisura As Decimal = dtsDettagli.Tables(0).Rows(j).Item("Quantità")
                            Dim intAlivaArt As Decimal = dtsDettagli.Tables(0).Rows(j).Item("AliquotaIva")
                            Dim IntIDListino As Integer = dtsDettagli.Tables(0).Rows(j).Item("IDListinoLocale")
                            Dim intPrezzoListino As Decimal = dtsDettagli.Tables(0).Rows(j).Item("PrzUnitario")
                            Dim totimposta As Decimal = dtsDettagli.Tables(0).Rows(j).Item("TotImposta")
                            Dim totImponibile As Decimal = dtsDettagli.Tables(0).Rows(j).Item("TotImponibile")
                            Dim intNumColli As Integer = 0
                            Dim intNumPezzi As Integer = 0
                            Dim strTempiConsegna As String = ""
                            Dim strDistintaBaseArt As String = ""
                            ' The cloud Sconto value is passed as the goods discount, while the
                            ' article discount stays 0.
                            Dim curScontoMerceArt As Decimal = dtsDettagli.Tables(0).Rows(j).Item("Sconto")

                            Dim scontoArticolo As Decimal = 0
                            Dim curScAcqMerce As Decimal = 0
                            Dim curPrezzoTotale As Decimal = 0
                            Dim curPrezzoPervenduto As Decimal = 0
                            Dim intNumCollaudo As Integer = 0
                            Dim lngIDCommessa As Integer = 0
                            Dim bitContabilizzato As Boolean = False
                            Dim bitMovimMagazzino As Boolean = True
                            Dim curAliquotaAcq As Decimal = 0
                            Dim curImptAcq As Decimal = 0
                            Dim UnMisLav As Decimal = intUnMisura
                            Dim strServizioItem As String = ""
                            Dim strContatoreSerie As String = ""
                            Dim strTemporaneo As String = ""
                            Dim bitModificaPrezzo As Boolean = False
                            Dim curAliquotaVendItem As Decimal = 0
                            Dim curPrezzoNetto As Decimal = 0
                            Dim curPrezzoFornitore As Decimal
                            Dim intIDFornitore As Integer
                            Dim strUltimoFornitore As String
                            Dim dtsDatiArticoli As DataSet = New DataSet
                            ' Article data comes from the local ARTICOLI by the local ID. If
                            ' several rows come back the last one wins, and each row costs a
                            ' second query to get the category text.
                            dtsDatiArticoli = cl._DataSet("SELECT Descrizione, IDcategorie, UM, IDCodiceIva, IDTipologiaArticolo,PrezzoFornitore, IDAnagraficaFornitore, UltimoFornitore FROM ARTICOLI WHERE IDArticolo ='" & IntIDArticolo & "'", "ARTICOLI")
                            Dim strDescArt As String
                            Dim intCatMerc As Integer
                            Dim strCategoria As String
                            Dim strUmArt As String
                            Dim intIDCodIVA As Integer
                            Dim intIDTipoArt As Integer
                            Dim strDescrMagazzino As String
                            For k = 0 To dtsDatiArticoli.Tables(0).Rows.Count - 1
                                strDescArt = dtsDatiArticoli.Tables(0).Rows(k).Item("Descrizione").ToString()
                                intCatMerc = dtsDatiArticoli.Tables(0).Rows(k).Item("IDcategorie")
                                strCategoria = cl.sqlScalar_str("SELECT categoria FROM categorie WHERE IDcategorie ='" & intCatMerc & "'").ToString()
                                strUmArt = dtsDatiArticoli.Tables(0).Rows(k).Item("UM").ToString()
                                intIDCodIVA = dtsDatiArticoli.Tables(0).Rows(k).Item("IDCodiceIva")
                                intIDTipoArt = dtsDatiArticoli.Tables(0).Rows(k).Item("IDTipologiaArticolo")
                                curPrezzoFornitore = dtsDatiArticoli.Tables(0).Rows(k).Item("PrezzoFornitore")
                                intIDFornitore = dtsDatiArticoli.Tables(0).Rows(k).Item("IDAnagraficaFornitore")
                                strUltimoFornitore = dtsDatiArticoli.Tables(0).Rows(k).Item("UltimoFornitore").ToString()
                                '
                                ' Verifica esistenza coinvolgimento codice magazzino
                                '
                                strDescrMagazzino = ""

                            Next k

                            Dim intIDContoVend As Integer = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
                            Dim intIDContoAcq As Integer = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
                            ' The line's account is the sales account read from TAB_PARAMETRI.
                            Dim intIDConto As Integer = intIDContoVend
                            Dim intIDModimp As Integer = 0
                            Dim intIDArticoloServ As String = Nothing
                            Dim strIDTrain As String = Nothing
                            Dim intIDSottocontoDett As Integer = 0
                            Dim intIDPrev As Integer = 0

                            ' Registers the detail line under intLastIDRegDoc with the same type
                            ' and numbering as the header. It carries the cloud line's VAT rate,
                            ' quantity, unit price, discount and totals, plus the category, VAT
                            ' code, article type and supplier taken from ARTICOLI.
                            ModSQL_TabDocumentoDettaglio.SQL_RegistraDettagliDoc(intLastIDRegDoc, intRif, strNumerazione, strCodArt, strDescArt, strCategoria, strUmArt, intAlivaArt, Convert.ToSingle(intUnMisura),
                                                                               IntIDListino, intPrezzoListino, 0, Convert.ToSingle(curScontoMerceArt), Convert.ToSingle(scontoArticolo),
                                                                               Convert.ToSingle(curScAcqMerce),
                                                                               totimposta, totImponibile, IntIDArticolo, intIDCodIVA, intAnnoSolare, intCatMerc,
                                                                               Convert.ToSingle(curAliquotaAcq), curPrezzoFornitore, Convert.ToSingle(curAliquotaVendItem),
                                                                               bitModificaPrezzo, IntIDMagazzino, intIDConto, intNumCollaudo, lngIDCommessa, bitMovimMagazzino, bitContabilizzato,
                                                                               strServizioItem, Nothing, intIDTipoArt, 0, intNumColli, intNumPezzi, strTempiConsegna, strDistintaBaseArt, intIDFornitore, strUltimoFornitore,
                                                                               Nothing, Convert.ToSingle(curImptAcq), Convert.ToSingle(UnMisLav), intImponibileSogg, False, 0, 0, 0, False, False,
                                                                               curPrezzoNetto, Convert.ToSingle(curPrezzoTotale), Convert.ToSingle(curPrezzoPervenduto), intIDCliente, strSerieConto, strDescrMagazzino,
                                                                               intIDModimp, intIDArticoloServ, Nothing, intIDSottocontoDett, 0, 0, 0, 0, 0, intIDPrev)

                        Next j

                        ' From here the cloud order no longer matches the Importato = 'False'
                        ' query and will not be fetched again; its detail lines are already
                        ' written.
                        cloud._sqlCommand("UPDATE Ordini SET Importato ='True' WHERE IDOrdine = '" & intIDOrdine & "'")

                    End If
                    ' ReportProgress receives the zero-based order index, not a percentage, so the
                    ' handler sees 0 up to count minus one.
                    Me.thread_import.ReportProgress(i)
                Next
            End If
            Exit Sub
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reads from the cloud the NomeAllegato and PathFileAllegato of every TabAllegati row linked
    ''' to the given web order.
    ''' </summary>
    Sub AllegatiWeb(ByVal intIDOrdineWeb As Integer, ByVal intAnno As Integer, ByVal strNumDoc As String, ByVal strCodCliente As String, ByVal intIDDocLocale As Integer)

        Dim dtsAllegatiWeb As DataSet = New DataSet
        Dim strNomeAllegato As String
        Dim strPathFileAlleg As String
        '
        ' Query su tabella allegati web per vedere così se e quali allegati ci sono 
        '
        dtsAllegatiWeb = cloud._Dataset("SELECT NomeAllegato, PathFileAllegato FROM TabAllegati WHERE IDOrdine = '" & intIDOrdineWeb & "'", "TabAllegati")
        For i = 0 To dtsAllegatiWeb.Tables(0).Rows.Count - 1
            strNomeAllegato = dtsAllegatiWeb.Tables(0).Rows(i).Item("NomeAllegato").ToString()
            strPathFileAlleg = dtsAllegatiWeb.Tables(0).Rows(i).Item("PathFileAllegato").ToString()
        Next

    End Sub

#End Region

    ''' <summary>
    ''' Grid click handler that acts only when the clicked cell lies in the Visualizza or
    ''' colDownAllegati column of the current row.
    ''' </summary>
    Private Sub dgOrdini_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOrdini.CellContentClick

        ' Leaves when the grid has no rows, before CurrentRow and CurrentCell are read.
        If dgOrdini.Rows.Count = 0 Then

            Exit Sub

        End If
        Dim Rigaselezionata As Integer = dgOrdini.CurrentRow.Index
        Dim colonnaselezionata As Integer = dgOrdini.CurrentCell.ColumnIndex
        Dim intIDOrdineLocale, intIDOrdineWeb As Integer
        If dgOrdini.RowCount = 0 Then
            Exit Sub
        Else
            ' IDOrdine holds the local document ID and colIDOrdineWeb the cloud order ID. The
            ' download path needs both: one to query TabAllegati and the other to record the
            ' files.
            intIDOrdineLocale = dgOrdini.Item("IDOrdine", Rigaselezionata).Value
            intIDOrdineWeb = dgOrdini.Item("colIDOrdineWeb", Rigaselezionata).Value
            Dim strCodCliente As String = dgOrdini.Item("CodCliente", Rigaselezionata).Value

            ' The action is chosen by comparing the clicked column index with the index of the
            ' named cell, so clicks on any other column do nothing.
            If dgOrdini.Rows(Rigaselezionata).Cells("Visualizza").ColumnIndex = colonnaselezionata Then
                ' Opens the local document as type 5, the same type under which the import
                ' registers it.
                ApriDocumentoDiVendita(Me, intIDOrdineLocale, 5, Nothing)
            End If
            If dgOrdini.Rows(Rigaselezionata).Cells("colDownAllegati").ColumnIndex = colonnaselezionata Then
                Call DownAllegati(intIDOrdineWeb, intIDOrdineLocale)
            End If


        End If

    End Sub
    Sub DownAllegati(ByVal intIDOrdineWeb As Integer, ByVal intIDOrdineLocale As Integer)

        ' Every slot is zeroed and hidden first, so only the slots that receive an attachment in
        ' this call become visible.
        prgAll1.Value = 0
        lblAllegato1.Visible = False
        prgAll1.Visible = False
        lblStatus1.Visible = False

        prgAll2.Value = 0
        lblAllegato2.Visible = False
        prgAll2.Visible = False
        lblStatus2.Visible = False

        prgAll3.Value = 0
        lblAllegato3.Visible = False
        prgAll3.Visible = False
        lblStatus3.Visible = False

        prgAll4.Value = 0
        lblAllegato4.Visible = False
        prgAll4.Visible = False
        lblStatus4.Visible = False

        prgAll5.Value = 0
        lblAllegato5.Visible = False
        prgAll5.Visible = False
        lblStatus5.Visible = False

        ' conta is the 1-based position of the attachment and picks its slot. It also advances for
        ' skipped rows, so a row keeps its slot number: with three rows where the second fails the
        ' path check, the first goes to W1 and the third to W3.
        Dim conta As Integer = 1
        Dim dtsAllegati As DataSet = New DataSet
        ' The customer code and order number come from each TabAllegati row, not from the grid,
        ' and give the folders _pathAllegati\code\number.
        dtsAllegati = cloud._Dataset("SELECT * FROM TabAllegati where IDOrdine ='" & intIDOrdineWeb & "'", "TabAllegati")

        For i = 0 To dtsAllegati.Tables(0).Rows.Count - 1

            Dim strNomeAllegato = dtsAllegati.Tables(0).Rows(i).Item("NomeAllegato").ToString()
            Dim strPathFileAllegato = dtsAllegati.Tables(0).Rows(i).Item("PathFileAllegato").ToString()

            Dim strNumDoc = dtsAllegati.Tables(0).Rows(i).Item("NumOrdine").ToString()
            Dim strCodCliente = dtsAllegati.Tables(0).Rows(i).Item("CodCliente").ToString()

            ' The paths are built from cloud values, so the customer folder, the document folder
            ' and the file path are each checked with PercorsoInterno before any folder is
            ' created. A row that resolves outside _pathAllegati is skipped.
            Dim strPathCliente As String = _pathAllegati + "\" + strCodCliente
            Dim strPathDocumento As String = strPathCliente + "\" + strNumDoc
            If Not PercorsoInterno(_pathAllegati, strPathCliente) OrElse
               Not PercorsoInterno(_pathAllegati, strPathDocumento) OrElse
               Not PercorsoInterno(_pathAllegati, Path.Combine(strPathDocumento, strNomeAllegato)) Then
                conta = conta + 1
                Continue For
            End If

            Dim strPathDir = _pathAllegati
            strPathDir = strPathDir + "\" + strCodCliente
            ' Creates the customer folder and then the document folder inside it, leaving existing
            ' folders as they are.
            If Not System.IO.Directory.Exists(strPathDir) Then
                System.IO.Directory.CreateDirectory(strPathDir)
            End If


            strPathDir = strPathDir + "\" + strNumDoc
            If Not Directory.Exists(strPathDir) Then
                System.IO.Directory.CreateDirectory(strPathDir)
            End If

            Dim fileallegato As String = Path.Combine(strPathDir, strNomeAllegato)


            ' A slot starts a download only when its WebClient is idle. A busy slot skips its
            ' attachment without notice, and a sixth or later attachment matches no slot and is
            ' never downloaded.
            If Not W1.IsBusy And conta = 1 Then

                lblAllegato1.Visible = True
                prgAll1.Visible = True
                lblStatus1.Visible = True

                ' _AllegatiWeb receives conta so that it starts the download on the WebClient of
                ' the slot just shown.
                Call _AllegatiWeb(strNumDoc, strCodCliente, strNomeAllegato, conta, intIDOrdineLocale)

            End If

            If Not W2.IsBusy And conta = 2 Then

                lblAllegato2.Visible = True
                prgAll2.Visible = True
                lblStatus2.Visible = True

                Call _AllegatiWeb(strNumDoc, strCodCliente, strNomeAllegato, conta, intIDOrdineLocale)

            End If

            If Not W3.IsBusy And conta = 3 Then

                lblAllegato3.Visible = True
                prgAll3.Visible = True
                lblStatus3.Visible = True

                Call _AllegatiWeb(strNumDoc, strCodCliente, strNomeAllegato, conta, intIDOrdineLocale)

            End If

            If Not W4.IsBusy And conta = 4 Then

                lblAllegato4.Visible = True
                prgAll4.Visible = True
                lblStatus4.Visible = True

                Call _AllegatiWeb(strNumDoc, strCodCliente, strNomeAllegato, conta, intIDOrdineLocale)

            End If

            If Not W5.IsBusy And conta = 5 Then

                lblAllegato5.Visible = True
                prgAll5.Visible = True
                lblStatus5.Visible = True

                Call _AllegatiWeb(strNumDoc, strCodCliente, strNomeAllegato, conta, intIDOrdineLocale)

            End If

            conta = conta + 1

        Next i

    End Sub

    ''' <summary>
    ''' Starts the download of one attachment on the WebClient chosen by count; the file is
    ''' recorded against the local document when the download completes.
    ''' </summary>
    Sub _AllegatiWeb(ByVal strNumDoc As String, ByVal strCodCliente As String, ByVal nomefile As String, ByVal count As Integer, ByVal intIDOrdineLocale As Integer)

        ' Down allegato 
        Dim strNumDocum As String = Trim(strNumDoc)
        ' The customer code and order number are trimmed before they are used for the folders and
        ' the URL.
        Dim strCodiceCliente As String = Trim(strCodCliente)
        Dim strPathCliente As String = _pathAllegati + "\" + strCodiceCliente
        Dim strPathDocumento As String = strPathCliente + "\" + strNumDocum
        ' This method builds its own paths, here with the name returned by Apici, so it repeats
        ' the checks; when one fails, nothing is downloaded or recorded.
        If Not PercorsoInterno(_pathAllegati, strPathCliente) OrElse
           Not PercorsoInterno(_pathAllegati, strPathDocumento) OrElse
           Not PercorsoInterno(_pathAllegati, Path.Combine(strPathDocumento, Apici(nomefile))) Then
            Exit Sub
        End If
        '
        ' Llcalizza o crea se inesistente il path documenti di vendita
        '
        Dim strPathDir As String = _pathAllegati
        strPathDir = strPathDir + "\" + strCodiceCliente
        ' Creates the customer and document folders when absent, so the target folder exists
        ' before DownloadFileAsync writes into it.
        If Not System.IO.Directory.Exists(strPathDir) Then

            System.IO.Directory.CreateDirectory(strPathDir)

        End If
        '
        ' Cerca o crea path site web
        '
        strPathDir = strPathDir + "\" + strNumDocum
        If Not Directory.Exists(strPathDir) Then

            System.IO.Directory.CreateDirectory(strPathDir)

        End If
        '
        '
        nomefile = Apici(nomefile)

        ' The local file goes to _pathAllegati\code\number\name, and the remote one is read from
        ' _UrlWebApp followed by public/AllegatiWeb/code/number/name, so both sides use the same
        ' code and number segments.
        Dim percorsoFileLocale As String = Path.Combine(strPathDir, nomefile)
        Dim percorsoFileWeb As String = _UrlWebApp + "public/AllegatiWeb/" + strCodiceCliente + "/" + strNumDocum
        Dim datiAllegato = Tuple.Create(intIDOrdineLocale, strPathDir, nomefile)

        ' ESEGUE IL DOWN DELL'ALLEGATO 
        Dim conta As Integer = count

        ' count values 1 to 5 pick W1 to W5. Any other value starts no download, so nothing is
        ' recorded.
        Select Case conta
            Case 1
                ' DownloadFileAsync returns at once, and the WebClient events arrive through the
                ' context captured at the grid click, so the handlers can update controls
                ' directly.
                W1.Credentials = New NetworkCredential()
                W1.DownloadFileAsync(New Uri(percorsoFileWeb + "/" + nomefile), percorsoFileLocale, datiAllegato)
            Case 2
                W2.Credentials = New NetworkCredential()
                W2.DownloadFileAsync(New Uri(percorsoFileWeb + "/" + nomefile), percorsoFileLocale, datiAllegato)
            Case 3
                W3.Credentials = New NetworkCredential()
                W3.DownloadFileAsync(New Uri(percorsoFileWeb + "/" + nomefile), percorsoFileLocale, datiAllegato)
            Case 4
                W4.Credentials = New NetworkCredential()
                W4.DownloadFileAsync(New Uri(percorsoFileWeb + "/" + nomefile), percorsoFileLocale, datiAllegato)
            Case 5
                W5.Credentials = New NetworkCredential()
                W5.DownloadFileAsync(New Uri(percorsoFileWeb + "/" + nomefile), percorsoFileLocale, datiAllegato)
        End Select


    End Sub

    ''' <summary>
    ''' Records the attachment against the local document once its download has completed
    ''' without errors, for the order import's downloads and for ImportaAllegatiWeb's.
    ''' </summary>
    Private Sub W_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles W1.DownloadFileCompleted, W2.DownloadFileCompleted, W3.DownloadFileCompleted, W4.DownloadFileCompleted, W5.DownloadFileCompleted

        Dim allegato = TryCast(e.UserState, Tuple(Of Integer, String, String))
        If e.Cancelled OrElse e.Error IsNot Nothing OrElse allegato Is Nothing Then
            Exit Sub
        End If
        Dim intIDOrdineLocale As Integer = allegato.Item1
        Dim strPathDir As String = allegato.Item2
        Dim nomefile As String = allegato.Item3
        '
        ' Verifica la presenza del file allegato nella tabella TabFileAllegati
        ' Che come PK non può presentare file con lo stesso nome con riferimento
        ' allo stesso documento
        '
        Dim intToTFileInseriti As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TabFileAllegati WHERE IDTabella ='" & intIDOrdineLocale & "' AND Nomefile ='" & nomefile & "'", Nothing)
        ' The file is recorded once its download has completed. It is
        ' recorded only if TabFileAllegati has no row with the same IDTabella and Nomefile, so
        ' repeated clicks do not add duplicates.
        If intToTFileInseriti = 0 Then

            ' Stores the local document ID, the folder and the file name.
            Call Sql_RegistraFileAllegato(intIDOrdineLocale, strPathDir, nomefile)

        End If

    End Sub

    ''' <summary>
    ''' Updates slot 1 during its download: the bar is measured in percent, and lblStatus1 shows
    ''' the progress as text.
    ''' </summary>
    Private Sub W1_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles W1.DownloadProgressChanged

        prgAll1.Visible = True
        ' Argument {3} is Environment.NewLine, which puts received bytes, size and percentage on
        ' separate lines; sizes pass through FormattaDimensione, and the percentage is shown
        ' without decimals.
        lblStatus1.Text = String.Format("Bytes ricevuti: {0} {3}Dimensione file: {1} {3}Progresso: {2:N0}%", FormattaDimensione(e.BytesReceived), FormattaDimensione(e.TotalBytesToReceive), e.ProgressPercentage, Environment.NewLine)
        ' The bar is scaled in percent, so an unknown size (-1) or one past 2 GB does not overflow
        ' its range.
        prgAll1.Maximum = 100
        prgAll1.Value = e.ProgressPercentage

    End Sub

    ''' <summary>
    ''' Same as the slot 1 handler, for W2, prgAll2 and lblStatus2.
    ''' </summary>
    Private Sub W2_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles W2.DownloadProgressChanged

        prgAll2.Visible = True
        lblStatus2.Text = String.Format("Bytes ricevuti: {0} {3}Dimensione file: {1} {3}Progresso: {2:N0}%", FormattaDimensione(e.BytesReceived), FormattaDimensione(e.TotalBytesToReceive), e.ProgressPercentage, Environment.NewLine)
        prgAll2.Maximum = 100
        prgAll2.Value = e.ProgressPercentage

    End Sub


End Class
