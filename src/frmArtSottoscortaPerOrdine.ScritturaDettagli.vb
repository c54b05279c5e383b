Imports Bukimedia.PrestaSharp.Factories
Imports ClosedXML.Excel
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    'ID tipo documento: 4 ordine al fornitore, 5 ordine/conferma d'ordine cliente (vedi .5)
    Private Enum TipoDoc As Integer
        Ordine_A_FORNITORE = 4
        Ordine_A_CLIENTE = 5
        Conferma_Ordine = 5
    End Enum

    ''' <summary>
    ''' Appends the selected rows of the dgDettagli grid as detail lines of document intIDDoc, then
    ''' recalculates the document totals. It first builds a document number from three parts: the
    ''' NumeroDocumento already stored for intIDDoc, a year suffix taken from the owner form (or "/"
    ''' plus the current year), and the default alphabetic series for intTipoDocumento. Each entry
    ''' of collectionArtSelezionati is a grid row index. For every row the cells are read into
    ''' locals, with defaults for empty cells, and one call to SQL_RegistraDettagliDoc writes the
    ''' line. Totals are recomputed only once, after all rows are written, and for order
    ''' confirmations the committed quantity is then refreshed for every article collected in the
    ''' loop.
    ''' </summary>
    Sub ScriviNeiDettagli(ByVal intIDDoc As Integer, collectionArtSelezionati As Collection, ByVal intIDAnagr As Integer)
        Dim aIDFornit As New ArrayList
        ' Holds the article IDs of the rows written, filled only for order confirmations; an
        ' ArrayList keeps duplicates, so an article selected in two rows is listed twice.
        Dim aIDArt As New ArrayList

        ' blnCredOrdCliente and blnCredOrdCliente_blnScaricoGiacenzaMagazzino are not read from
        ' the grid; the document-type switch inside the loop derives them from
        ' blnScaricoGiacenzaMagazzino.
        Dim blnCalcRitAcconto, blnCredOrdCliente, blnCredOrdCliente_blnScaricoGiacenzaMagazzino, blnScaricoGiacenzaMagazzino As Boolean

        Dim curProvvigConAgente, curPercentRicarico, curPrezzoAcquisto, curScontoRiga1, curScontoRiga2, curScontoRiga3 As [Decimal]
        Dim curTotaleRiga, curScontoRiga4, curScontoRiga5 As [Decimal], intIDMagazzino As Integer
        Dim lngColli As Single

        Dim lngIDArticolo, lngIDricargo, intPrezzoDiListino As Integer
        Dim curQtaConfez, curPrezzoUnitario4dec, curTotaleImposta, curProvvigioneFissa As [Decimal]
        Dim strArt, StrCatego, strSottoCatego, StrMarca, StrDescriz, StrUnitàMis As String
        Dim strSerialeLotto As String, strDataScadLotto, strDataProduzLotto As Date?
        Dim lngPercentIvaArt, lngIDTipoConto, lngIDDicIntento, lngIDDocIncluso, lngIDTipoDocIncluso, lngIDTaglia, lngIDColore As Integer

        Dim curQtaConsegnata, curQtaDaConsegnare As [Decimal]
        Dim lngIDCentroDiCosto, lngIDBuono As Integer

        Dim blnEsisteCompensoSuRicavo, blnCompSaldato, blnInVisione As Boolean
        Dim lngIDTipoMov As Integer, curImportoCompSuRicavo, curImponibileRicavo As [Decimal]
        Dim intIDFornRiferimento As Integer, strNoteTaglia, strNoteColore As String, strNomeFornitoreRif, strNumProtocollo As String, strDataRicevuta As Date?

        Dim intIDUtenteConnesso = VariabiliGlobali.intIDUtenteConnesso

        Dim strNumeroDocumentoAlfaAnno As String
        Dim strDescrizioneDoc As String

        'Recupero il protocollo da associare al documento.
        '*******************************************************************************
        'Recupero il protocollo numerico e lo compongo con quello alfabetico.
        Dim strAlfaDoc As String = ModSQL_NumSecondariaDoc.SQL_NumerazionePredef(intTipoDocumento)

        ' A value whose Len2 is zero is forced to "", so the number concatenation below adds
        ' nothing for it instead of working with a null.
        If VerificaLunghezzaNulla.Len2(strAlfaDoc) = 0 Then
            strAlfaDoc = ""
        End If

        Dim strNumeroDocumento As String
        Dim StrAnnoReale As String
        ' The year suffix is used as typed (trimmed) in the owner's txtNumerazAnno, so that text
        ' must already carry its own separator; for any other owner the suffix is built as "/"
        ' plus the current year.
        If FormPadre = "Form_Documenti" Then
            StrAnnoReale = Trim((CType(Owner, Form_Documenti)).txtNumerazAnno.Text)
        ElseIf FormPadre = "VBTouch_Screen" Then
            StrAnnoReale = Trim((CType(Owner, VBTouch_Screen)).txtNumerazAnno.Text)
        Else
            StrAnnoReale = "/" & VariabiliGlobali.DataNow().Year
        End If
        'Standard
        strNumeroDocumento = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")) & StrAnnoReale & Trim(strAlfaDoc)

        If FormPadre = "Form_Documenti" Then
            strDescrizioneDoc = strNomeDocumento & " N° " & Trim(strNumeroDocumento) & " del " & (CType(Owner, Form_Documenti)).DataDoc.Text
        ElseIf FormPadre = "VBTouch_Screen" Then
            strDescrizioneDoc = strNomeDocumento & " N° " & Trim(strNumeroDocumento) & " del " & (CType(Owner, VBTouch_Screen)).DataDoc.Text
        End If

        ' This trimmed number is passed unchanged to every detail line written below.
        strNumeroDocumentoAlfaAnno = Trim(strNumeroDocumento)

        '*******************************************************************************
        '*******************************************************************************

        Mod_FunzioniSQL.RecuperaRagioneSociale(intIDAnagr)

        ' The company-name lookup above always runs, even for intIDAnagr = 0, while this
        ' contact-type lookup is skipped in that case.
        If intIDAnagr <> 0 Then Mod_FunzioniSQL.SQL_RicavaTipoContatto(intIDAnagr)

        ' Declared outside the loop, so lngColorino keeps its value from one selected row to the
        ' next.
        Dim lngColorino As Integer

        ' Each item is a row index of dgDettagli, converted with CInt on every read; rows are
        ' written in the collection's order, one detail line per item, and an empty collection
        ' writes no lines but the totals are still recalculated.
        For Each rgRVCorr2 In collectionArtSelezionati

            With dgDettagli
                ' Both branches leave lngColorino at the current year: the Anno cell is only
                ' tested for emptiness and its value is never copied, the first row sets the year
                ' and later rows keep it.
                If Len2(.Item("Anno", CInt(rgRVCorr2)).Value) = 0 Then
                    lngColorino = VariabiliGlobali.DataNow().Year
                Else
                    If lngColorino = 0 Then
                        lngColorino = VariabiliGlobali.DataNow().Year
                    Else
                    End If
                End If

                ' From here each cell follows the same rule: when Len2 of its value is zero the
                ' local gets a default, otherwise the value is converted implicitly to the local's
                ' type, so text that is not a number in a numeric column raises an
                ' InvalidCastException.
                If Len2(.Item("CodArticolo", CInt(rgRVCorr2)).Value) = 0 Then
                    strArt = ""
                Else
                    strArt = .Item("CodArticolo", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("categoria", CInt(rgRVCorr2)).Value) = 0 Then
                    StrCatego = ""
                Else
                    StrCatego = .Item("categoria", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("col_SottoCategoria", CInt(rgRVCorr2)).Value) = 0 Then
                    strSottoCatego = ""
                Else
                    strSottoCatego = .Item("col_SottoCategoria", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("col_Marca", CInt(rgRVCorr2)).Value) = 0 Then
                    StrMarca = ""
                Else
                    StrMarca = .Item("col_Marca", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("Descrizione", CInt(rgRVCorr2)).Value) = 0 Then
                    StrDescriz = ""
                Else
                    StrDescriz = .Item("Descrizione", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("UnitàM", CInt(rgRVCorr2)).Value) = 0 Then
                    StrUnitàMis = ""
                Else
                    StrUnitàMis = .Item("UnitàM", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("Quantità", CInt(rgRVCorr2)).Value) = 0 Then
                    curQtaConfez = 0
                Else
                    curQtaConfez = .Item("Quantità", CInt(rgRVCorr2)).Value
                End If
                ' Unlike the other numeric fields, an empty Listino defaults to 1 rather than 0.
                If Len2(.Item("Listino", CInt(rgRVCorr2)).Value) = 0 Then
                    intPrezzoDiListino = 1
                Else
                    intPrezzoDiListino = .Item("Listino", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("PrzUnit4dec", CInt(rgRVCorr2)).Value) = 0 Then
                    curPrezzoUnitario4dec = 0
                Else
                    curPrezzoUnitario4dec = .Item("PrzUnit4dec", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("Sconto1", CInt(rgRVCorr2)).Value) = 0 Then
                    curScontoRiga1 = 0
                Else
                    curScontoRiga1 = .Item("Sconto1", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("Sconto2", CInt(rgRVCorr2)).Value) = 0 Then
                    curScontoRiga2 = 0
                Else
                    curScontoRiga2 = .Item("Sconto2", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("Sconto3", CInt(rgRVCorr2)).Value) = 0 Then
                    curScontoRiga3 = 0
                Else
                    curScontoRiga3 = .Item("Sconto3", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("Sconto4", CInt(rgRVCorr2)).Value) = 0 Then
                    curScontoRiga4 = 0
                Else
                    curScontoRiga4 = .Item("Sconto4", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("Sconto5", CInt(rgRVCorr2)).Value) = 0 Then
                    curScontoRiga5 = 0
                Else
                    curScontoRiga5 = .Item("Sconto5", CInt(rgRVCorr2)).Value
                End If
                ' Row taxable and tax totals are taken as the grid already holds them; nothing
                ' here recomputes them from quantity, price and discounts.
                If Len2(.Item("TotaleImponibile", CInt(rgRVCorr2)).Value) = 0 Then
                    curTotaleRiga = 0
                Else
                    curTotaleRiga = .Item("TotaleImponibile", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("TotaleImposta", CInt(rgRVCorr2)).Value) = 0 Then
                    curTotaleImposta = 0
                Else
                    curTotaleImposta = .Item("TotaleImposta", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("IDarticolo", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDArticolo = 0
                Else
                    lngIDArticolo = .Item("IDarticolo", CInt(rgRVCorr2)).Value
                End If
                ' The IDCategorie column feeds lngIDricargo.
                If Len2(.Item("IDCategorie", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDricargo = 0
                Else
                    lngIDricargo = .Item("IDCategorie", CInt(rgRVCorr2)).Value
                End If
                ' IDCodIva has no empty check, so every selected row must carry a VAT code; a
                ' DBNull here fails the conversion to Integer and stops the loop.
                lngPercentIvaArt = .Item("IDCodIva", CInt(rgRVCorr2)).Value
                Dim lngAliquota As [Decimal]
                ' The rate is looked up from the code, and both the code (lngPercentIvaArt) and
                ' its rate (lngAliquota) are passed to the detail line.
                lngAliquota = Mod_TabCodiciIva.SQL_RicavaAliqIva(lngPercentIvaArt)
                If Len2(.Item("Provv", CInt(rgRVCorr2)).Value) = 0 Then
                    curProvvigConAgente = 0
                Else
                    curProvvigConAgente = .Item("Provv", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("percentRic", CInt(rgRVCorr2)).Value) = 0 Then
                    curPercentRicarico = 0
                Else
                    curPercentRicarico = .Item("percentRic", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("prezzoAcquisto", CInt(rgRVCorr2)).Value) = 0 Then
                    curPrezzoAcquisto = 0
                Else
                    curPrezzoAcquisto = .Item("prezzoAcquisto", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("CalcRitAcconto", CInt(rgRVCorr2)).Value) = 0 Then
                    blnCalcRitAcconto = False
                Else
                    blnCalcRitAcconto = .Item("CalcRitAcconto", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("colIDMagazzino", CInt(rgRVCorr2)).Value) = 0 Then
                    intIDMagazzino = 0
                Else
                    intIDMagazzino = .Item("colIDMagazzino", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("IDTipoConto", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDTipoConto = 0
                Else
                    lngIDTipoConto = .Item("IDTipoConto", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("IDDocIncluso", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDDocIncluso = 0
                Else
                    lngIDDocIncluso = .Item("IDDocIncluso", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("IDTipoDocIncluso", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDTipoDocIncluso = 0
                Else
                    lngIDTipoDocIncluso = .Item("IDTipoDocIncluso", CInt(rgRVCorr2)).Value
                End If

                ' This flag is not passed to the registration call directly; the document-type
                ' switch below routes it to one of two parameters.
                If Len2(.Item("ScaricaMagazzino", CInt(rgRVCorr2)).Value) = 0 Then
                    blnScaricoGiacenzaMagazzino = False
                Else
                    blnScaricoGiacenzaMagazzino = .Item("ScaricaMagazzino", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("col_ProvvigioneFissa", CInt(rgRVCorr2)).Value) = 0 Then
                    curProvvigioneFissa = 0
                Else
                    curProvvigioneFissa = .Item("col_ProvvigioneFissa", CInt(rgRVCorr2)).Value
                End If

                ' The lot fields are tested with IsDBNull instead of Len2: a DBNull becomes
                ' Nothing, while an empty string is kept as "".
                If IsDBNull(.Item("SerialeLotto", CInt(rgRVCorr2)).Value) = False Then
                    strSerialeLotto = .Item("SerialeLotto", CInt(rgRVCorr2)).Value
                Else
                    strSerialeLotto = Nothing
                End If

                If IsDBNull(.Item("DataScadLotto", CInt(rgRVCorr2)).Value) = False Then
                    strDataScadLotto = .Item("DataScadLotto", CInt(rgRVCorr2)).Value
                Else
                    strDataScadLotto = Nothing
                End If

                If IsDBNull(.Item("DataProdLotto", CInt(rgRVCorr2)).Value) = False Then
                    strDataProduzLotto = .Item("DataProdLotto", CInt(rgRVCorr2)).Value
                Else
                    strDataProduzLotto = Nothing
                End If

                ' A DBNull NumColli sets lngColli to 0 for the current row.
                If IsDBNull(.Item("NumColli", CInt(rgRVCorr2)).Value) = False Then
                    lngColli = .Item("NumColli", CInt(rgRVCorr2)).Value
                Else
                    lngColli = 0
                End If

                If IsDBNull(.Item("colIDDicIntento", CInt(rgRVCorr2)).Value) = False Then
                    lngIDDicIntento = .Item("colIDDicIntento", CInt(rgRVCorr2)).Value
                Else
                    lngIDDicIntento = 0
                End If

                ' On DBNull the protocol number becomes "", while the receipt date just below
                ' becomes Nothing.
                If IsDBNull(.Item("colNumProtocollo", CInt(rgRVCorr2)).Value) = False Then
                    strNumProtocollo = .Item("colNumProtocollo", CInt(rgRVCorr2)).Value
                Else
                    strNumProtocollo = ""
                End If

                If IsDBNull(.Item("colDataRicevuta", CInt(rgRVCorr2)).Value) = False Then
                    strDataRicevuta = .Item("colDataRicevuta", CInt(rgRVCorr2)).Value
                Else
                    strDataRicevuta = Nothing
                End If

                If IsDBNull(.Item("colIDBuono", CInt(rgRVCorr2)).Value) = False Then
                    lngIDBuono = .Item("colIDBuono", CInt(rgRVCorr2)).Value
                Else
                    lngIDBuono = 0
                End If

                ' Here the test is written the other way round: a non-zero length reads the cell
                ' and the fallback is 0.
                If Len2(.Item("IdFornRiferimento", CInt(rgRVCorr2)).Value) <> 0 Then
                    intIDFornRiferimento = .Item("IdFornRiferimento", CInt(rgRVCorr2)).Value
                Else
                    intIDFornRiferimento = 0
                End If

                ' NomeFornitoreRif has no empty or DBNull check, so the cell value goes to the
                ' detail line as it stands.
                strNomeFornitoreRif = .Item("NomeFornitoreRif", CInt(rgRVCorr2)).Value

                ' The IDTipologiaArt column feeds lngIDTipoMov, which is passed as the line's
                ' movement type.
                If Len2(.Item("IDTipologiaArt", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDTipoMov = 0
                Else
                    lngIDTipoMov = .Item("IDTipologiaArt", CInt(rgRVCorr2)).Value
                End If

                If IsDBNull(.Item("Taglia", CInt(rgRVCorr2)).Value) = False Then
                    strNoteTaglia = .Item("Taglia", CInt(rgRVCorr2)).Value
                Else
                    strNoteTaglia = ""
                End If

                If IsDBNull(.Item("Colore", CInt(rgRVCorr2)).Value) = False Then
                    strNoteColore = .Item("Colore", CInt(rgRVCorr2)).Value
                Else
                    strNoteColore = ""
                End If
                If Len2(.Item("IDTaglia", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDTaglia = 0
                Else
                    lngIDTaglia = .Item("IDTaglia", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("IDColore", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDColore = 0
                Else
                    lngIDColore = .Item("IDColore", CInt(rgRVCorr2)).Value
                End If

                ' Delivered and still-to-deliver quantities are copied from the grid, with no
                ' check against the row quantity.
                If Len2(.Item("QtaConsegnata", CInt(rgRVCorr2)).Value) = 0 Then
                    curQtaConsegnata = 0
                Else
                    curQtaConsegnata = .Item("QtaConsegnata", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("QtaDaConsegnare", CInt(rgRVCorr2)).Value) = 0 Then
                    curQtaDaConsegnare = 0
                Else
                    curQtaDaConsegnare = .Item("QtaDaConsegnare", CInt(rgRVCorr2)).Value
                End If

                If Len2(.Item("IDCentroDiCosto", CInt(rgRVCorr2)).Value) = 0 Then
                    lngIDCentroDiCosto = 0
                Else
                    lngIDCentroDiCosto = .Item("IDCentroDiCosto", CInt(rgRVCorr2)).Value
                End If

                ' The document type decides where the ScaricaMagazzino flag goes, given here as
                ' (blnCredOrdCliente, blnCredOrdCliente_blnScaricoGiacenzaMagazzino,
                ' blnEsisteCompensoSuRicavo). A supplier order sends it to the first flag; a
                ' customer order sends it to the second and sets the third to True. Every other
                ' type sends it to the second with the third False. For example, ScaricaMagazzino
                ' True on a supplier order gives (True, False, False).
                If intTipoDocumento = CInt(TipoDoc.Ordine_A_FORNITORE) Then
                    blnEsisteCompensoSuRicavo = False
                    blnCredOrdCliente = blnScaricoGiacenzaMagazzino
                    blnCredOrdCliente_blnScaricoGiacenzaMagazzino = False

                ElseIf intTipoDocumento = CInt(TipoDoc.Ordine_A_CLIENTE) Then
                    blnEsisteCompensoSuRicavo = True
                    blnCredOrdCliente = False
                    blnCredOrdCliente_blnScaricoGiacenzaMagazzino = blnScaricoGiacenzaMagazzino
                Else
                    blnEsisteCompensoSuRicavo = False
                    blnCredOrdCliente = False
                    blnCredOrdCliente_blnScaricoGiacenzaMagazzino = blnScaricoGiacenzaMagazzino
                End If

                If Len2(.Item("col_ImportoCompenso", CInt(rgRVCorr2)).Value) = 0 Then
                    curImportoCompSuRicavo = 0
                Else
                    curImportoCompSuRicavo = .Item("col_ImportoCompenso", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("col_CompSaldato", CInt(rgRVCorr2)).Value) = 0 Then
                    blnCompSaldato = False
                Else
                    blnCompSaldato = .Item("col_CompSaldato", CInt(rgRVCorr2)).Value
                End If
                If Len2(.Item("TotImponibileRicavo", CInt(rgRVCorr2)).Value) = 0 Then
                    curImponibileRicavo = 0
                Else
                    curImponibileRicavo = .Item("TotImponibileRicavo", CInt(rgRVCorr2)).Value
                End If

                ' Col_InVisione is tested with IsDBNull, so it falls back to False only on DBNull.
                If IsDBNull(.Item("Col_InVisione", CInt(rgRVCorr2)).Value) = False Then
                    blnInVisione = .Item("Col_InVisione", CInt(rgRVCorr2)).Value
                Else
                    blnInVisione = False
                End If

                ' Reset to 0 for each row before it is passed as the last argument of the
                ' registration call.
                Dim intRetVal As Integer = 0

                ' Arguments are positional and must match the parameter order of
                ' SQL_RegistraDettagliDoc exactly. Most come from the current row, while intIDDoc,
                ' intTipoDocumento, the document number and intIDAnagr are the same for every line
                ' of this call.
                Call ModSQL_TabDocumentoDettaglio.SQL_RegistraDettagliDoc(intIDDoc, intTipoDocumento, strNumeroDocumentoAlfaAnno, strArt, StrDescriz, StrCatego, StrUnitàMis, lngAliquota, curQtaConfez, intPrezzoDiListino, curPrezzoUnitario4dec, 0, curScontoRiga1, curScontoRiga2, curScontoRiga3, curTotaleImposta, curTotaleRiga, lngIDArticolo, lngPercentIvaArt, lngColorino, lngIDricargo, curPercentRicarico, curPrezzoAcquisto, curProvvigConAgente, blnCalcRitAcconto, intIDMagazzino, lngIDTipoConto, lngIDDocIncluso, lngIDTipoDocIncluso, blnCredOrdCliente_blnScaricoGiacenzaMagazzino, blnCredOrdCliente, strSerialeLotto, strDataScadLotto, lngIDTipoMov, 0, lngIDTaglia, lngIDColore, strNoteTaglia, strNoteColore, intIDFornRiferimento, strNomeFornitoreRif, strDataProduzLotto, curQtaConsegnata, curQtaDaConsegnare, lngIDCentroDiCosto, blnEsisteCompensoSuRicavo, lngColli, curProvvigioneFissa, curImportoCompSuRicavo, blnCompSaldato, blnInVisione, curImponibileRicavo, curScontoRiga4, curScontoRiga5, intIDAnagr, StrMarca, strSottoCatego, lngIDDicIntento, strNumProtocollo, strDataRicevuta, lngIDBuono, 0, 0, 0, 0, 0, intRetVal)
                ' Only order confirmations collect articles. A row with an empty IDarticolo (read
                ' as 0) is left out of the committed-quantity update.
                If intTipoDocumento = CInt(TipoDoc.Conferma_Ordine) Then
                    If CInt(lngIDArticolo) <> 0 Then
                        aIDArt.Add(lngIDArticolo)
                    End If
                End If
            End With
        Next
        '//* ******* FINE INSERIMENTO DOCUMENTO DETTAGLIO *********

        'RICALCOLA IL TOTALE IMPONIBILE E IMPOSTA
        Call CalcoloTotaliDoc(intIDDoc)


        ' The totals are recalculated once, after the loop, so they include every line just
        ' written. After that, for order confirmations only, the committed quantity is updated for
        ' the collected article IDs.
        If intTipoDocumento = CInt(TipoDoc.Conferma_Ordine) Then Mod_FunzioniSQL.AggiornaQTAImpegnata(aIDArt)

    End Sub

End Class
