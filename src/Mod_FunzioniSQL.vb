' Builds and runs T-SQL against the article, stock-movement, price-list, contact and document
' tables. Most functions concatenate a statement, pass it to cl (or, in a few places, to a
' SqlConnection opened from DB_connessione.GetConnectionString) and return a scalar or a DataSet,
' while the Subs issue UPDATEs. Text placed inside quoted literals is mostly passed through Apici,
' dates through FormattaDataISO and decimals through a comma-to-dot replacement;
' InsertIfNotExists, ver_EsistPrZListino, _VerificaNumerazioneEsistente and SQL_AggSeriale bind
' parameters instead. Most optional filters are collected in StringBuilders as fragments that
' start with AND and are appended after a WHERE that already has a condition. Stock and average
' cost are recomputed from MovimentazioneArticoli loads and unloads, list prices are rebuilt
' through a fixed chain of UPDATE steps, and new numbers and IDs are taken as the current maximum
' plus one.
Imports GalsaNor.VariabiliGlobali
Imports System.Data.SqlClient
Imports System.Text

Module Mod_FunzioniSQL

    ''' <summary>
    ''' These three are read from DataNow when the module is first initialized and are not refreshed
    ''' afterwards. DSArchivioDocumenti declares locals with the same three names, and those locals
    ''' take precedence inside that method.
    ''' </summary>
    Dim giornoCorr As Integer = Convert.ToInt32(DataNow.Day)
    Dim intMeseCorr As Integer = DataNow.Month
    Dim intAnnoCorr As Integer = DataNow.Year

    Public Function InsertIfNotExists(conn As SqlConnection, tableName As String, whereFields As Dictionary(Of String, Object), insertFields As Dictionary(Of String, Object)) As Boolean
        ' Estrarre solo la parte senza schema se già include lo schema
        Dim autoIncrementColumns As New List(Of String)()
        ' Asks INFORMATION_SCHEMA for the identity columns of the target table.
        ' COLUMNPROPERTY(...,'IsIdentity') = 1 keeps only those columns, which SQL Server refuses
        ' as explicit INSERT values unless IDENTITY_INSERT is on; they are dropped from the insert
        ' list further down.
        Dim queryAutoIncrement As String = "SELECT COLUMN_NAME 
         FROM INFORMATION_SCHEMA.COLUMNS 
         WHERE TABLE_NAME = @TableName AND TABLE_SCHEMA = @SchemaName AND COLUMNPROPERTY(object_id(TABLE_SCHEMA + '.' + TABLE_NAME), COLUMN_NAME, 'IsIdentity') = 1"

        ' The schema is fixed to dbo, and Replace strips every "dbo." from the name:
        ' "dbo.ARTICOLI" becomes "ARTICOLI", and "ARTICOLI" passes unchanged. A table in another
        ' schema keeps its prefix, finds no identity columns, and so has none of its fields
        ' dropped.
        Dim schemaName As String = "dbo"
        Dim tableNameOnly As String = tableName.Replace(schemaName & ".", "")

        Using cmdAutoIncrement As New SqlCommand(queryAutoIncrement, conn)
            ' The table name and the schema go in as separate parameters, matching the TABLE_NAME
            ' and TABLE_SCHEMA columns of the catalog view.
            cmdAutoIncrement.Parameters.AddWithValue("@TableName", tableNameOnly)
            cmdAutoIncrement.Parameters.AddWithValue("@SchemaName", schemaName)
            ' Using closes the reader before the next command runs on the same connection. Without
            ' MARS, a SqlConnection allows only one open reader at a time.
            Using reader As SqlDataReader = cmdAutoIncrement.ExecuteReader()
                While reader.Read()
                    ' Column names are stored exactly as the catalog returns them, and the later
                    ' Contains test compares against that casing.
                    autoIncrementColumns.Add(reader.GetString(0))
                End While
            End Using
        End Using

        ' Builds "k1 = @k1 AND k2 = @k2" from the keys in dictionary order. For example, keys
        ' Codice and IDAzienda give "Codice = @Codice AND IDAzienda = @IDAzienda". whereFields
        ' needs at least one entry; otherwise the WHERE keyword has nothing after it.
        Dim whereClause As New StringBuilder()
        Dim i As Integer = 0
        For Each field In whereFields.Keys
            If i > 0 Then
                whereClause.Append(" AND ")
            End If
            ' Each column name is reused as its parameter name, so a key containing spaces or
            ' brackets cannot form a valid placeholder.
            whereClause.Append(field & " = @" & field)
            i += 1
        Next

        ' Verifica se il record esiste usando ExecuteScalar in un blocco Using
        Dim checkQuery As String = $"SELECT COUNT(*) FROM {tableName} WHERE {whereClause}"
        ' Each where value is bound under the @name that whereClause already references. Both come
        ' from the same dictionary, so they stay in step.
        Using cmd As New SqlCommand(checkQuery, conn)
            For Each field In whereFields
                cmd.Parameters.AddWithValue("@" & field.Key, field.Value)
            Next
            ' COUNT(*) always returns one row, so ExecuteScalar always has a value to convert. Any
            ' count above zero, not only exactly one, is treated as "already exists".
            Dim count As Integer = CInt(cmd.ExecuteScalar())

            ' Se il record non esiste, esegui l'INSERT
            If count = 0 Then
                ' Escludi colonne autoincrementanti dai dati da inserire
                Dim insertData As New Dictionary(Of String, Object)
                ' Copies insertFields minus the identity columns. List.Contains compares strings
                ' ordinally, so a key must match the column name's exact casing to be dropped: for
                ' identity column ID, the key "ID" is removed but "id" is kept.
                For Each field In insertFields
                    If Not autoIncrementColumns.Contains(field.Key) Then
                        insertData.Add(field.Key, field.Value)
                    End If
                Next

                ' Column names and placeholders come from the same filtered keys in the same
                ' order. For example, {Codice, Descrizione} gives "(Codice, Descrizione) VALUES
                ' (@Codice, @Descrizione)". At least one non-identity field must remain for the
                ' statement to be complete.
                Dim columns As String = String.Join(", ", insertData.Keys)
                Dim values As String = String.Join(", ", insertData.Keys.Select(Function(k) "@" & k))
                Dim insertQuery As String = $"INSERT INTO {tableName} ({columns}) VALUES ({values})"

                ' A separate command carries the INSERT parameters, so a name that also appears in
                ' whereFields does not clash with the check query's parameter.
                Using cmdInsert As New SqlCommand(insertQuery, conn)
                    For Each field In insertData
                        cmdInsert.Parameters.AddWithValue("@" & field.Key, field.Value)
                    Next
                    ' The affected-row count is not inspected. Reaching the Return below means the
                    ' INSERT completed without raising an exception.
                    cmdInsert.ExecuteNonQuery()
                End Using
                Return True ' Inserimento avvenuto
            End If
        End Using

        Return False ' Nessun inserimento, il record esisteva già
    End Function

    ''' <summary>
    ''' Formats the date as year, month and day joined by hyphens, with two-digit month and day and
    ''' no time part. Every date this module places inside a quoted SQL literal passes through here.
    ''' </summary>
    Function FormattaDataISO(_Data As Date) As String
        Return _Data.ToString("yyyy-MM-dd")
    End Function

    ''' <summary>
    ''' Counts DestinazioneMerce rows. strCondizWhere is appended right after the table name, so it
    ''' must be empty or begin with WHERE. On any exception the message goes to the console and the
    ''' function ends without a Return, so the caller receives 0.
    ''' </summary>
    Public Function SQL_ContRecInDestinazioneMerce(strCondizWhere As String) As Integer
        Try
            Dim strSQL As New StringBuilder
            Dim strComSQL As String
            strComSQL = " SELECT COUNT(*) FROM DestinazioneMerce " & strCondizWhere

            Return cl._sqlScalar_int(strComSQL, Nothing)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Totals QtàDisponibile over every article of the company in intIDAziendaCorrente. The integer
    ''' from cl._sqlScalar_int is converted to String on return.
    ''' </summary>
    Function contaGiacenzaArt() As String
        Dim strSQL As String = "SELECT SUM(QtàDisponibile) AS Expr1" &
                                    " FROM  ARTICOLI" &
                                    " WHERE IDAzienda = " & intIDAziendaCorrente & ""

        Return cl._sqlScalar_int(strSQL, Nothing)
    End Function

    ''' <summary>
    ''' Reads DescrizioneNominativo for one ANAGRAFICA ID. The ID is an Integer, so it is embedded
    ''' without quotes.
    ''' </summary>
    Public Function RecuperaRagioneSociale(ByVal IdAnagrafica As Integer) As String
        Dim strSQL As String = "SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = " & IdAnagrafica & ""
        Dim ragsoc As String

        ragsoc = cl.sqlScalar_str(strSQL)
        Return ragsoc.ToString
    End Function

    ''' <summary>
    ''' Same lookup pattern as RecuperaRagioneSociale, but for the Email column.
    ''' </summary>
    Public Function RecuperaEmail(ByVal IdAnagrafica As Integer) As String
        Dim strSQL As String = "SELECT Email FROM ANAGRAFICA WHERE IDAnagrafica = " & IdAnagrafica & ""
        Dim Email As String

        Email = cl.sqlScalar_str(strSQL)
        Return Email.ToString
    End Function


    ''' <summary>
    ''' METODO PER LA QUERY DEI LOTTI DEI SERIALI FISICI
    ''' </summary>
    Public Function DSLOttiSerialiRaggr(intIDArt As Integer, strDescrArt As String, cercaArtPerPrimaLettera As Boolean, strSerialeLotto As String _
                                        , strCategoria As String, strDataScadenza As String, intIDTipologiaArt As Integer, intIDMovArticolo As Integer _
                                        , bitVisCarichiFornitori As Boolean, intRaggruppaPerDateSca As Integer) As DataSet
        ' Returns the remaining stock per article and lot/serial: Caricato minus Scaricato summed
        ' over MovimentazioneArticoli, keeping only lots whose balance is positive. Filters
        ' accumulate in sb as " AND ..." fragments spliced after the fixed WHERE. All the work
        ' sits inside the nonzero-article test, so with intIDArt 0 the function returns Nothing.
        ' Unlike _DSLOttiSeriali and DSLOttiSeriali, it has no option to include non-positive
        ' balances, and it sorts by the Scadenza output alias.
        Dim strOrderBy As String
        Dim strSQLMovimentazioneArticoli As String = ""
        Dim strCampo As String = ""

        Dim sb As New StringBuilder

        ' For an Integer, Nothing is 0, so both halves of the condition test the same thing and
        ' the block runs only for a nonzero article ID. The inner test on intIDMovArticolo works
        ' the same way and pins the result to one movement.
        If Not intIDArt = 0 Or Not intIDArt = Nothing Then
            sb.Append(" AND  ARTICOLI.IDArticolo = " & intIDArt & "")
            If Not intIDMovArticolo = 0 Or Not intIDMovArticolo = Nothing Then
                sb.Append(" AND  MovimentazioneArticoli.IDMovArticoli = " & intIDMovArticolo & "")
            End If

            ' Text filters are trimmed, passed through Apici and matched with LIKE. With
            ' cercaArtPerPrimaLettera True the description must start with the text ("abc%"); with
            ' False it may contain it anywhere ("%abc%").
            If Not Trim(strDescrArt) = String.Empty Then
                If cercaArtPerPrimaLettera = True Then
                    sb.Append(" AND  ARTICOLI.Descrizione LIKE '" & Trim(Apici(strDescrArt)) & "%'")
                Else
                    sb.Append(" AND  ARTICOLI.Descrizione LIKE '%" & Trim(Apici(strDescrArt)) & "%'")
                End If
            End If

            ' Lot and category are always prefix matches, so "L1" also finds "L10" and "L1-B".
            If Not Trim(strSerialeLotto) = String.Empty Then
                sb.Append(" AND  MovimentazioneArticoli.SerialeLotto LIKE '" & Trim(Apici(strSerialeLotto)) & "%'")
            End If

            If Not Trim(strCategoria) = String.Empty Then
                sb.Append(" AND  MovimentazioneArticoli.categoria LIKE '" & Trim(Apici(strCategoria)) & "%'")
            End If

            Dim DataScadenza As Date?
            ' Articoli che vengono selezionati non sono a lotto e a matricola 
            ' SOLO SERIAL e LOTTI...
            If intIDTipologiaArt = 2 Then
                strOrderBy = "ORDER BY Scadenza"
                DataScadenza = ToNullableDate(strDataScadenza)
                If DataScadenza.HasValue Then
                    ' The limit is inclusive: lots expiring on or before the given day are kept.
                    sb.Append(" AND  MovimentazioneArticoli.Scadenza <= '" & FormattaDataISO(DataScadenza.Value) & "'")
                End If
            Else
                ' Articoli che vengono selezionati non sono a lotto e a matricola
                '  e NON Solo SERIAL e LOTTI...
                intIDTipologiaArt = 3
                strOrderBy = Nothing
            End If

            strCampo = "  MovimentazioneArticoli.Scadenza "
            ' strCampo extends the GROUP BY list. With intRaggruppaPerDateSca 1 it stays empty, so
            ' loads of the same lot with different Scadenza collapse into one row showing
            ' MIN(Scadenza). Any other value adds Scadenza, giving one row per lot and expiry.
            ' Example: lot L1 loaded as 5 units with one expiry and 3 with a later one gives one
            ' row of 8 in mode 1, otherwise rows of 5 and 3.
            If intRaggruppaPerDateSca = 1 Then
                strCampo = ""
            Else
                strCampo = ",  MovimentazioneArticoli.Scadenza "
            End If

            If bitVisCarichiFornitori = False Then
                ' The HAVING keeps only groups whose summed balance is above zero. A lot loaded 10
                ' and unloaded 10 drops out, and so does one that went negative. ISNULL makes
                ' CodProduzione read 0 instead of NULL for movements without one.
                strSQLMovimentazioneArticoli = "SELECT  ARTICOLI.IDArticolo,  ARTICOLI.Descrizione,  ARTICOLI.UltimoFornitore, " _
                            & "MovimentazioneArticoli.SerialeLotto, SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) AS Giacenza, " _
                            & "MIN( MovimentazioneArticoli.Scadenza) AS Scadenza, MIN( MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli, " _
                            & " MovimentazioneArticoli.IdFornitoreRiferimento,  MovimentazioneArticoli.NomeFornitoreRiferimento, " _
                            & " MovimentazioneArticoli.DataProduzioneLotto, ISNULL(dbo.MovimentazioneArticoli.CodProduzione, 0) AS CodProduzione " _
                            & "FROM  MovimentazioneArticoli INNER JOIN  ARTICOLI ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                            & "WHERE ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) AND  ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                            & sb.ToString.Substring(0) _
                            & " GROUP BY  ARTICOLI.Descrizione, MovimentazioneArticoli.SerialeLotto,  ARTICOLI.IDArticolo,  ARTICOLI.UltimoFornitore, " _
                            & " MovimentazioneArticoli.IdFornitoreRiferimento,  MovimentazioneArticoli.NomeFornitoreRiferimento, " _
                            & " MovimentazioneArticoli.DataProduzioneLotto, MovimentazioneArticoli.CodProduzione " & strCampo _
                            & "HAVING (SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) > 0) " & strOrderBy
            End If

            Dim dsMovimentazioneArticoli As New DataSet
            ' The DataSet table is named ARTICOLI even though its rows come from the
            ' movement/article join.
            dsMovimentazioneArticoli = cl._DataSet(strSQLMovimentazioneArticoli, "ARTICOLI")
            Return dsMovimentazioneArticoli
        End If
    End Function

    ''' <summary>
    ''' METODO PER LA QUERY DEI LOTTI DEI SERIALI FISICI
    ''' </summary>
    Public Function _DSLOttiSeriali(intIDArt As Integer, strDescrArt As String, cercaArtPerPrimaLettera As Boolean, strSerialeLotto As String _
                                        , strCategoria As String, strDataScadenza As String, intIDTipologiaArt As Integer, intIDMovArticolo As Integer _
                                        , bitVisCarichiFornitori As Boolean, intRaggruppaPerDateSca As Integer, Optional bitMostraLottiVenduti As Boolean = False) As DataSet
        ' Lists lots/serials with their balance, like DSLOttiSerialiRaggr, with two differences:
        ' bitMostraLottiVenduti can widen the HAVING, and the statement is chosen by whether the
        ' article has rows in ARTICOLI_PROD. The filter building matches DSLOttiSerialiRaggr:
        ' Nothing is returned when intIDArt is 0, any tipology other than 2 becomes 3, and only
        ' tipology 2 is sorted by expiry.
        Dim strOrderBy As String
        Dim strHaving As String

        Dim strSQLMovimentazioneArticoli As String = ""
        Dim strCampo As String = ""

        Dim sb As New StringBuilder

        If Not intIDArt = 0 Or Not intIDArt = Nothing Then
            sb.Append(" AND  ARTICOLI.IDArticolo = " & intIDArt & "")
            If Not intIDMovArticolo = 0 Or Not intIDMovArticolo = Nothing Then
                sb.Append(" AND  MovimentazioneArticoli.IDMovArticoli = " & intIDMovArticolo & "")
            End If

            If Not Trim(strDescrArt) = String.Empty Then
                If cercaArtPerPrimaLettera = True Then
                    sb.Append(" AND  ARTICOLI.Descrizione LIKE '" & Trim(Apici(strDescrArt)) & "%'")
                Else
                    sb.Append(" AND  ARTICOLI.Descrizione LIKE '%" & Trim(Apici(strDescrArt)) & "%'")
                End If
            End If

            If Not Trim(strSerialeLotto) = String.Empty Then
                sb.Append(" AND  MovimentazioneArticoli.SerialeLotto LIKE '" & Trim(Apici(strSerialeLotto)) & "%'")
            End If

            If Not Trim(strCategoria) = String.Empty Then
                sb.Append(" AND  MovimentazioneArticoli.categoria LIKE '" & Trim(Apici(strCategoria)) & "%'")
            End If

            Dim DataScadenza As Date?
            ' Articoli che vengono selezionati non sono a lotto e a matricola 
            ' SOLO SERIAL e LOTTI...
            If intIDTipologiaArt = 2 Then
                strOrderBy = "ORDER BY MovimentazioneArticoli.Scadenza"
                DataScadenza = ToNullableDate(strDataScadenza)
                If DataScadenza.HasValue Then
                    sb.Append(" AND  MovimentazioneArticoli.Scadenza <= '" & FormattaDataISO(DataScadenza.Value) & "'")
                End If
            Else
                ' Articoli che vengono selezionati non sono a lotto e a matricola
                '  e NON Solo SERIAL e LOTTI...
                intIDTipologiaArt = 3
                strOrderBy = Nothing
            End If

            strCampo = "  MovimentazioneArticoli.Scadenza "
            If intRaggruppaPerDateSca = 1 Then
                strCampo = ""
            Else
                strCampo = ",  MovimentazioneArticoli.Scadenza "
            End If

            ' With bitMostraLottiVenduti False only positive balances are kept. True switches the
            ' test to <> 0, which also keeps negative balances. A lot whose loads and unloads
            ' cancel exactly (4 in, 4 out) has balance 0 and is excluded either way.
            If bitMostraLottiVenduti = False Then
                strHaving = "HAVING (SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) > 0) "
            Else
                strHaving = "HAVING (SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) <> 0) "
            End If

            bitVisCarichiFornitori = True
            If bitVisCarichiFornitori = False Then
                strSQLMovimentazioneArticoli = "Select  ARTICOLI.IDArticolo,  ARTICOLI.CodiceArticolo,  ARTICOLI.Descrizione, " _
                                & " ARTICOLI.IDcategorie,  ARTICOLI.UM,  ARTICOLI.UltimoFornitore, " _
                                & " ARTICOLI.IDAnagraficaFornitore,  MovimentazioneArticoli.categoria, " _
                                & " MovimentazioneArticoli.SerialeLotto, SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) As Giacenza, " _
                                & "MIN( MovimentazioneArticoli.Scadenza) As Scadenza, " _
                                & "MIN( MovimentazioneArticoli.IDMovArticoli) As IDMovArticoli, " _
                                & " MovimentazioneArticoli.DataProduzioneLotto " _
                                & "FROM  MovimentazioneArticoli " _
                                & "INNER JOIN  ARTICOLI " _
                                & "On  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & "WHERE  ( MovimentazioneArticoli.SerialeLotto Is Not NULL) " _
                                & "And  ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                                & sb.ToString.Substring(0) _
                                & " GROUP BY  ARTICOLI.CodiceArticolo,  ARTICOLI.Descrizione,  ARTICOLI.IDcategorie,  ARTICOLI.UM,  MovimentazioneArticoli.SerialeLotto, " _
                                & " MovimentazioneArticoli.categoria,  ARTICOLI.IDArticolo,  ARTICOLI.UltimoFornitore, " _
                                & " ARTICOLI.IDAnagraficaFornitore,  MovimentazioneArticoli.DataProduzioneLotto " & strCampo & strHaving & strOrderBy
            Else
                'articoli assemblati
                If cl._sqlScalar_int("SELECT  COUNT(*) AS conta  FROM ARTICOLI_PROD WHERE   (IDArticolo = " & intIDArt & ")", Nothing) > 0 Then
                    ' This statement is used when ARTICOLI_PROD holds at least one row for
                    ' intIDArt; the next one is used when it holds none. Both append strCampo,
                    ' strHaving and strOrderBy in that order, which is the order SQL requires for
                    ' the end of the GROUP BY list, the HAVING and the ORDER BY.
                    strSQLMovimentazioneArticoli = "SELECT  ARTICOLI.IDArticolo,  ARTICOLI.Descrizione,  ARTICOLI.UltimoFornitore, " _
                                & "MovimentazioneArticoli.SerialeLotto,  " _
                                & "SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) AS Giacenza, MIN( MovimentazioneArticoli.Scadenza) AS Scadenza, " _
                                & " MIN( MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli, " _
                                & " MovimentazioneArticoli.IdFornitoreRiferimento,  MovimentazioneArticoli.NomeFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.DataProduzioneLotto, ISNULL(MovimentazioneArticoli.CodProduzione, 0) AS CodProduzione " _
                                & " FROM  MovimentazioneArticoli INNER JOIN" _
                                & "  ARTICOLI ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & " WHERE ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) AND " _
                                & " ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                                & sb.ToString.Substring(0) _
                                & " GROUP BY  MovimentazioneArticoli.Scadenza, ARTICOLI.Descrizione, MovimentazioneArticoli.SerialeLotto, " _
                                & " ARTICOLI.IDArticolo,  ARTICOLI.UltimoFornitore,  MovimentazioneArticoli.IdFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.NomeFornitoreRiferimento,  MovimentazioneArticoli.DataProduzioneLotto, " _
                                & "MovimentazioneArticoli.CodProduzione " & strCampo & strHaving & strOrderBy
                Else 'ARTICOLI NON ASSEMBLATI
                    strSQLMovimentazioneArticoli = "SELECT  ARTICOLI.IDArticolo,  ARTICOLI.Descrizione,  ARTICOLI.UltimoFornitore, " _
                                & "MovimentazioneArticoli.SerialeLotto,  " _
                                & "SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) AS Giacenza, MIN( MovimentazioneArticoli.Scadenza) AS Scadenza, " _
                                & " MIN( MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli, " _
                                & " MovimentazioneArticoli.IdFornitoreRiferimento,  MovimentazioneArticoli.NomeFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.DataProduzioneLotto, ISNULL(MovimentazioneArticoli.CodProduzione, 0) AS CodProduzione " _
                                & " FROM  MovimentazioneArticoli INNER JOIN" _
                                & "  ARTICOLI ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & " WHERE ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) AND " _
                                & " ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                                & sb.ToString.Substring(0) _
                                & " GROUP BY  MovimentazioneArticoli.Scadenza, ARTICOLI.Descrizione, MovimentazioneArticoli.SerialeLotto, " _
                                & " ARTICOLI.IDArticolo,  ARTICOLI.UltimoFornitore,  MovimentazioneArticoli.IdFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.NomeFornitoreRiferimento,  MovimentazioneArticoli.DataProduzioneLotto, " _
                                & " MovimentazioneArticoli.CodProduzione " & strCampo & strHaving & strOrderBy
                End If
            End If

            ' The result table is named ARTICOLI, as in the other lot listings.
            Return cl._DataSet(strSQLMovimentazioneArticoli, "ARTICOLI")
        End If
    End Function


    ''' <summary>
    ''' METODO PER LA QUERY DEI LOTTI DEI SERIALI FISICI
    ''' </summary>
    Public Function DSLOttiSeriali(intIDArt As Integer, strDescrArt As String, cercaArtPerPrimaLettera As Boolean, strSerialeLotto As String _
                                        , strCategoria As String, strDataScadenza As String, intIDTipologiaArt As Integer, intIDMovArticolo As Integer _
                                        , bitVisCarichiFornitori As Boolean, intRaggruppaPerDateSca As Integer, Optional bitMostraLottiVenduti As Boolean = False) As DataSet
        ' Same filters and branching as _DSLOttiSeriali. The one difference is in the branch for
        ' articles without ARTICOLI_PROD rows: it neither selects nor groups by CodProduzione, so
        ' callers see that column only for articles that have components.
        Dim strOrderBy As String
        Dim strHaving As String
        Dim strSQLMovimentazioneArticoli As String = ""
        Dim strCampo As String = ""

        Dim sb As New StringBuilder

        If Not intIDArt = 0 Or Not intIDArt = Nothing Then
            sb.Append(" AND  ARTICOLI.IDArticolo = " & intIDArt & "")
            If Not intIDMovArticolo = 0 Or Not intIDMovArticolo = Nothing Then
                sb.Append(" AND  MovimentazioneArticoli.IDMovArticoli = " & intIDMovArticolo & "")
            End If

            If Not Trim(strDescrArt) = String.Empty Then
                If cercaArtPerPrimaLettera = True Then
                    sb.Append(" AND  ARTICOLI.Descrizione LIKE '" & Trim(Apici(strDescrArt)) & "%'")
                Else
                    sb.Append(" AND  ARTICOLI.Descrizione LIKE '%" & Trim(Apici(strDescrArt)) & "%'")
                End If
            End If

            If Not Trim(strSerialeLotto) = String.Empty Then
                sb.Append(" AND  MovimentazioneArticoli.SerialeLotto LIKE '" & Trim(Apici(strSerialeLotto)) & "%'")
            End If

            If Not Trim(strCategoria) = String.Empty Then
                sb.Append(" AND  MovimentazioneArticoli.categoria LIKE '" & Trim(Apici(strCategoria)) & "%'")
            End If

            Dim DataScadenza As Date?
            ' Articoli che vengono selezionati non sono a lotto e a matricola 
            ' SOLO SERIAL e LOTTI...
            If intIDTipologiaArt = 2 Then
                ' Tipology 2 sorts by the movement's Scadenza column and applies the inclusive
                ' expiry limit from strDataScadenza.
                strOrderBy = "ORDER BY MovimentazioneArticoli.Scadenza"
                DataScadenza = ToNullableDate(strDataScadenza)
                If DataScadenza.HasValue Then
                    sb.Append(" AND  MovimentazioneArticoli.Scadenza <= '" & FormattaDataISO(DataScadenza.Value) & "'")
                End If
            Else
                ' Articoli che vengono selezionati non sono a lotto e a matricola
                '  e NON Solo SERIAL e LOTTI...
                intIDTipologiaArt = 3
                strOrderBy = Nothing
            End If

            strCampo = "  MovimentazioneArticoli.Scadenza "
            If intRaggruppaPerDateSca = 1 Then
                strCampo = ""
            Else
                strCampo = ",  MovimentazioneArticoli.Scadenza "
            End If

            If bitMostraLottiVenduti = False Then
                strHaving = "HAVING (SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) > 0) "
            Else
                strHaving = "HAVING (SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) <> 0) "
            End If

            bitVisCarichiFornitori = True
            If bitVisCarichiFornitori = False Then
                strSQLMovimentazioneArticoli = "Select  ARTICOLI.IDArticolo,  ARTICOLI.CodiceArticolo,  ARTICOLI.Descrizione, " _
                                & " ARTICOLI.IDcategorie,  ARTICOLI.UM,  ARTICOLI.UltimoFornitore, " _
                                & " ARTICOLI.IDAnagraficaFornitore,  MovimentazioneArticoli.categoria, " _
                                & " MovimentazioneArticoli.SerialeLotto, SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) As Giacenza, " _
                                & "MIN( MovimentazioneArticoli.Scadenza) As Scadenza, " _
                                & "MIN( MovimentazioneArticoli.IDMovArticoli) As IDMovArticoli, " _
                                & " MovimentazioneArticoli.DataProduzioneLotto " _
                                & "FROM  MovimentazioneArticoli " _
                                & "INNER JOIN  ARTICOLI " _
                                & "On  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & "WHERE  ( MovimentazioneArticoli.SerialeLotto Is Not NULL) " _
                                & "And  ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                                & sb.ToString.Substring(0) _
                                & " GROUP BY  ARTICOLI.CodiceArticolo,  ARTICOLI.Descrizione,  ARTICOLI.IDcategorie,  ARTICOLI.UM,  MovimentazioneArticoli.SerialeLotto, " _
                                & " MovimentazioneArticoli.categoria,  ARTICOLI.IDArticolo,  ARTICOLI.UltimoFornitore, " _
                                & " ARTICOLI.IDAnagraficaFornitore,  MovimentazioneArticoli.DataProduzioneLotto " & strCampo & strHaving & strOrderBy
            Else
                'articoli assemblati
                If cl._sqlScalar_int("SELECT  COUNT(*) AS conta  FROM ARTICOLI_PROD WHERE   (IDArticolo = " & intIDArt & ")", Nothing) > 0 Then
                    strSQLMovimentazioneArticoli = "SELECT  ARTICOLI.IDArticolo,  ARTICOLI.Descrizione,  ARTICOLI.UltimoFornitore, " _
                                & "MovimentazioneArticoli.SerialeLotto,  " _
                                & "SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) AS Giacenza, MIN( MovimentazioneArticoli.Scadenza) AS Scadenza, " _
                                & " MIN( MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli, " _
                                & " MovimentazioneArticoli.IdFornitoreRiferimento,  MovimentazioneArticoli.NomeFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.DataProduzioneLotto, ISNULL(MovimentazioneArticoli.CodProduzione, 0) AS CodProduzione " _
                                & " FROM  MovimentazioneArticoli INNER JOIN" _
                                & "  ARTICOLI ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & " WHERE ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) AND " _
                                & " ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                                & sb.ToString.Substring(0) _
                                & " GROUP BY  MovimentazioneArticoli.Scadenza, ARTICOLI.Descrizione, MovimentazioneArticoli.SerialeLotto, " _
                                & " ARTICOLI.IDArticolo,  ARTICOLI.UltimoFornitore,  MovimentazioneArticoli.IdFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.NomeFornitoreRiferimento,  MovimentazioneArticoli.DataProduzioneLotto, " _
                                & "MovimentazioneArticoli.CodProduzione " & strCampo & strHaving & strOrderBy
                Else 'ARTICOLI NON ASSEMBLATI
                    ' For articles without ARTICOLI_PROD rows the column list ends at
                    ' DataProduzioneLotto; CodProduzione appears in neither the SELECT nor the
                    ' GROUP BY here.
                    strSQLMovimentazioneArticoli = "SELECT  ARTICOLI.IDArticolo,  ARTICOLI.Descrizione,  ARTICOLI.UltimoFornitore, " _
                                & "MovimentazioneArticoli.SerialeLotto,  " _
                                & "SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) AS Giacenza, MIN( MovimentazioneArticoli.Scadenza) AS Scadenza, " _
                                & " MIN( MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli, " _
                                & " MovimentazioneArticoli.IdFornitoreRiferimento,  MovimentazioneArticoli.NomeFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.DataProduzioneLotto " _
                                & " FROM  MovimentazioneArticoli INNER JOIN" _
                                & "  ARTICOLI ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & " WHERE ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) AND " _
                                & " ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                                & sb.ToString.Substring(0) _
                                & " GROUP BY  MovimentazioneArticoli.Scadenza, ARTICOLI.Descrizione, MovimentazioneArticoli.SerialeLotto, " _
                                & " ARTICOLI.IDArticolo,  ARTICOLI.UltimoFornitore,  MovimentazioneArticoli.IdFornitoreRiferimento, " _
                                & " MovimentazioneArticoli.NomeFornitoreRiferimento,  MovimentazioneArticoli.DataProduzioneLotto " & strCampo & strHaving & strOrderBy
                End If
            End If

            Return cl._DataSet(strSQLMovimentazioneArticoli, "ARTICOLI")
        End If
    End Function

    ''' <summary>
    ''' Reports whether serial strSerialeNUmero is already held for the article outside the given
    ''' document. It asks ContaNumLottiSeriali for tipology 3 with no expiry, and any positive
    ''' result counts as existing. Passing the current document's ID keeps that document's own
    ''' movements from matching.
    ''' </summary>
    Public Function verificaEsistSerialePerArticolo(intIDArt As Integer, strSerialeNUmero As String, intIDDOc As Integer) As Boolean
        Dim intNumLottiSeriali As Integer
        Dim bitEsisteSeriale As Boolean

        '        RICAVO LE QTA DA SCARICARE DAGLI ARTICOLI A LOTTO E AGGIUNGO IL SERIALE NEL CAMPO LOTTO SERIALE 
        intNumLottiSeriali = ContaNumLottiSeriali(strSerialeNUmero, 3, intIDArt, Nothing, intIDDOc)
        If intNumLottiSeriali > 0 Then
            ' SE ESISTE IL LOTTO LO AGGIORNO
            bitEsisteSeriale = True
        Else
            bitEsisteSeriale = False
        End If
        Return bitEsisteSeriale
    End Function


    ''' <summary>
    ''' Groups MovimentazioneArticoli for an exact serial/lot, article and optional expiry, keeps
    ''' groups whose balance is not zero, and returns cl._sqlScalar_int's value for that statement.
    ''' An empty serial, an article of 0, or a date that gives no value each drops its own filter,
    ''' widening the search.
    ''' </summary>
    Public Function ContaNumLottiSeriali(ByVal strSerialeLotto As String, ByVal intIDTipologiaArt As Integer, ByVal intIDArt As Integer, ByVal strDataScadenza As String _
                                         , ByVal intIDDOc As Integer) As Integer
        Dim strExtraFieldDoc As String
        Dim strExtraCampoDoc As String

        Dim strSQL As String
        Dim sb As New StringBuilder

        If Not Trim(strSerialeLotto) = String.Empty Then
            ' The serial is matched exactly with =, unlike the LIKE prefix filters of the listing
            ' functions, so "L1" does not match "L10".
            sb.Append(" AND  MovimentazioneArticoli.SerialeLotto = '" & Trim(Apici(strSerialeLotto)) & "'")
        End If

        If Not intIDArt = 0 Then
            sb.Append(" AND  ARTICOLI.IDArticolo = " & intIDArt & "")
        End If

        Dim DataScadenza As Date?
        DataScadenza = ToNullableDate(strDataScadenza)
        ' The expiry is also an exact match on the day produced by FormattaDataISO.
        If DataScadenza.HasValue Then
            sb.Append(" AND  MovimentazioneArticoli.Scadenza = '" & FormattaDataISO(DataScadenza.Value) & "'")
        End If

        ' QUESTO SERVE PER NON RIESEGUIRE LA QUERY SOLO SULL'ID DOC CHE ARRIVA DALLA PARTE DELL'UPDATE DELLO STESSO. . . MANTENERE IDDOC A 0 DA CHIAMATE DIVERSE!!!
        strExtraFieldDoc = Nothing
        strExtraCampoDoc = Nothing

        'SE E'A ZERO NON SI DEVE VERIFICARE CHE  NON se è uguale a se stesso quindi è visibile lo stesso al documento...
        If intIDDOc <> Nothing Then
            strExtraFieldDoc = ", MovimentazioneArticoli.IDDocumento "
            strExtraCampoDoc = "AND (MovimentazioneArticoli.IDDocumento <> " & intIDDOc & ")" ' NON AGGIUNGERE SPAZI
        End If


        ' strExtraFieldDoc lands at the end of the GROUP BY list and strExtraCampoDoc after the
        ' HAVING condition. When intIDDOc is 0 both are Nothing, which concatenates as an empty
        ' string.
        strSQL = "SELECT  ARTICOLI.IDArticolo,  ARTICOLI.CodiceArticolo,  ARTICOLI.Descrizione, " _
                            & " ARTICOLI.IDcategorie,  ARTICOLI.UM, " _
                            & " MovimentazioneArticoli.categoria, " _
                            & " MovimentazioneArticoli.SerialeLotto, SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) AS Giacenza, " _
                            & "MIN( MovimentazioneArticoli.Scadenza) AS Scadenza, " _
                            & "MIN( MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli " _
                            & "FROM  MovimentazioneArticoli " _
                            & "INNER JOIN  ARTICOLI " _
                            & "ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                            & "WHERE  (MovimentazioneArticoli.SerialeLotto IS NOT NULL) " _
                            & "AND  ARTICOLI.IDTipologiaArticolo = " & intIDTipologiaArt & " " _
                            & sb.ToString.Substring(0) _
                            & " GROUP BY  ARTICOLI.CodiceArticolo,  ARTICOLI.Descrizione,  ARTICOLI.IDcategorie,  ARTICOLI.UM,  MovimentazioneArticoli.SerialeLotto, " _
                            & "MovimentazioneArticoli.categoria,  ARTICOLI.IDArticolo " _
                            & strExtraFieldDoc & " HAVING (SUM( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato) <> 0) " _
                            & strExtraCampoDoc
        Return cl._sqlScalar_int(strSQL, Nothing)
    End Function

    ''' <summary>
    '''RICAVA LA DATA FISSATA COME DATA MINIMA PER LA GESTIONE DEI LOTTI O MATRICOLE
    ''' </summary>
    Public Function DS_FiltraDataProdMINLotti(intIDArt As Integer) As String
        ' Finds the earliest DataProduzioneLotto among tipology-2 movements that carry a lot and
        ' have a nonzero Caricato minus Scaricato on that single movement row (not on the lot's
        ' total), optionally for one article. A MIN with no GROUP BY returns exactly one row, so
        ' the loop runs once. A NULL result (no qualifying row) yields Nothing; otherwise VB
        ' converts the date to text in the current culture's format.
        Dim strSQLScadenziario As String
        Dim ds As DataSet
        Dim strDataProdMagLotti As String
        Dim strDataProduzioneLotto As String
        Dim sb As New StringBuilder

        If Not intIDArt = 0 Then
            sb.Append(" AND  ARTICOLI.IDArticolo = " & intIDArt & "")
        End If

        strSQLScadenziario = "SELECT MIN( MovimentazioneArticoli.DataProduzioneLotto) AS DataProduzioneLotto " _
                                & "FROM  MovimentazioneArticoli " _
                                & "INNER JOIN  ARTICOLI " _
                                & "ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & "WHERE ( ARTICOLI.IDTipologiaArticolo = 2) " _
                                & "AND ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) " _
                                & "AND ( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato <> 0) " _
                                & sb.ToString.Substring(0)

        ds = New DataSet
        ds = cl._DataSet(strSQLScadenziario, "ARTICOLI")
        For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(n).Item("DataProduzioneLotto") Is System.DBNull.Value Then
                strDataProdMagLotti = Nothing
            Else
                strDataProdMagLotti = ds.Tables(0).Rows(n).Item("DataProduzioneLotto")
            End If
            strDataProduzioneLotto = strDataProdMagLotti
        Next
        Return strDataProduzioneLotto
    End Function
    ''' <summary>
    '''RICAVA LA DATA FISSATA COME DATA MINIMA PER LA GESTIONE DEI LOTTI O MATRICOLE
    ''' </summary>
    Public Function DS_FiltraDataMINLotti(intIDArt As Integer) As String
        ' Same single-row MIN pattern as DS_FiltraDataProdMINLotti, applied to Scadenza. It
        ' returns the earliest expiry among the qualifying tipology-2 movements, or Nothing when
        ' there is none.
        Dim strSQLScadenziario As String
        Dim ds As DataSet
        Dim strScadenzaLotti As String
        Dim Scadenza As String
        Dim sb As New StringBuilder

        If Not intIDArt = 0 Then
            sb.Append(" AND  ARTICOLI.IDArticolo = " & intIDArt & "")
        End If

        strSQLScadenziario = "SELECT MIN( MovimentazioneArticoli.Scadenza) AS Scadenza " _
                                & "FROM  MovimentazioneArticoli " _
                                & "INNER JOIN  ARTICOLI " _
                                & "ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                & "WHERE ( ARTICOLI.IDTipologiaArticolo = 2) " _
                                & "AND ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) " _
                                & "AND ( MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato <> 0) " _
                                & sb.ToString.Substring(0)

        ds = New DataSet
        ds = cl._DataSet(strSQLScadenziario, "ARTICOLI")
        For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(n).Item("Scadenza") Is System.DBNull.Value Then
                strScadenzaLotti = Nothing
            Else
                strScadenzaLotti = ds.Tables(0).Rows(n).Item("Scadenza")
            End If
            Scadenza = strScadenzaLotti
        Next
        Return Scadenza
    End Function

    ''' <summary>
    ''' Returns, as text, the lowest IDMovArticoli among tipology-2 movements that carry a lot and
    ''' have a nonzero row balance, optionally for one article and one exact expiry. The query
    ''' already restricts to tipology 2, so intIDTipologiaArt only decides whether strDataScadenza
    ''' is applied. With no qualifying movement the MIN is NULL, the Integer stays 0, and "0" is
    ''' returned.
    ''' </summary>
    Public Function DS_FiltraIDMovimentoMINLotti(intIDArt As Integer, strDataScadenza As String, intIDTipologiaArt As Integer) As String

        Dim intIDMovimentoMagazzinoLotti As Integer
        Dim intIDMovimentoScadenziario As Integer
        Dim strSQLMovimentazioneArticoli As String

        Dim sb As New StringBuilder

        If Not intIDArt = 0 Then
            sb.Append(" AND  ARTICOLI.IDArticolo = " & intIDArt & "")
        End If
        Dim DataScadenza As Date?
        ' Articoli che vengono selezionati non sono a lotto e a matricola 
        ' SOLO SERIAL e LOTTI...
        If intIDTipologiaArt = 2 Then
            DataScadenza = ToNullableDate(strDataScadenza)
            If DataScadenza.HasValue Then
                ' The expiry must equal the given day exactly here, unlike the inclusive <= limit
                ' in the lot listings.
                sb.Append(" AND  MovimentazioneArticoli.Scadenza = '" & FormattaDataISO(DataScadenza.Value) & "'")
            End If
        End If
        strSQLMovimentazioneArticoli = "SELECT MIN( MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli " _
                                        & "FROM   MovimentazioneArticoli " _
                                        & "INNER JOIN   ARTICOLI " _
                                        & "ON  MovimentazioneArticoli.IDArticolo =  ARTICOLI.IDArticolo " _
                                        & "WHERE  ( ARTICOLI.IDTipologiaArticolo = 2) " _
                                        & "AND ( MovimentazioneArticoli.SerialeLotto IS NOT NULL) " _
                                        & "AND (MovimentazioneArticoli.Caricato -  MovimentazioneArticoli.Scaricato <> 0) " _
                                        & sb.ToString.Substring(0)

        Dim ds As New DataSet
        ' A single row comes back because MIN has no GROUP BY; the loop body therefore assigns
        ' once.
        ds = cl._DataSet(strSQLMovimentazioneArticoli, "MovimentazioneArticoli")
        For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(n).Item("IDMovArticoli") Is System.DBNull.Value Then
                intIDMovimentoScadenziario = Nothing
            Else
                intIDMovimentoScadenziario = CInt(ds.Tables(0).Rows(n).Item("IDMovArticoli"))
            End If
            intIDMovimentoMagazzinoLotti = intIDMovimentoScadenziario
        Next
        Return CStr(intIDMovimentoMagazzinoLotti)
    End Function


    ''' <summary>
    ''' METODO PER AVERE I TIPI DI DOCUMENTI
    ''' DA USARE PER LE COMBO
    ''' </summary>
    Public Function DSTipoDocumenti() As DataSet
        ' Returns only document types with Abilitato = 1, under table name TipoDocumento.
        Dim strSQLTipidoc As String = ""

        strSQLTipidoc = "SELECT * FROM TipoDocumento WHERE Abilitato = 1 "
        Dim dstipidoc As New DataSet
        dstipidoc = cl._DataSet(strSQLTipidoc, "TipoDocumento")
        Return dstipidoc

    End Function

    ''' <summary>
    ''' Lists the documents merged into document intIDDocGenerato. Detail rows B of that document
    ''' point through IDDocIncluso to their source header A. The GROUP BY collapses the many detail
    ''' lines that point to the same source into one row per source document. The filter sits in
    ''' HAVING on a grouped column, so it acts like a WHERE.
    ''' </summary>
    Public Function DSTabDocGenerati(intIDDocGenerato As Integer, intIDTipoDocGenerato As Integer) As DataSet
        Dim strSQLDoc As String

        strSQLDoc = "SELECT B.IDDocumento, B.IDTipoDocumento, A.RagSociale_Nominativo, A.DataDocumento, A.Numerazione, B.IDDocIncluso, " _
                        & "B.IDTipoDocIncluso, A.IDAnagrafica, A.DescrizioneDoc, A.NettoAPagare " _
                        & " FROM TabDocumenti AS A INNER JOIN TabDocumenti_Dettaglio AS B " _
                        & "ON B.IDDocIncluso = A.IDDocumento " _
                        & " GROUP BY A.IDDocGenerato, A.Numerazione, A.IDAnagrafica, A.DescrizioneDoc, A.DataDocumento, A.NettoAPagare, A.RagSociale_Nominativo, " _
                        & "B.IDDocumento, B.IDTipoDocumento, B.IDDocIncluso, B.IDTipoDocIncluso " _
                        & " HAVING (B.IDDocumento = " & intIDDocGenerato & ")"

        Dim dsDoc As New DataSet
        dsDoc = cl._DataSet(strSQLDoc, "TabDocumenti")
        Return dsDoc

    End Function


    ''' <summary>
    ''' Returns the detail rows of one document and type, skipping lines whose IDArticolo is 0.
    ''' </summary>
    Public Function DSRecupera_DocGenerati(intIDDoc As Integer, intIDTipo As Integer) As DataSet
        Dim strSQLDoc As String

        strSQLDoc = "SELECT * " _
                        & "FROM TabDocumenti_Dettaglio " _
                        & "WHERE IDDocumento = " & intIDDoc & "" _
                        & " AND IDTipoDocumento = " & intIDTipo & " AND IDArticolo <> 0 "

        Dim dsDoc As New DataSet
        dsDoc = cl._DataSet(strSQLDoc, "TabDocumenti_Dettaglio")
        Return dsDoc

    End Function

    ''' <summary>
    ''' An ID of Nothing or "" adds no document filter, because VB's String = Nothing is true for
    ''' both. Otherwise the text must be numeric for Convert.ToInt32, and QtaDaConsegnare &lt;&gt; 0
    ''' is added only together with the document filter, keeping lines with something left to
    ''' deliver. rigaSelezionata adds selezionato = 1. IDRiga &lt;&gt; 0 is the fixed first
    ''' condition that every AND fragment follows.
    ''' </summary>
    Public Function DS_DettagliOrdiniNonEvasi(strintIDDoc As String, rigaSelezionata As Boolean) As DataSet
        Dim intIDDocumento As Integer
        Dim sb As New StringBuilder

        If Not strintIDDoc = Nothing Then
            intIDDocumento = Convert.ToInt32(strintIDDoc)
            sb.Append(" AND IDDocumento = " & intIDDocumento & " AND QtaDaConsegnare <> 0 ")
        End If

        If rigaSelezionata = True Then
            sb.Append(" AND  selezionato = 1 ")
        End If

        Dim strSQLDoc As String
        strSQLDoc = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDRiga <> 0 " & sb.ToString.Substring(0)
        ' Uses its own SqlConnection built from DB_connessione rather than cl. It is opened before
        ' Fill and closed right after.
        Dim m_SqlConnection As New SqlConnection(DB_connessione.GetConnectionString)
        Dim da As New SqlDataAdapter(strSQLDoc, m_SqlConnection)

        Dim dstabdocdett As New DataSet
        m_SqlConnection.Open()
        da.Fill(dstabdocdett, "TabDocumenti_Dettaglio")
        m_SqlConnection.Close()
        Return dstabdocdett

    End Function


    ''' <summary>
    ''' METODO DI FILTRO PER LA TABELLA "TabDocumenti_Dettaglio"
    ''' </summary>
    Public Function DSTabDocumenti_Dettaglio(strintIDDoc As String, rigaSelezionata As Boolean) As DataSet

        ' Same as DS_DettagliOrdiniNonEvasi without the QtaDaConsegnare condition. It returns
        ' every line of the document, or of all documents when the ID is empty.
        Dim sb As New StringBuilder
        Dim strSQLDoc As String
        Dim intIDDocumento As Integer

        If Not strintIDDoc = Nothing Then
            intIDDocumento = Convert.ToInt32(strintIDDoc)
            sb.Append(" AND IDDocumento = " & intIDDocumento & "")
        End If

        If rigaSelezionata = True Then
            sb.Append(" AND  selezionato = 1 ")
        End If

        strSQLDoc = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDRiga <> 0 " & sb.ToString.Substring(0)
        Dim m_SqlConnection As New SqlConnection(DB_connessione.GetConnectionString)
        Dim da As New SqlDataAdapter(strSQLDoc, m_SqlConnection)

        Dim dstabdocdett As New DataSet
        m_SqlConnection.Open()
        da.Fill(dstabdocdett, "TabDocumenti_Dettaglio")
        m_SqlConnection.Close()
        Return dstabdocdett
    End Function

    ''' <summary>
    ''' Returns the single detail row with the given IDRiga.
    ''' </summary>
    Public Function DSTabDocDettaglioPerIDRiga(intIDRiga As Integer) As DataSet

        Dim sb As New StringBuilder
        Dim strSQLDoc As String = ""

        strSQLDoc = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDRiga = " & intIDRiga & ""
        Dim dstabdocdett As New DataSet
        dstabdocdett = cl._DataSet(strSQLDoc, "TabDocumenti_Dettaglio")
        Return dstabdocdett
    End Function


    ''' <summary>
    ''' Returns the header row of one document from TabDocumenti.
    ''' </summary>
    Public Function DSTabDocumenti(intintIDDoc As Integer) As DataSet

        Dim strSQLDocumenti As String
        Dim dstabdoc As New DataSet

        strSQLDocumenti = "SELECT * FROM  TabDocumenti WHERE IDDocumento = " & intintIDDoc & ""
        dstabdoc = cl._DataSet(strSQLDocumenti, "TabDocumenti")
        Return dstabdoc
    End Function
    ''' <summary>
    ''' METODO DI FILTRO PER LE FATTURE CONTENUTE  NELLA TABELLA "TabDocumenti_Dettaglio"
    ''' </summary>
    Public Function DSArchivioDocumenti(intIDTipoDoc As Integer, StrPeriodo As String, strNominativoDestinazione As String, strNumDoc As String _
                                        , strData As String, Data_Inizio As Date, Data_fine As Date, intAnnoSelezionato As Integer, intIDOrdinamento As Integer _
                                        , strVisDocInclusi As String, strIDAnagrafica As String, strNumDocRicevuto As String, strIDUtente As String _
                                        , strIDCassa As String, strOrdiniNonEvasi As String, strStatoPagamento As String, strIDCentroDiCosto As String _
                                        , intIDMagAssociato As Integer, bitFiltraNOmeDestinazione As Boolean, strCausale As String _
                                        , strOrdinamentoNum As String, intIDPazienteAssociato As Integer, strFiltraXTipoDocEData_FormAnagrafica As String _
                                        , intIDAgente As Integer, strLibero1 As String, strLibero2 As String, strLibero3 As String _
                                        , strFiltroXMLInviato As String, strFIltroXMLCreato As String, strFIltroXMLConsegnato As String _
                                        , intSincrWMS As Integer, strIDTipoConto As String _
                                        , Optional strVettore As String = "") As DataSet
        ' Builds the document-archive query: TabDocumenti left-joined to TabElencoFatturePA,
        ' filtered by whichever arguments are set and sorted by intIDOrdinamento. Missing columns
        ' are created first so that the filters and the SELECT can reference them. Filters gather
        ' in sb after the fixed condition IDDocumento > '0'. The destination-name filter and the
        ' associated-patient branch are kept in separate strings and appended after sb. String
        ' arguments compared with Nothing count as unset when Nothing or empty; Integer ones count
        ' as unset at 0.
        If verificaEsistColonnaInDB("TabDocumenti", "SincrWMS") = 0 Then
            ' When SincrWMS is missing it is created and set to 1 on every existing document.
            ' Documents that predate the column are therefore not picked up by the SincrWMS = 0
            ' filter below.
            CreaColonnaInDB("TabDocumenti", "SincrWMS", "[int] NULL")
            cl._sql_comando("UPDATE TabDocumenti SET [SincrWMS] = '1'", "")
        End If


        Dim strSQLDocumenti As String
        Dim strOrderBy As String
        Dim strNominativoDest As String
        Dim sb As New StringBuilder

        ' Today's day, month and year are read from DataNow on each call. These locals hide the
        ' module-level fields of the same names.
        Dim giornoCorr As Integer = Convert.ToInt32(DataNow.Day)
        Dim intMeseCorr As Integer = Convert.ToInt32(DataNow.Month)
        Dim intAnnoCorr As Integer = Convert.ToInt32(DataNow.Year)
        Dim strPAnagrAssociato As String

        ' intSincrWMS 0 restricts the list to documents with SincrWMS = 0; any other value leaves
        ' the column unfiltered. Rows where SincrWMS is NULL never satisfy = 0.
        If intSincrWMS = 0 Then
            sb.Append(" AND SincrWMS = 0 ")
        End If
        ' Only the exact strings "Saldate" and "NonSaldate" filter on Pagato; any other value
        ' shows both paid and unpaid documents.
        If strStatoPagamento = "Saldate" Then
            sb.Append(" AND TabDocumenti.Pagato = 1 ")
        ElseIf strStatoPagamento = "NonSaldate" Then
            sb.Append(" AND TabDocumenti.Pagato = 0 ")
        End If

        ' Causale, vettore and the three free fields are exact equality filters on quote-doubled
        ' text, each skipped when Nothing or empty.
        If Not strCausale = Nothing Then
            sb.Append(" AND TabDocumenti.CausaleTrasporto = '" & Apici(strCausale) & "'")
        End If
        If Not strVettore = Nothing Then
            sb.Append(" AND TabDocumenti.Vettore = '" & Apici(strVettore) & "'")
        End If

        If Not strLibero1 = Nothing Then
            sb.Append(" AND TabDocumenti.Libero1 = '" & Apici(strLibero1) & "'")
        End If
        If Not strLibero2 = Nothing Then
            sb.Append(" AND TabDocumenti.Libero2 = '" & Apici(strLibero2) & "'")
        End If
        If Not strLibero3 = Nothing Then
            sb.Append(" AND TabDocumenti.Libero3 = '" & Apici(strLibero3) & "'")
        End If

        ' When strFiltraXTipoDocEData_FormAnagrafica is set, it replaces the period, contact and
        ' associated-patient filters. It is appended verbatim, so it must begin with AND.
        If strFiltraXTipoDocEData_FormAnagrafica = Nothing Then
            ' Period filters: GiornoCorr matches today's day, month and year; MeseCorr matches
            ' this month and year; PerAnno matches intAnnoSelezionato. PerDate and
            ' PerDateFattFornitore apply an inclusive range taken from VariabiliGlobali.DataInizio
            ' and DataFine, on DataDocumento or on DataFattFornitore respectively. Any other
            ' StrPeriodo adds no date filter.
            Select Case StrPeriodo
                Case "GiornoCorr"
                    'data di oggi
                    sb.Append(" AND DATEPART(DAY, TabDocumenti.DataDocumento) = " & giornoCorr & "" _
                              & " AND DATEPART(month, TabDocumenti.DataDocumento) = " & intMeseCorr & "" _
                              & " AND DATEPART(YEAR, TabDocumenti.DataDocumento) = " & intAnnoCorr & "" & "")
                Case "MeseCorr"
                    ' Del mese corrente
                    sb.Append(" AND DATEPART(month, TabDocumenti.DataDocumento) = " & intMeseCorr & "" _
                              & " AND DATEPART(YEAR, TabDocumenti.DataDocumento) = " & intAnnoCorr & "" & "")
                Case "PerAnno"
                    'anno selezionato
                    sb.Append(" AND DATEPART(YEAR, TabDocumenti.DataDocumento) = " & intAnnoSelezionato & "" & "")
                Case "PerDate"
                    ' DAL ... AL ... selezionati
                    sb.Append(" AND TabDocumenti.DataDocumento >= '" & FormattaDataISO(VariabiliGlobali.DataInizio) & "'" _
                              & " AND TabDocumenti.DataDocumento <= '" & FormattaDataISO(VariabiliGlobali.DataFine) & "'")
                Case "PerDateFattFornitore"
                    sb.Append(" AND TabDocumenti.DataFattFornitore >= '" & FormattaDataISO(VariabiliGlobali.DataInizio) & "'" _
                              & " AND TabDocumenti.DataFattFornitore <= '" & FormattaDataISO(VariabiliGlobali.DataFine) & "'")
            End Select


            ' When set, strIDAnagrafica must be numeric; Convert.ToInt32 turns it into the integer
            ' embedded in the filter.
            If Not strIDAnagrafica = Nothing Or VerificaLunghezzaNulla.Len2(strIDAnagrafica) <> 0 Then
                Dim intIDAnagrafica As Integer = Convert.ToInt32(strIDAnagrafica)
                sb.Append(" AND TabDocumenti.IDAnagrafica = " & intIDAnagrafica & "")
            End If

            If intIDPazienteAssociato <> Nothing Then
                ' Builds an OR branch for documents whose IDAnagrAssociato is the patient. Inside
                ' the parentheses it repeats the filters gathered in sb so far (payment state,
                ' causale, free fields, period, contact). AND binds tighter than OR, so the final
                ' WHERE reads (main conditions) OR (patient plus those filters). Filters added to
                ' sb after this point, such as document type or user, do not apply inside the OR
                ' branch.
                strPAnagrAssociato = " OR (TabDocumenti.IDAnagrAssociato = " & intIDPazienteAssociato & "" & sb.ToString.Substring(0) & ") "
            End If
        Else
            sb.Append(strFiltraXTipoDocEData_FormAnagrafica)
        End If

        ' Filtra per tipo documento
        '------------------------------------------------
        If Not intIDTipoDoc = 0 Then
            ' Document-type filter; 0 means every type.
            sb.Append(" AND TabDocumenti.TipoDocumento = " & intIDTipoDoc & "")
        End If

        If Not strNominativoDestinazione = Nothing Then
            ' The destination-name prefix filter goes into strNominativoDest rather than sb, so it
            ' joins the main conditions only. It needs both a name and bitFiltraNOmeDestinazione
            ' True.
            If bitFiltraNOmeDestinazione = True Then
                strNominativoDest = " AND TabDocumenti.Denominazione_D2 LIKE '" & Trim(Apici(strNominativoDestinazione)) & "%'"
            End If
        End If

        '----------------------------------------
        If Not strIDUtente = Nothing Then
            Dim intIDUtente As Integer = Convert.ToInt32(strIDUtente)
            sb.Append(" AND TabDocumenti.IDUtente = " & intIDUtente & "")
        End If

        'Filtra per Cassa
        If Not strIDCassa = Nothing Then
            ' Cassa and centro di costo are prefix matches with LIKE on quote-doubled, trimmed
            ' text.
            sb.Append(" AND TabDocumenti.IDCassa LIKE '" & Trim(Apici(strIDCassa)) & "%'")
        End If
        'Filtra per Centro di costo
        If Not strIDCentroDiCosto = Nothing Then
            sb.Append(" AND TabDocumenti.IDCentroDiCosto LIKE '" & Trim(Apici(strIDCentroDiCosto)) & "%'")
        End If


        ' With a mode in strOrdinamentoNum, Numerazione is matched by prefix (CheiniziaPer), by
        ' substring (CheContiene) or by equality (Uguale); an unknown mode adds nothing. Without a
        ' mode, a non-empty strNumDoc falls back to a prefix match. Case Nothing on a String
        ' matches both Nothing and "".
        If Not strOrdinamentoNum = "" Then
            Select Case strNumDoc
                Case Nothing 'Non fare nulla
                Case Else
                    Select Case strOrdinamentoNum
                        Case "CheiniziaPer"
                            sb.Append(" AND TabDocumenti.Numerazione LIKE '" & Trim(Apici(strNumDoc)) & "%'")
                        Case "CheContiene"
                            sb.Append(" AND TabDocumenti.Numerazione LIKE '%" & Trim(Apici(strNumDoc)) & "%'")
                        Case "Uguale"
                            sb.Append(" AND TabDocumenti.Numerazione = '" & Trim(Apici(strNumDoc)) & "'")
                    End Select
            End Select
        Else
            If Not strNumDoc = Nothing Then
                sb.Append(" AND TabDocumenti.Numerazione LIKE '" & Trim(Apici(strNumDoc)) & "%'")
            End If
        End If

        ' The received-document number is searched in a column chosen by document type: 3, 10 and
        ' 13 use NumFattFornitore, 11 uses NumDDT, 5 uses RifOrdine. Type 12, type 0 and any other
        ' type add no filter. The match mode follows strOrdinamentoNum as for Numerazione, with
        ' prefix matching when no mode is given.
        If Not strOrdinamentoNum = "" Then
            Select Case strNumDocRicevuto         'Filtra Numero Documento se inserito un numero 
                Case Nothing         'Non fare nulla
                Case Else
                    Select Case strOrdinamentoNum
                        Case "CheiniziaPer"
                            Select Case intIDTipoDoc
                                Case Nothing 'non fare nulla
                                Case 12
                                Case 3, 10, 13
                                    sb.Append(" AND TabDocumenti.NumFattFornitore LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                                Case 11
                                    sb.Append(" AND TabDocumenti.NumDDT LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                                Case 5
                                    sb.Append(" AND TabDocumenti.RifOrdine LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                            End Select
                        Case "CheContiene"
                            Select Case intIDTipoDoc
                                Case Nothing 'non fare nulla
                                Case 12
                                Case 3, 10, 13
                                    sb.Append(" AND TabDocumenti.NumFattFornitore LIKE '%" & Trim(Apici(strNumDocRicevuto)) & "%'")
                                Case 11
                                    sb.Append(" AND TabDocumenti.NumDDT LIKE '%" & Trim(Apici(strNumDocRicevuto)) & "%'")
                                Case 5
                                    sb.Append(" AND TabDocumenti.RifOrdine LIKE '%" & Trim(Apici(strNumDocRicevuto)) & "%'")

                            End Select
                        Case "Uguale"
                            Select Case intIDTipoDoc
                                Case Nothing 'non fare nulla
                                Case 12
                                Case 3, 10, 13
                                    sb.Append(" AND TabDocumenti.NumFattFornitore = '" & Trim(Apici(strNumDocRicevuto)) & "'")
                                Case 11
                                    sb.Append(" AND TabDocumenti.NumDDT = '" & Trim(Apici(strNumDocRicevuto)) & "'")
                                Case 5
                                    sb.Append(" AND TabDocumenti.RifOrdine = '" & Trim(Apici(strNumDocRicevuto)) & "'")
                            End Select
                    End Select
            End Select
        Else
            If Not strNumDocRicevuto = Nothing Then
                Select Case intIDTipoDoc
                    Case Nothing 'non fare nulla
                    Case 12
                    Case 3, 10, 13
                        sb.Append(" AND TabDocumenti.NumFattFornitore LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                    Case 11
                        sb.Append(" AND TabDocumenti.NumDDT LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                    Case 5
                        sb.Append(" AND TabDocumenti.RifOrdine LIKE '" & Trim(Apici(strNumDocRicevuto)) & "%'")
                End Select
            End If
        End If

        ' For types 4 and 5, only "VisOrdiniNonEvasi" filters, keeping rows whose Evaso is NULL;
        ' "VisOrdiniEvasiENon" and other values show all orders. For other types, a non-empty
        ' strVisDocInclusi keeps only documents with IDDocGenerato 0.
        If intIDTipoDoc = 4 Or intIDTipoDoc = 5 Then
            If strOrdiniNonEvasi = "VisOrdiniNonEvasi" Then
                sb.Append(" AND (TabDocumenti.Evaso IS NULL) ")
            ElseIf strOrdiniNonEvasi = "VisOrdiniEvasiENon" Then
            End If
        Else
            If Not strVisDocInclusi = Nothing Then
                sb.Append(" AND TabDocumenti.IDDocGenerato = 0 ")
            End If
        End If
        ' The warehouse and agent filters apply only for nonzero IDs.
        If intIDMagAssociato <> Nothing Then
            sb.Append(" AND TabDocumenti.IDMagazzino = " & intIDMagAssociato & "")
        End If
        '-----------------------------------------------------------------
        ' AGENTI
        If intIDAgente <> Nothing Then
            sb.Append(" AND TabDocumenti.IDAgente = " & intIDAgente & "")

        End If
        ' The three XML filters compare TabElencoFatturePA columns with 'True' or 'False', which
        ' SQL Server converts to bit 1 or 0. They sit in the WHERE on the outer side of the LEFT
        ' JOIN. When any of them is active, documents with no TabElencoFatturePA row carry NULLs
        ' there and are left out.
        If strFiltroXMLInviato = "XMLInviato_SI" Then  ' filtra se è stato inviato
            sb.Append(" AND TabElencoFatturePA.XMLInviato = 'True' ")
        ElseIf strFiltroXMLInviato = "XMLInviato_NO" Then  ' filtra non è stato inviato
            sb.Append(" AND TabElencoFatturePA.XMLInviato = 'False' ")
        End If

        If strFIltroXMLCreato = "XMLCreato_SI" Then 'filtra xml creato
            sb.Append(" AND TabElencoFatturePA.XMLGenerato = 'True' ")
        ElseIf strFIltroXMLCreato = "XMLCreato_NO" Then 'filtra xml non creato 
            sb.Append(" AND TabElencoFatturePA.XMLGenerato = 'False' ")
        End If

        If strFIltroXMLConsegnato = "XMLConsegnato_SI" Then 'filtra xml consegnato
            sb.Append(" AND TabElencoFatturePA.XMLConsegnato = 'True' ")
        ElseIf strFIltroXMLConsegnato = "XMLConsegnato_NO" Then 'filtra xml non consegnato
            sb.Append(" AND TabElencoFatturePA.XMLConsegnato = 'False' ")
        End If

        ' Sort options: 0 ascending and 1 descending by date and number, using supplier-invoice
        ' columns for types 3, 10 and 13, DDT columns for 11 and document columns otherwise. 2 and
        ' 3 sort by NumeroDocumento then date, and 4 by name. Any other value leaves strOrderBy
        ' Nothing, which concatenates as empty, so no ORDER BY is added.
        Select Case intIDOrdinamento
            Case 0
                If intIDTipoDoc = 3 Or intIDTipoDoc = 10 Or intIDTipoDoc = 13 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataFattFornitore, TabDocumenti.NumFattFornitore"
                ElseIf intIDTipoDoc = 11 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataDDT, TabDocumenti.NumDDT"
                Else
                    strOrderBy = " ORDER BY TabDocumenti.DataDocumento, TabDocumenti.NumeroDocumento"
                End If
            Case 1
                If intIDTipoDoc = 3 Or intIDTipoDoc = 10 Or intIDTipoDoc = 13 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataFattFornitore DESC, TabDocumenti.NumFattFornitore DESC"
                ElseIf intIDTipoDoc = 11 Then
                    strOrderBy = " ORDER BY TabDocumenti.DataDDT DESC, TabDocumenti.NumDDT DESC"
                Else
                    strOrderBy = " ORDER BY TabDocumenti.DataDocumento DESC, TabDocumenti.NumeroDocumento DESC"
                End If
            Case 2
                strOrderBy = " ORDER BY TabDocumenti.NumeroDocumento, TabDocumenti.DataDocumento"
            Case 3
                strOrderBy = " ORDER BY TabDocumenti.NumeroDocumento DESC, TabDocumenti.DataDocumento DESC"
            Case 4
                strOrderBy = " ORDER BY TabDocumenti.RagSociale_Nominativo"
            Case Else

        End Select

        'RETROCOMPATIBILITA'
        If verificaEsistColonnaInDB("TabElencoFatturePA", "token") = 0 Then
            ' Only token is checked, but status and status_desc are created in the same step, so
            ' the three are expected to be absent or present together. status_desc must exist
            ' before the SELECT below runs, since the query reads it.
            CreaColonnaInDB("TabElencoFatturePA", "token", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [token] = ''", "")

            CreaColonnaInDB("TabElencoFatturePA", "status", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [status] = ''", "")

            CreaColonnaInDB("TabElencoFatturePA", "status_desc", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [status_desc] = ''", "")
        End If


        Dim strFiltroJoin As String = ""
        ' A payment-account filter adds an INNER JOIN with TabRegFatturaPagamenti_Dettaglio. Only
        ' documents with a payment row of that IDTipoCOnto remain, and a document with several
        ' such rows appears once per row.
        If strIDTipoConto <> Nothing Or VerificaLunghezzaNulla.Len2(strIDTipoConto) <> 0 Then
            strFiltroJoin = " INNER JOIN TabRegFatturaPagamenti_Dettaglio ON TabDocumenti.IDDocumento = TabRegFatturaPagamenti_Dettaglio.IDDocumento "
            sb.Append(" AND TabRegFatturaPagamenti_Dettaglio.IDTipoCOnto = '" & Apici(strIDTipoConto) & "'")
        End If


        ' IDDocumento > '0' gives the WHERE a first condition so that every fragment can start
        ' with AND. The pieces follow in this order: sb filters, destination-name filter,
        ' associated-patient OR branch, then ORDER BY.
        strSQLDocumenti = "SELECT TabDocumenti.*, TabElencoFatturePA.XMLInviato, " _
                                & "TabElencoFatturePA.XMLGenerato, TabElencoFatturePA.XMLConsegnato, " _
                                & "TabElencoFatturePA.status_desc " _
                                & "FROM TabDocumenti  " _
                                & "LEFT OUTER JOIN TabElencoFatturePA" _
                                & " ON TabDocumenti.IDDocumento = TabElencoFatturePA.IDDocumento " _
                                & "" & strFiltroJoin & "" _
                                & "WHERE TabDocumenti.IDDocumento >'0' " & sb.ToString.Substring(0) _
                                & "" & strNominativoDest & "" _
                                & "" & strPAnagrAssociato & "" & strOrderBy

        ' The result table is named TabDocumenti, with the extra TabElencoFatturePA status
        ' columns.
        Dim dsdocum As New DataSet
        dsdocum = cl._DataSet(strSQLDocumenti, "TabDocumenti")
        Return dsdocum
    End Function

    ''' <summary>
    ''' Returns a document's lines sorted by nPos, with a computed PrezzoNonScontato. When the
    ''' header's TipoDocumento is 4 and _VisStatoCheckBox reports chkStampaCodiceFornitore as on, an
    ''' explicit column list adds the supplier code as CodiceArticolo and PrezzoNonScontato is net:
    ''' PrezzoUnitario 10 times Quantità 3 gives 30. Otherwise every detail column is returned and
    ''' PrezzoNonScontato includes VAT: at AliquotaIVA 22, (10 + 10 × 22 / 100) × 3 = 36.6.
    ''' </summary>
    Public Function DSDettaglioDoc(intIDDoc As Integer) As DataSet
        Dim strSQLDettDoc As String
        Dim sb As New StringBuilder

        If cl._sqlScalar_int("SELECT TipoDocumento FROM TabDocumenti WHERE IDDocumento = " & intIDDoc & "", Nothing) = 4 And _VisStatoCheckBox("chkStampaCodiceFornitore", "") = True Then
            ' With intIDDoc 0 no WHERE is added in either layout, and every detail row is
            ' returned.
            If Not intIDDoc = Nothing Then
                sb.Append("WHERE TabDocumenti_Dettaglio.IDDocumento = " & intIDDoc & "")
            End If

            ' aggiunta colonna CodiceArticolo
            strSQLDettDoc = "SELECT TabDocumenti_Dettaglio.IDRiga, TabDocumenti_Dettaglio.IDDocumento, TabDocumenti_Dettaglio.IDTipoDocumento, TabDocumenti_Dettaglio.NumeroDocumento, " _
                    & " TabDocumenti_Dettaglio.Descrizione, TabDocumenti_Dettaglio.Categoria, TabDocumenti_Dettaglio.Marca, TabDocumenti_Dettaglio.SottoCategoria, TabDocumenti_Dettaglio.PrezzoUnitario * TabDocumenti_Dettaglio.Quantità AS PrezzoNonScontato, TabDocumenti_Dettaglio.UnitàMisura, " _
                    & "TabDocumenti_Dettaglio.AliquotaIVA, TabDocumenti_Dettaglio.Quantità, " _
                    & " TabDocumenti_Dettaglio.QtaConsegnata, TabDocumenti_Dettaglio.QtaDaConsegnare, TabDocumenti_Dettaglio.NumColli, TabDocumenti_Dettaglio.Listino, TabDocumenti_Dettaglio.PrezzoUnitario, " _
                    & " TabDocumenti_Dettaglio.EcoContributo, TabDocumenti_Dettaglio.Sconto1, TabDocumenti_Dettaglio.Sconto2, TabDocumenti_Dettaglio.Sconto3, TabDocumenti_Dettaglio.Sconto4, TabDocumenti_Dettaglio.Sconto5, TabDocumenti_Dettaglio.TotaleImposta, " _
                    & " TabDocumenti_Dettaglio.TotaleImponibile, TabDocumenti_Dettaglio.IDarticolo, TabDocumenti_Dettaglio.IDCodiceIva, TabDocumenti_Dettaglio.AnnoDocumento, TabDocumenti_Dettaglio.IDCategorie, " _
                    & " TabDocumenti_Dettaglio.percRicarico, TabDocumenti_Dettaglio.PrezzoAcquisto, TabDocumenti_Dettaglio.Provvigione, TabDocumenti_Dettaglio.ImportoProvvFissaArt, " _
                    & " TabDocumenti_Dettaglio.CalcRitAcconto, TabDocumenti_Dettaglio.IDMagazzino, TabDocumenti_Dettaglio.IDTipoConto, TabDocumenti_Dettaglio.IDDocIncluso, TabDocumenti_Dettaglio.IDTipoDocIncluso, " _
                    & " TabDocumenti_Dettaglio.Scarica, TabDocumenti_Dettaglio.Carica, TabDocumenti_Dettaglio.SerialeLotto, TabDocumenti_Dettaglio.Scadenza, TabDocumenti_Dettaglio.IDTipologiaArticolo, " _
                    & " TabDocumenti_Dettaglio.NumReparto, TabDocumenti_Dettaglio.IDTaglia, TabDocumenti_Dettaglio.Taglia, TabDocumenti_Dettaglio.IDColore, TabDocumenti_Dettaglio.Colore, " _
                    & "  TabDocumenti_Dettaglio.IdFornitoreRiferimento, TabDocumenti_Dettaglio.NomeFornitoreRiferimento, TabDocumenti_Dettaglio.DataProduzioneLotto, TabDocumenti_Dettaglio.IDCentroDicosto, TabDocumenti_Dettaglio.selezionato, " _
                    & " TabDocumenti_Dettaglio.Reso, TabDocumenti_Dettaglio.ImportoCompenso, TabDocumenti_Dettaglio.CompensoServizioSaldato, " _
                    & " ARTICOLI.CodiceFornitore AS CodiceArticolo " _
                    & " FROM TabDocumenti_Dettaglio LEFT OUTER JOIN " _
                    & "ARTICOLI ON TabDocumenti_Dettaglio.IDarticolo = ARTICOLI.IDArticolo" _
                    & " " & sb.ToString.Substring(0) _
                    & " ORDER BY TabDocumenti_Dettaglio.nPos"
        Else
            If Not intIDDoc = Nothing Then
                sb.Append("WHERE IDDocumento = " & intIDDoc & "")
            End If
            ' Only one table is read in this layout, so the WHERE and ORDER BY use bare column
            ' names.
            strSQLDettDoc = "SELECT *, (PrezzoUnitario + PrezzoUnitario * AliquotaIVA / 100) * Quantità AS PrezzoNonScontato FROM  " _
                            & "TabDocumenti_Dettaglio " _
                            & sb.ToString.Substring(0) _
                            & " ORDER BY nPos"
        End If

        Dim dsDettDoc As New DataSet
        dsDettDoc = cl._DataSet(strSQLDettDoc, "TabDocumenti_Dettaglio")
        Return dsDettDoc
    End Function

    ''' <summary>
    ''' METODO CHE RICAVA IL PREZZO DA UN ARTICOLO
    ''' IN DETERMINATO LISTINO
    ''' </summary>
    Public Function SQL_RicavaPrzListino(intIDart As Integer, intIDListino As Integer) As Decimal
        ' Returns the Prezzo of an article in one price list from TabListiniPrezzi.
        ' SQL_RicavaPrzListinoIvato reads PrezzoIvato the same way.
        Dim strSQLPrezzoListino As String
        strSQLPrezzoListino = "SELECT Prezzo FROM TabListiniPrezzi " _
                                 & "WHERE IDArticolo = " & intIDart & " " _
                                & "AND IDListino = " & intIDListino & ""

        Return cl._sqlScalar_dec(strSQLPrezzoListino)
    End Function

    Public Function SQL_RicavaPrzListinoIvato(intIDart As Integer, intIDListino As Integer) As Decimal
        Dim strSQLPrezzoListino As String
        strSQLPrezzoListino = "SELECT PrezzoIvato FROM TabListiniPrezzi " _
                                 & "WHERE IDArticolo = " & intIDart & " " _
                                & "AND IDListino = " & intIDListino & ""

        Return cl._sqlScalar_dec(strSQLPrezzoListino)
    End Function
    ''' <summary>
    ''' funzione per verificare se esiste un prezzo
    ''' associato ad un articolo in un
    ''' determinato listino
    ''' </summary>
    ''' <param name="intIDart"></param>
    ''' <param name="intIDListino"></param>
    ''' <returns></returns>
    Public Function ver_EsistPrZListino(intIDart As Integer, intIDListino As Integer) As Decimal
        ' Returns the article's Prezzo in the list, or 0 when the pair has no TabListiniPrezzi
        ' row, so a missing row and a stored price of 0 look the same to callers. The existence
        ' count uses bound parameters; the price itself is read through SQL_RicavaPrzListino. Any
        ' exception shows a message box and returns 0.
        Dim strSQLEsistParam As String
        Dim deciprezzolistino As Decimal = 0


        Try

            strSQLEsistParam = "SELECT COUNT(*) FROM TabListiniPrezzi WHERE IDArticolo = @IDArticolo AND IDListino = @IDListino"
            Dim dict As New Dictionary(Of String, Object) From {
            {"@IDArticolo", intIDart},
            {"@IDListino", intIDListino}
        }
            ' The COUNT(*) decides whether the price query runs at all.
            If cl._ScalarIntParam(strSQLEsistParam, dict, "") = 0 Then
                deciprezzolistino = 0
            Else
                deciprezzolistino = SQL_RicavaPrzListino(intIDart, intIDListino)
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            Return 0
        End Try
        Return deciprezzolistino
    End Function


    ''' <summary>
    ''' Funzione che verifica se in ANAGRAFICA è stata spuntata
    ''' l'IVA PREDEFINITA
    ''' </summary>
    Public Function SQL_VerifIvaPredefNominativo(intIDNominativo As Integer) As Boolean
        ' Reads a contact's SelezionataIVA flag; SQL_IDCodIvaArt uses it to choose where the VAT
        ' code comes from.
        Dim strSQL As String
        Dim bitSelezionIvaPredef As Boolean
        strSQL = "SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDNominativo & ""
        bitSelezionIvaPredef = cl.sqlScalar_bit(strSQL)
        Return bitSelezionIvaPredef

    End Function

    ''' <summary>
    ''' FUNZIONE PER RECUPERARE L'ID DEL CODICE IVA
    ''' DAL NOMINATIVO SE HA L'IVA PREDEFINITA, ALTRIMENTI DALL'ARTICOLO
    ''' </summary>
    Public Function SQL_IDCodIvaArt(intIDart As Integer, intIDNominativo As Integer) As Integer
        ' Takes the VAT code from the contact's ANAGRAFICA row when its SelezionataIVA flag is
        ' set, otherwise from the article's ARTICOLI row. For example, a customer with the flag
        ' and IDCodiceIva 4 buying an article coded 1 gets 4.
        Dim strSQLidCodIva As String
        Dim intIDCodIvaRecuperato As Integer
        If SQL_VerifIvaPredefNominativo(intIDNominativo) = True Then
            strSQLidCodIva = "SELECT IDCodiceIva FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDNominativo & ""
            intIDCodIvaRecuperato = cl._sqlScalar_int(strSQLidCodIva, Nothing)
        Else 'se non è spuntata l'IVA predefinita in Anagrafica deve prendere quella dell'articolo 
            strSQLidCodIva = "SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = " & intIDart & ""
            intIDCodIvaRecuperato = cl._sqlScalar_int(strSQLidCodIva, Nothing)
        End If

        Return intIDCodIvaRecuperato

    End Function


    ''' <summary>
    ''' Joins ARTICOLI_AGENTE to ARTICOLI for one agent's commission rows and hands the statement to
    ''' cl._sqlScalar_int.
    ''' </summary>
    Public Function ContaElencoProvvSuArticoli(intID_Agente As Integer) As Integer
        Dim strSQL As String
        Dim sb As New StringBuilder

        strSQL = "SELECT ARTICOLI_AGENTE.ID,  ARTICOLI_AGENTE.IDArticolo, " _
                          & " ARTICOLI_AGENTE.IDAgente,  ARTICOLI.CodiceArticolo, " _
                          & " ARTICOLI.Descrizione,  ARTICOLI_AGENTE.percProvv " _
                        & "FROM  ARTICOLI " _
                        & "INNER JOIN  ARTICOLI_AGENTE " _
                        & "ON  ARTICOLI.IDArticolo =  ARTICOLI_AGENTE.IDArticolo " _
                        & "WHERE ARTICOLI_AGENTE.IDAgente = " & intID_Agente & ""

        Return cl._sqlScalar_int(strSQL, Nothing)
    End Function

    ''' <summary>
    ''' Funzione che aggiorna il costo del fornitore
    ''' in tabella articoli 
    ''' </summary>
    Public Sub SQL_AggPrezzoFornitore(intIDArt As Integer, intIDForn As Integer, przAcqForn As Decimal, przAcqFornIvato As Decimal, Sc1Forn As Decimal, Sc2Forn As Decimal, Sc3Forn As Decimal, Sc4Forn As Decimal, Sc5Forn As Decimal)
        ' Writes the supplier ID, the purchase prices and five discounts to one ARTICOLI row. Each
        ' Decimal is turned into text in the current culture, and commas become dots so SQL Server
        ' reads a decimal point: 12,5 becomes '12.5'. The quoted values are converted by SQL
        ' Server to the column types.
        Dim strSQL As String
        Dim strPrezzoFornit As String = Convert.ToString(przAcqForn)
        Dim strPrezzoFornitIvato As String = Convert.ToString(przAcqFornIvato)
        Dim strSc1 As String = Convert.ToString(Sc1Forn)
        Dim strSc2 As String = Convert.ToString(Sc2Forn)
        Dim strSc3 As String = Convert.ToString(Sc3Forn)
        Dim strSc4 As String = Convert.ToString(Sc4Forn)
        Dim strSc5 As String = Convert.ToString(Sc5Forn)


        strSc1 = strSc1.ToString.Replace(",", ".")
        strSc2 = strSc2.ToString.Replace(",", ".")
        strSc3 = strSc3.ToString.Replace(",", ".")
        strSc4 = strSc4.ToString.Replace(",", ".")
        strSc5 = strSc5.ToString.Replace(",", ".")

        strPrezzoFornit = strPrezzoFornit.ToString.Replace(",", ".")
        strPrezzoFornitIvato = strPrezzoFornitIvato.ToString.Replace(",", ".")

        strSQL = " UPDATE ARTICOLI " _
                       & " SET [IDAnagraficaFornitore] = " & intIDForn & "," _
                               & "[PrezzoFornitore] = '" & strPrezzoFornit & "'," _
                               & "[PrezzoFornitoreIvato] = '" & strPrezzoFornitIvato & "'," _
                               & "[Sc1Art] = '" & strSc1 & "'," _
                               & "[Sc2Art] = '" & strSc2 & "'," _
                               & "[Sc3Art] = '" & strSc3 & "'," _
                               & "[Sc4Art] = '" & strSc4 & "'," _
                               & "[Sc5Art] = '" & strSc5 & "'" _
                       & " WHERE IDArticolo = " & intIDArt & ""

        cl._sql_comando(strSQL, "")

    End Sub

    ''' <summary>
    ''' Funzione che aggiorna il prezzo
    ''' in tabella ListinoPrezzi all'occorrenza
    ''' </summary>
    Public Sub SQL_AggPrezzoInTabListiniPrezzi_(intIDlistino As Integer, intIDArt As Integer _
                                                 , valPrzListino As Decimal, valPrzListinoIvato As Decimal)

        ' Uses the same comma-to-dot conversion as SQL_AggPrezzoFornitore to write Prezzo and
        ' PrezzoIvato for one list and article. Being an UPDATE, it creates no row when the pair
        ' is absent.
        Dim strSQL As String
        Dim strPrezzo As String = Convert.ToString(valPrzListino)
        Dim strPrezzoIvato As String = Convert.ToString(valPrzListinoIvato)
        strPrezzo = strPrezzo.ToString.Replace(",", ".")
        strPrezzoIvato = strPrezzoIvato.ToString.Replace(",", ".")

        strSQL = " UPDATE TabListiniPrezzi " _
                       & " SET [Prezzo] = '" & strPrezzo & "'," _
                               & "[PrezzoIvato] = '" & strPrezzoIvato & "'" _
                       & " WHERE IDListino = " & intIDlistino & "" _
                       & " AND IDArticolo = " & intIDArt & ""

        cl._sql_comando(strSQL, "")


    End Sub

    ''' <summary>
    ''' FUNZIONE PER RECUPERARE L'ID TYPE DELLA TIPOLOGIA ARTICOLO
    ''' </summary>
    Public Function SQL_RicavaIDTipologiaArticolo(intIDart As Integer) As Integer
        ' Returns an article's tipology. The lot listings in this module treat 2 specially (expiry
        ' filter and sort) and substitute 3 for anything else.
        Dim strSQLIDtipol As String
        Dim intIDtipoART As Integer

        strSQLIDtipol = "SELECT IDTipologiaArticolo " _
                    & "FROM ARTICOLI " _
                    & "WHERE IDArticolo = " & intIDart & ""

        intIDtipoART = cl._sqlScalar_int(strSQLIDtipol, Nothing)

        Return intIDtipoART
    End Function


    ''' <summary>
    ''' Ricava la descrizione di un articolo dall'ID
    ''' </summary>
    ''' <param name="intIDart"></param>
    ''' <returns></returns>
    Public Function SQL_RicavaDescrizArt(intIDart As Integer) As String
        ' Returns the article description with leading and trailing spaces removed.
        Dim strSQLNOME As String
        Dim strNOMEARTICOLO As String
        strSQLNOME = "SELECT Descrizione " _
                    & "FROM ARTICOLI " _
                    & "WHERE IDArticolo = " & intIDart & ""
        strNOMEARTICOLO = cl.sqlScalar_str(strSQLNOME)

        Return Trim(strNOMEARTICOLO)
    End Function
    ''' <summary>
    '''FUNZIONE PER IL PREZZO DI ACQUISTO 
    ''' DAL LIBRO MAGAZZINO
    ''' </summary>
    Public Function SQL_RicavaPrzAcq(intIDart As Integer) As Decimal
        ' Returns the article's PrezzoFornitore, limited to the current company in
        ' intIDAziendaCorrente. SQL_RicavaPrzAcqIvato reads PrezzoFornitoreIvato the same way.
        Dim strsqlPrazAcq As String

        strsqlPrazAcq = "SELECT PrezzoFornitore " _
                    & "FROM ARTICOLI WHERE IDAzienda = " & intIDAziendaCorrente & " " _
                    & "AND IDArticolo = " & intIDart & ""

        Return cl._sqlScalar_dec(strsqlPrazAcq)
    End Function

    ''' <summary>
    '''FUNZIONE PER IL PREZZO DI ACQUISTO 
    ''' DAL LIBRO MAGAZZINO CALCOLATO IVATO
    ''' </summary>
    Public Function SQL_RicavaPrzAcqIvato(intIDart As Integer) As Decimal
        Dim strsqlPrazAcq As String

        strsqlPrazAcq = "SELECT PrezzoFornitoreIvato " _
                    & "FROM ARTICOLI WHERE IDAzienda = " & intIDAziendaCorrente & " " _
                    & "AND IDArticolo = " & intIDart & ""

        Return cl._sqlScalar_dec(strsqlPrazAcq)
    End Function

    ''' <summary>
    ''' Metodo che ricava il nome della categoria dall'ID
    ''' </summary>
    ''' <param name="IntIDCateg"></param>
    ''' <returns></returns>
    Public Function SQL_RicavacategoriaXID(IntIDCateg As Integer) As String
        ' Returns the category name for an ID within the current company; TOP (1) returns a single
        ' row even if several match. ID 0 returns an empty string whatever the query found,
        ' because the check runs after the lookup.
        Dim strsqlcategor As String
        Dim strNomeCateg As String

        strsqlcategor = "SELECT TOP (1) categoria " _
                        & "FROM CATEGORIE WHERE IDAzienda = " & intIDAziendaCorrente & " " _
                        & "AND IDcategorie = " & IntIDCateg & ""

        strNomeCateg = cl.sqlScalar_str(strsqlcategor)

        If IntIDCateg = 0 Then
            strNomeCateg = ""
        End If

        Return strNomeCateg
    End Function
    ''' <summary>
    ''' Funzione che ricava stringa di unità d misura
    ''' 'a partire dall'ID dell'unità di misura
    ''' </summary>
    ''' <param name="intID"></param>
    ''' <returns></returns>
    Public Function SQL_RicavaUMdaId(intID As Integer) As String
        ' Returns the unit-of-measure text for an IDUnitaMisura.
        Dim strSQLUm As String = "SELECT UM FROM TabellaUnitaMisura WHERE IDUnitaMisura = " & intID & ""
        Dim strUm As String = cl.sqlScalar_str(strSQLUm)

        Return strUm
    End Function
    ''' <summary>
    ''' Funzione che compara il nome 
    ''' della categoria  con quelli in tabella categorie
    ''' </summary>
    Public Function SQL_RicavaIDCategoriaXNome(strCategoria As String) As Integer

        ' Finds the first category ID with exactly this name in the current company. The name is
        ' quote-doubled, so "Vini d'Italia" is sent as 'Vini d''Italia'.
        Dim strSQL As String
        Dim intID As Integer

        strSQL = "SELECT TOP (1) IDcategorie FROM CATEGORIE WHERE IDAzienda = " _
                    & "" & intIDAziendaCorrente & " AND categoria = '" & Apici(strCategoria) & "'"
        intID = cl._sqlScalar_int(strSQL, Nothing)
        If intID = 0 Then
            strCategoria = ""
        End If

        Return intID
    End Function

    ''' <summary>
    ''' Metodo che ricava l'ID dela sottocategoria dall'ID della categoria e dal nome sella sottocategoria
    ''' </summary>
    ''' <param name="strSottoCategoria"></param>
    ''' <param name="intIDcategoria"></param>
    ''' <returns></returns>

    Public Function SQL_RicavaIDSottoCategoriaXNome(strSottoCategoria As String, intIDcategoria As Integer) As Integer

        ' Same lookup as SQL_RicavaIDCategoriaXNome for a subcategory name under a given category
        ' ID.
        Dim strSQL As String
        Dim intID As Integer

        strSQL = "SELECT TOP (1) IDSottoCategoria FROM SOTTOCATEGORIE WHERE IDcategorie = " _
                     & "" & intIDcategoria & " AND SottoCategoria = '" & Apici(strSottoCategoria) & "'"
        intID = cl._sqlScalar_int(strSQL, Nothing)
        If intID = 0 Then
            strSottoCategoria = ""
        End If

        Return intID
    End Function
    ''' <summary>
    ''' Funzione che ricava l'ID
    ''' a partire dal codice articolo
    ''' </summary>
    Public Function SQL_RicavaIDDaCodArt(strCodArt As String) As Integer
        ' Resolves an article ID from a code found either in CodiceArticolo or in
        ' CodiceArtSostituito, so either stored code leads to the article.
        Dim strSQLricavaID As String
        Dim intIDarticolo As Integer

        strSQLricavaID = "SELECT IDArticolo " _
                           & "FROM ARTICOLI " _
                           & "WHERE" & " CodiceArticolo = '" & Apici(strCodArt) _
                                         & "' OR CodiceArtSostituito = '" & Apici(strCodArt) & "'"

        intIDarticolo = cl._sqlScalar_int(strSQLricavaID, Nothing)

        Return intIDarticolo
    End Function

    ''' <summary>
    ''' Returns the contact's IDTipologia; ID 0 returns 0 without querying.
    ''' </summary>
    Public Function SQL_RicavaIDTipologia(intIDCliente As Integer) As Integer
        Dim strSQLricavaID As String
        Dim intIDTipologia As Integer
        If Not intIDCliente = Nothing Then
            strSQLricavaID = "SELECT IDTipologia " _
                        & "FROM ANAGRAFICA " _
                        & "WHERE IDAnagrafica = " & intIDCliente & ""
            intIDTipologia = cl._sqlScalar_int(strSQLricavaID, Nothing)
        Else
            intIDTipologia = 0
        End If

        Return intIDTipologia
    End Function
    ''' <summary>
    ''' Metodo che ricava l'id del codice Iva presente in anagrafica del nominativo
    ''' </summary>
    Public Function SQL_IvaPredefinitaCliente(intIDCliente As Integer) As Integer
        ' Returns the IDCodiceIVA stored on the contact, whether or not its default-VAT flag is
        ' set.
        Dim strSQLIva As String
        strSQLIva = "SELECT IDCodiceIVA " _
                    & "FROM ANAGRAFICA " _
                    & "WHERE IDAnagrafica = " & intIDCliente & ""

        Return cl._sqlScalar_int(strSQLIva, Nothing)

    End Function

    ''' <summary>
    ''' AL LIVELLO DELL'ARTICOLO ASSOCIATO A UN LISTINO LA PERCENTUALE DI RICARICO
    ''' </summary>
    Public Function SQL_ricavaPercRic(intIDart As Integer, intIDListino As Integer) As Decimal
        ' Returns the markup percentage of an article in one price list, the value
        ' SQL_ListiniAggiorna_Prezzi applies.
        Dim strsqlPercentRic As String
        strsqlPercentRic = "SELECT percRicarico FROM TabListiniPrezzi WHERE IDArticolo = " & intIDart & "" _
                             & " AND IDListino = " & intIDListino & ""

        Return cl._sqlScalar_dec(strsqlPercentRic)
    End Function

    ''' <summary>
    ''' Metodo che verifica l'esistenza di un record in tabella ARTICOLI_REPARTI
    ''' </summary>
    ''' <param name="strIDCodiceIva"></param>
    ''' <returns></returns>
    Public Function SQL_verEsistRecordInARTICOLI_REPARTI(strIDCodiceIva As String) As Boolean
        ' Counts ARTICOLI_REPARTI rows for a VAT code. With an empty or Nothing code the WHERE is
        ' omitted and the whole table is counted, so the answer becomes whether any row exists at
        ' all. On an exception a message box appears and the function ends without a Return,
        ' giving False.
        Dim strSQL As String
        Try
            Dim sb As New StringBuilder
            Dim intIDCodiceIva As Integer
            If Not strIDCodiceIva = Nothing Then
                intIDCodiceIva = Convert.ToInt32(strIDCodiceIva)
                sb.Append(" WHERE IDCodiceIva = " & intIDCodiceIva & "")
            End If

            strSQL = " SELECT COUNT(*) FROM ARTICOLI_REPARTI " & sb.ToString.Substring(0) & ""

            If cl._sqlScalar_int(strSQL, Nothing) = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("Errore in Mod_FunzioniSQL " & vbCrLf & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the department number assigned to a VAT code in ARTICOLI_REPARTI.
    ''' </summary>
    Public Function SQL_RicavaNumReparto(intIDCodIva As Integer) As Integer
        Dim strSQL As String
        strSQL = "SELECT NumReparto FROM ARTICOLI_REPARTI WHERE IDCodiceIva = " & intIDCodIva & ""
        Return cl._sqlScalar_int(strSQL, Nothing)
    End Function

    ''' <summary>
    ''' Returns the TipoContatto value of one contact.
    ''' </summary>
    Public Function SQL_RicavaTipoContatto(intIDAnagrafica As Integer) As Integer
        Dim strSQLTipoContatto As String
        Dim intTipoContatto As Integer

        strSQLTipoContatto = "SELECT TipoContatto FROM ANAGRAFICA WHERE " _
                             & "IDAnagrafica = " & intIDAnagrafica & ""

        intTipoContatto = cl._sqlScalar_int(strSQLTipoContatto, Nothing)
        Return intTipoContatto
    End Function

    ''' <summary>
    ''' Returns the article's own IDCodiceIva, ignoring any contact setting.
    ''' </summary>
    Public Function SQL_RecuperaIDCodIvaArt(intIDart As Integer) As Integer
        Dim strSQLidCodIva As String
        Dim intIDCodIvaRecuperato As Integer

        strSQLidCodIva = "SELECT IDCodiceIva FROM ARTICOLI WHERE " _
                        & "IDArticolo = " & intIDart & ""

        intIDCodIvaRecuperato = cl._sqlScalar_int(strSQLidCodIva, Nothing)
        Return intIDCodIvaRecuperato
    End Function

    ''' <summary>
    ''' ID 0 returns an empty string without querying Tab_TipoConto.
    ''' </summary>
    Public Function SQL_RicavaTipologiaConto(intIDTipoCOnto As Integer) As String
        Dim strSQlContropartita As String
        Dim strnomeTipologia As String
        If intIDTipoCOnto = 0 Then
            strnomeTipologia = ""
        Else
            strSQlContropartita = "SELECT Tipologia FROM Tab_TipoConto WHERE " _
                                & "IDTipoConto = " & intIDTipoCOnto & ""

            strnomeTipologia = cl.sqlScalar_str(strSQlContropartita)
        End If
        Return strnomeTipologia
    End Function

    ''' <summary>
    ''' Returns the warehouse name for an IDMagazzino.
    ''' </summary>
    Public Function SQL_RicavaNomeMagazzino(intIDMag As Integer) As String
        Dim strSQLMagaz As String
        Dim stringNomeMagazzino As String
        strSQLMagaz = "SELECT Magazzino FROM TabMagazzini WHERE " _
                         & "IDMagazzino = " & intIDMag & ""

        stringNomeMagazzino = cl.sqlScalar_str(strSQLMagaz)
        Return stringNomeMagazzino
    End Function
    ''' <summary>
    ''' RITORNA IL PREZZO DALLA COLONNA
    ''' PRINCIPALE DELLA
    ''' TABELLA
    ''' </summary>
    Public Function SQL_RecuperaPrezzoBaseDaIndiceInTabella(intIDListino As Integer, intIDart As Integer) As Decimal
        ' Reads the same Prezzo column as SQL_RicavaPrzListino, but takes the list ID first and
        ' the article ID second.
        Dim strSQL As String
        Dim Przini As Decimal

        strSQL = "SELECT Prezzo " _
                    & "FROM TabListiniPrezzi " _
                    & "WHERE IDArticolo = " & intIDart & "" _
                    & " AND IDListino = " & intIDListino & ""

        Przini = cl._sqlScalar_dec(strSQL)

        Return Przini

    End Function
    ''' <summary>
    ''' Funzione che aggiorna in ARTICOLI sia il nome che l'id 
    ''' dell'ultimo fornitore al momento di qualsiasi caricomerce o 
    ''' reso di servizio ecc.
    ''' </summary>
    Public Sub SQL_AggiornaUltimoFornitoreInTabArticoli(intIDArt As Integer, intIDUltimofornitore As Integer, strNomeUltimoFornitore As String)
        ' Overwrites the article's last-supplier ID and name; the name is quote-doubled before
        ' being embedded.
        Dim strSQL As String
        strSQL = "UPDATE ARTICOLI SET [IDAnagraficaFornitore]= " & intIDUltimofornitore & "," _
                        & "[UltimoFornitore] = '" & Apici(strNomeUltimoFornitore) & "'" _
                        & " WHERE IDArticolo = " & intIDArt & ""

        cl._sql_comando(strSQL, "")

    End Sub


    ''' <summary>
    ''' FUNZIONE PER AGGIORNARE LA GIACENZA
    ''' IN TABELLA ARTICOLI PER UN ARTICOLO
    ''' </summary>
    Public Sub SQL_AggiornaGiacenzaInTabArticoli(intIDArt As Integer)
        ' Sets QtàDisponibile to total loads minus total unloads; for example, loads of 10 and 5
        ' with an unload of 4 give 11. It then makes one more call with the same article ID. An
        ' article with no movements gets NULL, since SUM over no rows is NULL;
        ' SQL_AggiornaDoveGiacenzaENUlla turns such values into 0.
        Dim strSQLGiac As String

        strSQLGiac = "UPDATE ARTICOLI SET [QtàDisponibile] = " _
            & "(SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & ")- " _
            & "(SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & ") " _
            & " WHERE IDArticolo = " & intIDArt & ""
        cl._sql_comando(strSQLGiac, "")
        ReimpStatoSincrPrestaShop(intIDArt)
        Return
    End Sub

    ''' <summary>
    ''' FUNZIONE PER AGGIORNARE IL COSTO MEDIO
    ''' IN TABELLA ARTICOLI PER UN ARTICOLO
    ''' </summary>
    Public Sub SQL_AggiornaCostoMedioInTabArticoli(intIDArt As Integer)
        ' CostoMedio is the plain average of PrezzoUnitario over load movements (Caricato <> 0),
        ' not weighted by quantity: 10 units at 2 and 1 unit at 4 give 3. With no loads the
        ' average is NULL.
        Dim strSQLGiac As String

        strSQLGiac = "UPDATE ARTICOLI" _
            & " SET [CostoMedio] = (SELECT AVG(PrezzoUnitario) AS przAcqMedio" _
            & " FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & " AND Caricato <> 0" _
            & ") " _
            & " WHERE IDArticolo = " & intIDArt & ""

        cl._sql_comando(strSQLGiac, "")
    End Sub


    ''' <summary>
    ''' Funzione per aggiornare la giacenza disponibile su ARTICOLI
    ''' 'dove giacenza è NULLA
    ''' </summary>
    Public Sub SQL_AggiornaDoveGiacenzaENUlla()
        ' Replaces NULL stock with 0 on every article, covering articles whose recomputed stock
        ' came out NULL because they have no movements.
        Dim strSQLGiac As String

        strSQLGiac = "UPDATE ARTICOLI SET [QtàDisponibile] = 0" _
            & "  WHERE QtàDisponibile IS NULL "
        cl._sql_comando(strSQLGiac, "")
        Return
    End Sub
    ''' <summary>
    ''' FUNZIONE PER AGGIORNARE LA GIACENZA E IL COSTO MEDIO
    ''' IN TABELLA ARTICOLI PER TUTTI GLI ARTICOLI
    ''' </summary>
    Public Sub SQL_AggiornaGiacenzaECostoMedio()
        ' Recomputes CostoMedio and QtàDisponibile for every article in one UPDATE, with
        ' subqueries correlated on ARTICOLI.IDArticolo. The rules are those of the per-article
        ' versions. Errors show a message box.
        Try
            Dim strSQLGiac As String
            strSQLGiac = "UPDATE ARTICOLI SET [CostoMedio] = (SELECT AVG(PrezzoUnitario) AS przAcqMedio" _
                         & " FROM MovimentazioneArticoli WHERE IDArticolo = ARTICOLI.IDArticolo AND Caricato <> 0) " _
                         & ",[QtàDisponibile] = (SELECT SUM(Caricato) AS SommaCarico" _
                                & " FROM MovimentazioneArticoli WHERE IDArticolo = ARTICOLI.IDArticolo)- " _
                                & "(SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli " _
                                & "WHERE IDArticolo = ARTICOLI.IDArticolo) "

            cl._sql_comando(strSQLGiac, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Recomputes stock for every article in one UPDATE, using the same loads-minus-unloads rule
    ''' and NULL outcome as SQL_AggiornaGiacenzaInTabArticoli.
    ''' </summary>
    Public Sub SQL_AggiornaGiacenzaTotale()
        Dim strSQLGiac As String
        Try
            strSQLGiac = "UPDATE ARTICOLI SET [QtàDisponibile] = " _
                        & "(SELECT SUM(Caricato) AS SommaCarico FROM MovimentazioneArticoli WHERE IDArticolo = ARTICOLI.IDArticolo)- " _
                        & "(SELECT SUM(Scaricato) AS SommaScarico FROM MovimentazioneArticoli WHERE IDArticolo = ARTICOLI.IDArticolo) "
            cl._sql_comando(strSQLGiac, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' METODO PER AVERE LA SOMMA DELLE QTà INCLUSE ANCHE NEL DOCUMENTO STESSO
    ''' </summary>
    Public Sub AggiornaQTAImpegnata(listIDArt As ArrayList)
        ' For each article ID in listIDArt, sums QtaDaConsegnare over detail lines with
        ' IDTipoDocumento 5 and stores the total in QtàImpegnata. GROUP BY plus HAVING narrows the
        ' result to the single group of that article and type. The number is rendered with CStr
        ' and commas become dots (3,5 gives 3.5) so it can be embedded as a numeric literal. The
        ' Try encloses the whole loop, so the first failing article stops the rest.
        Dim strComSQL As String
        Dim intIDArt As Integer
        Try
            ' AL SALVA DOC
            For Each intIDArt In listIDArt
                Dim strQtaImpegnata As String
                Dim strSQLQtaImpegnata As String

                strSQLQtaImpegnata = "SELECT SUM(QtaDaConsegnare) AS [Qtàimpegnata] FROM  TabDocumenti_Dettaglio GROUP BY IDTipoDocumento, IDTipoDocumento, IDarticolo HAVING (IDArticolo = " & intIDArt & ") AND (IDTipoDocumento = 5) "

                strQtaImpegnata = CStr(CDec(cl._sqlScalar_dbl(strSQLQtaImpegnata)))
                strQtaImpegnata = strQtaImpegnata.Replace(",", ".")

                strComSQL = "UPDATE ARTICOLI SET [QtàImpegnata] = " & strQtaImpegnata & " WHERE IDArticolo = " & intIDArt & ""
                cl.UpdateQuery(strComSQL, Nothing)
            Next

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes one article's stock in .NET. The loop runs once per ARTICOLI row with that ID, so
    ''' nothing is written when the article does not exist. CommandBehavior.CloseConnection ties the
    ''' connection's lifetime to the reader.
    ''' </summary>
    Sub SQL_AggiornaGiacenzaPerIDArticolo(intIDArt As Integer)
        Dim rs As SqlDataReader
        Dim strSQLID As String
        Dim strsCar As Decimal
        Dim strsScar As Decimal
        Dim strGiacenza As String
        Dim strComSQL As String

        Try
            strSQLID = "SELECT * FROM ARTICOLI WHERE IDArticolo = " & intIDArt & ""

            rs = cl._command_for_SqlDataReader(strSQLID, Nothing, Nothing, 0).ExecuteReader(System.Data.CommandBehavior.CloseConnection)
            While rs.Read()
                strsCar = cl._sqlScalar_dbl("SELECT SUM(Caricato) " _
                                        & "AS SommaCarico FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")

                strsScar = cl._sqlScalar_dbl("SELECT SUM(Scaricato) AS " _
                                         & "SommaScarico FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")

                ' The difference is computed in Decimal; for example, 12 loaded minus 4,5 unloaded
                ' gives 7,5, written as 7.5 after the replacement.
                strGiacenza = CStr(strsCar - strsScar)
                strGiacenza = strGiacenza.Replace(",", ".")

                strComSQL = "UPDATE ARTICOLI SET [QtàDisponibile] = " & strGiacenza & " WHERE IDArticolo = " & intIDArt & ""
                cl.UpdateQuery(strComSQL, Nothing)
            End While

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Applies the same average-cost rule as SQL_AggiornaCostoMedioInTabArticoli, computed per
    ''' article in .NET and written with a dot as the decimal separator. With _Serv_Backup_Active,
    ''' an article whose colBACK flag is set has its average read through clUSB instead of cl, but
    ''' the UPDATE always goes through cl.
    ''' </summary>
    Public Sub SQL_AggiornaCostoMedioArticolo(listIDArt As ArrayList, Optional _Serv_Backup_Active As Boolean = False)
        Dim intIDArt As Integer
        Dim strCostoM As Decimal
        Dim strCostoMedio As String


        If _Serv_Backup_Active = False Then
            For Each intIDArt In listIDArt
                strCostoM = cl._sqlScalar_dbl("SELECT AVG(PrezzoUnitario) AS przAcqMedio FROM MovimentazioneArticoli WHERE " _
                     & "IDArticolo = " & intIDArt & " AND Caricato <> 0 ")
                strCostoMedio = CStr(strCostoM)
                strCostoMedio = strCostoMedio.Replace(",", ".")
                cl.UpdateQuery("UPDATE ARTICOLI SET [CostoMedio] = " & strCostoMedio & " WHERE IDArticolo = " & intIDArt & "", Nothing)
            Next

        Else
            For Each intIDArt In listIDArt
                ' colBACK is always read through cl, whichever object then supplies the average.
                If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo = " & intIDArt & "") = False Then
                    strCostoM = cl._sqlScalar_dbl("SELECT AVG(PrezzoUnitario) AS przAcqMedio FROM MovimentazioneArticoli WHERE " _
                    & "IDArticolo = " & intIDArt & " AND Caricato <> 0 ")
                Else
                    strCostoM = clUSB._sqlScalar_dbl("SELECT AVG(PrezzoUnitario) AS przAcqMedio FROM MovimentazioneArticoli WHERE " _
                    & "IDArticolo = " & intIDArt & " AND Caricato <> 0 ")

                End If

                strCostoMedio = CStr(strCostoM)
                strCostoMedio = strCostoMedio.Replace(",", ".")
                cl.UpdateQuery("UPDATE ARTICOLI SET [CostoMedio] = " & strCostoMedio & " WHERE IDArticolo = " & intIDArt & "", Nothing)
            Next

        End If

    End Sub


    ''' <summary>
    ''' Applies the stock rule of SQL_AggiornaGiacenzaPerIDArticolo to a list of IDs. It uses the
    ''' same colBACK-based choice between cl and clUSB for reading the sums as
    ''' SQL_AggiornaCostoMedioArticolo, and always writes through cl.
    ''' </summary>
    Public Sub SQL_AggiornaGiacenzaArticolo(listIDArt As ArrayList, Optional _Serv_Backup_Active As Boolean = False)
        Dim intIDArt As Integer
        Dim strsCar As Decimal
        Dim strsScar As Decimal
        Dim strGiacenza As String

        If _Serv_Backup_Active = False Then
            For Each intIDArt In listIDArt
                strsCar = cl._sqlScalar_dbl("SELECT SUM(Caricato) AS SommaCarico " _
                                            & "FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")

                strsScar = cl._sqlScalar_dbl("SELECT SUM(Scaricato) AS SommaScarico " _
                                               & "FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")

                strGiacenza = CStr(strsCar - strsScar)
                strGiacenza = strGiacenza.Replace(",", ".")
                cl.UpdateQuery("UPDATE ARTICOLI SET [QtàDisponibile] = " & strGiacenza & " WHERE IDArticolo = " & intIDArt & "", Nothing)
            Next

        Else
            For Each intIDArt In listIDArt
                If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo = " & intIDArt & "") = False Then
                    strsCar = cl._sqlScalar_dbl("SELECT SUM(Caricato) AS SommaCarico " _
                                             & "FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")

                    strsScar = cl._sqlScalar_dbl("SELECT SUM(Scaricato) AS SommaScarico " _
                                                   & "FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")
                Else
                    strsCar = clUSB._sqlScalar_dbl("SELECT SUM(Caricato) AS SommaCarico " _
                                            & "FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")

                    strsScar = clUSB._sqlScalar_dbl("SELECT SUM(Scaricato) AS SommaScarico " _
                                                    & "FROM MovimentazioneArticoli WHERE IDArticolo = " & intIDArt & "")

                End If
                strGiacenza = CStr(strsCar - strsScar)
                strGiacenza = strGiacenza.Replace(",", ".")
                cl.UpdateQuery("UPDATE ARTICOLI SET [QtàDisponibile] = " & strGiacenza & " WHERE IDArticolo = " & intIDArt & "", Nothing)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Clamps negative stock to 0 on every article, but only when SQL_ConsentiMovSottoscorta
    ''' returns False. When it returns True, negative quantities are left unchanged.
    ''' </summary>
    Public Sub SQL_AggiornaaZeroArticoliConQtaNegativa()
        Dim strComSQL As String
        Dim bitgestisciSottoscorta As Boolean
        Try
            bitgestisciSottoscorta = SQL_ConsentiMovSottoscorta()
            If bitgestisciSottoscorta = False Then
                strComSQL = "UPDATE ARTICOLI SET [QtàDisponibile] = '0' WHERE QtàDisponibile < 0 "
                cl._sql_comando(strComSQL, "")
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Copies each component's current PrezzoFornitore and IDCodiceIva from ARTICOLI into its
    ''' ARTICOLI_PROD rows, skipping IDArtProd 0. The assembled-cost functions below read those
    ''' copied prices.
    ''' </summary>
    Public Sub SQL_AggiornaTuttiIPrezziComponenti()
        Dim strComSQL As String
        Try
            strComSQL = "UPDATE ARTICOLI_PROD SET [PrezzoFornitore] = " _
                  & "(SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = ARTICOLI_PROD.IDArtProd)" _
                               & " ,[IDCodiceIva] = (SELECT IDCodiceIva FROM ARTICOLI WHERE IDArticolo = ARTICOLI_PROD.IDArtProd) " _
                  & " WHERE ARTICOLI_PROD.IDArtProd <> 0 "
            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Sets the supplier price of the current company's assembled articles to the sum of component
    ''' price times quantity in ARTICOLI_PROD: 2 × 3.00 + 1 × 4.50 = 10.50. An empty ID updates
    ''' every assembled article. The Boolean concatenates as "True", which SQL Server converts to
    ''' bit 1. It reads ARTICOLI_PROD.PrezzoFornitore, so run SQL_AggiornaTuttiIPrezziComponenti
    ''' first when component prices have changed. An assembled article with no components gets NULL.
    ''' </summary>
    Public Sub SQL_AggiornaCostoFinaleProdAssembl(strIntIDArticolo As String)
        Dim intIDArticolo As Integer
        Dim strComSQL As String
        Try
            Dim sb As New StringBuilder
            Dim bitAssembl As Boolean = True
            If Not strIntIDArticolo = Nothing Then
                intIDArticolo = Convert.ToInt32(strIntIDArticolo)
                sb.Append(" AND IDArticolo = " & intIDArticolo & "")
            End If
            strComSQL = "UPDATE ARTICOLI SET [PrezzoFornitore] = " _
                  & "(SELECT SUM(PrezzoFornitore * Quantità) AS SommaPrz " _
                  & "FROM ARTICOLI_PROD WHERE ARTICOLI_PROD.IDArticolo = ARTICOLI.IDArticolo) " _
                  & " WHERE IDAzienda = " & intIDAziendaCorrente & " AND Assemblato = '" & bitAssembl & "'" & sb.ToString.Substring(0)


            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Derives PrezzoFornitoreIvato of assembled articles from PrezzoFornitore and AliquotaIva:
    ''' 10.50 at 22 gives 12.81. Run it after SQL_AggiornaCostoFinaleProdAssembl so it uses the
    ''' newly summed cost.
    ''' </summary>
    Public Sub SQL_AggiornaCostoIvatoFinaleProdAssembl(strIntIDArticolo As String)
        Dim intIDArticolo As Integer
        Dim strComSQL As String
        Try
            Dim sb As New StringBuilder
            Dim bitAssembl As Boolean = True

            If Not strIntIDArticolo = Nothing Then
                intIDArticolo = Convert.ToInt32(strIntIDArticolo)
                sb.Append(" AND IDArticolo = " & intIDArticolo & "")
            End If
            strComSQL = "UPDATE ARTICOLI SET PrezzoFornitoreIvato = [PrezzoFornitore] + (([PrezzoFornitore]* [AliquotaIva]) /100)" _
                        & " WHERE IDAzienda = " & intIDAziendaCorrente & " AND Assemblato = '" & bitAssembl & "'" & sb.ToString.Substring(0)

            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub
    ''' <summary>
    '''FUNZIONE PER AGGIORNARE I PREZZI IN TABELLA LISTINI FINALE OVVERO CON TUTTI I CALCOLI EFFETTUATI 
    ''' </summary>
    Public Sub SQL_AggiornaListiniPrezzi(strIntIDArticolo As String)

        ' Rebuilds list prices for rows with PrzBaseSelezionato set, optionally for one article,
        ' in four UPDATEs that share one WHERE. First the article's supplier cost is copied into
        ' Prezzo; then markup and a fixed amount are added; then PrezzoIvato is derived; finally
        ' three successive discounts are applied to Prezzo. Each step reads the Prezzo left by the
        ' previous one, so the order is fixed and every run must start from the copy. Example:
        ' cost 100, markup 30, fixed 5 gives 135; VAT 22 gives PrezzoIvato 164.70; discounts 10
        ' then 5 give 121.50, then 115.425.
        Dim strIDarticolo As Integer
        Dim bitPrezzoBaseSelez As Boolean = True
        Dim sb As New StringBuilder

        If bitPrezzoBaseSelez = True Then
            ' The WHERE is created here, and every step appends sb unchanged, so all four
            ' statements touch the same rows.
            sb.Append(" WHERE PrzBaseSelezionato = '" & bitPrezzoBaseSelez & "'")
        End If
        If Not strIntIDArticolo = Nothing Then
            strIDarticolo = Convert.ToInt32(strIntIDArticolo)
            sb.Append(" AND IDArticolo = " & strIDarticolo & "")
        End If
        sb.ToString.Substring(0)
        SQL_ListiniAggiornaPrzdaARTICOLI(sb)
        SQL_ListiniAggiorna_Prezzi(sb)
        SQL_ListiniAggiorna_PrezziIvati(sb)
        SQL_ListiniCalcolaPrzScontato(sb)
    End Sub
    ''' <summary>
    ''' Step one: Prezzo takes the current PrezzoFornitore of the matching article, discarding
    ''' earlier markups and discounts. A list row whose article is missing from ARTICOLI gets NULL.
    ''' </summary>
    Public Sub SQL_ListiniAggiornaPrzdaARTICOLI(sb As StringBuilder)
        Try
            Dim strComSQL As String
            strComSQL = "UPDATE TabListiniPrezzi " _
                         & "SET Prezzo = (SELECT PrezzoFornitore " _
                           & "FROM ARTICOLI WHERE IDArticolo = TabListiniPrezzi.IDArticolo) " & sb.ToString.Substring(0)

            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Step two: Prezzo becomes Prezzo + Prezzo × percRicarico / 100 + ImportoFisso, so 100 with
    ''' 30% and 5 becomes 135. Running this step again without step one would apply the markup
    ''' twice.
    ''' </summary>
    Public Sub SQL_ListiniAggiorna_Prezzi(sb As StringBuilder)
        Try
            Dim strComSQL As String
            strComSQL = "UPDATE TabListiniPrezzi " _
                        & "SET Prezzo = ([Prezzo] + ([Prezzo] * percRicarico)/ 100) + [ImportoFisso] " & sb.ToString.Substring(0)

            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Step three: PrezzoIvato is derived from the marked-up Prezzo and AliquotaIva (135 at 22%
    ''' gives 164.70). It runs before the discounts, so PrezzoIvato stays on the undiscounted price.
    ''' </summary>
    Public Sub SQL_ListiniAggiorna_PrezziIvati(sb As StringBuilder)

        Try
            Dim strComSQL As String
            strComSQL = "UPDATE TabListiniPrezzi " _
                        & "SET PrezzoIvato = [Prezzo] + (([Prezzo]* AliquotaIva) /100)" & sb.ToString.Substring(0)

            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Applies sconto1, sconto2 and sconto3 in that order, each on the already discounted price, so
    ''' 10% then 5% remove 14.5% overall rather than 15%.
    ''' </summary>
    Public Sub SQL_ListiniCalcolaPrzScontato(sb As StringBuilder)
        SQL_CalcoloPrzScontato1(sb)
        SQL_CalcoloPrzScontato2(sb)
        SQL_CalcoloPrzScontato3(sb)
    End Sub

    ''' <summary>
    ''' Discount one; a 0 percentage leaves Prezzo unchanged, and a NULL percentage makes Prezzo
    ''' NULL.
    ''' </summary>
    Public Sub SQL_CalcoloPrzScontato1(sb As StringBuilder)
        Try
            Dim strComSQL As String
            strComSQL = "UPDATE TabListiniPrezzi " _
                       & "SET Prezzo = Prezzo - ((Prezzo * sconto1) / 100)" & sb.ToString.Substring(0)

            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Discount two, applied to the price already reduced by discount one.
    ''' </summary>
    Public Sub SQL_CalcoloPrzScontato2(sb As StringBuilder)
        Try
            Dim strComSQL As String
            strComSQL = "UPDATE TabListiniPrezzi " _
                       & "SET Prezzo = Prezzo - ((Prezzo * sconto2) / 100)" & sb.ToString.Substring(0)
            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Discount three, the last reduction in the chain.
    ''' </summary>
    Public Sub SQL_CalcoloPrzScontato3(sb As StringBuilder)
        Try
            Dim strComSQL As String
            strComSQL = "UPDATE TabListiniPrezzi " _
                       & "SET Prezzo = Prezzo - ((Prezzo * sconto3) / 100)" & sb.ToString.Substring(0)
            cl._sql_comando(strComSQL, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can be placed inside a quoted T-SQL literal: D'Amico
    ''' becomes D''Amico. Nothing and empty both give "", so a Nothing value ends up as ''.
    ''' </summary>
    Public Function Apici(stringa As String) As String
        If String.IsNullOrEmpty(stringa) Then
            Return ""
        Else
            Return stringa.Replace("'", "''")
        End If
    End Function

    ''' <summary>
    ''' Returns the highest ANAGRAFICA ID for a contact type. On an exception a message is shown and
    ''' 0 is returned.
    ''' </summary>
    Public Function SQL_UltimoIDAnagrafica(intIDTipoCOntatto As Integer) As Integer
        Dim strSQL As String
        Dim intID As Integer
        Try
            strSQL = "SELECT MAX(IDAnagrafica) AS UltimoID FROM ANAGRAFICA WHERE TipoContatto = " _
                    & "" & intIDTipoCOntatto & ""

            intID = cl._sqlScalar_int(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try

        Return intID
    End Function

    ''' <summary>
    ''' Funzione che verifica l'esistenza di un
    ''' codice in Anagrafica
    ''' </summary>
    Public Function SQL_VerEsistenzaCodAnagrafica(strCodice As String, intTipoContatto As Integer _
                                                  , strIDAnagrafica As String) As Boolean
        ' Returns True when another ANAGRAFICA row of the same contact type already uses the code.
        ' Passing the record's own ID as strIDAnagrafica excludes it, so saving an edit does not
        ' collide with itself. An empty code returns False without querying, and exceptions show a
        ' message and return False.
        Dim strSQL As String
        Dim intIDAnagrafica As Integer
        Try
            Dim sb As New StringBuilder

            Dim conta As Integer = 0
            If VerificaLunghezzaNulla.Len2(strCodice) = 0 Or strCodice = Nothing Then
                Return False
            End If

            If Not strIDAnagrafica = Nothing Then
                intIDAnagrafica = Convert.ToInt32(strIDAnagrafica)
                sb.Append(" AND IDAnagrafica <> " & intIDAnagrafica & "")
            End If

            strSQL = " SELECT COUNT(*) AS Codice FROM  ANAGRAFICA" _
                                & " WHERE Codice = '" & Trim(Apici(strCodice)) & "'" _
                                & " AND TipoContatto = " & intTipoContatto & "" _
                                & sb.ToString.Substring(0) & ""

            conta = cl._sqlScalar_int(strSQL, Nothing)
            If conta = 0 Then
                Return False
            ElseIf conta > 0 Then
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Funzione che conta i record 
    ''' in Tabella Documenti ignorando il campo Numerazione
    ''' </summary>
    Public Function SQL_ContarecordInTabDoc(intAnnoDoc As Integer, strNumSec As String, intIDTipoDoc As Integer) As Integer
        ' Counts documents of a year and type by NumSec suffix. An empty strNumSec matches only
        ' NULL NumSec; otherwise LIKE '%x' matches any value ending in x, so "B" matches both "B"
        ' and "/B". The year comes from the AnnoDocumento column, whereas SQL_NuovoNumeroDoc takes
        ' it from DataDocumento.
        Dim strSQL As String
        Dim intContaRecord As Integer
        Try
            If VerificaLunghezzaNulla.Len2(strNumSec) = 0 Or strNumSec Is Nothing Then
                strSQL = "SELECT COUNT(*) AS ContaRecord FROM  TabDocumenti" _
                & " WHERE AnnoDocumento = " & intAnnoDoc _
                & " AND TipoDocumento = " & intIDTipoDoc _
                & " AND NumSec IS NULL"
            Else
                strSQL = "SELECT COUNT(*) AS ContaRecord FROM  TabDocumenti" _
                & " WHERE AnnoDocumento = " & intAnnoDoc _
                & " AND TipoDocumento = " & intIDTipoDoc _
                & " AND NumSec LIKE '%" & Apici(strNumSec) & "'"
            End If

            intContaRecord = cl._sqlScalar_int(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
        Return intContaRecord

    End Function

    ''' <summary>
    ''' Returns the IDModPagamento marked Predefinito, or 0 after a message on error.
    ''' </summary>
    Public Function SQL_intIDModPagPredefiniti() As Integer
        Dim IDMod As Integer
        Try
            Dim strSQL As String
            strSQL = "SELECT IDModPagamento FROM TabModalitaPagamento WHERE Predefinito = 1"
            IDMod = cl._sqlScalar_int(strSQL, Nothing)
            Return IDMod
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' funzione che verifica l'esistenza 
    ''' del codice nella tabella articoli
    ''' </summary>
    Public Function SQL_VerEsistenzaCodArt(strCodArt As String, strIDArticolo As String) As Boolean
        ' Returns True when the code exists as CodiceArticolo, or else as CodiceArtSostituito, on
        ' an article other than strIDArticolo. An empty code returns False. On an exception a
        ' message is shown and the function falls through to False.
        Dim strSQL As String
        Dim intIDArticolo As Integer
        Try
            Dim sb As New StringBuilder
            If VerificaLunghezzaNulla.Len2(strCodArt) = 0 Or strCodArt = Nothing Then
                Return False
            End If

            If Not strIDArticolo = Nothing Then
                intIDArticolo = Convert.ToInt32(strIDArticolo)
                sb.Append(" AND IDArticolo <> " & intIDArticolo & "")
            End If
            Dim intContaRecord As Integer
            strSQL = "SELECT COUNT (*) " _
                                & "FROM ARTICOLI " _
                                & "WHERE CodiceArticolo = '" & Trim(Apici(strCodArt)) & "'" _
                                & "" & sb.ToString.Substring(0) & ""
            intContaRecord = cl._sqlScalar_int(strSQL, Nothing)
            ' The substituted-code check runs only when no current code matched, so one hit in
            ' either column is enough.
            If intContaRecord = 0 Then
                strSQL = "SELECT COUNT (*) " _
                              & "FROM ARTICOLI " _
                              & "WHERE CodiceArtSostituito = '" & Trim(Apici(strCodArt)) & "'" _
                              & "" & sb.ToString.Substring(0) & ""
                intContaRecord = cl._sqlScalar_int(strSQL, Nothing)
                If intContaRecord > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' funzione che verifica l'esistenza 
    ''' del codice nella tabella articoli che INIZIA PER
    ''' </summary>
    ''' <returns></returns>
    Public Function SQL_VerEsistenzaCodArtCheIniziaPer(strCodArt As String) As Boolean
        ' Runs a prefix search with LIKE 'x%' on its own connection, which Finally always
        ' disposes. An empty code skips the query, and exceptions are swallowed; both paths end
        ' without a Return and give False.
        Dim strSQL As String
        Dim cmd As SqlCommand

        Dim contaRecord As Integer
        If Not (VerificaLunghezzaNulla.Len2(strCodArt) = 0 Or strCodArt = Nothing) Then
            strSQL = " SELECT COUNT(*) FROM  ARTICOLI WHERE CodiceArticolo LIKE '" & Trim(Apici(strCodArt)) & "%'"

            Dim m_SqlConnection As New SqlConnection(DB_connessione.GetConnectionString)
            Try
                cmd = New SqlCommand(strSQL, m_SqlConnection)
                m_SqlConnection.Open()

                contaRecord = Convert.ToInt32(cmd.ExecuteScalar())
                If contaRecord = 0 Then
                    Return False
                Else
                    Return True
                End If

            Catch ex As Exception

            Finally
                If Not (m_SqlConnection Is Nothing) Then
                    m_SqlConnection.Dispose()
                End If
            End Try
        End If


    End Function

    ''' <summary>
    ''' data dell'ultimo acquisto del fornitore
    ''' </summary>
    Public Function SQL_UltimaDataFattArticoloAcquistato(intiIDAnagraficaForn As Integer, intidArticolo As Integer) As Date
        ' Returns the latest supplier-invoice date for a supplier and article in
        ' MovimentazioneArticoli. Errors are swallowed and leave Date's default value.
        Dim strSQL As String
        Dim UltimaDataFatt As Date
        strSQL = "SELECT  MAX(DataFattFornitore) AS DataFattura FROM " & " " _
                                    & " MovimentazioneArticoli " _
                                    & "WHERE (IDAnagrafica = " & intiIDAnagraficaForn & ")" _
                                    & " AND (IDArticolo = " & intidArticolo & ") "

        Try
            UltimaDataFatt = cl.sqlScalar_date(strSQL)
        Catch ex As Exception

        End Try

        Return UltimaDataFatt
    End Function


    ''' <summary>
    ''' numero fattura all'ultimo acquisto del fornitore
    ''' </summary>
    Public Function SQL_UltimoNumFattArticoloFOrnitore(intiIDAnagraficaForn As Integer, intidArticolo As Integer, UltimaDataFatt As Date)
        ' Returns the highest NumFattFornitore recorded for that supplier, article and invoice
        ' date. The function has no declared type, so the value from cl.sqlScalar_str is returned
        ' as Object.
        Dim strSQL As String
        Dim NumFatt

        strSQL = "SELECT MAX(NumFattFornitore) AS NumFattFornitore FROM " & " " _
                                    & " MovimentazioneArticoli " _
                                    & "WHERE (IDAnagrafica = " & intiIDAnagraficaForn & ")" _
                                    & " AND (IDArticolo = " & intidArticolo & ") " _
                                    & "AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "' ) "
        Try
            NumFatt = cl.sqlScalar_str(strSQL)

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return NumFatt
    End Function

    ''' <summary>
    ''' Finds the supplier's last purchase of the article in two steps: the latest invoice date,
    ''' then the highest invoice number on that date. It returns every movement row of that invoice,
    ''' which carry price and discounts. Because the number lookup is restricted to the date found
    ''' first, the pair identifies one invoice.
    ''' </summary>
    Public Function DS_Prz_e_Sconti_UltimoCaricoFornitore(intiIDAnagraficaForn As Integer, intidArticolo As Integer) As DataSet
        Dim strSQLSCarfor As String
        Dim UltimaDataFatt As Date
        Dim strNumFatt As String

        UltimaDataFatt = SQL_UltimaDataFattArticoloAcquistato(intiIDAnagraficaForn, intidArticolo)
        ' Trim removes padding from the invoice number before it is quote-doubled and compared
        ' exactly.
        strNumFatt = Trim(SQL_UltimoNumFattArticoloFOrnitore(intiIDAnagraficaForn, intidArticolo, UltimaDataFatt))

        strSQLSCarfor = "SELECT *" _
                        & " FROM MovimentazioneArticoli" _
                        & " WHERE (IDAnagrafica = " & intiIDAnagraficaForn & ")" _
                        & " AND (IDArticolo = " & intidArticolo & ") " _
                        & "AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') " _
                        & "AND (NumFattFornitore = '" & Apici(strNumFatt) & "')"
        Return cl._DataSet(strSQLSCarfor, "MovimentazioneArticoli")

    End Function

    ''' <summary>
    ''' Uses the same two-step invoice lookup as DS_Prz_e_Sconti_UltimoCaricoFornitore and reads
    ''' PrzUnitarioIvato from that invoice's movement.
    ''' </summary>
    Public Function SQL_UltimoPrezzoFornitoreIvato(intiIDAnagraficaForn As Integer, intidArticolo As Integer) As Decimal
        Dim strSQLPrezzo As String
        Dim PrzAcq As Decimal
        Dim UltimaDataFatt As Date
        Dim strNumFatt As String
        UltimaDataFatt = SQL_UltimaDataFattArticoloAcquistato(intiIDAnagraficaForn, intidArticolo)
        strNumFatt = Trim(SQL_UltimoNumFattArticoloFOrnitore(intiIDAnagraficaForn, intidArticolo, UltimaDataFatt))

        strSQLPrezzo = "SELECT PrzUnitarioIvato " _
                        & " FROM  MovimentazioneArticoli " _
                        & "WHERE (IDAnagrafica = " & intiIDAnagraficaForn & ")" _
                        & " AND (IDArticolo = " & intidArticolo & ") " _
                        & "AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') " _
                        & "AND (NumFattFornitore = '" & Apici(strNumFatt) & "')"

        Try
            PrzAcq = cl._sqlScalar_dec(strSQLPrezzo)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try
        Return PrzAcq
    End Function

    ''' <summary>
    ''' Uses the same two-step invoice lookup and reads the net PrezzoUnitario instead.
    ''' </summary>
    Public Function SQL_UltimoPrezzoFornitore(intiIDAnagraficaForn As Integer, intidArticolo As Integer) As Decimal
        Dim strSQLPrezzo As String
        Dim PrzAcq As Decimal
        Dim UltimaDataFatt As Date
        Dim strNumFatt As String
        UltimaDataFatt = SQL_UltimaDataFattArticoloAcquistato(intiIDAnagraficaForn, intidArticolo)
        strNumFatt = Trim(SQL_UltimoNumFattArticoloFOrnitore(intiIDAnagraficaForn, intidArticolo, UltimaDataFatt))

        strSQLPrezzo = "SELECT PrezzoUnitario " _
                        & " FROM  MovimentazioneArticoli " _
                        & "WHERE (IDAnagrafica = " & intiIDAnagraficaForn & ")" _
                        & " AND (IDArticolo = " & intidArticolo & ") " _
                        & "AND (DataFattFornitore = '" & FormattaDataISO(UltimaDataFatt) & "') " _
                        & "AND (NumFattFornitore = '" & Apici(strNumFatt) & "')"

        Try
            PrzAcq = cl._sqlScalar_dec(strSQLPrezzo)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try
        Return PrzAcq
    End Function

    ''' <summary>
    ''' Returns the agent's Provvigione percentage as a Single.
    ''' </summary>
    Public Function SQL_RicavapercProvvAgente(intID_Agente As Integer) As Single
        Dim strSQL As String
        Dim sngPercProvvType As Single

        strSQL = "SELECT Provvigione FROM ANAGRAFICA WHERE " _
                 & "IDAnagrafica = " & intID_Agente & ""
        sngPercProvvType = cl._sqlScalar_snl(strSQL, Nothing)

        Return sngPercProvvType

    End Function
    ''' <summary>
    ''' DATASET PER LA FUNZIONE DI VERIFICA NON SE
    ''' ESISTE IL PREZZO ASSOCIATO A UN ARTICOLO IN LISTINO MA SE L'ARTICOLO STESSO E'PRESENTE IN QUEL LISTINO
    ''' IL PREZZO ASSOCIATO
    ''' </summary>
    Public Function DSTabListiniPrezzi(intIDListino As Integer, intIDArticolo As Integer) As DataSet
        ' Returns the rows of one article in one price list. Their presence shows whether the
        ' article belongs to the list, independently of the price value.
        Dim strSQLLSPrezzi As String
        Dim sb As New StringBuilder

        strSQLLSPrezzi = "SELECT * FROM TabListiniPrezzi WHERE IDListino = " & intIDListino & "" _
                            & "AND IDArticolo = " & intIDArticolo & " " _
                            & "ORDER BY IDListino"

        Dim dsListPrezzi As New DataSet
        dsListPrezzi = cl._DataSet(strSQLLSPrezzi, "TabListiniPrezzi")
        Return dsListPrezzi

    End Function

    ''' <summary>
    ''' Returns the highest IDMovArticoli of a CARICO movement for the article in the current
    ''' company.
    ''' </summary>
    Public Function SQL_UltimoIDMovArticoli(intIDArticolo As Integer) As Integer
        Dim strSQL As String
        Dim IDMovimento As Integer
        Dim strTipoMov As String = "CARICO"
        strSQL = "SELECT MAX(IDMovArticoli) AS UltimoID FROM MovimentazioneArticoli WHERE " _
                            & "IDAzienda = " & intIDAziendaCorrente & " AND IDArticolo = " & intIDArticolo & "" _
                            & " AND TipoMovimento = '" & strTipoMov & "'"

        Try
            IDMovimento = cl._sqlScalar_int(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
        Return IDMovimento
    End Function

    ''' <summary>
    ''' Fa identificare un nuovo numero documento
    ''' incrementato di 1 rispetto
    ''' all'ultimo inserito in tabella documenti
    ''' </summary>
    ''' <param name="intAnnoDoc"></param>
    ''' <param name="strNumSec"></param>
    ''' <param name="intIDTipoDoc"></param>
    ''' <returns></returns>
    Public Function SQL_NuovoNumeroDoc(intAnnoDoc As Integer, strNumSec As String, intIDTipoDoc As Integer) As Integer
        ' Proposes the next document number for a year, type and section (a NumSec suffix). When
        ' TAB_PARAMETRI's NumerazUgualFatt_NotaCredito is set, types 2 and 12 share one sequence:
        ' last type-2 number 41 and last type-12 number 43 give 44 for either. Otherwise the
        ' type's own maximum plus one is used, and 1 when the maximum reads 0.
        Dim intNuovoNumDoc As Integer

        Dim strSQL As String
        ' The shared-numbering flag is read from TAB_PARAMETRI on every call.
        Dim bitUgualeFattNotCredito As Boolean = cl.sqlScalar_bit("SELECT NumerazUgualFatt_NotaCredito FROM TAB_PARAMETRI")
        If intIDTipoDoc = 12 And bitUgualeFattNotCredito = True Then
            Dim intLastNumDoc As Integer
            Dim intLastNumDocFatt As Integer
            Dim strSQLNotCred As String
            ' Section handling: an empty strNumSec restricts the search to NULL NumSec; otherwise
            ' NumSec must end with the given text.
            If VerificaLunghezzaNulla.Len2(strNumSec) = 0 Or strNumSec Is Nothing Then
                strSQL = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '2') AND (NumSec IS NULL)"
            Else
                strSQL = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '2') AND (NumSec LIKE '%" & Apici(strNumSec) & "')"

            End If

            intLastNumDoc = cl._sqlScalar_int(strSQL, Nothing)
            If VerificaLunghezzaNulla.Len2(strNumSec) = 0 Or strNumSec Is Nothing Then
                strSQLNotCred = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '12') AND (NumSec IS NULL)"
            Else
                strSQLNotCred = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '12') AND (NumSec LIKE '%" & Apici(strNumSec) & "')"

            End If
            intLastNumDocFatt = cl._sqlScalar_int(strSQLNotCred, Nothing)
            ' Math.Max takes the higher of the two last numbers, so neither type reuses a number
            ' the other has already issued that year.
            intNuovoNumDoc = Math.Max(intLastNumDoc, intLastNumDocFatt)
            intNuovoNumDoc += 1
            Return intNuovoNumDoc
        ElseIf intIDTipoDoc = 2 And bitUgualeFattNotCredito = True Then
            Dim intLastNumDoc As Integer
            Dim intLastNumDocFatt As Integer
            Dim strSQLNotCred As String
            If VerificaLunghezzaNulla.Len2(strNumSec) = 0 Or strNumSec Is Nothing Then
                strSQL = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '2') AND (NumSec IS NULL)"
            Else
                strSQL = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '2') AND (NumSec LIKE '%" & Apici(strNumSec) & "')"

            End If

            intLastNumDoc = cl._sqlScalar_int(strSQL, Nothing)
            If VerificaLunghezzaNulla.Len2(strNumSec) = 0 Or strNumSec Is Nothing Then
                strSQLNotCred = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '12') AND (NumSec IS NULL)"
            Else
                strSQLNotCred = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = '12') AND (NumSec LIKE '%" & Apici(strNumSec) & "')"

            End If
            intLastNumDocFatt = cl._sqlScalar_int(strSQLNotCred, Nothing)
            intNuovoNumDoc = Math.Max(intLastNumDoc, intLastNumDocFatt)
            intNuovoNumDoc += 1
            Return intNuovoNumDoc
        Else
            If VerificaLunghezzaNulla.Len2(strNumSec) = 0 Or strNumSec Is Nothing Then
                strSQL = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = " & intIDTipoDoc & "" _
                            & ") AND (NumSec IS NULL)"
            Else
                strSQL = "SELECT MAX(NumeroDocumento) AS LastNumDoc FROM TabDocumenti WHERE DATEPART(YEAR, DataDocumento) = ('" & intAnnoDoc & "') AND (TipoDocumento = " & intIDTipoDoc & "" _
                            & ") AND (NumSec LIKE '%" & Apici(strNumSec) & "')"
            End If

            Try
                Dim intLastNumDoc As Integer = 0
                intLastNumDoc = cl._sqlScalar_int(strSQL, Nothing)
                ' A year with no documents of the type reads as 0 and starts numbering at 1.
                If intLastNumDoc = 0 Then
                    intNuovoNumDoc = 1
                Else
                    intNuovoNumDoc = CInt(intLastNumDoc + 1)

                End If


            Catch ex As Exception
                MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            End Try
            Return intNuovoNumDoc
        End If
    End Function

    ''' <summary>
    ''' Returns the next IDDocumento for the current company as the maximum plus one, or 1 when the
    ''' maximum reads 0.
    ''' </summary>
    Public Function SQL_NuovoID_InTabellaDoc() As Integer
        Dim intNuovoID As Integer
        Dim strSQL As String
        strSQL = "SELECT MAX(IDDocumento) AS LastIDTab FROM TabDocumenti " _
                    & " WHERE (IDAzienda = " & intIDAziendaCorrente & ") AND IDDocumento IS NOT NULL "


        Try
            Dim intlastID As Integer = 0
            intlastID = cl._sqlScalar_int(strSQL, Nothing)
            If intlastID = 0 Then
                intNuovoID = 1
            Else
                intNuovoID = CInt(intlastID + 1)
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return intNuovoID
    End Function


    ''' <summary>
    ''' Funzione che ricava  il nuovo ID max incrementato di 1 rispetto a quello effettuato
    ''' il parametro dovrà essere passato in funzione dalla tabella.
    ''' Questa funzione viene usata per registrare nuovi articoli dal form "registra documenti"
    ''' con il bottone "rapido"
    ''' </summary>
    Public Function SQL_NuovoID_InTabella_(strNomeIndice As String, strNomeTabella As String) As Integer
        ' Generic maximum-plus-one for any table. Both names are written into the SQL as
        ' identifiers, because identifiers cannot be passed as parameters, so they must be valid
        ' column and table names.
        Dim intNuovoID As Integer
        Dim strSQL As String
        strSQL = "SELECT MAX(" & strNomeIndice & ") AS LastIDTab FROM " & strNomeTabella _
                    & " WHERE " & strNomeIndice & " IS NOT NULL"

        Try
            Dim intlastID As Integer = 0
            intlastID = cl._sqlScalar_int(strSQL, Nothing)
            If intlastID = 0 Then
                intNuovoID = 1
            Else
                intNuovoID = CInt(intlastID + 1)
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return intNuovoID
    End Function

    ''' <summary>
    ''' FUNZIONE CHE RICAVA L'ULTIMO ID DOCUMENTO INSERITO DI UN DETERMINTO TIPO 
    ''' PER LA POSTAZIONE ABILITATA AD EMETTERE DOCUMENTI A BANCO 
    ''' </summary>
    Public Function SQL_UltimoIDDocRegistrato(intTipoDocumento As Integer, strPostazione As String) As Integer
        ' Returns the highest IDDocumento of a type for the current company and the given cash
        ' register (IDCassa). A Nothing register goes through Apici and is sent as IDCassa = ''.
        ' TipoDocumento is compared with a quoted number, which SQL Server converts.
        Dim strSQL As String
        Dim intUltimoIDDOc As Integer
        ' BISOGNA DISTINGUERE LA POSTAZIONE XCHE' SE CASSA HA FACOLTA' O MENO DI VENDERE
        Dim sb As New StringBuilder

        If Not strPostazione = Nothing Then
            sb.Append(" AND IDCassa = '" & Apici(strPostazione) & "'")
        End If


        strSQL = "SELECT MAX(IDDocumento) AS UltimoID FROM TabDocumenti " _
                             & "WHERE IDAzienda = " & intIDAziendaCorrente & " " _
                             & "AND TipoDocumento = '" & intTipoDocumento & "' AND IDCassa = '" & Apici(strPostazione) & "'"
        Try
            intUltimoIDDOc = cl._sqlScalar_int(strSQL, Nothing)

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)

        End Try
        Return intUltimoIDDOc
    End Function

    ''' <summary>
    ''' FUNZIONE CHE RICAVA L'ULTIMO ID DOCUMENTO INSERITO DI UN DETERMINTO TIPO 
    ''' PER LA POSTAZIONE ABILITATA AD EMETTERE DOCUMENTI A BANCO 
    ''' </summary>
    Public Function SQL_UltimaVBancoRegistrata(intTipoDocumento As Integer, strIDCassa As String) As Integer
        ' Same statement as SQL_UltimoIDDocRegistrato, with the register passed as strIDCassa.
        Dim strSQL As String
        Dim intUltimoIDDOc As Integer

        strSQL = "SELECT MAX(IDDocumento) AS UltimoID FROM TabDocumenti " _
                            & "WHERE IDAzienda = " & intIDAziendaCorrente & " " _
                            & "AND  TipoDocumento = '" & intTipoDocumento & "' AND IDCassa = '" & Apici(strIDCassa) & "'"
        Try
            intUltimoIDDOc = cl._sqlScalar_int(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try
        Return intUltimoIDDOc
    End Function

    ''' <summary>
    ''' Returns the highest IDRiga among detail rows with the given TipoDocumento.
    ''' </summary>
    Public Function SQL_UltimoIDRigaDettagli(intTipoDocumento As Integer) As Integer
        Dim strSQL As String
        Dim intUltimoID As Integer


        strSQL = "SELECT MAX(IDRiga) AS UltimoID FROM TabDocumenti_Dettaglio " _
                            & "WHERE TipoDocumento = " & intTipoDocumento & ""
        Try
            intUltimoID = cl._sqlScalar_int(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try
        Return intUltimoID

    End Function

    ''' <summary>
    ''' Returns the warehouse ID for an exact, quote-doubled name.
    ''' </summary>
    Public Function SQL_RicavaIDMagazzino(strMagazzino As String) As Integer
        Dim strSQL As String
        Dim intIDMagazz As Integer

        strSQL = "SELECT IDMagazzino FROM TabMagazzini WHERE " _
                        & "Magazzino = '" & Apici(strMagazzino) & "'"

        Try
            intIDMagazz = cl._sqlScalar_int(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return intIDMagazz
    End Function

    ''' <summary>
    ''' Returns the country description for an ISO code; the code is trimmed before quoting.
    ''' </summary>
    Public Function SQL_RicavaStatoDaCodISO(strCodISO As String) As String
        Dim strSQL As String
        Dim strNomeStato As String

        strSQL = "SELECT Descrizione FROM Tab_CodiciISOStati WHERE " _
                    & "CodISO = '" & Apici(Trim(strCodISO)) & "'"
        Try
            strNomeStato = cl.sqlScalar_str(strSQL)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return strNomeStato
    End Function

    ''' <summary>
    ''' Returns the footer-note text for an ID, trimmed.
    ''' </summary>
    Public Function SQL_FiltraInTabNotePieDiPagina(intIDNotePieDiagina As Integer) As String
        Dim strSQLnoteXBanca As String
        Dim strNoteXBanca As String

        strSQLnoteXBanca = "SELECT VociNotePieDiPagina FROM TabNotePieDiPagina " _
                            & "WHERE IDNotePieDiagina = " & intIDNotePieDiagina & ""
        Try
            strNoteXBanca = Trim(cl.sqlScalar_str(strSQLnoteXBanca))

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return strNoteXBanca
    End Function


    ''' <summary>
    ''' Returns the document-note text for an ID, trimmed.
    ''' </summary>
    Public Function SQL_FiltraInTabNoteDocumento(intIDNoteDoc As Integer) As String
        Dim strSQLnoteDoc As String
        Dim strNoteDocumento As String

        strSQLnoteDoc = "SELECT NoteDoc FROM TabNoteDocumento " _
                            & "WHERE IDNoteDoc = " & intIDNoteDoc & ""
        Try
            strNoteDocumento = Trim(cl.sqlScalar_str(strSQLnoteDoc))

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return strNoteDocumento
    End Function

    ''' <summary>
    ''' FUNZIONE CHE RITORNA L'ID DEL FORNITORE
    ''' PRESENTE IN TABELLA ARTICOLI
    ''' SULL'ULTIMO FORNITORE
    ''' </summary>
    Public Function SQL_RecuperaIDFornitoreInTabArticoli(intIDArt As Integer) As Integer
        ' Returns the IDAnagraficaFornitore currently stored on the article.
        Dim strSQL As String
        Dim intIDForn As Integer
        strSQL = "SELECT IDAnagraficaFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArt & ""
        Try
            intIDForn = cl._sqlScalar_int(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return intIDForn
    End Function

    ' Funzione che ricava l'aliquota IVA predefinita dalla tabella PARAMETRI
    Public Function SQL_RecuperaIDCodIvaIvaPredef() As Integer
        ' Reads AliquotaPredef from TAB_PARAMETRI; the table is read without a WHERE.
        Dim strSQL As String
        Dim intIVAunoTRe As Integer
        strSQL = "SELECT AliquotaPredef FROM TAB_PARAMETRI "
        Try
            intIVAunoTRe = CInt(CSng(cl._sqlScalar_int(strSQL, Nothing)))
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return intIVAunoTRe
    End Function

    ''' <summary>
    ''' Returns the trimmed CodContropartita of an account type.
    ''' </summary>
    Public Function SQL_RicavaCodContropartita(intIDTipoConto As Integer) As String
        Dim strSQL As String
        Dim strCodContropartita As String

        strSQL = "SELECT CodContropartita FROM Tab_TipoConto WHERE IDTipoConto = " & intIDTipoConto & ""
        Try
            strCodContropartita = Trim(cl.sqlScalar_str(strSQL))
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return strCodContropartita

    End Function


    ''' <summary>
    ''' Returns the SMTP server of the TabServerSMTP row marked Selezionato; the Boolean is embedded
    ''' as 'True'.
    ''' </summary>
    Public Function SQL_ServerSmtpPredef() As String
        Dim bitSmtpSelezionato As Boolean = True
        Dim strSQL As String

        strSQL = "SELECT Smtp FROM TabServerSMTP" _
                    & " WHERE Selezionato = '" & bitSmtpSelezionato & "'"
        Dim strSmtp As String
        Try
            strSmtp = Trim(cl.sqlScalar_str(strSQL))
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try


        Return strSmtp

    End Function

    ''' <summary>
    ''' FUNZIONE PER VERIFICARE L'ESISTENZA DI UNA CATEGORIA
    ''' </summary>
    Public Function SQL_VerifEsistenzaCategoria(strIDCategoria As String) As Boolean
        ' Returns True when a category with that ID exists. An empty ID removes the WHERE, and the
        ' answer becomes whether CATEGORIE has any rows.
        Dim strSQL As String
        Dim intIDcategoria As Integer
        Dim bitEsiste As Boolean
        Dim sb As New StringBuilder

        If Not strIDCategoria = Nothing Then
            intIDcategoria = Convert.ToInt32(strIDCategoria)

            sb.Append(" WHERE IDcategorie = " & intIDcategoria & "")
        End If


        strSQL = " SELECT COUNT(*) FROM CATEGORIE " & sb.ToString.Substring(0) & ""
        Try
            If cl._sqlScalar_int(strSQL, Nothing) = 0 Then
                bitEsiste = False
            Else
                bitEsiste = True
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try


        Return bitEsiste
    End Function

    ''' <summary>
    ''' FUNZIONE CHE AGGIORNA IN ARTICOLI
    ''' IL CAMPO ULTIMO FORNITORE IN BASE AL
    ''' PIU' RECENTE DI TUTTI I FORNITORI
    ''' </summary>
    Public Sub SQl_AggInArticoliUltimoNomeFornitoreDaDataCarico()
        ' For articles whose IDAnagraficaFornitore is 0, sets UltimoFornitore to the supplier name
        ' from the most recent CARICO movement with a nonzero IDAnagrafica, chosen by
        ' MAX(DataOperazione) per group. This must run before
        ' SQl_AggInArticoliIDUltimoNomeFornitoreDaDataCarico: that method fills
        ' IDAnagraficaFornitore, after which these rows no longer match = 0. Articles without such
        ' a movement get NULL.
        Dim strSQL As String
        Try
            strSQL = "UPDATE ARTICOLI SET [UltimoFornitore] = " _
                        & "(SELECT TOP (1) RagSociale_DescNominativo " _
                        & "FROM  MovimentazioneArticoli GROUP BY RagSociale_DescNominativo, IDAnagrafica, IDArticolo, TipoMovimento " _
                      & "HAVING (IDArticolo = ARTICOLI.IDArticolo) " _
                                & "AND (IDAnagrafica <> 0) " _
                                & "AND (TipoMovimento = N'CARICO') ORDER BY MAX(DataOperazione) DESC)" _
                        & " WHERE ARTICOLI.IDAnagraficaFornitore = 0 "

            cl.UpdateQuery(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' FUNZIONE CHE AGGIORNA IN ARTICOLI
    ''' L'IDANAGRAFICA DELL'ULTIMO FORNITORE IN BASE AL
    ''' PIU' RECENTE DI TUTTI I FORNITORI
    ''' </summary>
    Public Sub SQl_AggInArticoliIDUltimoNomeFornitoreDaDataCarico()
        ' Companion of the name update: the same subquery returns IDAnagrafica instead of the
        ' name, with the same filter on IDAnagraficaFornitore = 0.
        Dim strSQL As String
        Try
            strSQL = "UPDATE ARTICOLI SET [IDAnagraficaFornitore] = " _
                  & "(SELECT TOP (1) IDAnagrafica " _
                  & "FROM  MovimentazioneArticoli GROUP BY RagSociale_DescNominativo, IDAnagrafica, IDArticolo, TipoMovimento " _
                  & "HAVING (IDArticolo = ARTICOLI.IDArticolo) " _
                            & "AND (IDAnagrafica <> 0) " _
                            & "AND (TipoMovimento = N'CARICO') ORDER BY MAX(DataOperazione) DESC)" _
                  & " WHERE ARTICOLI.IDAnagraficaFornitore = 0 "
            cl.UpdateQuery(strSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Metodo che verifica l'esistenza di una partita Iva 
    ''' escludendo un ID Anagrafica
    ''' </summary>
    ''' <param name="strPiva"></param>
    ''' <returns></returns>
    Public Function SQL_VerEsistenzaPiva(strPiva As String, strIDAnagrafica As String) As Boolean
        ' Returns True when another contact has the same VAT number; strIDAnagrafica excludes the
        ' record being edited. An empty input or a failure returns False.
        Dim strSQL As String
        Dim intIDAnagrafica As Integer

        Dim sb As New StringBuilder
        Dim contaRec As Integer = 0
        If Not (VerificaLunghezzaNulla.Len2(strPiva) = 0 Or strPiva = Nothing) Then

            If Not strIDAnagrafica = Nothing Then
                intIDAnagrafica = Convert.ToInt32(strIDAnagrafica)
                sb.Append(" AND IDAnagrafica <> " & intIDAnagrafica & "")
            End If

            strSQL = " SELECT COUNT(*) AS Codice FROM  ANAGRAFICA" _
                    & " WHERE Piva = '" & Trim(Apici(strPiva)) & "'" _
                    & "" & sb.ToString.Substring(0) & ""
            Try
                contaRec = cl._sqlScalar_int(strSQL, Nothing)
                If contaRec = 0 Then
                    Return False
                ElseIf contaRec > 0 Then
                    Return True
                End If
            Catch ex As Exception
                MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Metodo che verifica l'esistenza di un codice fiscale 
    ''' escludendo un ID Anagrafica
    ''' </summary>
    ''' <param name="strCF"></param>
    ''' <returns></returns>
    Public Function SQL_VerEsistenzaCodFiscale(strCF As String, strIDAnagrafica As String) As Boolean
        ' Same check as SQL_VerEsistenzaPiva, applied to CodiceFiscale.
        Dim strSQL As String
        Dim intIDAnagrafica As Integer

        Dim sb As New StringBuilder
        Dim contaRec As Integer = 0
        If Not (VerificaLunghezzaNulla.Len2(strCF) = 0 Or strCF = Nothing) Then

            If Not strIDAnagrafica = Nothing Then
                intIDAnagrafica = Convert.ToInt32(strIDAnagrafica)
                sb.Append(" AND IDAnagrafica <> " & intIDAnagrafica & "")
            End If

            strSQL = " SELECT COUNT(*) AS Codice FROM  ANAGRAFICA" _
                    & " WHERE CodiceFiscale = '" & Trim(Apici(strCF)) & "'" _
                    & "" & sb.ToString.Substring(0) & ""

            Try
                contaRec = cl._sqlScalar_int(strSQL, Nothing)

                If contaRec = 0 Then
                    Return False
                ElseIf contaRec > 0 Then
                    Return True
                End If
            Catch ex As Exception
                MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
                Return False
            End Try

        End If
    End Function

    ''' <summary>
    '''  FUNZIONE PER AVERE FILTRATI I MOVIMENTI DEGLI ARTICOLI
    '''  IN BASE ALLA CONDIZIONE PASSATA
    ''' </summary>
    Public Function DSArticoliSerialiLotto(strCondizAND As String) As DataSet

        ' Returns every movement of the current company ordered by DataOperazione, narrowed by
        ' strCondizAND. That string is appended verbatim, so it must start with AND or be empty.
        ' On an exception a message is shown and Nothing is returned.
        Dim strSQLMovimentazioneArticoli As String
        Dim dsMovimentazioneArticoli As DataSet

        Dim sb As New StringBuilder

        strSQLMovimentazioneArticoli = "SELECT * " _
                    & "FROM   MovimentazioneArticoli " _
                    & "WHERE IDAzienda = " & intIDAziendaCorrente & " " _
                        & "" & strCondizAND & " " _
                        & "ORDER BY DataOperazione"

        Try
            dsMovimentazioneArticoli = New DataSet
            dsMovimentazioneArticoli = cl._DataSet(strSQLMovimentazioneArticoli, "MovimentazioneArticoli")
            Return dsMovimentazioneArticoli
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' FUNZIONE PER VERIFICARE L'ESISTENZA DI UNA CATEGORIA DAL NOME
    ''' </summary>
    Public Function SQL_VerifEsistenzaNomeCategoria(strCategoria As String) As Boolean
        ' Returns True when a category with exactly this name exists, across all companies.
        Dim strSQL As String
        Dim bitEsiste As Boolean
        Dim sb As New StringBuilder
        sb.Append(" WHERE categoria = '" & Apici(strCategoria) & "'")
        strSQL = " SELECT COUNT(*) FROM CATEGORIE " & sb.ToString.Substring(0) & ""

        Try
            If cl._sqlScalar_int(strSQL, Nothing) = 0 Then
                bitEsiste = False
            Else
                bitEsiste = True
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try


        Return bitEsiste
    End Function

    ''' <summary>
    ''' FUNZIONE PER VERIFICARE L'ESISTENZA DI UNA SOTTOCATEGORIA
    ''' DATO L'ID DELLA CATEGORIA
    ''' </summary>
    Public Function SQL_VerifEsistenzaNomeSottoCategoria(strSottocategoria As String, intIDcategoria As String) As Boolean
        ' Returns True when the subcategory name exists under the category. The category ID
        ' arrives as a String and is quoted like text; SQL Server converts it for the comparison.
        Dim strSQL As String
        Dim bitEsiste As Boolean
        strSQL = " SELECT COUNT(*) FROM SOTTOCATEGORIE WHERE SottoCategoria = '" & Apici(Trim(strSottocategoria)) & "'" _
                    & " AND IDcategorie = '" & Apici(intIDcategoria) & "'"

        Try
            If cl._sqlScalar_int(strSQL, Nothing) = 0 Then
                bitEsiste = False
            Else
                bitEsiste = True
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return bitEsiste
    End Function

    ''' <summary>
    ''' FUNZIONE PER VERIFICARE L'ESISTENZA DI UNA MARCA DAL NOME
    ''' </summary>
    Public Function SQL_VerifEsistenzaNomeMarca(strMarca As String) As Boolean
        ' Returns True when Tab_Marche contains the exact, quote-doubled brand name.
        Dim strSQL As String
        Dim bitEsiste As Boolean
        Dim sb As New StringBuilder
        sb.Append(" WHERE Marca = '" & Apici(strMarca) & "'")
        strSQL = " SELECT COUNT(*) FROM Tab_Marche " & sb.ToString.Substring(0) & ""

        Try
            If cl._sqlScalar_int(strSQL, Nothing) = 0 Then
                bitEsiste = False
            Else
                bitEsiste = True
            End If
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

        Return bitEsiste
    End Function

    ''' <summary>
    '''FUNZIONE CHE RICAVA L'ID DELLA CATEGORIA CLIENTE
    ''' PRESENTE IN TABELLA ANAGRAFICA IN BASE ALL'ID DEL NOMINATIVO
    ''' </summary>
    Public Function SQL_RecuperaIDCategoriaCliente(intIDAnagrafica As Integer) As Integer
        ' Returns the contact's IDcategoriaCliente, or 0 after a message on error.
        Dim strSQL As String
        Dim intIDCatcliente As Integer
        strSQL = "SELECT IDcategoriaCliente FROM ANAGRAFICA WHERE IDAnagrafica = " & intIDAnagrafica & ""


        Try
            intIDCatcliente = cl._sqlScalar_int(strSQL, Nothing)

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            Return 0
        End Try

        Return intIDCatcliente
    End Function

    ''' <summary>
    ''' SUB PER AGGIORNARE LA CATEGORIA CLIENTE
    ''' ANCHE IN TABELLA documenti
    ''' 
    ''' </summary>
    Public Sub AggiornaIdCategoriainTabDocumenti(intIDAnagrafica As Integer, intIDCategoriaCliente As Integer)
        ' Copies a contact's customer category onto all of that contact's documents. The extra
        ' condition skips rows that already hold the value; rows where IDcategoriaCliente is NULL
        ' also fail the <> test and are left as they are.
        Dim strComSQL As String
        Dim m_SqlConnection As New SqlConnection(DB_connessione.GetConnectionString)
        m_SqlConnection.Open()

        strComSQL = "UPDATE TabDocumenti SET [IDcategoriaCliente] = " & intIDCategoriaCliente & "" _
                & " WHERE IDAnagrafica = " & intIDAnagrafica & "" _
                & " AND IDcategoriaCliente <> " & intIDCategoriaCliente & ""
        Try
            cl.UpdateQuery(strComSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' SUB PER RIABILITARE UN NOMINATIVO
    ''' IN TABELLA ANAGRAFICA
    ''' 
    ''' </summary>
    Public Sub Aggiorna_BitDisabilitaInAnagrafica(IdAnagrafica As Integer)
        ' Sets bitDisabilita to 0, re-enabling the contact.
        Dim strComSQL As String


        strComSQL = "UPDATE [ANAGRAFICA] " _
                      & " SET [bitDisabilita] = 0 " _
                      & "  WHERE IDAnagrafica = " & IdAnagrafica & ""
        Try
            cl.UpdateQuery(strComSQL, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Funzione per recuperare il BitDisabilita
    ''' 
    ''' </summary>
    Public Function Recupera_BitDisabilitaInAnagrafica(IdAnagrafica As Integer) As Boolean
        ' Returns the contact's bitDisabilita flag, or False after a message on error.
        Dim strSQL As String
        Dim bDisab As Boolean
        strSQL = "SELECT bitDisabilita FROM ANAGRAFICA WHERE IDAnagrafica = " & IdAnagrafica & ""


        Try
            bDisab = cl.sqlScalar_bit(strSQL)

        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            Return False
        End Try

        Return bDisab
    End Function

    ''' <summary>
    ''' FUNZIONE PER VERIFICARE L'ESISTENZA DI UN CODICE FATTURA
    ''' INSERITO MANUALMENTE NELLA TEXT DELLA DATA GRID
    ''' </summary>
    Public Function _VerificaNumerazioneEsistente(strNumerazione As String, intIDDoc As Integer, intTipoDocumento As Integer, bitInRegistra As Boolean, intAnnoDocumento As Integer) As Integer
        ' Counts documents of the same type and year (taken from DataDocumento) that carry the
        ' same Numerazione, using bound parameters. With bitInRegistra False, IDDocumento <>
        ' @IDDoc is added so a document being re-saved does not count itself; with True, every
        ' match counts. An exception also returns 0, the same as "no duplicate".
        Dim strSQL As String
        Dim intNumeroCodiceDoc As Integer
        Dim sb As New StringBuilder
        strSQL = "SELECT COUNT(Numerazione) AS ContaNum FROM TabDocumenti WHERE Numerazione = @Numerazione AND TipoDocumento = @TipoDocumento AND DATEPART(year, DataDocumento) = @AnnoDocumento"
        If bitInRegistra = False Then
            strSQL += " AND IDDocumento <> @IDDoc"
        End If
        Dim dict As New Dictionary(Of String, Object) From {
            {"@Numerazione", strNumerazione},
            {"@TipoDocumento", intTipoDocumento},
            {"@AnnoDocumento", intAnnoDocumento}
        }
        ' @IDDoc is added only when the SQL references it, keeping the statement and the
        ' dictionary in step.
        If bitInRegistra = False Then
            dict.Add("@IDDoc", intIDDoc)
        End If
        Try
            intNumeroCodiceDoc = cl._ScalarIntParam(strSQL, dict, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            Return 0
        End Try
        Return intNumeroCodiceDoc
    End Function

    ''' <summary>
    ''' FUNZIONE PER FILTRARE NEL DATASET
    ''' NECESSARIO PER IL POST CODICE ISTAT
    ''' O PER IL POST COMUNE PER IL COMPLETAMENTO 
    ''' DEI DATI DI LOCALITA' SPECIFICATA
    ''' NEL FORM ANAGRAFICA
    ''' </summary>
    Public Function DSFiltraDatiComune(strComune As String, intIDComune As Integer) As DataSet
        ' Filters gComuni by name or by ID. A name with ID 0 matches Nome exactly; an ID with an
        ' empty name matches IDComune; both or neither give no filter, returning every
        ' municipality sorted by name. Columns are renamed Comune, Provincia and Regione for the
        ' caller.
        Dim strSQLLocalita As String

        Dim strFiltro As String
        If VerificaLunghezzaNulla.Len2(strComune) <> 0 And intIDComune = Nothing Then
            strFiltro = " AND Nome = '" & Trim(Apici(strComune)) & "'"
        ElseIf VerificaLunghezzaNulla.Len2(strComune) = 0 And Not intIDComune = Nothing Then
            strFiltro = " AND IDComune = " & intIDComune & ""
        Else
            strFiltro = ""
        End If

        strSQLLocalita = "SELECT IDComune, Nome AS Comune, " _
                        & "CAP, Sigla, " _
                        & "NomeProvincia AS Provincia, NomeRegione  AS Regione " _
                        & "FROM gComuni " _
                        & "WHERE IDComune > 0 " & strFiltro & " " _
                        & "ORDER BY Nome"

        Dim ds As New DataSet
        ds = cl._DataSet(strSQLLocalita, "gComuni")
        Return ds

    End Function

    ''' <summary>
    ''' Counts municipalities whose name matches. LIKE gets no wildcard here, so the whole name is
    ''' compared. An empty name counts the whole table, and an error returns 0.
    ''' </summary>
    Public Function ContaNumRecord_Comuni(strComune As String) As Integer
        Dim intcontaTutti As Integer
        Dim strSQLLocalita As String
        Dim strFiltro As String

        If Not Trim(strComune) = String.Empty Then
            strFiltro = " WHERE  Nome LIKE '" & Trim(Apici(strComune)) & "'"
        Else
            strFiltro = ""
        End If

        strSQLLocalita = "SELECT COUNT(*) FROM gComuni " & strFiltro & ""

        Try
            intcontaTutti = cl._sqlScalar_int(strSQLLocalita, Nothing)
        Catch ex As Exception
            MessageBox.Show("errore in Mod_FunzioniSQL" & vbCrLf & ex.Message)
            Return 0
        End Try
        Return intcontaTutti
    End Function
    ''' <summary>
    ''' Rewrites one movement's lot/serial, expiry, unloaded quantity, contact and reference
    ''' supplier with bound parameters. Text passes through SafeText and optional dates through
    ''' DbDateOrNull before binding. Scaricato is replaced, not added to. Errors appear in a message
    ''' box and are not rethrown.
    ''' </summary>
    Public Sub SQL_AggSeriale(IDMOVIMENTO As Integer, seriale As String, scadenzaLotto As Date?, qtaScarico As Single _
                             , strRagSociale As String, intIDAnagrafica As Integer, strFornitoreRif As String _
                             , intIDFornitoreRif As Integer, DataProdLotto As Date?)
        Try
            Dim strSQL As String =
            "UPDATE MovimentazioneArticoli " &
                    " SET [SerialeLotto] = @SerialeLotto " &
                           ",[Scadenza] = @Scadenza " &
                           ",[Scaricato] = @Scaricato " &
                           ",[IDAnagrafica] = @IDAnagrafica " &
                           ",[RagSociale_DescNominativo] = @RagSociale_DescNominativo " &
                           ",[IdFornitoreRiferimento] = @IdFornitoreRiferimento " &
                           ",[NomeFornitoreRiferimento] = @NomeFornitoreRiferimento " &
                           ",[DataProduzioneLotto] = @DataProduzioneLotto " &
                     " WHERE IDMovArticoli = @IDMovArticoli"

            Dim params As New Dictionary(Of String, Object) From {
            {"@SerialeLotto", SafeText(seriale)},
            {"@Scadenza", DbDateOrNull(scadenzaLotto)},
            {"@Scaricato", qtaScarico},
            {"@IDAnagrafica", intIDAnagrafica},
            {"@RagSociale_DescNominativo", SafeText(strRagSociale)},
            {"@IdFornitoreRiferimento", intIDFornitoreRif},
            {"@NomeFornitoreRiferimento", SafeText(strFornitoreRif)},
            {"@DataProduzioneLotto", DbDateOrNull(DataProdLotto)},
            {"@IDMovArticoli", IDMOVIMENTO}
        }

            cl._ExecuteNonQueryParam(strSQL, params, "")

        Catch ex As Exception
            MessageBox.Show(
            "Errore durante l'aggiornamento del seriale/lotto in MovimentazioneArticoli." & vbCrLf & ex.Message,
            "SQL_AggSeriale",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error
        )
        End Try
    End Sub

    ''' <summary>
    ''' String overload: converts both date strings with ToNullableDate and delegates to the Date?
    ''' version, so both overloads run the same UPDATE.
    ''' </summary>
    Public Sub SQL_AggSeriale(
        IDMOVIMENTO As Integer,
        seriale As String,
        scadenzaLotto As String,
        qtaScarico As Single,
        strRagSociale As String,
        intIDAnagrafica As Integer,
        strFornitoreRif As String,
        intIDFornitoreRif As Integer,
        strDataProdLotto As String)

        SQL_AggSeriale(
            IDMOVIMENTO, seriale, ToNullableDate(scadenzaLotto),
            qtaScarico, strRagSociale, intIDAnagrafica, strFornitoreRif,
            intIDFornitoreRif, ToNullableDate(strDataProdLotto))
    End Sub


End Module
