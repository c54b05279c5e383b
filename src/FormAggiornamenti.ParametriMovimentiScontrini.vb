Imports System.Data.SqlClient

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds every missing settings column to TAB_PARAMETRI in a single batch. In T-SQL each IF
    ''' governs only the one statement that follows it, so each pair is independent. On a database
    ''' that already has NotaStampaPieDiPagFatt but lacks IDNumPredefOrdV, the first IF is false and
    ''' skips only its own ALTER, the batch goes on, and only IDNumPredefOrdV is created. Running
    ''' the method again changes nothing. The new nvarchar(MAX), int and bit columns are nullable,
    ''' so existing rows hold NULL in them until something such as AggiornaDatiInTabParametri fills
    ''' them.
    ''' </summary>
    Public Sub AddColonne_InTABPARAMETRI()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        ' The trailing space at the end of each fragment keeps the concatenated statements apart.
        ' Without it, a column type such as nvarchar(MAX) would run straight into the next IF
        ' keyword.
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagFatt') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagFatt nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenFatt') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenFatt nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagFattProf') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagFattProf nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenFattProf') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenFattProf nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagDDT') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagDDT nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenDDT') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenDDT nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagPrev') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagPrev nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenPrev') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenPrev nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagNC') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagNC nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenNC') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenNC nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagOrdineVen') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagOrdineVen nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagOrdineVen') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagOrdineVen nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagOrdineVen') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagOrdineVen nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenOrdineVen') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenOrdineVen nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagOrdineAcq') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagOrdineAcq nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenOrdineAcq') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenOrdineAcq nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaPieDiPagVB') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaPieDiPagVB nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'NotaStampaNotaGenVB') " &
                "ALTER TABLE TAB_PARAMETRI ADD NotaStampaNotaGenVB nvarchar(MAX) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IDNumPredefOrdV') " &
                "ALTER TABLE TAB_PARAMETRI ADD IDNumPredefOrdV int " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IDNumPredefOrdAcq') " &
                "ALTER TABLE TAB_PARAMETRI ADD IDNumPredefOrdAcq int " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'MovimentaArticoloQtaZero') " &
                "ALTER TABLE TAB_PARAMETRI ADD MovimentaArticoloQtaZero bit " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'IntestStampaPreventivoVendita') " &
                "ALTER TABLE TAB_PARAMETRI ADD IntestStampaPreventivoVendita nvarchar(50) " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                "WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'InFattcaricoInsPrzDaUltimaFatt') " &
                "ALTER TABLE TAB_PARAMETRI ADD InFattcaricoInsPrzDaUltimaFatt bit "
        ' ExecuteReader sends the whole batch in one round trip. A SqlException from any statement
        ' propagates to the caller. Columns added by statements that already ran stay in place,
        ' because the batch is not wrapped in a transaction.
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Sets NotaStampaPieDiPagFatt to an empty string on every row of TAB_PARAMETRI, because there
    ''' is no WHERE clause. This replaces both the NULLs left by the column add and any note text
    ''' already saved there. AddColonne_InTABPARAMETRI must have run first, or SQL Server rejects
    ''' the unknown column.
    ''' </summary>
    Public Sub AggiornaDatiInTabParametri()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "UPDATE TAB_PARAMETRI SET NotaStampaPieDiPagFatt = '' "
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Returns the number of rows in AZIENDA. Convert.ToInt32 turns the boxed COUNT(*) result into
    ''' an Integer, and an empty table gives 0. The Using block disposes the connection even if the
    ''' query throws.
    ''' </summary>
    Public Function ContaAziendeRegInTabPrincipale() As Integer
        Dim sql As String = " SELECT COUNT(*) FROM AZIENDA"
        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cmm As New SqlCommand(sql, cn)
            cn.Open()
            Dim Contatore As Integer = Convert.ToInt32(cmm.ExecuteScalar)
            cn.Close()
            Return Contatore
        End Using
    End Function

    ''' <summary>
    ''' Stamps every article with one company ID, and only when AZIENDA holds zero or one rows. With
    ''' a count of 1, all ARTICOLI rows receive that company's ID. With a count of 3, the method
    ''' does nothing and the articles keep whatever IDAzienda they had.
    ''' </summary>
    Public Sub AggiornaIDAziendaInArticoli()
        If ContaAziendeRegInTabPrincipale() <= 1 Then
            Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
            Dim sql1 As String
            cn1.Open()

            ' The ID is stored in the shared field intIDAziendaCorrente, so it is still there for
            ' other code after this method returns, not only for the UPDATE below.
            intIDAziendaCorrente = SQL_PrimoIDAziendaRegistrato()

            ' With no WHERE clause, every ARTICOLI row is overwritten, including rows that already
            ' carry a company ID. The value goes in as a parameter, passed as a string by CStr,
            ' and SQL Server converts it to the column's type on assignment.
            sql1 = "UPDATE ARTICOLI SET IDAzienda = @IDAzienda"
            Dim cmm1 As New SqlCommand(sql1, cn1)
            cmm1.Parameters.AddWithValue("@IDAzienda", CStr(intIDAziendaCorrente))
            Dim dtr1 As SqlDataReader
            dtr1 = cmm1.ExecuteReader
            cn1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Adds the nullable UltimoFornitore nvarchar(300) column to ARTICOLI only when it is absent,
    ''' so repeated runs have no effect. AggiornaColonnaUltimoFornitoreInArticoli needs this column
    ''' to exist before it runs.
    ''' </summary>
    Public Sub AddColonnaUltimoFornitoreInArticoli()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS " &
                        "WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'UltimoFornitore') " &
                        "ALTER TABLE ARTICOLI ADD UltimoFornitore nvarchar(300) "
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Copies each article's supplier name from ANAGRAFICA into UltimoFornitore through a
    ''' correlated subquery keyed on IDAnagraficaFornitore. For example, an article with
    ''' IDAnagraficaFornitore 7 receives the DescrizioneNominativo of ANAGRAFICA row 7. An article
    ''' with a NULL supplier ID, or one that matches no row, gets NULL. If two ANAGRAFICA rows share
    ''' one IDAnagrafica, the subquery returns several values and SQL Server raises an error. The
    ''' copied text is a snapshot: later edits to the supplier's name are not reflected here.
    ''' </summary>
    Public Sub AggiornaColonnaUltimoFornitoreInArticoli()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "UPDATE ARTICOLI SET UltimoFornitore = (SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = ARTICOLI.IDAnagraficaFornitore) "
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Widens Cliente, Agente and Documento in ElencoProvvigioni to nvarchar(300), each only if
    ''' that column exists. A database without the table therefore passes through untouched. If a
    ''' column currently holds a value longer than 300 characters, SQL Server refuses the change and
    ''' the batch raises an error.
    ''' </summary>
    Public Sub Aggiorna_InElencoProvvigioni()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ElencoProvvigioni' AND COLUMN_NAME = 'Cliente') ALTER TABLE ElencoProvvigioni ALTER COLUMN Cliente nvarchar(300) " &
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ElencoProvvigioni' AND COLUMN_NAME = 'Agente') ALTER TABLE ElencoProvvigioni ALTER COLUMN Agente nvarchar(300) " &
                "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ElencoProvvigioni' AND COLUMN_NAME = 'Documento') ALTER TABLE ElencoProvvigioni ALTER COLUMN Documento nvarchar(300) "
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Renames TabellaCodiciCatastali to TabCodiciCatastali only while the old name still appears
    ''' in INFORMATION_SCHEMA.COLUMNS. After the rename, the check is false and later runs do
    ''' nothing. If TabCodiciCatastali already exists as well, sp_rename fails because the new name
    ''' is taken.
    ''' </summary>
    Public Sub AggiornaNomeTabCodiciCatastali()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabellaCodiciCatastali') EXEC sp_rename 'TabellaCodiciCatastali', 'TabCodiciCatastali';"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Adds NumFattFornitore nvarchar(50) to MovimentazioneArticoli if absent. Together with
    ''' DataFattFornitore, this column must exist before
    ''' CopiaINfoFatturaFornitoreInTabMOvimentazione runs.
    ''' </summary>
    Public Sub AddColonnaNumRegFatturaInMovimenti()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'NumFattFornitore') ALTER TABLE MovimentazioneArticoli ADD NumFattFornitore nvarchar(50) "
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Adds the nullable DataFattFornitore datetime column to MovimentazioneArticoli if absent.
    ''' Existing movements start with NULL until the copy from TabDocumenti fills them.
    ''' </summary>
    Public Sub AddColonnaDataFatturaInMovimenti()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli' AND COLUMN_NAME = 'DataFattFornitore') ALTER TABLE MovimentazioneArticoli ADD DataFattFornitore datetime NULL "
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' For every stock movement, copies the supplier invoice date and number from the TabDocumenti
    ''' row with the same IDDocumento. It uses one correlated subquery per column. A movement with
    ''' IDDocumento 15 receives document 15's values. A movement with no IDDocumento, or one whose
    ''' document is missing, gets NULL in both columns, overwriting anything stored there. Both
    ''' columns must exist in MovimentazioneArticoli and in TabDocumenti for the UPDATE to compile.
    ''' </summary>
    Public Sub CopiaINfoFatturaFornitoreInTabMOvimentazione()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'MovimentazioneArticoli') UPDATE MovimentazioneArticoli SET [DataFattFornitore]= (SELECT DataFattFornitore FROM TabDocumenti WHERE IDDocumento = MovimentazioneArticoli.IDDocumento) ,[NumFattFornitore] = (SELECT NumFattFornitore FROM TabDocumenti WHERE IDDocumento = MovimentazioneArticoli.IDDocumento)"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Adds Ora, IDCassa and ScontrinoEmesso to TabDocumenti, each behind its own existence check.
    ''' This gives the combined effect of AddColonnaScontrinoEmessoInTabDocumenti and
    ''' AddColonnaOraEIDCassaInTabDocumenti. Because all three methods use the same types and the
    ''' same guards, any order or repetition of them ends with the same three columns.
    ''' </summary>
    Public Sub AddColOraScontrinoEmessoIDCassaInTabDocumenti()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'Ora') ALTER TABLE TabDocumenti ADD Ora [nvarchar](20) NULL " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'IDCassa') ALTER TABLE TabDocumenti ADD IDCassa [nvarchar](50) NULL " &
                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'ScontrinoEmesso') ALTER TABLE TabDocumenti ADD ScontrinoEmesso bit "

        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Adds only the ScontrinoEmesso bit column. It is nullable, so existing documents hold NULL
    ''' rather than false in it.
    ''' </summary>
    Public Sub AddColonnaScontrinoEmessoInTabDocumenti()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'ScontrinoEmesso') ALTER TABLE TabDocumenti ADD ScontrinoEmesso bit "

        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Adds Ora as nvarchar(20) and IDCassa as nvarchar(50), the same definitions
    ''' AddColOraScontrinoEmessoIDCassaInTabDocumenti uses. The columns come out identical whichever
    ''' method creates them first.
    ''' </summary>
    Public Sub AddColonnaOraEIDCassaInTabDocumenti()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'Ora') ALTER TABLE TabDocumenti ADD Ora [nvarchar](20) NULL " &
            "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'IDCassa') ALTER TABLE TabDocumenti ADD IDCassa [nvarchar](50) NULL;"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Adds the nullable PagamentoFineMese bit column to TabModalitaPagamento, then clears NULLs
    ''' from it. The order matters: the check below reads the column, so it can only run after the
    ''' ALTER has committed.
    ''' </summary>
    Public Sub AddColonnePagamentoFineMese()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabModalitaPagamento' AND COLUMN_NAME = 'PagamentoFineMese') ALTER TABLE TabModalitaPagamento ADD PagamentoFineMese [bit] NULL;"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()

        ' Runs after this method's connection is closed. The check opens connections of its own
        ' for each update it makes.
        VerificaValoreNulloInPagamentoFineMese()
    End Sub

    ''' <summary>
    ''' Walks the payment-method rows from SQL_DSTabModalitaPagamento(Nothing) and looks for a NULL
    ''' in PagamentoFineMese. Finding one sets the column to False on every row of the table, not
    ''' just that row. With rows NULL, True, NULL, the first NULL turns all three to False. If no
    ''' row is NULL, nothing is written. An empty table gives a loop bound of 0 To -1, so the body
    ''' never runs.
    ''' </summary>
    Public Sub VerificaValoreNulloInPagamentoFineMese()
        For i = 0 To SQL_DSTabModalitaPagamento(Nothing).Tables(0).Rows.Count - 1
            If SQL_DSTabModalitaPagamento(Nothing).Tables(0).Rows(i).Item("PagamentoFineMese") Is DBNull.Value Then
                Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
                Dim sql1 As String
                cn1.Open()
                ' SQL Server converts the string 'False' to bit 0 when assigning it to the bit
                ' column.
                sql1 = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabModalitaPagamento' AND COLUMN_NAME = 'PagamentoFineMese')UPDATE TabModalitaPagamento SET [PagamentoFineMese] = 'False';"
                Dim cmm1 As New SqlCommand(sql1, cn1)
                Dim dtr1 As SqlDataReader
                dtr1 = cmm1.ExecuteReader
                cn1.Close()
            End If

        Next
    End Sub

    ''' <summary>
    ''' Sets Ora to the placeholder '---' on every document, since there is no WHERE clause. Any
    ''' time already recorded is overwritten. The Ora column must already have been added.
    ''' </summary>
    Public Sub IMpostaOradEFAULT()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "UPDATE TabDocumenti SET Ora = '---';"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Unconditionally sets PagamentoFineMese to bit 0 (from the string 'False') on every payment
    ''' method. This reaches the same end state as VerificaValoreNulloInPagamentoFineMese does once
    ''' it finds a NULL, but without reading the rows first.
    ''' </summary>
    Public Sub IMpostaPagamentiFineMeseFalse()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        sql1 = "UPDATE TabModalitaPagamento SET PagamentoFineMese = 'False';"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub

    ''' <summary>
    ''' Renames the header table before the detail table. If the first sp_rename raises an error,
    ''' the exception propagates out of this method and the detail rename is never attempted.
    ''' </summary>
    Public Sub AggiornamentiPrecedenti()
        RinominaTabellaVBInTabDocumenti()
        RinominaTabellaVBDettagli()
    End Sub

    ''' <summary>
    ''' Renames VenditaAlBanco to TabDocumenti with no existence check. If VenditaAlBanco is absent,
    ''' sp_rename raises an error. If TabDocumenti already exists, for example because
    ''' Crea_TabDocumenti has run, the new name is taken and the rename fails. For the rename to
    ''' succeed, it must run before Crea_TabDocumenti.
    ''' </summary>
    Public Sub RinominaTabellaVBInTabDocumenti()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        Try
            sql1 = "EXEC sp_rename 'VenditaAlBanco', 'TabDocumenti'"
            Dim cmm1 As New SqlCommand(sql1, cn1)
            Dim dtr1 As SqlDataReader
            dtr1 = cmm1.ExecuteReader
        Finally
            cn1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Renames the detail table to TabDocumenti_Dettaglio. As with the header rename, there is no
    ''' existence check, so a missing source table or an existing target name makes sp_rename raise
    ''' an error to the caller.
    ''' </summary>
    Public Sub RinominaTabellaVBDettagli()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        Try
            sql1 = "EXEC sp_rename 'VenditaAlBAnco_Dettagli', 'TabDocumenti_Dettaglio'"
            Dim cmm1 As New SqlCommand(sql1, cn1)
            Dim dtr1 As SqlDataReader
            dtr1 = cmm1.ExecuteReader
        Finally
            cn1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Creates TabDocumenti only when no table of that name has columns listed. An existing table,
    ''' such as one produced by RinominaTabellaVBInTabDocumenti, is left exactly as it is, and none
    ''' of its missing columns are added here. Ora, IDCassa and ScontrinoEmesso are not part of this
    ''' definition. The Add methods for those columns must therefore run after this one on a freshly
    ''' created table.
    ''' </summary>
    Public Sub Crea_TabDocumenti()


        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        ' IDDocumento is an IDENTITY(1,1) clustered primary key, so SQL Server numbers documents
        ' 1, 2, 3 and so on. Every other column is nullable, so an insert may supply any subset of
        ' them. Totals use money, while discount and withholding percentages use real. The WITH
        ' options spell out the usual index defaults.
        sql1 = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti') CREATE TABLE TabDocumenti ( " &
        "[IDDocumento] [int] IDENTITY(1,1) NOT NULL, " &
        "[TipoDocumento] [int] NULL, " &
        "[IDAnagrafica] [int] NULL, " &
        "[IDTipologiaNominativo] [int] NULL, " &
        "[RagSociale_Nominativo] [nvarchar](300) NULL, " &
        "[IndirizzoCL] [nvarchar](50) NULL, " &
        "[CittàCL] [nvarchar](50) NULL, " &
        "[ProvinciaCL] [nvarchar](10) NULL, " &
        "[CapCL] [nvarchar](10) NULL, " &
        "[Nazione] [nvarchar](50) NULL, " &
        "[PivaCL] [nvarchar](50) NULL, " &
        "[CodiceFiscaleCL] [nvarchar](50) NULL, " &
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
        "[ColliNum] [nchar](10) NULL, " &
        "[Sconto] [real] NULL, " &
        "[TotaleImponibile] [money] NULL, " &
        "[TotaleIVA] [money] NULL, " &
        "[TotaleIvato] [money] NULL, " &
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
        "[NettoAPagare] [real] NULL, " &
        "[TotaleSaldato] [money] NULL, " &
        "[TotaleSaldoResiduo] [money] NULL, " &
        "[Esportato] [bit] NULL, " &
        "[Acconto] [money] NULL, " &
        "[Pagato] [bit] NULL, " &
        "[DescrizioneDoc] [nvarchar](300) NULL, " &
        "[EmessaFattura] [bit] NULL, " &
        "[NumeroIDFattura] [int] NULL, " &
        "[DataFattura] [nvarchar](50) NULL, " &
         " CONSTRAINT [PK_TabDocumenti] PRIMARY KEY CLUSTERED ([IDDocumento] ASC )" &
                    "WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] ) " &
                    "ON [PRIMARY]"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()
    End Sub


    ''' <summary>
    ''' Rebuilds the invoice print view in two commands. CREATE VIEW must be the first statement in
    ''' its batch, so the drop and the create cannot share one command. Between the two commands the
    ''' view does not exist. If the CREATE fails, the view stays dropped.
    ''' </summary>
    Public Sub Agg_Vista_StampaFattura()
        Dim cn1 As New SqlConnection(DB_connessione.GetConnectionString)
        Dim sql1 As String
        cn1.Open()
        ' INFORMATION_SCHEMA.COLUMNS lists the columns of views as well as tables, so this check
        ' finds Vista_StampaFattura when it exists.
        sql1 = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Vista_StampaFattura') DROP VIEW Vista_StampaFattura;"
        Dim cmm1 As New SqlCommand(sql1, cn1)
        Dim dtr1 As SqlDataReader
        dtr1 = cmm1.ExecuteReader
        cn1.Close()

        ' A SqlConnection can be reopened after Close, so the same object carries the second
        ' command.
        cn1.Open()
        ' The INNER JOIN gives one row per invoice line and drops headers that have no detail
        ' rows. The CROSS JOIN then repeats each line once per AZIENDA row. An invoice with 3
        ' lines and 2 company rows yields 6 view rows, while a single company row yields 3.
        ' Readers of the view filter by IDDocumento. FattImmAcc and FattImmAcc_Dettaglio,
        ' including columns such as SocietàCL, must exist when this runs, or CREATE VIEW fails.
        sql1 = "CREATE VIEW Vista_StampaFattura AS SELECT FattImmAcc.Numerazione, AZIENDA.Denominazione, AZIENDA.Fax, AZIENDA.Email, AZIENDA.SitoWeb, AZIENDA.Indirizzo," &
            "AZIENDA.Città, AZIENDA.Provincia, AZIENDA.Cap, AZIENDA.IndirizzoSO, AZIENDA.CittàSO, AZIENDA.ProvinciaSO, AZIENDA.CapSO," &
            "AZIENDA.CodIBAN, AZIENDA.BLOBData, FattImmAcc.AnnoDocumento, FattImmAcc.DataDocumento, FattImmAcc.ModalitàPagamento," &
            "FattImmAcc.SpedizioneMezzo, FattImmAcc.CausaleTrasporto, FattImmAcc.Porto, FattImmAcc.Vettore, FattImmAcc.ColliAspetto, " &
            "FattImmAcc.ColliNum, FattImmAcc.Sconto, FattImmAcc.TotaleImponibile, FattImmAcc.TotaleIVA, FattImmAcc.TotaleIvato, FattImmAcc.Peso," &
            "FattImmAcc.NoteGeneriche, FattImmAcc.TipoDocumento, FattImmAcc_Dettaglio.CodiceArticolo, FattImmAcc_Dettaglio.Descrizione," &
            "FattImmAcc_Dettaglio.UnitàMisura, FattImmAcc_Dettaglio.AliquotaIVA AS AliqIVA, FattImmAcc_Dettaglio.Quantità, FattImmAcc_Dettaglio.Sconto1," &
            "FattImmAcc_Dettaglio.Sconto2, FattImmAcc_Dettaglio.Sconto3, FattImmAcc_Dettaglio.TotaleRiga, AZIENDA.PartitaIVA, AZIENDA.Telefono1," &
            "FattImmAcc_Dettaglio.PrezzoUnitario, FattImmAcc.DataTrasporto, FattImmAcc.DescrizioneSpesa, FattImmAcc.AliqIVASpesa," &
            "FattImmAcc.PrezzoSpesa, FattImmAcc.NotePieDiPagina, FattImmAcc.OraTrasporto, FattImmAcc_Dettaglio.IDDocumento," &
            "FattImmAcc.percRitAcconto, FattImmAcc.RitAcconto, FattImmAcc.NettoAPagare, FattImmAcc.IDAnagrafica, FattImmAcc.IDModPagamento," &
            "FattImmAcc.IDUtente, FattImmAcc.IDAgente, FattImmAcc.IDDestinazione, FattImmAcc.IDSpesaDoc, FattImmAcc.SocietàCL," &
            "FattImmAcc.PivaCL, FattImmAcc.CodiceFiscaleCL, FattImmAcc.IndirizzoCL, FattImmAcc.CapCL, FattImmAcc.CittàCL," &
            "FattImmAcc.ProvinciaCL, FattImmAcc.Nazione, FattImmAcc_Dettaglio.IDCodiceIva, FattImmAcc.percSuImponRitAcc," &
            "FattImmAcc.Denominazione_D2, FattImmAcc.Indirizzo_D2, FattImmAcc.Città_D2, FattImmAcc.Provincia_D2, FattImmAcc.Cap_D2," &
            "FattImmAcc.Nazione_D2, FattImmAcc.Acconto FROM FattImmAcc INNER JOIN FattImmAcc_Dettaglio ON " &
            "FattImmAcc.IDDocumento = FattImmAcc_Dettaglio.IDDocumento CROSS JOIN AZIENDA"

        ' Any error in the view definition surfaces here as a SqlException, after the old view has
        ' already been dropped.
        Try
            Dim cmm2 As New SqlCommand(sql1, cn1)
            Dim dtr2 As SqlDataReader
            dtr2 = cmm2.ExecuteReader
        Finally
            cn1.Close()
        End Try
    End Sub

End Class
