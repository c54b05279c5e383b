Imports System.Data.SqlClient


Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form


    '******************************************************************************************************************************************
    '************************************* AREA CODICE DA RICHIAMARE SOLO UNA VOLTA NEI SINGOLI CLIENTI ***************************************
    '******************************************************************************************************************************************

    '******************************************************************************************************************************************
    '*************************************** AREA CODICI NUOVI DA PROPAGARE AI CLIENTI CHE HANNO GIA IL PROGRAMMA *******************************
    '******************************************************************************************************************************************
    Public Sub AggiornaTabPrimaNOtaCOntabile()
        Try
            ' Each method builds its own connection from DB_connessione.GetConnectionString and
            ' closes it after one command, so no connection or transaction is shared between
            ' steps. A step that succeeded stays applied even when a later step fails.
            Using MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' Each ALTER has its own IF NOT EXISTS guard on INFORMATION_SCHEMA.COLUMNS, so a
            ' database that already has Entrate but not Uscite gets only Uscite. A second run adds
            ' nothing. The new money columns hold NULL on every existing row until the next step
            ' fills them.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'Entrate') ALTER TABLE TabPrimaNotaContabile ADD Entrate money IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'Uscite') ALTER TABLE TabPrimaNotaContabile ADD Uscite money "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()
            End Using

            ' The order is required. The columns must exist before the UPDATE names them, and the
            ' old amounts must be copied before the drop step removes their source columns. SQL
            ' Server compiles a batch before it runs it, so the UPDATE is sent as a separate
            ' command rather than in the same batch as the ALTERs.
            AggiornaValoriIn_TabPrimaNotaContabile()
            ' AggiornaValoriIn_TabPrimaNotaContabile passes its exceptions on, so this drop step
            ' runs only when the copy succeeded. An exception from the drop itself reaches
            ' the Catch below.
            EliminaColonne_InTAbPrimaNOtaCOntabile()

        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub AggiornaValoriIn_TabPrimaNotaContabile()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' Each total is the sum of three old columns, for example CassaEntrate 100 +
            ' BancaEntrate 50 + FuoriCassaBancaE 20 gives Entrate 170. In SQL a NULL in any addend
            ' makes the whole sum NULL. Only FuoriCassaBancaE is tested, so the other source
            ' columns are expected to exist whenever it does.
            Dim cmdText As String = " IF EXISTS(SELECT * FROM INFORMATION_SCHEMA.COLUMNS  WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'FuoriCassaBancaE' ) UPDATE [TabPrimaNotaContabile]  SET [Entrate] = [CassaEntrate] + [BancaEntrate] + [FuoriCassaBancaE], [Uscite] = [CassaUscite] + [BancaUscite] + [FuoriCassaBancaU] "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub EliminaColonne_InTAbPrimaNOtaCOntabile()
        Using MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' Six independent guarded drops run in one batch. A column that is already gone is
        ' skipped, so a run that stopped partway can be completed by running it again.
        Dim cmdText As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'CassaEntrate') ALTER TABLE TabPrimaNotaContabile DROP COLUMN CassaEntrate IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'CassaUscite') ALTER TABLE TabPrimaNotaContabile DROP COLUMN CassaUscite IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'BancaEntrate') ALTER TABLE TabPrimaNotaContabile DROP COLUMN BancaEntrate IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'BancaUscite') ALTER TABLE TabPrimaNotaContabile DROP COLUMN BancaUscite IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'FuoriCassaBancaE') ALTER TABLE TabPrimaNotaContabile DROP COLUMN FuoriCassaBancaE IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'FuoriCassaBancaU') ALTER TABLE TabPrimaNotaContabile DROP COLUMN FuoriCassaBancaU "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
        End Using
    End Sub
    Public Sub AddColonnCOntabilità()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' Nine guarded ALTERs span three tables in one batch: the amount in SpeseCalcolate,
            ' the IVA columns in TabPrimaNotaContabile and five nvarchar(20) account codes in
            ' TAB_PARAMETRI. All are nullable and start as NULL on existing rows.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'SpeseCalcolate' AND COLUMN_NAME = 'Importo') ALTER TABLE SpeseCalcolate ADD Importo money IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'IDCodiceIva') ALTER TABLE TabPrimaNotaContabile ADD IDCodiceIva int IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'ImportoIva') ALTER TABLE TabPrimaNotaContabile ADD ImportoIva money IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'ImportoImponibile') ALTER TABLE TabPrimaNotaContabile ADD ImportoImponibile money IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodContoUBanca') ALTER TABLE TAB_PARAMETRI ADD CodContoUBanca nvarchar(20) IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodContoEBanca') ALTER TABLE TAB_PARAMETRI ADD CodContoEBanca nvarchar(20) IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodContoUCassa') ALTER TABLE TAB_PARAMETRI ADD CodContoUCassa nvarchar(20) IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodContoECassa') ALTER TABLE TAB_PARAMETRI ADD CodContoECassa nvarchar(20) IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodContoCorrisp') ALTER TABLE TAB_PARAMETRI ADD CodContoCorrisp nvarchar(20) "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            ' The fills run only if the batch above succeeded. None of them has its own Try, so
            ' the first one that fails jumps to the Catch below and the remaining fills are
            ' skipped.
            AggiornaValoriNulli_InSpeseCalcolate()
            AggiornaValoriNulli_TabPrimaNotaContabile()
            AggiornaValoriNulli_TAbParametri()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub AggiornaValoriNulli_TAbParametri()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' Only CodContoCorrisp is tested. Every row where it is NULL gets all five codes
        ' overwritten, even codes that already had a value. A row whose CodContoCorrisp is already
        ' set keeps any of the other four that are still NULL.
        Dim cmdText As String = "UPDATE [TAB_PARAMETRI]  SET [CodContoEBanca] = 'EBANCA' , [CodContoUBanca] = 'UBANCA' , [CodContoECassa] = 'ECASSA' , [CodContoUCassa] = 'UCASSA' , [CodContoCorrisp] = 'CORR'  WHERE [CodContoCorrisp] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub AggiornaValoriNulli_TabPrimaNotaContabile()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' SQL Server converts the string '0' implicitly to int and money. The filter uses
        ' IDCodiceIva alone, so on those rows ImportoIva and ImportoImponibile are set to zero
        ' even if they held amounts.
        Dim cmdText As String = "UPDATE [TabPrimaNotaContabile]  SET [IDCodiceIva] = '0' , [ImportoIva] = '0' , [ImportoImponibile] = '0'  WHERE [IDCodiceIva] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub AggiornaValoriNulli_InSpeseCalcolate()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' Only NULL rows change, so existing amounts are untouched and a repeat run updates
        ' nothing.
        Dim cmdText As String = "UPDATE [SpeseCalcolate]  SET [Importo] = '0'  WHERE [Importo] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub AddCodUfficioPAInAnagrafica()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' A single guarded ALTER adds the column as nullable nvarchar(20). A second run skips
            ' it.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'CodUfficioPA') ALTER TABLE ANAGRAFICA ADD CodUfficioPA nvarchar(20) "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            ' This fill runs only when the ALTER batch did not throw.
            AggiornaValoriNulli_CodUfficioPA()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub AggiornaValoriNulli_CodUfficioPA()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' NULL is replaced with an empty string, so every existing row ends with a non-NULL value.
        ' Rows that already have a value are left alone.
        Dim cmdText As String = "UPDATE [ANAGRAFICA]  SET [CodUfficioPA] = ''  WHERE [CodUfficioPA] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub AddColonneInTabAzienda()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' Two guarded ALTERs run in one batch, each skipped when its column is already
            ' present.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'Nazione') ALTER TABLE AZIENDA ADD Nazione nvarchar(50) IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'CodStato') ALTER TABLE AZIENDA ADD CodStato nvarchar(10) "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            AggiornaValoriNulli_Nazione_CodStato()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub AggiornaValoriNulli_Nazione_CodStato()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' The filter uses CodStato only. A row where CodStato is NULL has Nazione cleared as well,
        ' even if Nazione already held a value.
        Dim cmdText As String = "UPDATE [AZIENDA]  SET [Nazione] = '' , [CodStato] = ''  WHERE [CodStato] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    ''' <summary>
    ''' There is no Try here, so any SQL error reaches the caller. Dropping and then creating the
    ''' view means every run replaces the previous definition with the one below.
    ''' </summary>
    Public Sub _CreaVista_CalcGiacenzaArt()
        Using MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' A view lists its columns in INFORMATION_SCHEMA.COLUMNS, so matching TABLE_NAME there
        ' detects an existing view. When no view exists, the DROP is skipped.
        Dim cmdText As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'CalcGiacenzaArt') DROP VIEW CalcGiacenzaArt;"
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()

        ' The same SqlConnection is reopened for a second command because SQL Server requires
        ' CREATE VIEW to be the first statement in its batch. It therefore cannot share a batch
        ' with the DROP above.
        MyConn.Open()
        ' Stock for each article and warehouse pair is the sum of loaded minus unloaded quantities
        ' over all movements. For example, rows (10, 0) and (0, 3) for the same pair give Giacenza
        ' 7. A row with NULL in either column yields NULL, which SUM ignores.
        Dim cmd2Text As String = "CREATE VIEW CalcGiacenzaArt AS  SELECT SUM(Caricato - Scaricato) AS Giacenza, IDArticolo, IDMagazzino  FROM MovimentazioneArticoli GROUP BY IDArticolo, IDMagazzino  "
        Dim cmd2 As New SqlCommand(cmd2Text, MyConn)
        Dim queryReturnValue2 As SqlDataReader = cmd2.ExecuteReader()
        MyConn.Close()
        End Using
    End Sub

    Public Sub AggiornaTabCodificaFattPA()
        ' The table is rebuilt only when it holds fewer than 74 rows. With 60 rows it is dropped
        ' and Crea_TabCodificaFattPA is called; with 74 or more it is left unchanged. There is no
        ' Try, so errors reach the caller.
        Dim Numrecord As Integer = SQL_ContaNumRecord_InTab("TabCodificaFattPA", Nothing)
        If Numrecord < 74 Then
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' The table is detected through its column rows in INFORMATION_SCHEMA.COLUMNS. If the
            ' table is absent the DROP is skipped, but Crea_TabCodificaFattPA is still called
            ' because the count was below the threshold.
            Dim cmdText As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabCodificaFattPA') DROP TABLE TabCodificaFattPA;"
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            Crea_TabCodificaFattPA()
        End If
    End Sub
    Public Sub AggiornaTabRifCodici()
        ' The same rule applies with a threshold of 33. For example, 20 rows cause a drop followed
        ' by Crea_TabRifCodici, while 33 or more leave the table as it is.
        Dim Numrecord As Integer = SQL_ContaNumRecord_InTab("TabRifCodici", Nothing)
        If Numrecord < 33 Then
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' If the table does not exist the guard skips the DROP, and the creation step below
            ' still runs.
            Dim cmdText As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabRifCodici') DROP TABLE TabRifCodici;"
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            Crea_TabRifCodici()
        End If
    End Sub
    Public Sub AddColonnaNumRifOrdineInTabDoc()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' A guarded ALTER adds RifOrdine as nullable nvarchar(50). It is skipped when the
            ' column is already there.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'RifOrdine') ALTER TABLE TabDocumenti ADD RifOrdine nvarchar(50) "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            AggiornaValoriNulli_NumRifOrdine()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub AggiornaValoriNulli_NumRifOrdine()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' Only NULL rows are changed, so order references already entered are preserved.
        Dim cmdText As String = "UPDATE [TabDocumenti]  SET [RifOrdine] = ''  WHERE [RifOrdine] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub RinominaColonneInBARCODE_ARTICOLI()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' After the rename, IDBarcode no longer exists, so the guard makes a second run do nothing
        ' instead of raising an sp_rename error. The method has no Try, so a failure reaches the
        ' caller.
        Dim cmdText As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'BARCODE_ARTICOLI' AND COLUMN_NAME = 'IDBarcode') EXEC sp_rename 'BARCODE_ARTICOLI.IDBarcode', 'ID', 'COLUMN'; "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub

    Public Sub AddColonne_Ricarico_Sconto_INTabListiniDescrizione()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' Ricarico is declared as decimal with no precision or scale, which SQL Server treats
            ' as decimal(18,0), a scale of zero. Sconto is declared as real. Each column is added
            ' only if missing.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'Ricarico') ALTER TABLE TabListiniDescrizione ADD Ricarico decimal IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'Sconto') ALTER TABLE TabListiniDescrizione ADD Sconto real "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            ' Both fills run after the columns exist. Since neither has its own Try, a failure in
            ' the Ricarico fill skips the Sconto fill.
            AggiornaValoriNulli_Ricarico()
            AggiornaValoriNulli_Sconto()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub AggiornaValoriNulli_Ricarico()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' SQL Server converts the string '0' to the column's decimal type. Only NULL rows change.
        Dim cmdText As String = "UPDATE [TabListiniDescrizione]  SET [Ricarico] = '0'  WHERE [Ricarico] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub AggiornaValoriNulli_Sconto()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' SQL Server converts the string '0' to real, and rows with a discount already set keep
        ' it.
        Dim cmdText As String = "UPDATE [TabListiniDescrizione]  SET [Sconto] = '0'  WHERE [Sconto] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub

    Public Sub AddColonneIvaAssocINTabListiniDescrizione()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' AssociaAliquota is added as bit and IDCodIvaAssociata as int, each behind its own
            ' existence guard.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'AssociaAliquota') ALTER TABLE TabListiniDescrizione ADD AssociaAliquota bit IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniDescrizione' AND COLUMN_NAME = 'IDCodIvaAssociata') ALTER TABLE TabListiniDescrizione ADD IDCodIvaAssociata int "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            AggiornaValoriNulli_bitAssociaAliquota()
            AggiornaValoriNulli_IDCodIvaAssociata()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub AggiornaValoriNulli_bitAssociaAliquota()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' SQL Server converts the string 'false' to bit 0, so older price lists end up with the
        ' association switched off rather than NULL.
        Dim cmdText As String = "UPDATE [TabListiniDescrizione]  SET [AssociaAliquota] = 'false'  WHERE [AssociaAliquota] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub AggiornaValoriNulli_IDCodIvaAssociata()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' SQL Server converts the string '0' to int. Only rows without a value change.
        Dim cmdText As String = "UPDATE [TabListiniDescrizione]  SET [IDCodIvaAssociata] = '0'  WHERE [IDCodIvaAssociata] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub


    ''' <summary>
    ''' Creation and seeding are separate steps. The table is created only if absent, while the
    ''' seeding step always runs and decides for itself from the row count. There is no Try, so
    ''' errors reach the caller.
    ''' </summary>
    Public Sub Crea_TabTipiBarcode()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' ID is an IDENTITY(1,1) clustered primary key and every other column allows NULL. The
        ' table is detected through its column rows in INFORMATION_SCHEMA.COLUMNS.
        Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabTipiBarcode') CREATE TABLE TabTipiBarcode ( [ID] [int] IDENTITY(1,1) NOT NULL, [Tipo] [nvarchar](50) NULL, [Lunghezza] [int] NULL, [CheckDigit] [bit] NULL, [Alfanumerico] [bit] NULL, [CodNazione] [int] NULL, [Abilitato] [bit] NULL, [predefinito] [bit] NULL, [CodiceFisso] [nvarchar](50) NULL, CONSTRAINT [PK_TabTipiBarcode] PRIMARY KEY CLUSTERED ([ID] ASC )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] ) ON [PRIMARY]"
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()

        InserisciTipiBarcode_Default()
    End Sub
    Public Sub InserisciTipiBarcode_Default()
        ' Default rows are inserted only into an empty table. If any rows exist, even customised
        ' ones, nothing is added, so no duplicates are created on later runs.
        Dim Numrecord As Integer = SQL_ContaNumRecord_InTab("TabTipiBarcode", Nothing)
        If Numrecord = 0 Then
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' Six default types are inserted with IDENTITY_INSERT OFF, so the server generates the
            ' IDs; on a freshly created table they run from 1 to 6 in the listed order. Only EAN
            ' 13 and CODE128 B have Abilitato set to 1, and CODE128 B is the only row marked
            ' predefinito, with CodiceFisso '00000'.
            Dim cmdText As String = "SET ANSI_PADDING OFF SET IDENTITY_INSERT [TabTipiBarcode] OFF INSERT [TabTipiBarcode] ([Tipo],[Lunghezza],[CheckDigit],[Alfanumerico], [CodNazione], [Abilitato], [predefinito], [CodiceFisso]) VALUES (N'EAN 13', 13, 1, 0, 80, 1, 0, N'') INSERT [TabTipiBarcode] ([Tipo],[Lunghezza],[CheckDigit],[Alfanumerico], [CodNazione], [Abilitato], [predefinito], [CodiceFisso]) VALUES (N'CODE128 B', 13, 0, 1, 80, 1, 1, N'00000') INSERT [TabTipiBarcode] ([Tipo],[Lunghezza],[CheckDigit],[Alfanumerico], [CodNazione], [Abilitato], [predefinito], [CodiceFisso]) VALUES (N'CODABAR', 13, 0, 1, 80, 0, 0, N'') INSERT [TabTipiBarcode] ([Tipo],[Lunghezza],[CheckDigit],[Alfanumerico], [CodNazione], [Abilitato], [predefinito], [CodiceFisso]) VALUES (N'EAN-8', 8, 1, 0, 80, 0, 0, N'') INSERT [TabTipiBarcode] ([Tipo],[Lunghezza],[CheckDigit],[Alfanumerico], [CodNazione], [Abilitato], [predefinito], [CodiceFisso]) VALUES (N'DATAMATRIX', 1000, 0, 1, 80, 0, 0, N'') INSERT [TabTipiBarcode] ([Tipo],[Lunghezza],[CheckDigit],[Alfanumerico], [CodNazione], [Abilitato], [predefinito], [CodiceFisso]) VALUES (N'QR CODE',1000 , 0, 1, 80, 0, 0, N'') SET IDENTITY_INSERT [TabTipiBarcode] OFF "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()
        Else
            'se è stato customizzato per un cliente non esegue
        End If
    End Sub

    Public Sub EliminaColonne_PathFileImmagine_Barcode()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' The same column is dropped from two tables, each behind its own guard, so a database
        ' where only one of the two still has it is handled correctly.
        Dim cmdText As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'BARCODE_ARTICOLI' AND COLUMN_NAME = 'PathFileImmagine') ALTER TABLE BARCODE_ARTICOLI DROP COLUMN PathFileImmagine IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'BARCODE_VARIANTI' AND COLUMN_NAME = 'PathFileImmagine') ALTER TABLE BARCODE_VARIANTI DROP COLUMN PathFileImmagine "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub
    Public Sub AddColonnaNumColliINTabDocumentiDettaglio()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' NumColli is added without a fill step, so existing detail rows keep NULL in it.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'NumColli') ALTER TABLE TabDocumenti_Dettaglio ADD NumColli real "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub AddColonneInPArametri()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' A guarded ALTER adds GeneraBarcode as a nullable bit. The fill below is called only
            ' if this batch succeeds.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'GeneraBarcode') ALTER TABLE TAB_PARAMETRI ADD GeneraBarcode bit "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            AggiornaValoriNulli_GenBarcode_InPArametri()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub EliminaColonnaBarcodeFissoInTabParametri()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' The drop is skipped when the column is already gone, and any error is caught by the
            ' Try below, so this step never throws to its caller.
            Dim cmdText As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'BarcodeFisso') ALTER TABLE TAB_PARAMETRI DROP COLUMN BarcodeFisso "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub AggiornaValoriNulli_GenBarcode_InPArametri()
        Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
        MyConn.Open()
        ' SQL Server converts 'false' to bit 0. Rows where barcode generation is already set keep
        ' their value.
        Dim cmdText As String = "UPDATE [TAB_PARAMETRI]  SET [GeneraBarcode] = 'false'  WHERE [GeneraBarcode] IS NULL "
        Dim cmd As New SqlCommand(cmdText, MyConn)
        Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
        MyConn.Close()
    End Sub

    Public Sub AddColonnaNPezziInBARCODE_ARTICOLI()
        Try
            Dim MyConn As New SqlConnection(DB_connessione.GetConnectionString)
            MyConn.Open()
            ' NPezzi is added as real only if it is missing. After that,
            ' AggiornaValoriNulli_NPezzi_in_BARCODE_ARTICOLI runs, but only when the ALTER did not
            ' throw.
            Dim cmdText As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'BARCODE_ARTICOLI' AND COLUMN_NAME = 'NPezzi') ALTER TABLE BARCODE_ARTICOLI ADD NPezzi real "
            Dim cmd As New SqlCommand(cmdText, MyConn)
            Dim queryReturnValue As SqlDataReader = cmd.ExecuteReader()
            MyConn.Close()

            AggiornaValoriNulli_NPezzi_in_BARCODE_ARTICOLI()
        Catch ex As Exception

        End Try
    End Sub


End Class
