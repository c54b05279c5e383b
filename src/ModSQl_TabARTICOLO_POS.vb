''' <summary>
''' Reads and writes the ARTICOLI_POS_VB rows behind the point-of-sale buttons. Each row is a
''' category button (bitCategPos) or an article button (bitArticoloPos) that sits inside a category,
''' and IDPulsante gives its button number. Almost every query is limited to the company in
''' intIDAziendaCorrente, so that value must be set first, and the insert and update also write it
''' onto the row. The existence checks and next-number helpers let a caller pick a free IDPulsante
''' before inserting, while the read, update and delete by ID work on a single row. All database
''' work goes through cl, and errors raised inside those calls are shown in a MessageBox and turned
''' into Nothing, False or 0.
''' </summary>
Module ModSQl_TabARTICOLO_POS

    '****************************
    '*
    '*   TABELLA  :  ARTICOLI_POS_VB
    '*
    '****************************

    Public Function SQL_DSFiltraARTICOLOPOS(ByVal intID As Integer) As DataSet
        ' Reads the rows whose ID equals intID into a DataSet table named ARTICOLI_POS_VB. The
        ' integer is quoted and left for the database to convert. On a database error the message
        ' box is shown and Nothing is returned, so callers must test the result before using its
        ' tables.
        Dim builder As New System.Text.StringBuilder
        Dim strSQL As String

        'crea la condizione 
        Call builder.Append("WHERE ID = '" & intID & "'")

        'Costruisce la query passando le condizioni del FILTRO
        strSQL = "SELECT * FROM ARTICOLI_POS_VB " & builder.ToString.Substring(0) & "ORDER BY IDPulsante"

        Try
            Dim ds As New DataSet

            ds = cl._DataSet(strSQL, "ARTICOLI_POS_VB")
            Return ds


        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_DSFiltraARTICOLOPOS(" & vbCrLf & ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the button list for the current company, adding one AND clause for each supplied
    ''' filter. Example: SQL_DSTabARTICOLI_POS_VB(Nothing, "3", False, True) produces WHERE
    ''' IDAzienda = '&lt;current&gt;' AND bitArticoloPos = 'True' AND IDCategoria = '3', which gives
    ''' the article buttons of category 3 ordered by IDPulsante.
    ''' </summary>
    Public Function SQL_DSTabARTICOLI_POS_VB(ByVal strIntIDPulsante As String, strIntIDCategoria As String, bit_CategPos As Boolean, bit_ArticoloPos As Boolean) As DataSet

        Dim strAzienda As String
        Dim builder As New System.Text.StringBuilder

        ' A flag narrows the search only when it is True. Passing False does not select rows with
        ' the flag off; it simply drops the condition. The Boolean is concatenated as the text
        ' True, which the database must convert to compare with the column.
        If bit_CategPos Then
            'crea la condizione SE E' STATO INSERITO ALMENO UN PULSANTE
            Call builder.Append(" AND bitCategPos = '" & bit_CategPos & "'")
        End If

        If bit_ArticoloPos Then
            'crea la condizione SE E' STATO INSERITO ALMENO UN ARTICOLO
            Call builder.Append(" AND bitArticoloPos = '" & bit_ArticoloPos & "'")
        End If

        ' In VB a String compared with Nothing also matches the empty string, so both Nothing and
        ' "" skip this filter. Any other text must be numeric: Convert.ToInt32 runs before the
        ' Try, so a value such as "abc" throws a FormatException to the caller instead of showing
        ' the message box.
        If strIntIDPulsante <> Nothing Then
            Dim intIDpulsante = Convert.ToInt32(strIntIDPulsante)
            Call builder.Append(" AND IDPulsante = '" & intIDpulsante & "'")
        End If

        ' Follows the same rule as the button filter above, applied to the category.
        If strIntIDCategoria <> Nothing Then
            Dim intIDCateg = Convert.ToInt32(strIntIDCategoria)
            Call builder.Append(" AND IDCategoria = '" & intIDCateg & "'")
        End If

        'Costruisce la query passando le condizioni del FILTRO
        strAzienda = "SELECT * FROM ARTICOLI_POS_VB WHERE IDAzienda = '" & intIDAziendaCorrente & "'" & builder.ToString.Substring(0) & "ORDER BY IDPulsante"

        Try
            Dim ds As New DataSet

            ds = cl._DataSet(strAzienda, "ARTICOLI_POS_VB")
            Return ds


        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_DSTabARTICOLI_POS_VB(" & vbCrLf & ex.Message)
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Returns True when the current company has at least one category button. A database error
    ''' also yields False, so apart from the message box an error looks the same as an empty table.
    ''' </summary>
    Function SQL_verEsistenzaCategorieInserite() As Boolean
        Dim strsql As String
        Dim bit_CategPos As Boolean = True

        strsql = " SELECT COUNT(*) FROM ARTICOLI_POS_VB WHERE IDAzienda = '" & intIDAziendaCorrente & "'" & " AND bitCategPos = '" & bit_CategPos & "'"

        Try
            Dim valore As Integer = cl._sqlScalar_int(strsql)

            If valore = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_verEsistenzaCategorieInserite(" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

    Function SQL_verEsistenzaPulsantePerCategoria(intiDCateg As Integer) As Boolean
        'questa funzione mi restituisce TRUE se nei pulsanti Ars8ticoli già inseriti è presente
        ' la categoria che vado ad inserire (tale articolo lo riimetto nella stessa categoria)
        Dim strsql As String
        Dim bit_ArticoloPos As Boolean = True

        strsql = " SELECT COUNT(*) FROM ARTICOLI_POS_VB WHERE IDAzienda = '" & intIDAziendaCorrente & "'" & " AND bitArticoloPos = '" & bit_ArticoloPos & "' AND IDCategoria = '" & intiDCateg & "'"

        Try
            Dim valore As Integer = cl._sqlScalar_int(strsql)

            If valore = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_verEsistenzaPulsantePerCategoria(" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the current company's rows with button number intIDPulsante, optionally narrowed by
    ''' category and by the article flag, so a caller can tell whether that number is already taken.
    ''' </summary>
    Function SQL_verEsistenzaPulsante(intIDPulsante As Integer, strIntIDCategoria As Integer, strbitArticoloPos As String) As Boolean
        Dim strsql As String
        Dim builder As New System.Text.StringBuilder
        Dim bit_ArticoloPos As Boolean = True

        ' strIntIDCategoria is an Integer, so comparing it with Nothing means comparing it with 0.
        ' Category 0 therefore adds no filter, and the count spans every category.
        If strIntIDCategoria <> Nothing Then
            Dim intIDCateg = Convert.ToInt32(strIntIDCategoria)
            Call builder.Append(" AND IDCategoria = '" & intIDCateg & "'")
        End If

        ' Only whether strbitArticoloPos is Nothing or empty matters. Any other text, even
        ' "False", adds the condition bitArticoloPos = 'True'.
        If strbitArticoloPos <> Nothing Then
            'se la categoria scelta ha dei pulsanti 
            Call builder.Append(" AND bitArticoloPos = '" & bit_ArticoloPos & "'")
        End If

        strsql = " SELECT COUNT(*) FROM ARTICOLI_POS_VB WHERE IDAzienda = '" & intIDAziendaCorrente & "'" & " AND IDPulsante = '" & intIDPulsante & "'" & builder.ToString.Substring(0)

        Try
            Dim valore As Integer = cl._sqlScalar_int(strsql)

            If valore = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("Errore nella funzione : SQL_verEsistenzaPulsante(" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts one button row for the current company. IDAzienda comes from intIDAziendaCorrente
    ''' rather than from a parameter, and every value travels as a named parameter through
    ''' cl._ExecuteNonQueryParam.
    ''' </summary>
    Public Sub SQL_RegistraInARTICOLI_POS_VB(intIDcateg As Integer, strIDArticolo As String, strIDCodIva As String, strAliqIva As String, strCateg As String, bit_categPos As Boolean, bit_artPos As Boolean, strDescrBtn As String, intIDPulsante As Integer, bit_PrezzoDaListino As Boolean, valPrezzo As Decimal, valPrzIvato As Decimal)

        Dim strSql As String = "INSERT INTO ARTICOLI_POS_VB (" _
& "[IDCategoria], [IDArticolo], [IDCodIva], [AliqIva], [categoria], [bitCategPos], " _
& "[bitArticoloPos], [DescrBtn], [IDPulsante], [bitPrezzoDaListino], [prezzo], [prezzoIvato], " _
& "[IDAzienda]) VALUES (@IDCategoria, @IDArticolo, @IDCodIva, @AliqIva, @categoria, @bitCategPos, " _
& "@bitArticoloPos, @DescrBtn, @IDPulsante, @bitPrezzoDaListino, @prezzo, @prezzoIvato, " _
& "@IDAzienda) "

        ' Nothing for the article, VAT code or rate is stored as DBNull. Any other string is
        ' converted here, before the Try, so an empty or non-numeric string throws to the caller.
        ' Convert.ToSingle parses the rate with the current culture, so under a comma-decimal
        ' culture "22,5" becomes 22.5.
        Dim param As New Dictionary(Of String, Object) From {
            {"@IDAzienda", intIDAziendaCorrente},
            {"@IDCategoria", intIDcateg},
            {"@IDArticolo", If(strIDArticolo Is Nothing, DBNull.Value, Convert.ToInt32(strIDArticolo))},
            {"@IDCodIva", If(strIDCodIva Is Nothing, DBNull.Value, Convert.ToInt32(strIDCodIva))},
            {"@AliqIva", If(strAliqIva Is Nothing, DBNull.Value, Convert.ToSingle(strAliqIva))},
            {"@categoria", strCateg},
            {"@bitCategPos", bit_categPos},
            {"@bitArticoloPos", bit_artPos},
            {"@DescrBtn", strDescrBtn},
            {"@IDPulsante", intIDPulsante},
            {"@bitPrezzoDaListino", bit_PrezzoDaListino},
            {"@prezzo", valPrezzo},
            {"@prezzoIvato", valPrzIvato}
        }

        Try
            cl._ExecuteNonQueryParam(strSql, param)
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_RegistraInARTICOLI_POS_VB " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row with ID intID, including IDAzienda, which is set to the
    ''' current company. Editing a row while a different company is current therefore moves the row
    ''' to that company. The same Nothing-to-DBNull and early-conversion rules as the insert apply.
    ''' </summary>
    Public Sub SQL_ModificaInARTICOLI_POS_VB(intIDcateg As Integer, strIDArticolo As String, strIDCodIva As String, strAliqIva As String, strCateg As String, bit_categPos As Boolean, bit_artPos As Boolean, strDescrBtn As String, intIDPulsante As Integer, bit_PrezzoDaListino As Boolean, valPrezzo As Decimal, valPrzIvato As Decimal, intID As Integer)
        Dim strSql As String = "
                    UPDATE ARTICOLI_POS_VB 
                    SET 
                        [IDCategoria] = @IDCategoria,
                        [IDArticolo] = @IDArticolo,
                        [IDCodIva] = @IDCodIva,
                        [AliqIva] = @AliqIva,
                        [categoria] = @categoria,
                        [bitCategPos] = @bitCategPos,
                        [bitArticoloPos] = @bitArticoloPos,
                        [DescrBtn] = @DescrBtn,
                        [IDPulsante] = @IDPulsante,
                        [bitPrezzoDaListino] = @bitPrezzoDaListino,
                        [prezzo] = @prezzo,
                        [prezzoIvato] = @prezzoIvato,
                        [IDAzienda] = @IDAzienda
                        WHERE ID = @ID "
        Dim param As New Dictionary(Of String, Object) From {
            {"@IDAzienda", intIDAziendaCorrente},
            {"@IDCategoria", intIDcateg},
            {"@IDArticolo", If(strIDArticolo Is Nothing, DBNull.Value, Convert.ToInt32(strIDArticolo))},
            {"@IDCodIva", If(strIDCodIva Is Nothing, DBNull.Value, Convert.ToInt32(strIDCodIva))},
            {"@AliqIva", If(strAliqIva Is Nothing, DBNull.Value, Convert.ToSingle(strAliqIva))},
            {"@categoria", strCateg},
            {"@bitCategPos", bit_categPos},
            {"@bitArticoloPos", bit_artPos},
            {"@DescrBtn", strDescrBtn},
            {"@IDPulsante", intIDPulsante},
            {"@bitPrezzoDaListino", bit_PrezzoDaListino},
            {"@prezzo", valPrezzo},
            {"@prezzoIvato", valPrzIvato},
            {"@ID", intID}
        }

        Try
            cl._ExecuteNonQueryParam(strSql, param)
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_ModificaInARTICOLI_POS_VB " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by ID alone, with no company condition, through cl._sql_comando on its default
    ''' connection. A failure is reported only in the message box.
    ''' </summary>
    Public Sub SQL_Elimina_ARTICOLI_POS_VB(ByVal intID As Integer)
        Dim strsql As String

        strsql = "DELETE FROM ARTICOLI_POS_VB " & " WHERE ID = '" & intID & "'"

        Try

            cl._sql_comando(strsql)

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_Elimina_ARTICOLI_POS_VB " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the next category button number as the current company's highest one plus one.
    ''' Example: category buttons 1, 2 and 5 give MAX 5, so 6 is returned; no buttons, or a maximum
    ''' of 0, gives 1. Gaps in the numbering are never reused.
    ''' </summary>
    Function SQL_NuovoIDPulsanteCateg() As Integer

        Dim strsql As String
        Dim tbcontatti As String = "ARTICOLI_POS_VB"

        Dim intNewID As Integer = 0
        Dim bit_Categ As Boolean = True

        strsql = "SELECT MAX(IDPulsante) AS LastIDTab FROM " & tbcontatti & " WHERE IDAzienda = '" & intIDAziendaCorrente & "' AND bitCategPos = '" & bit_Categ & "'"

        Try
            ' If cl._sqlScalar_int throws, intNewID keeps its starting 0 and the catch returns 0,
            ' a value the success path never produces from non-negative button numbers.
            intNewID = Convert.ToInt32(cl._sqlScalar_int(strsql))
            If intNewID = 0 Then
                intNewID = 1
            Else
                intNewID += 1
            End If
            Return intNewID

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_NuovoIDPulsanteCateg " & vbCrLf & ex.Message)
            Return intNewID
        End Try

    End Function

    ''' <summary>
    ''' Numbers articles the same way but separately within one category. Example: articles numbered
    ''' 1 to 4 in category 2 give 5, while an empty category starts again at 1. The bit_Categ
    ''' variable is applied here to bitArticoloPos.
    ''' </summary>
    Function SQL_NuovoIDPulsanteArt(intIDCategoria As Integer) As Integer

        Dim strsql As String
        Dim tbcontatti As String = "ARTICOLI_POS_VB"

        Dim intNewID As Integer = 0
        Dim bit_Categ As Boolean = True

        strsql = "SELECT MAX(IDPulsante) AS LastIDTab FROM " & tbcontatti & " WHERE IDAzienda = '" & intIDAziendaCorrente & "' AND bitArticoloPos = '" & bit_Categ & "' AND IDCategoria = '" & intIDCategoria & "'"

        Try
            intNewID = Convert.ToInt32(cl._sqlScalar_int(strsql))
            If intNewID = 0 Then
                intNewID = 1
            Else
                intNewID += 1
            End If
            Return intNewID

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_NuovoIDPulsanteArt " & vbCrLf & ex.Message)
            Return intNewID
        End Try
    End Function

    ''' <summary>
    ''' Returns the lowest category button number of the current company, which a caller can treat
    ''' as the first category. A database error returns 0; what an empty table yields depends on how
    ''' cl._sqlScalar_int handles a NULL from MIN.
    ''' </summary>
    Function SQL_selprimoid_BtnCateg() As Integer
        Dim strsql As String
        Dim intIDPulsante As Integer = 0
        Dim bit_categPos = True

        strsql = "SELECT MIN(IDPulsante) AS UltimoID FROM ARTICOLI_POS_VB WHERE IDAzienda = '" & intIDAziendaCorrente & "'" & " AND bitCategPos = '" & bit_categPos & "'"

        Try
            intIDPulsante = Convert.ToInt32(cl._sqlScalar_int(strsql))
            Return intIDPulsante

        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_selprimoid_BtnCateg " & vbCrLf & ex.Message)
            Return intIDPulsante
        End Try
    End Function
End Module
