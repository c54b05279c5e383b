Imports System
Imports System.IO.Compression
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Management
Imports System.Convert
Imports Microsoft.Reporting.WinForms
Imports System.Math

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Renames the parent-key column of four document-detail tables to a common name, IDDocumento,
    ''' so each detail table carries its parent id under the same column name. Each rename is
    ''' guarded by a check on INFORMATION_SCHEMA.COLUMNS, so running the method a second time finds
    ''' no old column and changes nothing.
    ''' </summary>
    Sub ModificaDettagliDoc()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Try
        ' The four IF blocks run as one batch, and each is independent. For example, if
        ' Bolle_Dettagli already has IDDocumento and no IDBolla, that check finds no row and its
        ' sp_rename is skipped, while the other three renames still run. sp_rename takes the
        ' 'Table.Column' form plus the 'COLUMN' object type, and the new name is given without the
        ' table prefix.
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " +
                             "WHERE TABLE_NAME = 'Bolle_Dettagli' AND COLUMN_NAME = 'IDBolla') " +
                             "EXEC sp_rename 'Bolle_Dettagli.IDBolla', 'IDDocumento', 'COLUMN' " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " +
                             "WHERE TABLE_NAME = 'FattImmAcc_Dettaglio' AND COLUMN_NAME = 'IDFattura') " +
                             "EXEC sp_rename 'FattImmAcc_Dettaglio.IDFattura', 'IDDocumento', 'COLUMN' " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " +
                             "WHERE TABLE_NAME = 'Ordini_Dettagli' AND COLUMN_NAME = 'IDOrdine') " +
                             "EXEC sp_rename 'Ordini_Dettagli.IDOrdine', 'IDDocumento', 'COLUMN' " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " +
                             "WHERE TABLE_NAME = 'Preventivi_Dettagli' AND COLUMN_NAME = 'IDPreventivo') " +
                             "EXEC sp_rename 'Preventivi_Dettagli.IDPreventivo', 'IDDocumento', 'COLUMN' "
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        ' The statement changes the schema and returns no rows, so the reader is never read.
        ' Closing the connection on the next line also closes that reader. If SQL Server rejects
        ' the batch, ExecuteReader throws SqlException and the Finally block still runs Close.
        cmd.ExecuteReader()
        Finally
        Connessione.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Brings the ARTICOLI table to the new layout. It adds two columns if they are missing and
    ''' removes ArtConSerialeLotto if it is present. Later views such as Vista_StatisticaArticoli,
    ''' VistaArticoliLotti and VistaSelArticoli name PrezzoFornitoreIvato and IDTipologiaArticolo,
    ''' so this method has to run before them.
    ''' </summary>
    Sub AddColonneInARTICOLI()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        ' The ADD clauses give no default value, so existing article rows get NULL in
        ' PrezzoFornitoreIvato and IDTipologiaArticolo. DROP COLUMN removes ArtConSerialeLotto
        ' together with its value in every row. No later statement in this batch reads the new
        ' columns, so they can be added and dropped within the same batch.
        Dim sSql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'PrezzoFornitoreIvato') ALTER TABLE ARTICOLI ADD PrezzoFornitoreIvato money " +
                             "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'IDTipologiaArticolo') ALTER TABLE ARTICOLI ADD IDTipologiaArticolo [int] " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'ArtConSerialeLotto') ALTER TABLE ARTICOLI DROP COLUMN ArtConSerialeLotto;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Adds the lot, serial, expiry, type and VAT-inclusive amount columns to
    ''' MovimentazioneArticoli. Each ADD is guarded, so a column that already exists is left
    ''' untouched. The lot, serial and statistics views created later read SerialeLotto, Scadenza
    ''' and ImpTotVendutoIvato, so this method must run first, because CREATE VIEW fails on a column
    ''' name that does not exist.
    ''' </summary>
    Sub AddColonneInTABMovimentazioneArticoli()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        ' Existing movement rows get NULL in all seven new columns. In the views built later, a
        ' NULL SerialeLotto matters: VistaArticoliLotti filters those rows out, while
        ' VistaArticoliConSeriali groups them together into a single row.
        Dim sSql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'SerialeLotto') ALTER TABLE MovimentazioneArticoli ADD SerialeLotto [nvarchar](50) " +
                             "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'Scadenza') ALTER TABLE MovimentazioneArticoli ADD Scadenza [smalldatetime] " +
                             "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'IDTipologiaArticolo') ALTER TABLE MovimentazioneArticoli ADD IDTipologiaArticolo [int] " +
                             "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'PrzUnitarioIvato') ALTER TABLE MovimentazioneArticoli ADD PrzUnitarioIvato [money] " +
                             "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'PrzAcqIvato') ALTER TABLE MovimentazioneArticoli ADD PrzAcqIvato [money] " +
                             "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'ImpTotVendutoIvato') ALTER TABLE MovimentazioneArticoli ADD ImpTotVendutoIvato [money] " +
                             "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'ImportoTotIvato') ALTER TABLE MovimentazioneArticoli ADD ImportoTotIvato [money];"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Removes the TAB_SerialiLotti table together with all of its rows. Per-lot data is instead
    ''' read from MovimentazioneArticoli.SerialeLotto through the views, and the
    ''' ARTICOLI_LOTTIESERIALI table is created further down.
    ''' </summary>
    Sub EliminaTabella_TABSerialiLotti()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        ' A table that exists has at least one row in INFORMATION_SCHEMA.COLUMNS, so this check
        ' serves as an existence test. When the table is absent, DROP TABLE is skipped and no
        ' error is raised.
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_SerialiLotti') DROP TABLE TAB_SerialiLotti;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Drops the VistaArchivioDDT view if it exists. Views are also listed in
    ''' INFORMATION_SCHEMA.COLUMNS, so the same column-table check that is used for tables finds
    ''' them too.
    ''' </summary>
    Sub Elimina_VistaArchivioDDT()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        ' The second IF repeats the same check. After the first DROP has run, that check finds no
        ' row, so the second statement does nothing and raises no error. Both statements run in
        ' one batch on a single command.
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioDDT') DROP VIEW VistaArchivioDDT " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioDDT') DROP VIEW VistaArchivioDDT;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Drops the VistaArchivioFattAcc view if present. It uses the same pair of guarded statements
    ''' as Elimina_VistaArchivioDDT, so it is a no-op when the view is already gone.
    ''' </summary>
    Sub Elimina_VistaArchivioFattAcc()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioFattAcc') DROP VIEW VistaArchivioFattAcc " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioFattAcc') DROP VIEW VistaArchivioFattAcc;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub
    ''' <summary>
    ''' Drops the VistaArchivioOrdini view if it exists. The repeated guarded DROP finds nothing the
    ''' second time, so calling this method again is harmless.
    ''' </summary>
    Sub Elimina_VistaArchivioOrdini()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioOrdini') DROP VIEW VistaArchivioOrdini " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioOrdini') DROP VIEW VistaArchivioOrdini;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub
    ''' <summary>
    ''' Drops the VistaArchivioOrdiniAlFornitore view if present. Like the other Elimina_ methods,
    ''' it opens its own connection and closes it again after a single batch.
    ''' </summary>
    Sub Elimina_VistaArchivioOrdiniAlFornitore()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioOrdiniAlFornitore') DROP VIEW VistaArchivioOrdiniAlFornitore " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioOrdiniAlFornitore') DROP VIEW VistaArchivioOrdiniAlFornitore;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub
    ''' <summary>
    ''' Drops the VistaArchivioPrev view if it exists, using the same guarded pair of DROP
    ''' statements as the other archive views.
    ''' </summary>
    Sub Elimina_VistaArchivioPrev()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioPrev') DROP VIEW VistaArchivioPrev " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioPrev') DROP VIEW VistaArchivioPrev;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub
    ''' <summary>
    ''' Drops the VistaArchivioVenditaBanco view if present. This method is idempotent, so it can
    ''' run on a database where the view was never created.
    ''' </summary>
    Sub Elimina_VistaArchivioVenditaBanco()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioVenditaBanco') DROP VIEW VistaArchivioVenditaBanco " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArchivioVenditaBanco') DROP VIEW VistaArchivioVenditaBanco;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Drops the VistaFattCarico view if it exists. Nothing is recreated in its place in this
    ''' method.
    ''' </summary>
    Sub Elimina_VistaFattCarico()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaFattCarico') DROP VIEW VistaFattCarico " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaFattCarico') DROP VIEW VistaFattCarico;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Unlike the other Elimina_ methods, this one drops two different views in one batch, each
    ''' under its own existence check. Either view can be missing without affecting the drop of the
    ''' other.
    ''' </summary>
    Sub Elimina_Vista_StatCatArt()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        ' The object names inside the checks must match the names in the DROP statements exactly.
        ' A missing view simply makes its IF false.
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_StatCatArtClientei_Forn') DROP VIEW Vista_StatCatArtClientei_Forn " +
                             "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_StatCatArtxCLiente') DROP VIEW Vista_StatCatArtxCLiente;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub


    ''' <summary>
    ''' Drops the ArticoliconListino view if present. VistaSelArticoliConListino, created further
    ''' down, joins ARTICOLI to TabListiniPrezzi in its place.
    ''' </summary>
    Sub EliminaVistaArticoliconListino()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ArticoliconListino') DROP VIEW ArticoliconListino ;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Replaces the VistaDocumentiCliente view with a union of the customer-side document headers
    ''' from five tables. The drop and the create are sent as two separate commands because SQL
    ''' Server requires CREATE VIEW to be the only statement in its batch.
    ''' </summary>
    Sub Agg_VistaDocumentiCliente()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaDocumentiCliente') DROP VIEW VistaDocumentiCliente;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()

        ' A SqlConnection can be opened again after Close, so the same object is reused for the
        ' second batch. The DROP above has already been committed at this point, so if CREATE VIEW
        ' fails, the database is left without this view.
        Connessione.Open()
        ' UNION matches columns by position, and the view takes its column names from the first
        ' SELECT. For example, a row from Bolle exposes its IDBolla value under IDFattura. UNION
        ' also removes duplicates, so two identical rows from different tables collapse into one
        ' row. All five tables must have these ten columns in this order with compatible types.
        Dim sSql1 As String = "CREATE VIEW VistaDocumentiCliente AS " +
                        "SELECT IDFattura, Numerazione, IDAnagrafica, DataDocumento, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM FattImmAcc " +
                        "UNION SELECT IDBolla, Numerazione, IDAnagrafica, DataDocumento, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM Bolle " +
                        "UNION SELECT IDPreventivo, Numerazione, IDAnagrafica, DataDocumento, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM Preventivi " +
                        "UNION SELECT IDFattura, Numerazione, IDAnagrafica, DataDocumento, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM VenditaAlBanco " +
                        "UNION SELECT IDOrdine, Numerazione, IDAnagrafica, DataDocumento, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM  Ordini"
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Replaces the VistaDocumentiFornitore view with a union of supplier documents from three
    ''' tables. It uses the same pattern as Agg_VistaDocumentiCliente: a guarded drop, then a
    ''' separate CREATE VIEW batch.
    ''' </summary>
    Sub Agg_VistaDocumentiFornitore()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaDocumentiFornitore') DROP VIEW VistaDocumentiFornitore;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()

        Connessione.Open()
        ' The column names come from FattCaricoMagazzino's SELECT. As a result,
        ' TabRegFatturaPagamenti's IDRegFatt and NumFattura appear as IDFattura and NumRegFattura,
        ' and OrdiniAlFornitore's DataDocumento appears as DataFattura. The second SELECT's
        ' TotaleIva column matches the other tables' TotaleIVA column because the default SQL
        ' Server collation is case-insensitive.
        Dim sSql1 As String = "CREATE VIEW VistaDocumentiFornitore AS " +
                        "SELECT IDFattura, NumRegFattura, IDFornitore, DataFattura, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM FattCaricoMagazzino " +
                        "UNION SELECT IDRegFatt, NumFattura, IDFornitore, DataFattura, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIva, TotaleIvato FROM TabRegFatturaPagamenti " +
                        "UNION SELECT IDOrdineAcq, Numerazione, IDFornitore, DataDocumento, AnnoDocumento, DescrizioneDoc, " +
                        "TipoDocumento, TotaleImponibile, TotaleIVA, TotaleIvato FROM OrdiniAlFornitore "
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()

    End Sub

    ''' <summary>
    ''' Recreates Vista_RiepilogoSaldoClienti as a single-table projection of FattImmAcc showing
    ''' totals, the amount settled, the residual balance and the payment flag. With no UNION there
    ''' is no renaming or removal of duplicates. Every row of FattImmAcc appears once.
    ''' </summary>
    Sub Agg_Vista_RiepilogoSaldoClienti()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_RiepilogoSaldoClienti') DROP VIEW Vista_RiepilogoSaldoClienti;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()

        Connessione.Open()
        ' Each named column, including SocietàCL with its accented letter, must exist in
        ' FattImmAcc when this view is created. CREATE VIEW checks the column names at that moment
        ' and throws SqlException if any is missing.
        Dim sSql1 As String = "CREATE VIEW Vista_RiepilogoSaldoClienti AS " +
                        "SELECT IDFattura, IDAnagrafica, SocietàCL, DescrizioneDoc, NumeroDocumento, Numerazione, " +
                        "DataDocumento, TipoDocumento, TotaleIvato, TotaleSaldato, TotaleSaldoResiduo, " +
                        "Pagato, NettoAPagare " +
                        "FROM FattImmAcc"
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Recreates Vista_RiepilogoSaldoFornitore from two supplier tables, so that supplier balances
    ''' can be read as one set of rows.
    ''' </summary>
    Sub Agg_Vista_RiepilogoSaldoFornitore()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_RiepilogoSaldoFornitore') DROP VIEW Vista_RiepilogoSaldoFornitore;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()

        Connessione.Open()
        ' The columns are matched by position, so TabRegFatturaPagamenti's NettoAPagare fills the
        ' TotaleIvato column. For example, a registered invoice with NettoAPagare 500 shows
        ' TotaleIvato 500 in this view. Its IDRegFatt and NumFattura appear under IDFattura and
        ' NumRegFattura.
        Dim sSql1 As String = "CREATE VIEW Vista_RiepilogoSaldoFornitore AS " +
                        "SELECT IDFattura, NumRegFattura, DataFattura, TipoDocumento, TotaleIvato, IDFornitore, DescrizioneDoc, " +
                        "SocietàF, TotaleSaldato, TotaleSaldoResiduo, Pagato FROM FattCaricoMagazzino " +
                        "UNION SELECT IDRegFatt, NumFattura, DataFattura, TipoDocumento, NettoAPagare, IDFornitore, " +
                        "DescrizioneDoc, SocietàF, TotaleSaldato, TotaleSaldoResiduo, Pagato " +
                        "FROM TabRegFatturaPagamenti"
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Recreates the per-article movement statistics view. It reads PrezzoFornitoreIvato and
    ''' ImpTotVendutoIvato, so AddColonneInARTICOLI and AddColonneInTABMovimentazioneArticoli must
    ''' have run first.
    ''' </summary>
    Sub Crea_Vista_StatisticaArticoli()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_StatisticaArticoli') DROP VIEW Vista_StatisticaArticoli;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()

        Connessione.Open()
        ' The INNER JOIN leaves out articles with no movements. The sums are grouped by article
        ' together with warehouse, party and operation date, so totals only add up within one day.
        ' For example, two movements of the same article, warehouse, customer and date with
        ' Caricato 5 and 3 give a single row with Caricato 8. The same movements on different
        ' dates give two rows.
        Dim sSql1 As String = "CREATE VIEW Vista_StatisticaArticoli AS " +
                        "SELECT  ARTICOLI.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, " +
                        "ARTICOLI.UM, ARTICOLI.PrezzoFornitore, ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.QtàDisponibile, " +
                        "SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, " +
                        "ARTICOLI.IDcategorie, MovimentazioneArticoli.IDMagazzino, SUM(MovimentazioneArticoli.ImportoTotVenduto) AS ImportoTotVenduto, " +
                        "SUM(MovimentazioneArticoli.ImpTotVendutoIvato) AS ImpTotVendutoIvato, MovimentazioneArticoli.IDAnagrafica, MovimentazioneArticoli.DataOperazione " +
                        "FROM ARTICOLI INNER JOIN MovimentazioneArticoli ON ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " +
                        "GROUP BY ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.PrezzoFornitore, " +
                        "ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.Barcode, ARTICOLI.QtàDisponibile, ARTICOLI.IDcategorie, MovimentazioneArticoli.IDMagazzino, " +
                        "MovimentazioneArticoli.IDAnagrafica, MovimentazioneArticoli.DataOperazione"
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Recreates VistaArticoliLotti, which shows the net quantity per article and SerialeLotto for
    ''' articles whose IDTipologiaArticolo equals 2. It depends on the SerialeLotto, Scadenza and
    ''' IDTipologiaArticolo columns added earlier.
    ''' </summary>
    Sub Crea_VistaArticoliLotti()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArticoliLotti') DROP VIEW VistaArticoliLotti;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()

        Connessione.Open()
        ' Giacenza is the sum of Caricato minus Scaricato for each lot. For example, loads of 10
        ' and 2 and an unload of 4 give 8. The HAVING clause drops lots that net to 0 and lots
        ' with a NULL SerialeLotto, which it may test because that column is in the GROUP BY. MIN
        ' picks the earliest Scadenza and the lowest movement id in each group. A row where either
        ' quantity is NULL adds nothing to the sum.
        Dim sSql1 As String = "CREATE VIEW VistaArticoliLotti AS " +
                            "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.IDcategorie, MovimentazioneArticoli.categoria, ARTICOLI.UM, MovimentazioneArticoli.SerialeLotto, " +
                            "SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) AS Giacenza, MIN(MovimentazioneArticoli.Scadenza) AS Scadenza, MIN(MovimentazioneArticoli.IDMovArticoli) AS IDMovArticoli " +
                            "FROM MovimentazioneArticoli INNER JOIN  ARTICOLI ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo " +
                            "WHERE (ARTICOLI.IDTipologiaArticolo = 2) " +
                            "GROUP BY ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.IDcategorie, ARTICOLI.UM, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.categoria, ARTICOLI.IDArticolo " +
                            "HAVING (SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) <> 0) AND (MovimentazioneArticoli.SerialeLotto IS NOT NULL) "
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Recreates VistaArticoliConSeriali, which works like VistaArticoliLotti but selects articles
    ''' whose IDTipologiaArticolo equals 3. It has no expiry or movement id columns.
    ''' </summary>
    Sub Crea_VistaArticoliConSeriali()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaArticoliConSeriali') DROP VIEW VistaArticoliConSeriali;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()

        Connessione.Open()
        ' There is no SerialeLotto IS NOT NULL test here, so movements without a serial are
        ' grouped into one row with a NULL SerialeLotto. That row is kept if its net quantity is
        ' not zero. As in the lot view, a serial whose loads and unloads cancel out, such as 1
        ' loaded and 1 unloaded, disappears from the view.
        Dim sSql1 As String = "CREATE VIEW VistaArticoliConSeriali AS " +
                            "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.IDcategorie, " +
                            "MovimentazioneArticoli.categoria, ARTICOLI.UM, MovimentazioneArticoli.SerialeLotto, " +
                            "SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) AS Giacenza " +
                            "FROM MovimentazioneArticoli INNER JOIN ARTICOLI ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo " +
                            "WHERE (ARTICOLI.IDTipologiaArticolo = 3)" +
                            "GROUP BY ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.IDcategorie, ARTICOLI.UM, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.categoria, ARTICOLI.IDArticolo " +
                            "HAVING (SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) <> 0)"

        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Recreates VistaSelArticoli, which adds the category name and supplier company to every
    ''' article row. It reads ARTICOLI.IDTipologiaArticolo, so it depends on AddColonneInARTICOLI
    ''' having run.
    ''' </summary>
    Sub Crea_VistaSelArticoli()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaSelArticoli') DROP VIEW VistaSelArticoli;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
        Connessione.Open()
        ' The LEFT OUTER JOINs keep every article, so an article with no category or supplier
        ' still appears, with NULL categoria or SocietàF. The view has one row per article as long
        ' as IDcategorie and IDFornitore each match at most one row.
        Dim sSql1 As String = "CREATE VIEW VistaSelArticoli AS " +
                            "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.IDcategorie, CATEGORIE.categoria, ARTICOLI.Descrizione, " +
                            "ARTICOLI.UM, ARTICOLI.PrezzoFornitore, ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.IDCodiceIva, ARTICOLI.IDFornitore, " +
                            "FORNITORI.SocietàF, ARTICOLI.Barcode, ARTICOLI.Assemblato, ARTICOLI.selezionato, " +
                            "ARTICOLI.QtàMinima, ARTICOLI.QtàDisponibile, ARTICOLI.CostoMedio, ARTICOLI.CodiceArtSostituito, ARTICOLI.IDTipologiaArticolo " +
                            " FROM ARTICOLI LEFT OUTER JOIN CATEGORIE ON ARTICOLI.IDcategorie = CATEGORIE.IDcategorie LEFT OUTER JOIN " +
                            "FORNITORI ON ARTICOLI.IDFornitore = FORNITORI.IDFornitore;"
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Recreates VistaSelArticoliConListino, which pairs each article with its price-list prices.
    ''' </summary>
    Sub Crea_VistaSelArticoliConListino()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        Dim sSql As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'VistaSelArticoliConListino') DROP VIEW VistaSelArticoliConListino;"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
        Connessione.Open()
        ' The LEFT OUTER JOIN gives one row per article for each TabListiniPrezzi row. An article
        ' priced in three lists appears three times, once per IDListino. An article with no prices
        ' appears once, with NULL PrezzoListino, PrezzoListinoIvato and IDListino.
        Dim sSql1 As String = "CREATE VIEW VistaSelArticoliConListino AS " +
                            "SELECT ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.IDcategorie, ARTICOLI.Descrizione, ARTICOLI.UM, " +
                            "ARTICOLI.IDCodiceIva, ARTICOLI.IDFornitore, ARTICOLI.PrezzoFornitore, ARTICOLI.PrezzoFornitoreIvato, ARTICOLI.CostoMedio, ARTICOLI.Barcode, " +
                            "ARTICOLI.selezionato, ARTICOLI.IDTipologiaArticolo , ARTICOLI.CodiceArtSostituito, TabListiniPrezzi.Prezzo AS PrezzoListino, " +
                            "TabListiniPrezzi.PrezzoIvato AS PrezzoListinoIvato, TabListiniPrezzi.IDListino, ARTICOLI.QtàMinima, ARTICOLI.QtàDisponibile " +
                            "FROM ARTICOLI LEFT OUTER JOIN " +
                            "TabListiniPrezzi ON ARTICOLI.IDArticolo = TabListiniPrezzi.IDArticolo;"
        Dim cmd1 As SqlCommand
        cmd1 = New SqlCommand(sSql1, Connessione)
        cmd1.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Creates the ARTICOLI_REPARTI department table only if no table of that name has columns yet.
    ''' An existing table is never altered, so changes to its definition here do not reach databases
    ''' that already have it.
    ''' </summary>
    Sub Crea_TabArticoliReparti()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        ' IDENTITY(1,1) numbers rows 1, 2, 3 and so on, and the clustered primary key on ID stores
        ' rows in that order. Aliquota keeps two decimals, so a value of 22 is stored as 22.00.
        ' NumReparto has no uniqueness constraint, so duplicate department numbers are accepted.
        Dim sSql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_REPARTI') " +
                             "CREATE TABLE ARTICOLI_REPARTI ( " +
                             "[ID] [int] IDENTITY(1,1) NOT NULL, " +
                             "[NumReparto] [int] NULL, " +
                             "[Descrizione] [nvarchar](50) NULL, " +
                             "[IDCodiceIva] [int] NULL, " +
                             "[Aliquota] [decimal](18, 2) NULL, " +
                             "CONSTRAINT [PK_ARTICOLI_REPARTI] PRIMARY KEY CLUSTERED " +
                             "([ID] ASC )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, " +
                             "IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) " +
                             "ON [PRIMARY] ) ON [PRIMARY]"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Creates ARTICOLI_LOTTIESERIALI only if it does not exist yet. The table holds one row per
    ''' article and lot or serial, with expiry and quantity. It is created empty, and this method
    ''' copies no data into it.
    ''' </summary>
    Sub CreaTabellaARTICOLI_LOTTIESERIALI()
        Dim Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Connessione.Open()
        ' IDArticolo is NOT NULL, but no foreign key ties it to ARTICOLI, so the database does not
        ' check that the article exists. Giacenza is a real column, a floating-point type, so
        ' quantities are stored approximately. Scadenza is datetime, which can hold any
        ' smalldatetime value from MovimentazioneArticoli.
        Dim sSql As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_LOTTIESERIALI') " +
                             "CREATE TABLE ARTICOLI_LOTTIESERIALI ( " +
                             "[ID] [int] IDENTITY(1,1) NOT NULL, " +
                             "[IDArticolo] [int] NOT NULL, " +
                             "[SerialeLotto] [nvarchar](50) NULL, " +
                             "[Scadenza] [datetime] NULL, " +
                             "[Giacenza] [real] NULL, " +
                             "CONSTRAINT [PK_ARTICOLI_LOTTIESERIALI] PRIMARY KEY CLUSTERED " +
                             "([ID] ASC )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, " +
                             "IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) " +
                             "ON [PRIMARY] ) ON [PRIMARY]"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSql, Connessione)
        cmd.ExecuteReader()
        Connessione.Close()
    End Sub

End Class
