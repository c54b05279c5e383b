Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.IO

Partial Public Class PathDbBackup
    Inherits System.Windows.Forms.Form


#Region "SqlServer"

    ''' <summary>
    ''' Deletes the backup table's rows, reads the journal rows from the working data, then inserts
    ''' them one at a time over a single open connection to the backup database. The four cash and
    ''' bank amount columns are not copied; they are derived from the row's AccreditoIn, Tipologia
    ''' and ImportoDoc.
    ''' </summary>
    Public Sub AggiornaTabPrimaNotaContabile()  'Aggiorna TabPrimaNotaContabile all'interno del file di Backup.mdf

        ' Runs before the source read and before this method opens its own connection, so the
        ' delete does not use the connection opened below.
        Call EliminaRecordIntabelle("TabPrimaNotaContabile")


        Dim dsTab As DataSet

        ' Only Tables(0) of the returned DataSet is read; any other table it holds is ignored.
        dsTab = ModSQL_FunzioniPerBackupDati.SQL_DSTabPrimaNotaC(Nothing)
        ' The returned string is used as a complete SqlConnection connection string for the backup
        ' database, not as a bare file path.
        Dim StrConnessioneDBBackup As String = _PercorsoFileDbBackup()
        Dim cnc As New SqlConnection(StrConnessioneDBBackup)
        Dim cmd As SqlCommand
        ' The adapter never fills or updates anything; it only holds each insert command, which is
        ' then run directly with ExecuteNonQuery.
        Dim BckAD As New SqlDataAdapter


        ' One connection serves every insert in the loop. With zero source rows the body never
        ' runs, the connection is only opened and closed, and the progress bar stays where it was.
        cnc.Open()
        Try
        For r As Integer = 0 To dsTab.Tables(0).Rows.Count - 1


            Dim strSQL As String

            strSQL = "INSERT INTO TabPrimaNotaContabile " &
                "([IDPrimaNotaContabile],[Data], [Operazione], [CassaEntrate], [CassaUscite], [BancaEntrate], [BancaUscite], " &
                "[ImportoDoc], [DescrizionePagamento], [IDUtente], [NumeroRegistro], [IDBanca], [NomeBanca], [Anno], " &
                "[IDDocumento], [AccreditoIn], [IDPagamento], [TipoDocumento], [IDAnagrafica], [TipoContatto], " &
                "[RagSociale_Nominativo], [IDTipoConto], [Tipologia], [IDAzienda], [Esportato]) " &
            "VALUES (@IDPrimaNotaContabile, @Data, @Operazione, @CassaEntrate, @CassaUscite, @BancaEntrate, @BancaUscite, " &
                "@ImportoDoc, @DescrizionePagamento, @IDUtente, @NumeroRegistro, @IDBanca, @NomeBanca, @Anno, " &
                "@IDDocumento, @AccreditoIn, @IDPagamento, @TipoDocumento, @IDAnagrafica, @TipoContatto, " &
                "@RagSociale_Nominativo, @IDTipoConto, @Tipologia, @IDAzienda, @Esportato)"


            ' A new command is built for each row even though the SQL text never changes, so no
            ' parameter carries over from the previous row.
            cmd = New SqlCommand(strSQL, cnc)

            ' SqlClient binds parameters by name, so the four amount parameters can be added later
            ' in the routing block without following the column order of the INSERT text.
            cmd.Parameters.AddWithValue("@IDPrimaNotaContabile", dsTab.Tables(0).Rows(r).Item("IDPrimaNotaContabile"))
            cmd.Parameters.AddWithValue("@Data", dsTab.Tables(0).Rows(r).Item("Data"))
            cmd.Parameters.AddWithValue("@Operazione", dsTab.Tables(0).Rows(r).Item("Operazione"))

            cmd.Parameters.AddWithValue("@ImportoDoc", dsTab.Tables(0).Rows(r).Item("ImportoDoc"))
            cmd.Parameters.AddWithValue("@DescrizionePagamento", dsTab.Tables(0).Rows(r).Item("DescrizionePagamento"))
            cmd.Parameters.AddWithValue("@IDUtente", dsTab.Tables(0).Rows(r).Item("IDUtente"))
            cmd.Parameters.AddWithValue("@NumeroRegistro", dsTab.Tables(0).Rows(r).Item("NumeroRegistro"))
            cmd.Parameters.AddWithValue("@IDBanca", dsTab.Tables(0).Rows(r).Item("IDBanca"))
            cmd.Parameters.AddWithValue("@NomeBanca", dsTab.Tables(0).Rows(r).Item("NomeBanca"))
            cmd.Parameters.AddWithValue("@Anno", dsTab.Tables(0).Rows(r).Item("Anno"))
            cmd.Parameters.AddWithValue("@IDDocumento", dsTab.Tables(0).Rows(r).Item("IDDocumento"))

            cmd.Parameters.AddWithValue("@AccreditoIn", dsTab.Tables(0).Rows(r).Item("AccreditoIn"))
            cmd.Parameters.AddWithValue("@IDPagamento", dsTab.Tables(0).Rows(r).Item("IDPagamento"))
            cmd.Parameters.AddWithValue("@TipoDocumento", dsTab.Tables(0).Rows(r).Item("TipoDocumento"))
            cmd.Parameters.AddWithValue("@IDAnagrafica", dsTab.Tables(0).Rows(r).Item("IDAnagrafica"))
            cmd.Parameters.AddWithValue("@TipoContatto", dsTab.Tables(0).Rows(r).Item("TipoContatto"))
            cmd.Parameters.AddWithValue("@RagSociale_Nominativo", dsTab.Tables(0).Rows(r).Item("RagSociale_Nominativo"))
            cmd.Parameters.AddWithValue("@IDTipoConto", dsTab.Tables(0).Rows(r).Item("IDTipoConto"))
            cmd.Parameters.AddWithValue("@Tipologia", dsTab.Tables(0).Rows(r).Item("Tipologia"))
            cmd.Parameters.AddWithValue("@IDAzienda", dsTab.Tables(0).Rows(r).Item("IDAzienda"))
            cmd.Parameters.AddWithValue("@Esportato", dsTab.Tables(0).Rows(r).Item("Esportato"))


            ' CInt and CStr throw InvalidCastException on DBNull, so every source row needs a
            ' non-null TipoDocumento and Tipologia. AccreditoIn goes through ToString instead and
            ' tolerates a null.
            Dim DocumentoTipo1 As Integer = CInt(dsTab.Tables(0).Rows(r).Item("TipoDocumento"))
            Dim DocumentoTipo2 As String = CStr(dsTab.Tables(0).Rows(r).Item("Tipologia"))
            Dim DocCasBan As String = dsTab.Tables(0).Rows(r).Item("AccreditoIn").ToString

            If DocumentoTipo1 = TipoDocume.DocInterno Then
                If DocumentoTipo2 = "Ricavo" Or DocumentoTipo2 = "Attività" Then
                Else
                    If DocumentoTipo2 = "Costo" Or DocumentoTipo2 = "Passività" Then
                    End If
                End If
            Else


                If DocumentoTipo1 = TipoDocume.Fattura Or DocumentoTipo1 = 8 Then

                Else

                End If


            End If

            ' ImportoDoc lands in exactly one of the four amount columns. AccreditoIn chooses cash
            ' or bank, and Tipologia chooses incoming (Ricavo, Attività) or outgoing (Costo,
            ' Passività); the other three columns get 0. Example: AccreditoIn "Cassa", Tipologia
            ' "Ricavo", ImportoDoc 250 gives CassaEntrate 250 and CassaUscite, BancaEntrate and
            ' BancaUscite 0.
            If DocCasBan = "Cassa" Then

                If DocumentoTipo2 = "Ricavo" Or DocumentoTipo2 = "Attività" Then

                    cmd.Parameters.AddWithValue("@CassaEntrate", dsTab.Tables(0).Rows(r).Item("ImportoDoc"))
                    cmd.Parameters.AddWithValue("@CassaUscite", 0)
                    cmd.Parameters.AddWithValue("@BancaEntrate", 0)
                    cmd.Parameters.AddWithValue("@BancaUscite", 0)

                Else

                    If DocumentoTipo2 = "Costo" Or DocumentoTipo2 = "Passività" Then
                        cmd.Parameters.AddWithValue("@CassaUscite", dsTab.Tables(0).Rows(r).Item("ImportoDoc"))
                        cmd.Parameters.AddWithValue("@CassaEntrate", 0)
                        cmd.Parameters.AddWithValue("@BancaEntrate", 0)
                        cmd.Parameters.AddWithValue("@BancaUscite", 0)
                    Else
                        cmd.Parameters.AddWithValue("@CassaEntrate", 0)
                        cmd.Parameters.AddWithValue("@CassaUscite", 0)
                        cmd.Parameters.AddWithValue("@BancaEntrate", 0)
                        cmd.Parameters.AddWithValue("@BancaUscite", 0)
                    End If


                End If

            Else

                ' Example: AccreditoIn "Banca", Tipologia "Costo", ImportoDoc 150 stores
                ' BancaUscite 150 and the other three amounts as 0.
                If DocCasBan = "Banca" Then

                    If DocumentoTipo2 = "Ricavo" Or DocumentoTipo2 = "Attività" Then

                        cmd.Parameters.AddWithValue("@BancaEntrate", dsTab.Tables(0).Rows(r).Item("ImportoDoc"))
                        cmd.Parameters.AddWithValue("@BancaUscite", 0)
                        cmd.Parameters.AddWithValue("@CassaEntrate", 0)
                        cmd.Parameters.AddWithValue("@CassaUscite", 0)

                    Else

                        If DocumentoTipo2 = "Costo" Or DocumentoTipo2 = "Passività" Then

                            cmd.Parameters.AddWithValue("@BancaUscite", dsTab.Tables(0).Rows(r).Item("ImportoDoc"))
                            cmd.Parameters.AddWithValue("@BancaEntrate", 0)
                            cmd.Parameters.AddWithValue("@CassaEntrate", 0)
                            cmd.Parameters.AddWithValue("@CassaUscite", 0)

                        Else
                            cmd.Parameters.AddWithValue("@BancaEntrate", 0)
                            cmd.Parameters.AddWithValue("@BancaUscite", 0)
                            cmd.Parameters.AddWithValue("@CassaEntrate", 0)
                            cmd.Parameters.AddWithValue("@CassaUscite", 0)
                        End If

                    End If

                Else

                    ' Any AccreditoIn other than exactly "Cassa" or "Banca", including a null,
                    ' stores all four amounts as 0. ImportoDoc itself is still copied unchanged.
                    cmd.Parameters.AddWithValue("@CassaEntrate", 0)
                    cmd.Parameters.AddWithValue("@CassaUscite", 0)
                    cmd.Parameters.AddWithValue("@BancaEntrate", 0)
                    cmd.Parameters.AddWithValue("@BancaUscite", 0)

                End If
            End If

            BckAD.InsertCommand = cmd
            ' Each row is inserted on its own with no enclosing transaction, so rows written
            ' before an exception stay in the backup table.
            BckAD.InsertCommand.ExecuteNonQuery()

            ' Advanced only after the insert returns, so the bar counts rows actually written.
            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar


        Next

        Finally
        cnc.Close()
        End Try

        dsTab = Nothing
    End Sub

    ''' <summary>
    ''' Applies the same clear, read and insert-per-row steps to payment instalments. Every column
    ''' is copied exactly as read, with no derived values.
    ''' </summary>
    Public Sub AggiornaTabPagamenti()

        Call EliminaRecordIntabelle("TabPagamenti")
        Dim dsTab As DataSet

        dsTab = SQL_DSTabPagamenti(Nothing, Nothing)

        Dim StrConnessioneDBBackup As String = _PercorsoFileDbBackup()
        Dim cnc As New SqlConnection(StrConnessioneDBBackup)
        Dim cmd As SqlCommand
        Dim BckAD As New SqlDataAdapter

        cnc.Open()
        Try
        For r As Integer = 0 To dsTab.Tables(0).Rows.Count - 1

            Dim strSQL As String

            strSQL = "INSERT INTO TabPagamenti ([IDPagamento], [IDModPagamento], [DescrizionePagamento], " &
                    "[DataScadenzaRata], [ImportoRata], [Saldato], [Entrata], [Uscita], [TipoDocumento], " &
                    "[DescrizioneDoc], [IDDocumento], [NumeroDocumento], [DataFattura], [ImportoDocumento], " &
                    "[IDAnagrafica], [RagSociale_Nominativo], [AccreditoIn], [DataPagamento], [ImportoResiduo], " &
                    "[ImportoSaldato], [IDTipoConto], [Bloccato], [IDBancaAzienda], [IDBancaNominativo], " &
                    "[DescrBancaAzienda], [DescrbancaNominativo]) " &
                    "VALUES (@IDPagamento, @IDModPagamento, @DescrizionePagamento, @DataScadenzaRata, @ImportoRata, " &
                    "@Saldato, @Entrata, @Uscita, @TipoDocumento, @DescrizioneDoc, @IDDocumento, @NumeroDocumento, " &
                    "@DataFattura, @ImportoDocumento, @IDAnagrafica, @RagSociale_Nominativo, @AccreditoIn, @DataPagamento, " &
                    "@ImportoResiduo, @ImportoSaldato, @IDTipoConto, @Bloccato, @IDBancaAzienda, @IDBancaNominativo, " &
                    "@DescrBancaAzienda, @DescrbancaNominativo) "

            cmd = New SqlCommand(strSQL, cnc)

            ' Identifiers are inserted as read, so backup rows keep the working IDs. References
            ' such as IDPagamento, IDBanca and IDAnagrafica therefore still match across the
            ' backup tables.
            cmd.Parameters.AddWithValue("@IDPagamento", dsTab.Tables(0).Rows(r).Item("IDPagamento"))
            cmd.Parameters.AddWithValue("@IDModPagamento", dsTab.Tables(0).Rows(r).Item("IDModPagamento"))
            cmd.Parameters.AddWithValue("@DescrizionePagamento", dsTab.Tables(0).Rows(r).Item("DescrizionePagamento"))
            cmd.Parameters.AddWithValue("@DataScadenzaRata", dsTab.Tables(0).Rows(r).Item("DataScadenzaRata"))
            cmd.Parameters.AddWithValue("@ImportoRata", dsTab.Tables(0).Rows(r).Item("ImportoRata"))
            cmd.Parameters.AddWithValue("@Saldato", dsTab.Tables(0).Rows(r).Item("Saldato"))
            cmd.Parameters.AddWithValue("@Entrata", dsTab.Tables(0).Rows(r).Item("Entrata"))
            cmd.Parameters.AddWithValue("@Uscita", dsTab.Tables(0).Rows(r).Item("Uscita"))

            cmd.Parameters.AddWithValue("@TipoDocumento", dsTab.Tables(0).Rows(r).Item("TipoDocumento"))
            cmd.Parameters.AddWithValue("@DescrizioneDoc", dsTab.Tables(0).Rows(r).Item("DescrizioneDoc"))
            cmd.Parameters.AddWithValue("@IDDocumento", dsTab.Tables(0).Rows(r).Item("IDDocumento"))
            cmd.Parameters.AddWithValue("@NumeroDocumento", dsTab.Tables(0).Rows(r).Item("NumeroDocumento"))
            cmd.Parameters.AddWithValue("@DataFattura", dsTab.Tables(0).Rows(r).Item("DataFattura"))
            cmd.Parameters.AddWithValue("@ImportoDocumento", dsTab.Tables(0).Rows(r).Item("ImportoDocumento"))
            cmd.Parameters.AddWithValue("@IDAnagrafica", dsTab.Tables(0).Rows(r).Item("IDAnagrafica"))
            cmd.Parameters.AddWithValue("@RagSociale_Nominativo", dsTab.Tables(0).Rows(r).Item("RagSociale_Nominativo"))
            cmd.Parameters.AddWithValue("@AccreditoIn", dsTab.Tables(0).Rows(r).Item("AccreditoIn"))

            ' A payment with no date yet is passed on as DBNull.Value, which reaches the backup
            ' table as SQL NULL.
            If dsTab.Tables(0).Rows(r).Item("DataPagamento") Is DBNull.Value Then
                cmd.Parameters.AddWithValue("@DataPagamento", DBNull.Value)
            Else
                cmd.Parameters.AddWithValue("@DataPagamento", dsTab.Tables(0).Rows(r).Item("DataPagamento"))
            End If

            ' ImportoResiduo and ImportoSaldato are copied as stored; nothing here checks them
            ' against ImportoRata.
            cmd.Parameters.AddWithValue("@ImportoResiduo", dsTab.Tables(0).Rows(r).Item("ImportoResiduo"))
            cmd.Parameters.AddWithValue("@ImportoSaldato", dsTab.Tables(0).Rows(r).Item("ImportoSaldato"))
            cmd.Parameters.AddWithValue("@IDTipoConto", dsTab.Tables(0).Rows(r).Item("IDTipoConto"))

            cmd.Parameters.AddWithValue("@Bloccato", dsTab.Tables(0).Rows(r).Item("Bloccato"))
            cmd.Parameters.AddWithValue("@IDBancaAzienda", dsTab.Tables(0).Rows(r).Item("IDBancaAzienda"))
            cmd.Parameters.AddWithValue("@IDBancaNominativo", dsTab.Tables(0).Rows(r).Item("IDBancaNominativo"))
            cmd.Parameters.AddWithValue("@DescrBancaAzienda", dsTab.Tables(0).Rows(r).Item("DescrBancaAzienda"))
            cmd.Parameters.AddWithValue("@DescrbancaNominativo", dsTab.Tables(0).Rows(r).Item("DescrbancaNominativo"))

            ' As in the other methods, the command runs on the one connection opened before the
            ' loop.
            BckAD.InsertCommand = cmd
            BckAD.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        Finally
        cnc.Close()
        End Try

        dsTab = Nothing
    End Sub

    ''' <summary>
    ''' Copies every row returned by SQL_DSTabBanche into TabBanche column for column, using the
    ''' same clear, read and insert steps and the shared progress counter.
    ''' </summary>
    Public Sub AggiornaBanche()

        Call EliminaRecordIntabelle("TabBanche")

        Dim dsTab As DataSet

        dsTab = SQL_DSTabBanche(Nothing, Nothing)
        Dim StrConnessioneDBBackup As String = _PercorsoFileDbBackup()
        Dim cnc As New SqlConnection(StrConnessioneDBBackup)
        Dim cmd As SqlCommand
        Dim BckAD As New SqlDataAdapter

        cnc.Open()
        Try
        For r As Integer = 0 To dsTab.Tables(0).Rows.Count - 1


            Dim strSQL As String

            ' Column names here are unbracketed, and each parameter name matches its column. A
            ' column added to this list needs a matching AddWithValue below, or SqlClient reports
            ' an undeclared parameter variable.
            strSQL = "INSERT INTO TabBanche (IDBanca, NomeBanca, IBAN, CIN, ABI, CAB, CCNum, BIC, IDAzienda, " &
                    "IDAnagrafica, IDTipoContatto, " &
                    "DescrizioneContatto, Predefinito,HomeBanking) " &
                    "VALUES (@IDBanca, @NomeBanca, @IBAN, @CIN, @ABI, @CAB, @CCNum, @BIC, @IDAzienda, @IDAnagrafica, " &
                    "@IDTipoContatto, " &
                    "@DescrizioneContatto, @Predefinito, @HomeBanking)"

            cmd = New SqlCommand(strSQL, cnc)

            cmd.Parameters.AddWithValue("@IDBanca", dsTab.Tables(0).Rows(r).Item("IDBanca"))
            cmd.Parameters.AddWithValue("@NomeBanca", dsTab.Tables(0).Rows(r).Item("NomeBanca"))
            ' Bank codes and account numbers are copied as read, with no validation or
            ' reformatting.
            cmd.Parameters.AddWithValue("@IBAN", dsTab.Tables(0).Rows(r).Item("IBAN"))


            cmd.Parameters.AddWithValue("@CIN", dsTab.Tables(0).Rows(r).Item("CIN"))
            cmd.Parameters.AddWithValue("@ABI", dsTab.Tables(0).Rows(r).Item("ABI"))
            cmd.Parameters.AddWithValue("@CAB", dsTab.Tables(0).Rows(r).Item("CAB"))
            cmd.Parameters.AddWithValue("@CCNum", dsTab.Tables(0).Rows(r).Item("CCNum"))
            cmd.Parameters.AddWithValue("@BIC", dsTab.Tables(0).Rows(r).Item("BIC"))
            cmd.Parameters.AddWithValue("@IDAzienda", dsTab.Tables(0).Rows(r).Item("IDAzienda"))
            cmd.Parameters.AddWithValue("@IDAnagrafica", dsTab.Tables(0).Rows(r).Item("IDAnagrafica"))
            cmd.Parameters.AddWithValue("@IDTipoContatto", dsTab.Tables(0).Rows(r).Item("IDTipoContatto"))
            cmd.Parameters.AddWithValue("@DescrizioneContatto", dsTab.Tables(0).Rows(r).Item("DescrizioneContatto"))
            cmd.Parameters.AddWithValue("@Predefinito", dsTab.Tables(0).Rows(r).Item("Predefinito"))
            cmd.Parameters.AddWithValue("@HomeBanking", dsTab.Tables(0).Rows(r).Item("HomeBanking"))

            BckAD.InsertCommand = cmd
            BckAD.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        Finally
        cnc.Close()
        End Try

        ' Clearing the reference only lets the DataSet be garbage collected; it does not dispose
        ' it.
        dsTab = Nothing
    End Sub

    ''' <summary>
    ''' Copies account reminder rows into the backup. It follows the same delete, read and
    ''' row-by-row insert steps, advances the same counter, and clears TabPromemoriaConti first.
    ''' </summary>
    Public Sub AggiornaTabPromemoriaConti()

        Call EliminaRecordIntabelle("TabPromemoriaConti")

        Dim dsTab As DataSet

        dsTab = SQL_DSTabPromemoriaConti(Nothing, Nothing)
        Dim StrConnessioneDBBackup As String = _PercorsoFileDbBackup()
        Dim cnc As New SqlConnection(StrConnessioneDBBackup)
        Dim cmd As SqlCommand
        Dim BckAD As New SqlDataAdapter


        cnc.Open()
        Try
        For r As Integer = 0 To dsTab.Tables(0).Rows.Count - 1


            Dim strSQL As String

            strSQL = "INSERT INTO TabPromemoriaConti (IDConto, Data, Descrizione, TotAcquistato, TotSaldato, " &
                    "IDAnagrafica, Nominativo, TipoContatto) " &
                    "VALUES (@IDConto, @Data, @Descrizione, @TotAcquistato, @TotSaldato, @IDAnagrafica, @Nominativo, @TipoContatto)"

            cmd = New SqlCommand(strSQL, cnc)

            ' IDConto is inserted explicitly, like the keys of the other tables, so backup rows
            ' keep the same identifiers as the working rows.
            cmd.Parameters.AddWithValue("@IDConto", dsTab.Tables(0).Rows(r).Item("IDConto"))
            cmd.Parameters.AddWithValue("@Data", dsTab.Tables(0).Rows(r).Item("Data"))
            cmd.Parameters.AddWithValue("@Descrizione", dsTab.Tables(0).Rows(r).Item("Descrizione"))

            ' TotAcquistato and TotSaldato are copied as stored; nothing here recomputes them from
            ' payments or journal rows.
            cmd.Parameters.AddWithValue("@TotAcquistato", dsTab.Tables(0).Rows(r).Item("TotAcquistato"))
            cmd.Parameters.AddWithValue("@TotSaldato", dsTab.Tables(0).Rows(r).Item("TotSaldato"))
            cmd.Parameters.AddWithValue("@IDAnagrafica", dsTab.Tables(0).Rows(r).Item("IDAnagrafica"))
            cmd.Parameters.AddWithValue("@Nominativo", dsTab.Tables(0).Rows(r).Item("Nominativo"))
            cmd.Parameters.AddWithValue("@TipoContatto", dsTab.Tables(0).Rows(r).Item("TipoContatto"))


            ' The adapter again serves only as a holder for the per-row insert command.
            BckAD.InsertCommand = cmd
            BckAD.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        Finally
        cnc.Close()
        End Try

        dsTab = Nothing
    End Sub

    ''' <summary>
    ''' Copies delivery address rows into the backup's DestinazioneMerce table, one insert per row,
    ''' and advances the shared progress counter after each insert.
    ''' </summary>
    Public Sub AggiornaDestinazioneMerce()
        'Aggiorna DestinazioneMerce all'interno del file di Backup.mdf

        Call EliminaRecordIntabelle("DestinazioneMerce")


        Dim dsTab As DataSet

        dsTab = SQL_DSDestinazioneMerce(Nothing, Nothing)
        Dim StrConnessioneDBBackup As String = _PercorsoFileDbBackup()
        Dim cnc As New SqlConnection(StrConnessioneDBBackup)
        Dim cmd As SqlCommand
        Dim BckAD As New SqlDataAdapter

        cnc.Open()
        Try
        For r As Integer = 0 To dsTab.Tables(0).Rows.Count - 1

            Dim strSQL As String
            ' Column and parameter names contain accented letters (SocietàCL2, Città2), which SQL
            ' Server accepts as regular identifiers. The source DataSet must expose columns with
            ' exactly this spelling, or the Item lookups below throw ArgumentException.
            strSQL = "INSERT INTO DestinazioneMerce (IDDestinazione, IDAnagrafica, TipoAnagrafica, SocietàCL2, " &
                                                    "Indirizzo2, Città2, Provincia2, CAP2, Nazione2, TipoDestinazione, " &
                                                    "Telefono, Telefono2, Fax) " &
                "VALUES (@IDDestinazione, @IDAnagrafica, @TipoAnagrafica, @SocietàCL2, @Indirizzo2, @Città2, @Provincia2, @CAP2, @Nazione2," & " @TipoDestinazione, @Telefono, @Telefono2, @Fax)"

            cmd = New SqlCommand(strSQL, cnc)

            ' IDDestinazione and IDAnagrafica are copied unchanged, so each address stays linked
            ' to the same contact ID in the backup.
            cmd.Parameters.AddWithValue("@IDDestinazione", dsTab.Tables(0).Rows(r).Item("IDDestinazione"))
            cmd.Parameters.AddWithValue("@IDAnagrafica", dsTab.Tables(0).Rows(r).Item("IDAnagrafica"))
            cmd.Parameters.AddWithValue("@TipoAnagrafica", dsTab.Tables(0).Rows(r).Item("TipoAnagrafica"))
            cmd.Parameters.AddWithValue("@SocietàCL2", dsTab.Tables(0).Rows(r).Item("SocietàCL2"))
            cmd.Parameters.AddWithValue("@Indirizzo2", dsTab.Tables(0).Rows(r).Item("Indirizzo2"))

            cmd.Parameters.AddWithValue("@Città2", dsTab.Tables(0).Rows(r).Item("Città2"))
            cmd.Parameters.AddWithValue("@Provincia2", dsTab.Tables(0).Rows(r).Item("Provincia2"))
            cmd.Parameters.AddWithValue("@CAP2", dsTab.Tables(0).Rows(r).Item("CAP2"))
            cmd.Parameters.AddWithValue("@Nazione2", dsTab.Tables(0).Rows(r).Item("Nazione2"))
            cmd.Parameters.AddWithValue("@TipoDestinazione", dsTab.Tables(0).Rows(r).Item("TipoDestinazione"))

            ' Phone and fax values pass through as read; a DBNull in the source becomes SQL NULL
            ' in the backup.
            cmd.Parameters.AddWithValue("@Telefono", dsTab.Tables(0).Rows(r).Item("Telefono"))
            cmd.Parameters.AddWithValue("@Telefono2", dsTab.Tables(0).Rows(r).Item("Telefono2"))
            cmd.Parameters.AddWithValue("@Fax", dsTab.Tables(0).Rows(r).Item("Fax"))


            BckAD.InsertCommand = cmd
            BckAD.InsertCommand.ExecuteNonQuery()

            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar

        Next

        ' Closing returns the connection to the pool. The next table method opens a new one from
        ' the same connection string.
        Finally
        cnc.Close()
        End Try

        dsTab = Nothing
    End Sub

#End Region


End Class
