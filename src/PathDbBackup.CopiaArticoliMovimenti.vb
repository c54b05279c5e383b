Partial Public Class PathDbBackup
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The steps always run in this order: empty the target table through EliminaRecordIntabelle,
    ''' load the source rows, then insert them one by one. Because the emptying comes first, a
    ''' repeated run does not meet the previous run's rows. Every method of this class follows the
    ''' same sequence.
    ''' </summary>
    Public Sub AggiornaArticoli()


        ' pulisco articoli cancellati 
        EliminaRecordIntabelle("ARTICOLI")


        ' Only the first table of the returned DataSet is read, and each of its rows becomes
        ' exactly one INSERT into the backup table.
        Dim dsArticoli As DataSet = SQL_DSArticoli(Nothing, 0)

        'crea connessione al FIDODBBackup file mdf
        Dim strConnOracle As String
        ' The connection string for the backup database comes from _PercorsoFileDbBackup, and
        ' every insert in this method goes through this one connection.
        strConnOracle = _PercorsoFileDbBackup()
        ' The connection is only built here and opened just before the loop. If the connection
        ' string cannot be parsed or the open fails, EliminaRecordIntabelle has already run, so
        ' the backup table is left without its rows.
        Dim CnOracle As New SqlClient.SqlConnection(strConnOracle)

        Dim cmd As SqlClient.SqlCommand
        ' The adapter never fills or updates anything. It only holds the current command in
        ' InsertCommand, which is then run directly with ExecuteNonQuery.
        Dim da As New SqlClient.SqlDataAdapter
        Dim sStr As String
        Dim rsTabella As Integer
        ' The connection is opened once before the loop and closed in a Finally after it, with no
        ' transaction around it. An exception on any row still closes the connection, and the rows
        ' already inserted stay in the backup table.
        CnOracle.Open()
        Try

        ' For an empty source table Count - 1 is -1, so the body never runs. The method then only
        ' opens and closes the connection, leaving the backup table empty and the counter
        ' unchanged.
        For rsTabella = 0 To dsArticoli.Tables(0).Rows.Count - 1

            ' SQL Server pairs the column list and the VALUES list by position, so both must keep
            ' the same count and order. The placeholders only need to match the parameter names
            ' added below. The brackets let names such as QtàMinima pass as they are.
            sStr = "INSERT INTO ARTICOLI " _
                 & "([IDArticolo], [IDAzienda], [CodiceArticolo], [CodiceArtSostituito], " _
                 & "[CodiceFornitore], [IDcategorie], [Descrizione], [UM], [IDCodiceIva] " _
                 & ",[IDAnagraficaFornitore], [PrezzoFornitore], [EcoContributo], [CostoMedio], " _
                 & "[Barcode], [NoteArticolo] ,[QtàMinima], [QtàDisponibile], [Assemblato], " _
                 & "[selezionato], [ProdottoSfuso], [Finitura], [CodFinitura], [Misure] ,[Provvigione], [Sc1Art], " _
                 & "[Sc2Art], [Sc3Art], [IDContoAcquisti], [IDContoVendita], [CampoLibero1], [CampoLibero2] " _
                 & ",[PrezzoFornitoreIvato], [IDTipologiaArticolo], [AliquotaIva])" _
                 & " VALUES (@IDArticolo, @IDAzienda, @CodiceArticolo, @CodiceArtSostituito, @CodiceFornitore, " _
                 & "@IDcategorie, @Descrizione, @UM, @IDCodiceIva, @IDAnagraficaFornitore, @PrezzoFornitore," _
                 & " @EcoContributo, @CostoMedio, @Barcode, @NoteArticolo, @QtàMinima, @QtàDisponibile, @Assemblato," _
                 & " @selezionato, @ProdottoSfuso, @Finitura, @CodFinitura, @Misure, @Provvigione, @Sc1Art, @Sc2Art, @Sc3Art," _
                 & " @IDContoAcquisti, @IDContoVendita, @CampoLibero1, @CampoLibero2, @PrezzoFornitoreIvato, @IDTipologiaArticolo, @AliquotaIva)"


            ' A new command is built for every row, so each starts with an empty parameter
            ' collection and no value from the previous row can carry over.
            cmd = New SqlClient.SqlCommand(sStr, CnOracle)

            ' AddWithValue takes the SQL type from the .NET type of each cell. A DBNull cell is
            ' sent as NULL, so columns without a special case copy NULLs through unchanged.
            cmd.Parameters.AddWithValue("@IDArticolo", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDArticolo)
            cmd.Parameters.AddWithValue("@IDAzienda", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDAzienda)
            cmd.Parameters.AddWithValue("@CodiceArticolo", dsArticoli.Tables.Item(0).Rows(rsTabella)!CodiceArticolo)

            ' Only these two code columns turn NULL into an empty string. The backup therefore
            ' reads '' where the live row had NULL, while every other column here keeps NULL.
            If dsArticoli.Tables.Item(0).Rows(rsTabella)!CodiceArtSostituito Is DBNull.Value Then
                cmd.Parameters.AddWithValue("@CodiceArtSostituito", "")
            Else
                cmd.Parameters.AddWithValue("@CodiceArtSostituito", dsArticoli.Tables.Item(0).Rows(rsTabella)!CodiceArtSostituito)
            End If

            If dsArticoli.Tables.Item(0).Rows(rsTabella)!CodiceFornitore Is DBNull.Value Then
                cmd.Parameters.AddWithValue("@CodiceFornitore", "")
            Else
                cmd.Parameters.AddWithValue("@CodiceFornitore", dsArticoli.Tables.Item(0).Rows(rsTabella)!CodiceFornitore)
            End If

            cmd.Parameters.AddWithValue("@IDcategorie", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDcategorie)
            cmd.Parameters.AddWithValue("@Descrizione", dsArticoli.Tables.Item(0).Rows(rsTabella)!Descrizione)
            cmd.Parameters.AddWithValue("@UM", dsArticoli.Tables.Item(0).Rows(rsTabella)!UM)
            cmd.Parameters.AddWithValue("@IDCodiceIva", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDCodiceIva)
            cmd.Parameters.AddWithValue("@IDAnagraficaFornitore", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDAnagraficaFornitore)
            cmd.Parameters.AddWithValue("@PrezzoFornitore", dsArticoli.Tables.Item(0).Rows(rsTabella)!PrezzoFornitore)
            cmd.Parameters.AddWithValue("@EcoContributo", dsArticoli.Tables.Item(0).Rows(rsTabella)!EcoContributo)
            cmd.Parameters.AddWithValue("@CostoMedio", dsArticoli.Tables.Item(0).Rows(rsTabella)!CostoMedio)
            cmd.Parameters.AddWithValue("@Barcode", dsArticoli.Tables.Item(0).Rows(rsTabella)!Barcode)
            cmd.Parameters.AddWithValue("@NoteArticolo", dsArticoli.Tables.Item(0).Rows(rsTabella)!NoteArticolo)
            cmd.Parameters.AddWithValue("@QtàMinima", dsArticoli.Tables.Item(0).Rows(rsTabella)!QtàMinima)
            cmd.Parameters.AddWithValue("@QtàDisponibile", dsArticoli.Tables.Item(0).Rows(rsTabella)!QtàDisponibile)
            cmd.Parameters.AddWithValue("@Assemblato", dsArticoli.Tables.Item(0).Rows(rsTabella)!Assemblato)
            cmd.Parameters.AddWithValue("@selezionato", dsArticoli.Tables.Item(0).Rows(rsTabella)!selezionato)
            cmd.Parameters.AddWithValue("@ProdottoSfuso", dsArticoli.Tables.Item(0).Rows(rsTabella)!ProdottoSfuso)
            cmd.Parameters.AddWithValue("@Finitura", dsArticoli.Tables.Item(0).Rows(rsTabella)!Finitura)
            cmd.Parameters.AddWithValue("@CodFinitura", dsArticoli.Tables.Item(0).Rows(rsTabella)!CodFinitura)
            cmd.Parameters.AddWithValue("@Misure", dsArticoli.Tables.Item(0).Rows(rsTabella)!Misure)
            cmd.Parameters.AddWithValue("@Provvigione", dsArticoli.Tables.Item(0).Rows(rsTabella)!Provvigione)
            cmd.Parameters.AddWithValue("@Sc1Art", dsArticoli.Tables.Item(0).Rows(rsTabella)!Sc1Art)
            cmd.Parameters.AddWithValue("@Sc2Art", dsArticoli.Tables.Item(0).Rows(rsTabella)!Sc2Art)
            cmd.Parameters.AddWithValue("@Sc3Art", dsArticoli.Tables.Item(0).Rows(rsTabella)!Sc3Art)
            cmd.Parameters.AddWithValue("@IDContoAcquisti", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDContoAcquisti)
            cmd.Parameters.AddWithValue("@IDContoVendita", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDContoVendita)
            cmd.Parameters.AddWithValue("@CampoLibero1", dsArticoli.Tables.Item(0).Rows(rsTabella)!CampoLibero1)
            cmd.Parameters.AddWithValue("@CampoLibero2", dsArticoli.Tables.Item(0).Rows(rsTabella)!CampoLibero2)
            cmd.Parameters.AddWithValue("@PrezzoFornitoreIvato", dsArticoli.Tables.Item(0).Rows(rsTabella)!PrezzoFornitoreIvato)
            cmd.Parameters.AddWithValue("@IDTipologiaArticolo", dsArticoli.Tables.Item(0).Rows(rsTabella)!IDTipologiaArticolo)
            cmd.Parameters.AddWithValue("@AliquotaIva", dsArticoli.Tables.Item(0).Rows(rsTabella)!AliquotaIva)

            ' Execution goes through da.InsertCommand, which is the command just built, and one
            ' ExecuteNonQuery inserts exactly one row.
            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            ' Incrementa il numeo delle progress bar
            IncrNumProgBar += 1
            ' The counter and the bar advance once per row, and only after its insert returns, so
            ' a row whose insert throws is never counted.
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        ' Chiude connessione dati 
        Finally
            CnOracle.Close()
        End Try

        ' Clearing the reference only lets the loaded DataSet be collected. It has no effect on
        ' the rows already written to the backup.
        dsArticoli = Nothing

    End Sub


    ''' <summary>
    ''' Follows the same empty, load and insert sequence as AggiornaArticoli, this time for
    ''' ARTICOLI_CLIENTE, and keeps advancing the shared counter.
    ''' </summary>
    Public Sub AggiornaArticoliCliente()


        ' pulisco articoli cancellati 
        EliminaRecordIntabelle("ARTICOLI_CLIENTE")

        ' Unlike the articles, no column here gets a NULL replacement: every cell, NULL or not,
        ' goes to its parameter exactly as read.
        Dim dsArticoli_Cliente As DataSet = SQL_DSARTICOLI_CLIENTE(Nothing)

        'crea connessione al FIDODBBackup file mdf
        Dim strConnOracle As String
        strConnOracle = _PercorsoFileDbBackup()
        Dim CnOracle As New SqlClient.SqlConnection(strConnOracle)

        Dim cmd As SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Dim sStr As String
        Dim rsTabella As Integer
        CnOracle.Open()
        Try

        For rsTabella = 0 To dsArticoli_Cliente.Tables(0).Rows.Count - 1

            sStr = "INSERT INTO ARTICOLI_CLIENTE " _
                 & "(ID, IDAnagrafica, IDArticolo, Descrizione, UM, IDcategorie, " _
                 & "IDCodiceIVA, Prezzo, Abilita, IDMagazzino) " _
                 & "VALUES (@ID, @IDAnagrafica, @IDArticolo, @Descrizione, @UM, @IDcategorie, @IDCodiceIVA, @Prezzo, @Abilita, @IDMagazzino)"


            ' Ten columns, ten placeholders and ten parameters: all three must be kept in step
            ' when a column is added or removed.
            cmd = New SqlClient.SqlCommand(sStr, CnOracle)

            ' ID, IDAnagrafica and IDArticolo are copied as they stand rather than regenerated.
            ' The IDArticolo values here therefore match those written to the backup ARTICOLI
            ' table.
            cmd.Parameters.AddWithValue("@ID", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!ID)
            cmd.Parameters.AddWithValue("@IDAnagrafica", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!IDAnagrafica)
            cmd.Parameters.AddWithValue("@IDArticolo", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!IDArticolo)

            cmd.Parameters.AddWithValue("@Descrizione", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!Descrizione)
            cmd.Parameters.AddWithValue("@UM", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!UM)
            cmd.Parameters.AddWithValue("@IDcategorie", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!IDcategorie)
            cmd.Parameters.AddWithValue("@IDCodiceIVA", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!IDCodiceIVA)
            cmd.Parameters.AddWithValue("@Prezzo", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!Prezzo)
            cmd.Parameters.AddWithValue("@Abilita", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!Abilita)
            cmd.Parameters.AddWithValue("@IDMagazzino", dsArticoli_Cliente.Tables.Item(0).Rows(rsTabella)!IDMagazzino)

            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            ' Incrementa il numeo delle progress bar
            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        ' Chiude connessione dati 
        Finally
            CnOracle.Close()
        End Try

        dsArticoli_Cliente = Nothing

    End Sub


    ''' <summary>
    ''' Copies the price lists with the same empty, load and insert sequence, and each row advances
    ''' the shared progress counter.
    ''' </summary>
    Public Sub AggiornaListini()

        EliminaRecordIntabelle("TabListiniPrezzi")

        ' Both arguments are Nothing, and whatever rows come back in the first table are the ones
        ' copied.
        Dim dsTabListiniPrezzi As DataSet = SQL_TabListiniPrezzi(Nothing, Nothing)

        'crea connessione al FIDODBBackup file mdf
        Dim strConnOracle As String
        strConnOracle = _PercorsoFileDbBackup()
        Dim CnOracle As New SqlClient.SqlConnection(strConnOracle)

        Dim cmd As SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Dim sStr As String
        Dim rsTabella As Integer
        CnOracle.Open()
        Try

        For rsTabella = 0 To dsTabListiniPrezzi.Tables(0).Rows.Count - 1

            ' No separate key column appears in this insert. Each row is written with its
            ' IDListino and IDArticolo exactly as read.
            sStr = "INSERT INTO TabListiniPrezzi " _
                 & "(IDListino, IDArticolo, Prezzo,percRicarico,sconto1,sconto2,sconto3,AggAutomDaPrzBase,PrezzoIvato,IDCodiceIva," _
                 & "ImportoFisso,IDPrzBase,Manuale,PrzBaseSelezionato,AliquotaIva) " _
                 & "VALUES (@IDListino, @IDArticolo, @Prezzo, @percRicarico, @sconto1, @sconto2, @sconto3, " _
                 & "@AggAutomDaPrzBase, @PrezzoIvato, @IDCodiceIva, @ImportoFisso, @IDPrzBase, @Manuale, @PrzBaseSelezionato, @AliquotaIva)"

            cmd = New SqlClient.SqlCommand(sStr, CnOracle)


            ' Every price field, including the three discounts and the VAT rate, is passed with
            ' the type found in the source row, NULL included.
            cmd.Parameters.AddWithValue("@IDListino", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!IDListino)
            cmd.Parameters.AddWithValue("@IDArticolo", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!IDArticolo)
            cmd.Parameters.AddWithValue("@Prezzo", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!Prezzo)
            cmd.Parameters.AddWithValue("@percRicarico", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!percRicarico)
            cmd.Parameters.AddWithValue("@sconto1", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!sconto1)
            cmd.Parameters.AddWithValue("@sconto2", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!sconto2)
            cmd.Parameters.AddWithValue("@sconto3", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!sconto3)
            cmd.Parameters.AddWithValue("@AggAutomDaPrzBase", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!AggAutomDaPrzBase)
            cmd.Parameters.AddWithValue("@PrezzoIvato", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!PrezzoIvato)
            cmd.Parameters.AddWithValue("@IDCodiceIva", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!IDCodiceIva)
            cmd.Parameters.AddWithValue("@ImportoFisso", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!ImportoFisso)
            cmd.Parameters.AddWithValue("@IDPrzBase", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!IDPrzBase)
            cmd.Parameters.AddWithValue("@Manuale", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!Manuale)
            cmd.Parameters.AddWithValue("@PrzBaseSelezionato", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!PrzBaseSelezionato)
            cmd.Parameters.AddWithValue("@AliquotaIva", dsTabListiniPrezzi.Tables.Item(0).Rows(rsTabella)!AliquotaIva)

            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            ' Incrementa il numero delle progress bar
            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        ' Chiude connessione dati 
        Finally
            CnOracle.Close()
        End Try
        dsTabListiniPrezzi = Nothing

    End Sub


    ''' <summary>
    ''' Copies the stock movements with the same sequence. It is the only method here that writes a
    ''' fixed value into a column instead of the source value.
    ''' </summary>
    Public Sub AggiornaTabMovimenti()


        EliminaRecordIntabelle("MovimentazioneArticoli")

        ' Called the same way as for the price lists: both arguments are Nothing and only the
        ' first table is read.
        Dim dsMovimentazione As DataSet = SQL_DSMovimentazioneArticoli(Nothing, Nothing)

        'crea connessione al FIDODBBackup file mdf
        Dim strConnOracle As String
        strConnOracle = _PercorsoFileDbBackup()
        Dim CnOracle As New SqlClient.SqlConnection(strConnOracle)

        Dim cmd As SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Dim sStr As String
        Dim rsTabella As Integer
        CnOracle.Open()
        Try

        For rsTabella = 0 To dsMovimentazione.Tables(0).Rows.Count - 1

            ' The 43 columns and 43 placeholders line up by position. Adding a column means
            ' changing the column list, the VALUES list and the parameter block together, or the
            ' command fails when it runs.
            sStr = "INSERT INTO MovimentazioneArticoli " _
                 & "([DataOperazione], [IDcategorie], [categoria], [IDArticolo], " _
                 & "[CodiceArticolo], [Descrizione], [IDAnagrafica],[RagSociale_DescNominativo], " _
                 & "[Caricato], [Scaricato], [PrezzoUnitario], [IDRegistro], [Causale], " _
                 & "[AnnoDocumento], [percRicarico], [IDListino], [IDDocumento], [IDTipoDoc], " _
                 & "[IDMagazzino], [IDArtAssemblato], [IDUtente], [IDAliqIva], [AliqIva], [IDAzienda], " _
                 & "[TipoContatto], [QtaInArrivo], [PrzUnitarioIvato], " _
                 & "[ImportoTotale], [ImportoTotIvato], [EcoContributo], [Sconto1], [Sconto2], [Sconto3], " _
                 & "[IDDettDoc], [Magazzino], [IDTipoConto], [TipologiaConto], [TipoMovimento], [SerialeLotto], [Scadenza], " _
                 & "[IDTipologiaArticolo], [DataFattFornitore], [NumFattFornitore]) " _
                 & "VALUES (@DataOperazione, @IDcategorie, @categoria, @IDArticolo, @CodiceArticolo, @Descrizione, " _
                 & "@IDAnagrafica, @RagSociale_DescNominativo, @Caricato, @Scaricato, @PrezzoUnitario, @IDRegistro, @Causale, " _
                 & "@AnnoDocumento, @percRicarico, @IDListino, @IDDocumento, @IDTipoDoc, @IDMagazzino, @IDArtAssemblato, @IDUtente, @IDAliqIva, @AliqIva, @IDAzienda " _
                 & ",@TipoContatto, @QtaInArrivo, @PrzUnitarioIvato, @ImportoTotale, @ImportoTotIvato, @EcoContributo, @Sconto1, @Sconto2, @Sconto3, " _
                 & "@IDDettDoc, @Magazzino, @IDTipoConto, @TipologiaConto, @TipoMovimento, @SerialeLotto, @Scadenza, @IDTipologiaArticolo, @DataFattFornitore, @NumFattFornitore) "


            cmd = New SqlClient.SqlCommand(sStr, CnOracle)


            cmd.Parameters.AddWithValue("@DataOperazione", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!DataOperazione)
            cmd.Parameters.AddWithValue("@IDcategorie", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDcategorie)
            cmd.Parameters.AddWithValue("@categoria", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!categoria)
            cmd.Parameters.AddWithValue("@IDArticolo", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDArticolo)
            cmd.Parameters.AddWithValue("@CodiceArticolo", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!CodiceArticolo)
            cmd.Parameters.AddWithValue("@Descrizione", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Descrizione)
            cmd.Parameters.AddWithValue("@IDAnagrafica", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDAnagrafica)
            cmd.Parameters.AddWithValue("@RagSociale_DescNominativo", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!RagSociale_DescNominativo)
            cmd.Parameters.AddWithValue("@Caricato", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Caricato)
            cmd.Parameters.AddWithValue("@Scaricato", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Scaricato)
            cmd.Parameters.AddWithValue("@PrezzoUnitario", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!PrezzoUnitario)
            ' IDRegistro is always written as 0, whatever the live row holds. A movement whose
            ' IDRegistro is 57, for example, lands in the backup with 0.
            cmd.Parameters.AddWithValue("@IDRegistro", 0)
            cmd.Parameters.AddWithValue("@Causale", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Causale)
            cmd.Parameters.AddWithValue("@AnnoDocumento", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!AnnoDocumento)
            cmd.Parameters.AddWithValue("@percRicarico", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!percRicarico)
            cmd.Parameters.AddWithValue("@IDListino", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDListino)
            cmd.Parameters.AddWithValue("@IDDocumento", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDDocumento)
            cmd.Parameters.AddWithValue("@IDTipoDoc", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDTipoDoc)
            cmd.Parameters.AddWithValue("@IDMagazzino", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDMagazzino)
            cmd.Parameters.AddWithValue("@IDArtAssemblato", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDArtAssemblato)
            cmd.Parameters.AddWithValue("@IDUtente", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDUtente)
            cmd.Parameters.AddWithValue("@IDAliqIva", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDAliqIva)
            cmd.Parameters.AddWithValue("@AliqIva", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!AliqIva)
            cmd.Parameters.AddWithValue("@IDAzienda", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDAzienda)
            cmd.Parameters.AddWithValue("@TipoContatto", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!TipoContatto)
            cmd.Parameters.AddWithValue("@QtaInArrivo", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!QtaInArrivo)
            cmd.Parameters.AddWithValue("@PrzUnitarioIvato", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!PrzUnitarioIvato)
            cmd.Parameters.AddWithValue("@ImportoTotale", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!ImportoTotale)
            cmd.Parameters.AddWithValue("@ImportoTotIvato", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!ImportoTotIvato)
            cmd.Parameters.AddWithValue("@EcoContributo", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!EcoContributo)
            cmd.Parameters.AddWithValue("@Sconto1", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Sconto1)
            cmd.Parameters.AddWithValue("@Sconto2", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Sconto2)
            cmd.Parameters.AddWithValue("@Sconto3", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Sconto3)
            cmd.Parameters.AddWithValue("@IDDettDoc", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDDettDoc)
            cmd.Parameters.AddWithValue("@Magazzino", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Magazzino)
            cmd.Parameters.AddWithValue("@IDTipoConto", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDTipoConto)
            cmd.Parameters.AddWithValue("@TipologiaConto", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!TipologiaConto)
            cmd.Parameters.AddWithValue("@TipoMovimento", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!TipoMovimento)
            cmd.Parameters.AddWithValue("@SerialeLotto", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!SerialeLotto)
            ' A NULL expiry stays NULL here, unlike the article codes, which become ''. A present
            ' date is passed through with its own type.
            If dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Scadenza Is DBNull.Value Then
                cmd.Parameters.AddWithValue("@Scadenza", DBNull.Value)
            Else
                cmd.Parameters.AddWithValue("@Scadenza", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!Scadenza)
            End If
            cmd.Parameters.AddWithValue("@IDTipologiaArticolo", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!IDTipologiaArticolo)
            ' Parameters are matched by name, not by the order they are added. NumFattFornitore
            ' going in before DataFattFornitore therefore still fills the right columns.
            cmd.Parameters.AddWithValue("@NumFattFornitore", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!NumFattFornitore)
            If dsMovimentazione.Tables.Item(0).Rows(rsTabella)!DataFattFornitore Is DBNull.Value Then
                cmd.Parameters.AddWithValue("@DataFattFornitore", DBNull.Value)
            Else
                cmd.Parameters.AddWithValue("@DataFattFornitore", dsMovimentazione.Tables.Item(0).Rows(rsTabella)!DataFattFornitore)
            End If

            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

            ' Incrementa il numero delle progress bar
            IncrNumProgBar += 1
            ' The counter continues from whatever the earlier methods left, so the bar only
            ' reaches its end if Maximum covers all the copied tables together.
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        ' Chiude connessione dati 
        Finally
            CnOracle.Close()
        End Try

        dsMovimentazione = Nothing

    End Sub


    ''' <summary>
    ''' Copies the customer categories with the same empty, load and insert sequence. Its loop never
    ''' touches IncrNumProgBar or the bar, so these rows leave the progress unchanged.
    ''' </summary>
    Public Sub AggiornaCategorieCliente()


        EliminaRecordIntabelle("TabCategoriaCliente")

        ' Only IDcategoriaCliente and CategoriaCliente are read from each row of the first table.
        Dim dsCategoriaCliente As DataSet = SQL_DSCategoriaCliente(Nothing)

        'crea connessione al FIDODBBackup file mdf
        Dim strConnOracle As String
        strConnOracle = _PercorsoFileDbBackup()
        Dim CnOracle As New SqlClient.SqlConnection(strConnOracle)

        Dim cmd As SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Dim sStr As String
        Dim rsTabella As Integer
        CnOracle.Open()
        Try

        For rsTabella = 0 To dsCategoriaCliente.Tables(0).Rows.Count - 1

            sStr = "INSERT INTO TabCategoriaCliente " _
                 & "(IDcategoriaCliente, CategoriaCliente) " _
                 & "VALUES (@IDcategoriaCliente, @CategoriaCliente)"

            cmd = New SqlClient.SqlCommand(sStr, CnOracle)


            ' The category ID is copied as read rather than generated, so the backup keeps the
            ' same numbering as the live table.
            cmd.Parameters.AddWithValue("@IDcategoriaCliente", dsCategoriaCliente.Tables.Item(0).Rows(rsTabella)!IDcategoriaCliente)
            cmd.Parameters.AddWithValue("@CategoriaCliente", dsCategoriaCliente.Tables.Item(0).Rows(rsTabella)!CategoriaCliente)


            ' An exception here still closes the connection in the Finally below, and the categories
            ' already inserted stay in the table.
            da.InsertCommand = cmd
            da.InsertCommand.ExecuteNonQuery()

        Next

        ' Chiude connessione dati 
        Finally
            CnOracle.Close()
        End Try

        ' Only the local reference is cleared; the category rows written above remain in the
        ' backup.
        dsCategoriaCliente = Nothing

    End Sub


End Class
