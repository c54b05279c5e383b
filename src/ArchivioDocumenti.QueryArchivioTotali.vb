Imports GalsaNor.Mod_FunzioniSQL
Imports GalsaNor.VariabiliGlobali
Imports System.Text


Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds one document-archive query from the filter arguments and the form's controls, then
    ''' hands it to LoadData. Each active filter is appended to strA as an " AND ..." fragment, so
    ''' that strA can follow a fixed "WHERE IDDocumento &gt; 0" clause. The same conditions are then
    ''' reused on their own as strFiltro. The ORDER BY is chosen from intIDOrdinamento and the
    ''' document type. The query is returned either whole or as one 100-row page, depending on
    ''' chkAttivaPaginazione.
    ''' </summary>
    Public Sub DSArchivioDocumenti(ByVal intIDTipoDoc As Integer, _
                                ByVal StrPeriodo As String, _
                                ByVal strNominativoDestinazione As String, _
                                ByVal strNumDoc As String, _
                                ByVal dataRicerca As Date, _
                                ByVal Data_Inizio As Date, _
                                ByVal Data_fine As Date, _
                                ByVal intAnnoSelezionato As Integer, _
                                ByVal intIDOrdinamento As Integer, _
                                ByVal strVisDocInclusi As String, _
                                ByVal strIDAnagrafica As String, _
                                ByVal strNumDocRicevuto As String, _
                                ByVal strIDUtente As String, _
                                ByVal strIDCassa As String, _
                                ByVal strOrdiniNonEvasi As String, _
                                ByVal strStatoPagamento As String, _
                                ByVal strIDCentroDiCosto As String, _
                                ByVal intIDMagAssociato As Integer, _
                                ByVal bitFiltraNOmeDestinazione As Boolean, _
                                ByVal strCausale As String, _
                                ByVal strOrdinamentoNum As String, _
                                ByVal intIDPazienteAssociato As Integer, _
                                ByVal strFiltraXTipoDocEData_FormAnagrafica As String, _
                                ByVal intIDAgente As Integer, _
                                ByVal strLibero1 As String, _
                                ByVal strLibero2 As String, _
                                ByVal strLibero3 As String, _
                                ByVal strFiltroXMLInviato As String, _
                                ByVal strFIltroXMLCreato As String, _
                                ByVal strFIltroXMLConsegnato As String, _
                                ByVal intSincrWMS As Integer, _
                                ByVal strIDTipoConto As String, _
                                Optional ByVal strVettore As String = "")

        'Per intIDTipoDoc = 0 Carichi tutti i Documenti

        If Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabDocumenti", "SincrWMS") = 0 Then
            ' The SincrWMS column is created on first use and every existing document is set to 1.
            ' Documents stored before the column existed therefore never match the "SincrWMS = 0"
            ' filter below.
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabDocumenti", "SincrWMS", "[int] NULL")
            cl._sql_comando("UPDATE TabDocumenti SET [SincrWMS] = '1'", "")
        End If

        ' Every appended condition must start with " AND " because strA is pasted directly after
        ' the WHERE clause. It is also copied unchanged into strFiltro at the end.
        Dim strA As New StringBuilder
        Dim strOrderBy As String
        '------------------------------------------------

        Dim intNumComGiorno As Integer = Convert.ToInt32(DataNow.Day)
        ' Taken from DataNow, not from intAnnoSelezionato. The "MeseCorr" and "PerAnno" periods
        ' therefore always refer to DataNow's month and year.
        Dim intNumComMese As Integer = Convert.ToInt32(DataNow.Month)
        Dim intNumComAnno As Integer = Convert.ToInt32(DataNow.Year)

        Dim intNumComGiornoSucc As Integer
        Dim intNumComMeseSucc As Integer
        Dim intNumComAnnoSucc As Integer

        Dim strDataComPerAnno As String
        Dim strDataComPerMese As String
        Dim strDataComPerGiorno As String

        Dim strFiltro As String
        Dim strFiltroAnno As String
        Dim strFiltroDataDaA As String
        Dim strFiltroAnagDestinazione_2 As String = ""
        Dim strFiltroPazienteAssociatoPerTracciabilita As String = ""

        Dim strSelect As String
        Dim strJoin As String = ""

        'FILTRA X Stato pagamento SALDATO / NON saldato
        If intSincrWMS = 0 Then
            ' Only intSincrWMS = 0 adds a condition; any other value leaves synchronisation state
            ' unfiltered. SQL equality also excludes rows where SincrWMS is NULL.
            strA.Append(" AND SincrWMS = 0 ")
        End If

        ' Only the two exact strings "Saldate" and "NonSaldate" filter on Pagato; any other value,
        ' including empty, shows both paid and unpaid documents.
        If strStatoPagamento = "Saldate" Then
            strA.Append(" AND TabDocumenti.Pagato = 1 ")
        ElseIf strStatoPagamento = "NonSaldate" Then
            strA.Append(" AND TabDocumenti.Pagato = 0 ")
        End If

        'FILTRA X Causale
        If strCausale <> Nothing Then
            ' In VB a string compared with Nothing is treated as empty, so both Nothing and ""
            ' skip this filter. The same holds for every "<> Nothing" and "= Nothing" string test
            ' in this method.
            strA.Append(" AND TabDocumenti.CausaleTrasporto = '" & Apici(strCausale) & "'")
        End If

        'FILTRA X Vettore
        If strVettore <> Nothing Then
            strA.Append(" AND TabDocumenti.Vettore = '" & Apici(strVettore) & "'")
        End If

        'FILTRA X LIBERO 1
        If strLibero1 <> Nothing Then
            strA.Append(" AND TabDocumenti.Libero1 = '" & Apici(strLibero1) & "'")
        End If

        'FILTRA X LIBERO 2
        If strLibero2 <> Nothing Then
            strA.Append(" AND TabDocumenti.Libero2 = '" & Apici(strLibero2) & "'")
        End If

        'FILTRA X LIBERO 3
        If strLibero3 <> Nothing Then
            strA.Append(" AND TabDocumenti.Libero3 = '" & Apici(strLibero3) & "'")
        End If

        '------------------------------------------------
        '---------------- FILTRA X DATA ----------------
        'FILTRA X GIORNO / MESE / ANNO In Base ai radiobuttons selezionati

        If strFiltraXTipoDocEData_FormAnagrafica = Nothing Then

            ' Runs only when the caller passes no ready-made fragment. A StrPeriodo value not
            ' listed here adds no date condition at all, so every date is shown.
            Select Case StrPeriodo

                Case "GiornoCorr"
                    ' The returned fragment is appended as-is, so it has to be an " AND ..."
                    ' condition like the rest of strA.
                    strA.Append(FiltroDataGiorno("TabDocumenti.DataDocumento", Date.Today))

                Case "MeseCorr"
                    strA.Append(FiltroDataMese("TabDocumenti.DataDocumento", intNumComAnno, intNumComMese))

                Case "PerAnno"
                    ' This is the year of DataNow. The month part is added only when cmbFiltraMese
                    ' shows something other than its placeholder text.
                    strA.Append(String.Format(" AND DATEPART(YEAR, TabDocumenti.DataDocumento) = {0}", intNumComAnno))

                    Dim mese As String = cmbFiltraMese.Text.Trim

                    If mese = "Filtra per mese" Then
                        'filtro solo per anno
                    Else
                        'filtro per anno e mese
                        Dim numeroMese As Integer = OttieniNumeroMese(mese)
                        ' OttieniNumeroMese turns the month text chosen in the combo into the
                        ' number that DATEPART(month) is compared with.
                        strA.Append(String.Format(" AND DATEPART(month, TabDocumenti.DataDocumento) = {0}", numeroMese))
                    End If

                Case "PerDate"

                    ' The range is read from the dteDataInizio and dteDataFine controls, not from
                    ' the Data_Inizio and Data_fine arguments.
                    strFiltroDataDaA = Mod_SqlDataHelper.FiltroDataDaA("TabDocumenti.DataDocumento", dteDataInizio.Value, dteDataFine.Value)
                    strA.Append(strFiltroDataDaA)

                Case "PerDateFattFornitore"

                    ' Same range as "PerDate", but applied to the supplier-invoice date, for
                    ' documents registered later than they were issued.
                    strFiltroDataDaA = Mod_SqlDataHelper.FiltroDataDaA("TabDocumenti.DataFattFornitore", dteDataInizio.Value, dteDataFine.Value)
                    strA.Append(strFiltroDataDaA)

            End Select

            ' Or evaluates both sides, and any non-numeric text makes Convert.ToInt32 throw. The
            ' integer is written inside quotes, so SQL Server compares it after an implicit
            ' conversion.
            If Not strIDAnagrafica = Nothing Or Len2(strIDAnagrafica) <> 0 Then
                Dim intIDCliFor As Integer = Convert.ToInt32(strIDAnagrafica)
                strA.Append(" AND TabDocumenti.IDAnagrafica = '" & intIDCliFor & "'")
            End If

            'lascia questa condizione NON VA BENE NON PASSA IL PAZIENTE!
            If Not intIDPazienteAssociato = Nothing Then
                ' An intIDPazienteAssociato of 0 equals Nothing and adds no alternative. The OR
                ' branch is completed with all of strA and the destination filter once every
                ' condition has been gathered. It is kept apart and appended after the destination
                ' filter.
                strFiltroPazienteAssociatoPerTracciabilita = String.Format(" OR (TabDocumenti.IDAnagrAssociato = {0}", intIDPazienteAssociato) & strA.ToString.Substring(0) & ") "
            End If


        Else
            ' The caller's fragment replaces the period, customer and associated-patient filters
            ' entirely. It must itself begin with " AND ".
            strA.Append(strFiltraXTipoDocEData_FormAnagrafica)
        End If


        'FILTRA X TIPO DOCUMENTO
        If Not intIDTipoDoc = Nothing Then
            ' An intIDTipoDoc of 0 equals Nothing for an Integer, so no type condition is added.
            strA.Append(String.Format(" AND TabDocumenti.TipoDocumento = {0}", intIDTipoDoc))
        End If


        '------------------------------------------------
        '------------ FILTRA X RAGIONE SOCIALE D2 ------------
        If Not strNominativoDestinazione = Nothing Then

            If bitFiltraNOmeDestinazione = True Then
                ' This is held outside strA, so it is appended after all the other conditions, and
                ' only when bitFiltraNOmeDestinazione is True. It is a prefix match: "Ros" finds
                ' "Rossi" and "Rosa".
                strFiltroAnagDestinazione_2 = " AND TabDocumenti.Denominazione_D2 LIKE '" & Trim(Apici(strNominativoDestinazione)) & "%'"
            End If
        End If


        '------------------------------------------------
        '------------ FILTRA X UTENTE ------------
        If Not strIDUtente = Nothing Then
            ' Non-numeric text in strIDUtente makes Convert.ToInt32 throw before any query runs.
            Dim intIDUte As Integer = Convert.ToInt32(strIDUtente)
            strA.Append(String.Format(" AND TabDocumenti.IDUtente = {0}", intIDUte))
        End If


        '------------------------------------------------
        '------------ FILTRA X CASSA ------------
        If Not strIDCassa = Nothing Then
            ' This is a text prefix match, so a cash-register id of "1" also finds "10" and "12".
            strA.Append(" AND TabDocumenti.IDCassa LIKE '" & Trim(Apici(strIDCassa)) & "%'")
        End If


        '------------------------------------------------
        '------------ FILTRA X CENTRO COSTO ------------
        If Not strIDCentroDiCosto = Nothing Then
            ' Like the cash filter, a prefix match: "2" also selects cost centres "20", "21" and
            ' so on.
            strA.Append(" AND TabDocumenti.IDCentroDiCosto LIKE '" & Trim(Apici(strIDCentroDiCosto)) & "%'")
        End If


        'FILTRA X NUMERO Documento
        If Not strOrdinamentoNum = "" Then
            ' Three match modes are recognised: "CheiniziaPer" (prefix), "CheContiene" (substring:
            ' "12" matches "A12B") and "Uguale" (exact). Any other non-empty mode ignores
            ' strNumDoc. An empty mode falls back to a prefix match.
            If Not strNumDoc = Nothing Then
                If strOrdinamentoNum = "CheiniziaPer" Then
                    strA.Append(" AND TabDocumenti.Numerazione LIKE '" & Trim(Apici(strNumDoc)) & "%'")

                ElseIf strOrdinamentoNum = "CheContiene" Then
                    strA.Append(" AND TabDocumenti.Numerazione LIKE '%" & Trim(Apici(strNumDoc)) & "%'")

                ElseIf strOrdinamentoNum = "Uguale" Then
                    strA.Append(" AND TabDocumenti.Numerazione = '" & Trim(Apici(strNumDoc)) & "'")
                End If
            End If

        Else
            If Not strNumDoc = Nothing Then
                strA.Append(" AND TabDocumenti.Numerazione LIKE '" & Trim(Apici(strNumDoc)) & "%'")
            End If

        End If

        'FILTRA X NUMERO Documento Ricevuto
        If Not strOrdinamentoNum = "" Then
            If Not strNumDocRicevuto = Nothing Then
                If strOrdinamentoNum = "CheiniziaPer" Then
                    ' The received-number column depends on the type: supplier invoice or note
                    ' types 3, 10 and 13 use NumFattFornitore, type 11 uses NumDDT, and type 5
                    ' uses RifOrdine. Type 12, type 0 (all types) and any other type ignore
                    ' strNumDocRicevuto.
                    Select Case intIDTipoDoc
                        Case 12

                        Case 3, 10, 13
                            strA.Append(" AND TabDocumenti.NumFattFornitore LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                        Case 11
                            strA.Append(" AND TabDocumenti.NumDDT LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                        Case 5
                            strA.Append(" AND TabDocumenti.RifOrdine LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                    End Select


                ElseIf strOrdinamentoNum = "CheContiene" Then
                    Select Case intIDTipoDoc
                        Case 12

                        Case 3, 10, 13
                            strA.Append(" AND TabDocumenti.NumFattFornitore LIKE '%" & Trim(Apici(strNumDocRicevuto)) & "%'")
                        Case 11
                            strA.Append(" AND TabDocumenti.NumDDT LIKE '%" & Trim(Apici(strNumDocRicevuto)) & "%'")
                        Case 5
                            strA.Append(" AND TabDocumenti.RifOrdine LIKE '%" & Trim(Apici(strNumDocRicevuto)) & "%'")
                    End Select


                ElseIf strOrdinamentoNum = "Uguale" Then
                    Select Case intIDTipoDoc
                        Case 12

                        Case 3, 10, 13
                            strA.Append(" AND TabDocumenti.NumFattFornitore = '" & Trim(Apici(strNumDocRicevuto)) & "'")
                        Case 11
                            strA.Append(" AND TabDocumenti.NumDDT = '" & Trim(Apici(strNumDocRicevuto)) & "'")
                        Case 5
                            strA.Append(" AND TabDocumenti.RifOrdine = '" & Trim(Apici(strNumDocRicevuto)) & "'")
                    End Select
                End If
            End If

        Else
            If Not strNumDocRicevuto = Nothing Then
                Select Case intIDTipoDoc
                    Case 12

                    Case 3, 10, 13
                        strA.Append(" AND TabDocumenti.NumFattFornitore LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                    Case 11
                        strA.Append(" AND TabDocumenti.NumDDT LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                    Case 5
                        strA.Append(" AND TabDocumenti.RifOrdine LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                End Select
            End If
        End If

        'FILTRA X Ordini non Evasi
        If intIDTipoDoc = 4 Or intIDTipoDoc = 5 Then
            ' Only for types 4 and 5 does the "VisOrdiniNonEvasi" mode keep rows whose Evaso is
            ' NULL. For these types strVisDocInclusi is not consulted.
            If strOrdiniNonEvasi = "VisOrdiniNonEvasi" Then
                strA.Append(" AND (TabDocumenti.Evaso IS NULL) ")

            ElseIf strOrdiniNonEvasi = "VisOrdiniEvasiENon" Then
                'nn devo fare niente! lascio tutto come è
            End If
        Else
            'Rinominato a IDDocGenerato il campo IDGenerale nella funzione -DocumentoAGiàGenerato- del Form FormAzioniDocAgg
            If Not strVisDocInclusi = Nothing Then
                ' For every other type, any non-empty strVisDocInclusi keeps only documents whose
                ' IDDocGenerato is 0.
                strA.Append(" AND TabDocumenti.IDDocGenerato = 0 ")
            End If
        End If


        '------------------------------------------------
        '------------ FILTRA X MAGAZZINO ASSOCIATO ------------
        If Not intIDMagAssociato = Nothing Then
            ' An intIDMagAssociato of 0 equals Nothing, so 0 means every warehouse.
            strA.Append(String.Format(" AND TabDocumenti.IDMagazzino = {0}", intIDMagAssociato))
        End If


        '------------------------------------------------
        '------------ FILTRA X Agente Id ------------
        If Not intIDAgente = Nothing Then
            ' The agent filter follows the same rule: 0 adds no condition.
            strA.Append(String.Format(" AND TabDocumenti.IDAgente = {0}", intIDAgente))
        End If


        '------------------------------------------------
        'FILTRA X XMLInviato

        If strFiltroXMLInviato = "XMLInviato_SI" Then
            ' TabElencoFatturePA is left-joined. Documents with no row there have NULL in these
            ' columns and are dropped by both the "SI" and the "NO" choice of any of the three XML
            ' filters.
            strA.Append(" AND TabElencoFatturePA.XMLInviato = 'True' ")
        ElseIf strFiltroXMLInviato = "XMLInviato_NO" Then
            strA.Append(" AND TabElencoFatturePA.XMLInviato = 'False' ")
        End If

        'FILTRA x XMLCreato
        If strFIltroXMLCreato = "XMLCreato_SI" Then
            strA.Append(" AND TabElencoFatturePA.XMLGenerato = 'True' ")
        ElseIf strFIltroXMLCreato = "XMLCreato_NO" Then
            strA.Append(" AND TabElencoFatturePA.XMLGenerato = 'False' ")
        End If

        'FILTRA X XMLConsegnato
        If strFIltroXMLConsegnato = "XMLConsegnato_SI" Then
            strA.Append(" AND TabElencoFatturePA.XMLConsegnato = 'True' ")
        ElseIf strFIltroXMLConsegnato = "XMLConsegnato_NO" Then
            strA.Append(" AND TabElencoFatturePA.XMLConsegnato = 'False' ")
        End If


        '------------------------------------------------
        '---------------- ORDINE Il ---------------
        Select Case intIDOrdinamento

            ' For supplier invoices and notes (3, 10, 13) and supplier DDTs (11), the sort uses
            ' the supplier's date and number. All other types, including 0, sort by the internal
            ' date and number.
            Case 0 'Data + elem. del primo criterio

                If intIDTipoDoc = 3 Or intIDTipoDoc = 10 Or intIDTipoDoc = 13 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataFattFornitore, TabDocumenti.NumFattFornitore"
                ElseIf intIDTipoDoc = 11 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataDDT, TabDocumenti.NumDDT"
                Else
                    strOrderBy = " ORDER BY TabDocumenti.DataDocumento, TabDocumenti.NumeroDocumento"
                End If


            Case 1 'Data DESC + elem. del primo criterio

                If intIDTipoDoc = 3 Or intIDTipoDoc = 10 Or intIDTipoDoc = 13 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataFattFornitore DESC, TabDocumenti.NumFattFornitore DESC"
                ElseIf intIDTipoDoc = 11 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataDDT DESC, TabDocumenti.NumDDT DESC"
                Else
                    strOrderBy = " ORDER BY TabDocumenti.DataDocumento DESC, TabDocumenti.NumeroDocumento DESC"
                End If


            Case 2 'Elemento NumDocumento + Data

                strOrderBy = " ORDER BY TabDocumenti.NumeroDocumento, TabDocumenti.DataDocumento"


            Case 3 'Elemento DESC NumDocumento + DATA DESC

                strOrderBy = " ORDER BY TabDocumenti.NumeroDocumento DESC, TabDocumenti.DataDocumento DESC"

            ' Only this case sorts by a single column, so rows with the same name keep whatever
            ' order the server returns.
            Case 4 'Elemento RagioneSociale

                strOrderBy = " ORDER BY TabDocumenti.RagSociale_Nominativo"

            Case Else

                ' With Nothing the unpaged query has no ORDER BY. The paged query puts strOrderBy
                ' inside OVER(), and ROW_NUMBER needs an ORDER BY there, so paging depends on one
                ' of cases 0 to 4.
                strOrderBy = Nothing

        End Select

        'AGGIORNAMENTO IN USO DI TESTO JSON PER FATTURAZIONE ELETTRONICA SDI

        'token - status - status_desc
        Dim aggiornaJSON As Boolean = False

        ' Only token is checked, so the three columns are created and blanked together on first
        ' use. This must run before the SELECT below, because that SELECT reads status_desc.
        If Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabElencoFatturePA", "token") = 0 Then

            'token
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabElencoFatturePA", "token", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [token] = ''", "")

            'status
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabElencoFatturePA", "status", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [status] = ''", "")

            'status desc
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabElencoFatturePA", "status_desc", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [status_desc] = ''", "")

        End If

        '------------------------------------------------
        'FILTRA X TipoContoDi Pagamento
        strJoin = ""

        If Not strIDTipoConto = Nothing Or Len2(strIDTipoConto) <> 0 Then
            ' The INNER JOIN keeps only documents with at least one payment detail of that account
            ' type. A document with several matching detail rows appears once per row.
            strJoin = " INNER JOIN TabRegFatturaPagamenti_Dettaglio ON TabDocumenti.IDDocumento = TabRegFatturaPagamenti_Dettaglio.IDDocumento "
            strA.Append(" AND TabRegFatturaPagamenti_Dettaglio.IDTipoCOnto = " & "'" & Apici(strIDTipoConto) & "'")
        End If

        If strFiltroPazienteAssociatoPerTracciabilita <> "" Then
            strFiltroPazienteAssociatoPerTracciabilita = String.Format(" OR (TabDocumenti.IDAnagrAssociato = {0}", intIDPazienteAssociato) & strA.ToString & strFiltroAnagDestinazione_2 & ") "
        End If

        ' Without paging, the whole filtered set is fetched in one query. Conditions follow the
        ' WHERE in this order: strA, the destination filter, the patient OR branch, then ORDER BY.
        If chkAttivaPaginazione.Checked = False Then 'Se NON attivata la paginazione

            strSelect = "SELECT TabDocumenti.*, TabElencoFatturePA.XMLInviato, TabElencoFatturePA.XMLGenerato, TabElencoFatturePA.XMLConsegnato, TabElencoFatturePA.status_desc FROM TabDocumenti " &
                        " LEFT OUTER JOIN TabElencoFatturePA ON TabDocumenti.IDDocumento = TabElencoFatturePA.IDDocumento " &
                        strJoin & "WHERE TabDocumenti.IDDocumento >'0' " & strA.ToString.Substring(0) & strFiltroAnagDestinazione_2 & strFiltroPazienteAssociatoPerTracciabilita & strOrderBy

            'IN QUESTO CASO dovrei caricare direttamente tutti i dati!!!! senza rowStart>RowEnd...ecc

        Else

            'PAGINAZIONE ATTIVATA
            Dim RowStart As Integer
            Dim RowEnd As Integer
            'lblPageStart.text = n. pagina cliccata

            RowStart = ((CDbl(lblPageStart.Text) * 100) - 100) + 1 'valore rowstart: 1, 101, 201
            ' lblPageStart must hold a page number. Page 3 gives RowStart = 3 × 100 − 100 + 1 =
            ' 201 and RowEnd = 300. The Double result of CDbl is converted back to Integer.
            RowEnd = (CDbl(lblPageStart.Text) * 100) 'Row_end valore: 100, 200 ,300

            ' The CTE numbers the filtered rows using strOrderBy, which already starts with "
            ' ORDER BY", inside OVER(). The outer query keeps only RowStart to RowEnd and re-sorts
            ' by RowNum so the page keeps that order.
            strSelect = String.Format("WITH Results_CTE AS
                (
                   SELECT TabDocumenti.*, TabElencoFatturePA.XMLInviato, TabElencoFatturePA.XMLGenerato, TabElencoFatturePA.XMLConsegnato, TabElencoFatturePA.status_desc, 
                   ROW_NUMBER() OVER ({0}) AS RowNum
                   FROM TabDocumenti
                   LEFT OUTER JOIN TabElencoFatturePA ON TabDocumenti.IDDocumento = TabElencoFatturePA.IDDocumento ", strOrderBy) &
                                       strJoin & " WHERE TabDocumenti.IDDocumento > 0 " & strA.ToString.Substring(0) & strFiltroAnagDestinazione_2 & strFiltroPazienteAssociatoPerTracciabilita & " )
                     SELECT *
                    FROM Results_CTE
                    WHERE RowNum BETWEEN " & RowStart & " AND " & RowEnd & " 
                    ORDER BY RowNum

                "

        End If

        'carico in una stringa unica! torna comoda sera x le totalizzazioni fatte a parte
        strFiltro = strA.ToString.Substring(0) & strFiltroAnagDestinazione_2 & strFiltroPazienteAssociatoPerTracciabilita

        ' LoadData receives both the full query and the bare conditions. strFiltro carries no join
        ' and no ordering.
        LoadData(strSelect, strFiltro, Nothing)

    End Sub

    'torna il numero totale di pagine in base al numero totale di righe trovate!
    Private Sub CountRows(ByVal sql As String, ByVal connString As String)

        ' The sql text must return a single count. Pages hold 100 rows: 250 rows give Ceiling(2.5)
        ' = 3 pages, and 0 rows give 0 pages. lblTotRows therefore shows the page count, not the
        ' row count.
        Dim numRows As Integer = cl._sqlScalar_int(sql, connString)
        Me.pageRows = Math.Ceiling(numRows / 100)
        lblTotRows.Text = pageRows

    End Sub

    ''' <summary>
    ''' Sums the amount columns over the first table of the data set and writes the results to the
    ''' total labels. A NULL TotaleImponibile or TotaleIVA counts as zero.
    ''' </summary>
    Public Sub CalcoloTotali(ByVal DSArchivioDoc As DataSet)

        Dim sngTotImponibile As Decimal = 0
        Dim sngTotIVA As Decimal = 0
        Dim sngTotGenerale As Decimal = 0
        Dim sngTotCosto As Decimal = 0
        Dim sngTotRicavo As Decimal = 0
        Dim sngPercentualeRicavo As Decimal
        Dim sngTotTotaleVenduto As Decimal = 0

        Try
            For i As Integer = 0 To DSArchivioDoc.Tables(0).Rows.Count - 1
                If Not DSArchivioDoc.Tables(0).Rows(i).Item("TotaleImponibile") Is System.DBNull.Value Then sngTotImponibile = sngTotImponibile + (DSArchivioDoc.Tables(0).Rows(i).Item("TotaleImponibile"))
                If Not DSArchivioDoc.Tables(0).Rows(i).Item("TotaleIVA") Is System.DBNull.Value Then sngTotIVA = sngTotIVA + (DSArchivioDoc.Tables(0).Rows(i).Item("TotaleIVA"))

                ' A NULL TotaleVenduto, TotaleCosto or TotaleRicavo counts as zero, so such
                ' documents still add their taxable amount and VAT.
                If DSArchivioDoc.Tables(0).Rows(i).Item("TotaleVenduto") Is System.DBNull.Value Then
                    sngTotTotaleVenduto += 0
                Else
                    sngTotTotaleVenduto = sngTotTotaleVenduto + (DSArchivioDoc.Tables(0).Rows(i).Item("TotaleVenduto"))
                End If

                If DSArchivioDoc.Tables(0).Rows(i).Item("TotaleCosto") Is System.DBNull.Value Then
                    sngTotCosto += 0
                Else
                    sngTotCosto = sngTotCosto + (DSArchivioDoc.Tables(0).Rows(i).Item("TotaleCosto"))
                End If

                If DSArchivioDoc.Tables(0).Rows(i).Item("TotaleRicavo") Is System.DBNull.Value Then
                    sngTotRicavo += 0
                Else
                    sngTotRicavo = sngTotRicavo + (DSArchivioDoc.Tables(0).Rows(i).Item("TotaleRicavo"))
                End If
            Next i

            ' The grand total is taxable amount plus VAT; cost and margin do not affect it.
            sngTotGenerale = sngTotImponibile + sngTotIVA

            ' All five labels use the same number of decimals and the same currency formatting,
            ' taken from the document-total settings.
            lblTotImponibile.Text = Format(sngTotImponibile, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotIVA.Text = Format(sngTotIVA, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotaleFatt.Text = Format(sngTotGenerale, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotaleCosto.Text = Format(sngTotCosto, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotaleRicavo.Text = Format(sngTotRicavo, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))

            If sngTotTotaleVenduto <> 0 Then
                ' The margin percentage is the margin over the sold total: a margin of 30 on 120
                ' sold gives 30 / 120 × 100 = 25%.
                sngPercentualeRicavo = (sngTotRicavo / sngTotTotaleVenduto) * 100
            Else
                ' Nothing assigned to a Decimal is 0, so with no sold total the label shows a zero
                ' percentage instead of dividing by zero.
                sngPercentualeRicavo = Nothing
            End If

            lblPercRicavo.Text = FormatNumber(sngPercentualeRicavo, 2) & "%"


        Catch ex As Exception

        End Try


    End Sub

    'Ricevo Qta InBase al Tipo Documento Se DDT Fattura Ecc....
    Public Function TotQtaArticoliPerVendita(ByVal intIDDoc As Integer) As Single

        Dim DS_DocumentoDettaglio As DataSet
        Dim sngTotaleQta As Single
        Dim i As Integer

        ' All detail rows of the document are loaded, with "IDRiga" passed as the ordering. An id
        ' with no rows returns 0.
        DS_DocumentoDettaglio = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")

        For i = 0 To DS_DocumentoDettaglio.Tables(0).Rows.Count - 1
            ' Quantities are summed as Single whatever the row's type. A NULL Quantità raises an
            ' exception, which this function does not catch.
            sngTotaleQta = sngTotaleQta + (DS_DocumentoDettaglio.Tables(0).Rows(i).Item("Quantità"))
        Next i

        Return sngTotaleQta

    End Function

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click

        'prima sottoform!
        Dim frmTipoDoc1 As New frmTipoDoc()
        ' The type-choice form is shown non-modally and owned by this form, so Windows Forms keeps
        ' it above the archive and closes it along with the archive.
        frmTipoDoc1.Owner = Me
        frmTipoDoc1.Show()

    End Sub

    Private Sub ContextMenuNuovo_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuNuovo.ItemClicked

        Dim intIDTipoDoc As Integer
        ' The clicked item's text is the only key. The two invoice labels map straight to type 2;
        ' any other text is looked up by Descrizione in DSTipoDocumenti.
        Dim Menu As String = Trim(e.ClickedItem.ToString)

        If Menu = "Fattura Immediata" Or Menu = "Fattura Accompagnatoria" Then
            intIDTipoDoc = 2
        Else
            ' The loop does not stop at the first match, so with duplicate descriptions the last
            ' one wins. If nothing matches, intIDTipoDoc stays 0 and Case Else opens a sales
            ' document with type 0.
            For i = 0 To Mod_FunzioniSQL.DSTipoDocumenti.Tables(0).Rows.Count - 1
                If Mod_FunzioniSQL.DSTipoDocumenti.Tables(0).Rows(i).Item("Descrizione") = Menu Then
                    intIDTipoDoc = CInt(Mod_FunzioniSQL.DSTipoDocumenti.Tables(0).Rows(i).Item("IDTipoDocumento"))
                End If
            Next i
        End If

        Select Case intIDTipoDoc
            Case 2 'Doc vendita
                ' A type-2 description that is neither of the two invoice labels reaches this case
                ' but opens nothing.
                If Menu = "Fattura Immediata" Then
                    AperturaForm.NuovoDocumentoDiVendita(Me, intIDTipoDoc, "FIMM")
                ElseIf Menu = "Fattura Accompagnatoria" Then
                    AperturaForm.NuovoDocumentoDiVendita(Me, intIDTipoDoc, "FACC")
                End If

            Case 12 'Doc di Trasporto
                AperturaForm.NuovoDocumentoDiVendita(Me, intIDTipoDoc, Nothing)

            Case 3 'Fat Forn
                AperturaForm.NuovaFatturaFornitore(Me)

            Case 8 'Scontrino

                ' The stored state of chkModalitàTouch decides whether the counter sale opens in
                ' touch mode or document mode.
                If _VisStatoCheckBox("chkModalitàTouch", "") Then
                    AperturaForm.NuovaVenditaBanco(Me, "ModalitàTouch")
                Else
                    AperturaForm.NuovaVenditaBanco(Me, "ModalitàDoc")
                End If

            Case 10 'Fatt Vari

                AperturaForm.NuovoRegFattCarico(Me, 10)

            Case 11 'DDT Forn
                AperturaForm.NuovoDDTDaFornitore(Me)

            Case 13 'Nota Acc
                AperturaForm.NuovaRegNotaAccFornitore(Me)

            Case 15 'Nota di Carico NON FIscale
                AperturaForm.NuovoMovCaricoNonFiscale(Me, intIDTipoDoc)

            Case 16 'Reso di vendita
                AperturaForm.NuovoResoDaCliente(Me, intIDTipoDoc)

            Case Else

                ' Every type not listed above, and the 0 left by an unmatched menu text, opens the
                ' generic sales document with no invoice variant.
                AperturaForm.NuovoDocumentoDiVendita(Me, intIDTipoDoc, Nothing)

        End Select

    End Sub

    Private Sub MnuDDTClassicoSenzaPrezzi_Click(sender As Object, e As EventArgs) Handles MnuDDTClassicoSenzaPrezzi.Click
        ' Each DDT menu item passes only its layout name; the selected row and the options are
        ' read inside AnteprimaStampaDDT.
        AnteprimaStampaDDT("DDT Classico senza Prezzi")
    End Sub

    Private Sub MnuDDTConPrezzi_Click(sender As Object, e As EventArgs) Handles MnuDDTConPrezzi.Click
        AnteprimaStampaDDT("DDT con Prezzi")
    End Sub

    Private Sub MnuDDT_TentataVendita_Click(sender As Object, e As EventArgs) Handles MnuDDT_TentataVendita.Click
        AnteprimaStampaDDT("D.D.T. tentata vendita")
    End Sub

    Private Sub MnuDDT_TentataVendita2_Click(sender As Object, e As EventArgs) Handles MnuDDT_TentataVendita2.Click
        AnteprimaStampaDDT("D.D.T. tentata vendita2")
    End Sub
    ''' <summary>
    ''' This menu item selects the "Partite Aperte" DDT layout.
    ''' </summary>
    Private Sub IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IfStrTipoDDTDDTPartiteAperteThenToolStripMenuItem.Click
        AnteprimaStampaDDT("D.D.T. Partite Aperte")
    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid, or when cmbTipoDoc is blank. The document comes from the
    ''' grid's current row. The document type passed to the print comes from cmbTipoDoc's selected
    ''' value, not from that row.
    ''' </summary>
    Public Sub AnteprimaStampaDDT(ByVal strTipoDDT As String)

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If


        Dim intIDDocumento As Integer
        Dim intIDCliFor As Integer
        Dim intIDTipoMovimento As Integer
        Dim bTipoDataLotto As Integer
        Dim bStampaPrezzoInDDT As Boolean = False
        Dim intIDTipoDoc As Integer


        Dim indice As Integer = dgElenco.CurrentRow.Index
        intIDDocumento = dgElenco.Item("IDDocumento", indice).Value

        'Se TipoDoc assente allora niente servirebbe ed inneso un messaggio se cliccato sul bottone
        'er cui è meglio eliminarlo
        If Not Len2(cmbTipoDoc.Text) = 0 Then
            intIDTipoDoc = CInt(cmbTipoDoc.SelectedValue)

            If chkDataProdLottoUgualeDataDoc.Checked = True Then
                ' Passed as the Integer 1 or 0 rather than as a Boolean. It comes from the
                ' checkbox that ties the lot production date to the document date.
                bTipoDataLotto = 1
            Else
                bTipoDataLotto = 0
            End If


            bStampaPrezzoInDDT = _MostraPrzIvatiInDDT() 'SI' mostrare

            Dim nuovoReportAvanzato As New StampaDoc
            ' For a DDT, the second argument is Nothing and the layout name goes in the sixth. The
            ' quote preview does the reverse. ShowDialog then blocks the archive until the preview
            ' is closed.
            nuovoReportAvanzato.StampaDocumento(intIDDocumento, Nothing, bStampaPrezzoInDDT, bTipoDataLotto, intIDTipoDoc, strTipoDDT, True, 0)
            nuovoReportAvanzato.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Mirrors AnteprimaStampaDDT, with the same empty-grid and blank-type exits, but passes the
    ''' quote code as the second argument and no DDT layout.
    ''' </summary>
    Public Sub AnteprimaStampaPreventivi(ByVal strTipoCodPrev As String)

        If dgElenco.RowCount = 0 Then
            Exit Sub
        End If

        Dim intIDDocumento As Integer
        Dim intIDCliFor As Integer
        Dim intIDTipoMovimento As Integer
        Dim bTipoDataLotto As Integer
        Dim bStampaPrezzoInPrev As Boolean
        Dim intIDTipoDoc As Integer

        Dim indice As Integer = dgElenco.CurrentRow.Index
        intIDDocumento = dgElenco.Item("IDDocumento", indice).Value

        If Not Len2(cmbTipoDoc.Text) = 0 Then
            intIDTipoDoc = CInt(cmbTipoDoc.SelectedValue)


            If chkDataProdLottoUgualeDataDoc.Checked = True Then
                bTipoDataLotto = 1
            Else
                bTipoDataLotto = 0
            End If


            ' The price-display choice for quotes comes from its own setting, separate from the
            ' DDT one.
            bStampaPrezzoInPrev = _MostraPrzIvatiInPREV()
            Dim nuovoReportAvanzato As New StampaDoc
            nuovoReportAvanzato.StampaDocumento(intIDDocumento, strTipoCodPrev, bStampaPrezzoInPrev, bTipoDataLotto, intIDTipoDoc, Nothing, True, 0)
            nuovoReportAvanzato.ShowDialog()

        End If
    End Sub
End Class
