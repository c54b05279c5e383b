Imports System.Data.SqlClient


Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form


#Region "Aggiornamenti Mese Dicembre 2022 in poi"

    ''' <summary>
    ''' Brings an existing SQL Server database up to the current schema. It adds tables and columns
    ''' only when INFORMATION_SCHEMA.COLUMNS shows them missing, renames or drops a few, and then
    ''' fills the NULLs left in new columns with defaults or with values copied from related tables.
    ''' Each routine opens its own connection from DB_connessione.GetConnectionString, runs one
    ''' batch and closes it, and the guards and IS NULL filters let most routines run again without
    ''' changing anything. Schema changes and their fill updates run as separate commands, because
    ''' SQL Server compiles a whole batch first and rejects a reference to a column that the same
    ''' batch is adding. Order matters in places: the TabPagamenti fills read columns of
    ''' TabModalitaPagamento, the BARCODE_ARTICOLI routines target the name given by the TabBarcode
    ''' rename, and AggiungiValorePredefNumFattPA reads intIDAziendaCorrente, which
    ''' AggiornaPAthDbInTabAzienda assigns.
    ''' </summary>
    Public Sub AggiornaValoriNulli_NPezzi_in_BARCODE_ARTICOLI()

        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Only rows whose NPezzi is NULL change, and the server converts the literal '1' to the
        ' column's type. A second run finds no rows to update.
        Dim sqlStr As String = "UPDATE [BARCODE_ARTICOLI]  " &
                               "SET [NPezzi] = '1'  " &
                               "WHERE [NPezzi] IS NULL "

        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Adds CodIvaImport to TabellaCodiciIva when it is absent, then blanks its NULLs. An exception
    ''' from either step is caught here and not passed to the caller, so the caller's sequence
    ''' continues.
    ''' </summary>
    Public Sub AddCol_CodIvaImportInTabellaCodiciIva()

        Try
            Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
            Dim sqlStr As String = "IF NOT EXISTS " &
                                    "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                    "WHERE TABLE_NAME = 'TabellaCodiciIva' AND COLUMN_NAME = 'CodIvaImport') " &
                                    "ALTER TABLE TabellaCodiciIva ADD CodIvaImport nvarchar(50) "
            Dim comand As New SqlCommand(sqlStr, cn)
            comand.ExecuteReader()
            cn.Close()
            End Using

            ' This runs as its own command after the ALTER, so the UPDATE is compiled only once
            ' the column exists.
            AggiornaValoriNulli_in_CodiceIvaExp()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets CodIvaImport to an empty string wherever it is NULL, so rows that predate the column
    ''' read as blank text instead of NULL.
    ''' </summary>
    Public Sub AggiornaValoriNulli_in_CodiceIvaExp()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim sqlStr As String = "UPDATE [TabellaCodiciIva]  " &
                               "SET [CodIvaImport] = ''   " &
                               "WHERE [CodIvaImport] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Inserts document type 15, described 'Doc. Carico Non Fiscale' with code R and enabled. The
    ''' insert happens only when SQL_VerificaEsistTipoDocumento(15) returns 0.
    ''' </summary>
    Public Sub AggiungiTipoDocCaricoNonFiscale()
        If SQL_VerificaEsistTipoDocumento(15) = 0 Then
            Dim abilitato As Boolean = True
            Dim sqlString As String = "INSERT INTO TipoDocumento ([IDTipoDocumento], [Descrizione], [Cod], [Abilitato]) VALUES (@IDTipoDocumento, @Descrizione, @Cod, @Abilitato) "

            Using conn As New SqlConnection(DB_connessione.GetConnectionString)
                Dim cmd As New SqlCommand(sqlString, conn)

                ' The key is given explicitly as 15, the same value the existence check tests, so
                ' the check and the insert refer to the same row.
                cmd.Parameters.AddWithValue("@IDTipoDocumento", 15)
                cmd.Parameters.AddWithValue("@Descrizione", "Doc. Carico Non Fiscale")
                cmd.Parameters.AddWithValue("@Cod", "R")
                cmd.Parameters.AddWithValue("@Abilitato", abilitato)

                conn.Open()

                ' ExecuteNonQuery returns the number of inserted rows, which is 1 on success. The
                ' value is only written to the console.
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                conn.Close()

            End Using

        End If
    End Sub

    ''' <summary>
    ''' Renames table TabBarcode to BARCODE_ARTICOLI while TabBarcode still has columns listed. Once
    ''' the rename is done the guard finds nothing and the call has no effect. If both names exist,
    ''' sp_rename raises an error, and nothing here catches it.
    ''' </summary>
    Public Sub AggiornaNomeTabBarcode_In_BARCODE_ARTICOLI()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)

        cn.Open()
        Dim sqlStr As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBarcode') EXEC sp_rename 'TabBarcode', 'BARCODE_ARTICOLI';"

        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub
    ''' <summary>
    ''' Creates BARCODE_VARIANTI, with an identity ID as the clustered primary key, when no columns
    ''' are listed under that name. The guard tests only the table name, so an existing table with a
    ''' different layout is left unchanged.
    ''' </summary>
    Public Sub Crea_Tab_BARCODE_VARIANTI()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)

        cn.Open()
        Dim sqlStr As String = "IF NOT EXISTS " &
                                    "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                    "WHERE TABLE_NAME = 'BARCODE_VARIANTI') CREATE TABLE BARCODE_VARIANTI ( " &
                                    "[ID] [int] IDENTITY(1,1) NOT NULL, " &
                                    "[IDArticolo] [int] NULL, " &
                                    "[PathFileImmagine] [nvarchar](500) NULL, " &
                                    "[imgBarcode] [image] NULL, " &
                                    "[Barcode] [nvarchar](50) NULL, " &
                                    "[IDColore] [int] NULL, " &
                                    "[IDTaglia] [int] NULL, " &
                                    "[Colore] [nvarchar](100) NULL, " &
                                    "[Taglia] [nvarchar](50) NULL, " &
                                    "CONSTRAINT [PK_BARCODE_VARIANTI] PRIMARY KEY CLUSTERED " &
                                    "([ID] ASC " &
                                    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) " &
                                    "ON [PRIMARY] ) " &
                                    "ON [PRIMARY]"

        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Adds a Barcode column to BARCODE_ARTICOLI, then seeds it from ARTICOLI. Errors in either
    ''' step are passed on to the caller.
    ''' </summary>
    Public Sub AddColonnaBarcodeInBARCODE_ARTICOLI()

        Try
            Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
            Dim sqlStr As String = "IF NOT EXISTS " &
                                    "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                    "WHERE TABLE_NAME = 'BARCODE_ARTICOLI' AND COLUMN_NAME = 'Barcode') " &
                                    "ALTER TABLE BARCODE_ARTICOLI ADD Barcode nvarchar(50) "
            Dim comand As New SqlCommand(sqlStr, cn)
            comand.ExecuteReader()
            cn.Close()

            AggiornaValoriNulli_in_BARCODE_ARTICOLI()

        Catch ex As Exception
            Throw
        End Try

    End Sub
    Public Sub AggiornaValoriNulli_in_BARCODE_ARTICOLI()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' A correlated subquery copies the article's Barcode into each row whose Barcode is NULL,
        ' matching on IDArticolo. For example, a row with IDArticolo 7 takes the Barcode of
        ' article 7. With no matching article the subquery yields NULL and the row stays NULL; if
        ' more than one article matches, the server raises an error.
        Dim sqlStr As String = "UPDATE [BARCODE_ARTICOLI]  " &
                               "SET [Barcode] = (SELECT Barcode FROM ARTICOLI WHERE IDArticolo = BARCODE_ARTICOLI.IDArticolo)   " &
                               "WHERE [Barcode] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub
    ''' <summary>
    ''' Adds the Note column to TabPrimaNotaContabile, then replaces its NULLs with empty strings in
    ''' a second command. That command runs only after the column exists.
    ''' </summary>
    Public Sub AddColonna_Note_InTabPrimaNotaContabile()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'Note') " &
                                "ALTER TABLE TabPrimaNotaContabile ADD Note nvarchar(max) "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()

        AggiornaValoriNulliNOte_in_TabPrimaNotaContabile()

    End Sub
    ''' <summary>
    ''' Turns NULL Note values into empty strings, so existing entries hold text after the column is
    ''' added.
    ''' </summary>
    Public Sub AggiornaValoriNulliNOte_in_TabPrimaNotaContabile()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim sqlStr As String = "UPDATE TabPrimaNotaContabile " &
                               "SET [Note] = ''   " &
                               "WHERE [Note] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    Public Sub AddColonnaAcconto_Note_AccreditoIn_InTabPagamenti()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Each IF guards only the ALTER that follows it, so every column is tested on its own. If
        ' Acconto already exists but Note and AccreditoIn do not, only Note and AccreditoIn are
        ' added.
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabPagamenti' AND COLUMN_NAME = 'Acconto') " &
                                "ALTER TABLE TabPagamenti ADD Acconto bit " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabPagamenti' AND COLUMN_NAME = 'Note') " &
                                "ALTER TABLE TabPagamenti ADD Note nvarchar(max) " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabPagamenti' AND COLUMN_NAME = 'AccreditoIn') " &
                                "ALTER TABLE TabPagamenti ADD AccreditoIn nvarchar(50) "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()

        ' The three fills run after the batch that adds the columns, each as a separate command.
        ' Each one touches a different column, so their order among themselves does not change the
        ' result.
        AggiornaValoriNulliAcconto_in_TabPagamenti()
        AggiornaValoriNulliNOte_in_TabPagamenti()
        AggiornaValorNUlliAcrreditoInTabPagamenti()
    End Sub
    Public Sub AggiornaValorNUlliAcrreditoInTabPagamenti()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Copies AccreditoIn from the TabModalitaPagamento row matched by IDModPagamento. For
        ' example, a payment with IDModPagamento 3 and NULL AccreditoIn takes the value of method
        ' 3, while a payment whose method is missing stays NULL. The command fails if
        ' TabModalitaPagamento has no AccreditoIn column.
        Dim sqlStr As String = "UPDATE TabPagamenti   " &
                                "SET [AccreditoIn] = (SELECT AccreditoIn FROM TabModalitaPagamento WHERE IDModPagamento = TabPagamenti.IDModPagamento) " &
                                " WHERE [AccreditoIn] IS NULL"
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    Public Sub AggiornaValoriNulliAcconto_in_TabPagamenti()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' SQL Server converts the string 'false' to bit 0, so every existing payment with NULL
        ' Acconto ends with 0.
        Dim sqlStr As String = "UPDATE TabPagamenti " &
                               "SET [Acconto] = 'false'   " &
                               "WHERE [Acconto] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub
    Public Sub AggiornaValoriNulliNOte_in_TabPagamenti()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Gives existing payments an empty Note instead of NULL.
        Dim sqlStr As String = "UPDATE TabPagamenti " &
                               "SET [Note] = ''   " &
                               "WHERE [Note] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    Public Sub AddColonnaReso()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Adds a Reso bit to TabDocumenti_Dettaglio and to MovimentazioneArticoli, and Note
        ' nvarchar(500) to MovimentazioneArticoli, each under its own guard.
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'Reso') " &
                                "ALTER TABLE TabDocumenti_Dettaglio ADD Reso bit " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'Reso') " &
                                "ALTER TABLE MovimentazioneArticoli ADD Reso bit " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'Note') " &
                                "ALTER TABLE MovimentazioneArticoli ADD Note nvarchar(500)"
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()

        ' The fills run afterwards as separate commands. The first two set 0 on NULL Reso values,
        ' and the third blanks NULL notes.
        AggiornaValoriNulliReso_in_TabDocumenti_Dettaglio()
        AggiornaValoriNulliReso_in_MovimentazioneArticoli()
        AggiornaValoriNulliNote_in_MovimentazioneArticoli()
    End Sub
    Public Sub AggiornaValoriNulliReso_in_TabDocumenti_Dettaglio()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' The string 'false' becomes bit 0, so document lines that existed before the column have
        ' Reso = 0.
        Dim sqlStr As String = "UPDATE TabDocumenti_Dettaglio " &
                               "SET [Reso] = 'false'   " &
                               "WHERE [Reso] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub
    Public Sub AggiornaValoriNulliReso_in_MovimentazioneArticoli()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' The string 'false' becomes bit 0 for stock movements whose Reso is NULL.
        Dim sqlStr As String = "UPDATE MovimentazioneArticoli " &
                               "SET [Reso] = 'false'   " &
                               "WHERE [Reso] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub
    Public Sub AggiornaValoriNulliNote_in_MovimentazioneArticoli()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Turns NULL notes on stock movements into empty strings.
        Dim sqlStr As String = "UPDATE MovimentazioneArticoli " &
                               "SET [Note] = ''   " &
                               "WHERE [Note] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    Public Sub AddColonnaCentroDicosto()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Adds IDCentroDicosto to TabDocumenti_Dettaglio and the CentriDiCosto flag to
        ' TAB_PARAMETRI. No fill step follows, so existing rows keep NULL in both columns.
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'IDCentroDicosto') " &
                                "ALTER TABLE TabDocumenti_Dettaglio ADD IDCentroDicosto int " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CentriDiCosto') " &
                                "ALTER TABLE TAB_PARAMETRI ADD CentriDiCosto bit "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Adds bitDisabilita to ANAGRAFICA, then sets 0 wherever it is NULL.
    ''' </summary>
    Public Sub AddColonnaBitDisabilita_in_Anagrafica()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'bitDisabilita') " &
                                "ALTER TABLE ANAGRAFICA ADD bitDisabilita bit "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()

        AggiornaValoriNulliBitDisabilita_in_Anagrafica()
    End Sub

    Public Sub AggiornaValoriNulliBitDisabilita_in_Anagrafica()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' After this, every row present at that moment holds 0 or 1 in bitDisabilita. The string
        ' 'false' is converted to 0.
        Dim sqlStr As String = "UPDATE [ANAGRAFICA]  " &
                               "SET [bitDisabilita] = 'false'   " &
                               "WHERE [bitDisabilita] IS NULL "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    Public Sub AumentaDimensioneColonneInDestinazioneMerce()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Resizes DestinazioneMerce.SocietàCL2 to nvarchar(300) when the column exists. Since
        ' neither NULL nor NOT NULL is stated, SQL Server applies its default nullability to the
        ' altered column. A stored value longer than 300 characters makes the alter fail.
        Dim sqlStr As String = "IF EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'DestinazioneMerce' AND COLUMN_NAME = 'SocietàCL2') " &
                                "ALTER TABLE DestinazioneMerce ALTER COLUMN SocietàCL2 nvarchar(300) "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Adds TipoPagamento to TabPagamenti, then fills it from the payment methods.
    ''' </summary>
    Public Sub AddColonna_TipoPagamento_inTabPagamenti()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabPagamenti' AND COLUMN_NAME = 'TipoPagamento') " &
                                "ALTER TABLE TabPagamenti ADD  TipoPagamento nvarchar(50) "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()

        AggiornaValoriTipoPagamento()
    End Sub
    Public Sub AggiornaValoriTipoPagamento()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Copies TipoPagamento from TabModalitaPagamento by IDModPagamento into payments that have
        ' none. This needs AddColonna_InTabModalitàPagamento to have created the source column
        ' first; otherwise the UPDATE does not compile. A payment with no matching method stays
        ' NULL.
        Dim sqlStr As String = "UPDATE TabPagamenti   " &
                                "SET [TipoPagamento] = (SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = TabPagamenti.IDModPagamento) " &
                                " WHERE [TipoPagamento] IS NULL"
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub
    Public Sub AddColonna_PathDB()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Adds PathDB and NomeArchivio to AZIENDA, each under its own guard.
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'PathDB') " &
                                "ALTER TABLE AZIENDA ADD  PathDB nvarchar(300) " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'NomeArchivio') " &
                                "ALTER TABLE AZIENDA ADD  NomeArchivio nvarchar(50) "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
        ' Runs after the batch above, because its statements reference the two new columns.
        AggiornaPAthDbInTabAzienda()

    End Sub
    ''' <summary>
    ''' Records the connection string and the archive name 'BelbeRel' on the company with the
    ''' lowest IDAzienda. It writes only when that company has no NomeArchivio and AZIENDA holds
    ''' exactly one row.
    ''' </summary>
    Public Sub AggiornaPAthDbInTabAzienda()

        ' intIDAziendaCorrente is set to the lowest IDAzienda as a side effect.
        ' AggiungiValorePredefNumFattPA later filters on this value, so this routine must run
        ' before it.
        intIDAziendaCorrente = cl._sqlScalar_int("SELECT MIN(IDAzienda) AS UltimoID FROM AZIENDA", Nothing)

        ' The numeric ID is concatenated inside quotes, and SQL Server converts the quoted text
        ' back to int when it compares with IDAzienda.
        Dim archivio As String = cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA WHERE IDAzienda ='" & intIDAziendaCorrente & "'")

        ' Example: a single company with ID 1 and NULL NomeArchivio passes both tests and is
        ' updated. With two companies, or when NomeArchivio already holds text, nothing is
        ' written.
        If Len2(archivio) = 0 AndAlso cl._sqlScalar_int("SELECT COUNT(*) FROM AZIENDA", Nothing) = 1 Then
            archivio = "BelbeRel"

            Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
            Dim sqlStr As String = "UPDATE AZIENDA  " &
                                  " SET [PathDB] = @PathDB," &
                                      "[NomeArchivio] = @NomeArchivio " &
                                  "WHERE IDAzienda = @IDAzienda"

            Dim comand As New SqlCommand(sqlStr, cn)
            ' PathDB receives the whole connection string returned by GetConnectionString. The
            ' column is nvarchar(300), so a longer string makes the UPDATE fail with a truncation
            ' error.
            comand.Parameters.AddWithValue("@PathDB", DB_connessione.GetConnectionString)
            comand.Parameters.AddWithValue("@NomeArchivio", archivio)
            comand.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            comand.ExecuteReader()
            cn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Adds NumFattPA nvarchar(10) to TAB_PARAMETRI, then writes its default in a separate command.
    ''' </summary>
    Public Sub AddColonna_NumPredefFattPA()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()

        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NumFattPA') " &
                                "ALTER TABLE TAB_PARAMETRI ADD  NumFattPA nvarchar(10) "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()

        AggiungiValorePredefNumFattPA()

    End Sub
    Public Sub AggiungiValorePredefNumFattPA()

        ' The check uses intIDAziendaCorrente, so it reads the company chosen by
        ' AggiornaPAthDbInTabAzienda, or whatever value that variable held before.
        Dim numFattPa As String = cl.sqlScalar_str("SELECT NumFattPA FROM TAB_PARAMETRI WHERE IDAzienda ='" & intIDAziendaCorrente & "'")
        If Len2(numFattPa) = 0 Then
            Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()

            ' The UPDATE writes '/PA' only on the TAB_PARAMETRI rows whose NumFattPA is empty.
            ' Example: for rows of company 1 (NULL) and company 2 ('/X'), only company 1's row
            ' becomes '/PA'.
            Dim sqlStr As String = "UPDATE TAB_PARAMETRI   " &
                                    "SET [NumFattPA] =  '/PA' " &
                                    "WHERE ISNULL([NumFattPA], '') = ''"
            Dim comand As New SqlCommand(sqlStr, cn)
            comand.ExecuteReader()
            cn.Close()
        End If

    End Sub
    Public Sub InserisciRigaFattPAInTabNumerazioneSec()

        ' Looks for a TabNumerazioneSec row described '/PA', the same text written as the
        ' NumFattPA default. A row is inserted only when the lookup returns empty text.
        Dim numFattPa As String = cl.sqlScalar_str("SELECT Descrizione FROM TabNumerazioneSec WHERE (Descrizione = N'/PA')")
        If Len2(numFattPa) = 0 Then
            Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()

            ' With IDENTITY_INSERT left off, the server generates the identity value and only
            ' Descrizione is supplied. SET ANSI_PADDING OFF applies to the statements of this
            ' session.
            Dim sqlStr As String = "SET ANSI_PADDING OFF " &
                                   "SET IDENTITY_INSERT [TabNumerazioneSec] OFF  " &
                                   "INSERT INTO [TabNumerazioneSec] ([Descrizione]) VALUES (N'/PA') " &
                                   "SET IDENTITY_INSERT [TabNumerazioneSec] OFF "

            Dim comand As New SqlCommand(sqlStr, cn)

            comand.ExecuteReader()
            cn.Close()
        End If

    End Sub
    Public Sub EliminaColonnaCodCausaleInTipoDocumento()

        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()


        ' Removes CodCausale from TipoDocumento when it is present. SQL Server refuses the drop
        ' while a default, constraint or index still references the column, and that error reaches
        ' the caller.
        Dim sqlStr As String = "IF EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TipoDocumento' AND COLUMN_NAME = 'CodCausale') " &
                                "ALTER TABLE TipoDocumento DROP COLUMN CodCausale "

        Dim comand As New SqlCommand(sqlStr, cn)

        comand.ExecuteReader()
        cn.Close()

    End Sub

    Public Sub AddColonnaIvaPerCassaInAziendaEInTabDocumenti()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' Adds IvaPerCassa to AZIENDA and TabDocumenti, and IDCentroDiCosto to TabDocumenti, each
        ' under its own guard. No fill follows, so existing rows keep NULL. The column name is
        ' spelled IDCentroDiCosto here and IDCentroDicosto in TabDocumenti_Dettaglio.
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'IvaPerCassa') " &
                                "ALTER TABLE AZIENDA ADD IvaPerCassa bit " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'IvaPerCassa') " &
                                "ALTER TABLE TabDocumenti ADD IvaPerCassa bit " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'IDCentroDiCosto') " &
                                "ALTER TABLE TabDocumenti ADD IDCentroDiCosto int "
        Dim comand As New SqlCommand(sqlStr, cn)
        comand.ExecuteReader()
        cn.Close()
    End Sub
    Public Sub AddColonna_IvaSospesaInAnagraficaEInTabDocumenti()

        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()


        ' Adds IvaSospesa to ANAGRAFICA and TabDocumenti. No fill follows, so existing rows hold
        ' NULL until something else writes them.
        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'IvaSospesa') " &
                                "ALTER TABLE ANAGRAFICA ADD IvaSospesa bit " &
                                "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'IvaSospesa') " &
                                "ALTER TABLE TabDocumenti ADD IvaSospesa bit "
        Dim comand As New SqlCommand(sqlStr, cn)

        comand.ExecuteReader()
        cn.Close()

    End Sub

    ''' <summary>
    ''' Adds TipoPagamento to TabModalitaPagamento. This is the source column that
    ''' AggiornaValoriTipoPagamento copies from, so it must exist before
    ''' AddColonna_TipoPagamento_inTabPagamenti runs.
    ''' </summary>
    Public Sub AddColonna_InTabModalitàPagamento()

        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()

        Dim sqlStr As String = "IF NOT EXISTS " &
                                "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabModalitaPagamento' AND COLUMN_NAME = 'TipoPagamento') " &
                                "ALTER TABLE TabModalitaPagamento ADD TipoPagamento nvarchar(50) "
        Dim comand As New SqlCommand(sqlStr, cn)

        comand.ExecuteReader()
        cn.Close()
    End Sub
    Public Sub Crea_TabElencoFatturePA()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()

        ' Creates TabElencoFatturePA when no columns are listed under that name. Each row stores a
        ' document reference, its customer, number and date, the flags XMLGenerato, XMLFirmato,
        ' XMLInviato and XMLConservato with their date columns, NumProgressivo and IDAzienda,
        ' keyed by an identity ID.
        Dim sqlStr As String = "IF NOT EXISTS " &
                               "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                               "WHERE TABLE_NAME = 'TabElencoFatturePA') " &
                               "CREATE TABLE [TabElencoFatturePA]( " &
                               "[ID] [int] IDENTITY(1,1) NOT NULL, [IDDocumento] [int] NULL, " &
                               "[TipoDocumento] [int] NULL, [DescrizioneDoc] [nvarchar](200) NULL, " &
                               "[Cliente] [nvarchar](300) NULL, " &
                                "[DataDoc] [datetime] NULL, " &
                                "[NumDoc] [nvarchar](50) NULL, " &
                                "[XMLGenerato] [bit] NULL, [XMLFirmato] [bit] NULL, " &
                                "[XMLInviato] [bit] NULL, " &
                                "[XMLConservato] [bit] NULL, " &
                                "[DataCreazioneXML] [datetime] NULL, [DataFirmaXML] [datetime] NULL, " &
                                "[DataInvioXML] [datetime] NULL, " &
                                "[DataConservazioneXML] [datetime] NULL, [NumProgressivo] [int] NULL, " &
                                "[Note] [nvarchar](max) NULL, " &
                                "[IDAzienda] [int] NULL,  " &
                                "CONSTRAINT [PK_TabElencoFatturePA] PRIMARY KEY CLUSTERED " &
                                "([ID] ASC " &
                                ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, " &
                                 "IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) " &
                                "ON [PRIMARY] ) ON [PRIMARY] "

        Dim comand As New SqlCommand(sqlStr, cn)

        comand.ExecuteReader()
        cn.Close()
    End Sub

    Public Sub Crea_TabRifCodici()
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()

        ' Creates TabRifCodici, with an identity ID as the clustered primary key, when no columns
        ' are listed under that name.
        Dim sqlStr As String = "IF NOT EXISTS " &
                               "(SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                                "WHERE TABLE_NAME = 'TabRifCodici') " &
                                "CREATE TABLE [TabRifCodici]( " &
                                "[ID] [int] IDENTITY(1,1) NOT NULL, " &
                                "[Oggetto] [nvarchar](50) NULL," &
                                "[Riferimento] [nvarchar](50) NULL," &
                                "[Codice] [nvarchar](50) NULL," &
                                "[UgualeA] [nvarchar](50) NULL," &
                                "[Descrizione] [nvarchar](200) NULL," &
                                "CONSTRAINT [PK_TabRifCodici] PRIMARY KEY CLUSTERED ([ID] ASC " &
                                ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, " &
                                "IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) " &
                                "ON [PRIMARY]) " &
                                "ON [PRIMARY]"

        Dim comand As New SqlCommand(sqlStr, cn)

        comand.ExecuteReader()
        cn.Close()

        ' Inserisci_InTabRifCodici is called on every run, whether the table was just created or
        ' already existed.
        Inserisci_InTabRifCodici()
    End Sub

#End Region

End Class
