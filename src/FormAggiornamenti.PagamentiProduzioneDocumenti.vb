Imports System.Data.SqlClient

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stamps every TabPagamenti row with one company ID. This happens only when
    ''' ContaAziendeRegInTabPrincipale returns 1 or less; with more companies nothing is changed. It
    ''' also sets the shared intIDAziendaCorrente, which _DSTabPrimaNotaIva reads as its filter, so
    ''' it runs before AggiornaValoreErratoInIDDocumento_IntabprimaNota when both are used. The
    ''' IDAzienda column must already exist, so AddColonnaIDAziendaInTabPagamenti goes first.
    ''' </summary>
    Public Sub AggiornaIDAziendaInTabPagamenti()
        If ContaAziendeRegInTabPrincipale() <= 1 Then
            Dim connection As SqlClient.SqlConnection
            Dim strSQL As String
            connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
            connection.Open()
            'prelevo il primo IDAzienda dalla tabella azienda(mpicamente in quella versione di programma avra' un solo valore)
            intIDAziendaCorrente = ModSQL_TabAZIENDA.SQL_PrimoIDAziendaRegistrato
            ' The UPDATE has no WHERE, so rows that already held an IDAzienda are overwritten with
            ' the same single ID.
            strSQL = "UPDATE TabPagamenti SET IDAzienda = @IDAzienda"
            Dim command As SqlClient.SqlCommand
            command = New SqlClient.SqlCommand(strSQL, connection)
            command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            ' ExecuteReader runs the update and no rows are read back; closing the connection also
            ' ends the reader.
            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
            connection.Close()
        End If
    End Sub
    ''' <summary>
    ''' Adds TabPagamenti.IDAzienda as a nullable int. The IF NOT EXISTS check on
    ''' INFORMATION_SCHEMA.COLUMNS makes a second run do nothing, and every Add method here follows
    ''' that pattern. The lookup matches on table name only, in any schema.
    ''' </summary>
    Public Sub AddColonnaIDAziendaInTabPagamenti() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPagamenti' AND COLUMN_NAME = 'IDAzienda') " &
                    "ALTER TABLE TabPagamenti ADD IDAzienda int "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds four mail setting columns to AZIENDA in one batch, each under its own check, so a
    ''' database that already has some of them gets only the missing ones. New columns are NULL on
    ''' existing rows, so SSL_Mail reads NULL rather than false until something writes it.
    ''' </summary>
    Public Sub AddColonnegestEmailInAzienda() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'Username_Mail') " &
                    "ALTER TABLE AZIENDA ADD Username_Mail nvarchar(50) " &
                 "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'Password_Mail') " &
                    "ALTER TABLE AZIENDA ADD Password_Mail nvarchar(50) " &
                 "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'Porta_Servizio_Mail') " &
                    "ALTER TABLE AZIENDA ADD Porta_Servizio_Mail nvarchar(50) " &
                 "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'SSL_Mail') " &
                    "ALTER TABLE AZIENDA ADD SSL_Mail bit "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds MovimentazioneArticoli.CodProduzione as int.
    ''' AggiornaValoriNulliInCodProduzioneInMovimentazione fills its NULLs and has to run after
    ''' this.
    ''' </summary>
    Public Sub AddColonnaCodProduzioneInMovimentazione() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'CodProduzione') " &
                    "ALTER TABLE MovimentazioneArticoli ADD CodProduzione int "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Replaces NULL CodProduzione with ''. The column is created as int by
    ''' AddColonnaCodProduzioneInMovimentazione, so SQL Server converts the empty string to 0 and a
    ''' NULL row ends with 0. Rows already holding a value are not matched, so repeating the step
    ''' changes nothing more.
    ''' </summary>
    Public Sub AggiornaValoriNulliInCodProduzioneInMovimentazione()  'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "UPDATE [MovimentazioneArticoli]  SET [CodProduzione] = ''  " &
            " WHERE [CodProduzione] IS NULL "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Copies category and type from ARTICOLI into every ARTICOLI_PROD row, matching
    ''' ARTICOLI.IDArticolo to IDArtProd. Each correlated subquery yields NULL when no article
    ''' matches, so such rows get NULL in both columns. If one IDArtProd matches more than one
    ''' ARTICOLI row, the whole UPDATE fails with an error. The target columns come from
    ''' AddColonneInARTICOLI_PROD, which must run first.
    ''' </summary>
    Public Sub AggiornaValoriInARTICOLI_PROD()  'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "UPDATE ARTICOLI_PROD SET IDCategoriaProd = (" &
            "SELECT IDcategorie FROM ARTICOLI WHERE IDArticolo = ARTICOLI_PROD.IDArtProd) , " &
            "IDTipologia = (" &
            "SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = ARTICOLI_PROD.IDArtProd)"
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds the two int columns that AggiornaValoriInARTICOLI_PROD fills. Each column has its own
    ''' check, so a table that already has one of them gets only the other.
    ''' </summary>
    Public Sub AddColonneInARTICOLI_PROD()  'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_PROD' AND COLUMN_NAME = 'IDCategoriaProd') " &
                    "ALTER TABLE ARTICOLI_PROD ADD IDCategoriaProd int " &
                    "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_PROD' AND COLUMN_NAME = 'IDTipologia') " &
                    "ALTER TABLE ARTICOLI_PROD ADD IDTipologia int "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Widens ANAGRAFICA.Indirizzo to nvarchar(100). IF EXISTS skips the change where the column is
    ''' absent, and widening keeps the stored text.
    ''' </summary>
    Public Sub AumentaDimensioneColonneInidirizziInAnagrafica() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'Indirizzo') " &
                 "ALTER TABLE ANAGRAFICA " &
                 "ALTER COLUMN Indirizzo nvarchar(100) "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Widens five address columns in TabDocumenti, DestinazioneMerce and AZIENDA to nvarchar(100),
    ''' each under its own check, so a missing column skips only its own ALTER. CreaTabDocumenti
    ''' creates TabDocumenti.Indirizzo as nvarchar(50), so running this afterwards brings the
    ''' rebuilt table up to 100.
    ''' </summary>
    Public Sub AumentaDimensioneColonneInidirizzi() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'Indirizzo') " &
             "ALTER TABLE TabDocumenti " &
             "ALTER COLUMN Indirizzo nvarchar(100) " &
             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'DestinazioneMerce' AND COLUMN_NAME = 'Indirizzo2') " &
             "ALTER TABLE DestinazioneMerce " &
             "ALTER COLUMN  Indirizzo2 nvarchar(100) " &
             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'Indirizzo') " &
             "ALTER TABLE AZIENDA " &
             "ALTER COLUMN  Indirizzo nvarchar(100) " &
             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'IndirizzoSO') " &
             "ALTER TABLE AZIENDA " &
             "ALTER COLUMN IndirizzoSO nvarchar(100) " &
             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'Indirizzo_Sede2') " &
             "ALTER TABLE AZIENDA " &
             "ALTER COLUMN Indirizzo_Sede2 nvarchar(100) "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Creates TabMarketing only if INFORMATION_SCHEMA.COLUMNS lists no column under that table
    ''' name, which holds just when the table does not exist. IDMarketing is an identity starting at
    ''' 1 and stepping by 1, and it is the clustered primary key, so inserts leave it out and SQL
    ''' Server numbers the rows.
    ''' </summary>
    Public Sub Crea_TabMarketing() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabMarketing') " &
        "CREATE TABLE TabMarketing ( " &
        "[IDMarketing] [int] IDENTITY(1,1) NOT NULL, " &
        "[Descrizione_Servizio] [nvarchar](50) NULL, " &
        "[Tipo_Servizio] [nvarchar](50) NULL, " &
        "[URL_Servizio] [nvarchar](MAX) NULL, " &
        "CONSTRAINT [PK_TabMarketing] PRIMARY KEY CLUSTERED " &
        "([IDMarketing] ASC )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " &
        ") ON [PRIMARY]"
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Sets both the customer and the supplier flag on every ANAGRAFICA row of one TipoContatto.
    ''' For example, the arguments (1, True, False) give every row with TipoContatto 1 bitCliente =
    ''' 1 and bitFornitore = 0, and other contact types are left alone. The columns must first exist
    ''' from AddColonneInAnagrafica, and each contact type needs its own call.
    ''' </summary>
    Public Sub AggiornaRif_Cli_Forn(ByVal intTipoCOntatto As Integer, ByVal bitCliente As Boolean, ByVal bitFornitore As Boolean) 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "UPDATE [ANAGRAFICA]  " &
        " SET [bitCliente] =  @bitCliente" &
        " ,[bitFornitore] =  @bitFornitore" &
        "  WHERE TipoContatto =  @TipoContatto "

        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        command.Parameters.AddWithValue("@bitCliente", bitCliente)
        command.Parameters.AddWithValue("@bitFornitore", bitFornitore)
        command.Parameters.AddWithValue("@TipoContatto", intTipoCOntatto)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds bitCliente and bitFornitore as nullable bits. They stay NULL on existing rows until
    ''' AggiornaRif_Cli_Forn sets them per contact type.
    ''' </summary>
    Public Sub AddColonneInAnagrafica() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'bitCliente') " &
                    "ALTER TABLE ANAGRAFICA ADD bitCliente bit " &
                    "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'bitFornitore') " &
                    "ALTER TABLE ANAGRAFICA ADD bitFornitore bit "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds TAB_PARAMETRI.ImpostazScontiDettArtNeiDoc as nvarchar(10), NULL on existing rows; the
    ''' check makes a rerun do nothing.
    ''' </summary>
    Public Sub AddColonnaImpostazScontiDettArtNeiDocInParametri()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'ImpostazScontiDettArtNeiDoc') " &
                    "ALTER TABLE TAB_PARAMETRI ADD ImpostazScontiDettArtNeiDoc nvarchar(10) "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds TabDocumenti.DataSaldoDoc as a nullable datetime, so every existing document starts
    ''' with no date.
    ''' </summary>
    Public Sub AddColonnaDataSaldoDocInTabDocumenti()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'DataSaldoDoc') " &
                    "ALTER TABLE TabDocumenti ADD DataSaldoDoc datetime NULL "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    Public Sub AggiornaIDAnagraficaInTabPagamenti()
        'serve a colmare il vuoto di IDAnagrafica precedentemente in tabPagamenti salvato con valore 0
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        ' Each row with IDAnagrafica 0 takes the IDAnagrafica of its document in TabDocumenti,
        ' matched by IDDocumento. If no document matches, the subquery yields NULL, so the row
        ' changes from 0 to NULL. If more than one document matches, the statement fails. Rows
        ' holding any other value, including NULL, are skipped.
        strSQL = "UPDATE [TabPagamenti]  SET [IDAnagrafica] =" &
            " (SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento = TabPagamenti.IDDocumento)  WHERE [IDAnagrafica] = 0 "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    'QUESTA ($AggiornaValoriNulliInTipoContattoTabPagamenti) E' FONDAMENTALE 
    'PER COORREGGERE I DATI DELLE TABELLE CHE RIFERISCONO AI MOVIMENTI DI CASSA/BANCA
    Public Sub AggiornaValoriNulliInTipoContattoTabPagamenti()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        ' The literal '2' is converted to the column's type. Only NULL rows change, so rows
        ' holding 0 or any other value keep it, and a rerun finds nothing to do.
        strSQL = "UPDATE [TabPagamenti]  " &
                 "SET [TipoContatto] = '2'  " &
                 " WHERE [TipoContatto] IS NULL "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds TabServiziOfferti.UnitàMisura as nvarchar(10). The accented name has to be spelled the
    ''' same in the check and in the ALTER, or the check would never see the column it just added.
    ''' </summary>
    Public Sub AggiungiColonnaUmInTabServiziOfferti() 'ok
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabServiziOfferti' AND COLUMN_NAME = 'UnitàMisura') " &
                    "ALTER TABLE TabServiziOfferti ADD UnitàMisura nvarchar(10) "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Replaces a NULL in FuoriCassaBancaE or FuoriCassaBancaU with 0 and keeps any stored value.
    ''' For example, a row holding E = 50 and U = NULL ends with E = 50 and U = 0. Right after
    ''' AddColonnaFuoriCassaBancaInTabPrimaNotaContabile both columns are NULL together on every old
    ''' row, and each such row ends with 0 in both.
    ''' </summary>
    Public Sub AggiornaValoriNulliInTabPrimaNotaContabile()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "UPDATE [TabPrimaNotaContabile]  SET [FuoriCassaBancaE] = ISNULL([FuoriCassaBancaE], 0)  " &
            " ,[FuoriCassaBancaU] = ISNULL([FuoriCassaBancaU], 0)   " &
            " WHERE [FuoriCassaBancaE] IS NULL OR [FuoriCassaBancaU] IS NULL  "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Adds the two money columns. They start NULL on existing rows, and
    ''' AggiornaValoriNulliInTabPrimaNotaContabile then replaces those NULLs with 0.
    ''' </summary>
    Public Sub AddColonnaFuoriCassaBancaInTabPrimaNotaContabile()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'FuoriCassaBancaE') " &
                    "ALTER TABLE TabPrimaNotaContabile ADD FuoriCassaBancaE money " &
                 "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'FuoriCassaBancaU') " &
                    "ALTER TABLE TabPrimaNotaContabile ADD FuoriCassaBancaU money "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Loads every TabPrimaNota row of the company held in intIDAziendaCorrente, ordered by
    ''' IDPrimaNota, into a DataSet table named TabPrimaNota; callers read it as Tables(0). The
    ''' field has to be set before the call, because the filter uses whatever value it holds at that
    ''' moment.
    ''' </summary>
    Public Function _DSTabPrimaNotaIva() As DataSet
        Dim connection As SqlClient.SqlConnection
        Dim adapter As SqlClient.SqlDataAdapter
        Dim strSQL As String
        Dim ds As DataSet = New DataSet
        strSQL = "SELECT * FROM TabPrimaNota WHERE IDAzienda = @IDAzienda ORDER BY IDPrimaNota"
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        adapter = New SqlClient.SqlDataAdapter(strSQL, connection)
        adapter.SelectCommand.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)

        connection.Open()
        adapter.Fill(ds, "TabPrimaNota")
        connection.Close()

        Return ds
    End Function
    ''' <summary>
    ''' Rebuilds TabPrimaNota.IDDocumento from the document number. For each row of the current
    ''' company, the trimmed NumeroDocumento text is looked up as Numerazione in TabDocumenti. The
    ''' resulting ID is written to every TabPrimaNota row of the current company with that
    ''' NumeroDocumento. Each row costs one lookup on its own connection plus, when a document
    ''' matches, one UPDATE on the connection kept open for the loop, so a number shared by
    ''' three rows is written three times with the same value.
    ''' </summary>
    Public Sub AggiornaValoreErratoInIDDocumento_IntabprimaNota()
        Dim strSQL As String
        Dim ID2 As String
        Dim IDDoc As Integer
        Dim connection As SqlClient.SqlConnection
        Dim command As SqlClient.SqlCommand
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())

        connection.Open()

        Dim ds As DataSet
        ds = _DSTabPrimaNotaIva()
        ' The loop walks the DataSet copy loaded before it started, so the UPDATEs inside it do
        ' not change the rows being iterated.
        For I = 0 To ds.Tables(0).Rows.Count - 1
            ' A NULL number becomes Nothing, which both the lookup and the UPDATE turn into ''.
            ' The UPDATE then matches rows whose NumeroDocumento is '' and not the NULL ones,
            ' because NULL never compares equal to ''.
            If ds.Tables(0).Rows(I)("NumeroDocumento") Is DBNull.Value Then
                ID2 = Nothing
            Else
                ID2 = Trim(CType(ds.Tables(0).Rows(I)("NumeroDocumento"), String))
            End If
            ' When no document has that Numerazione, the lookup returns 0 and the rows keep
            ' their IDDocumento.
            IDDoc = sql_RicavaIDDocDaNumerazioneInTabDoc(ID2)
            If IDDoc <> 0 Then
            strSQL = "UPDATE TabPrimaNota SET [IDDocumento] = " &
                 " @IDDocumento " &
                "WHERE NumeroDocumento = " &
                " @NumeroDocumento AND IDAzienda = @IDAzienda"
            command = New SqlClient.SqlCommand(strSQL, connection)
            command.Parameters.AddWithValue("@IDDocumento", IDDoc)
            command.Parameters.AddWithValue("@NumeroDocumento", If(ID2, ""))
            command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            command.ExecuteNonQuery()
            End If
        Next
        ds = Nothing
        connection.Close()
    End Sub
    ''' <summary>
    ''' Returns the IDDocumento of the TabDocumenti row whose Numerazione equals strNumDoc, with
    ''' Nothing sent as ''. With no As clause, the function returns an Object holding an Integer. No
    ''' match leaves ret at 0, and a NULL ID is also stored as 0, because Nothing assigned to an
    ''' Integer is 0. With several matches, the loop keeps the last row the query returns, and the
    ''' query has no ORDER BY.
    ''' </summary>
    Public Function sql_RicavaIDDocDaNumerazioneInTabDoc(ByVal strNumDoc As String)
        Dim strSQL As String
        Dim ret As Integer
        strSQL = "SELECT IDDocumento FROM TabDocumenti WHERE Numerazione = @Numerazione"
        Dim connection As SqlClient.SqlConnection
        Dim adapter As SqlClient.SqlDataAdapter
        Dim ds As DataSet = New DataSet
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        adapter = New SqlClient.SqlDataAdapter(strSQL, connection)
        adapter.SelectCommand.Parameters.AddWithValue("@Numerazione", If(strNumDoc, ""))

        connection.Open()
        adapter.Fill(ds, "TabDocumenti")
        connection.Close()

        For I = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(I)("IDDocumento") Is DBNull.Value Then
                ret = Nothing
            Else
                ret = CType(ds.Tables(0).Rows(I)("IDDocumento"), Integer)
            End If
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Converts TAB_PARAMETRI.AliquotaPredef to int. When the stored value fails
    ''' VerificaValoreNumericoInAliquotaPredef, every row is first set to 0, because ALTER COLUMN to
    ''' int fails on any text SQL Server cannot convert. Otherwise the column is altered with its
    ''' values kept. Both branches end in the same ALTER.
    ''' </summary>
    Public Sub RipristinacampoAliquotaPredef_InTAB_PARAMETRI()
        'DB e' cambiato rispetto alla versione precedente con il campo AliquotaPredef settato come int, 
        'Bisogna quindi verificare che AliquotaPredef non contenga valori di tipo carattere.
        If VerificaValoreNumericoInAliquotaPredef() = False Then
            'Devo aggiornare i dati precedentemente registrati in AliquotaPredef di tipo carattere con un dato di tipo intero,
            'Riporto il valore di AliquotaPredef = 0
            'Dopo di che posso aggiornare il campo in tipo Int.
            Dim connection As SqlClient.SqlConnection
            Dim strSQL As String
            Dim sql As String
            Dim intAliquotaPredef As Integer
            connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
            connection.Open()
            intAliquotaPredef = 0
            ' The integer 0 is concatenated into the literal '0', which converts to either a text
            ' or an int column. The UPDATE has no WHERE, so every row loses its former value.
            strSQL = "UPDATE TAB_PARAMETRI  SET [AliquotaPredef] = '" & intAliquotaPredef & "'"
            sql = strSQL
            Dim command As SqlClient.SqlCommand
            command = New SqlClient.SqlCommand(sql, connection)
            command.ExecuteNonQuery()
            connection.Close()
            'Aggiorno Campo Da Stringa ad intero
            AggiornaCampo_AliquotaPredef_InInteger_InTABPARAMETRI()
        Else
            AggiornaCampo_AliquotaPredef_InInteger_InTABPARAMETRI()
        End If
    End Sub
    ''' <summary>
    ''' Returns whether the value produced by cl._sqlScalar_int for the AliquotaPredef query passes
    ''' this class's IsNumeric. The query has no WHERE or ORDER BY, so the SQL itself does not fix
    ''' which row is checked.
    ''' </summary>
    Public Function VerificaValoreNumericoInAliquotaPredef() As Boolean
        Dim blnret As Boolean
        ' Inside this class, the call binds to the Shared IsNumeric below, not to the Visual Basic
        ' runtime function of the same name.
        If IsNumeric(cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)) = False Then
            blnret = False
        Else
            blnret = True
        End If
        Return blnret
    End Function
    ''' <summary>
    ''' Treats Nothing as not numeric, then accepts anything whose ToString parses as a Double in
    ''' the current culture, or as a Boolean. For example, "22" and "True" give True, while "22%"
    ''' and DBNull.Value, whose ToString is empty, give False. Under an Italian culture, "4,5"
    ''' parses as well.
    ''' </summary>
    Friend Shared Function IsNumeric(ByVal expression As Object) As Boolean
        Dim blnret As Boolean
        If expression Is Nothing Then
            blnret = False
        Else
            Dim dblValore As Double
            If Double.TryParse(expression.ToString(), dblValore) Then
                blnret = True
            Else
                Dim blnValore As Boolean
                If Boolean.TryParse(expression.ToString(), blnValore) Then
                    blnret = True
                Else
                    blnret = False
                End If
            End If
        End If
        Return blnret
    End Function
    ''' <summary>
    ''' Changes AliquotaPredef to int only if the column exists. SQL Server converts each stored
    ''' value and aborts the ALTER if any value cannot be converted, which is why
    ''' RipristinacampoAliquotaPredef_InTAB_PARAMETRI resets non-numeric data first. A column that
    ''' is already int is simply altered to the same type.
    ''' </summary>
    Public Sub AggiornaCampo_AliquotaPredef_InInteger_InTABPARAMETRI()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        'ALTER TABLE Table_name ALTER COLUMN column_name datatype;
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AliquotaPredef') " &
                    "ALTER TABLE TAB_PARAMETRI ALTER COLUMN AliquotaPredef int "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    Public Sub AddColonnaNumRepartoInTabDOcDettagli()
        'NON SERVE
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        ' Uses the same guard as the other Add methods, so rerunning it leaves an existing
        ' NumReparto as it is.
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'NumReparto') " &
                    "ALTER TABLE TabDocumenti_Dettaglio ADD NumReparto int "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Drops FattCaricoMagazzino and FattCaricoMagazzino_Dettagli when they exist; their data is
    ''' gone afterwards, and nothing here copies it elsewhere. Each DROP has its own check, so a
    ''' missing table does not stop the other from being dropped, and a second run does nothing.
    ''' </summary>
    Public Sub EliminaTabelleVecchiaversione()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FattCaricoMagazzino') " &
                      "DROP TABLE FattCaricoMagazzino;" &
                 "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FattCaricoMagazzino_Dettagli') " &
                      "DROP TABLE FattCaricoMagazzino_Dettagli;"
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Creates TabDocumenti with no existence check, so the call fails if a table of that name is
    ''' already there. IDDocumento is a plain int primary key, not an identity, which lets
    ''' CopiaDatiDaTabDocumenti2_In_TabDocumenti insert the old IDs unchanged, so IDs matched from
    ''' TabPagamenti and TabPrimaNota still find their documents. Indirizzo is created as
    ''' nvarchar(50) until AumentaDimensioneColonneInidirizzi widens it.
    ''' </summary>
    Public Sub CreaTabDocumenti()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "CREATE TABLE [TabDocumenti]( " &
            "[IDDocumento] [int] NOT NULL, " &
            "[IDAzienda] [int] NULL, " &
            "[TipoDocumento] [int] NULL, " &
            "[CodDocumento] [nvarchar](50) NULL, " &
            "[IDAnagrafica] [int] NULL, " &
            "[TipoContatto] [int] NULL, " &
            "[IDTipologiaNominativo] [int] NULL, " &
            "[RagSociale_Nominativo] [nvarchar](300) NULL, " &
            "[Indirizzo] [nvarchar](50) NULL, " &
            "[Città] [nvarchar](50) NULL, " &
            "[Provincia] [nvarchar](10) NULL, " &
            "[Cap] [nvarchar](10) NULL, " &
            "[Nazione] [nvarchar](50) NULL, " &
            "[Piva] [nvarchar](50) NULL, " &
            "[CodiceFiscale] [nvarchar](50) NULL, " &
            "[Denominazione_D2] [nvarchar](300) NULL, " &
            "[Indirizzo_D2] [nvarchar](200) NULL, " &
            "[Città_D2] [nvarchar](50) NULL, " &
            "[Provincia_D2] [nvarchar](10) NULL, " &
            "[Cap_D2] [nvarchar](10) NULL, " &
            "[Nazione_D2] [nvarchar](50) NULL, " &
            "[IDDestinazione] [int] NULL, " &
            "[NumeroDocumento] [int] NULL, " &
            "[NumSec] [nvarchar](50) NULL, " &
            "[Numerazione] [nvarchar](50) NULL, " &
            "[AnnoDocumento] [int] NULL, " &
            "[DataDocumento] [datetime] NULL, " &
            "[ModalitàPagamento] [nvarchar](50) NULL, " &
            "[SpedizioneMezzo] [nvarchar](50) NULL, " &
            "[CausaleTrasporto] [nvarchar](50) NULL, " &
            "[Porto] [nvarchar](50) NULL, " &
            "[Vettore] [nvarchar](50) NULL, " &
            "[ColliAspetto] [nvarchar](50) NULL, " &
            "[ColliNum] [nvarchar](10) NULL, " &
            "[Sconto] [real] NULL, " &
            "[TotaleImponibile] [money] NULL, " &
            "[TotaleIVA] [money] NULL, " &
            "[TotaleIvato] [money] NULL, " &
            "[NettoAPagare] [money] NULL, " &
            "[Peso] [nchar](10) NULL, " &
            "[NoteGeneriche] [nvarchar](max) NULL, " &
            "[DataTrasporto] [datetime] NULL, " &
            "[OraTrasporto] [nvarchar](10) NULL, " &
            "[IDModPagamento] [int] NULL, " &
            "[IDUtente] [int] NULL, " &
            "[IDAgente] [int] NULL, " &
            "[IDSpesaDoc] [int] NULL, " &
            "[DescrizioneSpesa] [nvarchar](100) NULL, " &
            "[AliqIVASpesa] [decimal](18, 2) NULL, " &
            "[PrezzoSpesa] [money] NULL, " &
            "[NotePieDiPagina] [nvarchar](max) NULL, " &
            "[TotaleCosto] [money] NULL, " &
            "[TotaleRicavo] [money] NULL, " &
            "[percRitAcconto] [real] NULL, " &
            "[percSuImponRitAcc] [real] NULL, " &
            "[RitAcconto] [real] NULL, " &
            "[Contante] [real] NULL, " &
            "[Resto] [real] NULL, " &
            "[TotaleSaldato] [money] NULL, " &
            "[TotaleSaldoResiduo] [money] NULL, " &
            "[Esportato] [bit] NULL, " &
            "[Acconto] [money] NULL, " &
            "[Pagato] [bit] NULL, " &
            "[DescrizioneDoc] [nvarchar](300) NULL, " &
            "[StatoDocumento] [nvarchar](300) NULL, " &
            "[IDDocGenerato] [int] NULL, " &
            "[IDTipoDocGenerato] [int] NULL, " &
            "[NumFattFornitore] [nvarchar](50) NULL, " &
            "[DataFattFornitore] [datetime] NULL, " &
            "[NumDDT] [nvarchar](50) NULL, " &
            "[DataDDT] [datetime] NULL, " &
            "[IDCassa] [nvarchar](50) NULL, " &
            "[Ora] [nvarchar](20) NULL, " &
            "[ScontrinoEmesso] [bit] NULL, " &
            "PRIMARY KEY CLUSTERED ( " &
            "[IDDocumento] ASC  )WITH " &
            "(PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, " &
            "IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
    ''' <summary>
    ''' Copies every row of TabDocumenti2 into TabDocumenti, with the same column list on both
    ''' sides, so each value lands in the column of the same name. TabDocumenti must already exist
    ''' from CreaTabDocumenti and must not hold any of the copied IDDocumento values. A duplicate
    ''' breaks the primary key, and then this single INSERT adds no rows. Values longer than the new
    ''' column widths, such as an Indirizzo over 50 characters, also make the INSERT fail.
    ''' TabDocumenti2 is only read and stays as it is.
    ''' </summary>
    Public Sub CopiaDatiDaTabDocumenti2_In_TabDocumenti()
        Dim connection As SqlClient.SqlConnection
        Dim strSQL As String
        connection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        connection.Open()
        strSQL = "INSERT INTO TabDocumenti (" &
            "[IDDocumento],[IDAzienda],[TipoDocumento],[CodDocumento],[IDAnagrafica],[TipoContatto]" &
            ",[IDTipologiaNominativo],[RagSociale_Nominativo] ,[Indirizzo],[Città],[Provincia],[Cap],[Nazione]" &
            ",[Piva],[CodiceFiscale],[Denominazione_D2],[Indirizzo_D2] ,[Città_D2],[Provincia_D2],[Cap_D2]" &
            ",[Nazione_D2],[IDDestinazione],[NumeroDocumento],[NumSec],[Numerazione] ,[AnnoDocumento]" &
            ",[DataDocumento],[ModalitàPagamento],[SpedizioneMezzo],[CausaleTrasporto],[Porto],[Vettore] ," &
            "[ColliAspetto],[ColliNum],[Sconto],[TotaleImponibile],[TotaleIVA],[TotaleIvato],[NettoAPagare],[Peso] ,[NoteGeneriche],[DataTrasporto]" &
            ",[OraTrasporto],[IDModPagamento],[IDUtente],[IDAgente],[IDSpesaDoc],[DescrizioneSpesa] ,[AliqIVASpesa]" &
            ",[PrezzoSpesa],[NotePieDiPagina],[TotaleCosto],[TotaleRicavo],[percRitAcconto],[percSuImponRitAcc] " &
            ",[RitAcconto],[Contante],[Resto],[TotaleSaldato],[TotaleSaldoResiduo],[Esportato],[Acconto],[Pagato]" &
            ",[DescrizioneDoc] ,[StatoDocumento],[IDDocGenerato],[IDTipoDocGenerato],[NumFattFornitore],[DataFattFornitore],[NumDDT]" &
            ",[DataDDT] ,[IDCassa],[Ora],[ScontrinoEmesso]) " &
        "SELECT " &
            "[IDDocumento],[IDAzienda],[TipoDocumento],[CodDocumento],[IDAnagrafica],[TipoContatto]" &
            ",[IDTipologiaNominativo],[RagSociale_Nominativo] ,[Indirizzo],[Città],[Provincia],[Cap],[Nazione]" &
            ",[Piva],[CodiceFiscale],[Denominazione_D2],[Indirizzo_D2] ,[Città_D2],[Provincia_D2],[Cap_D2]" &
            ",[Nazione_D2],[IDDestinazione],[NumeroDocumento],[NumSec],[Numerazione] ,[AnnoDocumento]" &
            ",[DataDocumento],[ModalitàPagamento],[SpedizioneMezzo],[CausaleTrasporto],[Porto],[Vettore] ,[ColliAspetto]" &
            ",[ColliNum],[Sconto],[TotaleImponibile],[TotaleIVA],[TotaleIvato],[NettoAPagare],[Peso] ,[NoteGeneriche],[DataTrasporto]" &
            ",[OraTrasporto],[IDModPagamento],[IDUtente],[IDAgente],[IDSpesaDoc],[DescrizioneSpesa] ,[AliqIVASpesa]" &
            ",[PrezzoSpesa],[NotePieDiPagina],[TotaleCosto],[TotaleRicavo],[percRitAcconto],[percSuImponRitAcc] " &
            ",[RitAcconto],[Contante],[Resto],[TotaleSaldato],[TotaleSaldoResiduo],[Esportato],[Acconto],[Pagato]" &
            ",[DescrizioneDoc] ,[StatoDocumento],[IDDocGenerato],[IDTipoDocGenerato],[NumFattFornitore],[DataFattFornitore],[NumDDT]" &
            ",[DataDDT] ,[IDCassa],[Ora],[ScontrinoEmesso] " &
        "FROM TabDocumenti2 "
        Dim command As SqlClient.SqlCommand
        command = New SqlClient.SqlCommand(strSQL, connection)
        ' All rows go across in one statement on this connection, so the copy either completes or
        ' adds nothing.
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        connection.Close()
    End Sub
End Class
