' Gathers the stock-movement queries on MovimentazioneArticoli into module functions, plus one
' query on TabDocumenti_Dettaglio. Each function builds SQL text, hands it to one of cl's scalar,
' dataset or non-query methods, and in most cases catches errors by showing a MessageBox and
' returning a default such as 0, Nothing or the value held so far. Stock is derived as the sum of
' Caricato minus Scaricato, optionally narrowed by warehouse, lot or serial. Both stock functions
' report non-positive totals as 0 when SQL_ConsentiMovSottoscorta returns False. Several functions
' take a caller-built fragment that must start with AND, because it is appended after a fixed
' WHERE or HAVING condition. Writes pass their values in a parameter dictionary: the insert
' derives its totals from unit price and quantity according to the movement direction, and the
' update copies article details onto existing rows.
Imports GalsaNor.ModuloLog

Module ModSQL_MOvimentazione

    ''' <summary>
    ''' Maps each listed document type ID to its own _MostraColIn... check, always called with
    ''' "vis_Giacenza", and returns that check's result. An ID not listed, such as 3 or 8, matches
    ''' no Case, so the return variable keeps its Boolean default and the function returns False.
    ''' </summary>
    Public Function ConsenticalcoloGiacenzaInDatagrid(ByVal intIDTipoDoc As Integer) As Boolean

        Select Case intIDTipoDoc
            Case 1
                If _MostraColInDDT("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
            Case 2
                If _MostraColInFattureV("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
            Case 7
                If _MostraColInFattProforma("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
            Case 4
                If _MostraColInOrdineAcq("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
            Case 5
                If _MostraColInOrdineV("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
            Case 6
                If _MostraColInPrev("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
            Case 12
                If _MostraColInFattureNC("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
            Case 10
                If _MostraColInFattAcq("vis_Giacenza") = True Then
                    ConsenticalcoloGiacenzaInDatagrid = True
                Else
                    ConsenticalcoloGiacenzaInDatagrid = False
                End If
        End Select
    End Function

    ''' <summary>
    ''' Counts the current company's movement rows. strCondizAnd is appended after the closing
    ''' parenthesis, so it must be empty or begin with " AND", for example " AND IDArticolo = '5'".
    ''' On failure the message is shown and 0 is returned, because intRecordEsistenti is still at
    ''' its initial value.
    ''' </summary>
    Public Function SQL_ContaRecord_MovimentazioneArticoli(ByVal strCondizAnd As String) As Integer
        Dim intRecordEsistenti As Integer = 0
        Dim sb As New System.Text.StringBuilder()
        Dim sSQL As String = " SELECT COUNT(*) FROM MovimentazioneArticoli WHERE " &
                             "(IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "') " & strCondizAnd

        Try
            intRecordEsistenti = cl._sqlScalar_int(sSQL, Nothing)

            SQL_ContaRecord_MovimentazioneArticoli = intRecordEsistenti


        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabellaUnitaMisura " & vbCrLf & ex.Message)
            SQL_ContaRecord_MovimentazioneArticoli = intRecordEsistenti
        End Try

    End Function

    ''' <summary>
    ''' The GROUP BY includes IDMovArticoli, so every movement stays in its own group and the HAVING
    ''' works as a row filter on the company plus strCondizAnd. strOrderMin_Max must hold the ORDER
    ''' BY clause, and it decides which single row TOP (1) keeps; "ORDER BY PrezzoUnitario ASC", for
    ''' example, keeps the lowest price. Nothing is returned on error, so callers must check before
    ''' reading Tables.
    ''' </summary>
    Public Function SQL_DS_CostiFornitore(ByVal strCondizAnd As String, ByVal strOrderMin_Max As String) As DataSet
        Dim sb As New System.Text.StringBuilder()
        Dim sSQL As String = "SELECT TOP (1) IDAzienda, IDAnagrafica, RagSociale_DescNominativo, IDArticolo, TipologiaConto, PrezzoUnitario" &
                             " FROM MovimentazioneArticoli GROUP BY IDAzienda, IDAnagrafica, RagSociale_DescNominativo, IDArticolo, TipologiaConto, " &
                             "PrezzoUnitario, IDMovArticoli, DataOperazione HAVING (IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "') " &
                              strCondizAnd & strOrderMin_Max
        Try
            Dim dsTemp As New DataSet
            dsTemp = cl._DataSet(sSQL, "MovimentazioneArticoli")
            Return (dsTemp)

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DS_CostiFornitore " & vbCrLf & ex.Message)
            Return (Nothing)
        End Try
    End Function

    Public Function SQL_DSMovimentazioneArticoli(ByVal strCondizAND As String, ByVal strOrdinaPer As String) As DataSet
        Dim sb As New System.Text.StringBuilder()
        ' (1=1) lets strCondizAND always start with AND, even when the caller has no other
        ' condition. Rows whose TipologiaConto is 'Rettifica quantità' are always left out.
        ' strOrdinaPer may be empty or a full ORDER BY clause.
        Dim sSQL As String = "SELECT * FROM MovimentazioneArticoli WHERE (1=1) AND TipologiaConto <> 'Rettifica quantità' " & strCondizAND & " " & strOrdinaPer


        Try
            Dim dsTemp As New DataSet
            dsTemp = cl._DataSet(sSQL, "MovimentazioneArticoli")
            Return (dsTemp)

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSMovimentazioneArticoli " & vbCrLf & ex.Message)
            Return (Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Copies the article's code, description and category onto every movement row that has this
    ''' IDArticolo. There is no IDAzienda condition, so rows of all companies are rewritten. Values
    ''' travel as named parameters, and an error is only shown, never passed to the caller.
    ''' </summary>
    Public Sub SQL_UpdateArtInTabMovimenti(ByVal intIDarticolo As Integer,
                                           ByVal strCodArt As String,
                                           ByVal strDescr As String,
                                           ByVal intIDcateg As Integer,
                                           ByVal strCateg As String)

        Dim strSQL1 As String = "UPDATE MovimentazioneArticoli SET " &
                               "[CodiceArticolo] = @CodiceArticolo " &
                               ",[Descrizione] = @Descrizione " &
                               ",[IDcategorie] = @IDcategorie " &
                               ",[categoria] = @categoria " &
                               " WHERE IDArticolo = @IDArticolo "

        Dim dictionary As New Dictionary(Of String, Object)
        dictionary.Add("@CodiceArticolo", strCodArt)
        dictionary.Add("@Descrizione", strDescr)
        dictionary.Add("@IDcategorie", intIDcateg)
        dictionary.Add("@categoria", strCateg)
        dictionary.Add("@IDArticolo", intIDarticolo)

        Try
            cl._ExecuteNonQueryParam(strSQL1, dictionary, "")

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_UpdateArtInTabMovimenti " & vbCrLf & ex.Message)
        End Try

    End Sub

    Public Sub SQL_EliminaMovimenti(ByVal strCOndizAND As String)
        Dim connection As SqlClient.SqlConnection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim intIDUtenteConnesso As String = Convert.ToString(VariabiliGlobali.intIDUtenteConnesso)
        connection.Open()

        ' Deletes the current company's rows that match strCOndizAND. If the condition is empty,
        ' every movement of the company is removed, so callers must pass the narrowing AND clause,
        ' such as " AND IDDocumento = 12".
        Dim strSQL As String = "DELETE FROM MovimentazioneArticoli WHERE IDAzienda ='" & VariabiliGlobali.intIDAziendaCorrente & "' " & strCOndizAND

        Try
            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show("Errore nella sub : SQL_EliminaMovimenti(" & vbCrLf & ex.Message)
        Finally
            connection.Close()
        End Try


    End Sub

    ''' <summary>
    ''' - ***FUNZIONE AGGIORNATIVA D.4.1.7
    ''' </summary>
    ''' <param name="intIDArt"></param>
    ''' <param name="IntIDMagazzino"></param>
    ''' <returns></returns>
    ''' <remarks>Il campo 'IDMagazzino' viene compilato solo con valore diverso da "0" nel caso di CARICO/SCARICO MERCE, ma rimane a "0" 
    ''' in tutti i movimenti aggiuntivi al carico es: bollette acquisto per trasporto merce, spese di incasso, commissioni, ecc.</remarks>
    Public Function SQL_SommaCaricato(ByVal intIDArt As Integer, ByVal IntIDMagazzino As Integer) As Single
        Dim SommaCaricato_Temp As Single = 0
        Dim sb As New System.Text.StringBuilder()

        ' When SQL_ContaArticoliInMovimenti finds no rows for the article in the current company,
        ' 0 is returned without running the sum.
        If SQL_ContaArticoliInMovimenti(intIDArt) = 0 Then
            SommaCaricato_Temp = 0
            Return (SommaCaricato_Temp)
        End If

        ' A warehouse condition is added only for a non-zero ID, so 0 means all warehouses. Per
        ' the remarks, extra movements keep IDMagazzino 0 and are therefore included only in the
        ' all-warehouses total.
        If IntIDMagazzino <> 0 Then sb.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")

        ' Sums Caricato over rows whose Reso is not 'True'. Returned quantities are therefore left
        ' to the Reso sums further down.
        Dim sSQL As String = "SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE (IDMovArticoli > '0') AND IDArticolo = '" &
                                 intIDArt & "'AND Reso <> 'True' " & sb.ToString.Substring(0)

        Try
            SommaCaricato_Temp = cl._sqlScalar_snl(sSQL, Nothing)

            Return (SommaCaricato_Temp)

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_SommaCaricato(" & vbCrLf & ex.Message)
            Return (SommaCaricato_Temp)
        End Try
    End Function

    ''' <summary>
    ''' - ***FUNZIONE AGGIORNATIVA D.4.1.7
    ''' </summary>
    ''' <param name="intIDArt"></param>
    ''' <param name="IntIDMagazzino"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SQL_SommaScaricato(ByVal intIDArt As Integer, ByVal IntIDMagazzino As Integer) As Single
        Dim SommaScaricato_Temp As Single = 0
        Dim sb As New System.Text.StringBuilder()

        ' Uses the same guard as SQL_SommaCaricato: an article with no rows in the current company
        ' gives 0 with no sum query.
        If SQL_ContaArticoliInMovimenti(intIDArt) = 0 Then
            SommaScaricato_Temp = 0
            Return (SommaScaricato_Temp)
        End If

        If IntIDMagazzino <> 0 Then sb.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")

        ' Sums Scaricato for the current company and article, leaving out Reso rows. The optional
        ' warehouse condition from sb is appended at the end.
        Dim sSQL As String = "SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE (IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente &
                                "') AND IDArticolo = '" & intIDArt & "'AND Reso <> 'True' " & sb.ToString.Substring(0)

        Try
            SommaScaricato_Temp = cl._sqlScalar_snl(sSQL, Nothing)

            Return (SommaScaricato_Temp)

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_SommaCaricato(" & vbCrLf & ex.Message)
            Return (SommaScaricato_Temp)
        End Try
    End Function

    ''' <summary>
    ''' Counts the article's rows in the current company. Both Somma functions use this count as a
    ''' zero guard, and it returns 0 on error.
    ''' </summary>
    Public Function SQL_ContaArticoliInMovimenti(ByVal intIDArt As Integer) As Integer
        Dim intRecordEsistenti As Integer = 0
        Dim sSQL As String = " SELECT COUNT(*) FROM MovimentazioneArticoli WHERE (IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente &
                             "') AND IDArticolo = '" & intIDArt & "'"

        Try
            intRecordEsistenti = cl._sqlScalar_int(sSQL, Nothing)

            SQL_ContaArticoliInMovimenti = intRecordEsistenti

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_ContaArticoliInMovimenti(" & vbCrLf & ex.Message)

            SQL_ContaArticoliInMovimenti = intRecordEsistenti
        End Try
    End Function


    ''' <summary>
    ''' Totals Scaricato for Reso rows with IDTipoDoc 14, for the article and, when the ID is not
    ''' zero, for one warehouse. On error it returns 0, the initial value.
    ''' </summary>
    Public Function SQL_SommaTotResoAlFornitore(ByVal intIDArt As Integer, ByVal IntIDMagazzino As Integer) As Single
        Dim sb As New System.Text.StringBuilder()
        Dim Sommaresi_fornitore As Single = 0

        If IntIDMagazzino <> 0 Then sb.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")


        Dim sSQL As String = "SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE (IDTipoDoc = '14') AND IDArticolo = '" &
                             intIDArt & "'AND Reso = 'True' " & sb.ToString.Substring(0)

        Try
            Sommaresi_fornitore = cl._sqlScalar_snl(sSQL, Nothing)

            SQL_SommaTotResoAlFornitore = Sommaresi_fornitore

        Catch ex As Exception

            MessageBox.Show("Errore nella funzione : SQL_SommaTotResoAlFornitore(" & vbCrLf & ex.Message)
            SQL_SommaTotResoAlFornitore = Sommaresi_fornitore
        End Try
    End Function

    ''' <summary>
    ''' Mirrors SQL_SommaTotResoAlFornitore but totals Caricato for Reso rows with IDTipoDoc 16.
    ''' </summary>
    Public Function SQL_SommaTotResoDalCliente(ByVal intIDArt As Integer, ByVal IntIDMagazzino As Integer) As Single
        Dim sb As New System.Text.StringBuilder()
        Dim SommaResiDalCliente As Single = 0

        If IntIDMagazzino <> 0 Then sb.Append(" AND IDMagazzino = '" & IntIDMagazzino & "'")

        Dim sSQL As String = "SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE (IDTipoDoc = '16') AND IDArticolo = '" &
                             intIDArt & "'AND Reso = 'True' " & sb.ToString.Substring(0)

        Try
            SommaResiDalCliente = cl._sqlScalar_snl(sSQL, Nothing)

            SQL_SommaTotResoDalCliente = SommaResiDalCliente

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_SommaTotResoDalCliente(" & vbCrLf & ex.Message)
            SQL_SommaTotResoDalCliente = SommaResiDalCliente
        End Try
    End Function

    Public Function SQL_RicavaGiacenzaArticolo(ByVal intIDArt As Integer, ByVal strIDMagazzino As String) As Single
        Dim sb As New System.Text.StringBuilder()

        Dim sGiacenza_Temp As Single

        ' strIDMagazzino is compared with the number 0, so VB compares it as a number: "0" keeps
        ' all warehouses and "3" limits the sum to warehouse 3.
        If strIDMagazzino <> 0 Then
            Dim intIDMagazzinoTemp As Integer = Convert.ToInt32(strIDMagazzino)
            sb.Append(" AND (IDMagazzino = '" & intIDMagazzinoTemp & "')")
        End If

        Dim sSQL As String

        ' Net stock is the sum of Caricato minus Scaricato over the article's rows. For example, a
        ' load of 10 and unloads of 4 and 3 give 3. No Reso or company condition is applied here.
        sSQL = "SELECT SUM(Caricato - Scaricato) AS Giacenza FROM  MovimentazioneArticoli WHERE (IDArticolo = '" & intIDArt & "') " & sb.ToString.Substring(0)

        Try
            sGiacenza_Temp = cl._sqlScalar_snl(sSQL, Nothing)

            ' When SQL_ConsentiMovSottoscorta returns False, any result of 0 or less is reported
            ' as 0, so -2 becomes 0. When it returns True, a negative stock is returned as it is.
            If SQL_ConsentiMovSottoscorta() = False And sGiacenza_Temp <= 0 Then
                Return (0)
            End If
            Return (sGiacenza_Temp)

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_RicavaGiacenzaArticolo(" & vbCrLf & ex.Message)
            Return (sGiacenza_Temp)
        End Try

    End Function

    Public Function SQL_RicavaPrzMedioAcquisto(ByVal strIDArticolo As String, strIDMagazzino As String) As Decimal
        Dim strSQL As String
        ' Weighted average purchase price over CARICO rows of the current company. For example,
        ' rows with ImportoTotale 100 and 50 and Caricato 10 and 5 give 150 / 15 = 10. NULLIF
        ' turns a zero load total into NULL, so the division does not fail.
        Dim sb As New System.Text.StringBuilder()  'Formula: (∑ ImportoTotale) / (∑ Caricato)

        ' The warehouse condition is skipped for null, empty or "0". The article condition is
        ' skipped for null or empty, and then the average covers all articles. Convert.ToInt32
        ' runs before the Try, so non-numeric text raises its exception to the caller.
        If Not String.IsNullOrEmpty(strIDMagazzino) AndAlso strIDMagazzino <> "0" Then
            sb.Append(" AND IDMagazzino = " & Convert.ToInt32(strIDMagazzino))
        End If

        If Not String.IsNullOrEmpty(strIDArticolo) Then
            Dim IDArt As Integer = Convert.ToInt32(strIDArticolo)
            sb.Append(" AND IDArticolo = " & IDArt)
        End If

        strSQL = "SELECT SUM(ImportoTotale) / NULLIF(SUM(Caricato), 0) AS przAcqMedio " &
                 "FROM MovimentazioneArticoli " &
                 "WHERE IDAzienda = " & VariabiliGlobali.intIDAziendaCorrente & " " &
                 "AND TipoMovimento = 'CARICO' " & sb.ToString

        Try
            ' Any failure in the query or in the conversion returns 0.
            Dim przAcqMedio As Decimal = cl._sqlScalar_dec(strSQL)
            Return przAcqMedio

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione SQL_RicavaPrzMedioAcquisto:" & vbCrLf & ex.Message)
            Return 0
        End Try
    End Function

    Public Function SQL_RicavaUltimoPrzAcquisto(ByVal strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Decimal
        Dim sSQL As String
        Dim sb As New System.Text.StringBuilder()
        Dim PrimoCaricoDelAnno As Decimal


        ' Comparing a string with Nothing treats Nothing as an empty string, so both null and ""
        ' skip the condition. A warehouse of "0" is skipped as well.
        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            Dim strIDMag As Integer = Convert.ToInt32(strIDMagazzino)
            sb.Append(" AND (IDMagazzino = '" & strIDMag & "')")
        End If

        If strIDArticolo <> Nothing Then
            Dim IDArt As Integer = Convert.ToInt32(strIDArticolo)
            sb.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        If strIDFornitore <> Nothing Then
            Dim strIDForn As Integer = Convert.ToInt32(strIDFornitore)
            sb.Append(" AND (IDAnagrafica = '" & strIDForn & "')")
        End If

        sb.Append(" AND (TipoMovimento = 'CARICO')")

        ' Every movement forms its own group, because IDMovArticoli is grouped, and the appended
        ' conditions sit in the HAVING. Ordering by DataOperazione and then IDMovArticoli, both
        ' descending, puts the latest load first. Of two loads on the same day with IDs 80 and 81,
        ' for example, the price of 81 is returned.
        sSQL = "SELECT TOP (1) PrezzoUnitario FROM MovimentazioneArticoli" &
                " GROUP BY PrezzoUnitario, IDAzienda, IDArticolo, TipoMovimento, DataOperazione, IDMovArticoli, IDMagazzino, IDAnagrafica" &
                " HAVING (IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "') " & sb.ToString.Substring(0) & " ORDER BY DataOperazione DESC, IDMovArticoli DESC"

        Try
            PrimoCaricoDelAnno = cl._sqlScalar_dec(sSQL)

            Return (PrimoCaricoDelAnno)

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_RicavaUltimoPrzAcquisto(" & vbCrLf & ex.Message)
            ' On error it returns the Decimal default, 0, because PrimoCaricoDelAnno was never
            ' assigned.
            Return (PrimoCaricoDelAnno)
        End Try

    End Function

    ''' <summary>
    ''' - ***FUNZIONE AGGIORNATIVA D.4.1.3
    ''' </summary>
    ''' <param name="strIDArticolo"></param>
    ''' <param name="strIDMagazzino"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SQL_RicavaDataPrimoCarico(ByVal strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Date
        Dim sb As New System.Text.StringBuilder()
        Dim sSQL As String
        Dim datePrimoCarico As Date
        Dim IDMag As Integer

        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            sb.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        If strIDArticolo <> Nothing Then
            Dim IDArt As Integer = Convert.ToInt32(strIDArticolo)
            sb.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        Dim strIDForn As Integer
        If strIDFornitore <> Nothing Then
            strIDForn = Convert.ToInt32(strIDFornitore)
            sb.Append(" AND (IDAnagrafica = '" & strIDForn & "')")
        End If

        ' Only rows with TipoMovimento 'CARICO' and TipologiaConto 'Costo' count. Each combination
        ' of article, warehouse, anagrafica and the other grouped columns gives its own MIN date,
        ' and the ascending order puts the earliest first. Leaving a filter out lets groups from
        ' other articles, warehouses or suppliers take part.
        sSQL = "SELECT MIN(DataOperazione) AS Data" &
               " FROM MovimentazioneArticoli" &
               " GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDAnagrafica, TipologiaConto" &
               " HAVING (TipoMovimento = 'CARICO') AND (TipologiaConto = 'Costo') " & sb.ToString.Substring(0) & " ORDER BY Data"

        Try
            datePrimoCarico = cl.sqlScalar_date(sSQL)

            Return datePrimoCarico

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_RicavaDataPrimoCarico(" & vbCrLf & ex.Message)
            ' Return Nothing from a Date function gives DateTime.MinValue, which callers can test
            ' to detect the failure.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' - ***FUNZIONE AGGIORNATIVA D.4.1.3
    ''' </summary>
    ''' <param name="strIDArticolo"></param>
    ''' <param name="strIDMagazzino"></param>
    ''' <param name="strIDFornitore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SQL_RicavaDataUltimoCarico(ByVal strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Date
        Dim sb As New System.Text.StringBuilder()
        Dim sSQL As String
        Dim dateUltimoCarico As Date
        Dim IDMag As Integer

        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            sb.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        If strIDArticolo <> Nothing Then
            Dim IDArt As Integer = Convert.ToInt32(strIDArticolo)
            sb.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        Dim strIDForn As Integer
        If strIDFornitore <> Nothing Then
            strIDForn = Convert.ToInt32(strIDFornitore)
            sb.Append(" AND (IDAnagrafica = '" & strIDForn & "')")
        End If

        ' Same grouping as SQL_RicavaDataPrimoCarico, but MAX per group with descending order, so
        ' the first row holds the latest 'Costo' load date.
        sSQL = "SELECT MAX(DataOperazione) AS Data" &
               " FROM MovimentazioneArticoli" &
               " GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDAnagrafica, TipologiaConto" &
               " HAVING (TipoMovimento = 'CARICO')  AND (TipologiaConto = 'Costo') " & sb.ToString.Substring(0) & " ORDER BY Data DESC"

        Try
            dateUltimoCarico = cl.sqlScalar_date(sSQL)

            Return dateUltimoCarico

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_RicavaDataUltimoCarico(" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' - ***FUNZIONE AGGIORNATIVA D.4.1.3
    ''' </summary>
    ''' <param name="strIDArticolo"></param>
    ''' <param name="strIDMagazzino"></param>
    ''' <param name="strIDFornitore"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SQL_RicavaDataUltimoScarico(ByVal strIDArticolo As String, strIDMagazzino As String, strIDFornitore As String) As Date
        Dim sb As New System.Text.StringBuilder()
        Dim sSQL As String
        Dim dateUltimoScarico As Date
        Dim IDMag As Integer

        If strIDMagazzino <> Nothing And strIDMagazzino <> "0" Then
            IDMag = Convert.ToInt32(strIDMagazzino)
            sb.Append(" AND (IDMagazzino = '" & IDMag & "')")
        End If

        If strIDArticolo <> Nothing Then
            Dim IDArt As Integer = Convert.ToInt32(strIDArticolo)
            sb.Append(" AND (IDArticolo = '" & IDArt & "')")
        End If

        Dim strIDForn As Integer
        If strIDFornitore <> Nothing Then
            strIDForn = Convert.ToInt32(strIDFornitore)
            sb.Append(" AND (IDAnagrafica = '" & strIDForn & "')")
        End If


        ' Same pattern for unloads: only 'SCARICO' rows with TipologiaConto 'Ricavo' are used, and
        ' the latest per-group MAX comes first.
        sSQL = "SELECT MAX(DataOperazione) AS Data" &
               " FROM MovimentazioneArticoli" &
               " GROUP BY IDArticolo, TipoMovimento, IDMagazzino, IDAnagrafica,TipologiaConto" &
               " HAVING (TipoMovimento = 'SCARICO') AND (TipologiaConto = 'Ricavo') " & sb.ToString.Substring(0) & " ORDER BY Data DESC"

        Try
            dateUltimoScarico = cl.sqlScalar_date(sSQL)

            Return dateUltimoScarico

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_RicavaDataUltimoScarico(" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    Public Function SQL_RicavaQtàimpegnata_ordinata(ByVal strIDArticolo As String, strIDMagazzino As String, ByVal intIDTipoDocumento As Integer) As Decimal
        Dim sb As New System.Text.StringBuilder()
        Dim sSQL As String

        Dim QtaImpegnata As Single

        ' As in SQL_RicavaGiacenzaArticolo, the string is compared as a number. This conversion
        ' runs outside the Try, unlike the article conversion below.
        If strIDMagazzino <> 0 Then
            Dim intIDMagazzinoTemp As Integer = Convert.ToInt32(strIDMagazzino)
            sb.Append(" AND (IDMagazzino = '" & intIDMagazzinoTemp & "')")
        End If

        Try
            ' A non-numeric article ID fails inside the Try, and 0 is returned because
            ' QtaImpegnata is still unset.
            Dim intIDArticoloTemp As Integer = Convert.ToInt32(strIDArticolo)

            ' Sums QtaDaConsegnare from the document detail rows for the article and the given
            ' document type. ISNULL returns 0 when no row matches.
            sSQL = "SELECT ISNULL(SUM(QtaDaConsegnare), 0) AS Qtà " &
                    " FROM TabDocumenti_Dettaglio " &
                    " WHERE (IDArticolo = " & intIDArticoloTemp & ")" &
                    " AND (IDTipoDocumento = '" & intIDTipoDocumento & "') " & sb.ToString.Substring(0)

            ' The Decimal from the query is narrowed to Single and then widened back to Decimal,
            ' so the result carries only Single precision.
            QtaImpegnata = Convert.ToSingle(cl._sqlScalar_dec(sSQL))
            Return (New Decimal(QtaImpegnata))

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_RicavaQtàimpegnata_ordinata(" & vbCrLf & ex.Message)
            Return (New Decimal(QtaImpegnata))
        End Try

    End Function

    Public Function SQL_NuovoCodProduzione() As Integer
        Dim sSQL As String
        Dim maxCodProd As Integer

        sSQL = "SELECT MAX(CodProduzione) AS LastCodProduzione" &
              " FROM MovimentazioneArticoli" &
              " WHERE (IDAzienda = '" & VariabiliGlobali.intIDAziendaCorrente & "')"


        ' Reads the highest CodProduzione in the current company so the next production code can
        ' be derived from it.
        Try
            'verifica se esistono già codici di produz
            maxCodProd = cl._sqlScalar_int(sSQL, Nothing)

            'in caso di nuovo database .. MAX ritornerebbe NULL
            If maxCodProd = Nothing Then
                'se il database è vergine imposta subito 1 altrimenti prosegue con l'incremento
                maxCodProd = 1
            Else
                ' For example, a highest code of 41 gives 42. An Integer compared with Nothing is
                ' compared with 0, so a stored highest code of 0 also takes the branch above and
                ' yields 1.
                maxCodProd += 1
            End If
            Return (maxCodProd)

        Catch ex As Exception
            MessageBox.Show("errore in SQL_NuovoCodProduzione" & vbCrLf & ex.Message)
            ' If the query throws, maxCodProd is still 0 and that is what the caller receives.
            Return (maxCodProd)
        End Try

    End Function

    ''' <summary>
    ''' Inserts one movement row with every column passed as a named parameter. Before the insert it
    ''' derives ImportoTotale and ImportoTotIvato from the unit price and the quantity for the
    ''' movement direction, and for loads it updates the article's last supplier.
    ''' </summary>
    Public Sub SQL_InserisciMovimentiElementiAssemblato(
                                            ByVal dteDataOperazione As DateTime,
                                            ByVal intIDCateg As Integer,
                                           ByVal strCategoria As String,
                                           ByVal intIDArt As Integer,
                                           ByVal strCodArt As String,
                                           ByVal strDescr As String,
                                           ByVal intIDAnagrafica As Integer,
                                           ByVal ragSoc_Nominativo As String,
                                           ByVal qtaCarico As Single,
                                           ByVal qtaScarico As Single,
                                           ByVal przUnitario As Decimal,
                                           ByVal strCausale As String,
                                           ByVal intAnnoDOc As Integer,
                                           ByVal percentRic As Single,
                                           ByVal intIDListino As Integer,
                                           ByVal intIDDOc As Integer,
                                           ByVal intIDTipoDoc As Integer,
                                           ByVal intIDDettDoc As Integer,
                                           ByVal intIDMag As Integer,
                                           ByVal intID_Utente As Integer,
                                           ByVal intIDCodIva As Integer,
                                           ByVal Aliq_IVA As Decimal,
                                           ByVal intIDTipoCOnto As Integer,
                                           ByVal strTipoMovimento As String,
                                           ByVal NumSerialeLotto As String,
                                           ByVal DataScadLotto As Date?,
                                           ByVal IntIDTipologiaArt As Integer,
                                           ByVal sconto1 As Single,
                                           ByVal sconto2 As Single,
                                           ByVal sconto3 As Single,
                                           ByVal valEcoContributo As Decimal,
                                           ByVal DataFattFornitore As Date?,
                                           ByVal strNumFattFornitore As String,
                                           ByVal valQtaInArrivo As Single,
                                           ByVal strMagazzino As String,
                                           ByVal intIDTipoContatto As Integer,
                                           ByVal strTipologiaConto As String,
                                           ByVal intIDAArtAssemblato As Integer,
                                           ByVal intCodProduzione As Integer,
                                           ByVal strSerialeLottoPadre As String,
                                           ByVal DataProduzione As Date?,
                                           ByVal intIDFornitoreRif As Integer,
                                           ByVal strUltimoFornitore As String)


        Try
            ' Nullable dates are converted through DbDateOrNull before they go into the
            ' dictionary, so empty dates reach the command as database values rather than as
            ' Nothing.
            Dim dbDataScadLotto = DbDateOrNull(DataScadLotto)
            Dim dbDataFattFornitore = DbDateOrNull(DataFattFornitore)
            Dim bdDataProduzione = DbDateOrNull(DataProduzione)

            Dim ImpTotComp As Decimal = 0      'solo x i compresi
            Dim ImpTotImp As Decimal = 0
            ' The direction check ignores case. CARICO multiplies by qtaCarico and SCARICO by
            ' qtaScarico; for example, 2.50 × 4 gives 10.00 before CalcoloIVA. Any other value
            ' leaves both totals at 0.
            If String.Compare(strTipoMovimento, "CARICO", True) = 0 Then
                ImpTotComp = przUnitario * CDec(qtaCarico)
                ImpTotImp = CalcoloIVA(ImpTotComp, intIDCodIva)

                ' For loads, the last supplier on the article is updated unless the trimmed
                ' causale is 'Rettifica quantità'. This runs as a separate call before the INSERT,
                ' so a later insert failure does not undo it.
                If SafeText(strCausale).Trim <> "Rettifica quantità" Then
                    SQL_AggiornaUltimoFornitoreInTabArticoli(intIDArt, intIDAnagrafica, SafeText(ragSoc_Nominativo))   'aggiorna ultimo fornitore in tabella articoli
                End If

            ElseIf String.Compare(strTipoMovimento, "SCARICO", True) = 0 Then
                ImpTotComp = przUnitario * CDec(qtaScarico)
                ImpTotImp = CalcoloIVA(ImpTotComp, intIDCodIva)
            End If

            Dim strSQL As String = "INSERT INTO MovimentazioneArticoli (" &
                        "[DataOperazione], [IDcategorie], [categoria], [IDArticolo], [CodiceArticolo], [Descrizione], [IDAnagrafica]," &
                        "[RagSociale_DescNominativo], [Caricato], [Scaricato], [PrezzoUnitario], [IDRegistro], [Causale], [AnnoDocumento], [percRicarico], [IDListino], " &
                        "[IDDocumento], [IDTipoDoc], [IDMagazzino], [IDArtAssemblato], [IDUtente], [IDAliqIva], [AliqIva], [IDAzienda], [TipoContatto], [QtaInArrivo], " &
                        "[PrzUnitarioIvato], [ImportoTotale], [ImportoTotIvato], [EcoContributo], [Sconto1], [Sconto2], [Sconto3], [IDDettDoc], [Magazzino], [IDTipoConto], " &
                        "[TipologiaConto], [TipoMovimento], [SerialeLotto], [Scadenza], [IDTipologiaArticolo], [DataFattFornitore], [NumFattFornitore], [CodProduzione],[SerialeLottoPadre]," &
                        "[DataProduzioneLotto],[IdFornitoreRiferimento],[NomeFornitoreRiferimento])" &
                      " VALUES (@DataOperazione, @IDcategorie, @categoria, @IDArticolo, @CodiceArticolo, @Descrizione, @IDAnagrafica, @RagSociale_DescNominativo, @Caricato, @Scaricato," &
                        " @PrezzoUnitario, @IDRegistro, @Causale, @AnnoDocumento, @percRicarico, @IDListino, @IDDocumento, @IDTipoDoc, @IDMagazzino, @IDArtAssemblato, @IDUtente," &
                        " @IDAliqIva, @AliqIva, @IDAzienda ,@TipoContatto, @QtaInArrivo, @PrzUnitarioIvato, @ImportoTotale, @ImportoTotIvato, @EcoContributo, @Sconto1," &
                        " @Sconto2, @Sconto3, @IDDettDoc, @Magazzino, @IDTipoConto, @TipologiaConto, @TipoMovimento, @SerialeLotto, @Scadenza, @IDTipologiaArticolo," &
                        " @DataFattFornitore, @NumFattFornitore, @CodProduzione, @SerialeLottoPadre, @DataProduzioneLotto, @IdFornitoreRiferimento, @NomeFornitoreRiferimento) "

            Dim Dictionary As New Dictionary(Of String, Object)

            ' .Date drops the time of day, so every movement is stored at midnight of its
            ' operation date.
            Dictionary.Add("@DataOperazione", dteDataOperazione.Date)
            Dictionary.Add("@IDcategorie", intIDCateg)
            Dictionary.Add("@categoria", SafeText(strCategoria))
            Dictionary.Add("@IDArticolo", intIDArt)
            Dictionary.Add("@CodiceArticolo", SafeText(strCodArt))
            Dictionary.Add("@Descrizione", SafeText(strDescr))
            Dictionary.Add("@IDAnagrafica", intIDAnagrafica)
            Dictionary.Add("@RagSociale_DescNominativo", SafeText(ragSoc_Nominativo))
            Dictionary.Add("@Caricato", qtaCarico)
            Dictionary.Add("@Scaricato", qtaScarico)
            Dictionary.Add("@PrezzoUnitario", przUnitario)
            ' IDRegistro is always written as 0; no parameter of this method feeds it.
            Dictionary.Add("@IDRegistro", 0)
            Dictionary.Add("@Causale", SafeText(strCausale))
            Dictionary.Add("@AnnoDocumento", intAnnoDOc)
            Dictionary.Add("@percRicarico", percentRic)
            Dictionary.Add("@IDListino", intIDListino)
            Dictionary.Add("@IDDocumento", intIDDOc)
            Dictionary.Add("@IDTipoDoc", intIDTipoDoc)
            Dictionary.Add("@IDMagazzino", intIDMag)
            Dictionary.Add("@IDArtAssemblato", intIDAArtAssemblato)   'IDArtAssemblato 0 vale x tutti i tipi di articolo che non siano assemblato
            Dictionary.Add("@IDUtente", intID_Utente)
            Dictionary.Add("@IDAliqIva", intIDCodIva)
            Dictionary.Add("@AliqIva", Aliq_IVA)
            ' The company comes from VariabiliGlobali rather than from a parameter, so the row
            ' belongs to whichever company is current at call time.
            Dictionary.Add("@IDAzienda", VariabiliGlobali.intIDAziendaCorrente)
            Dictionary.Add("@TipoContatto", intIDTipoContatto)
            Dictionary.Add("@QtaInArrivo", valQtaInArrivo)
            ' The VAT-inclusive unit price is computed here from przUnitario with the same
            ' intIDCodIva used for the totals.
            Dictionary.Add("@PrzUnitarioIvato", CalcoloIVA(przUnitario, intIDCodIva))
            Dictionary.Add("@ImportoTotale", ImpTotComp)
            Dictionary.Add("@ImportoTotIvato", ImpTotImp)
            Dictionary.Add("@EcoContributo", valEcoContributo)
            Dictionary.Add("@Sconto1", sconto1)
            Dictionary.Add("@Sconto2", sconto2)
            Dictionary.Add("@Sconto3", sconto3)
            Dictionary.Add("@IDDettDoc", intIDDettDoc)
            Dictionary.Add("@Magazzino", SafeText(strMagazzino))
            Dictionary.Add("@IDTipoConto", intIDTipoCOnto)
            Dictionary.Add("@TipologiaConto", SafeText(strTipologiaConto))
            Dictionary.Add("@TipoMovimento", SafeText(strTipoMovimento))

            ' Blank or whitespace-only text is stored as DBNull, and anything else is stored
            ' trimmed. The same rule is applied below to the supplier invoice number and the
            ' parent lot.
            If Not String.IsNullOrWhiteSpace(NumSerialeLotto) Then
                Dictionary.Add("@SerialeLotto", NumSerialeLotto.Trim)
            Else
                Dictionary.Add("@SerialeLotto", DBNull.Value)
            End If
            Dictionary.Add("@Scadenza", dbDataScadLotto)

            Dictionary.Add("@IDTipologiaArticolo", IntIDTipologiaArt)

            Dictionary.Add("@DataFattFornitore", dbDataFattFornitore)
            If Not String.IsNullOrWhiteSpace(strNumFattFornitore) Then
                Dictionary.Add("@NumFattFornitore", strNumFattFornitore.Trim)
            Else
                Dictionary.Add("@NumFattFornitore", DBNull.Value)
            End If

            Dictionary.Add("@CodProduzione", intCodProduzione)
            If Not String.IsNullOrWhiteSpace(strSerialeLottoPadre) Then
                Dictionary.Add("@SerialeLottoPadre", strSerialeLottoPadre.Trim)
            Else
                Dictionary.Add("@SerialeLottoPadre", DBNull.Value)
            End If

            Dictionary.Add("@DataProduzioneLotto", bdDataProduzione)
            Dictionary.Add("@IdFornitoreRiferimento", intIDFornitoreRif)
            Dictionary.Add("@NomeFornitoreRiferimento", SafeText(strUltimoFornitore))

            ' Every dictionary key must match an @ name in strSQL. Adding a column means adding
            ' both the placeholder and the key.
            cl._ExecuteNonQueryParam(strSQL, Dictionary, "")

        Catch ex As Exception
            ' The error is logged through ModuloLog and then shown. It is not rethrown, so the
            ' caller cannot tell that the row was not inserted.
            ModuloLog.LogErrore(ex)
            MessageBox.Show("Errore nella funzione: SQL_InserisciMovimentiElementiAssemblato" & vbCrLf & ex.Message, "Movimentazione elementi assemblato",
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' ***FUNZIONE AGGIORNATIVA D.4.1.7 E 
    ''' </summary>
    ''' <param name="intIDArt"></param>
    ''' <param name="intIDMagazzino"></param>
    ''' <param name="intIDTipologia"></param>
    ''' <param name="strTaglia"></param>
    ''' <param name="strColore"></param>
    ''' <param name="strSeriale_Lotto"></param>
    ''' <param name="dataScadenza"></param>
    ''' <param name="intIDFornitoreDiRiferimento"></param>
    ''' <param name="intIDDoc"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SQL_RicavaGiacenzaArticoloPerTipologiaArt(
                                        ByVal intIDArt As Integer,
                                        ByVal intIDMagazzino As Integer,
                                        ByVal intIDTipologia As Integer,
                                        ByVal strTaglia As String,
                                        ByVal strColore As String,
                                        ByVal strSeriale_Lotto As String,
                                        ByVal dataScadenza As Date?,
                                        ByVal dataProduzione As Date?,
                                        ByVal intIDFornitoreDiRiferimento As Integer,
                                        ByVal intIDDoc As Integer) As Single
        Dim sSQL As String = ""
        Dim sGiacenza_Temp As Single = 0
        Try
            Dim sb As New System.Text.StringBuilder()
            ' The builder always starts with WHERE on the article, and every later condition is
            ' appended with a leading AND.
            sb.Append(" WHERE IDArticolo = " & intIDArt)
            If intIDDoc <> 0 Then sb.Append(" AND IDDocumento <> " & intIDDoc)  'esclude eventuali movimenti che si stanno modificando in questo momento

            ' Zero means all warehouses. For example, article 5 in warehouse 2 with lot "L1" gives
            ' "WHERE IDArticolo = 5 AND IDMagazzino = 2 AND SerialeLotto = 'L1'".
            If intIDMagazzino <> 0 Then sb.Append(" AND IDMagazzino = " & intIDMagazzino)

            ' Extra conditions depend on the article type. A type not listed here is filtered only
            ' by article, warehouse and the excluded document.
            Select Case intIDTipologia
                Case CInt(TIPOLOGIA_ARTICOLO.Lotto)
                    If Len2(strSeriale_Lotto) Then sb.Append(" AND SerialeLotto = '" & Apici(strSeriale_Lotto) & "'")

                    ' For lots, the expiry and production dates are matched through
                    ' FiltroDataGiorno only when a value is supplied, and a zero reference
                    ' supplier adds no condition.
                    If dataScadenza.HasValue Then
                        sb.Append(FiltroDataGiorno("Scadenza", dataScadenza.Value))
                    End If

                    If dataProduzione.HasValue Then
                        sb.Append(FiltroDataGiorno("DataProduzioneLotto", dataProduzione.Value))
                    End If

                    If intIDFornitoreDiRiferimento <> 0 Then sb.Append(" AND IdFornitoreRiferimento = " & intIDFornitoreDiRiferimento)

                Case CInt(TIPOLOGIA_ARTICOLO.SerialeProprietario)
                    If Len2(strSeriale_Lotto) Then sb.Append(" AND SerialeLotto = '" & Apici(strSeriale_Lotto) & "'")

                ' The Licenza type is narrowed by Taglia and Colore, each only when Len2 accepts
                ' the text.
                Case CInt(TIPOLOGIA_ARTICOLO.Licenza)
                    If Len2(strTaglia) Then sb.Append(" AND Taglia = '" & Apici(strTaglia) & "'")
                    If Len2(strColore) Then sb.Append(" AND Colore = '" & Apici(strColore) & "'")
            End Select

            ' ISNULL makes an article with no matching rows return 0 rather than NULL.
            sSQL = "SELECT ISNULL(SUM(Caricato - Scaricato), 0) AS Giacenza FROM MovimentazioneArticoli " & sb.ToString

            ' With USB backup active, the article's colBACK flag is read first. The sum runs on
            ' the USB connection string only when the drive is reported gone and the flag is not
            ' False; otherwise it runs on the default connection.
            If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True Then
                Dim isArtGestRemota = VariabiliGlobali.cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
                If VariabiliGlobali.clUSB.USB_Drive_Backup_IsGone = True AndAlso isArtGestRemota <> False Then
                    'recupera giacenza da backup locale se disconnesso ed esiste un usb registrato per backup
                    sGiacenza_Temp = VariabiliGlobali.cl._sqlScalar_snl(sSQL, VariabiliGlobali.clUSB.USB_ConnStringDb)
                Else
                    sGiacenza_Temp = VariabiliGlobali.cl._sqlScalar_snl(sSQL, Nothing)   'recupera la giacenza dal database quando connesso o senza usb BU configurata
                End If
            Else
                sGiacenza_Temp = VariabiliGlobali.cl._sqlScalar_snl(sSQL, Nothing)    'recupera giacenza dal database
            End If

            ' Same clamp as SQL_RicavaGiacenzaArticolo: when SQL_ConsentiMovSottoscorta returns
            ' False, a total of 0 or less is returned as 0.
            If Not SQL_ConsentiMovSottoscorta() Then
                If sGiacenza_Temp <= 0 Then
                    Return (0)
                End If
            End If

            Return (sGiacenza_Temp)

        Catch ex As Exception
            ' The message includes the generated SQL, and 0 is returned unless the sum had already
            ' been read.
            MessageBox.Show("Errore nella funzione: _SQL_RicavaGiacenzaArticoloPerTipologiaArt" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & sSQL)
            Return (sGiacenza_Temp)
        End Try
    End Function

End Module
