Imports System.Data.SqlClient

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Changes TabDocumenti.ColliNum to nvarchar(10), but only when that column exists. On a
    ''' database without it the call does nothing, and it can be repeated. SQL Server rejects the
    ''' change if a stored value is longer than ten characters. With no Catch block, that error
    ''' reaches the caller.
    ''' </summary>
    Public Sub AggiornaCampi_InTabDocumenti()
        ' Each routine opens its own connection from the shared connection string, runs one batch
        ' and closes it. No routine depends on another's connection, so any order works that
        ' satisfies their schema requirements.
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim SQLstring As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'ColliNum') ALTER TABLE TabDocumenti ALTER COLUMN ColliNum nvarchar(10) "
        Dim cmd As New SqlCommand(SQLstring, cn)
        ' ExecuteReader sends the batch to the server, and the schema change happens here. The
        ' returned reader is never read, because the batch yields no rows that the method uses.
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        ' Setting cn to Nothing only clears this local reference; Close above is what ends the
        ' connection.
        cn = Nothing
    End Sub
    ''' <summary>
    ''' Creates ARTICOLI_POS_VB when it is absent. Its columns hold category and article IDs, a VAT
    ''' code and rate, button text and ID, three bit flags and two real prices. Every column except
    ''' ID is nullable, so a row may fill only the fields it needs.
    ''' </summary>
    Public Sub Crea_TabARTICOLI_POS_VB()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' INFORMATION_SCHEMA.COLUMNS is filtered only by table name, which works as a table-exists
        ' test because a table appears there once it has any column. A second call skips the
        ' CREATE. A table of that name with a different layout is left as it is.
        Dim SQLstring As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_POS_VB') " &
                                  "CREATE TABLE ARTICOLI_POS_VB ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDCategoria] [int] NULL, [IDArticolo] [int] NULL, " &
                                                                "[IDCodIva] [int] NULL, [AliqIva] [real] NULL, [categoria] [nvarchar](50) NULL, [bitCategPos] [bit] NULL, " &
                                                                "[bitArticoloPos] [bit] NULL, [DescrBtn] [nvarchar](50) NULL, [IDPulsante] [int] NULL, " &
                                                                "[bitPrezzoDaListino] [bit] NULL, [prezzo] [real] NULL, [prezzoIvato] [real] NULL, " &
                                 "CONSTRAINT [PK_ARTICOLI_POS_VB] PRIMARY KEY CLUSTERED ([ID] ASC )WITH " &
                                                        "(PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, " &
                                                        "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] ) ON [PRIMARY]"
        ' ID is an IDENTITY(1,1) clustered primary key, so inserts must omit it and the server
        ' numbers rows 1, 2, 3 and so on.
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Creates Tab_SkTrasporto when it is absent. One row holds a whole transport sheet as flat
    ''' text columns: name, address, town, postcode, province, VAT number and phone for four
    ''' parties, plus a compiler name and the loading and unloading places. IDDocumento ties a sheet
    ''' to a document.
    ''' </summary>
    Public Sub Crea_TabSkTrasporto()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' This uses the same table-exists guard as Crea_TabARTICOLI_POS_VB, so an existing table
        ' is never altered here, even if its columns differ.
        Dim SQLstring As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Tab_SkTrasporto') " &
                                  "CREATE TABLE Tab_SkTrasporto ( [IDSkTrasporto] [int] NOT NULL, [IDDocumento] [int] NULL, [StampaSk] [bit] NULL, " &
                                                        "[RagSocVettore] [nvarchar](300) NULL, [IndirizzoVettore] [nvarchar](300) NULL, [ComuneVettore] [nvarchar](300) NULL, " &
                                                        "[CapVettore] [nvarchar](10) NULL, [PrVettore] [nvarchar](10) NULL, [PivaVettore] [nvarchar](30) NULL, [TelVettore] [nvarchar](30) NULL, " &
                                                        "[RagSocCommittente] [nvarchar](300) NULL, [IndirizzoCommittente] [nvarchar](300) NULL, [ComuneCommittente] [nvarchar](300) NULL, " &
                                                        "[CapCommittente] [nvarchar](10) NULL, [PrCommittente] [nvarchar](10) NULL, [PivaCommittente] [nvarchar](30) NULL, [TelCommittente] [nvarchar](30) NULL, " &
                                                        "[RagSocCaricatore] [nvarchar](300) NULL, [IndirizzoCaricatore] [nvarchar](300) NULL, [ComuneCaricatore] [nvarchar](300) NULL, " &
                                                        "[CapCaricatore] [nvarchar](10) NULL, [PrCaricatore] [nvarchar](10) NULL, [PivaCaricatore] [nvarchar](30) NULL, [TelCaricatore] [nvarchar](30) NULL, " &
                                                        "[RagSocProprietario] [nvarchar](300) NULL, [IndirizzoProprietario] [nvarchar](300) NULL, [ComuneProprietario] [nvarchar](300) NULL, " &
                                                        "[CapProprietario] [nvarchar](10) NULL, [PrProprietario] [nvarchar](10) NULL, [PivaProprietario] [nvarchar](30) NULL, [TelProprietario] [nvarchar](30) NULL, " &
                                                        "[NominativoCompilatore] [nvarchar](300) NULL, " &
                                                        "[IndirizzoLuogocarico] [nvarchar](300) NULL, [ComuneLuogoCarico] [nvarchar](300) NULL, " &
                                                        "[CapLuogoCarico] [nvarchar](10) NULL, [PrLuogocarico] [nvarchar](10) NULL, " &
                                                        "[IndirizzoLuogoScarico] [nvarchar](300) NULL, [ComuneLuogoScarico] [nvarchar](300) NULL, " &
                                                        "[CapLuogoScarico] [nvarchar](10) NULL, [PrLuogoScarico] [nvarchar](10) NULL " &
                                  " CONSTRAINT [PK_Tab_SkTrasporto] PRIMARY KEY CLUSTERED ([IDSkTrasporto] ASC )WITH " &
                                                            "(PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, " &
                                                            "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] ) ON [PRIMARY]"
        ' IDSkTrasporto has no IDENTITY, unlike ID in ARTICOLI_POS_VB. Code that inserts must
        ' supply an unused value, or the primary key rejects the row.
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub
    ''' <summary>
    ''' Drops TabVettore with all its rows when it exists. A second call finds nothing and does
    ''' nothing.
    ''' </summary>
    Public Sub EliminaTabella_TabVettore()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' The guard is the same table-name lookup in INFORMATION_SCHEMA.COLUMNS that the create
        ' routines use.
        Dim SQLstring As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore') DROP TABLE TabVettore;"
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Adds each missing address column to TabVettore independently, because each of the seven
    ''' checks tests only its own column. For example, a table that already has Indirizzo and Cap
    ''' gets just the other five. Existing rows get NULL in every added column.
    ''' </summary>
    Public Sub AggiornaTabVettore()

        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' The column check is also true when TabVettore itself is missing. In that case the ALTER
        ' targets a table that does not exist and the server raises an error. The table must
        ' therefore exist when this runs, which rules out calling it after
        ' EliminaTabella_TabVettore.
        Dim SQLstring As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore' AND COLUMN_NAME = 'Indirizzo') " &
                                   "ALTER TABLE TabVettore ADD Indirizzo nvarchar(300) " &
                                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore' AND COLUMN_NAME = 'Citta') " &
                                   "ALTER TABLE TabVettore ADD Citta nvarchar(100) " &
                                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore' AND COLUMN_NAME = 'Cap') " &
                                   "ALTER TABLE TabVettore ADD Cap nvarchar(10) " &
                                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore' AND COLUMN_NAME = 'Provincia') " &
                                   "ALTER TABLE TabVettore ADD Provincia nvarchar(10) " &
                                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore' AND COLUMN_NAME = 'Piva') " &
                                   "ALTER TABLE TabVettore ADD Piva nvarchar(30) " &
                                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore' AND COLUMN_NAME = 'CodiceFiscale') " &
                                   "ALTER TABLE TabVettore ADD CodiceFiscale nvarchar(50) " &
                                  "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabVettore' AND COLUMN_NAME = 'Note') " &
                                   "ALTER TABLE TabVettore ADD Note nvarchar(MAX) "
        ' No transaction wraps the batch, so if one ALTER fails, the columns added before it
        ' remain.
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing

    End Sub

    ''' <summary>
    ''' Copies IDNominativo into IDAnagrafica and then drops IDNominativo. Both steps are guarded by
    ''' the old column existing, so once it is gone the routine changes nothing.
    ''' </summary>
    Public Sub AggiornacampiInTabBanche()
        ' The empty Catch swallows any error, from opening the connection to running the batch.
        ' The caller cannot tell whether the copy and drop happened.
        Try
            Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()

            Dim SQLstring As String

            ' The copy must run before the drop, because the other way round every value would be
            ' lost. IDAnagrafica must already exist, since nothing here creates it. The UPDATE has
            ' no WHERE, so every row's IDAnagrafica is replaced by its IDNominativo, even when
            ' that value is NULL.
            SQLstring = "BEGIN " &
                            "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBanche' AND COLUMN_NAME = 'IDNominativo')" &
                                "UPDATE TabBanche  SET [IDAnagrafica] = [IDNominativo]" &
                        " END" &
                        " ; " &
                        "BEGIN " &
                            "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBanche' AND COLUMN_NAME = 'IDNominativo')" &
                               " ALTER TABLE TabBanche DROP COLUMN IDNominativo; " &
                       " END" &
                        " ; "

            ' Both BEGIN…END blocks run in one batch, in the order written.
            Dim cmd As New SqlClient.SqlCommand(SQLstring, cn)
            Try
                cmd.ExecuteReader()
            Finally
                cn.Close()
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Renames TipoContatto to IDTipoContatto and TipoContattoNominativo to DescrizioneContatto,
    ''' each only while the old name exists. A rerun finds neither and changes nothing. sp_rename
    ''' fails if the new name is already taken, as it would be if a table had both the old and new
    ''' column.
    ''' </summary>
    Public Sub RinominaColonneInTabBanche()

        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' The 'COLUMN' argument makes sp_rename read the first argument as table.column. The
        ' column keeps its data and type; only the name changes.
        Dim SQLstring As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBanche' AND COLUMN_NAME = 'TipoContatto') " &
                                        "EXEC sp_rename 'TabBanche.TipoContatto', 'IDTipoContatto', 'COLUMN'; " &
                                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabBanche' AND COLUMN_NAME = 'TipoContattoNominativo') " &
                                        "EXEC sp_rename 'TabBanche.TipoContattoNominativo', 'DescrizioneContatto', 'COLUMN'; "
        Dim cmd As New SqlClient.SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Applies the same rename pattern to TabDocumenti_Dettaglio: ImpostaRiga becomes TotaleImposta
    ''' and TotaleRiga becomes TotaleImponibile. The two renames are independent, so if only one old
    ''' name remains, only that one is renamed.
    ''' </summary>
    Public Sub RinominaColonneInTabDettagliDocumento()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        ' No new name equals an old name, so the order of the two renames does not change the
        ' result.
        Dim SQLstring As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'ImpostaRiga') " &
                                        "EXEC sp_rename 'TabDocumenti_Dettaglio.ImpostaRiga', 'TotaleImposta', 'COLUMN'; " &
                                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti_Dettaglio' AND COLUMN_NAME = 'TotaleRiga') " &
                                        "EXEC sp_rename 'TabDocumenti_Dettaglio.TotaleRiga', 'TotaleImponibile', 'COLUMN'; "
        Dim cmd As New SqlClient.SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the first registered company's ID into every TabPrimaNotaContabile row. It does this
    ''' only when ContaAziendeRegInTabPrincipale returns 1 or less; with two or more companies,
    ''' nothing is written.
    ''' </summary>
    Public Sub CopiaIDAziendaIntabPrimaNOtaContabile()
        ' With zero companies the branch still runs, so the rows get whatever
        ' SQL_PrimoIDAziendaRegistrato returns in that case.
        If ContaAziendeRegInTabPrincipale() <= 1 Then
            Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
            Try
            ' intIDAziendaCorrente is declared outside this method and is overwritten here. Code
            ' that reads it after this routine sees the first registered company's ID.
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            ' The guard checks only that the table exists, not its IDAzienda column, so
            ' AddColonnaIDAziendaInPrimaNotaContabile must run first or the UPDATE fails. There is
            ' no WHERE. For example, with one company of ID 3, every row gets 3, including rows
            ' that held another ID.
            Dim SQLstring As String = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile') " &
                              "UPDATE TabPrimaNotaContabile SET [IDAzienda]= @IDAzienda"
            Dim cmd As New SqlCommand(SQLstring, cn)
            ' AddWithValue sends the ID as a parameter typed from the .NET value, not as text
            ' pasted into the SQL.
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            cmd.ExecuteReader()
            Finally
                cn.Close()
            End Try
            cn = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Adds a nullable int IDAzienda to ARTICOLI when it is missing. Existing articles get NULL,
    ''' and nothing in this class fills the column.
    ''' </summary>
    Public Sub AddColonnaIDAziendaInARTICOLI()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim SQLstring As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'IDAzienda') " &
                              "ALTER TABLE ARTICOLI ADD IDAzienda int "
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub
    ''' <summary>
    ''' Adds IDAzienda to TabPrimaNota when it is absent. AggiornaIDAziendaInPrimaNotaIva writes
    ''' this column, so this routine has to run before it.
    ''' </summary>
    Public Sub AddColonnaIDAziendaInTabPrimaNota()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim SQLstring As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNota' AND COLUMN_NAME = 'IDAzienda') " &
                              "ALTER TABLE TabPrimaNota ADD IDAzienda int "
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub
    ''' <summary>
    ''' Adds IDAzienda to TabPrimaNotaContabile when it is absent.
    ''' CopiaIDAziendaIntabPrimaNOtaContabile needs this column to exist.
    ''' </summary>
    Public Sub AddColonnaIDAziendaInPrimaNotaContabile()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        Dim SQLstring As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'IDAzienda') " &
                              "ALTER TABLE TabPrimaNotaContabile ADD IDAzienda int "
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub
    ''' <summary>
    ''' Applies the same rule of one company or none to TabPrimaNota. It also overwrites
    ''' intIDAziendaCorrente with the first registered company's ID.
    ''' </summary>
    Public Sub AggiornaIDAziendaInPrimaNotaIva()
        If ContaAziendeRegInTabPrincipale() <= 1 Then
            Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            cn.Open()
            Try
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()
            ' This statement has no existence guard. If TabPrimaNota or its IDAzienda column is
            ' missing, the server raises an error that reaches the caller. With no WHERE, every
            ' row is overwritten.
            Dim SQLstring As String = "UPDATE TabPrimaNota SET IDAzienda = @IDAzienda"
            Dim cmd As New SqlCommand(SQLstring, cn)
            cmd.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
            cmd.ExecuteReader()
            Finally
                cn.Close()
            End Try
            cn = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Drops old settings columns from TAB_PARAMETRI. Each drop has its own existence check, so
    ''' columns already gone are skipped and the routine can be rerun safely.
    ''' </summary>
    Public Sub EliminaColonne_InTabParametri()
        Dim cn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()

        Dim SQLstring As String
        ' visSc1InVB and NumggPreAvvisoScad each appear twice. The first check drops the column
        ' and the later one finds nothing. SQL Server refuses to drop a column that a default or
        ' other constraint still references. With no transaction, drops that ran before such a
        ' failure stay done.
        SQLstring = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListInDDT') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visListInDDT " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListInOrdiniCliente') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visListInOrdiniCliente " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InDDTDaForn') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InDDTDaForn " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InFattCarico') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InFattCarico " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InFattCarico') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InFattCarico " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InDDTDaForn') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InDDTDaForn " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInDDTVendita') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzIvatiInDDTVendita " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visCostoMedioInElencoArt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visCostoMedioInElencoArt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInElencoArt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzAcqInElencoArt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListinoInElencoArt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visListinoInElencoArt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListInFatt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visListInFatt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListInPrev') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visListInPrev " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListInVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visListInVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visListInNC') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visListInNC " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InFatt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InFatt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InDDT') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InDDT " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InPrev') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InPrev " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InOrdCl') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InOrdCl " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InOrdAcq') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InOrdAcq " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc2InNC') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc2InNC " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InFatt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InFatt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InDDT') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InDDT " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InPrev') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InPrev " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InOrdCl') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InOrdCl " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InOrdAcq') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InOrdAcq " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc3InNC') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc3InNC " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInFatt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzAcqInFatt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInDDT') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzAcqInDDT " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInPrev') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzAcqInPrev " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInOrdCl') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzAcqInOrdCl " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzAcqInVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'CodiceSbloccoECR') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN CodiceSbloccoECR " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'VBancoMostraResto') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN VBancoMostraResto " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInFatt') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzIvatiInFatt " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInPrev') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzIvatiInPrev " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInNC') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzIvatiInNC " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzIvatiInVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzIvatiInVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc1InVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc1InVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visPrzAcqInNC') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visPrzAcqInNC " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'PercorsoDocPDF') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN PercorsoDocPDF " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'PercorsoFileECR') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN PercorsoFileECR " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visMovimMagazzinoInVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visMovimMagazzinoInVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSc1InVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSc1InVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'VBancoSkIntero') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN VBancoSkIntero " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visImportoRigaInVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visImportoRigaInVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'bitRegMarcaDitron') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN bitRegMarcaDitron " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'visSelmagazzinoInVB') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN visSelmagazzinoInVB " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AvvisaScadenze') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN AvvisaScadenze " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NumggPreAvvisoScad') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN NumggPreAvvisoScad " &
                    "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NumggPreAvvisoScad') " &
                        "ALTER TABLE TAB_PARAMETRI DROP COLUMN NumggPreAvvisoScad "

        ' The whole list of guarded drops goes to the server as one batch in a single round trip.
        ' Any error reaches the caller, because there is no Catch block here.
        Dim cmd As New SqlCommand(SQLstring, cn)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
        cn = Nothing

    End Sub

End Class
