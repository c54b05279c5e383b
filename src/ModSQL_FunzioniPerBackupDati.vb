Imports Bukimedia.PrestaSharp.Entities
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Text
Module ModSQL_FunzioniPerBackupDati


#Region "CONTA RECORD ANAGRAFICHE"
    ''' <summary>
    ''' Counts every row of TabellaUnitaMisura. Unlike the other counters in this region, it passes
    ''' _sqlScalar_int the connection string from Mod_CreaFileConfig._connectStringBelbeRel()
    ''' instead of Nothing.
    ''' </summary>
    Function ContaNumRecord_TabellaUnitaMisura() As Integer
        ' The count starts at 0 so the Catch branch has a value to return. On any exception a
        ' message box names this function and 0 comes back, the same value an empty table gives.
        ' Every counter below follows this pattern.
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabellaUnitaMisura "
        Try
            xConta = cl._sqlScalar_int(xSQL, Mod_CreaFileConfig._connectStringBelbeRel())
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabellaUnitaMisura " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_Anagrafica() As Integer
        Dim xConta As Integer = 0
        ' COUNT(*) with no WHERE clause always yields exactly one row and one column, whatever
        ' alias is given, so the different alias names across these counters do not change the
        ' value.
        Dim xSQL As String = " SELECT COUNT(*) AS Tab_aNAGRAFICA FROM ANAGRAFICA "
        Try
            ' Nothing is passed as the second argument here and in every counter below, while the
            ' first counter supplies an explicit connection string.
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_Anagrafica " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_CATEGORIE() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS CATEG FROM CATEGORIE "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_CATEGORIE " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function


    Function ContaNumRecord_TabellaCodiciIva() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS TabellaCodiciIva FROM TabellaCodiciIva "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabellaCodiciIva " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    ''' <summary>
    ''' The method is named Listini but the query reads TabListiniPrezzi. TabListiniDescrizione is
    ''' counted separately further down.
    ''' </summary>
    Function ContaNumRecord_Listini() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS Tab_ListiniPrezzi FROM TabListiniPrezzi "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_Listini " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function
    Function ContaNumRecord_TabNumerazioneSec() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabNumerazioneSec "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabNumerazioneSec " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    ''' <summary>
    ''' This function is declared without As Integer, so under VB rules its return type is Object
    ''' and callers receive the count boxed. The same holds for every counter from here through
    ''' ContaNumRecord_TabPrimaNotaContabile.
    ''' </summary>
    Function ContaNumRecord_TabModalitàPagamento()
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabModalitaPagamento "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabModalitàPagamento " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabDocumenti()
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabDocumenti "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabDocumenti " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabDocumenti_Dettagli()
        Dim xConta As Integer = 0
        ' The table read is TabDocumenti_Dettaglio, in the singular, although the method name ends
        ' in Dettagli.
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabDocumenti_Dettaglio "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabDocumenti_Dettagli " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabPagamenti()
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabPagamenti "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabPagamenti " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabRegFatturaPagamenti_Dettaglio()
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabRegFatturaPagamenti_Dettaglio "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabRegFatturaPagamenti_Dettaglio " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_SpeseCalcolate()
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM SpeseCalcolate "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_SpeseCalcolate " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function


    Function ContaNumRecord_SpeseDoc()
        Dim xConta As Integer = 0
        ' The table queried is SpeseDocumento, even though the method is named SpeseDoc.
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM SpeseDocumento "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_SpeseDoc " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabPrimaNotaContabile()
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabPrimaNotaContabile "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabPrimaNotaContabile " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    ''' <summary>
    ''' TabListiniDescrizione is a different table from the TabListiniPrezzi counted by
    ''' ContaNumRecord_Listini.
    ''' </summary>
    Function ContaNumRecord_TabListiniDescrizione() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS TabListiniDescrizione FROM TabListiniDescrizione "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabListiniDescrizione " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_ARTICOLI_CLIENTE() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS ARTICOLI_CLIENTE FROM ARTICOLI_CLIENTE "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_ARTICOLI_CLIENTE " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function


    Function ContaNumRecord_ARTICOLI_PROD() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM ARTICOLI_PROD "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_ARTICOLI_PROD " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_DestinazioneMerce() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM DestinazioneMerce "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_DestinazioneMerce " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabBanche() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabBanche "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabBanche " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabPromemoriaConti() As Integer
        Dim xConta As Integer = 0
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM TabPromemoriaConti "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabPromemoriaConti " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

    Function ContaNumRecord_TabMovimenti() As Integer
        Dim xConta As Integer = 0
        ' The table counted is MovimentazioneArticoli, the one behind the TabMovimenti name.
        Dim xSQL As String = " SELECT COUNT(*) AS conta FROM MovimentazioneArticoli "
        Try
            xConta = cl._sqlScalar_int(xSQL, Nothing)
            Return xConta
        Catch ex As Exception
            MessageBox.Show("Errore in: ContaNumRecord_TabMovimenti " & vbCrLf & ex.Message)
            Return xConta
        End Try
    End Function

#End Region

#Region "FUNZIONE SQL RITORNO DSET"

    ''' <summary>
    ''' Loads TabRegFatturaPagamenti_Dettaglio rows, either all of them or only those of one
    ''' IDDocumento. If the load throws, it shows a message box and returns Nothing.
    ''' </summary>
    Function DSTabRegFatturaPagamenti_Dettaglio(strintIDDoc As String) As DataSet
        Dim strSQL As StringBuilder = New StringBuilder()
        ' VB string comparison treats Nothing as equal to an empty string, so either one skips the
        ' filter and the whole table is loaded.
        If strintIDDoc <> Nothing Then
            ' This conversion sits before the Try, so a non-numeric value such as "abc" raises
            ' FormatException to the caller instead of showing the message box. Only the parsed
            ' integer reaches the SQL text, so " 042" becomes 42.
            Dim intIDD As Integer = Convert.ToInt32(strintIDDoc)
            ' Example: strintIDDoc "42" gives SELECT * FROM TabRegFatturaPagamenti_Dettaglio WHERE
            ' IDDocumento = '42', with the number quoted as text for the server to compare against
            ' the column.
            strSQL.Append("WHERE IDDocumento = '" & intIDD & "'")
        End If
        Try
            ' With no filter the builder is empty, so the query ends right after the table name
            ' and its trailing space.
            Dim Query As String = "SELECT * FROM TabRegFatturaPagamenti_Dettaglio " & strSQL.ToString.Substring(0)
            Dim ds_ As New DataSet
            ds_ = cl._DataSet(Query, "TabRegFatturaPagamenti_Dettaglio")
            Return ds_
        Catch ex As Exception
            MessageBox.Show("Errore in: DSTabRegFatturaPagamenti_Dettaglio " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Follows the same pattern as DSTabRegFatturaPagamenti_Dettaglio: it filters ARTICOLI_CLIENTE
    ''' on ID when one is given and always appends ORDER BY ID.
    ''' </summary>
    Public Function SQL_DSARTICOLI_CLIENTE(ByVal strID As String) As DataSet
        Dim strSQL As StringBuilder = New StringBuilder()
        If strID <> Nothing Then
            Dim intDoc As Integer = Convert.ToInt32(strID)
            strSQL.Append("WHERE ID = '" & intDoc & "'")
        End If
        ' The query is built before the Try, so neither this line nor the earlier Convert.ToInt32
        ' is covered by the message box handler. With no ID the text reads SELECT * FROM
        ' ARTICOLI_CLIENTE ORDER BY ID, relying on the space after the table name.
        Dim strQuery As String = "SELECT * FROM ARTICOLI_CLIENTE " & strSQL.ToString.Substring(0) & "ORDER BY ID"
        Try
            Dim ds_ As New DataSet
            ds_ = cl._DataSet(strQuery, "ARTICOLI_CLIENTE")
            Return ds_
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSARTICOLI_CLIENTE " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Mirrors SQL_DSARTICOLI_CLIENTE for ARTICOLI_PROD, except that the query string is built
    ''' inside the Try. The ID conversion still sits outside it.
    ''' </summary>
    Function SQL_DSARTICOLI_PROD(ByVal strID As String) As DataSet
        Dim strSQL As StringBuilder = New StringBuilder()
        If strID <> Nothing Then
            Dim intDoc As Integer = Convert.ToInt32(strID)
            strSQL.Append("WHERE ID = '" & intDoc & "'")
        End If
        Try
            Dim strQuery As String = "SELECT * FROM ARTICOLI_PROD " & strSQL.ToString.Substring(0) & "ORDER BY ID"
            Dim ds_ As New DataSet
            ds_ = cl._DataSet(strQuery, "ARTICOLI_PROD")
            Return ds_
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSARTICOLI_PROD " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Filters SpeseCalcolate on IDSpesaC when an ID is given and sorts by Descrizione rather than
    ''' by the key. For example, "3" yields WHERE IDSpesaC = '3' followed by ORDER BY Descrizione.
    ''' </summary>
    Public Function SQL_DSSpeseCalcolate(ByVal strIDSpesaC As String) As DataSet
        Dim strSQL As StringBuilder = New StringBuilder()
        If strIDSpesaC <> Nothing Then
            Dim intDoc As Integer = Convert.ToInt32(strIDSpesaC)
            strSQL.Append("WHERE IDSpesaC = '" & intDoc & "'")
        End If
        Try
            Dim Query As String = "SELECT * FROM SpeseCalcolate " & strSQL.ToString.Substring(0) & "ORDER BY Descrizione"
            Dim ds_ As New DataSet
            ds_ = cl._DataSet(Query, "SpeseCalcolate")
            Return ds_
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSSpeseCalcolate " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds one combined list and loads it under the name TblPrimaNota. It holds
    ''' TabPrimaNotaContabile entries whose IDCodiceIva is not 0, plus TabDocumenti rows whose
    ''' TipoDocumento is 2, 3, 8, 10, 12, 13 or 14. This loader takes no filter argument.
    ''' </summary>
    Function SQL_DSTabPrimaNota() As DataSet
        Dim strSQL As StringBuilder = New StringBuilder()
        Dim strSQL_Condizione As StringBuilder = New StringBuilder()

        Try
            ' UNION matches columns by position, so both SELECTs list 17 columns in the same order
            ' and the result takes the first SELECT's names. A document's IDDocumento therefore
            ' appears as IDPrimaNotaContabile, DataDocumento as Data and ModalitàPagamento as
            ' DescrizionePagamento. Columns one side lacks are filled with '' literals. Plain
            ' UNION, unlike UNION ALL, also drops rows identical across all 17 columns.
            Dim strQueryTblPrimaNota As String = "SELECT IDPrimaNotaContabile, Data, Operazione, ImportoDoc, ImportoIva, ImportoImponibile, TipoDocumento, Anno, IDCodiceIva, Tipologia, Entrate, Uscite, AccreditoIn, IDUtente, '' AS Numerazione, DescrizionePagamento, NomeBanca FROM TabPrimaNotaContabile WHERE (IDCodiceIva <> 0) UNION SELECT  IDDocumento, DataDocumento, DescrizioneDoc, NettoAPagare, TotaleIVA, TotaleImponibile, TipoDocumento, AnnoDocumento ,'' AS IDCodiceIva, '' AS Tipologia, '' AS Entrate, '' AS Uscite, '' AS AccreditoIn, IDUtente, Numerazione, ModalitàPagamento, '' AS NomeBanca FROM  TabDocumenti WHERE (TipoDocumento = 2) OR (TipoDocumento = 8)  OR (TipoDocumento = 12) OR (TipoDocumento = 3)  OR (TipoDocumento = 10) OR (TipoDocumento = 13) OR (TipoDocumento = 14)  "
            Dim ds_ As New DataSet

            ds_ = cl._DataSet(strQueryTblPrimaNota, "TblPrimaNota")
            Return ds_
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSTabPrimaNota " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads TabPrimaNotaContabile in full or for one IDPrimaNotaContabile. Unlike
    ''' SQL_DSTabPrimaNota, it applies no IDCodiceIva filter and adds no document rows.
    ''' </summary>
    Public Function SQL_DSTabPrimaNotaC(ByVal strIDPrimaNotaContabile As String) As DataSet
        Dim strSQL As StringBuilder = New StringBuilder()

        ' As in the other loaders, Nothing or an empty string means no WHERE clause. A value such
        ' as "17" is converted outside the Try and yields WHERE IDPrimaNotaContabile = '17'.
        If strIDPrimaNotaContabile <> Nothing Then
            Dim intIDD As Integer = Convert.ToInt32(strIDPrimaNotaContabile)
            strSQL.Append("WHERE IDPrimaNotaContabile = '" & intIDD & "'")
        End If

        Try
            Dim strQuery As String = "SELECT * FROM TabPrimaNotaContabile " & strSQL.ToString.Substring(0)
            Dim ds_ As New DataSet
            ds_ = cl._DataSet(strQuery, "TabPrimaNotaContabile")
            Return ds_
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSTabPrimaNotaC " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function
#End Region



End Module
