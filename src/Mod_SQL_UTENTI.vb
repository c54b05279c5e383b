Imports System.Text
''' <summary>
''' Reads and writes the UTENTI user table and the TAB_PARAMETRI login flag through the shared cl
''' helper, which runs concatenated queries and parameter dictionaries. A user's permissions live in
''' the Code column as a string of characters, one position per flag, where "1" grants it.
''' SqlCodeInUtenti fetches that string, and both verificaPrivilegi functions test one position of
''' it. When user 1 has an empty code, an all-ones code is written first. MagazzinoAssociatoUtente
''' depends on the shared intIDUtenteConnesso set elsewhere at login.
''' </summary>
Module Mod_SQL_UTENTI

    Public Function MagazzinoAssociatoUtente() As Integer

        ' Only IDs above 1 are looked up, so user 1 and an unset ID of 0 always get warehouse 0.
        If intIDUtenteConnesso > 1 Then

            Dim intID As Integer = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
            ' For an Integer, Nothing means 0, so this test is intID <> 0, and either branch
            ' yields the stored warehouse ID or 0.
            If intID <> Nothing Then
                Return intID
            Else
                Return 0
            End If

        Else
            Return 0
        End If

    End Function


    Public Function verificaPrivilegiGestioneUtenti(ByVal intIDUtente As Integer) As Boolean

        Try
            ' Funzione per privilegi gestioni Uetnte  "ON SET"

            Dim strCode As String = SqlCodeInUtenti(intIDUtente)
            ' User 1 with no stored code gets a code of all ones, granting every flag. The check
            ' below still tests the empty string read before this update.
            If Len2(strCode) = 0 AndAlso intIDUtente = 1 Then
                Dim sqlUpd As String = "UPDATE UTENTI SET [Code] = @Code WHERE [IDUtente] = 1 "
                Dim codeOnSET As String = "11111111111111111111111111111111111111"

                Dim params As New Dictionary(Of String, Object) From {
                {"@Code", codeOnSET}
            }
                cl._ExecuteNonQueryParam(sqlUpd, params, "")

            End If

            Dim positions As Integer = strCode.Length - 1
            ' Substring is zero-based, so index 3 is the fourth flag. For example, code "0001…"
            ' returns True and "1110…" returns False.
            If strCode.Substring(3, 1) = "1" Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any exception, such as a code shorter than four characters, shows this message. The
            ' function then ends without a Return, so it yields the default False.
            MessageBox.Show("Riavviare il programma", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function


    ''' <summary>
    ''' Both arguments are appended verbatim, so the condition must carry its own WHERE keyword. For
    ''' example, ("WHERE Administrator = 1", "Nominativo") gives "SELECT * FROM UTENTI WHERE
    ''' Administrator = 1 ORDER BY Nominativo".
    ''' </summary>
    Public Function SQL_DSTabUTENTI(ByVal strCondizWhere As String, ByVal strOrdinaPer As String) As DataSet
        Dim strSql As String

        Dim strCondizioniWhere As New StringBuilder

        ' In VB an empty string compares equal to Nothing, so both null and "" arguments are
        ' skipped.
        If strCondizWhere <> Nothing Then
            strCondizioniWhere.Append(strCondizWhere)
        End If

        If strOrdinaPer <> Nothing Then
            strCondizioniWhere.Append(" ORDER BY " & strOrdinaPer)
        End If

        strSql = "SELECT * FROM UTENTI " & strCondizioniWhere.ToString.Substring(0)

        Dim ds As New DataSet

        ds = cl._DataSet(strSql, "UTENTI")

        Return ds

    End Function


    ''' <summary>
    ''' Returns the highest IDUtente. If the query throws, it shows the error and returns 0.
    ''' </summary>
    Public Function SQL_UltimoIDUTENTI() As Integer
        Dim trovato As Integer = 0
        Dim mysql_com As String = "SELECT MAX(IDUtente) AS UltimoID FROM UTENTI "
        Try
            trovato = cl._sqlScalar_int(mysql_com, Nothing)
            Return trovato
        Catch ex As Exception
            MessageBox.Show("errore in Mod_SQLUTENTI" & vbCrLf & ex.Message)
            Return trovato
        End Try
    End Function


    Public Sub SQL_DeleteInUTENTI(ByVal intIDUtente As Integer)
        Try
            Dim mysqlDELETE As String = "DELETE FROM UTENTI  WHERE IDUtente = '" & intIDUtente & "'"
            ' Errors from the delete are shown in a message box and not rethrown, so callers
            ' cannot tell whether a row was removed.
            cl._sql_comando(mysqlDELETE, "")
        Catch ex As Exception
            MessageBox.Show("errore in Mod_SQLUTENTI" & vbCrLf & ex.Message)
        End Try
    End Sub


    Public Function SQL_ContaNumRecord_UTENTI(ByVal strCondizWhere As String) As Integer
        Dim strCondizioniWhere As New StringBuilder
        Dim SQLMyCount As String
        ' strCondizWhere is appended directly, so it must be empty or begin with WHERE. On error,
        ' the count is reported as 0.
        SQLMyCount = " SELECT COUNT(*) FROM UTENTI " & strCondizWhere
        Try
            Dim npos As Integer = cl._sqlScalar_int(SQLMyCount, Nothing)
            Return npos
        Catch ex As Exception

            MessageBox.Show("errore in Mod_SQLUTENTI" & vbCrLf & ex.Message)
            Return 0
        End Try
    End Function


    Public Sub SQL_AbilitaLoginUtentePerTutteLeAziende(ByVal bitLoginAttivo As Boolean)
        ' The statement has no WHERE, so every TAB_PARAMETRI row receives the flag, which is how
        ' login is switched for all companies at once.
        Dim sqlUpd As String = "UPDATE TAB_PARAMETRI SET [DBAttivaLogin] = @DBAttivaLogin "

        Dim params As New Dictionary(Of String, Object) From {
            {"@DBAttivaLogin", bitLoginAttivo}
        }
        cl._ExecuteNonQueryParam(sqlUpd, params, "")

    End Sub


    Public Sub SQL_ImpostaDataUltimoAccesso(ByVal intIDUtente As Integer, ByVal dataCorr As Date)
        Dim sqlUpd As String = "UPDATE UTENTI SET [DataUltimoAccesso] = @DataUltimoAccesso WHERE IDUtente = @IDUtente"

        Dim params As New Dictionary(Of String, Object) From {
            {"@DataUltimoAccesso", dataCorr},
            {"@IDUtente", intIDUtente}
        }

        cl._ExecuteNonQueryParam(sqlUpd, params, "")

    End Sub


    Public Sub SQL_INSERT_InUTENTI(ByVal strNominativo As String, ByVal strNomeUtente As String, ByVal strPassword As String, ByVal bitAdministrator As Boolean, ByVal strCode As String, ByVal strNOte As String, ByVal intIDmag As Integer)
        Dim sqlINSERT As String
        ' New accounts are always inserted with SospendiAccount set to False. Suspension can only
        ' be set later through SQL_UPDATE_InUTENTI.
        Dim bitsospeso As Boolean = False
        Dim code2 As String = ""
        sqlINSERT = " INSERT INTO UTENTI ([Nominativo],[NomeUtente],[Password],[Administrator],[SospendiAccount],[Code],[Note],[IDMagazzino]) VALUES (@Nominativo, @NomeUtente, @Password, @Administrator, @SospendiAccount, @Code, @Note, @IDMagazzino)"

        Dim params As New Dictionary(Of String, Object) From {
            {"@Nominativo", strNominativo},
            {"@NomeUtente", strNomeUtente},
            {"@Password", strPassword},
            {"@Administrator", bitAdministrator},
            {"@Code", strCode},
            {"@Code2", code2},
            {"@SospendiAccount", bitsospeso},
            {"@Note", strNOte},
            {"@IDMagazzino", intIDmag}
        }
        cl._ExecuteNonQueryParam(sqlINSERT, params, "")

    End Sub


    Public Sub SQL_UPDATE_InUTENTI(ByVal strNominativo As String, ByVal strNomeUtente As String, ByVal strPassword As String, ByVal bitAdministrator As Boolean, ByVal strCode As String, ByVal intIDUtente As Integer, ByVal bitSospendiAccount As Boolean, ByVal strNOte As String, ByVal intIDmag As Integer)
        Dim code2 As String = ""
        Dim sqlUPDATE As String
        ' Every listed column of the row matching intIDUtente is overwritten, so callers must pass
        ' the current values of fields they do not mean to change.
        sqlUPDATE = "UPDATE UTENTI SET [NomeUtente] = @NomeUtente ,[Password] = @Password ,[Nominativo] = @Nominativo ,[Administrator] = @Administrator ,[Code]= @Code ,[Code2]= @Code ,[SospendiAccount]= @SospendiAccount ,[Note]= @Note ,[IDMagazzino]= @IDMagazzino WHERE IDUtente = @IDUtente"

        Dim params As New Dictionary(Of String, Object) From {
            {"@Nominativo", strNominativo},
            {"@NomeUtente", strNomeUtente},
            {"@Password", strPassword},
            {"@Administrator", bitAdministrator},
            {"@Code", strCode},
            {"@Code2", code2},
            {"@SospendiAccount", bitSospendiAccount},
            {"@Note", strNOte},
            {"@IDMagazzino", intIDmag},
            {"@IDUtente", intIDUtente}
        }

        cl._ExecuteNonQueryParam(sqlUPDATE, params, "")
    End Sub


    ''' <summary>
    ''' npos is one-based: npos 4 reads the same flag as verificaPrivilegiGestioneUtenti. Unlike
    ''' that function, a denial here shows a message to the user.
    ''' </summary>
    Public Function verificaPrivilegi(ByVal npos As Integer, ByVal intIDUtente As Integer) As Boolean
        Try
            Dim strCode As String = SqlCodeInUtenti(intIDUtente)
            If Len2(strCode) = 0 AndAlso intIDUtente = 1 Then
                Dim sqlUpd As String = "UPDATE UTENTI SET [Code] = @Code WHERE [IDUtente] = 1 "
                Dim codeOnSET As String = "11111111111111111111111111111111111111"

                Dim params As New Dictionary(Of String, Object) From {
                        {"@Code", codeOnSET}
            }
                cl._ExecuteNonQueryParam(sqlUpd, params, "")

            End If


            Dim positions As Integer = strCode.Length - 1
            ' npos - 1 converts to a zero-based index. An npos of 0 or one past the code length
            ' throws, which lands in the Catch and yields False.
            If strCode.Substring(npos - 1, 1) = "1" Then
                Return True
            Else
                MessageBox.Show("Utente non abilitato per questa funzione!", "Privilegi insufficiente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show("Riavviare il programma", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function


    Public Function SqlCodeInUtenti(ByVal intID_Utente As Integer) As String
        Dim trovato As String = ""
        ' The integer ID is quoted in the SQL text. If the query fails, the function returns the
        ' empty string, which the permission checks treat as missing.
        Dim mysql_com As String = "SELECT Code FROM UTENTI WHERE IDUtente = '" & intID_Utente & "'"
        Try
            trovato = cl.sqlScalar_str(mysql_com)
            Return trovato
        Catch ex As Exception
            MessageBox.Show("errore in Mod_SQL_UTENTI" & vbCrLf & ex.Message)
            Return trovato
        End Try
    End Function

End Module
