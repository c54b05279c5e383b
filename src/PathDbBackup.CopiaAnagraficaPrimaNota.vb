Imports System.Data.SqlClient

Partial Public Class PathDbBackup
    Inherits System.Windows.Forms.Form

    ' Document type ids stored in TipoDocumento, grouped as PrimaNotaIva books their VAT:
    ' 0 no document, 2 and 13 on the debit side, 3, 10, 12 and 14 on the credit side.
    Private Enum TipoDocume As Integer
        DocInterno = 0
        Fattura = 2
        FatturaAllaConsegna = 3
        FatturaElettronicaPA = 10
        FatturaAcquistoElettronica = 10
        NotaDiCredito = 12
        NotaDiDebito = 13
        DDTFornitore = 14
    End Enum

    ''' <summary>
    ''' Copies every row of the first table from SQL_DSAnagrafica into ANAGRAFICA in the backup
    ''' database, column for column under the same names, including IDAnagrafica unchanged. Each
    ''' insert is its own statement with no transaction around the loop, so rows inserted before a
    ''' failing row remain in the backup.
    ''' </summary>
    Sub AggiornaAnagrafica()

        '------------------------------------------------------------Tabella ANAGRAFICA
        EliminaRecordIntabelle("ANAGRAFICA")

        ' The loop reads only Tables(0), so the first table of the returned DataSet must hold
        ' every column named below, or the DataRow indexer throws ArgumentException.
        Dim DsAnagrafica As DataSet = SQL_DSAnagrafica(Nothing)
        Dim ConnessioneLaVoro As String = _PercorsoFileDbBackup()
        ' The connection is opened once and shared by every insert in the loop.
        Dim cn As New SqlConnection(ConnessioneLaVoro)
        Dim m_SqlCmd As SqlCommand
        Dim adp As New SqlDataAdapter

        cn.Open()
        Try

        ' For an empty table the body never runs, nothing is inserted and the progress bar stays
        ' where it was, but the connection is still opened and closed.
        For k As Integer = 0 To DsAnagrafica.Tables(0).Rows.Count - 1
            ' SqlClient matches parameters by name, so the order of the AddWithValue calls need
            ' not follow the column list, and a DBNull in the source row is sent as a database
            ' NULL.
            Dim insert As String = "INSERT INTO ANAGRAFICA ([IDAnagrafica],[Codice], [TipoContatto], [IDTipologia], [IDAzienda], [IDNaturaGiuridica], [DescrizioneNominativo], [RiferimentoPersona],[RagSociale], [Cognome], [Nome], [DataDiNascita], [ComuneNascita], [IDStatoCivile], [Piva], [CodiceFiscale], [Indirizzo], [Cap], [Città], [Provincia], [Telefono], [Telefono2], [Cellulare], [Fax], [Email], [SitoWeb], [Listino], [IDCodiceIVA], [SelezionataIVA], [DescrizioneIVA], [IDBanca], [Banca], [ABI], [CAB], [CCNum], [CIN], [IBAN], [IDModPagamento], [Note], [IDAgenteAssociato], [Provvigione], [Affidabilita], [CreditoIniziale], [TotaleFatturato], [TotalePagato], [TotaleDaPagare], [Garsavia], [Nazione], [Sconto], [PasswordWeb], [Sconto1], [Sconto2], [Sconto3], [IDDestinazionePred], [IDSpedizionaAMezzo], [IDPorto], [IDVettore], [IDcategoriaCliente], [bitDisabilita],[bitCliente],[bitFornitore]) VALUES (@IDAnagrafica, @Codice, @TipoContatto, @IDTipologia, @IDAzienda, @IDNaturaGiuridica, @DescrizioneNominativo, @RiferimentoPersona, @RagSociale, @Cognome, @Nome, @DataDiNascita, @ComuneNascita, @IDStatoCivile, @Piva, @CodiceFiscale ,@Indirizzo, @Cap, @Città, @Provincia, @Telefono, @Telefono2 ,@Cellulare, @Fax, @Email ,@SitoWeb, @Listino, @IDCodiceIVA, @SelezionataIVA, @DescrizioneIVA, @IDBanca, @Banca, @ABI, @CAB, @CCNum, @CIN, @IBAN, @IDModPagamento, @Note, @IDAgenteAssociato, @Provvigione, @Affidabilita, @CreditoIniziale, @TotaleFatturato,@TotalePagato,@TotaleDaPagare,@Garsavia,@Nazione,@Sconto,@PasswordWeb,@Sconto1,@Sconto2,@Sconto3, @IDDestinazionePred, @IDSpedizionaAMezzo, @IDPorto, @IDVettore, @IDcategoriaCliente, @bitDisabilita, @bitCliente, @bitFornitore) "
            m_SqlCmd = New SqlCommand(insert, cn)
            m_SqlCmd.Parameters.AddWithValue("@IDAnagrafica", DsAnagrafica.Tables(0).Rows(k)("IDAnagrafica"))
            m_SqlCmd.Parameters.AddWithValue("@Codice", DsAnagrafica.Tables(0).Rows(k)("Codice"))
            m_SqlCmd.Parameters.AddWithValue("@TipoContatto", DsAnagrafica.Tables(0).Rows(k)("TipoContatto"))
            m_SqlCmd.Parameters.AddWithValue("@IDTipologia", DsAnagrafica.Tables(0).Rows(k)("IDTipologia"))
            m_SqlCmd.Parameters.AddWithValue("@IDAzienda", DsAnagrafica.Tables(0).Rows(k)("IDAzienda"))
            m_SqlCmd.Parameters.AddWithValue("@IDNaturaGiuridica", DsAnagrafica.Tables(0).Rows(k)("IDNaturaGiuridica"))
            m_SqlCmd.Parameters.AddWithValue("@DescrizioneNominativo", DsAnagrafica.Tables(0).Rows(k)("DescrizioneNominativo"))
            m_SqlCmd.Parameters.AddWithValue("@RiferimentoPersona", DsAnagrafica.Tables(0).Rows(k)("RiferimentoPersona"))
            m_SqlCmd.Parameters.AddWithValue("@RagSociale", DsAnagrafica.Tables(0).Rows(k)("RagSociale"))
            m_SqlCmd.Parameters.AddWithValue("@Cognome", DsAnagrafica.Tables(0).Rows(k)("Cognome"))
            m_SqlCmd.Parameters.AddWithValue("@Nome", DsAnagrafica.Tables(0).Rows(k)("Nome"))
            m_SqlCmd.Parameters.AddWithValue("@DataDiNascita", DsAnagrafica.Tables(0).Rows(k)("DataDiNascita"))
            m_SqlCmd.Parameters.AddWithValue("@ComuneNascita", DsAnagrafica.Tables(0).Rows(k)("ComuneNascita"))
            m_SqlCmd.Parameters.AddWithValue("@IDStatoCivile", DsAnagrafica.Tables(0).Rows(k)("IDStatoCivile"))
            m_SqlCmd.Parameters.AddWithValue("@Piva", DsAnagrafica.Tables(0).Rows(k)("Piva"))
            m_SqlCmd.Parameters.AddWithValue("@CodiceFiscale", DsAnagrafica.Tables(0).Rows(k)("CodiceFiscale"))
            m_SqlCmd.Parameters.AddWithValue("@Indirizzo", DsAnagrafica.Tables(0).Rows(k)("Indirizzo"))
            m_SqlCmd.Parameters.AddWithValue("@Cap", DsAnagrafica.Tables(0).Rows(k)("Cap"))
            m_SqlCmd.Parameters.AddWithValue("@Città", DsAnagrafica.Tables(0).Rows(k)("Città"))
            m_SqlCmd.Parameters.AddWithValue("@Provincia", DsAnagrafica.Tables(0).Rows(k)("Provincia"))
            m_SqlCmd.Parameters.AddWithValue("@Telefono", DsAnagrafica.Tables(0).Rows(k)("Telefono"))
            m_SqlCmd.Parameters.AddWithValue("@Telefono2", DsAnagrafica.Tables(0).Rows(k)("Telefono2"))
            m_SqlCmd.Parameters.AddWithValue("@Cellulare", DsAnagrafica.Tables(0).Rows(k)("Cellulare"))
            m_SqlCmd.Parameters.AddWithValue("@Fax", DsAnagrafica.Tables(0).Rows(k)("Fax"))
            m_SqlCmd.Parameters.AddWithValue("@Email", DsAnagrafica.Tables(0).Rows(k)("Email"))
            m_SqlCmd.Parameters.AddWithValue("@SitoWeb", DsAnagrafica.Tables(0).Rows(k)("SitoWeb"))
            m_SqlCmd.Parameters.AddWithValue("@Listino", DsAnagrafica.Tables(0).Rows(k)("Listino"))
            m_SqlCmd.Parameters.AddWithValue("@IDCodiceIVA", DsAnagrafica.Tables(0).Rows(k)("IDCodiceIVA"))
            m_SqlCmd.Parameters.AddWithValue("@SelezionataIVA", DsAnagrafica.Tables(0).Rows(k)("SelezionataIVA"))
            m_SqlCmd.Parameters.AddWithValue("@DescrizioneIVA", DsAnagrafica.Tables(0).Rows(k)("DescrizioneIVA"))
            m_SqlCmd.Parameters.AddWithValue("@IDBanca", DsAnagrafica.Tables(0).Rows(k)("IDBanca"))
            m_SqlCmd.Parameters.AddWithValue("@Banca", DsAnagrafica.Tables(0).Rows(k)("Banca"))
            m_SqlCmd.Parameters.AddWithValue("@ABI", DsAnagrafica.Tables(0).Rows(k)("ABI"))
            m_SqlCmd.Parameters.AddWithValue("@CAB", DsAnagrafica.Tables(0).Rows(k)("CAB"))
            m_SqlCmd.Parameters.AddWithValue("@CCNum", DsAnagrafica.Tables(0).Rows(k)("CCNum"))
            m_SqlCmd.Parameters.AddWithValue("@CIN", DsAnagrafica.Tables(0).Rows(k)("CIN"))
            m_SqlCmd.Parameters.AddWithValue("@IBAN", DsAnagrafica.Tables(0).Rows(k)("IBAN"))
            m_SqlCmd.Parameters.AddWithValue("@IDModPagamento", DsAnagrafica.Tables(0).Rows(k)("IDModPagamento"))
            m_SqlCmd.Parameters.AddWithValue("@Note", DsAnagrafica.Tables(0).Rows(k)("Note"))
            m_SqlCmd.Parameters.AddWithValue("@IDAgenteAssociato", DsAnagrafica.Tables(0).Rows(k)("IDAgenteAssociato"))
            m_SqlCmd.Parameters.AddWithValue("@Provvigione", DsAnagrafica.Tables(0).Rows(k)("Provvigione"))
            m_SqlCmd.Parameters.AddWithValue("@Affidabilita", DsAnagrafica.Tables(0).Rows(k)("Affidabilita"))
            m_SqlCmd.Parameters.AddWithValue("@CreditoIniziale", DsAnagrafica.Tables(0).Rows(k)("CreditoIniziale"))
            m_SqlCmd.Parameters.AddWithValue("@TotaleFatturato", DsAnagrafica.Tables(0).Rows(k)("TotaleFatturato"))
            m_SqlCmd.Parameters.AddWithValue("@TotalePagato", DsAnagrafica.Tables(0).Rows(k)("TotalePagato"))
            m_SqlCmd.Parameters.AddWithValue("@TotaleDaPagare", DsAnagrafica.Tables(0).Rows(k)("TotaleDaPagare"))
            m_SqlCmd.Parameters.AddWithValue("@Garsavia", DsAnagrafica.Tables(0).Rows(k)("Garsavia"))
            m_SqlCmd.Parameters.AddWithValue("@Nazione", DsAnagrafica.Tables(0).Rows(k)("Nazione"))
            m_SqlCmd.Parameters.AddWithValue("@Sconto", DsAnagrafica.Tables(0).Rows(k)("Sconto"))
            m_SqlCmd.Parameters.AddWithValue("@PasswordWeb", DsAnagrafica.Tables(0).Rows(k)("PasswordWeb"))
            m_SqlCmd.Parameters.AddWithValue("@Sconto1", DsAnagrafica.Tables(0).Rows(k)("Sconto1"))
            m_SqlCmd.Parameters.AddWithValue("@Sconto2", DsAnagrafica.Tables(0).Rows(k)("Sconto2"))
            m_SqlCmd.Parameters.AddWithValue("@Sconto3", DsAnagrafica.Tables(0).Rows(k)("Sconto3"))
            m_SqlCmd.Parameters.AddWithValue("@IDDestinazionePred", DsAnagrafica.Tables(0).Rows(k)("IDDestinazionePred"))
            m_SqlCmd.Parameters.AddWithValue("@IDSpedizionaAMezzo", DsAnagrafica.Tables(0).Rows(k)("IDSpedizionaAMezzo"))
            m_SqlCmd.Parameters.AddWithValue("@IDPorto", DsAnagrafica.Tables(0).Rows(k)("IDPorto"))
            m_SqlCmd.Parameters.AddWithValue("@IDVettore", DsAnagrafica.Tables(0).Rows(k)("IDVettore"))
            m_SqlCmd.Parameters.AddWithValue("@IDcategoriaCliente", DsAnagrafica.Tables(0).Rows(k)("IDcategoriaCliente"))
            m_SqlCmd.Parameters.AddWithValue("@bitDisabilita", DsAnagrafica.Tables(0).Rows(k)("bitDisabilita"))
            m_SqlCmd.Parameters.AddWithValue("@bitCliente", DsAnagrafica.Tables(0).Rows(k)("bitCliente"))
            m_SqlCmd.Parameters.AddWithValue("@bitFornitore", DsAnagrafica.Tables(0).Rows(k)("bitFornitore"))
            ' The adapter only holds the command here, and ExecuteNonQuery runs the INSERT at
            ' once, one round trip per row.
            adp.InsertCommand = m_SqlCmd
            adp.InsertCommand.ExecuteNonQuery()

            ' Counts registry rows only. For example, with the counter at 0 and 250 rows, the bar
            ' ends at 250.
            IncrNumProgBar += 1
            ProgressBarBackup.Value = IncrNumProgBar

        Next
        Finally
            cn.Close()
        End Try

        ' Drops the local reference to the loaded DataSet once all rows are written.
        DsAnagrafica = Nothing
    End Sub

    ''' <summary>
    ''' Copies the cash-book rows from SQL_DSTabPrimaNota into TabPrimaNota, renaming source columns
    ''' and filling the VAT and cash/bank columns for each row. It does not touch IncrNumProgBar or
    ''' the progress bar.
    ''' </summary>
    Sub AggiornaTabPrimaNota()

        EliminaRecordIntabelle("TabPrimaNota")

        Dim DsTabPrimaNota As DataSet = SQL_DSTabPrimaNota()
        Dim ConnessioneLaVoro As String = _PercorsoFileDbBackup()
        Dim cn As New SqlConnection(ConnessioneLaVoro)
        Dim m_SqlCmd As SqlCommand
        Dim adp As New SqlDataAdapter


        cn.Open()
        Try

        For k As Integer = 0 To DsTabPrimaNota.Tables(0).Rows.Count - 1
            Dim insert As String = "INSERT INTO TabPrimaNota ([IDPrimaNota], [CassaEntrate], [CassaUscite], [BancaEntrate], [BancaUscite], [Data], [Operazione], [IvaACredito], [IvaADebito], [Importo], [NumeroDocumento], [TipoDocumento], [DescrizionePagamento], [IDUtente], [NumeroRegistro], [NomeBanca], [Anno], [IDDocumento], [AccreditoIn], [IDModPagamento], [IDAzienda]) VALUES (@IDPrimaNota, @CassaEntrate, @CassaUscite, @BancaEntrate, @BancaUscite, @Data, @Operazione, @IvaACredito, @IvaADebito, @Importo, @NumeroDocumento, @TipoDocumento, @DescrizionePagamento, @IDUtente, @NumeroRegistro, @NomeBanca, @Anno, @IDDocumento, @AccreditoIn, @IDModPagamento, @IDAzienda)"
            m_SqlCmd = New SqlCommand(insert, cn)
            ' IDPrimaNotaContabile feeds both IDPrimaNota and IDDocumento, so in the backup both
            ' columns hold the same value in every row.
            m_SqlCmd.Parameters.AddWithValue("@IDPrimaNota", DsTabPrimaNota.Tables(0).Rows(k)("IDPrimaNotaContabile"))
            m_SqlCmd.Parameters.AddWithValue("@Data", DsTabPrimaNota.Tables(0).Rows(k)("Data"))
            m_SqlCmd.Parameters.AddWithValue("@Anno", DsTabPrimaNota.Tables(0).Rows(k)("Anno"))
            m_SqlCmd.Parameters.AddWithValue("@IDDocumento", DsTabPrimaNota.Tables(0).Rows(k)("IDPrimaNotaContabile"))
            m_SqlCmd.Parameters.AddWithValue("@Operazione", DsTabPrimaNota.Tables(0).Rows(k)("Operazione"))
            ' ImportoDoc goes into Importo here. When AccreditoIn and Tipologia match a case
            ' below, it also goes into one of the four cash/bank columns, so the amount appears
            ' twice in that row.
            m_SqlCmd.Parameters.AddWithValue("@Importo", DsTabPrimaNota.Tables(0).Rows(k)("ImportoDoc"))
            m_SqlCmd.Parameters.AddWithValue("@NumeroDocumento", DsTabPrimaNota.Tables(0).Rows(k)("Numerazione"))
            m_SqlCmd.Parameters.AddWithValue("@TipoDocumento", DsTabPrimaNota.Tables(0).Rows(k)("TipoDocumento"))
            m_SqlCmd.Parameters.AddWithValue("@DescrizionePagamento", DsTabPrimaNota.Tables(0).Rows(k)("DescrizionePagamento"))
            m_SqlCmd.Parameters.AddWithValue("@NomeBanca", DsTabPrimaNota.Tables(0).Rows(k)("NomeBanca"))
            m_SqlCmd.Parameters.AddWithValue("@IDUtente", DsTabPrimaNota.Tables(0).Rows(k)("IDUtente"))
            m_SqlCmd.Parameters.AddWithValue("@AccreditoIn", DsTabPrimaNota.Tables(0).Rows(k)("AccreditoIn"))
            ' IDModPagamento and NumeroRegistro are always written as 0, and IDAzienda comes from
            ' intIDAziendaCorrente rather than from the source row, so these three columns reflect
            ' the current state instead of the original rows.
            m_SqlCmd.Parameters.AddWithValue("@IDModPagamento", 0)
            m_SqlCmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            m_SqlCmd.Parameters.AddWithValue("@NumeroRegistro", 0)

            ' CInt and CStr throw on a DBNull, so TipoDocumento and Tipologia must be filled in
            ' every source row. AccreditoIn goes through ToString, so a null there does not throw
            ' and matches neither literal below.
            Dim TipoDoc As Integer = CInt(DsTabPrimaNota.Tables(0).Rows(k)("TipoDocumento"))
            Dim Causale As String = CStr(DsTabPrimaNota.Tables(0).Rows(k)("Tipologia"))
            Dim AccreditoIn As String = DsTabPrimaNota.Tables(0).Rows(k)("AccreditoIn").ToString

            ' For internal documents the VAT side depends on Tipologia. Ricavo or Attività puts
            ' ImportoIva into IvaADebito, while Costo or Passività puts it into IvaACredito, and
            ' the other column gets 0. For example, a DocInterno with Tipologia Costo and
            ' ImportoIva 22 gives IvaACredito 22 and IvaADebito 0.
            If TipoDoc = TipoDocume.DocInterno Then
                If Causale = "Ricavo" Or Causale = "Attività" Then
                    m_SqlCmd.Parameters.AddWithValue("@IvaADebito", DsTabPrimaNota.Tables(0).Rows(k)("ImportoIva"))
                    m_SqlCmd.Parameters.AddWithValue("@IvaACredito", 0)
                ElseIf Causale = "Costo" Or Causale = "Passività" Then
                    m_SqlCmd.Parameters.AddWithValue("@IvaACredito", DsTabPrimaNota.Tables(0).Rows(k)("ImportoIva"))
                    m_SqlCmd.Parameters.AddWithValue("@IvaADebito", 0)
                End If
            ElseIf TipoDoc = TipoDocume.Fattura Or TipoDoc = TipoDocume.NotaDiDebito Then
                ' Fattura and NotaDiDebito always book VAT as debit whatever Tipologia says. For
                ' example, a Fattura with Tipologia Costo and ImportoIva 22 still gives IvaADebito
                ' 22 and IvaACredito 0.
                m_SqlCmd.Parameters.AddWithValue("@IvaADebito", DsTabPrimaNota.Tables(0).Rows(k)("ImportoIva"))
                m_SqlCmd.Parameters.AddWithValue("@IvaACredito", 0)
            ElseIf TipoDoc = TipoDocume.FatturaAllaConsegna Or TipoDoc = TipoDocume.NotaDiCredito Or TipoDoc = TipoDocume.DDTFornitore Or TipoDoc = TipoDocume.FatturaElettronicaPA Or TipoDoc = TipoDocume.FatturaAcquistoElettronica Then
                ' These five types book ImportoIva as VAT credit, again without checking
                ' Tipologia.
                m_SqlCmd.Parameters.AddWithValue("@IvaACredito", DsTabPrimaNota.Tables(0).Rows(k)("ImportoIva"))
                m_SqlCmd.Parameters.AddWithValue("@IvaADebito", 0)
            End If
            If Not m_SqlCmd.Parameters.Contains("@IvaADebito") Then m_SqlCmd.Parameters.AddWithValue("@IvaADebito", 0)
            If Not m_SqlCmd.Parameters.Contains("@IvaACredito") Then m_SqlCmd.Parameters.AddWithValue("@IvaACredito", 0)

            ' AccreditoIn chooses cash or bank by exact match on Cassa or Banca, and Tipologia
            ' chooses income (Ricavo, Attività) or expense (Costo, Passività). For example,
            ' AccreditoIn Banca, Tipologia Costo and ImportoDoc 122 give BancaUscite 122 and
            ' BancaEntrate 0.
            If AccreditoIn = "Cassa" Then
                If Causale = "Ricavo" Or Causale = "Attività" Then
                    m_SqlCmd.Parameters.AddWithValue("@CassaEntrate", DsTabPrimaNota.Tables(0).Rows(k)("ImportoDoc"))
                    m_SqlCmd.Parameters.AddWithValue("@CassaUscite", 0)
                ElseIf Causale = "Costo" Or Causale = "Passività" Then
                    m_SqlCmd.Parameters.AddWithValue("@CassaUscite", DsTabPrimaNota.Tables(0).Rows(k)("ImportoDoc"))
                    m_SqlCmd.Parameters.AddWithValue("@CassaEntrate", 0)
                End If
            ElseIf AccreditoIn = "Banca" Then
                If Causale = "Ricavo" Or Causale = "Attività" Then
                    m_SqlCmd.Parameters.AddWithValue("@BancaEntrate", DsTabPrimaNota.Tables(0).Rows(k)("ImportoDoc"))
                    m_SqlCmd.Parameters.AddWithValue("@BancaUscite", 0)
                ElseIf Causale = "Costo" Or Causale = "Passività" Then
                    m_SqlCmd.Parameters.AddWithValue("@BancaUscite", DsTabPrimaNota.Tables(0).Rows(k)("ImportoDoc"))
                    m_SqlCmd.Parameters.AddWithValue("@BancaEntrate", 0)
                End If
            Else
                ' Any other AccreditoIn value, null included, writes 0 to all four cash/bank
                ' columns, so the row keeps only Importo and its VAT.
                m_SqlCmd.Parameters.AddWithValue("@CassaEntrate", 0)
                m_SqlCmd.Parameters.AddWithValue("@CassaUscite", 0)
                m_SqlCmd.Parameters.AddWithValue("@BancaEntrate", 0)
                m_SqlCmd.Parameters.AddWithValue("@BancaUscite", 0)
            End If
            If Not m_SqlCmd.Parameters.Contains("@CassaEntrate") Then m_SqlCmd.Parameters.AddWithValue("@CassaEntrate", 0)
            If Not m_SqlCmd.Parameters.Contains("@CassaUscite") Then m_SqlCmd.Parameters.AddWithValue("@CassaUscite", 0)
            If Not m_SqlCmd.Parameters.Contains("@BancaEntrate") Then m_SqlCmd.Parameters.AddWithValue("@BancaEntrate", 0)
            If Not m_SqlCmd.Parameters.Contains("@BancaUscite") Then m_SqlCmd.Parameters.AddWithValue("@BancaUscite", 0)

            ' As in AggiornaAnagrafica, each row is its own INSERT on the shared open connection,
            ' with no transaction around the loop.
            adp.InsertCommand = m_SqlCmd
            adp.InsertCommand.ExecuteNonQuery()

        Next
        Finally
            ' The connection is closed after the last row or when an insert fails, so it stays open for the whole loop.
            cn.Close()
        End Try

        ' Drops the local reference to the loaded DataSet once all rows are written.
        DsTabPrimaNota = Nothing
    End Sub

End Class
