Imports System.Data.SqlClient
Imports System.Text
Imports System.Text.RegularExpressions
Imports GalsaNor.Mod_FunzioniSQL

Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one SELECT from the form's check boxes and the filter arguments, runs it, and returns
    ''' a DataSet whose single table is named "ARTICOLI". Text filters go in as SqlParameters.
    ''' Numeric IDs are converted with Convert.ToInt32 and written into the text, so a non-numeric
    ''' agent, category or account-type ID throws FormatException before any query runs. With
    ''' bitRaggruppaDati the rows are summed per article. Otherwise nearly every movement column
    ''' stays in the grouping, which gives roughly one row per movement.
    ''' </summary>
    Public Function DSStatisticheVendita_(ByVal StrPeriodo As String, ByVal strCLiente As String, ByVal strDescrizionaArt As String, ByVal strIDCategoria As String, ByVal strData As String, ByVal Data_Inizio As Date, ByVal Data_fine As Date, ByVal strTopNumRec As String, ByVal cercaArtPerPrimaLettera As Boolean, ByVal bitRaggruppaDati As Boolean, ByVal strCodArt As String, ByVal cercaArtPerPrimaLetteraCodArt As Boolean, ByVal intIDMag As Integer, ByVal strOrdinamento As String, ByVal strFornitoreRiferimento As String, ByVal strTipoMovimento As String, ByVal strLottoSeriale As String, ByVal strTaglia As String, ByVal strColore As String, ByVal cercaLottoSerialeCheIniziaPer As Boolean, ByVal strCodArtSost As String, strIDTipoCOnto As String, strIDAgente As String) As DataSet

        ' Holds the full WHERE clause. It stays Nothing when strTipoMovimento is none of the three
        ' known values, and the Len2 check further down handles that case.
        Dim strWhere As String ' variabile in cui viene caricato il risultato della condizione SQL
        ' Receives the same conditions as strWhere, but introduced by HAVING. Only the grouped
        ' query appends it, after its GROUP BY.
        Dim strUnion As String ' variabile in cui viene caricata l'istruzione UNION per unire numeri documenti uguali ma relativi a tipi di documento diversi


        ' Each StrWhere_ variable is either Nothing or one " OR (IDTipoDoc = ...) " branch
        ' followed by a full copy of the shared filters. Nothing concatenates as an empty string,
        ' so unticked document types simply vanish from the clause.
        Dim StrWhere_DDT As String      ' variabile in cui viene caricato il risultato della condizione SQL nel caso del DDT
        Dim StrWhere_fatt As String ' variabile in cui viene caricato il risultato della condizione SQL nel caso della fattura
        Dim StrWhere_Scarico As String      ' variabile in cui viene caricato il risultato della condizione SQL nel caso del Scarico
        Dim StrWhere_nCredito As String ' variabile in cui viene caricato il risultato della condizione SQL nel caso della nota di credito
        Dim StrWhere_VBanco As String ' variabile in cui viene caricato il risultato della condizione SQL nel caso della Vendita al banco
        Dim StrWhere_ResoAFornitore As String ' variabile in cui viene caricato il risultato della condizione SQL nel caso del reso a fornitore

        'CARICO
        Dim StrWhere_DDTAcquisto As String ' variabile in cui viene caricato il risultato della condizione SQL nel caso del DDT di Carico
        Dim StrWhere_FattCarico As String ' variabile in cui viene caricato il risultato della condizione SQL nel caso delle fatture di Carico
        Dim StrWhere_CaricoNonFiscale As String ' variabile in cui viene caricato il risultato della condizione SQL nel caso del carico non fiscale
        Dim StrWhere_ResodaCliente As String    ' variabile in cui viene caricato il risultato della condizione SQL nel caso del reso da cliente

        ' strDescr and stringPartiColleg are extra column lists. The grouped query splices them
        ' into both its SELECT and its GROUP BY, so the two places always receive the same
        ' columns.
        Dim strDescr As String
        Dim strSQL As String
        Dim stringPartiColleg As String
        ' Holds the optional join to TabDocumenti. It is left Nothing unless an agent filter is
        ' given, so neither query joins that table otherwise.
        Dim strJoincond As String
        Dim dbConnection As SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet

        ' Collects extra GROUP BY columns for the grouped query. Every column a filter touches is
        ' appended here, because the grouped query repeats the filters in HAVING and SQL Server
        ' only allows grouped or aggregated columns there.
        Dim stb2 As New Text.StringBuilder

        ' The filters shared by every document type, each starting with " AND ". The whole text is
        ' copied after each type branch instead of being placed once.
        Dim strGenericCond As New StringBuilder
        ' Holds one SqlParameter per name. A name can appear many times in the SQL text (once per
        ' branch, and in both WHERE and HAVING), and every occurrence binds to the same value.
        Dim parametri As New System.Collections.Generic.List(Of SqlParameter)


        ' The day, month and year of DataNow feed the GiornoCorr and MeseCorr period filters
        ' below.
        Dim giorno As Integer = DataNow.Day
        Dim mese As Integer = DataNow.Month
        Dim anno As Integer = DataNow.Year


        ' The caller's strData is replaced by today's date as text. Convert.ToDateTime parses the
        ' year/month/day string, and CStr formats the result with the current culture.
        strData = anno & "/" & mese & "/" & giorno
        strData = CStr(Convert.ToDateTime(strData))


        'controlla se c'è una condizione dove smistare gli articoli ad un determinato magazzino
        If intIDMag <> 0 Then
            ' Zero means every warehouse. IDMagazzino already sits in the fixed GROUP BY, so
            ' nothing is added to stb2 here.
            strGenericCond.Append(" AND (MovimentazioneArticoli.IDMagazzino = '" & intIDMag & "')")
        End If

        ' In Visual Basic a string compared with Nothing is treated as empty, so both Nothing and
        ' "" skip this filter.
        If strIDAgente <> Nothing Then
            Dim intIDAgente As Integer = Convert.ToInt32(strIDAgente)
            strGenericCond.Append(" AND (TabDocumenti.IDAgente = '" & intIDAgente & "')")
            ' The agent is stored on the document header, which is why the join is needed.
            ' TabDocumenti.IDAgente is also added to the grouping so the HAVING copy of the filter
            ' can refer to it.
            strJoincond = " INNER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento  = TabDocumenti.IDDocumento "
            stb2.Append(" , TabDocumenti.IDAgente ")
        End If

        ' "PerAnno" and any unlisted value add no date condition and leave DataOperazione out of
        ' the grouping, so grouped rows then cover all dates.
        Select Case StrPeriodo
            Case "GiornoCorr"
                ' Day, month and year are matched separately, so rows from any time of the current
                ' day are kept. Adding DataOperazione to stb2 means a grouped result is split into
                ' one row per distinct operation date and time, not one row per article.
                strGenericCond.Append(" AND (DATEPART(DAY, MovimentazioneArticoli.DataOperazione) = '" & giorno & "') AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & mese & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & anno & "')")
                stb2.Append(" , MovimentazioneArticoli.DataOperazione ")
            Case "MeseCorr"
                strGenericCond.Append(" AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & mese & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & anno & "')")
                stb2.Append(" , MovimentazioneArticoli.DataOperazione ")
            Case "PerAnno"
            Case "PerDate"
                ' Both bounds are inclusive, and the dates are written into the text after
                ' formatting by FormattaDataISO.
                strGenericCond.Append("AND (MovimentazioneArticoli.DataOperazione >= '" & FormattaDataISO(Data_Inizio) & "') AND (MovimentazioneArticoli.DataOperazione <= '" & FormattaDataISO(Data_fine) & "')")
                stb2.Append(" , MovimentazioneArticoli.DataOperazione ")
        End Select

        'IMPOSTAZIONE VARIABILI A NULL
        'VENDITA DOCUMENTI
        StrWhere_DDT = Nothing
        StrWhere_fatt = Nothing
        StrWhere_Scarico = Nothing
        StrWhere_nCredito = Nothing
        StrWhere_VBanco = Nothing
        StrWhere_ResoAFornitore = Nothing
        'ACQUISTO DOCUMENTI
        StrWhere_DDTAcquisto = Nothing
        StrWhere_FattCarico = Nothing
        StrWhere_CaricoNonFiscale = Nothing
        StrWhere_ResodaCliente = Nothing

        'IMPOSTAZIONE TROVA PER
        If Trim(strTaglia) <> Nothing Then
            ' Trim of Nothing yields "" in Visual Basic, so a blank or whitespace-only size adds
            ' no filter. The value gets a trailing % and therefore matches by prefix: "XL" finds
            ' both "XL" and "XLL".
            strGenericCond.Append(" AND (MovimentazioneArticoli.Taglia LIKE @Taglia)")
            parametri.Add(New SqlParameter("@Taglia", SqlDbType.VarChar) With {.Value = Trim(strTaglia) & "%"})
            stb2.Append(" , MovimentazioneArticoli.Taglia ")
        End If

        If Trim(strColore) <> Nothing Then
            strGenericCond.Append(" AND (MovimentazioneArticoli.Colore LIKE @Colore)")
            parametri.Add(New SqlParameter("@Colore", SqlDbType.VarChar) With {.Value = Trim(strColore) & "%"})
            stb2.Append(" , MovimentazioneArticoli.Colore ")
        End If

        If Trim(strLottoSeriale) <> Nothing Then
            ' True gives a prefix match with LIKE. False demands the exact lot or serial with "=".
            If cercaLottoSerialeCheIniziaPer = True Then
                strGenericCond.Append(" AND (MovimentazioneArticoli.SerialeLotto LIKE @SerialeLotto)")
                parametri.Add(New SqlParameter("@SerialeLotto", SqlDbType.VarChar) With {.Value = Trim(strLottoSeriale) & "%"})
                stb2.Append(" , MovimentazioneArticoli.SerialeLotto ")
            Else
                strGenericCond.Append(" AND (MovimentazioneArticoli.SerialeLotto = @SerialeLotto)")
                parametri.Add(New SqlParameter("@SerialeLotto", SqlDbType.VarChar) With {.Value = Trim(strLottoSeriale)})
                stb2.Append(" , MovimentazioneArticoli.SerialeLotto ")
            End If

        End If

        If Trim(strCodArt) <> Nothing Then
            ' True searches codes that start with the text, and False searches codes that contain
            ' it: "AB" becomes "AB%" or "%AB%". Both branches still add the same stb2 column.
            If cercaArtPerPrimaLetteraCodArt = True Then
                strGenericCond.Append(" AND (ARTICOLI.CodiceArticolo LIKE @CodiceArticolo)")
                parametri.Add(New SqlParameter("@CodiceArticolo", SqlDbType.VarChar) With {.Value = Trim(strCodArt) & "%"})
                stb2.Append(" , ARTICOLI.CodiceArticolo ")
            Else
                strGenericCond.Append(" AND (ARTICOLI.CodiceArticolo LIKE @CodiceArticolo)")
                parametri.Add(New SqlParameter("@CodiceArticolo", SqlDbType.VarChar) With {.Value = "%" & Trim(strCodArt) & "%"})
                stb2.Append(" , ARTICOLI.CodiceArticolo ")
            End If
        End If

        If Trim(strCodArtSost) <> Nothing Then
            ' The substituted-code filter reuses the code-search flag, so the two code searches
            ' are always both prefix matches or both contains matches.
            If cercaArtPerPrimaLetteraCodArt = True Then
                strGenericCond.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE @CodiceArtSostituito)")
                parametri.Add(New SqlParameter("@CodiceArtSostituito", SqlDbType.VarChar) With {.Value = Trim(strCodArtSost) & "%"})
                stb2.Append(" , ARTICOLI.CodiceArtSostituito ")
            Else
                strGenericCond.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE @CodiceArtSostituito)")
                parametri.Add(New SqlParameter("@CodiceArtSostituito", SqlDbType.VarChar) With {.Value = "%" & Trim(strCodArtSost) & "%"})
                stb2.Append(" , ARTICOLI.CodiceArtSostituito ")
            End If
        End If


        ' No stb2 entry is needed here, because ARTICOLI.Descrizione is already in both fixed
        ' GROUP BY lists.
        If Trim(strDescrizionaArt) <> Nothing Then
            If cercaArtPerPrimaLettera = True Then
                strGenericCond.Append(" AND (ARTICOLI.Descrizione LIKE @Descrizione)")
                parametri.Add(New SqlParameter("@Descrizione", SqlDbType.VarChar) With {.Value = Trim(strDescrizionaArt) & "%"})
            Else
                strGenericCond.Append(" AND (ARTICOLI.Descrizione LIKE @Descrizione)")
                parametri.Add(New SqlParameter("@Descrizione", SqlDbType.VarChar) With {.Value = "%" & Trim(strDescrizionaArt) & "%"})

            End If
        End If

        ' The category is checked without Trim. Both "" and Nothing skip this filter, but text
        ' that is not a whole number throws FormatException from Convert.ToInt32.
        If strIDCategoria <> Nothing Then
            Dim intIDCat As Integer = Convert.ToInt32(strIDCategoria)
            strGenericCond.Append(" AND (ARTICOLI.IDcategorie = '" & intIDCat & "')")
            stb2.Append(" , ARTICOLI.IDcategorie ")
        End If


        If strIDTipoCOnto <> Nothing Then
            Dim intIDTipoConto As Integer = Convert.ToInt32(strIDTipoCOnto)
            strGenericCond.Append(" AND (MovimentazioneArticoli.IDTipoConto = '" & intIDTipoConto & "')")
            stb2.Append(" , MovimentazioneArticoli.IDTipoConto ")
        End If

        ' Unlike the size, colour and lot filters, this check runs before Trim. A value of only
        ' spaces therefore passes and becomes the pattern "%", which matches every non-null name.
        If strCLiente <> Nothing Then
            strGenericCond.Append(" AND (MovimentazioneArticoli.RagSociale_DescNominativo LIKE @Cliente)")
            parametri.Add(New SqlParameter("@Cliente", SqlDbType.VarChar) With {.Value = Trim(strCLiente) & "%"})
            stb2.Append(" , MovimentazioneArticoli.RagSociale_DescNominativo ")
        End If

        ' This is a prefix match on the stored supplier name, not on IdFornitoreRiferimento.
        If strFornitoreRiferimento <> Nothing Then
            strGenericCond.Append(" AND (MovimentazioneArticoli.NomeFornitoreRiferimento LIKE @FornitoreRiferimento)")
            parametri.Add(New SqlParameter("@FornitoreRiferimento", SqlDbType.VarChar) With {.Value = Trim(strFornitoreRiferimento) & "%"})
            stb2.Append(" , MovimentazioneArticoli.NomeFornitoreRiferimento ")
        End If

        'condizioni base da aggiungere nel caso di modifica
        If bitRaggruppaDati = True Then
            ' Grouped mode leaves both extra column lists empty for every movement type, so
            ' grouped rows are not split by customer or supplier.
            If strTipoMovimento = "Venduto" Then
                stringPartiColleg = Nothing
                strDescr = Nothing
            ElseIf strTipoMovimento = "Acquistato" Then
                stringPartiColleg = Nothing
                strDescr = Nothing
            ElseIf strTipoMovimento = "VendutoAcquistato" Then
                strDescr = Nothing
                stringPartiColleg = Nothing
            End If
        Else
            If strTipoMovimento = "Venduto" Then
                stringPartiColleg = ", MovimentazioneArticoli.RagSociale_DescNominativo"
                strDescr = ", MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento "
            ElseIf strTipoMovimento = "Acquistato" Then
                strDescr = ", MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento "
                stringPartiColleg = Nothing
            ElseIf strTipoMovimento = "VendutoAcquistato" Then
                stringPartiColleg = ", MovimentazioneArticoli.RagSociale_DescNominativo"
                strDescr = ", MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento "
            End If
        End If


        ' The clause built next has the shape WHERE (type '100') AND filters OR (type X) AND
        ' filters, and so on. AND binds tighter than OR in SQL, so each branch keeps all the
        ' filters. For example, warehouse 3 with only DDT ticked gives WHERE (IDTipoDoc = '100')
        ' AND (IDMagazzino = '3') OR (IDTipoDoc = '1') AND (IDMagazzino = '3').
        If strTipoMovimento = "Venduto" Then
            'MOVIMENTO DI VENDITA
            'IMPOSTAZIONI VARIABILE STRWHERE IN BASE AL TIPO DI DOCUMENTO:
            'per i DDT
            If chkDDT.Checked = True Then
                ' Substring(0) returns the whole text, so each branch gets an identical copy of
                ' the shared filters.
                StrWhere_DDT = " OR (MovimentazioneArticoli.IDTipoDoc = '1') " & strGenericCond.ToString.Substring(0)
            End If
            'per le FATTURE
            If chkFattVendita.Checked = True Then
                StrWhere_fatt = " OR (MovimentazioneArticoli.IDTipoDoc = '2') " & strGenericCond.ToString.Substring(0)
            End If
            'per gli SCARICHI
            If chkScaricoNonfiscale.Checked = True Then
                ' Adds two branches: type '21' with the filters, and type '0' with the filters
                ' plus TipoMovimento 'SCARICO'. The extra condition keeps out type-0 rows whose
                ' TipoMovimento is different.
                StrWhere_Scarico = " OR (MovimentazioneArticoli.IDTipoDoc = '21') " & strGenericCond.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = '0' " & strGenericCond.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'SCARICO' "
            End If
            'per i RESI AL FORNITORE
            If chkResoAlFornitore.Checked = True Then
                StrWhere_ResoAFornitore = " OR (MovimentazioneArticoli.IDTipoDoc = '14') " & strGenericCond.ToString.Substring(0)
            End If
            'per le NOTE DI CREDITO
            If chkNotaDiCredito.Checked = True Then
                StrWhere_nCredito = " OR (MovimentazioneArticoli.IDTipoDoc = '12') " & strGenericCond.ToString.Substring(0)
            End If
            'per le VENDITE AL BANCO
            If chkVenditaBanco.Checked = True Then
                StrWhere_VBanco = " OR (MovimentazioneArticoli.IDTipoDoc = '8') " & strGenericCond.ToString.Substring(0)
            End If
            'IMPOSTAZIONE TOTALE VARIABILE STRWHERE
            strWhere = " WHERE (MovimentazioneArticoli.IDTipoDoc = '100') " & strGenericCond.ToString.Substring(0) & StrWhere_DDT & StrWhere_fatt & StrWhere_Scarico & StrWhere_ResoAFornitore & StrWhere_nCredito & StrWhere_VBanco
            ' The fixed type-'100' term gives every optional branch something to follow with OR.
            ' With no box ticked, only type-'100' movements can match. The HAVING copy re-applies
            ' the same test to the grouped rows.
            strUnion = " HAVING (MovimentazioneArticoli.IDTipoDoc = '100') " & strGenericCond.ToString.Substring(0) & StrWhere_DDT & StrWhere_fatt & StrWhere_Scarico & StrWhere_ResoAFornitore & StrWhere_nCredito & StrWhere_VBanco
        ElseIf strTipoMovimento = "Acquistato" Then
            'MOVIMENTO DI ACQUISTO
            'IMPOSTAZIONI VARIABILE STRWHERE IN BASE AL TIPO DI DOCUMENTO:
            'per i DDT di Carico
            If chkDDTAcquisto.Checked = True Then
                StrWhere_DDTAcquisto = " OR (MovimentazioneArticoli.IDTipoDoc = '11') " & strGenericCond.ToString.Substring(0)
            End If
            'per le FATTURE di carico
            If chkFattCarico.Checked = True Then
                StrWhere_FattCarico = " OR (MovimentazioneArticoli.IDTipoDoc = '10') " & strGenericCond.ToString.Substring(0)
            End If
            'per il CARICO NON FISCALE
            If chkCaricoNonFiscale.Checked = True Then
                ' Mirrors the unloading case: it matches type '15' rows, or type '0' rows marked
                ' CARICO, each with the full filters.
                StrWhere_CaricoNonFiscale = " OR (MovimentazioneArticoli.IDTipoDoc = '15') " & strGenericCond.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = '0' " & strGenericCond.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'CARICO' "
            End If
            'per i RESI DA CLIENTE
            If chkresoDaCliente.Checked = True Then
                StrWhere_ResodaCliente = " OR (MovimentazioneArticoli.IDTipoDoc = '16') " & strGenericCond.ToString.Substring(0)
            End If
            'IMPOSTAZIONE TOTALE VARIABILE STRWHERE
            strWhere = " WHERE (MovimentazioneArticoli.IDTipoDoc = '100') " & strGenericCond.ToString.Substring(0) & StrWhere_DDTAcquisto & StrWhere_FattCarico & StrWhere_CaricoNonFiscale & StrWhere_ResodaCliente
            ' Only the four purchase branches are joined here, so the sale boxes have no effect
            ' for this movement type.
            strUnion = " HAVING (MovimentazioneArticoli.IDTipoDoc = '100') " & strGenericCond.ToString.Substring(0) & StrWhere_DDTAcquisto & StrWhere_FattCarico & StrWhere_CaricoNonFiscale & StrWhere_ResodaCliente

        ElseIf strTipoMovimento = "VendutoAcquistato" Then
            'MOVIMENTO DI VENDITA
            'IMPOSTAZIONI VARIABILE STRWHERE IN BASE AL TIPO DI DOCUMENTO
            'VENDITA DOCUMENTI
            'per i DDT
            If chkDDT.Checked = True Then
                StrWhere_DDT = " OR (MovimentazioneArticoli.IDTipoDoc = '1') " & strGenericCond.ToString.Substring(0)
            End If
            'per le FATTURE
            If chkFattVendita.Checked = True Then
                StrWhere_fatt = " OR (MovimentazioneArticoli.IDTipoDoc = '2') " & strGenericCond.ToString.Substring(0)
            End If
            'per gli SCARICHI
            If chkScaricoNonfiscale.Checked = True Then
                StrWhere_Scarico = " OR (MovimentazioneArticoli.IDTipoDoc = '21') " & strGenericCond.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = '0') " & strGenericCond.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'SCARICO') "
            End If
            'per i RESI AL FORNITORE
            If chkResoAlFornitore.Checked = True Then
                StrWhere_ResoAFornitore = " OR (MovimentazioneArticoli.IDTipoDoc = '14') " & strGenericCond.ToString.Substring(0)
            End If
            'per le NOTE DI CREDITO
            If chkNotaDiCredito.Checked = True Then
                StrWhere_nCredito = " OR (MovimentazioneArticoli.IDTipoDoc = '12') " & strGenericCond.ToString.Substring(0)
            End If
            'per le VENDITE AL BANCO
            If chkVenditaBanco.Checked = True Then
                StrWhere_VBanco = " OR (MovimentazioneArticoli.IDTipoDoc = '8') " & strGenericCond.ToString.Substring(0)
            End If
            'ACQUISTO DOCUMENTI
            'per i DDT di Carico
            If chkDDTAcquisto.Checked = True Then
                StrWhere_DDTAcquisto = " OR (MovimentazioneArticoli.IDTipoDoc = '11') " & strGenericCond.ToString.Substring(0)
            End If
            'per le FATTURE di carico
            If chkFattCarico.Checked = True Then
                StrWhere_FattCarico = " OR (MovimentazioneArticoli.IDTipoDoc = '10') " & strGenericCond.ToString.Substring(0)
            End If
            'per il CARICO NON FISCALE
            If chkCaricoNonFiscale.Checked = True Then
                StrWhere_CaricoNonFiscale = "OR (MovimentazioneArticoli.IDTipoDoc = '15') " & strGenericCond.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = '0') " & strGenericCond.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'CARICO') "
            End If
            'per i RESI DA CLIENTE
            If chkresoDaCliente.Checked = True Then
                StrWhere_ResodaCliente = "OR (MovimentazioneArticoli.IDTipoDoc = '16') " & strGenericCond.ToString.Substring(0)
            End If

            'IMPOSTAZIONE TOTALE VARIABILE STRWHERE
            strWhere = " WHERE (MovimentazioneArticoli.IDTipoDoc = '100') " & strGenericCond.ToString.Substring(0) & StrWhere_DDT & StrWhere_fatt & StrWhere_Scarico & StrWhere_ResoAFornitore & StrWhere_nCredito & StrWhere_VBanco & StrWhere_DDTAcquisto & StrWhere_FattCarico & StrWhere_CaricoNonFiscale & StrWhere_ResodaCliente
            ' Combined mode chains all ten sale and purchase branches after the same base term.
            ' The same text is repeated under HAVING.
            strUnion = " HAVING (MovimentazioneArticoli.IDTipoDoc = '100') " & strGenericCond.ToString.Substring(0) & StrWhere_DDT & StrWhere_fatt & StrWhere_Scarico & StrWhere_ResoAFornitore & StrWhere_nCredito & StrWhere_VBanco & StrWhere_DDTAcquisto & StrWhere_FattCarico & StrWhere_CaricoNonFiscale & StrWhere_ResodaCliente
        End If

        ' When strTipoMovimento matched none of the three cases, strWhere and strUnion were never
        ' set. This fallback applies only the shared filters, and the grouped query then has no
        ' HAVING.
        If Len2(strWhere) = 0 Then
            strWhere = " WHERE (MovimentazioneArticoli.IDMovArticoli > '0') " & strGenericCond.ToString.Substring(0)
        End If

        ' Translates the caller's label into an ORDER BY fragment, which is appended as the last
        ' clause of either query.
        Select Case strOrdinamento
            Case "Descrizione"
                strOrdinamento = " ORDER BY ARTICOLI.Descrizione"
            Case "Codice Articolo"
                strOrdinamento = " ORDER BY ARTICOLI.CodiceArticolo"
            Case "Data Operazione"
                ' In grouped mode DataOperazione is only grouped when a period filter put it into
                ' stb2, so ordering by it is dropped rather than referencing a column that may not
                ' be grouped.
                If bitRaggruppaDati = True Then
                    strOrdinamento = Nothing
                Else
                    strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.DataOperazione)"
                End If
            Case "Fornitore di riferimento"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.NomeFornitoreRiferimento)"
            Case "Rag.Sociale"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.RagSociale_DescNominativo)"
        End Select

        If bitRaggruppaDati = True Then
            ' In the grouped query, quantities and amounts are summed, unit prices are averaged,
            ' and Qta is the sum of Caricato plus Scaricato. Rows are grouped per article, account
            ' type, warehouse, document type and movement type, plus any stb2 columns, so one
            ' article can still yield several rows. The clauses follow a fixed order: FROM, joins,
            ' WHERE, GROUP BY, HAVING (strUnion), ORDER BY.
            strSQL = " SELECT " & ClausolaTop(strTopNumRec) & _
            " MovimentazioneArticoli.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, " & _
            " SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, ARTICOLI.IDcategorie, ARTICOLI.IDTipologiaArticolo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto, " & _
                        " MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.TipoMovimento, MovimentazioneArticoli.Magazzino, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.IDTipoDoc, " & _
                         "  SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale, SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato, AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoUnitario, " & _
                        "  AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrzUnitarioIvato, SUM(MovimentazioneArticoli.TotImponibileRicavo) AS TotImponibileRicavo, SUM(MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato) AS Qta " & _
                        " " & strDescr & stringPartiColleg & " FROM  MovimentazioneArticoli INNER JOIN " & _
                        "  ARTICOLI ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo INNER JOIN  " & _
                        " Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto  " & strJoincond & strWhere & " GROUP BY MovimentazioneArticoli.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Barcode, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDcategorie, ARTICOLI.IDTipologiaArticolo, MovimentazioneArticoli.IDTipoConto,   " & _
                        " MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.IDMagazzino, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.IDTipoDoc,   " & _
                        " MovimentazioneArticoli.TipoMovimento  " & strDescr & stringPartiColleg & stb2.ToString.Substring(0) & strUnion & strOrdinamento
        Else


            ' In the ungrouped query almost every selected movement column, including IDDocumento
            ' and the unit prices, is in the GROUP BY, so SUM only merges rows that agree on all
            ' of them. The Qta expression is repeated in the GROUP BY because a non-aggregated
            ' expression must be grouped. No HAVING or stb2 is used, since WHERE has already
            ' filtered the rows.
            strSQL = "SELECT " & ClausolaTop(strTopNumRec) & " ARTICOLI.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo, " & _
            " SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, ARTICOLI.IDcategorie, " & _
            " MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc, " & _
            " SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale, SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato, MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento," & _
            " MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto ,MovimentazioneArticoli.TipoMovimento, Tab_TipoConto.CodContropartita," & _
            " MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo," & _
            " MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato AS Qta, MovimentazioneArticoli.IDDocumento" & _
            " FROM ARTICOLI INNER JOIN MovimentazioneArticoli ON ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " & strJoincond & _
            " INNER JOIN Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto " & strWhere & _
            " GROUP BY ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo," & _
            "ARTICOLI.Barcode, " & _
            " ARTICOLI.IDcategorie, MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc," & _
            " MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.RagSociale_DescNominativo," & _
            " MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.TipoMovimento, Tab_TipoConto.CodContropartita," & _
            " MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato, " & _
            " MovimentazioneArticoli.IDDocumento " & _
            strOrdinamento
        End If
        ' GetConnectionString supplies the connection text, and a new connection is created on
        ' each call.
        dbConnection = New SqlConnection(GetConnectionString)

        da = New SqlDataAdapter(strSQL, dbConnection)
        ' Attaches every parameter collected above. Each parameter's name appears in the shared
        ' filters, and those filters reach every branch of the text.
        da.SelectCommand.Parameters.AddRange(parametri.ToArray())
        ds = New DataSet
        ' The connection is opened just before Fill and closed right after it.
        Try
            dbConnection.Open()
            ' The results land in a table named "ARTICOLI" inside the new DataSet, and callers read
            ' that table by this name.
            da.Fill(ds, "ARTICOLI")
        Finally
            dbConnection.Close()
        End Try
        Return ds

    End Function

    ''' <summary>
    ''' Validates the optional TOP prefix, because it is pasted into the SELECT text rather than
    ''' passed as a parameter.
    ''' </summary>
    Private Shared Function ClausolaTop(ByVal strTopNumRec As String) As String
        ' Null, empty or blank input means no row limit.
        If String.IsNullOrWhiteSpace(strTopNumRec) Then Return ""
        ' Accepts, without regard to case, forms such as "TOP 50", "TOP (10) PERCENT" or "top 5
        ' with ties". A bare "50", or any text with extra words, throws ArgumentException.
        If Not Regex.IsMatch(strTopNumRec.Trim(), "^TOP\s*(\(\s*\d+\s*\)|\d+)(\s+PERCENT)?(\s+WITH\s+TIES)?$", RegexOptions.IgnoreCase) Then
            Throw New ArgumentException("Numero di record non valido.", "strTopNumRec")
        End If
        ' Returns the caller's text unchanged, surrounding spaces included. Both SELECT strings
        ' put spaces around it.
        Return strTopNumRec
    End Function

End Class
