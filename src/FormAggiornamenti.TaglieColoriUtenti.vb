Imports System.Data.SqlClient
Imports System.Data.Sql
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes sure TabDocumenti_Dettaglio has the real columns QtaConsegnata and QtaDaConsegnare.
    ''' Each ALTER has its own INFORMATION_SCHEMA test, so the method can run on every call. Where
    ''' both columns exist the batch changes nothing, and where only one exists just the missing one
    ''' is added. The columns are added without a default or NOT NULL, so existing detail rows hold
    ''' NULL in them.
    ''' </summary>
    Public Sub AddColonne_InTabDocumenti_Dettaglio()
        ' Each upgrade routine gets its own connection from DB_connessione.GetConnectionString and
        ' closes it at the end, so the routines share no state. Their order matters only where one
        ' needs a table that another creates.
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        ' All the guarded statements reach the server as one batch in a single round trip. Each IF
        ' governs only the one ALTER that follows it, so the checks stay independent of each
        ' other.
        str_Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'QtaConsegnata')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD QtaConsegnata real " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'QtaDaConsegnare')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD QtaDaConsegnare real "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        ' ExecuteReader here only runs the batch. The returned reader is never read, because these
        ' statements produce no rows. An SQL error is raised here as an SqlException to the
        ' caller.
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

    ''' <summary>
    ''' Adds the int column ModDataProdLotto to ANAGRAFICA when it is missing. Calling it again
    ''' changes nothing.
    ''' </summary>
    Public Sub AddColonna_ModDataProdLottoInAnagrafica()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        str_Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'ModDataProdLotto')" &
                  " ALTER TABLE ANAGRAFICA ADD ModDataProdLotto int "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

    ''' <summary>
    ''' Adds DataProduzioneLotto as nvarchar(10) to both MovimentazioneArticoli and
    ''' TabDocumenti_Dettaglio, with each table checked separately. The value is kept as text of at
    ''' most ten characters, not as a date type.
    ''' </summary>
    Public Sub AddColonnaDataProduzioneLotto()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        str_Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'DataProduzioneLotto')" &
                  " ALTER TABLE MovimentazioneArticoli ADD DataProduzioneLotto nvarchar(10) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'DataProduzioneLotto')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD DataProduzioneLotto nvarchar(10) "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

    ''' <summary>
    ''' Adds the pair IdFornitoreRiferimento (int) and NomeFornitoreRiferimento (nvarchar(100)) to
    ''' both MovimentazioneArticoli and TabDocumenti_Dettaglio. The four checks are independent, so
    ''' a database that has only some of the four columns ends with all four after one run.
    ''' </summary>
    Public Sub AddColonneFornitoreDiRiferimeto()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        str_Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'IdFornitoreRiferimento')" &
                  " ALTER TABLE MovimentazioneArticoli ADD IdFornitoreRiferimento int " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'NomeFornitoreRiferimento')" &
                  " ALTER TABLE MovimentazioneArticoli ADD NomeFornitoreRiferimento nvarchar(100) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'IdFornitoreRiferimento')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD IdFornitoreRiferimento int " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'NomeFornitoreRiferimento')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD NomeFornitoreRiferimento nvarchar(100) "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

    ''' <summary>
    ''' Removes the column IDTaglie from ARTICOLI while it still exists. It is a different column
    ''' from IDTaglia, which AddColonneTaglie_Colori adds to the same table, so the two routines do
    ''' not undo each other. SQL Server refuses DROP COLUMN while an index, constraint or default
    ''' depends on the column, and that error comes back out of ExecuteReader.
    ''' </summary>
    Public Sub EliminaCol_IDTaglie_InArticoli()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        str_Sql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'IDTaglie')" &
                  " ALTER TABLE ARTICOLI DROP COLUMN IDTaglie "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Try
            Dim my_Reader = my_command.ExecuteReader
        Finally
            connMssql.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites Descrizione in the TipoDocumento row whose IDTipoDocumento is 2 with a fixed
    ''' text. Running it again writes the same value. If no row has that ID, the update touches
    ''' nothing and raises no error.
    ''' </summary>
    Public Sub AggiornaDescrizioneFattura()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim strDescr As String = "Fattura Immediata / Acc. / Nota di Addebito"
        Dim str_Sql As String
        ' The description is placed in the SQL text between single quotes. A text containing an
        ' apostrophe would end the literal early, so any such character in strDescr would have to
        ' be doubled.
        str_Sql = "UPDATE [TipoDocumento] " &
                  " SET [Descrizione] =  '" + strDescr + "'" &
                  " WHERE [IDTipoDocumento] = 2 "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

    ''' <summary>
    ''' Sets TabDocumenti.Vettore to nvarchar(300). Only the column's existence is tested, not its
    ''' current type, so the ALTER runs on every call. It fails if a stored value is longer than 300
    ''' characters. When the column is missing, nothing happens.
    ''' </summary>
    Public Sub AggiornaVettore_InTabDocumenti()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        str_Sql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'Vettore')" &
                  " ALTER TABLE TabDocumenti ALTER COLUMN Vettore nvarchar(300) "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Try
            Dim my_Reader = my_command.ExecuteReader
        Finally
            connMssql.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reshapes UTENTI in one batch, then gives user 1 a Code if the check below finds none. The
    ''' batch statements run in the order written, so all drops happen before the three adds at the
    ''' end. SqlCodeInUtenti is called only after the batch has finished and its connection is
    ''' closed.
    ''' </summary>
    Public Sub AggiornaTabUtenti()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        ' Each listed column is dropped only while it still exists. Note is not dropped: when
        ' present it is converted in place to nvarchar(MAX), and when missing it is added as
        ' nvarchar(MAX) at the end, so after any run Note exists with that type and keeps its
        ' earlier values. Code and Code2 are added as nvarchar(500) only when missing.
        str_Sql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'CodiceFiscale')" &
                  " ALTER TABLE UTENTI DROP COLUMN CodiceFiscale " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Cognome')" &
                  " ALTER TABLE UTENTI DROP COLUMN Cognome " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Nome')" &
                  " ALTER TABLE UTENTI DROP COLUMN Nome " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Indirizzo')" &
                  " ALTER TABLE UTENTI DROP COLUMN Indirizzo " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Citta')" &
                  " ALTER TABLE UTENTI DROP COLUMN Citta " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'CAP')" &
                  " ALTER TABLE UTENTI DROP COLUMN CAP " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Provincia')" &
                  " ALTER TABLE UTENTI DROP COLUMN Provincia " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'DataNascita')" &
                  " ALTER TABLE UTENTI DROP COLUMN DataNascita " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Telefono')" &
                  " ALTER TABLE UTENTI DROP COLUMN Telefono " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Cellulare')" &
                  " ALTER TABLE UTENTI DROP COLUMN Cellulare " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'email')" &
                  " ALTER TABLE UTENTI DROP COLUMN email " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Mansione')" &
                  " ALTER TABLE UTENTI DROP COLUMN Mansione " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Note')" &
                  " ALTER TABLE UTENTI ALTER COLUMN Note nvarchar(MAX) " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestClienti')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestClienti " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestFornitori')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestFornitori " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestArticoli')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestArticoli " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestUtenti')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestUtenti " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestTabAliqIva')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestTabAliqIva " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestTabModPagamenti')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestTabModPagamenti " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestTabElencoBanche')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestTabElencoBanche " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestTabTipologiaConti')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestTabTipologiaConti " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestTabMagazzini')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestTabMagazzini " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestTabDescrListini')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestTabDescrListini " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestFattVendita')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestFattVendita " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestDDTVendita')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestDDTVendita " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestDDtDaFornitore')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestDDtDaFornitore " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestRegFattCarico')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestRegFattCarico " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestRegFattFOrnitore')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestRegFattFOrnitore " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestOrdiniVendita')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestOrdiniVendita " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestOrdiniAcquisto')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestOrdiniAcquisto " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestVenditaBanco')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestVenditaBanco " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestNotaAccredito')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestNotaAccredito " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestNotaAddebito')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestNotaAddebito " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestMovimenti')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestMovimenti " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestInventario')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestInventario " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestSpostaMerci')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestSpostaMerci " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestCarico')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestCarico " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestScarico')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestScarico " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestImpostazioni')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestImpostazioni " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestModificaPrezzi')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestModificaPrezzi " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestElencoProvvigioni')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestElencoProvvigioni " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestInvioEmail')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestInvioEmail " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestMemo')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestMemo " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestPrimaNotaContabile')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestPrimaNotaContabile " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestPrimaNotaIva')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestPrimaNotaIva " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestScadenzarioIVA')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestScadenzarioIVA " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestGestPagClienti')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestGestPagClienti " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestGestPagamFornitori')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestGestPagamFornitori " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestAgenti')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestAgenti " &
                  "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'gestPrevVendita')" &
                  " ALTER TABLE UTENTI DROP COLUMN gestPrevVendita " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Note')" &
                  " ALTER TABLE UTENTI ADD Note nvarchar(MAX) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Code')" &
                  " ALTER TABLE UTENTI ADD Code nvarchar(500) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Code2')" &
                  " ALTER TABLE UTENTI ADD Code2 nvarchar(500) "
        ' The whole reshaping batch runs on this one connection. SQL Server refuses to drop a
        ' column that an index or constraint still uses, and such an error leaves the method here,
        ' before the Code step below.
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Try
            Dim my_Reader = my_command.ExecuteReader
        Finally
            connMssql.Close()
        End Try

        ' The update runs only when Len2 of what SqlCodeInUtenti returns for 1 is zero. Any other
        ' length leaves UTENTI as the batch above left it.
        If VerificaLunghezzaNulla.Len2(Mod_SQL_UTENTI.SqlCodeInUtenti(1)) = 0 Then
            Dim connMssql2 As New SqlConnection(DB_connessione.GetConnectionString)
            connMssql2.Open()

            Dim stringa As String
            ' Writes a fixed Code value into the row with IDUtente 1 only. If that row does not
            ' exist, ExecuteNonQuery affects zero rows without error. A second connection is
            ' opened because the batch connection is already closed at this point.
            stringa = "UPDATE UTENTI" &
                    " SET [Code] = '1111111111111111111111111111111111111111'" &
                    " WHERE [IDUtente] = 1 "
            Dim my_com As New SqlCommand(stringa, connMssql2)
            my_com.ExecuteNonQuery()

            connMssql2.Close()
        End If

    End Sub

    ''' <summary>
    ''' Adds size and colour columns to TabDocumenti_Dettaglio and MovimentazioneArticoli: IDTaglia,
    ''' Taglia (nvarchar(50)), IDColore and Colore (nvarchar(100)). ARTICOLI gets IDTaglia alone. No
    ''' foreign keys are declared, so the database does not tie these IDs to TabTaglie or TabColori,
    ''' and the routine can run before those tables are created.
    ''' </summary>
    Public Sub AddColonneTaglie_Colori()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        str_Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'IDTaglia')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD IDTaglia int " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'Taglia')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD Taglia nvarchar(50) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'IDColore')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD IDColore int " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'Colore')" &
                  " ALTER TABLE TabDocumenti_Dettaglio ADD Colore nvarchar(100) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'IDTaglia')" &
                  " ALTER TABLE MovimentazioneArticoli ADD IDTaglia int " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'Taglia')" &
                  " ALTER TABLE MovimentazioneArticoli ADD Taglia nvarchar(50) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'IDColore')" &
                  " ALTER TABLE MovimentazioneArticoli ADD IDColore int " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'Colore')" &
                  " ALTER TABLE MovimentazioneArticoli ADD Colore nvarchar(100) " &
                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'IDTaglia')" &
                  " ALTER TABLE ARTICOLI ADD IDTaglia int "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

    ''' <summary>
    ''' Returns the number of rows in NomeTab that match an optional filter. strCondizWhere is
    ''' appended word for word after the table name, so it must carry its own WHERE keyword. Passing
    ''' Nothing adds nothing, because VB string concatenation treats Nothing as an empty string.
    ''' Example: ("TabTaglie", "WHERE IDTaglia &gt; 5") sends SELECT COUNT(*) FROM TabTaglie WHERE
    ''' IDTaglia &gt; 5. Both arguments enter the SQL text unchanged and unescaped.
    ''' </summary>
    Public Function SQL_ContaNumRecord_InTab(NomeTab As String, strCondizWhere As String) As Integer
        Dim num_record As Integer = 0
        Dim strSQL As String
        strSQL = " SELECT COUNT(*) FROM " & NomeTab & " " & strCondizWhere
        Using connSQL As New SqlConnection(DB_connessione.GetConnectionString)
            Dim comm As New SqlCommand(strSQL, connSQL)
            connSQL.Open()
            ' COUNT(*) always returns exactly one row, so ExecuteScalar yields a number here even
            ' for an empty table.
            If comm.ExecuteScalar() = Nothing Then
                num_record = 0
            Else
                ' The query runs a second time to read the value, so the count returned is the one
                ' from this second execution.
                num_record = comm.ExecuteScalar()
            End If
            ' The Using block also disposes the connection when Return leaves it.
            connSQL.Close()
            Return num_record
        End Using
    End Function

    ''' <summary>
    ''' Creates TabTaglie when it is absent. It has an identity key IDTaglia that starts at 1 and
    ''' steps by 1, an nvarchar(50) DescrizioneTaglia, and twenty nullable nvarchar(50) columns
    ''' Taglia1 to Taglia20.
    ''' </summary>
    Public Sub Crea_TabTaglie()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        ' Existence is tested through INFORMATION_SCHEMA.COLUMNS with TABLE_NAME alone, which
        ' matches whenever a table of that name has any column. An existing TabTaglie is therefore
        ' left as it is, even if its columns differ from this definition. The schema is not
        ' checked, so a same-named table in another schema also counts as existing.
        str_Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabTaglie')" &
                  " CREATE TABLE [TabTaglie](" &
                  " [IDTaglia] [int] IDENTITY(1,1) NOT NULL," &
                  " [DescrizioneTaglia] [nvarchar](50) NULL," &
                  " [Taglia1] [nvarchar](50) NULL," &
                  " [Taglia2] [nvarchar](50) NULL," &
                  " [Taglia3] [nvarchar](50) NULL," &
                  " [Taglia4] [nvarchar](50) NULL," &
                  " [Taglia5] [nvarchar](50) NULL," &
                  " [Taglia6] [nvarchar](50) NULL," &
                  " [Taglia7] [nvarchar](50) NULL," &
                  " [Taglia8] [nvarchar](50) NULL," &
                  " [Taglia9] [nvarchar](50) NULL, " &
                  " [Taglia10] [nvarchar](50) NULL," &
                  " [Taglia11] [nvarchar](50) NULL," &
                  " [Taglia12] [nvarchar](50) NULL," &
                  " [Taglia13] [nvarchar](50) NULL," &
                  " [Taglia14] [nvarchar](50) NULL," &
                  " [Taglia15] [nvarchar](50) NULL," &
                  " [Taglia16] [nvarchar](50) NULL," &
                  " [Taglia17] [nvarchar](50) NULL," &
                  " [Taglia18] [nvarchar](50) NULL," &
                  " [Taglia19] [nvarchar](50) NULL," &
                  " [Taglia20] [nvarchar](50) NULL," &
                  " CONSTRAINT [PK_TabTaglie] PRIMARY KEY CLUSTERED" &
                  " (" &
                  " [IDTaglia] ASC" &
                  " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
                  " ) ON [PRIMARY] "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

    Public Sub InserisciDati_DefaultUtenti()
    End Sub

    ''' <summary>
    ''' Seeds the default size groups, but only into an empty TabTaglie. Crea_TabTaglie must have
    ''' run first, because the count query raises an SqlException on a missing table. Once any row
    ''' exists, including one a user added, nothing is inserted, so repeated calls never duplicate
    ''' the seed.
    ''' </summary>
    Public Sub InserisciTaglie_Default()
        ' Passing Nothing as the filter makes the count cover the whole table.
        If SQL_ContaNumRecord_InTab("TabTaglie", Nothing) = 0 Then
            Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
            connMssql.Open()
            Dim str_Sql As String
            ' Only DescrizioneTaglia is set, so Taglia1 to Taglia20 stay NULL in every seeded row.
            ' IDENTITY_INSERT is OFF before and after, so the server assigns IDTaglia itself: on a
            ' freshly created table the 28 rows get 1 to 28 in the order listed. 'Taglia Coppa
            ' Reggiseno' appears twice and yields two rows with the same description and different
            ' IDs. The SET options affect only this connection's session.
            str_Sql = "SET ANSI_PADDING OFF " &
                      "SET IDENTITY_INSERT [TabTaglie] OFF " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Abbigliamento Uomo') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Abbigliamento Donna') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Abbigliamento Bambino') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Camicie misure standard uomo') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Collo uomo') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Giroseno donna') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Intimo donna') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Intimo uomo') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Scarpa bambino') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Scarpe donna ITA') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Scarpe donna UK') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Scarpe donna USA') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Scarpe uomo ITA') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Scarpe uomo UK') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Scarpe uomo USA') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglia bambino EU') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglia bambino UK') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglia Coppa Reggiseno') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglia Coppa Reggiseno') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglia donna UK') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglia Reggiseno') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglia uomo UK') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglie donna EU') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglie donna USA') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglie uomo EU') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Taglie uomo USA') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Torace uomo') " &
                      "INSERT [TabTaglie] ([DescrizioneTaglia]) VALUES (N'Vita uomo') " &
                      "SET IDENTITY_INSERT [TabTaglie] OFF "
            Dim my_command As New SqlCommand(str_Sql, connMssql)
            ' The inserts take effect as ExecuteReader runs the batch. The reader itself is not
            ' read.
            Dim my_Reader = my_command.ExecuteReader
            connMssql.Close()
        End If
    End Sub

    ''' <summary>
    ''' Creates TabColori when it is missing. It has an identity key IDColore, a DescrizioneColore
    ''' of up to 100 characters and a nullable bit Abilitato. Unlike TabTaglie, no routine here
    ''' inserts default rows into it.
    ''' </summary>
    Public Sub Crea_TabColori()
        Dim connMssql As New SqlConnection(DB_connessione.GetConnectionString)
        connMssql.Open()
        Dim str_Sql As String
        ' Uses the same column-based existence test as Crea_TabTaglie, so a TabColori that already
        ' exists is never changed to match this definition.
        str_Sql = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabColori') " &
                  "CREATE TABLE [TabColori]( " &
                  "[IDColore] [int] IDENTITY(1,1) NOT NULL, " &
                  "[DescrizioneColore] [nvarchar](100) NULL, " &
                  "[Abilitato] [bit] NULL, " &
                  "CONSTRAINT [PK_TabColori] PRIMARY KEY CLUSTERED " &
                  " ( " &
                  "[IDColore] ASC " &
                  ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " &
                  ") ON [PRIMARY] "
        Dim my_command As New SqlCommand(str_Sql, connMssql)
        Dim my_Reader = my_command.ExecuteReader
        connMssql.Close()
    End Sub

End Class
