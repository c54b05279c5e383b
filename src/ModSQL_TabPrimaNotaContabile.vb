Imports System.Data.SqlClient
Imports System.Text
Imports GalsaNor.ModSQL_AggDocumenti


Module ModSQL_TabPrimaNotaContabile

    ''' <summary>
    ''' Each function below declares its own local Sql, which hides this module-level field inside
    ''' that function.
    ''' </summary>
    Dim Sql As String


    ''' <summary>
    ''' Ritorna un dataset che rappesenta una riga della prima nota contabile.
    ''' </summary>
    ''' <param name="intIDPrimaNotaC">Id della prima nota contabile.</param>
    ''' <returns>Ritorna un dataset che rappesenta una riga della prima nota contabile.</returns>
    Public Function SQL_DSPrimaNotaContabile(intIDPrimaNotaC As Integer) As DataSet

        ' Sql starts empty so that, if building the query throws, the error message below still
        ' has a string to show.
        Dim Sql As String = ""
        Try
            ' The id is concatenated as an Integer, so only a number can reach the WHERE clause.
            ' Because IDPrimaNotaContabile selects a single row, the ORDER BY has no effect on the
            ' result.
            Sql = "SELECT * FROM TabPrimaNotaContabile " &
                  "WHERE IDPrimaNotaContabile = " & intIDPrimaNotaC & " ORDER BY Data"

            ' The returned DataSet holds one table named TabPrimaNotaContabile with every column
            ' of the matching row; it is empty when no row has that id.
            SQL_DSPrimaNotaContabile = cl._DataSet(Sql, "TabPrimaNotaContabile")

        Catch ex As Exception
            ' The message includes the SQL text so the failing query can be read directly. The
            ' function then returns Nothing, so callers must check for Nothing before touching the
            ' tables.
            MessageBox.Show("Errore in SQL_DSPrimaNotaContabile:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & Sql)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Ritorna un dataset che rappresenta la prima nota contabile.
    ''' </summary>
    ''' <param name="StrCondiz">Stringa che rappresenta la condizione della select.</param>
    ''' <param name="StrOrdinamento">Stringa che rappresenta l'ordinamento della select.</param>
    ''' <returns>Ritorna un dataset che rappresenta la prima nota contabile.</returns>
    Public Function SQL_DSTabPrimaNotaContabile(StrCondiz As String, StrOrdinamento As String) As DataSet

        Dim Sql As String = ""
        'creazione della stringa sql inportazione

        Try

            ' StrCondiz is appended right after the fixed WHERE clause, so it must begin with its
            ' own connector. For example, " AND TabPrimaNotaContabile.IDBanca = 3" gives "...
            ' TipoDocumento <> 7 AND TabPrimaNotaContabile.IDBanca = 3 ORDER BY ...". A Nothing
            ' value becomes "" so that the concatenation adds no filter.
            If StrCondiz Is Nothing Then StrCondiz = ""

            ' A caller-supplied ordering must contain the ORDER BY keyword itself, because it is
            ' appended as given. Nothing or an empty string falls back to chronological order by
            ' Data.
            If StrOrdinamento Is Nothing OrElse Len2(StrOrdinamento) = 0 Then
                StrOrdinamento = " ORDER BY TabPrimaNotaContabile.Data"
            End If


            ' The LEFT OUTER JOIN keeps entries whose IDTipoConto has no match in Tab_TipoConto;
            ' their TipoConto column comes back as NULL. Rows with an id of 0 or less, and rows
            ' with TipoDocumento 7, are always left out, whatever StrCondiz says.
            Sql = "SELECT TabPrimaNotaContabile.*, Tab_TipoConto.Descrizione AS TipoConto " &
                  "FROM TabPrimaNotaContabile LEFT OUTER JOIN Tab_TipoConto ON TabPrimaNotaContabile.IDTipoConto = Tab_TipoConto.IDTipoConto " &
                  "WHERE TabPrimaNotaContabile.IDPrimaNotaContabile > 0 " &
                  "AND TabPrimaNotaContabile.TipoDocumento <> 7 " & StrCondiz & StrOrdinamento

            ' The table in the DataSet is named TabPrimaNotaContabile, even though it also carries
            ' the joined TipoConto column.
            SQL_DSTabPrimaNotaContabile = cl._DataSet(Sql, "TabPrimaNotaContabile")

        Catch ex As Exception
            ' On failure the SQL text, including the caller's condition and ordering, is shown,
            ' and Nothing is returned.
            MessageBox.Show("Errore in SQL_DSTabPrimaNotaContabile:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & Sql)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Registra una prima nota contabile.
    ''' </summary>
    ''' <returns>Ritorna l'ID della prima nota contabile inserita, 0 in caso di errore.</returns>
    ''' <remarks>Modificata il 03/11/2023.</remarks>
    Public Function SQL_RegistraPrimaNOtaContabile(TipoMov_Entrata_Uscita As String, _Data As Date, strOperazione As String,
                                                   valIMportoDoc As Decimal, strDscrizionePagamento As String,
                                                   intIDUtente As Integer, intIDBanca As Integer, strNomeBanca As String,
                                                   intAnno As Integer, intIDDocumento As Integer, strAccreditoIn As String,
                                                   intIDPagamento As Integer, intTipoDocumento As Integer,
                                                   intIDAnagrafica As Integer, strRagSociale_Nominativo As String,
                                                   intTipoCOnto As Integer, valImportoRataSaldato As Decimal, strTipoPagamento As String,
                                                   strNote As String, intIDCodiceIva As Integer, valImportoIva As Decimal, valImportoImponibile As Decimal,
                                                   Optional intIDAgente As Integer = 0, Optional percProvv As Decimal = 0) As Integer

        'Creare la colonna "IDDettPagamento" se manca
        If Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabPrimaNotaContabile", "IDDettPagamento") = 0 Then
            ' This column is created only when verificaEsistColonnaInDB reports 0 for it. The
            ' check itself runs on every insert, but the column is added only the first time.
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabPrimaNotaContabile", "IDDettPagamento", "int DEFAULT 0")
            ' Rows that existed before the column was added are set to 0 explicitly, so they hold
            ' the same value new rows get from the default.
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [IDDettPagamento] = '0'", "")
        End If
        'Creare la colonna "PercProvv" se manca
        If Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabPrimaNotaContabile", "PercProvv") = 0 Then
            ' PercProvv is added as decimal(18,3), so a percentage such as 12.5 is stored as
            ' 12.500.
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabPrimaNotaContabile", "PercProvv", "decimal(18, 3) DEFAULT 0")
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [PercProvv] = '0'", "")
        End If

        '' Ricavo EntrataUscitaCorrente in base al codice di intTipoCOnto -------------

        Dim Entrata_Uscita As String

        ' Tipologia is taken from the account type, not from TipoMov_Entrata_Uscita. The movement
        ' type only decides whether the amount lands in Entrate or Uscite, so the two can disagree
        ' if the caller passes mismatched values.
        Entrata_Uscita = SQL_RicavaTipologiaConto(intTipoCOnto)

        'Ricavo Tipologia Contatto ----------------------

        Dim TipoContatto As Integer = 0

        ' TipoContatto is copied from the customer/supplier record into the entry, so later lists
        ' can filter on it without joining ANAGRAFICA.
        TipoContatto = cl._sqlScalar_int($"SELECT TipoContatto FROM ANAGRAFICA WHERE IDAnagrafica = '{intIDAnagrafica}'", Nothing)

        'Inserimento dati nella tabella 
        Dim SQL_INSERT As String

        ' All values go in as parameters. @Entrate and @Uscite are not in the dictionary below;
        ' the Select Case adds them, so every path that reaches the insert must add both.
        SQL_INSERT = "INSERT INTO TabPrimaNotaContabile (" &
                    "[Data], [Operazione], [Entrate], [Uscite], [ImportoDoc], [DescrizionePagamento], " &
                    "[IDUtente], [NumeroRegistro], [IDBanca], [NomeBanca], [Anno], [IDDocumento], " &
                    "[AccreditoIn], [IDPagamento], [TipoDocumento], [IDAnagrafica], [TipoContatto], " &
                    "[RagSociale_Nominativo], [IDTipoConto], [Tipologia], [IDAzienda], [TipoPagamento], " &
                    "[Note], [IDCodiceIva], [ImportoIva], [ImportoImponibile], [IDAgente], [PercProvv]) " &
                    "VALUES (@Data, @Operazione, @Entrate, @Uscite, @ImportoDoc, @DescrizionePagamento, " &
                    "@IDUtente, @NumeroRegistro, @IDBanca, @NomeBanca, @Anno, @IDDocumento, " &
                    "@AccreditoIn, @IDPagamento, @TipoDocumento, @IDAnagrafica, @TipoContatto, " &
                    "@RagSociale_Nominativo, @IDTipoConto, @Tipologia, @IDAzienda, @TipoPagamento, " &
                    "@Note, @IDCodiceIva, @ImportoIva, @ImportoImponibile, @IDAgente, @PercProvv)"

        ' DbDateValue prepares the date for the database. NumeroRegistro is always written as 0
        ' here. Description, bank name and notes turn Nothing into "", while the other text fields
        ' are passed as received. ImportoDoc holds the whole document amount, and
        ' valImportoRataSaldato is the part actually moved by this entry.
        Dim params As New Dictionary(Of String, Object) From {
            {"@Data", DbDateValue(_Data)},
            {"@Operazione", strOperazione},
            {"@ImportoDoc", valIMportoDoc},
            {"@DescrizionePagamento", If(String.IsNullOrEmpty(strDscrizionePagamento), "", strDscrizionePagamento)},
            {"@IDUtente", intIDUtente},
            {"@NumeroRegistro", 0},
            {"@IDBanca", intIDBanca},
            {"@NomeBanca", If(String.IsNullOrEmpty(strNomeBanca), "", strNomeBanca)},
            {"@Anno", intAnno},
            {"@IDDocumento", intIDDocumento},
            {"@AccreditoIn", strAccreditoIn},
            {"@IDPagamento", intIDPagamento},
            {"@TipoDocumento", intTipoDocumento},
            {"@IDAnagrafica", intIDAnagrafica},
            {"@TipoContatto", TipoContatto},
            {"@RagSociale_Nominativo", strRagSociale_Nominativo},
            {"@IDTipoConto", intTipoCOnto},
            {"@Tipologia", Entrata_Uscita},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@TipoPagamento", strTipoPagamento},
            {"@Note", If(String.IsNullOrEmpty(strNote), "", strNote)},
            {"@IDCodiceIva", intIDCodiceIva},
            {"@ImportoIva", valImportoIva},
            {"@ImportoImponibile", valImportoImponibile},
            {"@IDAgente", intIDAgente},
            {"@PercProvv", percProvv}
        }

        ' The match is exact and case-sensitive. For example, "Entrata" with 150.00 stores Entrate
        ' 150.00 and Uscite 0. Any other text, including "entrata" or "", returns 0 before
        ' anything is inserted; the column checks above have already run by then.
        Select Case TipoMov_Entrata_Uscita
            Case "Entrata"
                params.Add("@Entrate", valImportoRataSaldato)
                params.Add("@Uscite", 0)

            Case "Uscita"
                params.Add("@Uscite", valImportoRataSaldato)
                params.Add("@Entrate", 0)

            Case Else
                Return 0
        End Select

        Try
            ' A database error in the insert is shown by _ScalarIntParam, which then returns 0.
            'trova il id che ha la nota appena creata
            ' SCOPE_IDENTITY() runs in the same batch as the insert, so it is this row's id even if
            ' another user adds an entry meanwhile.
            Return cl._ScalarIntParam(SQL_INSERT & "; SELECT SCOPE_IDENTITY()", params)

        Catch ex As Exception
            ' A failed insert returns 0, the same value an unrecognised movement type returns, so
            ' callers cannot tell the two cases apart from the result.
            MessageBox.Show("Errore in: SQL_RegistraPrimaNOtaContabile" & vbCrLf & ex.Message)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Funzione che inserisce le registrazioni nella prima nota contabile
    ''' </summary>
    ''' <returns>Ritorna l'ID della prima nota contabile inserita, 0 in caso di errore.</returns>
    Public Function old_SQL_RegistraPrimaNOtaContabile(TipoMov_Entrata_Uscita As String, strData As Date, strOperazione As String, valIMportoDoc As Decimal, strDscrizionePagamento As String, intIDUtente As Integer, intIDBanca As Integer, strNomeBanca As String, intAnno As Integer, intIDDocumento As Integer, strAccreditoIn As String, intIDPagamento As Integer, intTipoDocumento As Integer, intIDAnagrafica As Integer, strRagSociale_Nominativo As String, intTipoCOnto As Integer, valImportoRataSaldato As Decimal, strTipoPagamento As String, strNote As String, intIDCodiceIva As Integer, valImportoIva As Decimal, valImportoImponibile As Decimal, Optional intIDAgente As Integer = 0, Optional percProvv As Decimal = 0) As Integer

        'Creare la colonna "IDDettPagamento" se manca
        If Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabPrimaNotaContabile", "IDDettPagamento") = 0 Then
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabPrimaNotaContabile", "IDDettPagamento  ", "int DEFAULT 0")
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [IDDettPagamento] = '0'", "")
        End If

        '' Ricavo EntrataUscitaCorrente in base al codice di intTipoCOnto -------------

        Dim Entrata_Uscita As String

        ' As in the current version, Tipologia comes from the account type and not from the
        ' movement direction.
        Entrata_Uscita = SQL_RicavaTipologiaConto(intTipoCOnto)

        'Ricavo Tipologia Contatto ----------------------

        Dim TipoContatto As Integer = 0

        ' TipoContatto is read from ANAGRAFICA for the given customer or supplier.
        TipoContatto = cl._sqlScalar_int("SELECT TipoContatto FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagrafica & "'", Nothing)

        'Inserimento dati nella tabella 
        Dim SQL_INSERT As String


        SQL_INSERT = "INSERT INTO TabPrimaNotaContabile (" &
                    "[Data], [Operazione], [Entrate], [Uscite], [ImportoDoc], [DescrizionePagamento], " &
                    "[IDUtente], [NumeroRegistro], [IDBanca], [NomeBanca], [Anno], [IDDocumento], " &
                    "[AccreditoIn], [IDPagamento], [TipoDocumento], [IDAnagrafica], [TipoContatto], " &
                    "[RagSociale_Nominativo], [IDTipoConto], [Tipologia], [IDAzienda], [TipoPagamento], " &
                    "[Note], [IDCodiceIva], [ImportoIva], [ImportoImponibile], [IDAgente], [PercProvv]) " &
                    "VALUES (@Data, @Operazione, @Entrate, @Uscite, @ImportoDoc, @DescrizionePagamento, " &
                    "@IDUtente, @NumeroRegistro, @IDBanca, @NomeBanca, @Anno, @IDDocumento, " &
                    "@AccreditoIn, @IDPagamento, @TipoDocumento, @IDAnagrafica, @TipoContatto, " &
                    "@RagSociale_Nominativo, @IDTipoConto, @Tipologia, @IDAzienda, @TipoPagamento, " &
                    "@Note, @IDCodiceIva, @ImportoIva, @ImportoImponibile, @IDAgente, @PercProvv)"

        Dim params As New Dictionary(Of String, Object) From {
            {"@Data", FormattaDataISO(strData)},
            {"@Operazione", strOperazione},
            {"@ImportoDoc", valIMportoDoc},
            {"@DescrizionePagamento", If(String.IsNullOrEmpty(strDscrizionePagamento), "", strDscrizionePagamento)},
            {"@IDUtente", intIDUtente},
            {"@NumeroRegistro", 0},
            {"@IDBanca", intIDBanca},
            {"@NomeBanca", If(String.IsNullOrEmpty(strNomeBanca), "", strNomeBanca)},
            {"@Anno", intAnno},
            {"@IDDocumento", intIDDocumento},
            {"@AccreditoIn", strAccreditoIn},
            {"@IDPagamento", intIDPagamento},
            {"@TipoDocumento", intTipoDocumento},
            {"@IDAnagrafica", intIDAnagrafica},
            {"@TipoContatto", TipoContatto},
            {"@RagSociale_Nominativo", strRagSociale_Nominativo},
            {"@IDTipoConto", intTipoCOnto},
            {"@Tipologia", Entrata_Uscita},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@TipoPagamento", strTipoPagamento},
            {"@Note", If(String.IsNullOrEmpty(strNote), "", strNote)},
            {"@IDCodiceIva", intIDCodiceIva},
            {"@ImportoIva", valImportoIva},
            {"@ImportoImponibile", valImportoImponibile},
            {"@IDAgente", intIDAgente},
            {"@PercProvv", percProvv}
        }

        ' For each of the three accepted AccreditoIn values, "Cassa", "Banca" and "Fuori
        ' Cassa\Storno Fattura", the amount goes into the same column. Only the direction chooses
        ' Entrate or Uscite, and the other column is set to 0.
        Select Case TipoMov_Entrata_Uscita
            Case "Entrata"
                If strAccreditoIn = "Cassa" Then
                    params.Add("@Entrate", valImportoRataSaldato)
                ElseIf strAccreditoIn = "Banca" Then
                    params.Add("@Entrate", valImportoRataSaldato)
                ElseIf strAccreditoIn = "Fuori Cassa\Storno Fattura" Then
                    params.Add("@Entrate", valImportoRataSaldato)
                End If
                params.Add("@Uscite", 0)

            Case "Uscita"
                If strAccreditoIn = "Cassa" Then
                    params.Add("@Uscite", valImportoRataSaldato)
                ElseIf strAccreditoIn = "Banca" Then
                    params.Add("@Uscite", valImportoRataSaldato)
                ElseIf strAccreditoIn = "Fuori Cassa\Storno Fattura" Then
                    params.Add("@Uscite", valImportoRataSaldato)
                End If
                params.Add("@Entrate", 0)

            Case Else
                ' An unrecognised direction returns 0 without inserting anything.
                Return 0
        End Select

        Try
            'trova il id che ha la nota appena creata

            ' As above, the new id is read with SCOPE_IDENTITY() in the insert's own batch.
            Return cl._ScalarIntParam(SQL_INSERT & "; SELECT SCOPE_IDENTITY()", params)

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_INSERTInTabListiniPrezzi " & vbCrLf & ex.Message)
            Return 0
        End Try


    End Function

    '==============================================================================================================================

    Public Sub SQL_DeleteInTabPrimaNotaCont(strID As Integer, strIDPagamento As String, strIDDocumento As String, strTipoDoc As String)

        ' Each non-empty argument adds one AND condition to the DELETE, so the arguments narrow
        ' the set of deleted rows rather than pick one source.
        Dim idPag As Integer

        Dim strScripSQLParametro As New StringBuilder

        Dim SQLCommand As String

        ' In Visual Basic, comparing a String to Nothing with <> treats Nothing as "". Both a null
        ' and an empty string therefore skip this filter.
        If strIDPagamento <> Nothing Then
            ' The text is converted to Integer before being inlined, so only digits reach the SQL.
            ' Non-numeric text throws here, outside the Try, and the exception reaches the caller.
            idPag = Convert.ToInt32(strIDPagamento)
            strScripSQLParametro.Append(" AND IDPagamento = '" & idPag & "'")
        End If

        ' strID is an Integer, and Integer <> Nothing means <> 0, so passing 0 leaves out the
        ' IDPrimaNotaContabile filter.
        If strID <> Nothing Then
            Dim idPNC As Integer = Convert.ToInt32(strID)
            strScripSQLParametro.Append(" AND IDPrimaNotaContabile = '" & idPNC & "'")
        End If

        If strIDDocumento <> Nothing Then
            Dim idDoc As Integer = Convert.ToInt32(strIDDocumento)
            strScripSQLParametro.Append(" AND IDDocumento = '" & idDoc & "'")
        End If


        ' TipoDocumento narrows the delete when the same IDDocumento value can appear under
        ' different document types.
        If strTipoDoc <> Nothing Then
            Dim TipoDoc As Integer = Convert.ToInt32(strTipoDoc)
            strScripSQLParametro.Append(" AND TipoDocumento = '" & TipoDoc & "'")
        End If


        'costruisco la stringa SQL
        SQLCommand = "DELETE FROM TabPrimaNotaContabile  WHERE IDAzienda = '" & intIDAziendaCorrente & "'" & strScripSQLParametro.ToString().Substring(0)

        Try

            ' Errors from the DELETE are caught and shown, and the caller gets no signal of
            ' failure.
            cl._sql_comando(SQLCommand, "")

        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_DeleteInTabPrimaNotaCont: {ex.Message}")
        End Try


    End Sub

    ''' <summary>
    ''' Verifica che ci sia almeno un record associato a un'entità specifica in una tabella specifica.
    ''' </summary>
    Public Function SQL_verEsistRecordInPrimaNotaC(strIDPagamento As String) As Boolean

        ' The query below returns True when the current company has at least one entry for the
        ' given payment.
        Dim idPag As Integer

        Dim strScripSQLParametro As New StringBuilder

        Dim SQLCommand As String

        Dim RitornoFunct As Boolean

        ' An empty or Nothing payment id adds no filter, so the count covers every entry of the
        ' current company.
        If strIDPagamento <> Nothing Then
            idPag = Convert.ToInt32(strIDPagamento)
            strScripSQLParametro.Append(" AND IDPagamento = '" & idPag & "'")
        End If

        ' The numeric id is inlined after conversion, so non-numeric text throws here, before the
        ' Try.
        SQLCommand = "SELECT COUNT(*) FROM TabPrimaNotaContabile WHERE IDAzienda = '" & intIDAziendaCorrente & "'" & strScripSQLParametro.ToString().Substring(0)

        Try
            ' Any count above zero gives True. For example, two entries for payment 8 give True,
            ' and none gives False.
            If cl._sqlScalar_int(SQLCommand, Nothing) = 0 Then
                RitornoFunct = False
            Else
                RitornoFunct = True
            End If
            Return RitornoFunct
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistRecordInPrimaNotaC: {ex.Message}")
            ' RitornoFunct is still False when the query throws, so an error reads as "no record".
            Return RitornoFunct
        End Try


    End Function

    ''' <summary>
    ''' Modifica lo stato di un pagamento collegato a una prima nota contabile.
    ''' </summary>
    Public Function Sql_ModificaStatoPagamentoInPrimaNOtaContabile(strAccreditoIn As String, strData As Date,
            valImportoRataSaldato As Decimal, TipoMov_Entrata_Uscita As String, intIDDoc As Integer, intIDPagamento As Integer) As Boolean

        ' The row is located by document and payment together, not by its own id, so every entry
        ' sharing that pair is updated. No IDAzienda filter is applied.
        Dim SQL_UpDate As String = "UPDATE TabPrimaNotaContabile SET [Data] = @Data ," &
            "[AccreditoIn] = @AccreditoIn ,[Entrate] = @Entrate ,[Uscite] = @Uscite  " &
            "WHERE IDDocumento = @IDDocumento AND IDPagamento = @IDPagamento"

        ' The date is formatted with FormattaDataISO. @Entrate and @Uscite are added by the Select
        ' Case below.
        Dim params As New Dictionary(Of String, Object) From {
            {"@Data", FormattaDataISO(strData)},
            {"@AccreditoIn", strAccreditoIn},
            {"@IDDocumento", intIDDoc},
            {"@IDPagamento", intIDPagamento}
        }

        ' Whatever AccreditoIn holds, the amount goes in the direction's column, and the
        ' opposite column is reset to 0. This switches a payment from income to expense cleanly
        ' when the direction changes.
        Select Case TipoMov_Entrata_Uscita
            Case "Entrata"
                params.Add("@Entrate", valImportoRataSaldato)
                params.Add("@Uscite", 0)

            Case "Uscita"
                params.Add("@Uscite", valImportoRataSaldato)
                params.Add("@Entrate", 0)

            Case Else
                ' An unrecognised direction returns False without touching the database.
                Return False
        End Select


        Try
            cl._ExecuteNonQueryParam(SQL_UpDate, params, "")
            ' True only means the UPDATE raised no error; it is also returned when no row matched
            ' the document and payment.
            Return True
        Catch ex As Exception
            MessageBox.Show($"Errore in Sql_ModificaStatoPagamentoInPrimaNOtaContabile: {ex.Message}")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Modifica una riga di prima nota contabile manuale.
    ''' </summary>
    Public Sub SQL_ModificaPrimaNotaContabileManuale(TipoMov_Entrata_Uscita As String, strData As Date, strOperazione As String, valIMportoDoc As Decimal, strDscrizionePagamento As String,
                                                     intIDUtente As Integer, intIDBanca As Integer, strNomeBanca As String, intAnno As Integer,
                                                     intIDDocumento As Integer, strAccreditoIn As String, IDPrimaNotaContabile As Integer,
                                                     intTipoDocumento As Integer, intIDAnagrafica As Integer, strRagSociale_Nominativo As String,
                                                     intTipoCOnto As Integer, valImportoRataSaldato As Decimal, strTipoPagamento As String,
                                                     strNote As String, intIDCodiceIva As Integer, valImportoIva As Decimal, valImportoImponibile As Decimal, intIDPagamento As Integer)

        'ricavo la EntrataUscita in base al codice intTipoCOnto 

        Dim Entrata_Uscita As String

        ' Tipologia is recalculated from the new account type, so changing the account type in the
        ' form also changes the stored classification.
        Entrata_Uscita = SQL_RicavaTipologiaConto(intTipoCOnto)

        'Ricavo Tipologia Contatto ----------------------

        Dim TipoContatto As Integer = 0

        ' TipoContatto is refreshed from ANAGRAFICA, so switching the customer or supplier updates
        ' it too.
        TipoContatto = cl._sqlScalar_int("SELECT TipoContatto FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDAnagrafica & "'", Nothing)

        ' The row is located by its own id. IDAzienda is overwritten with the current company.
        ' IDAgente, PercProvv and IDDettPagamento are not in the SET list, so editing keeps
        ' whatever values they had.
        Dim SQL_UpDate As String = "UPDATE TabPrimaNotaContabile SET [Data] = @Data ,[Operazione] = @Operazione ,[Entrate] = @Entrate ,[Uscite] = @Uscite ,[ImportoDoc] = @ImportoDoc ," &
            "[DescrizionePagamento] = @DescrizionePagamento ,[IDPagamento] = @IDPagamento ,[IDUtente] = @IDUtente ,[NumeroRegistro] = @NumeroRegistro ,[IDBanca] = @IDBanca ," &
            "[NomeBanca] = @NomeBanca ,[Anno] = @Anno ,[IDDocumento] = @IDDocumento ,[AccreditoIn] = @AccreditoIn ,[TipoDocumento] = @TipoDocumento ,[IDAnagrafica] = @IDAnagrafica ," &
            "[TipoContatto] = @TipoContatto ,[RagSociale_Nominativo] = @RagSociale_Nominativo ,[IDTipoConto] = @IDTipoConto ,[Tipologia] = @Tipologia ,[IDAzienda] = @IDAzienda ," &
            "[TipoPagamento] = @TipoPagamento ,[Note] = @Note ,[IDCodiceIva] = @IDCodiceIva ,[ImportoIva] = @ImportoIva ,[ImportoImponibile] = @ImportoImponibile  " &
            "WHERE IDPrimaNotaContabile = @IDPrimaNotaContabile"

        ' NumeroRegistro is reset to 0 on every edit, matching what the insert writes.
        Dim params As New Dictionary(Of String, Object) From {
            {"@Data", FormattaDataISO(strData)},
            {"@Operazione", strOperazione},
            {"@ImportoDoc", valIMportoDoc},
            {"@DescrizionePagamento", If(String.IsNullOrEmpty(strDscrizionePagamento), "", strDscrizionePagamento)},
            {"@IDUtente", intIDUtente},
            {"@NumeroRegistro", 0},
            {"@IDBanca", intIDBanca},
            {"@NomeBanca", If(String.IsNullOrEmpty(strNomeBanca), "", strNomeBanca)},
            {"@Anno", intAnno},
            {"@IDDocumento", intIDDocumento},
            {"@AccreditoIn", strAccreditoIn},
            {"@IDPagamento", intIDPagamento},
            {"@TipoDocumento", intTipoDocumento},
            {"@IDAnagrafica", intIDAnagrafica},
            {"@TipoContatto", TipoContatto},
            {"@RagSociale_Nominativo", strRagSociale_Nominativo},
            {"@IDTipoConto", intTipoCOnto},
            {"@Tipologia", Entrata_Uscita},
            {"@IDAzienda", intIDAziendaCorrente},
            {"@TipoPagamento", strTipoPagamento},
            {"@Note", If(String.IsNullOrEmpty(strNote), "", strNote)},
            {"@IDCodiceIva", intIDCodiceIva},
            {"@ImportoIva", valImportoIva},
            {"@ImportoImponibile", valImportoImponibile},
            {"@IDPrimaNotaContabile", IDPrimaNotaContabile}
        }

        ' Entrate and Uscite are rebuilt from scratch: the chosen column gets
        ' valImportoRataSaldato and the other gets 0. An edit from expense to income therefore
        ' clears the old expense amount.
        Select Case TipoMov_Entrata_Uscita
            Case "Entrata"
                params.Add("@Entrate", valImportoRataSaldato)
                params.Add("@Uscite", 0)

            Case "Uscita"
                params.Add("@Uscite", valImportoRataSaldato)
                params.Add("@Entrate", 0)

            Case Else
                ' An unrecognised direction leaves silently, and nothing is updated or reported.
                Exit Sub
        End Select

        Try
            cl._ExecuteNonQueryParam(SQL_UpDate, params, "")
        Catch ex As Exception
            ' Errors are shown to the user but not passed back, because this is a Sub.
            MessageBox.Show($"Errore in SQL_ModificaPrimaNotaContabileManuale: {ex.Message}")
        End Try


    End Sub

    ''' <summary>
    ''' Funzione che inserisce le registrazioni nella prima nota contabile collegata ai pagamenti
    ''' </summary>
    ''' <param name="intIDPag">Il ID del pagamento in aggiornamento.</param>
    ''' <param name="UltimoIDDettPagamento">Ultimo ID del dettaglio pagamento appena creato.</param>
    ''' <param name="intIDDoc">ID del documento riferito.</param>
    ''' <param name="DataOperazione">Data dell'operazione in Datime</param>
    Public Sub InsPrimaNota(intIDPag As Integer, UltimoIDDettPagamento As Integer, valImportoSaldato As Decimal, intIDDoc As Integer, DataOperazione As Date)

        ' The method reads the payment row from TabPagamenti, builds the operation description and
        ' inserts a matching cash-book entry. It then links that entry to the payment detail just
        ' created through IDDettPagamento.
        Dim RitornoTipoMov_Entrata_Uscita As String
        Dim OperazionePagam As String
        Dim NomeDocument As String
        Dim strOperazione As String = ""

        Dim ImportoRata As Decimal
        Dim DataFatturaAcquisto As String
        Dim DataPagamento As String
        Dim BancaAzienda As String
        Dim DescrBanca As String
        Dim TipoDocumento As Integer
        Dim IDAnagrafica As Integer
        Dim IDTipoConto As Integer
        Dim ImportoSaldato As Decimal
        Dim Saldato As Boolean
        Dim RagSociale_Nominativo As String
        Dim DescrizionePagamento As String
        Dim Note As String = ""
        Dim isEntrata As Boolean
        Dim ImportoDocumento As Decimal
        Dim AccreditoIn As String = ""
        Dim Acconto As Boolean = False

        Dim intNumeroregistro As Integer = 0

        Dim strTipoFatt As String = ""
        Dim strTipoPagamento As String
        Dim IDPrimaNotaContabile As Integer
        Dim NumeroDocumento As String = ""
        ' Anno comes from DataOperazione, while the entry's own date is DataPagamento read from
        ' the payment row, so the two may come from different dates.
        Dim Anno As Integer = Convert.ToInt32(DataOperazione.Year)
        Dim valImportoIva As Decimal = 0
        Dim valImportoImponibile As Decimal = 0

        ''Apro Recordset per leggere i dati del pagamento
        Dim comm As SqlCommand = cl._command_for_SqlDataReader("SELECT * FROM TabPagamenti WHERE IDDocumento = @IDDocumento AND IDPagamento = @IDPagamento", Nothing, New Dictionary(Of String, Object) From {
                                                                   {"@IDDocumento", intIDDoc},
                                                                   {"@IDPagamento", intIDPag}
                                                                   }, 0
                                                               )

        ' CommandBehavior.CloseConnection makes myReader.Close() below also close the connection
        ' opened for this command.
        Dim myReader As SqlDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)
        Try
        ' If several rows match, each pass overwrites the variables, so the last row's values are
        ' used. If none match, the variables keep their initial values, and DataPagamento stays
        ' Nothing.
        While myReader.Read()

            Acconto = CBool(myReader("Acconto"))
            ImportoRata = CDec(myReader("ImportoRata"))
            DataFatturaAcquisto = myReader("DataFattura").ToString()
            ' The bank id is kept as text here and converted back with CInt when the entry is
            ' inserted.
            BancaAzienda = CStr(myReader("IDBancaAzienda"))
            DescrBanca = myReader("DescrBancaAzienda").ToString()
            TipoDocumento = CInt(myReader("TipoDocumento"))
            IDAnagrafica = CInt(myReader("IDAnagrafica"))
            IDTipoConto = CInt(myReader("IDTipoConto"))
            ' ImportoSaldato is read from the row, but the amount written to the entry is the
            ' valImportoSaldato argument.
            ImportoSaldato = CDec(myReader("ImportoSaldato"))
            Saldato = CBool(myReader("Saldato"))
            RagSociale_Nominativo = myReader("RagSociale_Nominativo").ToString()
            DescrizionePagamento = myReader("DescrizionePagamento").ToString()
            Note = myReader("Note").ToString()
            ImportoDocumento = CDec(myReader("ImportoDocumento"))
            isEntrata = CBool(myReader("Entrata"))
            ' CodDocumento is needed only to name invoices (TipoDocumento 2) in NomeDocumento; it
            ' is queried on every row read.
            strTipoFatt = cl.sqlScalar_str("SELECT CodDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            NomeDocument = NomeDocumento(TipoDocumento, strTipoFatt)
            DataPagamento = myReader("DataPagamento").ToString
            AccreditoIn = myReader("AccreditoIn").ToString()
            strTipoPagamento = myReader("TipoPagamento").ToString
            NumeroDocumento = myReader("NumeroDocumento").ToString

        End While
        Finally
            myReader.Close()
        End Try

        ' The payment's Entrata flag sets both the movement direction passed to the insert and the
        ' prefix of the description: "Incasso - " for income, "Pagamento - " for expenses.
        If isEntrata = True Then
            RitornoTipoMov_Entrata_Uscita = "Entrata"
            OperazionePagam = "Incasso - "
        Else
            RitornoTipoMov_Entrata_Uscita = "Uscita"
            OperazionePagam = "Pagamento - "
        End If

        If Acconto Then
            strOperazione = "Acconto " & OperazionePagam & NomeDocument & " N° " & NumeroDocumento & " del " & DataFatturaAcquisto
        Else
            ' For example, an income payment on document type 2 with CodDocumento "FIMM" and
            ' NumeroDocumento "15" gives "Incasso - Fattura Immediata N° 15 del " followed by the
            ' DataFattura text.
            strOperazione = OperazionePagam & NomeDocument & " N° " & NumeroDocumento & " del " & DataFatturaAcquisto
        End If


        ' The entry is written only when this check passes; CDate then converts the text
        ' DataPagamento. The insert receives valImportoSaldato as the moved amount,
        ' ImportoDocumento as the document amount and the connected user's id. The returned id is
        ' then used to store UltimoIDDettPagamento on the new row, which is how an entry is tied
        ' to one payment detail.
        If (ver_InserimentoData.IsDataValida(DataPagamento) = True) Or (VerificaLunghezzaNulla.Len2(DataPagamento) <> 0) Then

            'inserisco i dati nella tabella prima nota contabile 
            IDPrimaNotaContabile = SQL_RegistraPrimaNOtaContabile(RitornoTipoMov_Entrata_Uscita, CDate(DataPagamento), strOperazione, ImportoDocumento, DescrizionePagamento, intIDUtenteConnesso, CInt(BancaAzienda), DescrBanca, Anno, intIDDoc, AccreditoIn, intIDPag, TipoDocumento, IDAnagrafica, RagSociale_Nominativo, IDTipoConto, valImportoSaldato, strTipoPagamento, Note, intNumeroregistro, valImportoIva, valImportoImponibile, 0, 0)
            'aggiorno la tabella PrimaNota_Contabile con il IDDettagliPag
            cl.UpdateQuery("UPDATE TabPrimaNotaContabile SET IDDettPagamento = @IDDettPagamento WHERE IDPrimaNotaContabile = @IDPrimaNota", New Dictionary(Of String, Object) From {
                           {"@IDDettPagamento", UltimoIDDettPagamento},
                           {"@IDPrimaNota", IDPrimaNotaContabile}
                           })

        End If


    End Sub


    ''' <summary>
    ''' Funzione ricava tipo documento e un eventauale tipo
    ''' </summary>
    Private Function NomeDocumento(intTipoDocumento As Integer, strTipoFatt As String) As String

        'Ricavo il tipo di Documento da intTipoDocumento 
        Dim strNomeDocumento As String = ""

        ' Only TipoDocumento 2 is named from CodDocumento, and only the four listed codes give a
        ' name. Any other code leaves the name "", which produces "Incasso -  N° ..." in the
        ' description. Every other document type is named by DSFiltraDescrDocumento.
        If intTipoDocumento = 2 Then
            If strTipoFatt = "FIMM" Then
                strNomeDocumento = "Fattura Immediata"
            ElseIf strTipoFatt = "FACC" Then
                strNomeDocumento = "Fattura Accompagnatoria"
            ElseIf strTipoFatt = "FPRO" Then
                strNomeDocumento = "Fattura Proforma"
            ElseIf strTipoFatt = "FNDA" Then
                strNomeDocumento = "Fattura Nota di Addebito"
            End If
        Else
            strNomeDocumento = DSFiltraDescrDocumento(intTipoDocumento)
        End If

        ' The returned name is used only to build the operation text, never to look up records.
        Return strNomeDocumento

    End Function

End Module
