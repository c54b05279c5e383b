' Reads and writes the price-list rows of TabListiniPrezzi, joined with TabListiniDescrizione, and
' copies one price into a per-list column of ARTICOLI_POS_VB. Most methods take a condition string
' built by the caller, usually starting with WHERE, and append it unchanged to a fixed SELECT,
' UPDATE or DELETE. The values being written travel as named parameters in a dictionary passed to
' _ExecuteNonQueryParam. Except in AggiornaListiniInARTICOLI_POS_VB, each database call sits
' inside a Try. An exception there shows a message box, and the functions then return a fallback
' (Nothing for data sets, 0 for numbers) instead of throwing.
Imports System.Text
Imports System.Data.SqlClient

Module ModSQL_TabListiniPrezzi

    Public Sub AggiornaListiniInARTICOLI_POS_VB(ByVal intIDArt As Integer, ByVal intIDListino As Integer, ByVal strPrezzo As String)
        Dim intIDPos As Integer
        ' Counts matching rows rather than reading an ID, so intIDPos holds a row count, and any
        ' count of one or more allows the update.
        intIDPos = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI_POS_VB  WHERE IDArticolo = '" & intIDArt & "' AND bitCategPos = 'False'", Nothing)
        If intIDPos >= 1 Then
            Dim strCampoListinoDestinazione As String
            ' The target column is chosen by list number, so intIDListino 3 gives [Listino3]. The
            ' column name is built into the SQL text because a parameter can only carry a value,
            ' not name a column.
            strCampoListinoDestinazione = Trim("[Listino" & Convert.ToString(intIDListino) & "]")

            ' Turns a comma decimal separator into a dot, so "12,50" becomes "12.50" before it is
            ' passed as the parameter value.
            strPrezzo = strPrezzo.Replace(",", ".")

            ' This WHERE filters on IDArticolo alone, so every row of that article is updated,
            ' whatever its bitCategPos, even though the count above looked only at rows where it
            ' is false.
            Dim strSql As String = "UPDATE ARTICOLI_POS_VB SET " & strCampoListinoDestinazione & " = @Prezzo  WHERE IDArticolo = '" & intIDArt & "'"
            Dim sqlParameters As New Dictionary(Of String, Object) From {
                                {"@Prezzo", strPrezzo}
                                    }
            cl._ExecuteNonQueryParam(strSql, sqlParameters, "")
        End If
    End Sub

    ''' <summary>
    ''' Returns the enabled price lists of one article for the company in intIDAziendaCorrente. Each
    ''' price row is joined to its list description, so the caller gets IDListino, Descrizione,
    ''' Prezzo and PrezzoIvato together. On an exception it shows the message and returns Nothing,
    ''' so callers must check the result before reading its tables.
    ''' </summary>
    Public Function SQL_DsListiniAbilitati(intiDArticolo As Integer)
        Dim sbSQL As New StringBuilder
        Dim strSQL As String
        ' IDAzienda, abilitato and IDArticolo carry no table prefix, so each must exist in only
        ' one of the two joined tables for SQL Server to resolve it; abilitato = 'True' keeps only
        ' enabled lists.
        strSQL = "SELECT  TabListiniPrezzi.IDListino, TabListiniDescrizione.Descrizione, TabListiniPrezzi.IDArticolo, TabListiniPrezzi.Prezzo, TabListiniPrezzi.PrezzoIvato, TabListiniDescrizione.abilitato  FROM         " &
        "TabListiniPrezzi INNER JOIN  " &
        "TabListiniDescrizione ON TabListiniPrezzi.IDListino = TabListiniDescrizione.IDListino WHERE  IDAzienda = '" & intIDAziendaCorrente & "' AND abilitato = 'True' AND IDArticolo = '" & intiDArticolo & "'"


        Dim ds_Listini As New DataSet

        Try
            ds_Listini = cl._DataSet(strSQL, "TabListiniPrezzi")
            SQL_DsListiniAbilitati = ds_Listini
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DsListiniAbilitati " & vbNewLine & $"{ex.Message}")
            SQL_DsListiniAbilitati = Nothing
        End Try
    End Function
    '------------------------------------------------------------------------------------------
    ' TabListiniPrezzi
    '------------------------------------------------------------------------------------------
    Public Function SQL_ContaRecord_TabListiniPrezzi(ByVal strCondiz As String) As Integer
        ' Counts the TabListiniPrezzi rows matching strCondiz, which must include its own WHERE
        ' keyword, or be empty to count the whole table. Returns 0 if the query throws, so a
        ' failure looks the same as finding no rows.
        Dim intNumRecord As Integer = 0
        Dim sbSQL As New StringBuilder
        Dim strSQL As String
        strSQL = " SELECT COUNT(*) " _
               & "FROM TabListiniPrezzi " _
               & strCondiz
        Try
            intNumRecord = cl._sqlScalar_int(strSQL, Nothing)
            Return intNumRecord
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_ContaRecord_TabListiniPrezzi " & vbNewLine & $"{ex.Message}")
            Return intNumRecord
        End Try
    End Function

    ''' <summary>
    ''' Loads full joined rows for enabled lists, ordered by row ID and then list ID. strCondizWHERE
    ''' must start with WHERE because an AND term is appended right after it: "WHERE IDArticolo = 5"
    ''' yields "... WHERE IDArticolo = 5 AND TabListiniDescrizione.abilitato = 1 ORDER BY ...".
    ''' </summary>
    Public Function SQL_DSTabListiniPrezzi(ByVal strCondizWHERE As String) As DataSet

        Dim sbSQL As New StringBuilder
        Dim strSQL As String
        strSQL = "SELECT * FROM TabListiniPrezzi INNER JOIN TabListiniDescrizione ON TabListiniPrezzi.IDListino = TabListiniDescrizione.IDListino " _
               & strCondizWHERE & " AND TabListiniDescrizione.abilitato = 1" & " ORDER BY TabListiniPrezzi.ID, TabListiniPrezzi.IDListino"


        Dim ds_Listini As New DataSet

        Try
            ds_Listini = cl._DataSet(strSQL, "TabListiniPrezzi")
            SQL_DSTabListiniPrezzi = ds_Listini
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSTabListiniPrezzi " & vbNewLine & $"{ex.Message}")
            SQL_DSTabListiniPrezzi = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts one price-list row with all fifteen columns passed as parameters, so decimals and
    ''' booleans keep their types and need no text formatting. A failure is only reported in a
    ''' message box, and the caller is not told whether the row was written.
    ''' </summary>
    Public Sub SQL_INSERTInTabListiniPrezzi(ByVal intIDListino As Integer,
                                            ByVal intIDArticolo As Integer,
                                            ByVal valPrezzo As Decimal,
                                            ByVal valpercRicarico As Decimal,
                                            ByVal valSconto1 As Single,
                                            ByVal valSconto2 As Single,
                                            ByVal valSconto3 As Single,
                                            ByVal bitAggAutomDaPrzBase As Boolean,
                                            ByVal valPrezzoIvato As Decimal,
                                            ByVal intIDCodiceIva As Integer,
                                            ByVal valImportoFisso As Decimal,
                                            ByVal intIDPrzBase As Integer,
                                            ByVal bitManuale As Boolean,
                                            ByVal bitPrzBaseSelezionato As Boolean,
                                            ByVal valAliquotaIva As Decimal)

        Dim sSQL As String = "INSERT INTO TabListiniPrezzi ([IDListino], [IDArticolo], [Prezzo], [percRicarico], [sconto1], [sconto2], [sconto3], [AggAutomDaPrzBase] ,[PrezzoIvato], [IDCodiceIva], [ImportoFisso], [IDPrzBase], [Manuale], [PrzBaseSelezionato], [AliquotaIva]) " _
                           & "VALUES (@IDListino, @IDArticolo, @Prezzo, @percRicarico, @sconto1, @sconto2, @sconto3, @AggAutomDaPrzBase, @PrezzoIvato, @IDCodiceIva, @ImportoFisso, @IDPrzBase, @Manuale, @PrzBaseSelezionato, @AliquotaIva)"

        Dim sqlParameters As New Dictionary(Of String, Object) From {
                            {"@IDListino", intIDListino},
                            {"@IDArticolo", intIDArticolo},
                            {"@Prezzo", valPrezzo},
                            {"@percRicarico", valpercRicarico},
                            {"@sconto1", valSconto1},
                            {"@sconto2", valSconto2},
                            {"@sconto3", valSconto3},
                            {"@AggAutomDaPrzBase", bitAggAutomDaPrzBase},
                            {"@PrezzoIvato", valPrezzoIvato},
                            {"@IDCodiceIva", intIDCodiceIva},
                            {"@ImportoFisso", valImportoFisso},
                            {"@IDPrzBase", intIDPrzBase},
                            {"@Manuale", bitManuale},
                            {"@PrzBaseSelezionato", bitPrzBaseSelezionato},
                            {"@AliquotaIva", valAliquotaIva}
                                }

        Try
            cl._ExecuteNonQueryParam(sSQL, sqlParameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_INSERTInTabListiniPrezzi " & vbNewLine & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Overwrites all fifteen columns, including IDListino and IDArticolo, on every row selected by
    ''' strCondWHERE. The condition is appended after a space and must carry its own WHERE. An empty
    ''' condition leaves the statement with no WHERE clause, so every row in the table would receive
    ''' these values.
    ''' </summary>
    Public Sub SQL_UPDATEInTabListiniPrezzi(ByVal intIDListino As Integer,
                                            ByVal intIDArticolo As Integer,
                                            ByVal valPrezzo As Decimal,
                                            ByVal valpercRicarico As Single,
                                            ByVal valSconto1 As Single,
                                            ByVal valSconto2 As Single,
                                            ByVal valSconto3 As Single,
                                            ByVal bitAggAutomDaPrzBase As Boolean,
                                            ByVal valPrezzoIvato As Decimal,
                                            ByVal intIDCodiceIva As Integer,
                                            ByVal valImportoFisso As Decimal,
                                            ByVal intIDPrzBase As Integer,
                                            ByVal bitManuale As Boolean,
                                            ByVal bitPrzBaseSelezionato As Boolean,
                                            ByVal valAliquotaIva As Decimal,
                                            ByVal strCondWHERE As String)

        Dim sSQL As String

        sSQL = "UPDATE TabListiniPrezzi SET [IDListino] = @IDListino " _
       & ",[IDArticolo] = @IDArticolo " _
       & ",[Prezzo] = @Prezzo " _
       & ",[percRicarico] = @percRicarico " _
       & ",[sconto1] = @sconto1 " _
       & ",[sconto2] = @sconto2 " _
       & ",[sconto3] = @sconto3 " _
       & ",[AggAutomDaPrzBase] = @AggAutomDaPrzBase " _
       & ",[PrezzoIvato] = @PrezzoIvato " _
       & ",[IDCodiceIva] = @IDCodiceIva " _
       & ",[ImportoFisso] = @ImportoFisso " _
       & ",[IDPrzBase] = @IDPrzBase " _
       & ",[Manuale] = @Manuale " _
       & ",[PrzBaseSelezionato] = @PrzBaseSelezionato " _
       & ",[AliquotaIva] = @AliquotaIva " _
       & " " & strCondWHERE

        Dim sqlParameters As New Dictionary(Of String, Object) From {
                                            {"@IDListino", intIDListino},
                                            {"@IDArticolo", intIDArticolo},
                                            {"@Prezzo", valPrezzo},
                                            {"@percRicarico", valpercRicarico},
                                            {"@sconto1", valSconto1},
                                            {"@sconto2", valSconto2},
                                            {"@sconto3", valSconto3},
                                            {"@AggAutomDaPrzBase", bitAggAutomDaPrzBase},
                                            {"@PrezzoIvato", valPrezzoIvato},
                                            {"@IDCodiceIva", intIDCodiceIva},
                                            {"@ImportoFisso", valImportoFisso},
                                            {"@IDPrzBase", intIDPrzBase},
                                            {"@Manuale", bitManuale},
                                            {"@PrzBaseSelezionato", bitPrzBaseSelezionato},
                                            {"@AliquotaIva", valAliquotaIva}
                                                }
        Try
            cl._ExecuteNonQueryParam(sSQL, sqlParameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_UPDATEInTabListiniPrezzi " & vbNewLine & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the rows picked by the caller's condition, run through _sql_comando with no
    ''' parameters, so the condition must already be complete SQL text. With an empty string the
    ''' statement has no WHERE and removes every row of TabListiniPrezzi.
    ''' </summary>
    Public Sub SQL_DeleteInTabListiniPrezzi(ByVal strCondizWHERE As String)
        Dim sSQL As String

        sSQL = "DELETE FROM TabListiniPrezzi  " & strCondizWHERE

        Try
            cl._sql_comando(sSQL, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DeleteInTabListiniPrezzi " & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the Prezzo column for the row chosen by strCondizWHERE. The starting value 0 is what
    ''' comes back when the query throws.
    ''' </summary>
    Public Function SQL_Prezzo_InListiniPrezzi(ByVal strCondizWHERE As String) As Decimal
        Dim decPrezzo As Decimal = 0
        Dim strSQL As String
        strSQL = "SELECT Prezzo " _
               & "FROM TabListiniPrezzi " _
               & strCondizWHERE
        Try
            decPrezzo = cl._sqlScalar_dec(strSQL)
            Return decPrezzo
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_Prezzo_InListiniPrezzi " & vbNewLine & ex.Message)
            Return decPrezzo
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as SQL_Prezzo_InListiniPrezzi but reads percRicarico, again returning 0 when
    ''' the query throws.
    ''' </summary>
    Public Function SQL_percRicarico_InListiniPrezzi(ByVal strCondizWHERE As String) As Decimal
        Dim perPercRicarico As Decimal = 0
        Dim strSQL As String
        strSQL = "SELECT percRicarico " _
               & "FROM TabListiniPrezzi " _
               & strCondizWHERE
        Try
            perPercRicarico = cl._sqlScalar_dec(strSQL)
            Return perPercRicarico
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_percRicarico_InListiniPrezzi " & vbNewLine & ex.Message)
            Return perPercRicarico
        End Try
    End Function

    ''' <summary>
    ''' Updates only Prezzo and PrezzoIvato on every row the condition selects, leaving discounts,
    ''' markup and flags as they are. It suits a change of the two prices where
    ''' SQL_UPDATEInTabListiniPrezzi would need every column supplied.
    ''' </summary>
    Public Sub SQL_AggPrezzi_InTabListiniPrezzi(ByVal valPrezzo As Decimal,
                                            ByVal valPrezzoIvato As Decimal,
                                            ByVal strCondWHERE As String)

        Dim sSQL As String

        sSQL = "UPDATE TabListiniPrezzi SET [Prezzo] = @Prezzo " _
       & ",[PrezzoIvato] = @PrezzoIvato " _
       & " " & strCondWHERE

        Dim sqlParameters As New Dictionary(Of String, Object) From {
                                            {"@Prezzo", valPrezzo},
                                            {"@PrezzoIvato", valPrezzoIvato}
                                                }
        Try
            cl._ExecuteNonQueryParam(sSQL, sqlParameters, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_AggPrezzi_InTabListiniPrezzi " & vbNewLine & ex.Message)
        End Try
    End Sub

End Module
