Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seeds TabColori with twenty colour names, all enabled, but only when
    ''' SQL_ContaNumRecord_InTab reports zero rows. A table that already holds even one colour is
    ''' left untouched, so running this again after seeding adds no duplicates.
    ''' </summary>
    Sub InserisciColori_Default()

        ' Nothing is passed as the second argument, and the gate is an exact comparison with zero,
        ' so any nonzero count skips the seeding.
        If SQL_ContaNumRecord_InTab("TabColori", Nothing) = 0 Then

            Dim connection As New SqlConnection(GetConnectionString())

            connection.Open()

            ' All twenty INSERT statements travel as one batch, so one round trip seeds the whole
            ' list. The string 'True' is handed to SQL Server to convert to the Abilitato column's
            ' type, and only DescrizioneColore and Abilitato are supplied, leaving every other
            ' column to its default.
            Dim stringa_sql As String = "SET ANSI_PADDING OFF SET IDENTITY_INSERT [TabColori] OFF INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Arancione','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Azzurro','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Beige','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Bianco','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Blu','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Bordeaux','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Celeste','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Crema','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Fucsia','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Giallo','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Grigio','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Grigio topo','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Marrone','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Nero','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Rosa','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Rosso','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Salmone','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Turchese','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Verde','True') INSERT [TabColori] ([DescrizioneColore], [Abilitato]) VALUES (N'Viola','True') SET IDENTITY_INSERT [TabColori] OFF "

            ' The batch runs when ExecuteReader is called. It returns no rows, so the reader is
            ' never read and only the side effects on the table matter; the same holds for every
            ' ExecuteReader call in these methods.
            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
            Dim reader As SqlDataReader

            ' Data is accessible through the DataReader object here.
            reader = cmd.ExecuteReader()
            connection.Close()

        End If

    End Sub

    ''' <summary>
    ''' Reshapes TabBarcode: it drops five columns if present and adds PathFileImmagine
    ''' nvarchar(500) if absent. Each statement has its own INFORMATION_SCHEMA check, so a second
    ''' run finds nothing to drop or add and changes nothing.
    ''' </summary>
    Sub AggiornaColonnaInTabBarcode()

        ' Any exception, from opening the connection or from the batch, is caught and shown in a
        ' message box, and the caller then carries on.
        Try

            Dim connection As New SqlConnection(GetConnectionString())

            connection.Open()

            ' The five drops come before the add inside one batch, and each IF guards only the
            ' single ALTER that follows it.
            Dim stringa_sql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBarcode' AND COLUMN_NAME = 'barcode') ALTER TABLE TabBarcode DROP COLUMN barcode IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBarcode' AND COLUMN_NAME = 'Descrizione') ALTER TABLE TabBarcode DROP COLUMN Descrizione IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBarcode' AND COLUMN_NAME = 'PrezzoListinoIvato') ALTER TABLE TabBarcode DROP COLUMN PrezzoListinoIvato IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBarcode' AND COLUMN_NAME = 'percRicarico') ALTER TABLE TabBarcode DROP COLUMN percRicarico IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBarcode' AND COLUMN_NAME = 'PrezzoVenditaIvato') ALTER TABLE TabBarcode DROP COLUMN PrezzoVenditaIvato IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBarcode' AND COLUMN_NAME = 'PathFileImmagine') ALTER TABLE TabBarcode ADD PathFileImmagine nvarchar(500) "

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
            Dim reader As SqlDataReader

            ' Data is accessible through the DataReader object here.
            reader = cmd.ExecuteReader()
            connection.Close()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Adds Peso as a nullable real, plus PathFileImmagine and UMPeso, to ARTICOLI, each only if
    ''' missing. Nothing here catches errors, so a failing ALTER reaches the caller. Existing rows
    ''' hold NULL in Peso, which AggiornaValoreNullPesoInARTICOLI later replaces with zero.
    ''' </summary>
    Sub AddColonneInARTICOLI_rif_15_02_2014() 'aggiunge le colonne necessarie per il sito web e prestashop
        Dim connection As New SqlConnection(GetConnectionString())

        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'Peso') ALTER TABLE ARTICOLI ADD Peso [real] NULL IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'PathFileImmagine') ALTER TABLE ARTICOLI ADD PathFileImmagine nvarchar(500) IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'UMPeso') ALTER TABLE ARTICOLI ADD UMPeso nvarchar(50) "


        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()
    End Sub

    ''' <summary>
    ''' Replaces every NULL Peso in ARTICOLI with zero and leaves set weights alone. It needs the
    ''' Peso column to exist, so it must follow AddColonneInARTICOLI_rif_15_02_2014; otherwise SQL
    ''' Server rejects the unknown column and the exception propagates. Example: rows with Peso
    ''' NULL, 2.5 and NULL end as 0, 2.5 and 0.
    ''' </summary>
    Sub AggiornaValoreNullPesoInARTICOLI()

        Using connectionStrings As New SqlConnection(GetConnectionString())
        connectionStrings.Open()
        ' The quoted '0' is implicitly converted by SQL Server to the real type of Peso.
        Dim str As String = "UPDATE ARTICOLI SET [Peso] = '0' WHERE [Peso] IS NULL "
        Dim sqlComm As New SqlCommand(str, connectionStrings)

        ' ExecuteNonQuery returns the number of changed rows, and that number is discarded here.
        sqlComm.ExecuteNonQuery()

        connectionStrings.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Returns how many TipoDocumento rows carry the given IDTipoDocumento: 0 means the type is
    ''' missing and may be inserted, and 1 means it is already there. The Catch block is empty and
    ''' no Return follows it, so any failure, such as an unreachable server, makes the function fall
    ''' through and return the Integer default 0, which callers read as missing.
    ''' </summary>
    Function SQL_VerificaEsistTipoDocumento(intiDtipoDoc As Integer) As Integer

        'deve restituire zero per inserire i nuovi tipi, 1 se gia esiste questo documento

        Try

            Dim check_User_name As String = " SELECT COUNT(*) FROM TipoDocumento WHERE IDTipoDocumento = @IDTipoDocumento"
            Dim count As Integer

            ' The Using block disposes the connection even when ExecuteScalar throws, and the
            ' Return inside it still leaves through that dispose.
            Using conn As New SqlConnection(GetConnectionString())
                Dim comm As New SqlCommand(check_User_name, conn)
                ' The ID is passed as a parameter, so its value is never spliced into the SQL
                ' text.
                comm.Parameters.AddWithValue("@IDTipoDocumento", intiDtipoDoc)
                conn.Open()
                ' COUNT(*) without GROUP BY always yields exactly one row, so ExecuteScalar
                ' returns a value here, and Convert.ToInt32 turns it into the count.
                count = Convert.ToInt32(comm.ExecuteScalar())
                conn.Close()

                Return count

            End Using

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Inserts document type 14 with Descrizione 'Doc. Reso al Fornitore', Cod R and Abilitato set,
    ''' but only when SQL_VerificaEsistTipoDocumento(14) returns 0; when the row exists the method
    ''' does nothing. If the existence check itself failed and so returned 0, the insert is still
    ''' attempted, and any error it raises propagates to the caller.
    ''' </summary>
    Sub AggiungiTipoDocResoAlFornitore()

        If SQL_VerificaEsistTipoDocumento(14) = 0 Then

            Dim abilitato As Boolean = True

            Dim SQL As String

            SQL = "INSERT INTO TipoDocumento ([IDTipoDocumento], [Descrizione], [Cod], [Abilitato]) VALUES (@IDTipoDocumento, @Descrizione, @Cod, @Abilitato) "

            Using connection As New SqlConnection(GetConnectionString())
                Dim command As New SqlCommand(SQL, connection)

                ' The ID is given explicitly, so the number 14 that the existence check looks for
                ' is the same one stored.
                command.Parameters.AddWithValue("@IDTipoDocumento", 14)
                command.Parameters.AddWithValue("@Descrizione", "Doc. Reso al Fornitore")
                command.Parameters.AddWithValue("@Cod", "R")
                command.Parameters.AddWithValue("@Abilitato", abilitato)


                connection.Open()
                ' rowsAffected is 1 when the row went in; it is only written to the console and
                ' never checked.
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                connection.Close()

            End Using

        End If

    End Sub

    ''' <summary>
    ''' Adds an int IDAzienda column to ARTICOLI_CLIENTE if missing. It must run before
    ''' AggiornaIDAziendaCOrrenteARTICOLI_CLIENTE, whose UPDATE names that column.
    ''' </summary>
    Sub AddColonnaIDAziendaInARTICOLI_CLIENTE()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_CLIENTE' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE ARTICOLI_CLIENTE ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' When ContaAziendeRegInTabPrincipale returns 0 or 1, stamps every ARTICOLI_CLIENTE row with
    ''' the value from SQL_PrimoIDAziendaRegistrato; with a count above 1 the table is left as is.
    ''' The UPDATE has no WHERE, so existing values are overwritten too. For example, with a
    ''' returned ID of 5, rows holding NULL, 5 and 7 all end as 5.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteARTICOLI_CLIENTE()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            ' The shared field intIDAziendaCorrente is overwritten here as a side effect, so
            ' afterwards it holds the value from SQL_PrimoIDAziendaRegistrato for any code that
            ' reads it. Every AggiornaIDAziendaCOrrente method below does the same.
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE ARTICOLI_CLIENTE SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            ' Data is accessible through the DataReader object here.
            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Adds six columns to TAB_PARAMETRI, each only if missing: three int IDs, two bit flags and an
    ''' nvarchar(500) folder path. The column names inside the checks end with a space, but SQL
    ''' Server ignores trailing spaces when comparing strings with =, so 'IDMagazzinoPredef ' still
    ''' matches an existing IDMagazzinoPredef and its ALTER is skipped.
    ''' </summary>
    Sub AddColonneImpostaValoriPredefInTAB_PARAMETRI()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IDMagazzinoPredef ') ALTER TABLE TAB_PARAMETRI ADD IDMagazzinoPredef int IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IDCategoriaPredef ') ALTER TABLE TAB_PARAMETRI ADD IDCategoriaPredef int IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IDUmPredef ') ALTER TABLE TAB_PARAMETRI ADD IDUmPredef int IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'verificaInsCodFiscale ') ALTER TABLE TAB_PARAMETRI ADD verificaInsCodFiscale bit IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'verificaInsPiva ') ALTER TABLE TAB_PARAMETRI ADD verificaInsPiva bit IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'PathCartellaFileAllegati ') ALTER TABLE TAB_PARAMETRI ADD PathCartellaFileAllegati nvarchar(500) "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Adds SerialeLottoPadre nvarchar(50) to MovimentazioneArticoli when it is absent; a rerun
    ''' changes nothing, and errors propagate to the caller.
    ''' </summary>
    Sub AddColonnaSerialeLottoPadreInMovimentazione()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open() 'MovimentazioneArticoli,SerialeLottoPadre

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'SerialeLottoPadre') ALTER TABLE MovimentazioneArticoli ADD SerialeLottoPadre nvarchar(50) "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Adds IDAzienda int to TabBanche if absent; AggiornaIDAziendaCOrrenteInTabBanche depends on
    ''' this having run first.
    ''' </summary>
    Sub AddColonnaIDAziendaInTabBanche()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBanche' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE TabBanche ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Follows the ARTICOLI_CLIENTE pattern: with a count of 0 or 1, every TabBanche row gets the
    ''' value from SQL_PrimoIDAziendaRegistrato, overwriting whatever IDAzienda held; with a count
    ''' above 1 nothing changes.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteInTabBanche()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE TabBanche SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub


    ''' <summary>
    ''' Adds IDAzienda int to TabMemo if absent, which AggiornaIDAziendaCOrrenteInTabMemo needs
    ''' before its UPDATE can compile.
    ''' </summary>
    Sub AddColonnaIDAziendaInTabMemo()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabMemo' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE TabMemo ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Uses the same gate of a count of at most 1. It stamps every TabMemo row with one ID and
    ''' refreshes intIDAziendaCorrente.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteInTabMemo()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE TabMemo SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' This is the first of five steps on TabListiniDescrizione, run in this order: rename
    ''' IDListino to ID, add a new int IDListino, add the marker column dacancellare, copy ID into
    ''' IDListino while the marker exists, then drop the marker. Each step is its own batch because
    ''' SQL Server compiles a whole batch before running it, so a statement cannot name a column
    ''' added earlier in the same batch. All five steps are skipped when
    ''' ContaAziendeRegInTabPrincipale returns more than 1.
    ''' </summary>
    Sub AggTabListiniDescrizione_RinominaIDListino_In_ID()

        Try

            If ContaAziendeRegInTabPrincipale() <= 1 Then

                Using connection As New SqlConnection(GetConnectionString())
                connection.Open()

                ' The rename runs only when no ID column exists yet, so after one successful run
                ' it is skipped. If IDListino is also missing, sp_rename raises an error, which
                ' the Catch shows in a message box.
                Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'ID') EXEC sp_rename 'TabListiniDescrizione.IDListino', 'ID', 'COLUMN'"

                Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
                Dim reader As SqlDataReader

                ' Data is accessible through the DataReader object here.
                reader = cmd.ExecuteReader()
                connection.Close()
                End Using

            End If

        Catch ex As System.Exception
            ' This is the only step that reports its error to the user and then returns normally;
            ' the other four TabListiniDescrizione steps let exceptions reach the caller.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a nullable int IDListino, whose name the rename step has freed. When IDListino is still
    ''' present, the check skips the ALTER.
    ''' </summary>
    Sub AggTabListiniDescrizione_Crea_IDListino_int()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Dim connection As New SqlConnection(GetConnectionString())
            connection.Open()

            Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'IDListino') ALTER TABLE TabListiniDescrizione ADD IDListino [int] NULL "

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
            Dim reader As SqlDataReader

            ' Data is accessible through the DataReader object here.
            reader = cmd.ExecuteReader()
            connection.Close()

        End If

    End Sub

    ''' <summary>
    ''' Adds dacancellare as a nullable int. Its presence is the condition the copy step tests, and
    ''' no code here stores values in it.
    ''' </summary>
    Sub AggTabListiniDescrizione_Creacolonna_dacancellare()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Dim connection As New SqlConnection(GetConnectionString())
            connection.Open()

            Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'dacancellare') ALTER TABLE TabListiniDescrizione ADD dacancellare [int] NULL "

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
            Dim reader As SqlDataReader

            ' Data is accessible through the DataReader object here.
            reader = cmd.ExecuteReader()
            connection.Close()

        End If

    End Sub

    ''' <summary>
    ''' Copies each row's ID into IDListino, so a row with ID 4 gets IDListino 4. This happens only
    ''' while dacancellare exists; if that column was never added or is already dropped, the UPDATE
    ''' is skipped.
    ''' </summary>
    Sub AggTabListiniDescrizione_CopiaDatiDaID_a_IDListino()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Dim connection As New SqlConnection(GetConnectionString())
            connection.Open()

            ' The UPDATE has no WHERE, so every row is copied and any earlier IDListino value is
            ' overwritten.
            Dim stringa_sql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'dacancellare') UPDATE TabListiniDescrizione SET [IDListino] = [ID];"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
            Dim reader As SqlDataReader

            ' Data is accessible through the DataReader object here.
            reader = cmd.ExecuteReader()
            connection.Close()

        End If

    End Sub

    ''' <summary>
    ''' As the last step, drops dacancellare after the copy, leaving ID and IDListino. A copy step
    ''' called after this one finds no marker and does nothing.
    ''' </summary>
    Sub AggTabListiniDescrizione_EliminaColonna_dacancellare()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Dim connection As New SqlConnection(GetConnectionString())
            connection.Open()

            ' The missing spaces before AND and ALTER still parse, because the closing quote and
            ' parenthesis end the tokens before them.
            Dim stringa_sql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione'AND COLUMN_NAME = 'dacancellare')ALTER TABLE TabListiniDescrizione DROP COLUMN dacancellare "
            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
            Dim reader As SqlDataReader

            ' Data is accessible through the DataReader object here.
            reader = cmd.ExecuteReader()
            connection.Close()

        End If

    End Sub

    ''' <summary>
    ''' Adds IDAzienda int to TabListiniDescrizione if absent, ahead of
    ''' AggiornaIDAziendaCOrrenteTabListiniDescrizione. Unlike the five steps above, it is not gated
    ''' on the count.
    ''' </summary>
    Sub AddColonnaIDAziendaInTabListiniDescrizione()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE TabListiniDescrizione ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Drops UtenteCorrente, Foto, CodiceUtente and DataAssunzione from UTENTI in one batch, each
    ''' only if present. The data in those columns is lost, and a rerun changes nothing.
    ''' </summary>
    Sub EliminaColonne_InUTENTI()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()
        Dim stringa_sql As String

        stringa_sql = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'UtenteCorrente') ALTER TABLE UTENTI DROP COLUMN UtenteCorrente IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'Foto') ALTER TABLE UTENTI DROP COLUMN Foto IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'CodiceUtente') ALTER TABLE UTENTI DROP COLUMN CodiceUtente IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'UTENTI' AND COLUMN_NAME = 'DataAssunzione') ALTER TABLE UTENTI DROP COLUMN DataAssunzione "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()


    End Sub

    ''' <summary>
    ''' With a count of 0 or 1, stamps every TabMagazzini row with one ID. Its UPDATE names
    ''' IDAzienda, so AddColonnaIDAziendaInTabMagazzini, which appears after it in the file, has to
    ''' be called before it.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteInTabMagazzini()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE TabMagazzini SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Adds IDAzienda int to TabMagazzini when missing; a rerun is a no-op.
    ''' </summary>
    Sub AddColonnaIDAziendaInTabMagazzini()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabMagazzini' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE TabMagazzini ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Adds IDAzienda int to TabServiziOfferti when missing, as the prerequisite for
    ''' AggiornaIDAziendaCOrrenteInTabServiziOfferti.
    ''' </summary>
    Sub AddColonnaIDAziendaInTabServiziOfferti()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabServiziOfferti' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE TabServiziOfferti ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub


    ''' <summary>
    ''' Adds IDAzienda int to CATEGORIE when missing, as the prerequisite for
    ''' AggiornaIDAziendaCOrrenteInCATEGORIE.
    ''' </summary>
    Sub AddColonnaIDAziendaInCATEGORIE()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'CATEGORIE' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE CATEGORIE ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

    ''' <summary>
    ''' Adds IDAzienda int to ARTICOLI_POS_VB when missing, as the prerequisite for
    ''' AggiornaIDAziendaCOrrenteInARTICOLI_POS_VB.
    ''' </summary>
    Sub AddColonnaIDAziendaInARTICOLI_POS_VB()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_POS_VB' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE ARTICOLI_POS_VB ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub


    ''' <summary>
    ''' When the count is at most 1, overwrites IDAzienda on every TabServiziOfferti row; for
    ''' example, three services holding NULL all end with the returned ID.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteInTabServiziOfferti()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE TabServiziOfferti SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub


    ''' <summary>
    ''' Applies the same stamping to TabListiniDescrizione and needs
    ''' AddColonnaIDAziendaInTabListiniDescrizione to have run first.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteTabListiniDescrizione()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE TabListiniDescrizione SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Applies the same stamping to ARTICOLI_POS_VB, overwriting every row's IDAzienda when the
    ''' count is at most 1.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteInARTICOLI_POS_VB()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE ARTICOLI_POS_VB SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Applies the same stamping to CATEGORIE under the same gate, refreshing intIDAziendaCorrente
    ''' as well.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteInCATEGORIE()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE CATEGORIE SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Applies the same stamping to TAB_PARAMETRI. Its column comes from
    ''' AddColonnaIDAziendaInTAB_PARAMETRI, not from AddColonneImpostaValoriPredefInTAB_PARAMETRI.
    ''' </summary>
    Sub AggiornaIDAziendaCOrrenteInTabParametri()

        If ContaAziendeRegInTabPrincipale() <= 1 Then

            Using connectionStrings As New SqlConnection(GetConnectionString())
            connectionStrings.Open()
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            Dim stringa_sql As String = "UPDATE TAB_PARAMETRI SET IDAzienda = @IDAzienda"

            Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connectionStrings)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            connectionStrings.Close()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Adds IDAzienda int to TAB_PARAMETRI when missing, which
    ''' AggiornaIDAziendaCOrrenteInTabParametri needs first.
    ''' </summary>
    Sub AddColonnaIDAziendaInTAB_PARAMETRI()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IDAzienda') ALTER TABLE TAB_PARAMETRI ADD IDAzienda int "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()


    End Sub

    ''' <summary>
    ''' Drops Telefono2SO from AZIENDA when present; its stored values are lost, later runs do
    ''' nothing, and errors propagate to the caller.
    ''' </summary>
    Sub EliminaColonnaInTabAzienda()

        Dim connection As New SqlConnection(GetConnectionString())
        connection.Open()

        Dim stringa_sql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'Telefono2SO') ALTER TABLE AZIENDA DROP COLUMN Telefono2SO "

        Dim cmd As SqlCommand = New SqlCommand(stringa_sql, connection)
        Dim reader As SqlDataReader

        ' Data is accessible through the DataReader object here.
        reader = cmd.ExecuteReader()
        connection.Close()

    End Sub

End Class
