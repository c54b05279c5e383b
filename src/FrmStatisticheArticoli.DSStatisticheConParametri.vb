Imports System.Text
Imports System.Globalization
Imports System.Collections.Generic
Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Text filters travel as SqlParameters. Numeric IDs are converted with Convert.ToInt32 and
    ''' written into the SQL text, so a non-numeric ID string throws FormatException before any
    ''' query runs. Empty and Nothing strings both mean "no filter", because VB compares a Nothing
    ''' string as equal to an empty one. The connection is opened and closed inside the call, and
    ''' the caller receives a new DataSet each time.
    ''' </summary>
    Public Function _DSStatisticheVendita(StrPeriodo As String, strCLiente As String, strDescrizionaArt As String, strIDCategoria As String, _
                                        strData As String, Data_Inizio As Date, Data_fine As Date, strTopNumRec As String, cercaArtPerPrimaLettera As Boolean, bitRaggruppaDati As Boolean, _
                                        strCodArt As String, cercaArtPerPrimaLetteraCodArt As Boolean, intIDMag As Integer, strOrdinamento As String, strFornitoreRiferimento As String, _
                                        strTipoMovimento As String, strLottoSeriale As String, strTaglia As String, strColore As String, cercaLottoSerialeCheIniziaPer As Boolean, _
                                        strCodArtSost As String, strIDTipoCOnto As String, strIDAgente As String) As DataSet  'mi restituisce il dataset per il report delle statistiche senza pannello di ricerca



        Dim strSelect As String
        Dim strSelectTodocument As String
        Dim strSelectFromDocument As String
        Dim strSelectGiorno As String
        Dim strSelectMov As String
        Dim strSelectDocLegacy As String
        Dim strSelectMovLegacy As String
        Dim strSelectDocInteressato As String
        Dim strSelectMovInteressato As String
        Dim strSelectFATT As String
        Dim strSelectCar As String
        Dim strSelectDocumento As String
        Dim strSelectCaricoNonfiscale As String
        Dim strSelectResoCliente As String
        Dim strSelectTipoConto As String
        Dim strWhereTMP1 As String
        Dim strWhereTMP2 As String
        Dim myConnection As SqlClient.SqlConnection


        ' str gathers every filter as a run of " AND (...)" pieces and is never used alone: it is
        ' pasted after each document-type test below. strGroup gathers the columns the grouped
        ' query must add to GROUP BY, so that its HAVING clause may refer to them. parametri holds
        ' one SqlParameter per named placeholder, however often that placeholder is repeated in
        ' the text.
        Dim str As New StringBuilder
        Dim strGroup As New StringBuilder
        Dim parametri As New List(Of SqlClient.SqlParameter)
        Dim intToDay As Integer
        Dim intToYear As Integer
        Dim intToMonth As Integer
        Dim intIDTipoConto As Integer

        'imposto la data per le query
        intToDay = Convert.ToInt32(VariabiliGlobali.DataNow.Day)
        ' Today's day, month and year come from VariabiliGlobali.DataNow rather than the machine
        ' clock, and they feed the GiornoCorr and MeseCorr tests below.
        intToMonth = VariabiliGlobali.DataNow.Month
        intToYear = VariabiliGlobali.DataNow.Year
        strData = Convert.ToString(intToYear & "/" & intToMonth & "/" & intToDay)
        strData = Convert.ToDateTime(strData)

        ' Zero means every warehouse. Any other value is written as a quoted number, which SQL
        ' Server converts implicitly for the integer comparison.
        If intIDMag <> 0 Then
            str.Append(" AND (MovimentazioneArticoli.IDMagazzino = '" & intIDMag & "')")
        End If

        ' The agent is held only on the document header, so this filter also brings in the
        ' TabDocumenti join, which is otherwise left out. The agent column joins strGroup so the
        ' grouped HAVING clause can test it.
        If strIDAgente <> Nothing Then
            Dim intAgente As Int32 = Convert.ToInt32(strIDAgente)
            str.Append(" AND (TabDocumenti.IDAgente = '" & intAgente & "')")
            strSelectFromDocument = " INNER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento  = TabDocumenti.IDDocumento "
            strGroup.Append(" , TabDocumenti.IDAgente ")

        End If

        'creo la stringa che verra aggiunta alla select con l'aggiunta del periodo selezionato
        Select Case StrPeriodo

            Case "GiornoCorr"

                ' Matches today by its three DATEPART pieces, so the time stored in DataOperazione
                ' does not matter. In grouped mode DataOperazione joins the GROUP BY, so an item
                ' gets one row per distinct DataOperazione value rather than one row overall.
                str.Append(" AND (DATEPART(DAY, MovimentazioneArticoli.DataOperazione) = '" & intToDay & "') AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & intToMonth & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & intToYear & "')")
                strGroup.Append(" , MovimentazioneArticoli.DataOperazione ")
                Exit Select
            Case "MeseCorr"
                ' Same approach with month and year only: every movement whose month and year
                ' equal those of DataNow passes, whatever the day.
                str.Append(" AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & intToMonth & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & intToYear & "')")
                strGroup.Append(" , MovimentazioneArticoli.DataOperazione ")
                Exit Select
            Case "PerAnno"
            Case "PerDate"
                ' Bounds come from Data_Inizio and Data_fine, formatted by
                ' FormattaDataISO, and both ends are inclusive.
                str.Append("AND (MovimentazioneArticoli.DataOperazione >= '" & Mod_FunzioniSQL.FormattaDataISO(Data_Inizio) & "') AND (MovimentazioneArticoli.DataOperazione <= '" & Mod_FunzioniSQL.FormattaDataISO(Data_fine) & "')")
                strGroup.Append(" , MovimentazioneArticoli.DataOperazione ")

        End Select

        If Trim(strTaglia) <> Nothing Then
            ' Prefix match: "XL" finds "XL" and "XLL" but not "SXL". A % or _ typed by the user
            ' keeps its LIKE wildcard meaning.
            str.Append(" AND (MovimentazioneArticoli.Taglia LIKE @Taglia + '%')")
            parametri.Add(New SqlClient.SqlParameter("@Taglia", Trim(strTaglia)))
            strGroup.Append(" , MovimentazioneArticoli.Taglia ")
        End If

        If Trim(strColore) <> Nothing Then
            str.Append(" AND (MovimentazioneArticoli.Colore LIKE @Colore + '%')")
            parametri.Add(New SqlClient.SqlParameter("@Colore", Trim(strColore)))
            strGroup.Append(" , MovimentazioneArticoli.Colore ")
        End If

        If Trim(strLottoSeriale) <> Nothing Then
            ' The flag switches between a prefix LIKE and exact equality. Either way the same
            ' @LottoSeriale parameter is added once, after the branch.
            If cercaLottoSerialeCheIniziaPer = True Then
                str.Append(" AND (MovimentazioneArticoli.SerialeLotto LIKE @LottoSeriale + '%')")
                strGroup.Append(" , MovimentazioneArticoli.SerialeLotto ")
            Else
                str.Append(" AND (MovimentazioneArticoli.SerialeLotto = @LottoSeriale)")
                strGroup.Append(" , MovimentazioneArticoli.SerialeLotto ")
            End If
            parametri.Add(New SqlClient.SqlParameter("@LottoSeriale", Trim(strLottoSeriale)))
        End If

        If Trim(strCodArt) <> Nothing Then 'aggiungo il codice articolo nella selezione

            ' The flag chooses a prefix match (True) or a contains match (False). With "AB", the
            ' first finds "AB12" only, while the second also finds "XAB1".
            If cercaArtPerPrimaLetteraCodArt = True Then
                str.Append(" AND (ARTICOLI.CodiceArticolo LIKE @CodArt + '%')")
                strGroup.Append(" , ARTICOLI.CodiceArticolo ")
            Else
                str.Append(" AND (ARTICOLI.CodiceArticolo LIKE '%' + @CodArt + '%')")
                strGroup.Append(" , ARTICOLI.CodiceArticolo ")
            End If
            parametri.Add(New SqlClient.SqlParameter("@CodArt", Trim(strCodArt)))

        End If

        If Trim(strCodArtSost) <> Nothing Then 'aggiungo il codice articolo nella selezione

            ' Replacement codes reuse the code-article flag, so both code filters always use the
            ' same matching mode.
            If cercaArtPerPrimaLetteraCodArt = True Then
                str.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE @CodArtSost + '%')")
                strGroup.Append(" , ARTICOLI.CodiceArtSostituito ")
            Else
                str.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE '%' + @CodArtSost + '%')")
                strGroup.Append(" , ARTICOLI.CodiceArtSostituito ")
            End If
            parametri.Add(New SqlClient.SqlParameter("@CodArtSost", Trim(strCodArtSost)))

        End If

        ' Description has its own prefix flag. Nothing is added to strGroup here, because
        ' ARTICOLI.Descrizione is already in the grouped GROUP BY.
        If Trim(strDescrizionaArt) <> Nothing Then 'aggiungo la descrizione dell'articolo nella selezione

            If cercaArtPerPrimaLettera = True Then
                str.Append(" AND (ARTICOLI.Descrizione LIKE @DescrizioneArt + '%')")
            Else
                str.Append(" AND (ARTICOLI.Descrizione LIKE '%' + @DescrizioneArt + '%')")
            End If
            parametri.Add(New SqlClient.SqlParameter("@DescrizioneArt", Trim(strDescrizionaArt)))

        End If

        If strIDCategoria <> Nothing Then
            Dim intIDCategoria As Integer

            ' A category string that is not a whole number throws here, ending the call before any
            ' database work.
            intIDCategoria = Convert.ToInt32(strIDCategoria)
            str.Append(" AND (ARTICOLI.IDcategorie = '" & intIDCategoria & "')")
            strGroup.Append(" , ARTICOLI.IDcategorie ")

        End If

        If strIDTipoCOnto <> Nothing Then
            intIDTipoConto = Convert.ToInt32(strIDTipoCOnto)
            str.Append(" AND (MovimentazioneArticoli.IDTipoConto = '" & intIDTipoConto & "')")
            strGroup.Append(" , MovimentazioneArticoli.IDTipoConto ")
        End If


        ' Customer text is matched as a prefix of the name stored on the movement row itself, so
        ' no customer table is joined.
        If strCLiente <> Nothing Then
            str.Append(" AND (MovimentazioneArticoli.RagSociale_DescNominativo LIKE @Cliente + '%')")
            parametri.Add(New SqlClient.SqlParameter("@Cliente", Trim(strCLiente)))
            strGroup.Append(" , MovimentazioneArticoli.RagSociale_DescNominativo ")
        End If


        ' Supplier filtering works like the customer one: a prefix match on the name stored on the
        ' movement row.
        If strFornitoreRiferimento <> Nothing Then

            str.Append(" AND (MovimentazioneArticoli.NomeFornitoreRiferimento LIKE @FornitoreRiferimento + '%')")
            parametri.Add(New SqlClient.SqlParameter("@FornitoreRiferimento", Trim(strFornitoreRiferimento)))
            strGroup.Append(" , MovimentazioneArticoli.NomeFornitoreRiferimento ")

        End If

        'gestisco le varie tipologie di stampa (Raggruppati per articolo, non raggruppati per articolo)
        If bitRaggruppaDati = True Then
            ' In grouped mode both extra column lists stay empty, so the grouped SELECT and GROUP
            ' BY gain no name or supplier columns beyond those that strGroup adds.
            If strTipoMovimento = "Venduto" Then
                strSelectDocLegacy = Nothing
                strSelectMovLegacy = Nothing

            ElseIf strTipoMovimento = "Acquistato" Then
                strSelectDocLegacy = Nothing
                strSelectMovLegacy = Nothing


            ElseIf strTipoMovimento = "VendutoAcquistato" Then
                strSelectMovLegacy = Nothing
                strSelectDocLegacy = Nothing
            End If

        ElseIf bitRaggruppaDati = False Then
            If strTipoMovimento = "Venduto" Then
                strSelectDocLegacy = ", MovimentazioneArticoli.RagSociale_DescNominativo"
                strSelectMovLegacy = ", MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento "


            ElseIf strTipoMovimento = "Acquistato" Then
                strSelectMovLegacy = ", MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento "
                strSelectDocLegacy = Nothing


            ElseIf strTipoMovimento = "VendutoAcquistato" Then
                strSelectDocLegacy = ", MovimentazioneArticoli.RagSociale_DescNominativo"
                strSelectMovLegacy = ", MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento "
            End If
        End If

        'gestisco le varie tipologie di stampa (solo acquistato, solo venduto, acquistatoVenduto, solo acquistato non fiscale, solo note di credito
        If strTipoMovimento = "Venduto" Then

            ' Each ticked type adds " OR (IDTipoDoc = n) " followed by the whole filter fragment.
            ' AND binds tighter than OR, so the result reads (type 100 AND filters) OR (type 1 AND
            ' filters) OR ... Without the repeated fragment, the filters would bind only to the
            ' first type.
            If chkDDT.Checked = True Then
                strSelectFATT = " OR (MovimentazioneArticoli.IDTipoDoc = '1') " & str.ToString.Substring(0)
            End If

            If chkFattVendita.Checked = True Then
                strSelectTodocument = " OR (MovimentazioneArticoli.IDTipoDoc = '2') " & str.ToString.Substring(0)
            End If

            If chkScaricoNonfiscale.Checked = True Then
                ' This option matches two kinds of row: IDTipoDoc 21, and IDTipoDoc 0 limited to
                ' rows whose TipoMovimento is N'SCARICO'. That last test is ANDed into the second
                ' branch only.
                strSelectGiorno = " OR (MovimentazioneArticoli.IDTipoDoc = '21') " & str.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = '0' " & str.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'SCARICO' "
            End If

            If chkResoAlFornitore.Checked = True Then
                strSelectCar = " OR (MovimentazioneArticoli.IDTipoDoc = '14') " & str.ToString.Substring(0)
            End If

            If chkNotaDiCredito.Checked = True Then
                strSelectDocInteressato = " OR (MovimentazioneArticoli.IDTipoDoc = '12') " & str.ToString.Substring(0)
            End If

            If chkVenditaBanco.Checked = True Then
                strSelectMovInteressato = " OR (MovimentazioneArticoli.IDTipoDoc = '8') " & str.ToString.Substring(0)
            End If

            ' The fixed '100' test opens the chain, so every ticked type can begin with OR. With
            ' no box ticked, the condition is that test plus the filters alone. strWhereTMP2 is
            ' the same text as a HAVING clause for the grouped query.
            strWhereTMP1 = " WHERE (MovimentazioneArticoli.IDTipoDoc = '100') " & str.ToString.Substring(0) & strSelectFATT & strSelectTodocument & strSelectGiorno & strSelectCar & strSelectDocInteressato & strSelectMovInteressato
            strWhereTMP2 = " HAVING (MovimentazioneArticoli.IDTipoDoc = '100') " & str.ToString.Substring(0) & strSelectFATT & strSelectTodocument & strSelectGiorno & strSelectCar & strSelectDocInteressato & strSelectMovInteressato





        ElseIf strTipoMovimento = "Acquistato" Then

            ' Purchase types follow the same OR-chain pattern: each ticked box contributes its
            ' type code plus the full filter fragment.
            If chkDDTAcquisto.Checked = True Then
                strSelectMov = " OR (MovimentazioneArticoli.IDTipoDoc = '11') " & str.ToString.Substring(0)
            End If

            If chkFattCarico.Checked = True Then
                strSelectDocumento = " OR (MovimentazioneArticoli.IDTipoDoc = '10') " & str.ToString.Substring(0)
            End If

            If chkCaricoNonFiscale.Checked = True Then
                ' Pairs type 15 with type 0 rows whose TipoMovimento is N'CARICO', in the same way
                ' as the unload option pairs type 21 with N'SCARICO'.
                strSelectCaricoNonfiscale = " OR (MovimentazioneArticoli.IDTipoDoc = '15') " & str.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = '0' " & str.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'CARICO' "
            End If

            If chkresoDaCliente.Checked = True Then
                strSelectResoCliente = " OR (MovimentazioneArticoli.IDTipoDoc = '16') " & str.ToString.Substring(0)
            End If

            strWhereTMP1 = " WHERE (MovimentazioneArticoli.IDTipoDoc = '100') " & str.ToString.Substring(0) & strSelectMov & strSelectDocumento & strSelectCaricoNonfiscale & strSelectResoCliente
            strWhereTMP2 = " HAVING (MovimentazioneArticoli.IDTipoDoc = '100') " & str.ToString.Substring(0) & strSelectMov & strSelectDocumento & strSelectCaricoNonfiscale & strSelectResoCliente

        ElseIf strTipoMovimento = "VendutoAcquistato" Then

            ' Combined mode reads both sets of boxes, so the chain can hold any mix of sale and
            ' purchase types. Their order in the chain does not change the result, since the
            ' branches are joined by OR.
            If chkDDT.Checked = True Then
                strSelectFATT = " OR (MovimentazioneArticoli.IDTipoDoc = '1') " & str.ToString.Substring(0)
            End If

            If chkFattVendita.Checked = True Then
                strSelectTodocument = " OR (MovimentazioneArticoli.IDTipoDoc = '2') " & str.ToString.Substring(0)
            End If

            If chkScaricoNonfiscale.Checked = True Then
                strSelectGiorno = " OR (MovimentazioneArticoli.IDTipoDoc = '21') " & str.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = '0') " & str.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'SCARICO') "
            End If

            If chkResoAlFornitore.Checked = True Then
                strSelectCar = " OR (MovimentazioneArticoli.IDTipoDoc = '14') " & str.ToString.Substring(0)
            End If

            If chkNotaDiCredito.Checked = True Then
                strSelectDocInteressato = " OR (MovimentazioneArticoli.IDTipoDoc = '12') " & str.ToString.Substring(0)
            End If

            If chkVenditaBanco.Checked = True Then
                strSelectMovInteressato = " OR (MovimentazioneArticoli.IDTipoDoc = '8') " & str.ToString.Substring(0)
            End If

            If chkDDTAcquisto.Checked = True Then
                strSelectMov = " OR (MovimentazioneArticoli.IDTipoDoc = '11') " & str.ToString.Substring(0)
            End If

            If chkFattCarico.Checked = True Then
                strSelectDocumento = " OR (MovimentazioneArticoli.IDTipoDoc = '10') " & str.ToString.Substring(0)
            End If

            If chkCaricoNonFiscale.Checked = True Then
                strSelectCaricoNonfiscale = "OR (MovimentazioneArticoli.IDTipoDoc = '15') " & str.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = '0') " & str.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'CARICO') "
            End If

            If chkresoDaCliente.Checked = True Then
                strSelectResoCliente = "OR (MovimentazioneArticoli.IDTipoDoc = '16') " & str.ToString.Substring(0)
            End If
            strWhereTMP1 = " WHERE (MovimentazioneArticoli.IDTipoDoc = '100') " & str.ToString.Substring(0) & strSelectFATT & strSelectTodocument & strSelectGiorno & strSelectCar & strSelectDocInteressato & strSelectMovInteressato & strSelectMov & strSelectDocumento & strSelectCaricoNonfiscale & strSelectResoCliente
            strWhereTMP2 = " HAVING (MovimentazioneArticoli.IDTipoDoc = '100') " & str.ToString.Substring(0) & strSelectFATT & strSelectTodocument & strSelectGiorno & strSelectCar & strSelectDocInteressato & strSelectMovInteressato & strSelectMov & strSelectDocumento & strSelectCaricoNonfiscale & strSelectResoCliente
        End If


        ' When strWhereTMP1 is still empty, no chain was built. This fallback gives the query a
        ' WHERE that any positive IDMovArticoli passes, plus the filters. strWhereTMP2 stays empty
        ' in that case, so the grouped query gets no HAVING clause.
        If VerificaLunghezzaNulla.Len2(strWhereTMP1) = 0 Then
            strWhereTMP1 = " WHERE (MovimentazioneArticoli.IDMovArticoli > '0') " & str.ToString.Substring(0)

        End If

        'ordino in base alla selezione del combo di ordinamento
        Select Case strOrdinamento

            Case "Descrizione"
                strOrdinamento = " ORDER BY ARTICOLI.Descrizione"
            Case "Codice Articolo"
                strOrdinamento = " ORDER BY ARTICOLI.CodiceArticolo"
            Case "Data Operazione"

                ' The grouped GROUP BY holds DataOperazione only when a period filter added it
                ' through strGroup. For that reason, ordering by date is dropped in grouped mode.
                If bitRaggruppaDati = False Then
                    strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.DataOperazione)"
                Else
                    strOrdinamento = Nothing
                End If
            Case "Fornitore di riferimento"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.NomeFornitoreRiferimento)"
            Case "Rag.Sociale"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.RagSociale_DescNominativo)"
        End Select

        ' MAX(DISTINCT ...) turns the account-type description into an aggregate, so both SELECT
        ' lists can show it without adding it to either GROUP BY.
        strSelectTipoConto = ", MAX(DISTINCT Tab_TipoConto.Descrizione) AS TipoConto "

        'aggiorno la struttura della query in base ai raggruppamenti
        If bitRaggruppaDati = True Then
            ' Gives one row per item, warehouse, account type, document type and movement kind,
            ' split further by every column in strGroup. Quantities and totals are summed, unit
            ' prices averaged, and Qta is loaded plus unloaded. For example, two movements of one
            ' item in one warehouse with the same IDTipoDoc, with Scaricato 3 and 2 and Caricato
            ' 0, give one row with Scaricato 5 and Qta 5.
            strSelect = " SELECT " & ClausolaTop(strTopNumRec) & " MovimentazioneArticoli.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, " & _
         " SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, ARTICOLI.IDcategorie, ARTICOLI.IDTipologiaArticolo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto, " & _
         " MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.TipoMovimento, MovimentazioneArticoli.Magazzino, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.IDTipoDoc,  " & _
         " SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale, SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato, AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoUnitario,  " & _
         " AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrzUnitarioIvato, SUM(MovimentazioneArticoli.TotImponibileRicavo) AS TotImponibileRicavo, SUM(MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato) AS Qta  " & strSelectTipoConto & strSelectMovLegacy & strSelectDocLegacy & " FROM  MovimentazioneArticoli INNER JOIN   " & _
            "ARTICOLI ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo INNER JOIN   Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto  " & strSelectFromDocument & strWhereTMP1 & " GROUP BY MovimentazioneArticoli.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Barcode, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDcategorie, ARTICOLI.IDTipologiaArticolo, MovimentazioneArticoli.IDTipoConto,   " & _
            " MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.IDMagazzino, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.IDTipoDoc,   " & _
                   " MovimentazioneArticoli.TipoMovimento  " & strSelectMovLegacy & strSelectDocLegacy & strGroup.ToString.Substring(0) & strWhereTMP2 & strOrdinamento

        Else
            ' Groups by nearly every movement column, including IDDocumento, the unit prices and
            ' the row's Qta. Only movements sharing all of those values are merged and their
            ' quantities summed. The filter chain is applied as WHERE only, and the document join
            ' sits before the account-type join.
            strSelect = "SELECT " & ClausolaTop(strTopNumRec) & " ARTICOLI.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo, " & _
                        " SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, ARTICOLI.IDcategorie, " & _
                        " MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc, " & _
                        " SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale, SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato, MovimentazioneArticoli.IdFornitoreRiferimento, " & _
                        "MovimentazioneArticoli.NomeFornitoreRiferimento, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto ," & _
                        "MovimentazioneArticoli.TipoMovimento, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato AS Qta, MovimentazioneArticoli.IDDocumento " & strSelectTipoConto & _
                        "FROM ARTICOLI INNER JOIN MovimentazioneArticoli ON ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " & strSelectFromDocument & " INNER JOIN Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto " & strWhereTMP1 & " GROUP BY ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo,ARTICOLI.Barcode, " & _
                        " ARTICOLI.IDcategorie, MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IdFornitoreRiferimento, " & _
                        "MovimentazioneArticoli.NomeFornitoreRiferimento, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, MovimentazioneArticoli.PrezzoUnitario, " & _
                        "MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.TipoMovimento, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato, " & _
                        " MovimentazioneArticoli.IDDocumento " & strOrdinamento

        End If


        ' Each parameter is attached once even though its placeholder may appear many times in the
        ' text. SQL Server binds every occurrence to the same value.
        myConnection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim myCommand As New SqlClient.SqlDataAdapter(strSelect, myConnection)
        myCommand.SelectCommand.Parameters.AddRange(parametri.ToArray())

        ' The rows land in a single table named ARTICOLI inside the new DataSet.
        _DSStatisticheVendita = New DataSet
        myConnection.Open()
        Try
            myCommand.Fill(_DSStatisticheVendita, "ARTICOLI")


        Finally
            myConnection.Close()
        End Try
        Return _DSStatisticheVendita

    End Function


End Class
