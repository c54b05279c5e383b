' Reads and writes rows of ARTICOLI_CLIENTE, which ties an article to an anagrafica with its own
' description, VAT code, price, warehouse and three discounts. The list and count functions build
' SQL text by pasting caller-supplied fragments after fixed clauses, so each caller must shape its
' fragment to fit the function it uses. Insert and update send every value as a named parameter
' instead. Insert and the highest-ID query both read the module-level intIDAziendaCorrente, so the
' current company must be set before they run. Most failures are shown in a message box and turned
' into Nothing, 0 or no action, but the insert lets its exceptions reach the caller.
Imports System
Imports System.Data
Imports System.Text
Imports System.Data.SqlClient

Module ModSQl_ARTICOLI_CLIENTE

    ''' <summary>
    ''' Returns client-article rows joined with ARTICOLI for the unit of measure and with
    ''' TabMagazzini for the warehouse name, or Nothing if the query fails. strCondizAND is appended
    ''' after WHERE 1=1, so it must begin with AND, as in " AND AC.IDAnagrafica = 5". strOrdinaPer
    ''' is a bare column list such as "AC.Descrizione".
    ''' </summary>
    Public Function SQL_DT_ARTICOLI_CLIENTE(strCondizAND As String, strOrdinaPer As String) As DataTable
        Dim StrSqlCond As New StringBuilder

        'condizioni
        If String.IsNullOrEmpty(strCondizAND) = False Then StrSqlCond.Append(strCondizAND)

        'ordinamento
        Dim strOrderBy As String = ""
        ' ORDER BY is added only when an ordering is given, so an empty strOrdinaPer leaves the
        ' rows in whatever order the server returns them.
        If String.IsNullOrEmpty(strOrdinaPer) = False Then strOrderBy = " ORDER BY " & strOrdinaPer


        Dim strSQL As String
        ' Because both joins are INNER, a row whose IDArticolo has no match in ARTICOLI, or whose
        ' IDMagazzino has no match in TabMagazzini, is left out of the result. WHERE 1=1 lets any
        ' number of AND clauses follow without treating the first one specially.
        strSQL = "SELECT AC.CodArticoloASS, AC.Sconto1ASS, AC.Sconto2ASS, AC.Sconto3ASS, AC.PrezzoScontatoASS, " &
                 "AC.ID, AC.IDArticolo, AC.Descrizione, AC.IDcategorie, AC.IDAnagrafica, AC.IDCodiceIVA, AC.Prezzo, " &
                 "AC.Abilita, AC.IDMagazzino, A.UM, M.Magazzino " &
                 "FROM ARTICOLI_CLIENTE AC INNER JOIN ARTICOLI A ON AC.IDArticolo = A.IDArticolo " &
                 "INNER JOIN TabMagazzini M ON AC.IDMagazzino = M.IDMagazzino " &
                 "WHERE 1=1 " & StrSqlCond.ToString & strOrderBy

        Try
            Dim dt As New DataTable
            ' The adapter opens and closes the connection itself during Fill, and the Using blocks
            ' dispose both objects even when Fill throws.
            Using connection As New SqlConnection(DB_connessione.GetConnectionString())
                Using Adapter As New SqlDataAdapter(strSQL, connection)
                    Adapter.Fill(dt)
                End Using
            End Using

            Return dt
        Catch ex As Exception
            ' The error is only shown to the user, so callers must test the result for Nothing
            ' before using it.
            MessageBox.Show("Errore in SQL_DT_ARTICOLI_CLIENTE" & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    REM *****************************************************QUERY di CONTEGGIO NUM RECORD*************************************************************************
    Public Function SQL_ContaNumRecord_DSARTICOLI_CLIENTE(strCondizWhere As String) As Integer
        ' Unlike the DataTable query there is no WHERE 1=1, so strCondizWhere must carry its own
        ' WHERE, as in "WHERE IDAnagrafica = 5", or be empty to count the whole table. On error
        ' the initial 0 is returned, the same value as for no matching rows.
        Dim Valore = 0
        Dim StrSqlCond As New StringBuilder
        Dim strSQL As String

        strSQL = " SELECT COUNT(*) FROM ARTICOLI_CLIENTE " & strCondizWhere

        Try
            Valore = cl._sqlScalar_int(strSQL, Nothing)
            Return Valore
        Catch ex As Exception
            MessageBox.Show("errore in SQL_ContaNumRecord_DSARTICOLI_CLIENTE" & vbCrLf & ex.Message)
            Return Valore
        End Try
    End Function

    REM ******************************************** ULTIMO INSERITO *****************************************************************
    Public Function SQL_UltimoARTICOLI_CLIENTE() As Integer
        ' Gives the highest ID among the current company's rows; the company value is written
        ' inside quotes, so the server converts it before comparing. Called after an insert, it
        ' yields the new row's ID only if no other insert for the same company came in between.
        Dim Valore = 0
        Dim strSQL As String = "SELECT MAX(ID) AS UltimoID FROM ARTICOLI_CLIENTE WHERE IDAzienda ='" & intIDAziendaCorrente & "'"
        Try

            Valore = cl._sqlScalar_int(strSQL, Nothing)
            Return Valore
        Catch ex As Exception
            MessageBox.Show("errore in SQL_UltimoARTICOLI_CLIENTE" & vbCrLf & ex.Message)
            Return Valore
        End Try
    End Function


    REM ******************************* DELETE IN ARTICOLI_CLIENTE *************************
    Public Sub SQL_DeleteInARTICOLI_CLIENTE(intID As Integer)

        ' Removes the row with this ID; the integer is placed in the text as a quoted literal, so
        ' intID 42 gives WHERE ID= '42'. Failures are shown and not rethrown, so the caller cannot
        ' tell whether the row was removed.
        Dim strSQL As String = "DELETE FROM ARTICOLI_CLIENTE  WHERE ID= '" & intID & "'"
        Try
            cl._sql_comando(strSQL, "")

        Catch ex As Exception
            MessageBox.Show("errore in SQL_DeleteInARTICOLI_CLIENTE" & vbCrLf & ex.Message)
        End Try
    End Sub

    REM ******************************* INSERT IN ARTICOLI_CLIENTE *************************
    Public Sub SQL_INSERTInARTICOLI_CLIENTE(intIDAnagrafica As Integer, intIDArticolo As Integer, strDescrizione As String, intIDCodiceIVA As Integer, valPrezzo As Decimal, bitAbilita As Boolean, intIDMagazzino As Integer, strCodArticoloASS As String, valSconto1ASS As Decimal, valSconto2ASS As Decimal, valSconto3ASS As Decimal, valPrezzoScontatoASS As Decimal)

        ' Every column is bound as a named parameter, so descriptions containing quotes need no
        ' escaping. IDAzienda is not an argument of the routine but comes from
        ' intIDAziendaCorrente.
        Dim strSQL As String = "INSERT INTO ARTICOLI_CLIENTE ([IDAnagrafica], [IDArticolo], [Descrizione], [IDCodiceIVA], [Prezzo], [Abilita], [IDMagazzino], [IDAzienda], " &
                    "[CodArticoloASS], [Sconto1ASS], [Sconto2ASS], [Sconto3ASS], [PrezzoScontatoASS]) " &
                    "VALUES (@IDAnagrafica, @IDArticolo, @Descrizione, @IDCodiceIVA, @Prezzo, @Abilita ,@IDMagazzino, @IDAzienda, " &
                            "@CodArticoloASS, @Sconto1ASS, @Sconto2ASS, @Sconto3ASS, @PrezzoScontatoASS) "


        ' There is no Try here, so a failed open or insert propagates to the caller, unlike the
        ' other routines in this module.
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(strSQL, connection)
            command.Parameters.AddWithValue("@IDAnagrafica", intIDAnagrafica)
            command.Parameters.AddWithValue("@IDArticolo", intIDArticolo)
            command.Parameters.AddWithValue("@Descrizione", strDescrizione)
            command.Parameters.AddWithValue("@IDCodiceIVA", intIDCodiceIVA)
            command.Parameters.AddWithValue("@Prezzo", valPrezzo)
            command.Parameters.AddWithValue("@Abilita", bitAbilita)
            command.Parameters.AddWithValue("@IDMagazzino", intIDMagazzino)
            command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            command.Parameters.AddWithValue("@CodArticoloASS", strCodArticoloASS)
            command.Parameters.AddWithValue("@Sconto1ASS", valSconto1ASS)
            command.Parameters.AddWithValue("@Sconto2ASS", valSconto2ASS)
            command.Parameters.AddWithValue("@Sconto3ASS", valSconto3ASS)
            command.Parameters.AddWithValue("@PrezzoScontatoASS", valPrezzoScontatoASS)


            ' The connection must be open before ExecuteNonQuery; the explicit Close comes just
            ' before Using would dispose it anyway.
            connection.Open()
            Dim AffectedRows As Integer = command.ExecuteNonQuery()
            ' The affected-row count is only written to the console and is not returned.
            Console.WriteLine("RowsAffected: {0}", AffectedRows)
            connection.Close()
        End Using
    End Sub


    REM **************************************************************************************************************************************************
    REM *************************************************** UPDATE IN articoli_cliente *********************************************************
    REM **************************************************************************************************************************************************
    Public Sub SQL_UPDATEInARTICOLI_CLIENTE(intIDAnagrafica As Integer, intIDArticolo As Integer, strDescrizione As String, intIDCodiceIVA As Integer, valPrezzo As Decimal, bitAbilita As Boolean, intIDMagazzino As Integer,
                                            strCodArticoloASS As String, valSconto1ASS As Decimal, valSconto2ASS As Decimal, valSconto3ASS As Decimal, valPrezzoScontatoASS As Decimal)

        ' Rows are matched on the pair IDArticolo and IDAnagrafica rather than on ID, so every row
        ' holding that article for that anagrafica is rewritten. The SET clause writes both key
        ' columns back with the same values, and IDAzienda is overwritten with the current
        ' company.
        Dim strSQL As String = "UPDATE ARTICOLI_CLIENTE SET [IDAnagrafica] = @IDAnagrafica ,[IDArticolo] = @IDArticolo ," &
                                "[Descrizione] = @Descrizione ,[IDCodiceIVA] = @IDCodiceIVA ,[Prezzo] = @Prezzo ," &
                                "[Abilita] = @Abilita ,[IDMagazzino] = @IDMagazzino ,[IDAzienda] = @IDAzienda ," &
                                "[CodArticoloASS] = @CodArticoloASS ,[Sconto1ASS] = @Sconto1ASS ,[Sconto2ASS] = @Sconto2ASS ,[Sconto3ASS] = @Sconto3ASS ,[PrezzoScontatoASS] = @PrezzoScontatoASS  WHERE IDArticolo = @IDArticolo AND IDAnagrafica = @IDAnagrafica "

        'dove chiave = NomeCampo

        Dim parameters As Dictionary(Of String, Object) = New Dictionary(Of String, Object) From {
                    {"@IDAnagrafica", intIDAnagrafica},
                    {"@IDArticolo", intIDArticolo},
                    {"@Descrizione", strDescrizione},
                    {"@IDCodiceIVA", intIDCodiceIVA},
                    {"@Prezzo", valPrezzo},
                    {"@Abilita", bitAbilita},
                    {"@IDMagazzino", intIDMagazzino},
                    {"@IDAzienda", intIDAziendaCorrente},
                    {"@CodArticoloASS", strCodArticoloASS},
                    {"@Sconto1ASS", valSconto1ASS},
                    {"@Sconto2ASS", valSconto2ASS},
                    {"@Sconto3ASS", valSconto3ASS},
                    {"@PrezzoScontatoASS", valPrezzoScontatoASS}
                     }

        Try
            ' Errors are shown and swallowed; if no row matches the pair, the statement simply
            ' changes nothing.
            cl._ExecuteNonQueryParam(strSQL, parameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_UPDATEInARTICOLI_CLIENTE " & vbCrLf & ex.Message)
        End Try
    End Sub

End Module
