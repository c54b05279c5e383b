' Reads, counts, inserts, updates and deletes rows in the payment tables TabPagamenti,
' TabPagamentiDettagli and TabPagamentiPrimaRegistrazione, and rolls payment totals up into
' TabDocumenti. Some statements concatenate caller-supplied SQL fragments or numbers into the
' text, while others bind values through a Dictionary of named parameters, and each statement is
' handed to the helper object cl. A partial payment flows through Ins_TabPagamentiDettagli, then
' Upd_TabPagamenti, then Upd_SaldoResiduoInDoc. Document totals are summed from TabPagamenti, so
' the instalment row must be updated before the roll-up runs. Most methods catch exceptions, show
' a MessageBox and return 0, Nothing or nothing at all, so callers never see the exception itself.
Imports System.Text

Module ModSQL_TabPagamenti

    ''' <summary>
    ''' Returns the rows of TabPagamenti as a DataSet whose table is named TabPagamenti. The fixed
    ''' predicate IDPagamento &gt; '0' gives the WHERE clause a condition, so the caller's fragment
    ''' is appended directly after it and must start with " AND". It returns Nothing when the query
    ''' fails.
    ''' </summary>
    Public Function SQL_DSTabPagamenti(ByVal strCondizAND As String, ByVal strOrdinaPer As String) As DataSet
        Dim strSQL As String
        Dim condizioneAND As New StringBuilder

        ' VB compares a String with Nothing as if it were an empty string, so both a null and an
        ' "" fragment are skipped here. The same holds for the ordering argument.
        If strCondizAND <> Nothing Then condizioneAND.Append(strCondizAND)
        ' Ordering goes after the caller's condition. For example, " AND IDDocumento = 5" and
        ' "DataScadenzaRata" give "... WHERE IDPagamento > '0'  AND IDDocumento = 5 ORDER BY
        ' DataScadenzaRata".
        If strOrdinaPer <> Nothing Then condizioneAND.Append(" ORDER BY " & strOrdinaPer)

        ' Substring(0) returns the whole built string unchanged, so the statement is the fixed
        ' prefix followed by everything appended above.
        strSQL = "SELECT * FROM TabPagamenti WHERE IDPagamento > '0' " & condizioneAND.ToString.Substring(0)
        Try

            Dim DSTabPagamenti As New DataSet

            DSTabPagamenti = cl._DataSet(strSQL, "TabPagamenti")
            Return DSTabPagamenti

        Catch ex As Exception
            ' Callers receive Nothing after this message and must test for it before touching
            ' Tables.
            MessageBox.Show("Errore in SQL_DSTabPagamenti " & vbNewLine & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' strCondizWhere is pasted right after the table name, so it must carry its own WHERE keyword,
    ''' as in " WHERE IDDocumento = 12". An empty string counts every row of TabPagamenti.
    ''' </summary>
    Public Function SQL_ContaRecord_TabPagamenti(ByVal strCondizWhere As String) As Integer
        Dim Conta As Integer = 0
        Dim strWhere As New StringBuilder

        Dim sqlCount As String = " SELECT COUNT(*) FROM TabPagamenti " & strCondizWhere
        Try
            ' Returns the count from the scalar helper. On failure the initial 0 is returned,
            ' which looks the same as a table with no matching rows.
            Conta = cl._sqlScalar_int(sqlCount, Nothing)
            Return Conta
        Catch ex As Exception
            MessageBox.Show($"Errore in: SQL_ContaRecord_TabPagamenti: {ex.Message} ")
            Return Conta
        End Try
    End Function

    ''' <summary>
    ''' Overwrites the payment mode, due date and amount on every TabPagamentiPrimaRegistrazione row
    ''' of the document, so a document with several instalment rows ends up with identical values on
    ''' all of them.
    ''' </summary>
    Public Sub SQL_MOdificaPagamentiStampaPrimaRegistrazione(ByVal intIDModPagamento As Integer, ByVal intIDDoc As Integer,
                                                        ByVal strMOdalitàPagamento As String,
                                                        ByVal strDataRata As String, ByVal valImportoRata As Decimal)

        Dim strSQL As String

        ' The document ID is an Integer and is written into the statement text, while the other
        ' values are bound through the dictionary below.
        strSQL = "UPDATE TabPagamentiPrimaRegistrazione SET " &
             "[IDModPagamento] = @IDModPagamento " &
            ",[ModalitàPagamento] = @ModalitàPagamento " &
            ",[DataScadenzaRata] = @DataScadenzaRata " &
            ",[ImportoRata] = @ImportoRata " &
             $" WHERE IDDocumento = {intIDDoc}"

        ' The due date arrives as a string and passes through FormattaDataISO before it is bound.
        ' The amount is bound as a Decimal.
        Dim Parameter As New Dictionary(Of String, Object) From {
            {"@IDDocumento", intIDDoc},
            {"@IDModPagamento", intIDModPagamento},
            {"@ModalitàPagamento", strMOdalitàPagamento},
            {"@DataScadenzaRata", FormattaDataISO(strDataRata)},
            {"@ImportoRata", valImportoRata}
        }

        Try

            cl._ExecuteNonQueryParam(strSQL, Parameter, "")

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_MOdificaPagamentiStampaPrimaRegistrazione " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one TabPagamentiPrimaRegistrazione row per call. Storing several instalments for a
    ''' document means calling this once per instalment with the same intIDDoc.
    ''' </summary>
    Public Sub SQL_RegistraPagamentiStampaPrimaRegistrazione(ByVal intIDModPagamento As Integer, ByVal intIDDoc As Integer,
                                                        ByVal strMOdalitàPagamento As String,
                                                        ByVal strDataRata As String, ByVal valImportoRata As Decimal)

        Dim strSQL As String

        ' Every column listed here has a matching @ placeholder, and every placeholder has an
        ' entry in the dictionary below.
        strSQL = "INSERT INTO TabPagamentiPrimaRegistrazione (" &
            "[IDDocumento], " &
            "[IDModPagamento], " &
            "[ModalitàPagamento], " &
            "[DataScadenzaRata], " &
            "[ImportoRata]) VALUES (" &
            "@IDDocumento, " &
            "@IDModPagamento, " &
            "@ModalitàPagamento, " &
            "@DataScadenzaRata, " &
            "@ImportoRata) "

        Dim Parameter As New Dictionary(Of String, Object) From {
            {"@IDDocumento", intIDDoc},
            {"@IDModPagamento", intIDModPagamento},
            {"@ModalitàPagamento", strMOdalitàPagamento},
            {"@DataScadenzaRata", FormattaDataISO(strDataRata)},
            {"@ImportoRata", valImportoRata}
        }

        Try

            cl._ExecuteNonQueryParam(strSQL, Parameter, "")

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_RegistraPagamentiStampaPrimaRegistrazione " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Esegue le operazioni SQL per registrare o modificare un pagamento. 
    ''' Se viene passato "_idPagamento" significa che si tratta di una modifica.
    ''' </summary>
    ''' <param name="bitAcconto">da utilizzare per capire se il pagamento è un acconto su fattura/proforma, per nota di credito o altro documento</param>
    ''' <returns>l'ID assegnato al pagamento appena creato o modificato.</returns>
    Public Function SQL_RegistraPagamenti(intIDModPagamento As Integer,
                             strDescrPagamento As String,
                             _DataRata As Date?,
                             valImportoRata As Decimal,
                             bitImpRataSaldato As Boolean,
                             bitImpEntrata As Boolean,
                             bitImpUscita As Boolean,
                             intIDTipoDoc As Integer,
                             strDescrDoc As String,
                             intIDDoc As Integer,
                             strNumeroDocumento As String,
                             _dataFattura As Date?,
                             valImportoDoc As Decimal,
                             intiDAnagrafica As Integer,
                             strRagSociale As String,
                             strAccreditoIn As String,
                             _dataPagamento As Date?,
                             valImportoRataResiduo As Decimal,
                             valImportoRataSaldato As Decimal,
                             intIDTipoConto As Integer,
                             bitRataBloccato As Boolean,
                             intIDBancaAzienda As Integer,
                             intIDBancaNominativo As Integer,
                             strDatiBancaAziendaNs As String,
                             strDatiBancaNominativo As String,
                             intTipoContatto As Integer,
                             bitAcconto As Boolean,
                             strNote As String,
                             strTipoPagamento As String,
                             _DataVersamentoAssegni As Date?,
                             bitAssegnoIncassato As Boolean,
                             bitRibaEmessa As Boolean,
                             Optional _idPagamento As Integer = 0) As Integer
        ' With _idPagamento left at 0, this inserts a new instalment and returns its ID. With a
        ' nonzero _idPagamento, it inserts a row carrying that exact ID and returns it.
        Try

            ' The company ID comes from the global intIDAziendaCorrente and not from a parameter,
            ' so every row is stamped with the company current at call time.
            Dim intIDAzienda As Integer = intIDAziendaCorrente

            Dim strConditionalSql1 As String = ""
            Dim strConditionalSql2 As String = ""
            Dim strConditionalSql3 As String = ""
            Dim strConditionalSql4 As String = ""

            ' A nonzero ID adds IDPagamento to both the column list and the values, and wraps the
            ' batch in SET IDENTITY_INSERT ON/OFF, which SQL Server requires before an explicit
            ' value can be written to an identity column. This branch only inserts; nothing in it
            ' updates or removes an existing row with that ID.
            If _idPagamento <> 0 Then

                strConditionalSql1 = "[IDPagamento],"
                strConditionalSql2 = "@IDPagamento,"
                strConditionalSql3 = " SET IDENTITY_INSERT [TabPagamenti] ON "
                strConditionalSql4 = " SET IDENTITY_INSERT [TabPagamenti] OFF "

            End If

            ' For a new payment the four fragments are empty, so the batch is a plain INSERT. For
            ' an explicit ID it becomes "SET IDENTITY_INSERT ON INSERT ... SET IDENTITY_INSERT
            ' OFF" in one command text.
            Dim strSQL As String = $"{strConditionalSql3}" &
                "INSERT INTO TabPagamenti (" & $"{strConditionalSql1}" &
                               "[IDModPagamento], " &
                               "[DescrizionePagamento], " &
                               "[DataScadenzaRata], " &
                               "[ImportoRata], " &
                               "[Saldato], " &
                               "[Entrata], " &
                               "[Uscita], " &
                               "[TipoDocumento], " &
                               "[DescrizioneDoc], " &
                               "[IDDocumento], " &
                               "[NumeroDocumento], " &
                               "[DataFattura], " &
                               "[ImportoDocumento], " &
                               "[IDAnagrafica], " &
                               "[RagSociale_Nominativo], " &
                               "[AccreditoIn], " &
                               "[DataPagamento], " &
                               "[ImportoResiduo], " &
                               "[ImportoSaldato], " &
                               "[IDTipoConto], " &
                               "[Bloccato], " &
                               "[IDBancaAzienda], " &
                               "[IDBancaNominativo], " &
                               "[DescrBancaAzienda], " &
                               "[DescrbancaNominativo], " &
                               "[TipoContatto], " &
                               "[IDAzienda], " &
                               "[TipoPagamento], " &
                               "[Acconto]," &
                               "[Note], " &
                               "[DataVersamentoAssegno], " &
                               "[AssegnoIncassato], " &
                               "[RibaEmessa]) " &
                           "VALUES (" & $"{strConditionalSql2}" &
                               " @IDModPagamento, " &
                               "@DescrizionePagamento, " &
                               "@DataScadenzaRata, " &
                               "@ImportoRata, " &
                               "@Saldato, " &
                               "@Entrata, " &
                               "@Uscita, " &
                               "@TipoDocumento, " &
                               "@DescrizioneDoc, " &
                               "@IDDocumento, " &
                               "@NumeroDocumento, " &
                               "@DataFattura, " &
                               "@ImportoDocumento, " &
                               "@IDAnagrafica, " &
                               "@RagSociale_Nominativo, " &
                               "@AccreditoIn, " &
                               "@DataPagamento, " &
                               "@ImportoResiduo, " &
                               "@ImportoSaldato, " &
                               "@IDTipoConto, " &
                               "@Bloccato, " &
                               "@IDBancaAzienda, " &
                               "@IDBancaNominativo, " &
                               "@DescrBancaAzienda, " &
                               "@DescrbancaNominativo, " &
                               "@TipoContatto, " &
                               "@IDAzienda, " &
                               "@TipoPagamento, " &
                               "@Acconto, " &
                               "@Note, " &
                               "@DataVersamentoAssegno, " &
                               "@AssegnoIncassato, " &
                               "@RibaEmessa) " & $"{strConditionalSql4}"

            ' Null description, type and note strings are stored as "", whereas a null AccreditoIn
            ' is stored as DBNull. Every nullable date goes through DbDateValue.
            Dim Parameter As New Dictionary(Of String, Object) From {
                {"@IDModPagamento", intIDModPagamento},
                                    {"@DescrizionePagamento", strDescrPagamento},
                                    {"@DataScadenzaRata", DbDateValue(_DataRata)},
                                    {"@ImportoRata", valImportoRata},
                                    {"@Saldato", bitImpRataSaldato},
                                    {"@Entrata", bitImpEntrata},
                                    {"@Uscita", bitImpUscita},
                                    {"@TipoDocumento", intIDTipoDoc},
                                    {"@DescrizioneDoc", strDescrDoc},
                                    {"@IDDocumento", intIDDoc},
                                    {"@NumeroDocumento", strNumeroDocumento},
                                    {"@DataFattura", DbDateValue(_dataFattura)},
                                    {"@ImportoDocumento", valImportoDoc},
                                    {"@IDAnagrafica", intiDAnagrafica},
                                    {"@RagSociale_Nominativo", strRagSociale},
                                    {"@AccreditoIn", If(strAccreditoIn IsNot Nothing, strAccreditoIn, DBNull.Value)},
                                    {"@DataPagamento", DbDateValue(_dataPagamento)},
                                    {"@ImportoResiduo", valImportoRataResiduo},
                                    {"@ImportoSaldato", valImportoRataSaldato},
                                    {"@IDTipoConto", intIDTipoConto},
                                    {"@Bloccato", bitRataBloccato},
                                    {"@IDBancaAzienda", intIDBancaAzienda},
                                    {"@IDBancaNominativo", intIDBancaNominativo},
                                    {"@IDAzienda", intIDAzienda},
                                    {"@DescrBancaAzienda", If(strDatiBancaAziendaNs Is Nothing, "", strDatiBancaAziendaNs)},
                                    {"@DescrbancaNominativo", If(strDatiBancaNominativo Is Nothing, "", strDatiBancaNominativo)},
                                    {"@TipoContatto", intTipoContatto},
                                    {"@Acconto", bitAcconto},
                                    {"@TipoPagamento", If(strTipoPagamento Is Nothing, "", strTipoPagamento)},
                                    {"@Note", If(strNote Is Nothing, "", strNote)},
                                    {"@AssegnoIncassato", bitAssegnoIncassato},
                                    {"@DataVersamentoAssegno", DbDateValue(_DataVersamentoAssegni)},
                                    {"@RibaEmessa", bitRibaEmessa}
                                    }

            ' @IDPagamento is added only in this branch because only the explicit-ID statement
            ' contains that placeholder.
            If _idPagamento <> 0 Then
                Parameter.Add("@IDPagamento", _idPagamento)
                cl._ExecuteNonQueryParam(strSQL, Parameter)
                Return _idPagamento
            Else
                cl._ExecuteNonQueryParam(strSQL, Parameter)
                ' The new ID is read back by a separate query as the largest IDPagamento in the
                ' whole table, so the value returned is whatever maximum exists when that second
                ' query runs.
                Return cl._sqlScalar_int("SELECT MAX(IDPagamento) FROM TabPagamenti")
            End If

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_RegistraPagamenti " & vbNewLine & ex.Message)
            ' 0 signals failure to callers. A successful call returns either the nonzero ID that
            ' was passed in or the value read back after the insert.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Marks an existing instalment as paid or unpaid. Whichever way it goes, the full
    ''' valImportoRata is moved between ImportoSaldato and ImportoResiduo. Partial amounts in
    ''' TabPagamentiDettagli are not read here, and TabDocumenti totals are not recomputed, so
    ''' callers needing document totals must call Upd_SaldoResiduoInDoc afterwards.
    ''' </summary>
    Public Sub SQL_AggiornaPagato(intIDPagamento As Integer,
                                 bitSaldato As Boolean,
                                 dataPagamento As Date?,
                                 valImportoRata As Decimal,
                                 strAccreditoIn As String,
                                 strTipoPagamento As String,
                                 bitAssegnoIncassato As Boolean,
                                 dataVersamentoAssegno As Date?)
        ' Both checks run before any SQL. A non-positive ID, or Saldato without a payment date,
        ' shows an error and returns with the row untouched.
        Try
            ' Validazione: Verifica che l'ID sia valido
            If intIDPagamento <= 0 Then
                MessageBox.Show("L'ID del pagamento da aggiornare non è valido.", "Aggiornamento pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Validazione: Verifica le condizioni del pagamento
            If bitSaldato AndAlso Not dataPagamento.HasValue Then
                MessageBox.Show("Non è possibile impostare il pagamento come saldato senza una data di pagamento valida.", "Aggiornamento pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Query SQL
            Dim strSQL As String = "UPDATE TabPagamenti SET " &
                                "[Saldato] = @Saldato, " &
                                "[DataPagamento] = @DataPagamento, " &
                                "[ImportoSaldato] = @ImportoSaldato, " &
                                "[AccreditoIn] = @AccreditoIn, " &
                                "[TipoPagamento] = @TipoPagamento, " &
                                "[ImportoResiduo] = @ImportoResiduo, " &
                                "[AssegnoIncassato] = @AssegnoIncassato, " &
                                "[DataVersamentoAssegno] = @DataVersamentoAssegno " &
                            "WHERE IDPagamento = @IDPagamento"

            ' Parametri della query
            Dim Parametri As New Dictionary(Of String, Object) From {
                {"@Saldato", bitSaldato},
                {"@IDPagamento", intIDPagamento},
                {"@AccreditoIn", If(strAccreditoIn, "")},
                {"@TipoPagamento", If(strTipoPagamento, "")},
                {"@AssegnoIncassato", bitAssegnoIncassato},
                {"@DataVersamentoAssegno", DbDateValue(dataVersamentoAssegno)}
            }

            ' Logica condizionale per gestire valori specifici
            If bitSaldato Then
                ' Example with valImportoRata = 150: paid gives ImportoSaldato 150, ImportoResiduo
                ' 0 and the given date. Unpaid (the Else branch) gives ImportoSaldato 0,
                ' ImportoResiduo 150 and a NULL DataPagamento, so un-marking a payment also clears
                ' its date.
                Parametri.Add("@DataPagamento", DbDateValue(dataPagamento))
                Parametri.Add("@ImportoResiduo", 0D)
                Parametri.Add("@ImportoSaldato", valImportoRata)
            Else
                Parametri.Add("@DataPagamento", DBNull.Value)
                Parametri.Add("@ImportoResiduo", valImportoRata)
                Parametri.Add("@ImportoSaldato", 0D)
            End If

            ' Esecuzione della query
            cl._ExecuteNonQueryParam(strSQL, Parametri)

        Catch ex As Exception
            ' Gestione degli errori
            MessageBox.Show("Errore durante l'aggiornamento dello stato del pagamento." & vbCrLf & ex.Message, "SQL_AggiornaPagato", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the highest IDPagamento among rows matching both the document type and the document
    ''' ID. The two integers are quoted into the text, and the initial 0 is returned on error.
    ''' </summary>
    Public Function SQL_UltimoIDPagamRegistrato(intTipoDocumento As Integer, intIDDOc As Integer) As Integer
        Dim Conta As Integer = 0
        Dim strWhere As New StringBuilder

        Dim sqlCount As String = "SELECT MAX(IDPagamento) AS UltimoID FROM TabPagamenti WHERE TipoDocumento = '" & intTipoDocumento & "' AND IDDocumento = '" & intIDDOc & "'"

        Try
            Conta = cl._sqlScalar_int(sqlCount, Nothing)
            Return Conta
        Catch ex As Exception
            MessageBox.Show($"Errore in: SQL_UltimoIDPagamRegistrato: {ex.Message} ")
            Return Conta
        End Try
    End Function


    ''' <summary>
    ''' Deletion is always limited to the current company. strCondizAND is appended after that
    ''' filter and must start with " AND", as in " AND IDDocumento = 7". An empty fragment deletes
    ''' every payment of the current company.
    ''' </summary>
    Public Sub SQL_EliminaPagamento(strCondizAND As String)
        Dim strSQL As String

        strSQL = "DELETE FROM TabPagamenti " &
                 "WHERE IDAzienda = '" & intIDAziendaCorrente & "' " & strCondizAND

        Try

            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show($"Errore in: SQL_EliminaPagamento: {ex.Message} ")
        End Try
    End Sub


    ''' <summary>
    ''' Removes every detail row of the document. It does not recompute ImportoSaldato or
    ''' ImportoResiduo in TabPagamenti, nor the totals in TabDocumenti.
    ''' </summary>
    Public Sub SQL_EliminaDettagliPagamento(ByVal intIDDocumento As Integer)
        Dim strSQL As String

        strSQL = "DELETE FROM TabPagamentiDettagli " &
                 "WHERE IDDocumento = '" & intIDDocumento & "'"

        Try

            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show($"Errore in: SQL_EliminaDettagliPagamento: {ex.Message} ")
        End Try
    End Sub

    ''' <summary>
    ''' Records one partial payment against an instalment, then recomputes the instalment's paid and
    ''' residual amounts from all its detail rows and propagates them to the document.
    ''' </summary>
    Public Sub Ins_TabPagamentiDettagli(intIDPag As Integer, strDataPag As String,
                                            descrPagam As String, importo As Decimal,
                                            intIDDoc As Integer)
        ' Prova a convertire la data in formato ISO (gestisce valori vuoti o non validi)
        Dim dataConvertita As DateTime
        Dim dataFormattata As Object

        ' A blank or unparsable string stores NULL as the payment date. DateTime.TryParse reads
        ' the string with the current culture, so "03/04/2024" is interpreted according to the
        ' machine's regional settings.
        If Not String.IsNullOrWhiteSpace(strDataPag) AndAlso DateTime.TryParse(strDataPag, dataConvertita) Then
            dataFormattata = FormattaDataISO(dataConvertita) ' Valore ISO per la data valida
        Else
            dataFormattata = DBNull.Value ' Campo NULL se la data non è valida o vuota
        End If

        ' Query parametrizzata per scrive un record nella tabella TabPagamentiDettagli
        Dim strSQL As String = "INSERT INTO TabPagamentiDettagli (" &
                           "[IDPagamento], " &
                           "[IDDocumento], " &
                           "[DataPagamento], " &
                           "[DescrizionePagamento], " &
                           "[ImportoPagato]) " &
                           "VALUES (" &
                           "@IDPagamento, " &
                           "@IDDocumento, " &
                           "@DataPagamento, " &
                           "@DescrizionePagamento, " &
                           "@ImportoPagato) "

        ' Dizionario per i parametri della query
        Dim Parameter As New Dictionary(Of String, Object) From {
        {"@IDPagamento", intIDPag},
        {"@IDDocumento", intIDDoc},
        {"@DataPagamento", dataFormattata}, ' Passa il valore formattato o DBNull
        {"@DescrizionePagamento", descrPagam},
        {"@ImportoPagato", importo}
    }

        ' The order matters here: the detail is inserted first so the SUM includes it.
        ' Upd_TabPagamenti then writes the instalment, and only after that can
        ' Upd_SaldoResiduoInDoc sum the updated instalment values.
        Try
            ' Esegue la query sul database
            cl._ExecuteNonQueryParam(strSQL, Parameter, "")

            ' Recupera il totale degli importi già pagati per il documento e il residuo
            Dim importoSaldatogia As Decimal = cl._sqlScalar_dec("SELECT SUM(ImportoPagato) FROM TabPagamentiDettagli WHERE IDPagamento = '" & intIDPag & "'")
            ' The residual is ImportoRata minus the sum of every detail, including the one just
            ' inserted. For example, a rate of 300 with details of 100 and 200 gives paid 300 and
            ' residual 0. With only the 100 detail it gives paid 100 and residual 200.
            Dim importoResiduo As Decimal = cl._sqlScalar_dec("SELECT ImportoRata FROM TabPagamenti WHERE IDPagamento = '" & intIDPag & "'") - importoSaldatogia
            ' An empty dataPagam tells Upd_TabPagamenti to leave DataPagamento and Saldato as they
            ' are. Only an exact residual of 0 fills it, so an overpayment with a negative
            ' residual does not set the date.
            Dim dataPagam As String = ""

            ' Se l'importo residuo è zero, aggiorna la data del pagamento con quella fornita
            If importoResiduo = 0 AndAlso dataFormattata IsNot DBNull.Value Then
                ' dataFormattata is not DBNull only when TryParse succeeded, so dataConvertita
                ' holds the parsed date at this point.
                dataPagam = FormattaDataISO(dataConvertita)
            End If

            ' Aggiorna la tabella TabPagamenti con le nuove informazioni
            Upd_TabPagamenti(importoSaldatogia, importoResiduo, dataPagam, intIDPag)

            ' Aggiorna il residuo del documento associato
            Upd_SaldoResiduoInDoc(intIDDoc)
        Catch ex As Exception
            ' Gestisce eventuali errori durante l'operazione
            MessageBox.Show($"Errore in: Ins_TabPagamentiDettagli - {ex.Message}")
        End Try
    End Sub


    ''' <summary>
    ''' Scrive in TabPagamentiDettagli per il saldo del residuo di una rata.
    ''' Viene invocata dalla funzione Sub ConfermaSaldoUtente in PagINS_PagamCliente.vb
    ''' e in PagINS_PagamFornitore.vb
    ''' </summary>
    ''' <param name="intIDPag">L'identificativo del pagamento associato.</param>
    ''' <param name="dataPag">La data effettiva del pagamento.</param>
    ''' <param name="descrPagam">La descrizione del pagamento.</param>
    ''' <param name="importo">L'importo del pagamento.</param>
    ''' <param name="intIDDoc">L'identificativo del documento associato al pagamento.</param>
    Public Function Ins_TabPagamentiDettagliPerSaldo(intIDPag As Integer, dataPag As Date,
                                            descrPagam As String, importo As Decimal,
                                            intIDDoc As Integer) As Integer

        'Prova a convertire la data in formato ISO (gestisce valori vuoti o non validi)
        Dim dataFormattata As Object
        ' For a Date, = Nothing compares with the default value (year 1, midnight), so only that
        ' default is stored as NULL.
        If dataPag = Nothing Then
            dataFormattata = DBNull.Value ' Campo NULL se la data non è valida o vuota
        Else
            dataFormattata = FormattaDataISO(dataPag) ' Valore ISO per la data valida
        End If

        'Query parametrizzata per scrive un record nella tabella TabPagamentiDettagli
        Dim strSQL As String = "INSERT INTO TabPagamentiDettagli (" &
                       "[IDPagamento], " &
                       "[IDDocumento], " &
                       "[DataPagamento], " &
                       "[DescrizionePagamento], " &
                       "[ImportoPagato]) " &
                       "VALUES (" &
                       "@IDPagamento, " &
                       "@IDDocumento, " &
                       "@DataPagamento, " &
                       "@DescrizionePagamento, " &
                       "@ImportoPagato) "

        'Dizionario per i parametri della query
        Dim Parameter As New Dictionary(Of String, Object) From {
            {"@IDPagamento", intIDPag},
            {"@IDDocumento", intIDDoc},
            {"@DataPagamento", dataFormattata},
            {"@DescrizionePagamento", descrPagam},
            {"@ImportoPagato", importo}
        }

        ' Unlike Ins_TabPagamentiDettagli, this only inserts the detail and does not touch
        ' TabPagamenti or TabDocumenti, so the caller must update the instalment and document
        ' totals itself. SCOPE_IDENTITY() in the same batch returns the identity generated by this
        ' insert, and 0 is returned on error.
        Try
            'Esegue la query sul database e legge il ID del dettaglio appena creato nello stesso batch
            Return cl._ScalarIntParam(strSQL & "; SELECT SCOPE_IDENTITY()", Parameter)

        Catch ex As Exception
            'Gestisce eventuali errori durante l'operazione
            MessageBox.Show("Errore in: Ins_TabPagamentiDettagliPerSaldo" & vbNewLine & ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same flow as Ins_TabPagamentiDettagli, but the payment date is a Date that is always
    ''' formatted and bound, never NULL.
    ''' </summary>
    Public Sub old_Ins_TabPagamentiDettagli(intIDPag As Integer, dataPag As Date,
                                            descrPagam As String, importo As Decimal,
                                            intIDDoc As Integer)
        Dim strSQL As String

        strSQL = "INSERT INTO TabPagamentiDettagli (" &
                       "[IDPagamento], " &
                       "[IDDocumento], " &
                       "[DataPagamento], " &
                       "[DescrizionePagamento], " &
                       "[ImportoPagato]) " &
                   "VALUES (" &
                       "@IDPagamento, " &
                       "@IDDocumento, " &
                       "@DataPagamento, " &
                       "@DescrizionePagamento, " &
                       "@ImportoPagato) "

        Dim Parameter As New Dictionary(Of String, Object) From {
            {"@IDPagamento", intIDPag},
            {"@IDDocumento", intIDDoc},
            {"@DataPagamento", FormattaDataISO(dataPag)},
            {"@DescrizionePagamento", descrPagam},
            {"@ImportoPagato", importo}
        }

        Try

            cl._ExecuteNonQueryParam(strSQL, Parameter, "")

            Dim importoSaldatogia As Decimal = cl._sqlScalar_dec("SELECT SUM(ImportoPagato) AS somma FROM TabPagamentiDettagli WHERE (IDPagamento = '" & intIDPag & "')")
            Dim importoResiduo As Decimal = cl._sqlScalar_dec("SELECT ImportoRata FROM TabPagamenti WHERE IDPagamento = '" & intIDPag & "'") - importoSaldatogia
            Dim dataPagam As String
            If importoResiduo = 0 Then
                ' Assigning the Date to a String converts it with VB's culture-dependent
                ' formatting. Upd_TabPagamenti then runs that text through FormattaDataISO again.
                dataPagam = dataPag
            Else
                dataPagam = ""
            End If

            Upd_TabPagamenti(importoSaldatogia, importoResiduo, dataPagam, intIDPag)

            Upd_SaldoResiduoInDoc(intIDDoc)

        Catch ex As Exception
            MessageBox.Show($"Errore in: Ins_TabPagamentiDettagli - {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the detail row only: there is no recomputation of instalment or document totals and
    ''' no returned ID.
    ''' </summary>
    Public Sub old_Ins_TabPagamentiDettagliPerSaldo(intIDPag As Integer, dataPag As Date,
                                            descrPagam As String, importo As Decimal,
                                            intIDDoc As Integer)
        Dim strSQL As String

        strSQL = "INSERT INTO TabPagamentiDettagli (" &
                       "[IDPagamento], " &
                       "[IDDocumento], " &
                       "[DataPagamento], " &
                       "[DescrizionePagamento], " &
                       "[ImportoPagato]) " &
                   "VALUES (" &
                       "@IDPagamento, " &
                       "@IDDocumento, " &
                       "@DataPagamento, " &
                       "@DescrizionePagamento, " &
                       "@ImportoPagato) "

        Dim Parameter As New Dictionary(Of String, Object) From {
            {"@IDPagamento", intIDPag},
            {"@IDDocumento", intIDDoc},
            {"@DataPagamento", FormattaDataISO(dataPag)},
            {"@DescrizionePagamento", descrPagam},
            {"@ImportoPagato", importo}
        }

        Try
            cl._ExecuteNonQueryParam(strSQL, Parameter, "")

        Catch ex As Exception
            MessageBox.Show($"Errore in: Ins_TabPagamentiDettagli - {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Writes to TabDocumenti the sums of ImportoSaldato and ImportoResiduo over every TabPagamenti
    ''' row with this IDDocumento, matched without regard to TipoDocumento. For example, instalments
    ''' with paid 100/0 and residual 0/200 give TotaleSaldato 100 and TotaleSaldoResiduo 200.
    ''' </summary>
    Public Sub Upd_SaldoResiduoInDoc(intIDDoc As Integer)
        Dim totaleSaldato As Decimal
        Dim totaleResiduo As Decimal

        ' These two reads sit outside the Try, so a failure here reaches the caller, which in
        ' Ins_TabPagamentiDettagli is caught by its own handler.
        totaleSaldato = cl._sqlScalar_dec("SELECT SUM(ImportoSaldato) AS somma FROM TabPagamenti WHERE IDDocumento = '" & intIDDoc & "'")
        totaleResiduo = cl._sqlScalar_dec("SELECT SUM(ImportoResiduo) AS somma FROM TabPagamenti WHERE IDDocumento = '" & intIDDoc & "'")

        Dim strSQL As String = "UPDATE TabDocumenti SET " &
                           "[TotaleSaldato] = @TotaleSaldato " &
                           ",[TotaleSaldoResiduo] = @TotaleSaldoResiduo " &
                           " WHERE IDDocumento = @IDDocumento"

        Dim Parameter As New Dictionary(Of String, Object) From {
                {"@IDDocumento", intIDDoc},
                {"@TotaleSaldato", totaleSaldato},
                {"@TotaleSaldoResiduo", totaleResiduo}
            }

        Try
            cl._ExecuteNonQueryParam(strSQL, Parameter, "")

        Catch ex As Exception
            MessageBox.Show("Errore in: Upd_SaldoResiduoInDoc " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Always writes ImportoSaldato and ImportoResiduo. When dataPagam has content, it also writes
    ''' DataPagamento and sets Saldato to True. This method never sets Saldato back to False, so an
    ''' instalment once marked paid here stays marked.
    ''' </summary>
    Public Sub Upd_TabPagamenti(importoSaldato As Decimal, importoResiduo As Decimal,
                                dataPagam As String, intIDPag As Integer)

        Dim dataPagam_ As String = String.Empty
        If Len2(dataPagam) > 0 Then dataPagam_ = ", [DataPagamento] = @DataPagamento , [Saldato] = @Saldato "
        Dim strSQL As String = "UPDATE TabPagamenti SET [ImportoSaldato] = @ImportoSaldato , " &
    "[ImportoResiduo] = @ImportoResiduo " & dataPagam_ & "WHERE IDPagamento = @IDPagamento "

        Dim Parameter As New Dictionary(Of String, Object) From {
                {"@IDPagamento", intIDPag},
                {"@ImportoSaldato", importoSaldato},
                {"@ImportoResiduo", importoResiduo}
            }
        ' The same Len2 test that added the SET fragment adds the two matching parameters, keeping
        ' the placeholders and the dictionary in step.
        If Len2(dataPagam) > 0 Then
            Parameter.Add("@DataPagamento", FormattaDataISO(dataPagam))
            Parameter.Add("@Saldato", True)
        End If
        Try

            cl._ExecuteNonQueryParam(strSQL, Parameter, "")

        Catch ex As Exception
            MessageBox.Show($"Errore in: Upd_TabPagamenti - {ex.Message}")
        End Try
    End Sub
End Module
