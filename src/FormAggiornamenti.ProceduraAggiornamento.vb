Imports System.Data.SqlClient

Partial Public Class FormAggiornamenti
    Inherits Form

    ''' <summary>
    ''' Brings the database schema and reference data forward from the version given in
    ''' NUmVersTabella. Two kinds of step run in a fixed order. Blocks gated by "If NUmVersTabella
    ''' &lt;= n" run only for databases at or below that threshold. Everything else runs on every
    ''' call and relies on an existence check, or on statements that can be repeated, so a second
    ''' call changes little. The function returns False only when EseguiUpdaterDatabase fails near
    ''' the end. Any exception not caught by the few Try blocks here leaves the function by
    ''' propagation, and the steps already run stay applied.
    ''' </summary>
    Public Function ProceduraAggiornamento(ByVal NUmVersTabella As Single) As Boolean
        ' ****** LASCIARE QUESTA RIGA XKè INDICA DOVE EFFETTUARE I VARI AGGIORNAMENTI AL DB PER OGNI VERS. DEL SW
        AddCodCentroDiCostoInAnagrafica()
        ' This call and the neighbouring ones, from AddCodCentroDiCostoInAnagrafica through
        ' RinominaColonnain_TabUbicazioneArticolo, have no version gate and run on every call.
        ' Their order is kept as written: the TabUbicazione calls add a column, then drop one,
        ' then rename one, so a later call may depend on the shape an earlier one leaves behind.
        AddCodCentroDiCostoInTabRegFatturaPagamenti_Dettaglio()
        AumentaDimensioneColonnePathFileLogoInAzienda()
        AddcolNomeFileImmagine_InArticoli()
        AumentaDimensioneColonneInAnagrafica()
        Crea_TabPosizioneArticolo()
        Addcol_IDMagazzino_InTabUbicazioneVoci()
        EliminaColonnaIN_TabUbicazioneArticolo()
        RinominaColonnain_TabUbicazioneArticolo()

        ' Each gate compares the stored version with a fixed threshold, so one old database passes
        ' many gates in sequence. For example, a database at 2855 skips this block and the 2854
        ' block, but runs the 2859, 2863, 2912 and later blocks. A database at 2960 skips every
        ' gate up to 2957 and still gets the unconditional steps.
        If NUmVersTabella <= 2853 Then AggiornaImporto_INTabRegFatturaPagamenti_Dettaglio()

        If NUmVersTabella <= 2854 Then

            ' The check's result is used directly as the If condition, so any nonzero value counts
            ' as true. The whole migration is skipped when the column is no longer there, which
            ' also stops it running twice.
            If verificaEsistColonnaInDB("TAB_PARAMETRI", "IntestStampaPreventivoVendita") Then
                ' The old header text is read before anything else touches the column, because the
                ' drop on the last line of this block would otherwise lose it.
                Dim strIntestaz As String = cl.sqlScalar_str("SELECT IntestStampaPreventivoVendita FROM TAB_PARAMETRI")
                _IntestStampePrev()
                ' _IntestStampePrev is called first and _AggIntestStampePrev second. The saved
                ' text is handed over only when Len2 returns nonzero for it, so an empty or
                ' missing header moves nothing and the column is still dropped.
                If Len2(strIntestaz) Then _AggIntestStampePrev(strIntestaz)
                ' The column is dropped only after the value has been copied. On a later call the
                ' existence check above fails and the block does nothing.
                EliminaColonna_IntestStampaPreventivoVendita_InTabParametri()
            End If
        End If

        If NUmVersTabella <= 2859 Then
            ' Both SET expressions read the row's original PrezzoUnitario, because in one SQL
            ' UPDATE every right-hand side sees the values from before the update. That is why
            ' PrzUnitarioIvato repeats the whole discount chain instead of using the new price.
            ' Worked example: price 100 with discounts 10, 5 and 0 gives 90, then 85.5, then 85.5;
            ' with AliqIva 22 the VAT price is 85.5 + 18.81 = 104.31. Rows with all three
            ' discounts at zero are excluded, and their values stay as they are.
            Dim CmdSql As String = " UPDATE [MovimentazioneArticoli] SET [PrezzoUnitario] = (([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) - ((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) * [Sconto2]) / 100)) - (((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) - ((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) * [Sconto2]) / 100)) * [Sconto3]) / 100)   ,[PrzUnitarioIvato] = ((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) - ((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) * [Sconto2]) / 100)) - (((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) - ((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) * [Sconto2]) / 100)) * [Sconto3]) / 100)) + ((((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) - ((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) * [Sconto2]) / 100)) - (((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) - ((([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100)) * [Sconto2]) / 100)) * [Sconto3]) / 100)) * AliqIva) /100)  WHERE sconto1 <> 0 or sconto2 <> 0 or sconto3 <> 0 "
            cl._sql_comando(CmdSql, "")
        End If

        If NUmVersTabella <= 2863 Then
            ' Document type 16 is inserted only when no row with that ID exists. The same check is
            ' repeated later without a version gate, so databases that started above 2863 also
            ' receive it.
            Dim ExistDoc16 As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TipoDocumento WHERE IDTipoDOcumento = '16'", Nothing)
            If ExistDoc16 = 0 Then
                Dim cmSql4 As String = "INSERT INTO [TipoDocumento] ([IDTipoDocumento],[Descrizione],[Cod],[Abilitato])VALUES (16,N'Doc. Reso da Cliente / D.D.T. Ricevuto',N'E',1);"
                cl._sql_comando(cmSql4, "")
            End If

            ' Type 14 gets its new description here. The Reso updates below then mark movements of
            ' type 14 as returns.
            Dim strCmd As String = "UPDATE TipoDocumento SET [Descrizione] = 'Doc. Reso al Fornitore / D.D.T. Emesso' WHERE IDTipoDOcumento = '14'"
            cl._sql_comando(strCmd, "")

            Dim strCmd2 As String = "UPDATE MovimentazioneArticoli SET [Reso] = 'True' WHERE IDTipoDoc = '14'"
            cl._sql_comando(strCmd2, "")

            ' Every movement that is neither type 14 nor type 8 is reset to not-returned. Type 8
            ' rows are left with whatever Reso value they already had.
            Dim strCmd31 As String = "UPDATE MovimentazioneArticoli SET [Reso] = 'False' WHERE IDTipoDoc <> '14' And IDTipoDoc <> '8'"
            cl._sql_comando(strCmd31, "")

            ' This guard tests for 0 explicitly. The backfill sets every existing article to zero,
            ' so the new money column starts out non-NULL; the string '0' is converted implicitly
            ' by SQL Server.
            If verificaEsistColonnaInDB("ARTICOLI", "CostoEffettivo") = 0 Then
                CreaColonnaInDB("ARTICOLI", "CostoEffettivo", "money")
                cl._sql_comando("UPDATE ARTICOLI SET CostoEffettivo = '0' ", "")
            End If

            ' The default weight unit is created as KG on every TAB_PARAMETRI row, but only when
            ' the column is first added. A value the user changes later is never overwritten.
            If verificaEsistColonnaInDB("TAB_PARAMETRI", "UmPesoPredef") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "UmPesoPredef", "nvarchar (10)")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET UmPesoPredef = 'KG' ", "")
            End If
        End If

        ' This is a second block with the same 2863 threshold, so databases that passed the block
        ' above also run this one. It handles the commission categories and column resizing.
        If NUmVersTabella <= 2863 Then
            If verificaEsistColonnaInDB("ANAGRAFICA", "CodCategProvv") = 0 Then
                CreaColonnaInDB("ANAGRAFICA", "CodCategProvv", "nvarchar (50)")
            End If

            ' Every existing contact is switched to category-based commission calculation, but
            ' only at the moment the column is created.
            If verificaEsistColonnaInDB("ANAGRAFICA", "TipoCalcoloProvv") = 0 Then
                CreaColonnaInDB("ANAGRAFICA", "TipoCalcoloProvv", "nvarchar (50)")
                Dim strCmd As String = "UPDATE ANAGRAFICA SET [TipoCalcoloProvv] = 'CategorieProvv'"
                cl._sql_comando(strCmd, "")
            End If

            If verificaEsistTabellaInDB("TabCategoriaProvvigione") = 0 Then
                ' The CREATE TABLE text is passed through the dataset call with an
                ' INFORMATION_SCHEMA table name, the same pattern this method uses for every table
                ' it creates.
                Dim tbSQL As String = "CREATE TABLE TabCategoriaProvvigione ( [IDCategProvv] [int] IDENTITY(1,1) NOT NULL, [CodCategProvv] [nvarchar] (50), [DescrizioneCategProvv] [nvarchar](200) NULL); "
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

                ' The three INSERTs are sent as one batch with no separators, which T-SQL accepts.
                ' On a freshly created identity table they seed codes CP1, CP2 and CP3 with IDs 1
                ' to 3. They run only in the same pass that creates the table, so the codes are
                ' never duplicated.
                Dim cmSqlI As String = "INSERT INTO [TabCategoriaProvvigione] ([CodCategProvv],[DescrizioneCategProvv]) VALUES (N'CP1',N'Provvigione agenti Tipo 1') INSERT INTO [TabCategoriaProvvigione] ([CodCategProvv],[DescrizioneCategProvv]) VALUES (N'CP2',N'Provvigione agenti Tipo 2')INSERT INTO [TabCategoriaProvvigione] ([CodCategProvv],[DescrizioneCategProvv]) VALUES (N'CP3',N'Provvigione agenti Tipo 3')"
                cl._sql_comando(cmSqlI, "")
            End If

            If verificaEsistTabellaInDB("TabCategoriaDettProvvigione") = 0 Then
                Dim tbSQL As String = "CREATE TABLE TabCategoriaDettProvvigione ( [IDDettCateg] [int] IDENTITY(1,1) NOT NULL, [CodCateg] [nvarchar](50) NULL, [CalcoloProvvSu] [nvarchar](100) NULL, [TipoCalcolo] [nvarchar](100) NULL, [CondizioneProvvig] [nvarchar](100) NULL, [ValTotImportoCondiz] [money] NULL, [ValScontoRigaCondiz] [real] NULL, [PercProvvigDaApplicare] [real] NULL, [IDCategoriaArt] [int] NULL, [Abilitato] [bit] NULL) "
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "ImportoProvvigione") = 0 Then
                CreaColonnaInDB("ARTICOLI", "ImportoProvvigione", "money")
            End If

            If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "ImportoProvvFissaArt") = 0 Then
                CreaColonnaInDB("TabDocumenti_Dettaglio", "ImportoProvvFissaArt", "money")
            End If

            ' A table created just above already has Abilitato, so the check finds it there. The
            ' guard matters only for a TabCategoriaDettProvvigione built earlier without that
            ' column.
            If verificaEsistColonnaInDB("TabCategoriaDettProvvigione", "Abilitato") = 0 Then
                CreaColonnaInDB("TabCategoriaDettProvvigione", "Abilitato", "bit")
            End If

            ' Both per-article commission columns are removed from ElencoProvvigioni, and only
            ' when the check reports them present.
            If verificaEsistColonnaInDB("ElencoProvvigioni", "PercProvvigioneAgente") = 1 Then
                EliminaColonnaInDB("ElencoProvvigioni", "PercProvvigioneAgente")
            End If

            If verificaEsistColonnaInDB("ElencoProvvigioni", "TotProvvigioneSuArticolo") = 1 Then
                EliminaColonnaInDB("ElencoProvvigioni", "TotProvvigioneSuArticolo")
            End If

            ' AumentaDimETipoColonna is given the complete target type, so it can change the type
            ' as well as the size. Peso, for example, becomes text of up to 30 characters.
            AumentaDimETipoColonna("TabDocumenti", "Peso", "nvarchar(30)")
            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "UnitàMisura", "nvarchar(30)")
            AumentaDimETipoColonna("TabDocumenti", "NotePieDiPagina", "nvarchar(MAX)")
            AumentaDimETipoColonna("TabDocumenti", "NoteGeneriche", "nvarchar(MAX)")

            ' SELECT_ARTICOLI is dropped whenever it exists, with no data carried over.
            If verificaEsistTabellaInDB("SELECT_ARTICOLI") = 1 Then EliminaTabella("SELECT_ARTICOLI")

            ' This update moves the row described as 'Ricevuta Fiscale' to ID 9 and enables it.
            ' The unconditional update further down disables ID 9 on every call, so after a full
            ' run the type ends up disabled.
            Dim CmdSql1 As String = "UPDATE TipoDocumento SET [IDTipoDocumento] = '9' , [Abilitato] = 'True' WHERE Descrizione = 'Ricevuta Fiscale' "
            cl._sql_comando(CmdSql1, "")
        End If

        ' These widenings to nvarchar(4000) have no version gate and are repeated on every call,
        ' with the same target type each time.
        AumentaDimETipoColonna("ARTICOLI", "Descrizione", "nvarchar(4000)")
        AumentaDimETipoColonna("ARTICOLI_CLIENTE", "Descrizione", "nvarchar(4000)")
        AumentaDimETipoColonna("ARTICOLI_PROD", "DescrizioneProd", "nvarchar(4000)")
        AumentaDimETipoColonna("MovimentazioneArticoli", "Descrizione", "nvarchar(4000)")
        AumentaDimETipoColonna("TabDocumenti_Dettaglio", "Descrizione", "nvarchar(4000)")
        AumentaDimETipoColonna("TabRegFatturaPagamenti_Dettaglio", "Descrizione", "nvarchar(4000)")
        AumentaDimETipoColonna("TabNoteDocumento", "NoteDoc", "nvarchar(4000)")


        ' TabPlanning is created without ColoreAssociato. The guarded block below therefore adds
        ' that column in the same pass, right after the table is created.
        If verificaEsistTabellaInDB("TabPlanning") = 0 Then
            Dim tbSQL As String = "CREATE TABLE TabPlanning ( [IDPlanning] [int] IDENTITY(1,1) NOT NULL, [Data] [datetime] NULL, [OraInizio] [nvarchar](10) NULL, [OraFine] [nvarchar](10) NULL, [IDRisorsa] [int] NULL, [IDAttivitàEvento] [int] NULL, [NomeRisorsa] [nvarchar](300) NULL, [NomeAttivitàEvento] [nvarchar](300) NULL, [DescrAttivitàDaSvolgere] [nvarchar](1000) NULL) "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        ' TabRisorsePlanning is created with both colour columns already in place. The two colour
        ' guards below only add them to tables built before those columns existed.
        If verificaEsistTabellaInDB("TabRisorsePlanning") = 0 Then
            Dim tbSQL As String = "CREATE TABLE TabRisorsePlanning ( [ID] [int] IDENTITY(1,1) NOT NULL, [Tipologia] [nvarchar](50) NULL, [AttivitàLuogo] [nvarchar](500) NULL, [NominativoRisorsa] [nvarchar](300) NULL, [Indirizzo] [nvarchar](300) NULL, [Città] [nvarchar](300) NULL, [Cap] [nvarchar](10) NULL, [Provincia] [nvarchar](10) NULL, [Telefono] [nvarchar](200) NULL, [Email] [nvarchar](300) NULL, [Note] [nvarchar](1000) NULL, [ColoreAssociatoAttività] [nvarchar](50) NULL, [ColoreAssociatoRisorsa] [nvarchar](50) NULL) "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        ' Tab_Orario is dropped on any call that finds it.
        If verificaEsistTabellaInDB("Tab_Orario") = 1 Then
            EliminaTabella("Tab_Orario")
        End If

        ' Every existing account type is made visible when the flag column is first added.
        If verificaEsistColonnaInDB("Tab_TipoConto", "Visibile") = 0 Then
            CreaColonnaInDB("Tab_TipoConto", "Visibile", "bit")
            cl._sql_comando("UPDATE Tab_TipoConto SET Visibile = 'True' ", "")
        End If

        If verificaEsistColonnaInDB("TabPlanning", "ColoreAssociato") = 0 Then
            CreaColonnaInDB("TabPlanning", "ColoreAssociato", "nvarchar (50)")
            cl._sql_comando("UPDATE TabPlanning SET ColoreAssociato = '' ", "")
        End If

        If verificaEsistColonnaInDB("TabRisorsePlanning", "ColoreAssociatoAttività") = 0 Then
            CreaColonnaInDB("TabRisorsePlanning", "ColoreAssociatoAttività", "nvarchar (50)")
            cl._sql_comando("UPDATE TabRisorsePlanning SET ColoreAssociatoAttività = '' ", "")
        End If

        If verificaEsistColonnaInDB("TabRisorsePlanning", "ColoreAssociatoRisorsa") = 0 Then
            CreaColonnaInDB("TabRisorsePlanning", "ColoreAssociatoRisorsa", "nvarchar (50)")
            cl._sql_comando("UPDATE TabRisorsePlanning SET ColoreAssociatoRisorsa = '' ", "")
        End If


        ' When TabDocumenti gains IDBanca, every existing document is given the current company's
        ' default bank. The company is taken from VariabiliGlobali.intIDAziendaCorrente.
        If verificaEsistColonnaInDB("TabDocumenti", "IDBanca") = 0 Then
            CreaColonnaInDB("TabDocumenti", "IDBanca", "int")
            Dim IDBanca As Integer
            Try
                ' If the scalar query throws, for example because the AZIENDA column is missing,
                ' the bank falls back to 0 instead of stopping the upgrade.
                IDBanca = cl._sqlScalar_int("SELECT IDBancaPredef FROM AZIENDA WHERE IDAzienda ='" & VariabiliGlobali.intIDAziendaCorrente & "'", Nothing)
            Catch ex As Exception
                IDBanca = 0
            End Try

            ' There is no WHERE clause, so all documents receive the same bank ID, including 0
            ' when the lookup failed.
            cl._sql_comando("UPDATE TabDocumenti SET IDBanca = '" & IDBanca & "'", "")
        End If

        ' The table that holds first-registration payment instalments, one row per due date with
        ' its amount.
        If verificaEsistTabellaInDB("TabPagamentiPrimaRegistrazione") = 0 Then
            Dim tbSQL As String = "CREATE TABLE TabPagamentiPrimaRegistrazione ( [IDPagamento] [int] IDENTITY(1,1) NOT NULL, [IDDocumento] [int] NULL, [IDModPagamento] [int] NULL, [ModalitàPagamento] [nvarchar](300) NULL, [DataScadenzaRata] [datetime] NULL, [ImportoRata] [money] NULL) "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If


        ' DocEmesso is added with no backfill, so existing documents keep NULL in it.
        If verificaEsistColonnaInDB("TabDocumenti", "DocEmesso") = 0 Then CreaColonnaInDB("TabDocumenti", "DocEmesso", "bit")

        If verificaEsistColonnaInDB("TabDocumenti", "IDMagazzino") = 0 Then
            CreaColonnaInDB("TabDocumenti", "IDMagazzino", "int")
        End If

        If verificaEsistColonnaInDB("UTENTI", "IDMagazzino") = 0 Then
            CreaColonnaInDB("UTENTI", "IDMagazzino", "int")
        End If

        ' These three receipt-printing parameters are each added on their own guard and get no
        ' default value.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "IDNumPredefRF") = 0 Then CreaColonnaInDB("TAB_PARAMETRI", "IDNumPredefRF", "int")
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "NotaStampaPieDiPagRF") = 0 Then CreaColonnaInDB("TAB_PARAMETRI", "NotaStampaPieDiPagRF", "nvarchar(max)")
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "NotaStampaNotaGenRF") = 0 Then CreaColonnaInDB("TAB_PARAMETRI", "NotaStampaNotaGenRF", "nvarchar(max)")

        ' This runs on every call, so document type 9 is always left disabled, whatever the 2863
        ' block set before.
        cl._sql_comando("UPDATE TipoDocumento SET Abilitato = 'False' WHERE IDTipoDocumento = '9'", "")
        ' The guard tests only TipoCalcolo, yet the block adds three columns. If TipoCalcolo
        ' already exists, the other two are not checked here.
        If verificaEsistColonnaInDB("ElencoProvvigioni", "TipoCalcolo") = 0 Then
            CreaColonnaInDB("ElencoProvvigioni", "TipoCalcolo", "nvarchar(50) NULL")
            CreaColonnaInDB("ElencoProvvigioni", "PercProvvSuInteroDoc", "real NULL")
            CreaColonnaInDB("ElencoProvvigioni", "CodCategProvv", "nvarchar(50) NULL")
            cl._sql_comando("UPDATE ElencoProvvigioni SET TipoCalcolo = '' ", "")
            cl._sql_comando("UPDATE ElencoProvvigioni SET CodCategProvv = '' ", "")
            cl._sql_comando("UPDATE ElencoProvvigioni SET PercProvvSuInteroDoc = '0' ", "")
        End If

        ' Existing attachments get IDAnagrafica 0 only where it is NULL, which after a fresh add
        ' is every row.
        If verificaEsistColonnaInDB("TabFileAllegati", "IDAnagrafica") = 0 Then
            CreaColonnaInDB("TabFileAllegati", "IDAnagrafica", "int")
            cl._sql_comando("UPDATE TabFileAllegati SET IDAnagrafica = '0' WHERE IDAnagrafica IS NULL", "")
        End If

        ' Service fee amounts on document lines start at zero and unpaid for all existing lines.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "ImportoCompenso") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "ImportoCompenso", "[money] NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET ImportoCompenso = '0'", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "CompensoServizioSaldato") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "CompensoServizioSaldato", "bit")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET CompensoServizioSaldato = 'False'", "")
        End If

        ' In a single-line If, all the colon-separated statements after Then belong to the
        ' condition. The UPDATE therefore runs only when the column is created, and existing
        ' values are never reset.
        If verificaEsistColonnaInDB("ARTICOLI", "SoggDetrFiscale") = 0 Then CreaColonnaInDB("ARTICOLI", "SoggDetrFiscale", "bit") : cl._sql_comando("UPDATE ARTICOLI SET SoggDetrFiscale = 'False'", "")
        ' Existing articles get ScaricaPrzListinoConDetrFisc set to True, unlike the other two
        ' flags on the neighbouring lines, which start False or zero.
        If verificaEsistColonnaInDB("ARTICOLI", "ScaricaPrzListinoConDetrFisc") = 0 Then CreaColonnaInDB("ARTICOLI", "ScaricaPrzListinoConDetrFisc", "bit") : cl._sql_comando("UPDATE ARTICOLI SET ScaricaPrzListinoConDetrFisc = 'True'", "")
        If verificaEsistColonnaInDB("ARTICOLI", "PercDetrFiscale") = 0 Then CreaColonnaInDB("ARTICOLI", "PercDetrFiscale", "real NULL") : cl._sql_comando("UPDATE ARTICOLI SET PercDetrFiscale = '0'", "")

        ' The vehicle plate is added both to contacts and to the transport sheet. Each starts
        ' empty on its own guard.
        If verificaEsistColonnaInDB("ANAGRAFICA", "TargaVettore") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "TargaVettore", "nvarchar (20)")
            cl._sql_comando("UPDATE ANAGRAFICA SET TargaVettore = '' ", "")
        End If

        If verificaEsistColonnaInDB("Tab_SkTrasporto", "TargaVettore") = 0 Then
            CreaColonnaInDB("Tab_SkTrasporto", "TargaVettore", "nvarchar (20)")
            cl._sql_comando("UPDATE Tab_SkTrasporto SET TargaVettore = '' ", "")
        End If

        ' The description of type 1 is rewritten on every call.
        Dim Descrizione1 As String = "UPDATE TipoDocumento SET [Descrizione] = 'Documento di Trasporto' WHERE IDTipoDOcumento = '1'"
        cl._sql_comando(Descrizione1, "")

        AumentaDimETipoColonna("TabServiziOfferti", "Descrizione", "nvarchar(4000)")

        ' When the colour-by-size table is created, it is filled with every pair of existing size
        ' and colour, all enabled. For example, 3 sizes and 4 colours give 12 rows. The nested
        ' loops below do this with one INSERT per pair.
        If verificaEsistTabellaInDB("TabColoriAbilitatiXTaglie") = 0 Then
            Dim tbSQL As String = "CREATE TABLE TabColoriAbilitatiXTaglie ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDColore] [int] NULL, [IDTaglia] [int] NULL, [Abilitato] [bit] NULL) "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
            ' A separate SqlConnection is opened and closed around each Fill to read the two
            ' source tables into their own DataSets.
            Dim connection As New SqlConnection(DB_connessione.GetConnectionString)

            Dim sqlTaglie As String = "SELECT * FROM TabTaglie"
            Dim dataAdapterTaglie As New SqlDataAdapter(sqlTaglie, connection)
            Dim DataSetTaglie As New DataSet()
            connection.Open()
            dataAdapterTaglie.Fill(DataSetTaglie, "TabTaglie")
            connection.Close()

            Dim sqlColori As String = "SELECT * FROM TabColori"
            Dim dataAdapterColori As New SqlDataAdapter(sqlColori, connection)
            Dim DataSetColori As New DataSet()
            connection.Open()
            dataAdapterColori.Fill(DataSetColori, "TabColori")
            connection.Close()

            Dim Riga As Integer = 0

            ' The outer loop runs over sizes and the inner loop over colours, so the rows are
            ' inserted grouped by size.
            For i As Integer = 0 To DataSetTaglie.Tables(0).Rows.Count - 1

                Dim IDTaglia As Integer = DataSetTaglie.Tables(0).Rows(i)("IDTaglia")

                For J As Integer = 0 To DataSetColori.Tables(0).Rows.Count - 1

                    Dim IDColore As Integer = DataSetColori.Tables(0).Rows(J)("IDColore")

                    Dim Abilitato As Boolean = True

                    ' The Boolean is concatenated as the text True, which SQL Server converts to
                    ' bit 1. The IDs come from integer columns, so the literal contains only
                    ' digits.
                    Dim sqlInsert As String = "INSERT INTO TabColoriAbilitatiXTaglie ([IDColore], [IDTaglia], [Abilitato]) VALUES ('" & IDColore & "','" & IDTaglia & "','" & Abilitato & "');"
                    cl._sql_comando(sqlInsert, "")
                Next

                Riga = Riga + 1

            Next
        End If

        ' Weight on movements gets three decimals and starts at zero. UMPeso, just below, is
        ' filled with the string '0' as well.
        If verificaEsistColonnaInDB("MovimentazioneArticoli", "Peso") = 0 Then
            CreaColonnaInDB("MovimentazioneArticoli", "Peso", "decimal(18, 3)")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET Peso = '0' ", "")
        End If

        If verificaEsistColonnaInDB("MovimentazioneArticoli", "UMPeso") = 0 Then
            CreaColonnaInDB("MovimentazioneArticoli", "UMPeso", "nvarchar (50)")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET UMPeso = '0' ", "")
        End If

        If verificaEsistColonnaInDB("TabPromemoriaConti", "DataAvvisoPromemoria") = 0 Then
            CreaColonnaInDB("TabPromemoriaConti", "DataAvvisoPromemoria", "datetime")
        End If


        ' Name and company text columns across the tables are brought to nvarchar(500) on every
        ' call.
        AumentaDimETipoColonna("ARTICOLI", "UltimoFornitore", "nvarchar(500)")
        AumentaDimETipoColonna("DestinazioneMerce", "SocietàCL2", "nvarchar(500)")
        AumentaDimETipoColonna("MovimentazioneArticoli", "RagSociale_DescNominativo", "nvarchar(500)")
        AumentaDimETipoColonna("TabDocumenti", "RagSociale_Nominativo", "nvarchar(500)")
        AumentaDimETipoColonna("TabPagamenti", "RagSociale_Nominativo", "nvarchar(500)")
        AumentaDimETipoColonna("TabPrimaNotaContabile", "RagSociale_Nominativo", "nvarchar(500)")
        AumentaDimETipoColonna("ANAGRAFICA", "DescrizioneNominativo", "nvarchar(500)")
        AumentaDimETipoColonna("TabPromemoriaConti", "Nominativo", "nvarchar(500)")

        ' The real-to-decimal conversion and the fill of missing colour links run before the date
        ' columns below are converted.
        AggiornaCampiRealInDecimal()
        AggiornaAssociazColoreMancantePerTaglia()
        ' The lot expiry and production columns are converted to datetime on both document lines
        ' and movements, so both tables store these dates the same way.
        AumentaDimETipoColonna("TabDocumenti_Dettaglio", "Scadenza", "datetime")
        AumentaDimETipoColonna("TabDocumenti_Dettaglio", "DataProduzioneLotto", "datetime")

        AumentaDimETipoColonna("MovimentazioneArticoli", "DataProduzioneLotto", "datetime")
        AumentaDimETipoColonna("MovimentazioneArticoli", "Scadenza", "datetime")

        AumentaDimETipoColonna("TabMemo", "Data", "datetime")


        ' Stock adjustments are relabelled by their cause text. In the next statement, unloads are
        ' given the sales account from TAB_PARAMETRI.
        If NUmVersTabella <= 2912 Then
            Dim strCmd As String = "UPDATE MovimentazioneArticoli SET TipologiaConto = 'Rettifica quantità' WHERE Causale = 'Rettifica quantità'"
            cl._sql_comando(strCmd, "")


            ' The subquery must return a single row. If TAB_PARAMETRI held more than one row, SQL
            ' Server would reject the UPDATE.
            Dim CmdSql1 As String = "UPDATE MovimentazioneArticoli 
SET [IDTipoConto] = (SELECT IDContoVend FROM TAB_PARAMETRI)
,[TipologiaConto] = 'Ricavo'
WHERE [Causale] = 'Scarico Merce in Magazzino'"
            cl._sql_comando(CmdSql1, "")
        End If


        ' For databases up to 2918, this block adds the on-approval flag and operation columns to
        ' document lines and to movements, all defaulting to False or empty.
        If NUmVersTabella <= 2918 Then
            If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "InVisione") = 0 Then
                CreaColonnaInDB("TabDocumenti_Dettaglio", "InVisione", "bit")
                cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET InVisione = 'False'", "")
            End If

            If verificaEsistColonnaInDB("MovimentazioneArticoli", "InVisione") = 0 Then
                CreaColonnaInDB("MovimentazioneArticoli", "InVisione", "bit")
                cl._sql_comando("UPDATE MovimentazioneArticoli SET InVisione = 'False'", "")
            End If


            If verificaEsistColonnaInDB("TabCausaleTrasporto", "CodTrasporto") = 0 Then
                CreaColonnaInDB("TabCausaleTrasporto", "CodTrasporto", "nvarchar (30)")
                cl._sql_comando("UPDATE TabCausaleTrasporto SET CodTrasporto = ''", "")

                ' The C/VISIONE transport cause is inserted only in the pass that creates
                ' CodTrasporto, so it is never added twice.
                Dim cmSqlI As String = "INSERT INTO TabCausaleTrasporto ([CausaleTrasporto], [CodTrasporto]) VALUES ('C/VISIONE','VISIONE');"
                cl._sql_comando(cmSqlI, "")
            End If


            If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "OperazioneArtInVisione") = 0 Then
                CreaColonnaInDB("TabDocumenti_Dettaglio", "OperazioneArtInVisione", "nvarchar (30)")
                cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET OperazioneArtInVisione = ''", "")
            End If

            If verificaEsistColonnaInDB("MovimentazioneArticoli", "OperazioneArtInVisione") = 0 Then
                CreaColonnaInDB("MovimentazioneArticoli", "OperazioneArtInVisione", "nvarchar (30)")
                cl._sql_comando("UPDATE MovimentazioneArticoli SET OperazioneArtInVisione = ''", "")
            End If
        End If

        ' The selection flag on price lists starts at 0 for every list.
        If verificaEsistColonnaInDB("TabListiniPrezzi", "seleziona") = 0 Then
            CreaColonnaInDB("TabListiniPrezzi", "seleziona", "bit NULL")
            cl._sql_comando("UPDATE TabListiniPrezzi SET [seleziona] = 0 ", "")
        End If

        ' This repeats the type 16 check without a version gate, so the row exists after every run
        ' whatever the starting version.
        Dim ExistDoc16_1 As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TipoDocumento WHERE IDTipoDOcumento = '16'", Nothing)
        If ExistDoc16_1 = 0 Then

            Dim cmSql5 As String = "INSERT INTO [TipoDocumento] ([IDTipoDocumento],[Descrizione],[Cod],[Abilitato])VALUES (16,N'Doc. Reso da Cliente / D.D.T. Ricevuto',N'E',1);"
            cl._sql_comando(cmSql5, "")
        End If

        ' Document type 20 is added only when missing. The variable's name does not match the type
        ' ID it counts.
        Dim ExistDoc7 As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TipoDocumento WHERE IDTipoDOcumento = '20'", Nothing)
        If ExistDoc7 = 0 Then

            Dim cmSql6 As String = "INSERT INTO [TipoDocumento] ([IDTipoDocumento],[Descrizione],[Cod],[Abilitato])VALUES (20,N'Doc. Spostamento Merce',N'E',1);"
            cl._sql_comando(cmSql6, "")
        End If

        AumentaDimETipoColonna("TabPagamenti", "DescrBancaAzienda", "nvarchar(500)")
        AumentaDimETipoColonna("TabPagamenti", "DescrbancaNominativo", "nvarchar(500)")
        AumentaDimETipoColonna("TabPagamenti", "DescrizioneDoc", "nvarchar(500)")
        AumentaDimETipoColonna("TabPagamenti", "Note", "nvarchar(1000)")

        ' The payment-type update runs on every call and is left to decide for itself whether
        ' anything needs changing.
        AggiornaTipoPagamentoSoloSeNecessario()

        ' This table is emptied into AZIENDA and dropped again in the 2956 block further down, for
        ' databases old enough to pass that gate.
        If verificaEsistTabellaInDB("ImpostazioniCedente") = 0 Then
            Dim tbSQL As String = "CREATE TABLE ImpostazioniCedente ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDAzienda] [int] NULL, [NazioneCedente] [nvarchar](100) NULL, [CodiceNazCedente] [nvarchar](50) NULL, [CapitaleSocCedente] [nvarchar](50) NULL, [CodRegimeFiscale] [nvarchar](10) NULL, [DescrRegimeFiscale] [nvarchar](100) NULL, [SocioUnico] [bit] NULL, [InLiquidazione] [bit] NULL, [CodiceIdentificativoFiscTrasmittente] [nvarchar](200) NULL, [CodiceIdentificativoFiscCedente] [nvarchar](200) NULL) "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        ' These guards add the two fiscal code columns to an ImpostazioniCedente table that was
        ' created before they were part of its definition.
        If verificaEsistColonnaInDB("ImpostazioniCedente", "CodiceIdentificativoFiscTrasmittente") = 0 Then
            CreaColonnaInDB("ImpostazioniCedente", "CodiceIdentificativoFiscTrasmittente", "nvarchar (200)")
            cl._sql_comando("UPDATE ImpostazioniCedente SET CodiceIdentificativoFiscTrasmittente = '' ", "")
        End If

        If verificaEsistColonnaInDB("ImpostazioniCedente", "CodiceIdentificativoFiscCedente") = 0 Then
            CreaColonnaInDB("ImpostazioniCedente", "CodiceIdentificativoFiscCedente", "nvarchar (200)")
            cl._sql_comando("UPDATE ImpostazioniCedente SET CodiceIdentificativoFiscCedente = '' ", "")
        End If

        ' The associated-contact ID is set to 0 only where it is NULL.
        If verificaEsistColonnaInDB("TabDocumenti", "IDAnagrAssociato") = 0 Then
            CreaColonnaInDB("TabDocumenti", "IDAnagrAssociato", "int NULL")
            cl._sql_comando("UPDATE TabDocumenti SET IDAnagrAssociato = '0' WHERE IDAnagrAssociato IS NULL", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "selezionato") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "selezionato", "bit NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET selezionato = 'False' ", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "TotImponibileRicavo") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "TotImponibileRicavo", "[money] NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET TotImponibileRicavo = '0'", "")

            ' AND binds tighter than OR, so each pair reads as an account other than 0 with one of
            ' the document types 1, 2, 5, 6, 7 or 8. Worked example: a type 2 line with
            ' TotaleImponibile 120, PrezzoAcquisto 20 and quantity 4 gets 120 - 80 = 40.
            Dim strCmdSQL As String = "UPDATE TabDocumenti_Dettaglio SET [TotImponibileRicavo] = TotaleImponibile - (PrezzoAcquisto * Quantità) WHERE IDTipoConto <> 0 AND IDTipoDocumento = 1 OR IDTipoConto <> 0 AND IDTipoDocumento = 2 OR IDTipoConto <> 0 AND IDTipoDocumento = 7 OR IDTipoConto <> 0 AND IDTipoDocumento = 6 OR IDTipoConto <> 0 AND IDTipoDocumento = 8 OR IDTipoConto <> 0 AND IDTipoDocumento = 5 "
            cl._sql_comando(strCmdSQL, "")
        End If

        ' Document type 21 is added once.
        Dim ExistDoc21 As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TipoDocumento WHERE IDTipoDOcumento = '21'", Nothing)
        If ExistDoc21 = 0 Then
            Dim cmSql21 As String = "INSERT INTO [TipoDocumento] ([IDTipoDocumento],[Descrizione],[Cod],[Abilitato])VALUES (21,N'Doc. Scarico Non Fiscale',N'E',1);"
            cl._sql_comando(cmSql21, "")
        End If

        If verificaEsistColonnaInDB("TabPagamenti", "AssegnoIncassato") = 0 Then
            CreaColonnaInDB("TabPagamenti", "AssegnoIncassato", "bit NULL")
            ' DataVersamentoAssegno is created as text here and converted to datetime in the 2929
            ' block, after empty strings have been turned into NULL.
            CreaColonnaInDB("TabPagamenti", "DataVersamentoAssegno", "nvarchar (30) NULL")
            cl._sql_comando("UPDATE TabPagamenti SET AssegnoIncassato = 'False' ", "")
            cl._sql_comando("UPDATE TabPagamenti SET DataVersamentoAssegno = '' ", "")
            ' Only paid cheques and paid banker's drafts are marked as cashed, and their deposit
            ' date is copied from DataPagamento. Every other payment keeps False and an empty
            ' date.
            cl._sql_comando("UPDATE TabPagamenti SET DataVersamentoAssegno = DataPagamento ,AssegnoIncassato = 'True' WHERE Saldato = 'True' AND TipoPagamento = 'Assegno' OR Saldato = 'True' AND TipoPagamento = 'Assegno circolare' ", "")
        End If

        ' This block merges article barcodes into BARCODE_VARIANTI. The new Tipologia column
        ' records where each row came from.
        If NUmVersTabella <= 2926 Then
            If verificaEsistColonnaInDB("BARCODE_VARIANTI", "NPezzi") = 0 Then
                CreaColonnaInDB("BARCODE_VARIANTI", "NPezzi", "decimal (18,3) NULL")
            End If

            ' The old table's rows are tagged StockArticoli before they are copied, so they stay
            ' distinguishable after the merge.
            If verificaEsistTabellaInDB("BARCODE_ARTICOLI") = 1 Then
                If verificaEsistColonnaInDB("BARCODE_ARTICOLI", "Tipologia") = 0 Then
                    CreaColonnaInDB("BARCODE_ARTICOLI", "Tipologia", "nvarchar (50) NULL")
                    cl._sql_comando("UPDATE BARCODE_ARTICOLI SET Tipologia = 'StockArticoli'", "")
                End If
            End If

            If verificaEsistColonnaInDB("BARCODE_VARIANTI", "Tipologia") = 0 Then
                CreaColonnaInDB("BARCODE_VARIANTI", "Tipologia", "nvarchar (50) NULL")
                cl._sql_comando("UPDATE BARCODE_VARIANTI SET Tipologia = 'Variante'", "")

                ' The copy must come before the drop on the next statement, or the rows would be
                ' lost. Copied rows keep their IDArticolo, Barcode, Tipologia and NPezzi.
                Dim CmdSql As String = "INSERT INTO [BARCODE_VARIANTI] ([IDArticolo],[Barcode],[Tipologia],[NPezzi])  SELECT  [IDArticolo] ,[Barcode] ,[Tipologia] ,[NPezzi] FROM  BARCODE_ARTICOLI "
                cl._sql_comando(CmdSql, "")

                If verificaEsistTabellaInDB("BARCODE_ARTICOLI") = 1 Then EliminaTabella("BARCODE_ARTICOLI")

                ' Main article barcodes are appended and tagged Articolo. LEN of an empty string
                ' is 0 and LEN of NULL is NULL, so articles with no barcode are excluded either
                ' way.
                Dim CmdSql1 As String = "INSERT INTO [BARCODE_VARIANTI] ([IDArticolo],[Barcode],[Tipologia])  SELECT  [IDArticolo] ,[Barcode] ,'Articolo'FROM  ARTICOLI WHERE (LEN(Barcode) <> 0)"
                cl._sql_comando(CmdSql1, "")
            End If

            ' The variant colour and size references are set to int NULL.
            AumentaDimETipoColonna("BARCODE_VARIANTI", "IDColore", "int NULL")
            AumentaDimETipoColonna("BARCODE_VARIANTI", "IDTaglia", "int NULL")
        End If

        ' The per-pack quantity and its management flag start at 0 and False for all articles.
        If verificaEsistColonnaInDB("ARTICOLI", "QtàPerConfezione") = 0 Then
            CreaColonnaInDB("ARTICOLI", "QtàPerConfezione", "real NULL")
            cl._sql_comando("UPDATE ARTICOLI SET QtàPerConfezione = '0'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "GestQtaPerConfezione") = 0 Then
            CreaColonnaInDB("ARTICOLI", "GestQtaPerConfezione", "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET GestQtaPerConfezione = 'False'", "")
        End If

        ' The warning for quantities below a full pack starts disabled.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "AvvisaQtaInferioreAConfezione") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "AvvisaQtaInferioreAConfezione", "bit NULL")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET AvvisaQtaInferioreAConfezione = 'False'", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "TotaleVenduto") = 0 Then
            CreaColonnaInDB("TabDocumenti", "TotaleVenduto", "[money] NULL")
            cl._sql_comando("UPDATE TabDocumenti SET TotaleVenduto = '0'", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "PercRicavo") = 0 Then
            CreaColonnaInDB("TabDocumenti", "PercRicavo", "decimal (18,3) NULL")
            cl._sql_comando("UPDATE TabDocumenti SET PercRicavo = '0'", "")

            ' The totals are derived in this order: TotaleVenduto first, then TotaleCosto, then
            ' TotaleRicavo from those two, then PercRicavo. Worked example: lines with an account
            ' total 200 and PrezzoSpesa is 10, so sold is 210; costs 120; profit 90; percentage 90
            ' / 210 * 100, about 42.857. A document with no qualifying lines gets a NULL SUM, so
            ' its totals become NULL.
            Dim strCmdSQL1 As String = "UPDATE TabDocumenti SET TotaleVenduto = (SELECT SUM(TotaleImponibile) AS SumVenduto FROM TabDocumenti_Dettaglio WHERE (IDDocumento = TabDocumenti.IDDocumento) AND (IDTipoConto <> 0)) + PrezzoSpesa  WHERE TipoDocumento = 1 OR TipoDocumento = 2  OR TipoDocumento = 7 OR TipoDocumento = 6 OR TipoDocumento = 8 OR TipoDocumento = 5"
            cl._sql_comando(strCmdSQL1, "")

            Dim strCmdSQL As String = "UPDATE TabDocumenti SET TotaleCosto = (SELECT SUM(PrezzoAcquisto * Quantità) AS SumCosto FROM TabDocumenti_Dettaglio WHERE (IDDocumento = TabDocumenti.IDDocumento)) WHERE TipoDocumento = 1 OR TipoDocumento = 2  OR TipoDocumento = 7 OR TipoDocumento = 6 OR TipoDocumento = 8 OR TipoDocumento = 5"
            cl._sql_comando(strCmdSQL, "")

            Dim strCmdSQL2 As String = "UPDATE TabDocumenti SET TotaleRicavo = TotaleVenduto - TotaleCosto WHERE TipoDocumento = 1 OR TipoDocumento = 2  OR TipoDocumento = 7 OR TipoDocumento = 6 OR TipoDocumento = 8 OR TipoDocumento = 5"
            cl._sql_comando(strCmdSQL2, "")

            ' The guard on TotaleVenduto <> 0 prevents division by zero. It also skips NULL
            ' totals, because a comparison with NULL is never true.
            cl._sql_comando("UPDATE TabDocumenti SET PercRicavo = (TotaleRicavo / TotaleVenduto)* 100 WHERE TotaleVenduto <> 0", "")
        End If

        ' Two more discount levels are added to document lines and to movements, starting at zero.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "Sconto4") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "Sconto4", "decimal (18,3) NULL")
            CreaColonnaInDB("TabDocumenti_Dettaglio", "Sconto5", "decimal (18,3) NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET Sconto4 = '0'", "")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET Sconto5 = '0'", "")
        End If

        If verificaEsistColonnaInDB("MovimentazioneArticoli", "Sconto4") = 0 Then
            CreaColonnaInDB("MovimentazioneArticoli", "Sconto4", "decimal (18,3) NULL")
            CreaColonnaInDB("MovimentazioneArticoli", "Sconto5", "decimal (18,3) NULL")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET Sconto4 = '0'", "")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET Sconto5 = '0'", "")
        End If

        ' The first three discounts also become decimal(18,3). A value such as 12.5 is kept
        ' exactly, while digits beyond the third decimal are rounded.
        AumentaDimETipoColonna("MovimentazioneArticoli", "Sconto1", "decimal (18,3)")
        AumentaDimETipoColonna("MovimentazioneArticoli", "Sconto2", "decimal (18,3)")
        AumentaDimETipoColonna("MovimentazioneArticoli", "Sconto3", "decimal (18,3)")

        AumentaDimETipoColonna("TabDocumenti_Dettaglio", "Sconto1", "decimal (18,3)")
        AumentaDimETipoColonna("TabDocumenti_Dettaglio", "Sconto2", "decimal (18,3)")
        AumentaDimETipoColonna("TabDocumenti_Dettaglio", "Sconto3", "decimal (18,3)")

        ' This repeats the adjustment relabelling on every call, matching the cause text written
        ' with a capital Q.
        cl._sql_comando("UPDATE MovimentazioneArticoli SET TipologiaConto = 'Rettifica quantità' WHERE Causale = 'Rettifica Quantità'", "")

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "ImpostazScontiDettArtNeiDoc") = 0 Then
            EliminaColonnaInDB("TAB_PARAMETRI", "ImpostazScontiDettArtNeiDoc")
        End If

        ' Committed quantity starts at zero for all articles.
        If verificaEsistColonnaInDB("ARTICOLI", "QtàImpegnata") = 0 Then
            CreaColonnaInDB("ARTICOLI", "QtàImpegnata", "real NULL")
            cl._sql_comando("UPDATE ARTICOLI SET QtàImpegnata = '0'", "")
        End If

        If NUmVersTabella <= 2929 Then
            ' A database at 2929 or lower also passes the 2930 gate below, so
            ' _AggiornaMostraScadenza(True) is called twice for it.
            _AggiornaMostraScadenza(True)
            ' Empty strings are turned into NULL before the conversion on the next line. SQL
            ' Server converts an empty string to its base date rather than to NULL, so skipping
            ' this step would fill those rows with a false deposit date.
            cl._sql_comando("UPDATE TabPagamenti SET DataVersamentoAssegno = NULL WHERE DataVersamentoAssegno = N'' ", "")
            AumentaDimETipoColonna("TabPagamenti", "DataVersamentoAssegno", "datetime")
        End If


        ' Contacts that are both customer and supplier and still have price list 0 are moved to
        ' list 1. This runs on every call.
        Dim CmdSql0 As String = "UPDATE ANAGRAFICA SET [Listino] = '1' WHERE bitCliente = 'true' AND  bitFornitore = 'true' AND Listino = '0' "
        cl._sql_comando(CmdSql0, "")


        If NUmVersTabella <= 2930 Then
            _AggiornaMostraScadenza(True)
        End If

        ' TabMarketing is dropped with no data carried over.
        If verificaEsistTabellaInDB("TabMarketing") = 1 Then
            EliminaTabella("TabMarketing")
        End If

        If verificaEsistTabellaInDB("TabModelliEmail") = 0 Then
            Dim strSQL = "CREATE TABLE [TabModelliEmail](" &
                " [ID] [int] IDENTITY(1,1) NOT NULL," &
                " [ModelloEmail] [nvarchar](300) NULL," &
                " [Oggetto] [nvarchar](300) NULL," &
                " [TestoEmail] [nvarchar] (max) NULL," &
                " [PathPredefinitoAllegato] [nvarchar] (max) NULL)"
            Dim myDS3 As New DataSet
            myDS3 = cl._DataSet(strSQL, "Information_SCHEMA.tables")

            ' The default email templates are inserted only in the pass that creates the table.
            InsertModelli()
        End If


        If verificaEsistTabellaInDB("TabServerEmail") = 0 Then

            Dim strSQL = "CREATE TABLE [TabServerEmail](" &
                " [IDServerPosta] [int] IDENTITY(1,1) NOT NULL," &
                " [DescrizioneAccount] [nvarchar](50) NULL," &
                " [DestinatariPredefinitiCcn] [nvarchar](4000) NULL," &
                " [DestinatariPredefiniti] [nvarchar](4000) NULL," &
                " [Username] [nvarchar](50) NULL," &
                " [Password] [nvarchar](50) NULL," &
                " [ServerSMTP] [nvarchar] (50) NULL," &
                " [PortaSMTP] [nvarchar](10) NULL," &
                " [EnableSSL] [bit] NULL," &
                " [Credenziali] [bit] NULL," &
                " [ConfermaDiLettura] [bit] NULL," &
                " [EmailMIttente] [nvarchar](100) NULL," &
                " [NomeMittente] [nvarchar](300) NULL," &
                " [Predefinito] [bit] NULL)"
            Dim myDS3 As New DataSet
            myDS3 = cl._DataSet(strSQL, "Information_SCHEMA.tables")

            ' VERIFICA SE SONO PRESENTI CREDENZIALI PREDEFINITE
            ' IN NEL FILE CONFIG DELL'APPLICATIVO ? ALLORA SALVA
            ' CMQ QUELLE CREDENZIALI COME PREDEFINITE NEL DATABASE
            Dim strServerSMTPPredef As String
            ' SQL_ServerSmtpPredef is called twice, once to test with Len2 and once to read. The
            ' trimmed value, or an empty string, is used for every account created below.
            If Len2(SQL_ServerSmtpPredef()) Then
                strServerSMTPPredef = Trim(SQL_ServerSmtpPredef())
            Else
                strServerSMTPPredef = ""
            End If


            ' The old mail settings are copied only while AZIENDA still has them. The drop further
            ' down removes them even when TabServerEmail already existed, in which case no copy is
            ' made.
            If verificaEsistColonnaInDB("AZIENDA", "Username_Mail") = 1 Then
                ' TRASCRIVE I FLAG E L'USERNAME DAL DATABASE ALLA TABELLA
                ' DELLE CREDENZIALI SMTP SALVANDO CMQ L'SERVER SMTP  CONTENUTO
                ' NEL FILE DI CONFIGURAZIONE DELL'APPLICATIVO... ANCHE SE VUOTO
                Dim Ds_aziendaCorrente As DataSet = DSAziendaCorrente()
                ' The loop takes one pass per company row returned by DSAziendaCorrente. Every
                ' DBNull field falls back to an empty string or False before use.
                For i As Integer = 0 To Ds_aziendaCorrente.Tables(0).Rows.Count - 1
                    Dim RagSoc_Azienda As String = Trim(Ds_aziendaCorrente.Tables(0).Rows(i)("Denominazione").ToString)

                    Dim Mail_Azienda As String
                    If Ds_aziendaCorrente.Tables(0).Rows(i)("Email") Is DBNull.Value Then
                        Mail_Azienda = ""
                    Else
                        Mail_Azienda = Trim(Ds_aziendaCorrente.Tables(0).Rows(i)("Email"))
                    End If

                    Dim Username_Azienda As String
                    If Ds_aziendaCorrente.Tables(0).Rows(i)("Username_Mail") Is DBNull.Value Then
                        Username_Azienda = ""
                    Else
                        Username_Azienda = Trim(Ds_aziendaCorrente.Tables(0).Rows(i)("Username_Mail"))
                    End If

                    Dim PasswordAzienda As String
                    If Ds_aziendaCorrente.Tables(0).Rows(i)("Password_Mail") Is DBNull.Value Then
                        PasswordAzienda = ""
                    Else
                        PasswordAzienda = Trim(Ds_aziendaCorrente.Tables(0).Rows(i)("Password_Mail"))
                    End If

                    Dim PortaAzienda As String
                    If Ds_aziendaCorrente.Tables(0).Rows(i)("Porta_Servizio_Mail") Is DBNull.Value Then
                        PortaAzienda = ""
                    Else
                        PortaAzienda = Trim(Ds_aziendaCorrente.Tables(0).Rows(i)("Porta_Servizio_Mail"))
                    End If

                    Dim SSlAzienda As Boolean
                    If Ds_aziendaCorrente.Tables(0).Rows(i)("SSL_Mail") Is DBNull.Value Then
                        SSlAzienda = False
                    Else
                        SSlAzienda = Ds_aziendaCorrente.Tables(0).Rows(i)("SSL_Mail")
                    End If

                    ' Companies without a mail username are skipped, so they get no account row.
                    If Len2(Username_Azienda) Then
                        ' ***************** GESTIONE DEL SERVER POSTA ********************
                        Dim CmdSqlI As String = "INSERT INTO [TabServerEmail] ([DescrizioneAccount],[DestinatariPredefinitiCcn], [DestinatariPredefiniti], [Username], [Password], [ServerSMTP], [PortaSMTP], [EnableSSL], [Credenziali], [ConfermaDiLettura], [EmailMIttente], [NomeMittente], [Predefinito])  VALUES (N'', N'', N'', N'', N'', N'', N'', 0, 0, 0, N'', N'', 1);"
                        cl._sql_comando(CmdSqlI, "")


                        Dim CampoID As Boolean = True
                        Dim Credenziali As Boolean = False
                        Dim ConfermaLetuta As Boolean = False
                        Dim DescrizioneAccount As String = ""
                        Dim DestinatariPredef As String = ""
                        Dim DestinatariPredefCCN As String = ""

                        ' CampoID is concatenated as the text True, which SQL Server compares
                        ' against the bit column as 1. All other values are passed as parameters.
                        Dim sqlTxt As String = "UPDATE TabServerEmail  SET [Username] = @Username ,[Password] = @Password ,[ServerSMTP] = @ServerSMTP ,[PortaSMTP] = @PortaSMTP ,[EnableSSL] = @EnableSSL ,[Credenziali] = @Credenziali ,[ConfermaDiLettura] = @ConfermaDiLettura ,[EmailMIttente] = @EmailMIttente ,[NomeMittente] = @NomeMittente ,[DescrizioneAccount] = @DescrizioneAccount ,[DestinatariPredefiniti] = @DestinatariPredefiniti ,[DestinatariPredefinitiCcn] = @DestinatariPredefinitiCcn WHERE Predefinito = '" & CampoID & "'"
                        ' The Using block disposes the connection after each company's update,
                        ' even if ExecuteNonQuery throws.
                        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                            Dim cmd As New SqlClient.SqlCommand(sqlTxt, conn)
                            cmd.Parameters.AddWithValue("@DescrizioneAccount", DescrizioneAccount)
                            cmd.Parameters.AddWithValue("@Username", Username_Azienda)
                            cmd.Parameters.AddWithValue("@Password", PasswordAzienda)
                            cmd.Parameters.AddWithValue("@ServerSMTP", strServerSMTPPredef)
                            cmd.Parameters.AddWithValue("@PortaSMTP", PortaAzienda)
                            cmd.Parameters.AddWithValue("@EnableSSL", SSlAzienda)
                            cmd.Parameters.AddWithValue("@Credenziali", Credenziali)
                            cmd.Parameters.AddWithValue("@ConfermaDiLettura", ConfermaLetuta)
                            cmd.Parameters.AddWithValue("@EmailMIttente", Mail_Azienda)
                            cmd.Parameters.AddWithValue("@NomeMittente", RagSoc_Azienda)
                            cmd.Parameters.AddWithValue("@DestinatariPredefiniti", DestinatariPredef)
                            cmd.Parameters.AddWithValue("@DestinatariPredefinitiCcn", DestinatariPredefCCN)

                            conn.Open()
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                Next

            End If
        End If


        ' These four columns are dropped only after the copy above has had its chance to run. On a
        ' later call the check finds no Username_Mail and the drops are skipped.
        If verificaEsistColonnaInDB("AZIENDA", "Username_Mail") = 1 Then
            EliminaColonnaInDB("AZIENDA", "Username_Mail")
            EliminaColonnaInDB("AZIENDA", "Password_Mail")
            EliminaColonnaInDB("AZIENDA", "Porta_Servizio_Mail")
            EliminaColonnaInDB("AZIENDA", "SSL_Mail")
        End If


        ' The months table and the old registers table are dropped whenever they are found.
        If verificaEsistTabellaInDB("TabMesi") = 1 Then
            EliminaTabella("TabMesi")
        End If

        If verificaEsistTabellaInDB("TabellaRegistri") = 1 Then
            EliminaTabella("TabellaRegistri")
        End If


        ' ************************** CodificaModPagamento
        Dim CodificaMP As String = " SELECT COUNT(*) FROM TabCodificaFattPA WHERE Codifica  = 'MP22'"
        ' MP22 is inserted once, identified by its code.
        Dim ContaCodificaMP As Integer = cl._sqlScalar_int(CodificaMP, Nothing)
        If ContaCodificaMP = 0 Then
            Dim CmdSql As String = "INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica]) VALUES (N'MP22', N'Trattenuta su somme già riscosse', N'MP')"
            cl._sql_comando(CmdSql, "")
        End If

        Dim CodificaMP2 As String = " SELECT COUNT(*) FROM TabCodificaFattPA WHERE Descrizione = 'Non definito' AND TipoCodifica  = 'MP'"
        ' The two catch-all payment entries have an empty code. They are identified instead by
        ' description together with TipoCodifica MP, so each is inserted only once.
        Dim ContaCodificaMP2 As Integer = cl._sqlScalar_int(CodificaMP2, Nothing)
        If ContaCodificaMP2 = 0 Then
            Dim CmdSql As String = "INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica]) VALUES (N'', N'Non definito', N'MP')"
            cl._sql_comando(CmdSql, "")
        End If

        Dim CodificaMP3 As String = " SELECT COUNT(*) FROM TabCodificaFattPA WHERE Descrizione = 'Altro...' AND TipoCodifica  = 'MP'"
        Dim ContaCodificaMP3 As Integer = cl._sqlScalar_int(CodificaMP3, Nothing)
        If ContaCodificaMP3 = 0 Then
            Dim CmdSql As String = "INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica]) VALUES (N'', N'Altro...', N'MP')"
            cl._sql_comando(CmdSql, "")
        End If

        ' These four updates rewrite the listed payment descriptions to their capitalised form on
        ' every call.
        Dim cmSqlUpd1 As String = "UPDATE TabCodificaFattPA SET [Descrizione] = 'Contanti' WHERE TipoCodifica = 'MP' AND  Descrizione = 'contanti' "
        cl._sql_comando(cmSqlUpd1, "")

        Dim cmSqlUpd2 As String = "UPDATE TabCodificaFattPA SET [Descrizione] = 'Assegno' WHERE TipoCodifica = 'MP' AND  Descrizione = 'assegno' "
        cl._sql_comando(cmSqlUpd2, "")

        Dim cmSqlUpd3 As String = "UPDATE TabCodificaFattPA SET [Descrizione] = 'Assegno circolare' WHERE TipoCodifica = 'MP' AND  Descrizione = 'assegno circolare' "
        cl._sql_comando(cmSqlUpd3, "")

        Dim cmSqlUpd4 As String = "UPDATE TabCodificaFattPA SET [Descrizione] = 'Bonifico' WHERE TipoCodifica = 'MP' AND  Descrizione = 'bonifico' "
        cl._sql_comando(cmSqlUpd4, "")


        ' The PEC address starts empty for every contact.
        If verificaEsistColonnaInDB("ANAGRAFICA", "PEC") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "PEC", "nvarchar(300) NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET PEC = ''", "")
        End If

        ' Every reference row tagged FATTPA is deleted on each call, without replacement.
        cl._sql_comando("DELETE FROM TabRifCodici WHERE Riferimento = 'FATTPA'", "")


        ' Each e-invoice field below is added to TabElencoFAtturePA on its own guard and starts as
        ' an empty string, so a table missing only some of them gets just those.
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "CausaleFatturaPA") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "CausaleFatturaPA", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET CausaleFatturaPA = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "CIG") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "CIG", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET CIG = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "CUP") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "CUP", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET CUP = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "CondizioniPagamento") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "CondizioniPagamento", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET CondizioniPagamento = ''", "")
        End If

        If verificaEsistColonnaInDB("TabElencoFAtturePA", "DocDiRiferimento") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "DocDiRiferimento", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET DocDiRiferimento = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "EsigibilitàIVA") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "EsigibilitàIVA", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET EsigibilitàIVA = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "Natura") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "Natura", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET Natura = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "CausalePagamRitenuta") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "CausalePagamRitenuta", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET CausalePagamRitenuta = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "TipoRitenuta") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "TipoRitenuta", "[nvarchar] (300) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET TipoRitenuta = ''", "")
        End If

        ' Every coding row starts as not default.
        If verificaEsistColonnaInDB("TabCodificaFattPA", "predefinito") = 0 Then
            CreaColonnaInDB("TabCodificaFattPA", "predefinito", "bit NULL")
            cl._sql_comando("UPDATE TabCodificaFattPA SET predefinito = 'False'", "")
        End If


        If verificaEsistColonnaInDB("TabElencoFAtturePA", "NumDocRiferim") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "NumDocRiferim", "[nvarchar] (100) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET NumDocRiferim = ''", "")
        End If
        If verificaEsistColonnaInDB("TabElencoFAtturePA", "DataDocRiferim") = 0 Then
            CreaColonnaInDB("TabElencoFAtturePA", "DataDocRiferim", "[nvarchar] (100) NULL")
            cl._sql_comando("UPDATE TabElencoFAtturePA SET DataDocRiferim = ''", "")
        End If


        ' The minimum billable measure, and the flag that prices by it, start at 0 and False for
        ' every article.
        If verificaEsistColonnaInDB("ARTICOLI", "MisuraMinimFatt") = 0 Then
            CreaColonnaInDB("ARTICOLI", "MisuraMinimFatt", "[real] NULL")
            cl._sql_comando("UPDATE ARTICOLI SET MisuraMinimFatt = '0'", "")
        End If
        If verificaEsistColonnaInDB("ARTICOLI", "CalcPrzFInaleXMisuraMinFatt") = 0 Then
            CreaColonnaInDB("ARTICOLI", "CalcPrzFInaleXMisuraMinFatt", "[bit] NULL")
            cl._sql_comando("UPDATE ARTICOLI SET CalcPrzFInaleXMisuraMinFatt = 'False' ", "")
        End If

        ' Height and width on document lines start at zero.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "MisuraAltezza") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "MisuraAltezza", "[real] NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET MisuraAltezza = '0'", "")
        End If
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "MisuraLarghezza") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "MisuraLarghezza", "[real] NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET MisuraLarghezza = '0'", "")
        End If

        If verificaEsistColonnaInDB("AZIENDA", "CapitaleSociale") = 0 Then
            CreaColonnaInDB("AZIENDA", "CapitaleSociale", "[nvarchar] (100) NULL")
            cl._sql_comando("UPDATE AZIENDA SET CapitaleSociale = ''", "")
        End If

        ' Type 12 is renamed on every call.
        cl._sql_comando("UPDATE TipoDocumento SET Descrizione = 'Nota di Credito' WHERE IDTipoDocumento = '12'", "")

        ' When Natura is first added, NULLs become empty and zero-rate codes are marked Non
        ' Associato. Codes with a positive rate stay empty.
        If verificaEsistColonnaInDB("TabellaCodiciIva", "Natura") = 0 Then
            CreaColonnaInDB("TabellaCodiciIva", "Natura", "[nvarchar] (20) NULL")
            cl._sql_comando("UPDATE TabellaCodiciIva SET Natura = '' WHERE Natura IS NULL", "")
            cl._sql_comando("UPDATE TabellaCodiciIva SET Natura = 'Non Associato' WHERE AliquotaIva = '0' ", "")
        End If

        ' ****** GESTIONE DELLE FATTURE ELETTRONICHE
        Dim CodificaMP23 As String = " SELECT COUNT(*) FROM TabCodificaFattPA WHERE Codifica = 'N7'"
        ' Nature code N7 is added once, marked not default.
        Dim ContaCodificaMP23 As Integer = cl._sqlScalar_int(CodificaMP23, Nothing)
        If ContaCodificaMP23 = 0 Then
            Dim CmdSql As String = "INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica],[predefinito]) VALUES (N'N7', N'IVA assolta in altro stato UE', N'N', 'False')"
            cl._sql_comando(CmdSql, "")
        End If

        ' The bank CodiceSIA starts empty for every bank.
        If verificaEsistColonnaInDB("TabBanche", "CodiceSIA") = 0 Then
            CreaColonnaInDB("TabBanche", "CodiceSIA", "[nvarchar] (50) NULL")
            cl._sql_comando("UPDATE TabBanche SET CodiceSIA = ''", "")
        End If

        ' ***** Gestione codici Catastali
        If verificaEsistColonnaInDB("Tab_CodiciISOStati", "CodiceAT") = 0 Then
            ' The country-codes table is dropped whenever it lacks CodiceAT. It is rebuilt empty
            ' together with TabCodFiscEU, and only after both exist is
            ' EsecuzioneProceduresuFIleSql called with CodAT.
            EliminaTabella("Tab_CodiciISOStati")
            If verificaEsistTabellaInDB("TabCodiciCatastali") = 1 Then EliminaTabella("TabCodiciCatastali")

            Dim tbSQL As String = "CREATE TABLE [Tab_CodiciISOStati]([IDStato] [int] IDENTITY(1,1) NOT NULL, " &
                " [CodContinente] [int] NULL, " &
                " [DenomContinente] [nvarchar](200) NULL, " &
                " [CodiceArea] [nvarchar](10) NULL," &
                " [DenominazioneArea] [nvarchar](200) NULL," &
                " [CodiceISTAT] [nvarchar](10) NULL," &
                " [Descrizione] [nvarchar](200) NULL," &
                " [DescrizioneEN] [nvarchar](200) NULL," &
                " [CodiceMin] [nvarchar](10) NULL," &
                " [CodiceAT] [nvarchar](10) NULL," &
                " [CodiceUNSDM49] [nvarchar](10) NULL," &
                " [CodISO] [nvarchar](10) NULL," &
                " [CodiceISO3166alpha3] [nvarchar](10) NULL," &
                " [CodiceISTATStatoPadre] [nvarchar](10) NULL," &
                " [CodiceISOalpha3StatoPadre] [nvarchar](10) NULL)"
            Dim myDS3 As New System.Data.DataSet
            myDS3 = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

            Dim tbSQL1 As String = "CREATE TABLE [TabCodFiscEU](" &
                " [CodiceCatasto] [nvarchar](10) NULL," &
                " [Provincia] [nvarchar](10) NULL," &
                " [Luogo] [nvarchar](200) NULL )"
            Dim myDS4 As New System.Data.DataSet
            myDS4 = cl._DataSet(tbSQL1, "Information_SCHEMA.tables")


            ' *********** ESECUZIONE PROCEDURE SU FILE SQL
            EsecuzioneProceduresuFIleSql("CodAT")

        End If

        ' ***** Gestione codici Articolo Associato ai Clienti
        If verificaEsistColonnaInDB("ARTICOLI_CLIENTE", "CodArticoloASS") = 0 Then
            ' Five customer-article association columns are added under the single guard on
            ' CodArticoloASS.
            CreaColonnaInDB("ARTICOLI_CLIENTE", "CodArticoloASS", "[nvarchar] (50) NULL")
            CreaColonnaInDB("ARTICOLI_CLIENTE", "Sconto1ASS", "decimal (18,3) NULL")
            CreaColonnaInDB("ARTICOLI_CLIENTE", "Sconto2ASS", "decimal (18,3) NULL")
            CreaColonnaInDB("ARTICOLI_CLIENTE", "Sconto3ASS", "decimal (18,3) NULL")
            CreaColonnaInDB("ARTICOLI_CLIENTE", "PrezzoScontatoASS", "money")
            cl._sql_comando("UPDATE ARTICOLI_CLIENTE SET CodArticoloASS = ''", "")
            cl._sql_comando("UPDATE ARTICOLI_CLIENTE SET Sconto1ASS = '0'", "")
            cl._sql_comando("UPDATE ARTICOLI_CLIENTE SET Sconto2ASS = '0'", "")
            cl._sql_comando("UPDATE ARTICOLI_CLIENTE SET Sconto3ASS = '0'", "")
            cl._sql_comando("UPDATE ARTICOLI_CLIENTE SET PrezzoScontatoASS = '0'", "")

            ' The discounted price is overwritten with the list price, so the 0 set just before
            ' survives nowhere. Rows with a NULL Prezzo end up NULL.
            Dim strCmdSQL As String = "UPDATE [ARTICOLI_CLIENTE] SET [PrezzoScontatoASS] = [Prezzo]  "
            cl._sql_comando(strCmdSQL, "")
        End If

        ' *************************** TabPagamenti ******************************************+
        If verificaEsistColonnaInDB("TabPagamenti", "RibaEmessa") = 0 Then
            ' The RiBa issued flag starts False for every payment.
            CreaColonnaInDB("TabPagamenti", "RibaEmessa", "bit NULL")
            cl._sql_comando("UPDATE TabPagamenti SET RibaEmessa = 'False' WHERE RibaEmessa IS NULL", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "IDAnagrafica") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "IDAnagrafica", "int")
            ' Each line copies IDAnagrafica from its document header. A line whose IDDocumento
            ' matches no header gets NULL.
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET IDAnagrafica = (Select IDAnagrafica from TabDocumenti where (IDDocumento = TabDocumenti_Dettaglio.IDDocumento))", "")
        End If


        ' The VAT table is rebuilt only for databases whose NomeArchivio is not BelbeRel. Rows
        ' come from cl._DataSetBelbeRel, and the current table is dropped first.
        Dim NomeArchivio As String = cl.sqlScalar_str("SELECT NomeArchivio FROM AZIENDA ")
        If Not NomeArchivio = "BelbeRel" Then
            '' ************************************** TabellaCodiciIva
            If NUmVersTabella <= 2950 Then
                ' The table is dropped and created again, so codes not present in the source rows
                ' disappear.
                If verificaEsistTabellaInDB("TabellaCodiciIva") = 1 Then EliminaTabella("TabellaCodiciIva")

                Dim tbSQL As String = "CREATE TABLE [TabellaCodiciIva](" &
                    " [IDCodiceIva] [int] IDENTITY(1,1) NOT NULL, " &
                    " [CodiceIva] [nvarchar](255) NULL," &
                    " [AliquotaIva] [numeric](18, 2) NULL," &
                    " [Descrizione] [nvarchar](50) NULL," &
                    " [predefinita] [bit] NULL," &
                    " [CodIvaImport] [nvarchar](50) NULL," &
                    " [Natura] [nvarchar](20) NULL)"
                Dim myDS3 As New System.Data.DataSet
                myDS3 = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

                ' ********************** INSERIMENTO CODICI IVA *******************************
                Dim TabellaCodIVa As New System.Data.DataSet

                TabellaCodIVa = cl._DataSetBelbeRel("SELECT * FROM TabellaCodiciIva", "TabellaCodiciIva")

                ' Each source row is inserted through its own connection. CodiceIva, AliquotaIva
                ' and Descrizione are cast directly, so they must be non-NULL; only predefinita,
                ' CodIvaImport and Natura get DBNull defaults.
                For Riga As Integer = 0 To TabellaCodIVa.Tables(0).Rows.Count - 1

                    Dim IDCodiceIva As Integer = TabellaCodIVa.Tables(0).Rows(Riga)("IDCodiceIva")
                    Dim CodiceIva As String = TabellaCodIVa.Tables(0).Rows(Riga)("CodiceIva")
                    Dim AliquotaIva As Decimal = TabellaCodIVa.Tables(0).Rows(Riga)("AliquotaIva")
                    Dim Descrizione As String = TabellaCodIVa.Tables(0).Rows(Riga)("Descrizione")
                    Dim Predefinita As Boolean
                    If TabellaCodIVa.Tables(0).Rows(Riga)("predefinita") Is DBNull.Value Then
                        Predefinita = False
                    Else
                        Predefinita = TabellaCodIVa.Tables(0).Rows(Riga)("predefinita")
                    End If

                    Dim CodIvaImport As String
                    If TabellaCodIVa.Tables(0).Rows(Riga)("CodIvaImport") Is DBNull.Value Then
                        CodIvaImport = ""
                    Else
                        CodIvaImport = TabellaCodIVa.Tables(0).Rows(Riga)("CodIvaImport")
                    End If

                    Dim Natura As String
                    If TabellaCodIVa.Tables(0).Rows(Riga)("Natura") Is DBNull.Value Then
                        Natura = ""
                    Else
                        Natura = TabellaCodIVa.Tables(0).Rows(Riga)("Natura")
                    End If

                    ' IDENTITY_INSERT is turned on and off inside each command because the setting
                    ' belongs to the session and every row opens a new connection. Keeping the
                    ' source IDCodiceIva means documents that store the old ID still point at the
                    ' same code.
                    Dim sqlTxt As String = "SET IDENTITY_INSERT [TabellaCodiciIva] ON INSERT INTO TabellaCodiciIva ([IDCodiceIva], [CodiceIva], [AliquotaIva], [Descrizione], [predefinita],[CodIvaImport], [Natura]) VALUES (@IDCodiceIva, @CodiceIva, @AliquotaIva, @Descrizione, @predefinita, @CodIvaImport, @Natura) SET IDENTITY_INSERT [TabellaCodiciIva] OFF"
                    Using conn As New SqlConnection(DB_connessione.GetConnectionString)
                        Dim cmd As New SqlCommand(sqlTxt, conn)
                        cmd.Parameters.AddWithValue("@IDCodiceIva", IDCodiceIva)
                        cmd.Parameters.AddWithValue("@CodiceIva", CodiceIva)
                        cmd.Parameters.AddWithValue("@AliquotaIva", AliquotaIva)
                        cmd.Parameters.AddWithValue("@Descrizione", Descrizione)
                        cmd.Parameters.AddWithValue("@predefinita", Predefinita)
                        cmd.Parameters.AddWithValue("@CodIvaImport", CodIvaImport)
                        cmd.Parameters.AddWithValue("@Natura", Natura)

                        ' A failed insert shows its message and the loop moves on to the next
                        ' code, so one bad row does not stop the rebuild.
                        Try
                            conn.Open()
                            cmd.ExecuteNonQuery()
                            conn.Close()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                    End Using
                Next

            End If
        End If

        If NUmVersTabella <= 2951 Then
            AumentaDimETipoColonna("TabellaCodiciIva", "Descrizione", "nvarchar(500)")

            ' Exactly one E74 row gets its description updated. Any other count, zero or several,
            ' leads to a new insert.
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabellaCodiciIva WHERE CodiceIva  = 'E74'", Nothing) = 1 Then

                Dim cmSqlUpdE74 As String = "UPDATE TabellaCodiciIva SET Descrizione = 'Esenzione art. 74 DPR 633/72 regime reverse-change, esente da bollo art.6 tabella allegato B DPR 642/72' WHERE CodiceIva  = 'E74'"
                cl._sql_comando(cmSqlUpdE74, "")
            Else
                Dim cmSql2 As String = "INSERT INTO [TabellaCodiciIva] ([CodiceIva],[AliquotaIva],[Descrizione],[predefinita], [CodIvaImport], [Natura]) VALUES (N'E74', 0, N'Esenzione art. 74 DPR 633/72 regime reverse-change, esente da bollo art.6 tabella allegato B DPR 642/72', 0, N'',N'Non Associato')"
                cl._sql_comando(cmSql2, "")
            End If

        End If


        If NUmVersTabella <= 2952 Then

            ' This shortens the E74 description set by the 2951 block. A database passing both
            ' gates ends with this shorter text.
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabellaCodiciIva WHERE CodiceIva  = 'E74'", Nothing) = 1 Then

                Dim cmSqlUpdE74 As String = "UPDATE TabellaCodiciIva SET Descrizione = 'Esenzione art. 74 DPR 633/72 regime reverse-change' WHERE CodiceIva  = 'E74'"
                cl._sql_comando(cmSqlUpdE74, "")

            End If

            ' The optimised-file checkbox setting is turned on when _TipoServizioFattProAttivo
            ' returns any non-empty value, and off otherwise.
            If _TipoServizioFattProAttivo() <> "" Then
                _Agg_StatoCheckBox("chkFIleOttimizzatoFattPro", "", True)
            Else
                _Agg_StatoCheckBox("chkFIleOttimizzatoFattPro", "", False)
            End If

        End If

        ' ********************* AGGIORNAMENTO STRUTTURA DATABASE PER LUNGHEZZZ CAMPO PREZZO... DEVE ESSERE MODIFICATO SU ARTICOLI e LISTINI 
        If NUmVersTabella <= 2955 Then

            ' The default constraint is dropped before price columns change type, since SQL Server
            ' refuses to alter a column a default depends on. Where the name is different or the
            ' constraint is missing, the error is swallowed and the upgrade continues.
            Try
                cl._sql_comando("ALTER TABLE ARTICOLI DROP CONSTRAINT [DF__ARTICOLI__Prezzo__31B762FC];", "")
            Catch ex As Exception

            End Try

            Try
                cl._sql_comando("ALTER TABLE TabListiniPrezzi DROP CONSTRAINT [DF__TabListin__Prezz__2645B050];", "")
            Catch ex As Exception

            End Try

            ' All price and amount columns move to decimal(18,6), so a unit price such as 0.123456
            ' is kept instead of being rounded.
            AumentaDimETipoColonna("ARTICOLI", "PrezzoFornitore", "decimal (18,6) NULL")
            AumentaDimETipoColonna("ARTICOLI", "PrezzoFornitoreIvato", "decimal (18,6) NULL")
            AumentaDimETipoColonna("ARTICOLI", "CostoMedio", "decimal (18,6) NULL")

            AumentaDimETipoColonna("ARTICOLI_CLIENTE", "Prezzo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("ARTICOLI_CLIENTE", "PrezzoScontatoASS", "decimal (18,6) NULL")

            AumentaDimETipoColonna("ARTICOLI_POS_VB", "prezzo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("ARTICOLI_POS_VB", "prezzoIvato", "decimal (18,6) NULL")

            AumentaDimETipoColonna("ARTICOLI_PROD", "PrezzoFornitore", "decimal (18,6) NULL")

            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "PrezzoUnitario", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "TotaleImposta", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "TotaleImponibile", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "PrezzoAcquisto", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "ImportoProvvFissaArt", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "ImportoCompenso", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti_Dettaglio", "TotImponibileRicavo", "decimal (18,6) NULL")

            AumentaDimETipoColonna("TabListiniPrezzi", "Prezzo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabListiniPrezzi", "PrezzoIvato", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabListiniPrezzi", "ImportoFisso", "decimal (18,6) NULL")

            AumentaDimETipoColonna("TabPagamenti", "ImportoRata", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabPagamenti", "ImportoSaldato", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabPagamenti", "ImportoResiduo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabPagamenti", "ImportoDocumento", "decimal (18,6) NULL")

            AumentaDimETipoColonna("TabPagamentiPrimaRegistrazione", "ImportoRata", "decimal (18,6) NULL")

            AumentaDimETipoColonna("TabRegFatturaPagamenti_Dettaglio", "Importo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabRegFatturaPagamenti_Dettaglio", "TotaleImponibile", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabRegFatturaPagamenti_Dettaglio", "TotaleImposta", "decimal (18,6) NULL")

            AumentaDimETipoColonna("TabDocumenti", "TotaleImponibile", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "TotaleIVA", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "TotaleIvato", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "NettoAPagare", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "TotaleCosto", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "TotaleRicavo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "TotaleVenduto", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "Contante", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "Resto", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "TotaleSaldato", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "TotaleSaldoResiduo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabDocumenti", "Acconto", "decimal (18,6) NULL")

            AumentaDimETipoColonna("TabPrimaNotaContabile", "ImportoDoc", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabPrimaNotaContabile", "ImportoIva", "decimal (18,6) NULL")
            AumentaDimETipoColonna("TabPrimaNotaContabile", "ImportoImponibile", "decimal (18,6) NULL")

            AumentaDimETipoColonna("MovimentazioneArticoli", "PrezzoUnitario", "decimal (18,6) NULL")
            AumentaDimETipoColonna("MovimentazioneArticoli", "PrzUnitarioIvato", "decimal (18,6) NULL")
            AumentaDimETipoColonna("MovimentazioneArticoli", "ImportoTotale", "decimal (18,6) NULL")
            AumentaDimETipoColonna("MovimentazioneArticoli", "ImportoTotIvato", "decimal (18,6) NULL")

            AumentaDimETipoColonna("SpeseCalcolate", "Importo", "decimal (18,6) NULL")
            AumentaDimETipoColonna("SpeseDocumento", "Prezzo", "decimal (18,6) NULL")


        End If

        ' Existing documents are marked as not using VAT-inclusive prices.
        If verificaEsistColonnaInDB("TabDocumenti", "DocConPrzIvati") = 0 Then
            CreaColonnaInDB("TabDocumenti", "DocConPrzIvati", "bit NULL")
            cl._sql_comando("UPDATE TabDocumenti SET DocConPrzIvati = 'False' WHERE DocConPrzIvati IS NULL", "")
        End If

        If NUmVersTabella <= 2956 Then
            ' ************** GESTITI ALTRI DATI AZIENDALI /REGIME FISCALE ... NECESSARI PER LE FATTURE PA
            If verificaEsistColonnaInDB("AZIENDA", "CodRegimeFiscale") = 0 Then
                ' The six columns are added under the CodRegimeFiscale guard and made non-NULL
                ' right away, before any values are copied into them.
                CreaColonnaInDB("AZIENDA", "PECAziendale", "nvarchar (200) NULL")
                CreaColonnaInDB("AZIENDA", "ProvUfficioREA", "nvarchar (10) NULL")
                CreaColonnaInDB("AZIENDA", "CodRegimeFiscale", "nvarchar (50) NULL")
                CreaColonnaInDB("AZIENDA", "DescrRegimeFiscale", "nvarchar (200) NULL")
                CreaColonnaInDB("AZIENDA", "SocioUnico", "bit NULL")
                CreaColonnaInDB("AZIENDA", "InLiquidazione", "bit NULL")

                cl._sql_comando("UPDATE AZIENDA SET PECAziendale = '' WHERE PECAziendale IS NULL", "")
                cl._sql_comando("UPDATE AZIENDA SET ProvUfficioREA = '' WHERE ProvUfficioREA IS NULL", "")
                cl._sql_comando("UPDATE AZIENDA SET CodRegimeFiscale = '' WHERE CodRegimeFiscale IS NULL", "")
                cl._sql_comando("UPDATE AZIENDA SET DescrRegimeFiscale = '' WHERE DescrRegimeFiscale IS NULL", "")
                cl._sql_comando("UPDATE AZIENDA SET SocioUnico = 'False' WHERE SocioUnico IS NULL", "")
                cl._sql_comando("UPDATE AZIENDA SET InLiquidazione = 'False' WHERE InLiquidazione IS NULL", "")

                If verificaEsistTabellaInDB("ImpostazioniCedente") = 1 Then
                    ' Each correlated subquery copies the value for the matching company. A
                    ' company with no ImpostazioniCedente row gets NULL again, undoing the empty
                    ' default set just above.
                    cl._sql_comando("UPDATE AZIENDA SET CodRegimeFiscale = (SELECT CodRegimeFiscale FROM ImpostazioniCedente WHERE IDAzienda = AZIENDA.IDAzienda)", "")
                    cl._sql_comando("UPDATE AZIENDA SET DescrRegimeFiscale = (SELECT DescrRegimeFiscale FROM ImpostazioniCedente WHERE IDAzienda = AZIENDA.IDAzienda)", "")
                    cl._sql_comando("UPDATE AZIENDA SET SocioUnico = (SELECT SocioUnico FROM ImpostazioniCedente WHERE IDAzienda = AZIENDA.IDAzienda)", "")
                    cl._sql_comando("UPDATE AZIENDA SET InLiquidazione = (SELECT InLiquidazione FROM ImpostazioniCedente WHERE IDAzienda = AZIENDA.IDAzienda)", "")

                    ' The source table is dropped only after all four columns have been copied.
                    EliminaTabella("ImpostazioniCedente")
                End If
            End If

            ' For databases up to 2956, the country and cadastral tables are rebuilt and reloaded
            ' unconditionally, even if the CodiceAT check earlier already did it in this same
            ' call.
            If verificaEsistTabellaInDB("TabCodiciCatastali") = 1 Then EliminaTabella("TabCodiciCatastali")
            If verificaEsistTabellaInDB("Tab_CodiciISOStati") = 1 Then EliminaTabella("Tab_CodiciISOStati")
            If verificaEsistTabellaInDB("TabCodFiscEU") = 1 Then EliminaTabella("TabCodFiscEU")


            Dim tbSQL As String = "CREATE TABLE [Tab_CodiciISOStati](" &
                    "[IDStato] [int] IDENTITY(1,1) NOT NULL, " &
                    " [CodContinente] [int] NULL, " &
                    " [DenomContinente] [nvarchar](200) NULL, " &
                    " [CodiceArea] [nvarchar](10) NULL," &
                    " [DenominazioneArea] [nvarchar](200) NULL," &
                    " [CodiceISTAT] [nvarchar](10) NULL," &
                    " [Descrizione] [nvarchar](200) NULL," &
                    " [DescrizioneEN] [nvarchar](200) NULL," &
                    " [CodiceMin] [nvarchar](10) NULL," &
                    " [CodiceAT] [nvarchar](10) NULL," &
                    " [CodiceUNSDM49] [nvarchar](10) NULL," &
                    " [CodISO] [nvarchar](10) NULL," &
                    " [CodiceISO3166alpha3] [nvarchar](10) NULL," &
                    " [CodiceISTATStatoPadre] [nvarchar](10) NULL," &
                    " [CodiceISOalpha3StatoPadre] [nvarchar](10) NULL)"
            Dim myDS3 As New System.Data.DataSet
            myDS3 = cl._DataSet(tbSQL, "Information_SCHEMA.tables")


            Dim tbSQL1 As String = "CREATE TABLE [TabCodFiscEU](" &
                   " [CodiceCatasto] [nvarchar](10) NULL," &
                   " [Provincia] [nvarchar](10) NULL," &
                   " [Luogo] [nvarchar](200) NULL )"
            Dim myDS4 As New System.Data.DataSet
            myDS4 = cl._DataSet(tbSQL1, "Information_SCHEMA.tables")


            ' *********** ESECUZIONE PROCEDURE SU FILE SQL
            EsecuzioneProceduresuFIleSql("CodAT")
        End If


        If NUmVersTabella <= 2957 Then
            ' These legacy e-invoice columns are dropped one by one, each only if still present.
            If verificaEsistColonnaInDB("TabElencoFatturePA", "Cliente") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "Cliente")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "TipoDocumento") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "TipoDocumento")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "Natura") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "Natura")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "XMLFirmato") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "XMLFirmato")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "XMLConservato") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "XMLConservato")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "DataFirmaXML") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "DataFirmaXML")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "IDAzienda") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "IDAzienda")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "DataConservazioneXML") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "DataConservazioneXML")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "predefinito") = 1 Then
                EliminaColonnaInDB("TabElencoFatturePA", "predefinito")
            End If

            ' Both branches run the same update, so every e-invoice row ends with format FPR12
            ' whether or not the column is new. CodiceValuta, just below, does the same with EUR.
            If verificaEsistColonnaInDB("TabElencoFatturePA", "FormatoTrasmissione") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "FormatoTrasmissione", "nvarchar (50) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET FormatoTrasmissione = 'FPR12'", "")
            Else
                cl._sql_comando("UPDATE TabElencoFatturePA SET FormatoTrasmissione = 'FPR12'", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "CodiceValuta") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "CodiceValuta", "nvarchar (10) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET CodiceValuta = 'EUR'", "")
            Else
                cl._sql_comando("UPDATE TabElencoFatturePA SET CodiceValuta = 'EUR'", "")
            End If

            ' The stamp duty and social-security fund fields start empty or zero, and only where
            ' they are NULL.
            If verificaEsistColonnaInDB("TabElencoFatturePA", "BolloVirtuale") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "BolloVirtuale", "nvarchar (50) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET BolloVirtuale = '' WHERE BolloVirtuale IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "ImportoBollo") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "ImportoBollo", "decimal (18,6) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET ImportoBollo = 0 WHERE ImportoBollo IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "TipoCassa") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "TipoCassa", "nvarchar(10) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET TipoCassa ='' " & " WHERE TipoCassa IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "AlCassa") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "AlCassa", "decimal(18, 6) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET AlCassa = 0 " & " WHERE AlCassa IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "ImportoContributoCassa") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "ImportoContributoCassa", "decimal(18, 6) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET ImportoContributoCassa = 0 " & " WHERE ImportoContributoCassa IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "ImponibileCassa") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "ImponibileCassa", "decimal(18, 6) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET ImponibileCassa = 0 " & " WHERE ImponibileCassa IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "AliquotaIVA") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "AliquotaIVA", "decimal(18, 6) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET AliquotaIVA = 0 " & " WHERE AliquotaIVA IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "RitenutaCassa") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "RitenutaCassa", "nvarchar(10) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET RitenutaCassa = '' " & " WHERE RitenutaCassa IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "NaturaCassa") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "NaturaCassa", "nvarchar(10) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET NaturaCassa = '' " & " WHERE NaturaCassa IS NULL", "")
            End If

            If verificaEsistColonnaInDB("TabElencoFatturePA", "RifAmministrazioneCassa") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "RifAmministrazioneCassa", "nvarchar(50) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET RifAmministrazioneCassa = '' " & " WHERE RifAmministrazioneCassa IS NULL", "")
            End If

            ' The public-administration customer flag starts False.
            If verificaEsistColonnaInDB("ANAGRAFICA", "bitClientePA") = 0 Then
                CreaColonnaInDB("ANAGRAFICA", "bitClientePA", "bit NULL")
                cl._sql_comando("UPDATE ANAGRAFICA SET bitClientePA = 'False' " & " WHERE bitClientePA IS NULL", "")
            End If

            ' Shared numbering for invoices and credit notes starts off.
            If verificaEsistColonnaInDB("TAB_PARAMETRI", "NumerazUgualFatt_NotaCredito") = 0 Then
                CreaColonnaInDB("TAB_PARAMETRI", "NumerazUgualFatt_NotaCredito", "bit NULL")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET NumerazUgualFatt_NotaCredito = 'False' " & " WHERE NumerazUgualFatt_NotaCredito IS NULL", "")
            End If
        End If

        ' The three place-name tables are dropped and rebuilt whenever gComuni lacks NomeRegione.
        ' This also covers a database without gComuni at all. Loading is left to
        ' EsecuzioneProceduresuFIleSql with GComuni, after the empty table exists.
        If verificaEsistColonnaInDB("gComuni", "NomeRegione") = 0 Then

            If verificaEsistTabellaInDB("gComuni") = 1 Then EliminaTabella("gComuni")
            If verificaEsistTabellaInDB("gProvince") = 1 Then EliminaTabella("gProvince")
            If verificaEsistTabellaInDB("gRegioni") = 1 Then EliminaTabella("gRegioni")

            Dim tbSQL As String = "CREATE TABLE [gComuni](" &
                " [IDComune] [int] IDENTITY(1,1) NOT NULL, " &
                " [Nome] [nvarchar](200) NOT NULL," &
                " [IDProvincia] [int] NOT NULL," &
                " [CAP] [nvarchar](5) NOT NULL," &
                " [NomeProvincia] [nvarchar](200) NULL," &
                " [Sigla] [nvarchar](2) NULL," &
                " [NomeRegione] [nvarchar](200) NULL )"
            Dim myDS3 As New System.Data.DataSet
            myDS3 = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

            ' *********** ESECUZIONE PROCEDURE SU FILE SQL
            EsecuzioneProceduresuFIleSql("GComuni")

        End If

        ' The administrative reference code is added with no default.
        If verificaEsistColonnaInDB("TabElencoFatturePA", "CodRifAmministrativoCedente") = 0 Then
            CreaColonnaInDB("TabElencoFatturePA", "CodRifAmministrativoCedente", "nvarchar (50)")
        End If

        ' The column name is built from GetHddID's result, so each distinct value adds its own
        ' selection column to ARTICOLI. For example, a result of ABC123 gives select_ABC123. The
        ' name is concatenated unbracketed into the SQL, so the value must form a valid
        ' identifier.
        Dim IDHD As String = GetHddID()
        Dim NomeCampoHD_ARTICOLI As String = "select_" & IDHD

        If verificaEsistColonnaInDB("ARTICOLI", NomeCampoHD_ARTICOLI) = 0 Then
            CreaColonnaInDB("ARTICOLI", NomeCampoHD_ARTICOLI, "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET " & NomeCampoHD_ARTICOLI & " = 'False' " & " WHERE " & NomeCampoHD_ARTICOLI & " IS NULL", "")
        End If

        ' Rounding of sales price lists starts off.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "bitArrotondaListiniVendita") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "bitArrotondaListiniVendita", "bit NULL")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET bitArrotondaListiniVendita = 'False' " & " WHERE bitArrotondaListiniVendita IS NULL", "")
        End If

        ' ********************** STRUTTURA DELLA TABELLA DI SINCRONIZZAZ. DEL  DB PER MODULO MOBILE
        If verificaEsistColonnaInDB("ARTICOLI_POS_VB", "Listino1") = 0 Then
            ' Ten price-list columns are added together under the Listino1 guard and then zeroed
            ' only where NULL.
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino1", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino2", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino3", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino4", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino5", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino6", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino7", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino8", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino9", "decimal(18, 6)")
            CreaColonnaInDB("ARTICOLI_POS_VB", "Listino10", "decimal(18, 6)")

            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino1 = '0' WHERE Listino1 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino2 = '0' WHERE Listino2 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino3 = '0' WHERE Listino3 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino4 = '0' WHERE Listino4 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino5 = '0' WHERE Listino5 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino6 = '0' WHERE Listino6 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino7 = '0' WHERE Listino7 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino8 = '0' WHERE Listino8 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino9 = '0' WHERE Listino9 IS NULL", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET Listino10 = '0' WHERE Listino10 IS NULL", "")

            ' The old ID is saved into IDArticoloOld before IDArticolo is zeroed below. Reversing
            ' this order would lose the link to the original article.
            CreaColonnaInDB("ARTICOLI_POS_VB", "IDArticoloOld", "int NULL")

            Dim strCmdSQL4 As String = "UPDATE ARTICOLI_POS_VB SET [IDArticoloOld] = [IDArticolo]"
            cl._sql_comando(strCmdSQL4, "")

            ' Article, category and button IDs, together with both POS flags, are reset for every
            ' row after the copy.
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET IDArticolo = '0' ", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET IDCategoria = '0' ", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET bitCategPos = 'False' ", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET bitArticoloPos = 'False' ", "")
            cl._sql_comando("UPDATE ARTICOLI_POS_VB SET IDPulsante = '0' ", "")
        End If

        ' The subject-type table is rebuilt only when it already exists. It gets four fixed
        ' entries, so references to IDs 1, 2, 13 and 14 keep their meaning.
        If verificaEsistTabellaInDB("Tab_TipologiaSoggetto") = 1 Then
            EliminaTabella("Tab_TipologiaSoggetto")

            Dim tbSQL As String = "CREATE TABLE [Tab_TipologiaSoggetto](" &
                " [IDTipologia] [int] IDENTITY(14,1) NOT NULL, " &
                " [Descrizione] [nvarchar](50) NULL," &
                " [Note] [nvarchar](300) NULL)"

            Dim myDS3 As New System.Data.DataSet
            myDS3 = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

            ' Each seed switches IDENTITY_INSERT on and off inside its own batch, so the explicit
            ' ID is accepted.
            Dim cmSq1 As String = " SET IDENTITY_INSERT [Tab_TipologiaSoggetto] ON " _
                & " INSERT INTO [Tab_TipologiaSoggetto] ([IDTipologia],[Descrizione],[Note]) VALUES (1, N'Società', N'') SET IDENTITY_INSERT [Tab_TipologiaSoggetto] OFF "
            cl._sql_comando(cmSq1, "")

            Dim cmSq2 As String = "SET IDENTITY_INSERT [Tab_TipologiaSoggetto] ON" _
                & " INSERT INTO [Tab_TipologiaSoggetto] ([IDTipologia],[Descrizione],[Note]) VALUES (2, N'Ditta Individuale', N'') SET IDENTITY_INSERT [Tab_TipologiaSoggetto] OFF"
            cl._sql_comando(cmSq2, "")

            Dim cmSq3 As String = "SET IDENTITY_INSERT [Tab_TipologiaSoggetto] ON" _
                & " INSERT INTO [Tab_TipologiaSoggetto] ([IDTipologia],[Descrizione],[Note]) VALUES (13, N'Persona Fisica', N'') SET IDENTITY_INSERT [Tab_TipologiaSoggetto] OFF"
            cl._sql_comando(cmSq3, "")

            Dim cmSq4 As String = " SET IDENTITY_INSERT [Tab_TipologiaSoggetto] ON" _
                & " INSERT INTO [Tab_TipologiaSoggetto] ([IDTipologia],[Descrizione],[Note]) VALUES (14, N'Condominio/Associazione', N'') SET IDENTITY_INSERT [Tab_TipologiaSoggetto] OFF"
            cl._sql_comando(cmSq4, "")

        End If

        ' The server serial, backup paths and last-backup text are added with no defaults.
        If verificaEsistColonnaInDB("AZIENDA", "SerHdPCServer") = 0 Then
            CreaColonnaInDB("AZIENDA", "SerHdPCServer", "nvarchar (50) NULL")
        End If

        If verificaEsistColonnaInDB("AZIENDA", "PathFileBackupLocale") = 0 Then
            CreaColonnaInDB("AZIENDA", "PathFileBackupLocale", "nvarchar (500) NULL")
        End If

        If verificaEsistColonnaInDB("AZIENDA", "PathFIleBackupPredef") = 0 Then
            CreaColonnaInDB("AZIENDA", "PathFIleBackupPredef", "nvarchar (500) NULL")
        End If

        If verificaEsistColonnaInDB("AZIENDA", "LastBackup") = 0 Then
            CreaColonnaInDB("AZIENDA", "LastBackup", "nvarchar (50) NULL")
        End If

        ' The last barcode counter is added without a starting value.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "LastCountBarcode") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "LastCountBarcode", "[int] NULL")
        End If

        If verificaEsistColonnaInDB("TabElencoFatturePA", "Anno") = 0 Then
            CreaColonnaInDB("TabElencoFatturePA", "Anno", "[int] NULL")

            ' Anno is filled from the year of DataDoc for every existing e-invoice.
            Dim strCmdSQL As String = "UPDATE TabElencoFatturePA SET [Anno] = YEAR(DataDoc)"
            cl._sql_comando(strCmdSQL, "")

            Dim TabellaCodIVa As New System.Data.DataSet

            ' Only XML-generated invoices of the year in the filter are renumbered. The query has
            ' no ORDER BY, so the order of 1, 2, 3 follows whatever order SQL Server returns.
            TabellaCodIVa = cl._DataSet("SELECT * FROM TabElencoFatturePA WHERE Anno = '2020' AND XMLGenerato = 'True' ", "TabellaCodiciIva")
            Dim Progressivo As Integer = 1
            For Riga As Integer = 0 To TabellaCodIVa.Tables(0).Rows.Count - 1
                Dim ID As Integer = TabellaCodIVa.Tables(0).Rows(Riga)("ID")
                ' Each row's ID is an integer, so the concatenated WHERE contains only digits.
                cl._sql_comando("UPDATE TabElencoFatturePA SET [NumProgressivo] = " & Progressivo & " WHERE ID ='" & ID & "'", "")
                Progressivo = Progressivo + 1
            Next

        End If

        ' The default email template for contact PDFs is added without a value.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "IDModEmailPredefPdfNominativo") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "IDModEmailPredefPdfNominativo", "[int] NULL")
        End If

        If verificaEsistColonnaInDB("ANAGRAFICA", "DataUltimoDoc") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "DataUltimoDoc", "[date] NULL")

            ' Each contact gets the date of its most recent document. Contacts without documents
            ' get NULL, and the row with ID 0 is skipped.
            Dim strCmdSQL As String = " UPDATE [ANAGRAFICA] SET [DataUltimoDoc] = " &
                "(SELECT  MAX(DISTINCT DataDocumento) AS DataUltimoDoc FROM TabDocumenti WHERE  (IDAnagrafica = ANAGRAFICA.IDAnagrafica)) " &
                " WHERE IDAnagrafica <> 0"
            cl._sql_comando(strCmdSQL, "")
        End If

        ' The brand table is created empty, and the brand text on articles starts empty.
        If verificaEsistTabellaInDB("Tab_Marche") = 0 Then
            Dim tbSQL As String = "CREATE TABLE Tab_Marche ( [IDMarca] [int] IDENTITY(1,1) NOT NULL, [Marca] [nvarchar](300) NULL); "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "Marca") = 0 Then
            CreaColonnaInDB("ARTICOLI", "Marca", "nvarchar (300)")
            cl._sql_comando("UPDATE ARTICOLI SET Marca = ''", "")
        End If

        ' ServPrestaShop starts at 0 for every company, which makes the licence check below
        ' eligible to run.
        If verificaEsistColonnaInDB("AZIENDA", "ServPrestaShop") = 0 Then
            CreaColonnaInDB("AZIENDA", "ServPrestaShop", "int NULL")
            cl._sql_comando("UPDATE AZIENDA SET ServPrestaShop = '0' WHERE ServPrestaShop IS NULL", "")
        End If


        ' The online check runs only with a connection and only while the e-commerce service flag
        ' is still 0, so an enabled installation never queries again.
        If ConnessioneInternet() And _ServAttivoPrestaShop = 0 Then

            Dim CodAttivSw As String = _LeggiCodAttivazLicenza()

            Dim fornitura As New GalsaNor.it.evralix.www.Service1

            ' Single quotes in the activation code are doubled before it is placed into the remote
            ' query string. IDCliente comes back as an integer and is concatenated into the second
            ' query.
            Dim IDCliente As Integer = fornitura.SqlScalar_int("SELECT `IDCliente` FROM `TabLicenzeAttivate` WHERE `CodAttivazLicenza`= '" & Replace(CodAttivSw, "'", "''") & "';")
            Dim ModuloAbilitato As Integer = fornitura.SqlScalar_int("SELECT `AbilitaModuloPShop` FROM `TabClientiSoftware` WHERE `IDCliente`= " & IDCliente & ";")
            ' Any nonzero flag counts as enabled. The global flag is set first, then the AZIENDA
            ' column, then UpdateCampiPrestashop runs.
            If ModuloAbilitato Then
                _ServAttivoPrestaShop = 1
                cl._sql_comando("UPDATE AZIENDA SET ServPrestaShop = '1'", "")
                ' ************ AGGIORNA DATABASE PER LE CHIAVI PRIMARIE
                UpdateCampiPrestashop()
            End If
        End If

        ' Exclusion from the partitario starts False for every contact.
        If verificaEsistColonnaInDB("ANAGRAFICA", "EscludiInPartitario") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "EscludiInPartitario", "bit NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET EscludiInPartitario = 'False' WHERE EscludiInPartitario IS NULL", "")
        End If

        If NUmVersTabella <= 2985 Then
            ' MP23 is inserted without a check on whether it already exists, so this relies on the
            ' version gate to run only once.
            InsertNewCod_TD_FattPa()
            Dim CmdSql As String = "INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica]) VALUES (N'MP23','PagoPA',N'MP')"
            cl._sql_comando(CmdSql, "")
        End If

        ' Adding AswCodIVA triggers a reset: Natura is cleared on every VAT code, zero-rate codes
        ' are set back to Non Associato, and the nature codings are replaced.
        If verificaEsistColonnaInDB("TabellaCodiciIva", "AswCodIVA") = 0 Then
            CreaColonnaInDB("TabellaCodiciIva", "AswCodIVA", "nvarchar (100) NULL")
            cl._sql_comando("UPDATE TabellaCodiciIva SET [AswCodIVA] = ''", "")
            cl._sql_comando("UPDATE TabellaCodiciIva SET [Natura] = ''", "")
            cl._sql_comando("UPDATE TabellaCodiciIva SET Natura = 'Non Associato' WHERE AliquotaIva = '0' ", "")

            If verificaEsistColonnaInDB("TabCodificaFattPA", "AswCodIVA") = 0 Then CreaColonnaInDB("TabCodificaFattPA", "AswCodIVA", "nvarchar (100) NULL") : cl._sql_comando("UPDATE TabCodificaFattPA SET [AswCodIVA] = ''", "")

            ' All nature codings are deleted before InsertNewCod_Natura_AswCodIVA_FattPa inserts
            ' them again, so the new set does not duplicate the old one.
            cl._sql_comando("DELETE FROM TabCodificaFattPA WHERE TipoCodifica ='N'", "")
            InsertNewCod_Natura_AswCodIVA_FattPa()
        End If

        ' The web-orders flag starts False for every article.
        If verificaEsistColonnaInDB("ARTICOLI", "ArticoloWebOrdini") = 0 Then
            CreaColonnaInDB("ARTICOLI", "ArticoloWebOrdini", "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [ArticoloWebOrdini] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "IDSottocategoria") = 0 Then
            ' Subcategory, collection and the SOTTOCATEGORIE table are added together under the
            ' single IDSottocategoria guard.
            CreaColonnaInDB("ARTICOLI", "IDSottocategoria", "int NULL")
            cl._sql_comando("UPDATE ARTICOLI SET IDSottocategoria = '0'", "")

            CreaColonnaInDB("ARTICOLI", "Collezione", "nvarchar (100) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [Collezione] = ''", "")

            If verificaEsistTabellaInDB("SOTTOCATEGORIE") = 0 Then
                Dim tbSQL As String = "CREATE TABLE SOTTOCATEGORIE ( [IDSottoCategoria] [int] IDENTITY(1,1) NOT NULL, [IDcategorie] [int] NULL, [SottoCategoria] [nvarchar](500) NULL); "
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
            End If
        End If


        ' The backup code has no default, while the backup service starts at 0.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "codiceBackup") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "codiceBackup", "nvarchar(20) NULL")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "servizioBackup") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "servizioBackup", "int NULL")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [servizioBackup] = '0'", "")
        End If

        ' Brand and subcategory text on document lines start empty and are added together.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "Marca") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "Marca", "nvarchar (500) NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [Marca] = ''", "")

            CreaColonnaInDB("TabDocumenti_Dettaglio", "SottoCategoria", "nvarchar (500) NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [SottoCategoria] = ''", "")
        End If

        ' The link between suppliers and brands is created empty.
        If verificaEsistTabellaInDB("Tab_Marche_Fornitori") = 0 Then
            Dim tbSQL As String = "CREATE TABLE Tab_Marche_Fornitori ( [ID] [int] IDENTITY(1,1) NOT NULL, [CodFornitore] [nvarchar] (500), [IDFornitore] [int] NULL,  [IDMarca] [int] NULL)"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        AumentaDimETipoColonna("TabModalitaPagamento", "descrizione", "nvarchar(300) NULL")

        ' The associated warehouse starts at 0. Databases up to 3000 then overwrite it with the
        ' default warehouse.
        If verificaEsistColonnaInDB("ARTICOLI", "IDMagazzinoAssociato") = 0 Then
            CreaColonnaInDB("ARTICOLI", "IDMagazzinoAssociato", "int NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [IDMagazzinoAssociato] = 0", "")
        End If

        If NUmVersTabella <= 3000 Then
            ' Every article is assigned IDMagazzinoPredef, replacing any value, including 0 when
            ' the parameter is 0.
            Dim MagazzinoPredef As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            cl._sql_comando("UPDATE ARTICOLI SET [IDMagazzinoAssociato] = '" & MagazzinoPredef & "'", "")


            ' Each payment mode gains a bank, a number of extra days and an extra-days flag,
            ' starting at 0, 0 and False.
            If verificaEsistColonnaInDB("TabModalitaPagamento", "IDBanca") = 0 Then
                CreaColonnaInDB("TabModalitaPagamento", "IDBanca", "int NULL")
                cl._sql_comando("UPDATE TabModalitaPagamento SET [IDBanca] = 0", "")
            End If

            If verificaEsistColonnaInDB("TabModalitaPagamento", "nGiorniAdd") = 0 Then
                CreaColonnaInDB("TabModalitaPagamento", "nGiorniAdd", "int NULL")
                cl._sql_comando("UPDATE TabModalitaPagamento SET [nGiorniAdd] = 0", "")
            End If

            If verificaEsistColonnaInDB("TabModalitaPagamento", "opzGiorniAdd") = 0 Then
                CreaColonnaInDB("TabModalitaPagamento", "opzGiorniAdd", "bit NULL")
                cl._sql_comando("UPDATE TabModalitaPagamento SET [opzGiorniAdd] = 'False'", "")
            End If

            If verificaEsistTabellaInDB("TabRatePagamenti") = 0 Then
                ' Inside the SQL, the IF NOT EXISTS repeats the table check against
                ' INFORMATION_SCHEMA.COLUMNS, so the CREATE is skipped if any column of that table
                ' name is already listed.
                Dim tbSQL As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabRatePagamenti')" &
                    "CREATE TABLE TabRatePagamenti ( [IDRata] [int] IDENTITY(1,1) NOT NULL, [nGiorniScad] [int] NULL, [IDModPagamento] [int] NULL, [PagFineMese] [bit] NULL, CONSTRAINT [PK_TabRatePagamenti] PRIMARY KEY CLUSTERED  ( [IDRata] ASC  )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]  ) ON [PRIMARY]  "
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

                ' ************ PER OGNI PAGAMENTO RECUPERA LE SCADENZE E INSERISCILE NELLA NUOVA TABELLA
                Dim TabellaPagamenti As New System.Data.DataSet
                ' The rates are migrated from the eight Scad columns of each payment mode into one
                ' row per instalment. IDModPagamento, PagamentoFineMese and the Scad values are
                ' cast directly, so they must be non-NULL.
                TabellaPagamenti = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento(Nothing)

                For Riga As Integer = 0 To TabellaPagamenti.Tables(0).Rows.Count - 1
                    Dim IDModPagamento As Integer = TabellaPagamenti.Tables(0).Rows(Riga)("IDModPagamento")
                    Dim PagamentoFineMese As Boolean = TabellaPagamenti.Tables(0).Rows(Riga)("PagamentoFineMese")

                    For x As Integer = 1 To 8
                        Dim fldNome As String = "Scad" & Convert.ToString(x)
                        Dim nGiorniScad As Integer = TabellaPagamenti.Tables(0).Rows(Riga)(fldNome)

                        ' Scad1 is always written, even when 0, so every mode keeps at least one
                        ' instalment. Scad2 to Scad8 are written only when nonzero. For example,
                        ' 30, 60 and then zeros give two rows, for 30 and 60 days.
                        If fldNome = "Scad1" Then
                            InsertScadenzeRateInTab(nGiorniScad, IDModPagamento, PagamentoFineMese)
                        Else
                            If TabellaPagamenti.Tables(0).Rows(Riga)(fldNome) <> 0 Then InsertScadenzeRateInTab(nGiorniScad, IDModPagamento, PagamentoFineMese)
                        End If
                    Next

                Next

                ' The eight Scad columns and PagamentoFineMese are dropped only after every mode
                ' has been copied. Dropping them first would lose the schedules.
                For x As Integer = 1 To 8
                    Dim fldNome As String = "Scad" & Convert.ToString(x)
                    EliminaColonnaInDB("TabModalitaPagamento", fldNome)
                Next

                EliminaColonnaInDB("TabModalitaPagamento", "PagamentoFineMese")

            End If

            ' The table of free-text entries is created empty.
            If verificaEsistTabellaInDB("TabVociLibere") = 0 Then
                Dim tbSQL As String = "CREATE TABLE TabVociLibere ( [id] [int] IDENTITY(1,1) NOT NULL, [Tipo] [int] NULL,  [Descrizione] nvarchar (500) NULL)"
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

            End If

            ' The three free fields on documents start empty. The identical block that follows
            ' finds the columns already present and does nothing.
            If verificaEsistColonnaInDB("TabDocumenti", "Libero1") = 0 Then
                CreaColonnaInDB("TabDocumenti", "Libero1", "nvarchar(500) NULL")
                CreaColonnaInDB("TabDocumenti", "Libero2", "nvarchar(500) NULL")
                CreaColonnaInDB("TabDocumenti", "Libero3", "nvarchar(500) NULL")

                cl._sql_comando("UPDATE TabDocumenti SET [Libero1] = ''", "")
                cl._sql_comando("UPDATE TabDocumenti SET [Libero2] = ''", "")
                cl._sql_comando("UPDATE TabDocumenti SET [Libero3] = ''", "")

            End If

            If verificaEsistColonnaInDB("TabDocumenti", "Libero1") = 0 Then
                CreaColonnaInDB("TabDocumenti", "Libero1", "nvarchar(500) NULL")
                CreaColonnaInDB("TabDocumenti", "Libero2", "nvarchar(500) NULL")
                CreaColonnaInDB("TabDocumenti", "Libero3", "nvarchar(500) NULL")

                cl._sql_comando("UPDATE TabDocumenti SET [Libero1] = ''", "")
                cl._sql_comando("UPDATE TabDocumenti SET [Libero2] = ''", "")
                cl._sql_comando("UPDATE TabDocumenti SET [Libero3] = ''", "")
            End If

            ' The show-after-due-date flag starts False.
            If verificaEsistColonnaInDB("TabPromemoriaConti", "MostraOltrelaScadenza") = 0 Then CreaColonnaInDB("TabPromemoriaConti", "MostraOltrelaScadenza", "bit NULL") : cl._sql_comando("UPDATE TabPromemoriaConti SET [MostraOltrelaScadenza] = 'False'", "")

            ' ************** DOC PASSIVI : MEMORIZZAZIONE DELLA DATA DEL DOCUMENTO NELLA PRIMA NOTA CONTABILE
            If verificaEsistColonnaInDB("TabPrimaNotaContabile", "DataFattFornitore") = 0 Then
                ' The supplier invoice date is stored as text of up to 10 characters and starts
                ' empty.
                CreaColonnaInDB("TabPrimaNotaContabile", "DataFattFornitore", "nvarchar(10) NULL")
                cl._sql_comando("UPDATE TabPrimaNotaContabile SET [DataFattFornitore] = ''", "")
            End If

            ' Automatic row sizing is set off at the end of the 3000 block.
            _Agg_AutoSizeRows(False)

        End If

        ' The document type code on e-invoices starts empty.
        If verificaEsistColonnaInDB("TabElencoFatturePA", "CodTipoDocumento") = 0 Then
            CreaColonnaInDB("TabElencoFatturePA", "CodTipoDocumento", "nvarchar(10) NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [CodTipoDocumento] = ''", "")
        End If

        ' Revenue on movements starts at zero.
        If verificaEsistColonnaInDB("MovimentazioneArticoli", "TotImponibileRicavo") = 0 Then
            CreaColonnaInDB("MovimentazioneArticoli", "TotImponibileRicavo", "decimal (18, 6) NULL")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET [TotImponibileRicavo] = '0'", "")
        End If

        ' The declaration-of-intent table stores the plafond and invoiced totals as decimal(18,6).
        If verificaEsistTabellaInDB("TabDichiarazioneIntento") = 0 Then
            Dim tbSQL As String = "CREATE TABLE TabDichiarazioneIntento ( [IDDicIntento] [int] IDENTITY(1,1) NOT NULL, [IDAnagrafica] [int] NULL, " &
                " [AnnoCompetenza] nvarchar(10) NULL, " &
                " [NumProtocollo] nvarchar(50) NULL, " &
                " [DataRicevuta] date NULL, " &
                " [Tipo] nvarchar(50) NULL, " &
                " [Plafond] decimal (18, 6) NULL, " &
                " [TotFatturato] decimal (18, 6) NULL, " &
                " [DataRevoca] date NULL)"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

        End If


        ' The three declaration columns on document lines are added together. The two matching
        ' exemption VAT codes are inserted in the same pass, so they appear once.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "IDDicIntento") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "IDDicIntento", "int NULL")
            CreaColonnaInDB("TabDocumenti_Dettaglio", "NumProtocollo", "nvarchar(50) NULL")
            CreaColonnaInDB("TabDocumenti_Dettaglio", "DataRicevuta", "date NULL")

            ' DataRicevuta is left NULL, while the ID and protocol number get 0 and an empty
            ' string.
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [IDDicIntento] = '0'", "")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [NumProtocollo] = ''", "")

            SQL_InserisciInTabellaCodiciIva("Non Imponibile - Art.8 Co.2 DPR 633/1972", "E0Art8")
            SQL_InserisciInTabellaCodiciIva("Non Imponibile - Art.9 Co.2 DPR 633/1972", "E0Art9")

        End If

        ' The voucher register is created empty. Its expiry date, and the voucher link on lines,
        ' are added by the guards below.
        If verificaEsistTabellaInDB("TabRegBuonoAcquisti") = 0 Then
            Dim tbSQL As String = "CREATE TABLE TabRegBuonoAcquisti ( [IDBuono] [int] IDENTITY(1,1) NOT NULL, [IDAnagrafica] [int] NULL, " &
                " [Data] date NULL, " &
                " [Barcode] nvarchar(50) NULL, " &
                " [IDCodiceIva] [int] NULL, " &
                " [AliquotaIva] decimal (18, 6) NULL, " &
                " [TotaleCredito] decimal (18, 6) NULL, " &
                " [TotaleCreditoIvato] decimal (18, 6) NULL, " &
                " [TotaleResiduo] decimal (18, 6) NULL, " &
                " [TotaleResiduoIvato] decimal (18, 6) NULL)"

            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

        End If

        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "IDBuono") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "IDBuono", "int NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [IDBuono] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "QtàRiordino") = 0 Then
            CreaColonnaInDB("ARTICOLI", "QtàRiordino", "real")
            cl._sql_comando("UPDATE ARTICOLI SET [QtàRiordino] = '0'", "")
        End If

        ' Credit limit and its flag start at zero and off for every contact.
        If verificaEsistColonnaInDB("ANAGRAFICA", "Garsavia") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "Garsavia", "decimal (18, 6) NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET [Garsavia] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ANAGRAFICA", "bitAttivaGarsavia") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "bitAttivaGarsavia", "bit NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET [bitAttivaGarsavia] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("TabRegBuonoAcquisti", "DataScadenzaBuono") = 0 Then
            CreaColonnaInDB("TabRegBuonoAcquisti", "DataScadenzaBuono", "date NULL")
        End If

        ' Existing documents are marked as not printed, and existing e-invoices as not delivered.
        If verificaEsistColonnaInDB("TabDocumenti", "DocStampato") = 0 Then
            CreaColonnaInDB("TabDocumenti", "DocStampato", "bit NULL")
            cl._sql_comando("UPDATE TabDocumenti SET [DocStampato] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("TabElencoFatturePA", "XMLConsegnato") = 0 Then
            CreaColonnaInDB("TabElencoFatturePA", "XMLConsegnato", "bit NULL")
            cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLConsegnato] = 'False'", "")
        End If


        '******************************** CORREZIONE DEI DOCUMENTI ********************************************************          

        ' SE IL DOCUEMTNO E' STATO GENERATO IMPORTANDO LE GIACENZE ALLORA IL MAGAZZINO PRED VA MODIFICATO
        Dim IDMagazzinoDoc1 As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
        If IDMagazzinoDoc1 = 0 Then IDMagazzinoDoc1 = 1
        Dim MagazzinoDoc1 As String = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino ='" & IDMagazzinoDoc1 & "'"))

        ' Only lines with a warehouse of 0 and an article other than 0 are changed. Lines without
        ' an article keep 0. This runs on every call.
        cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [IDMagazzino] = '" & IDMagazzinoDoc1 & "' " &
                        " WHERE (IDMagazzino = '0') AND (IDarticolo <> '0') ", "")

        ' Single quotes in the warehouse name are doubled before it is embedded in the UPDATE, so
        ' a name such as Dell'Angolo does not break the statement.
        cl._sql_comando("UPDATE MovimentazioneArticoli SET [IDMagazzino] = '" & IDMagazzinoDoc1 & "'
 ,[Magazzino] = '" & Replace(MagazzinoDoc1, "'", "''") & "' " &
                        " WHERE (IDMagazzino = '0') AND (IDarticolo <> '0') ", "")

        ' *********** GESTIONE DEGLI ARTICOLI
        If verificaEsistColonnaInDB("ARTICOLI", "Sc4Art") = 0 Then
            ' Discounts 4 and 5 on articles start at zero.
            CreaColonnaInDB("ARTICOLI", "Sc4Art", "decimal (18, 6) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [Sc4Art] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "Sc5Art") = 0 Then
            CreaColonnaInDB("ARTICOLI", "Sc5Art", "decimal (18, 6) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [Sc5Art] = '0'", "")
        End If


        ' This gate is strict, so version 3004 itself is skipped, unlike the <= gates above.
        If NUmVersTabella < 3004 Then
            ' ************************************ nuovo DB senza le contabilità
            If verificaEsistTabellaInDB("TabAutisti") = 0 Then
                ' SET ANSI_NULLS and QUOTED_IDENTIFIER are sent in the same batch, so they apply
                ' to this CREATE. The driver, vehicle and deadline tables get clustered primary
                ' keys.
                Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabAutisti ( [IDAutista] [int] IDENTITY(1,1) NOT NULL, [Cognome] nvarchar(100) NULL, " &
            " [Nome] nvarchar(50) NULL, " &
            " [Telefono] nvarchar(50) NULL, " &
            " [NPatente] nvarchar(50) NULL, " &
            " [Note] nvarchar(MAX) NULL, " &
            "CONSTRAINT [PK_TabAutisti] PRIMARY KEY CLUSTERED ( [IDAutista] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
            ") ON [PRIMARY] " &
            "TEXTIMAGE_ON [PRIMARY]"
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
            End If

            If verificaEsistTabellaInDB("TabVeicoli") = 0 Then
                Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabVeicoli (" &
            " [IDVeicolo] [int] IDENTITY(1,1) NOT NULL," &
            " [TipoVeicolo] nvarchar(100) NULL, " &
            " [Targa] nvarchar(50) NULL, " &
            " [Telaio] nvarchar(50) NULL, " &
            " [Immatricolazione] nvarchar(50) NULL, " &
            " [Alimentazione] nvarchar(100) NULL, " &
            "CONSTRAINT [PK_TabVeicoli] PRIMARY KEY CLUSTERED ( [IDVeicolo] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
            ") ON [PRIMARY]"
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
            End If

            If verificaEsistTabellaInDB("TabVeicoliTipoScadenze ") = 0 Then
                Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabVeicoliTipoScadenze  ( " &
            "[IDTipoScadenza] [int] IDENTITY(1,1) NOT NULL, " &
            "[Descrizione] nvarchar(300) NULL, " &
            "CONSTRAINT [PK_TabVeicoliTipoScadenze] PRIMARY KEY CLUSTERED ( [IDTipoScadenza] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
            ") ON [PRIMARY]"
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

            End If

            If verificaEsistTabellaInDB("ElencoScadenzeVeicoli ") = 0 Then
                Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON  CREATE TABLE ElencoScadenzeVeicoli  ( " &
            "[IDScadenzaVeicolo] [int] IDENTITY(1,1) NOT NULL, " &
            "[IDVeicolo] [int] NULL, " &
            " [IDTipoScadenza] [int] NULL, " &
            " [DataScadenza] date NULL, " &
            "CONSTRAINT [PK_ElencoScadenzeVeicoli] PRIMARY KEY CLUSTERED  ( [IDScadenzaVeicolo] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
            ") ON [PRIMARY]"
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

            End If

            If verificaEsistTabellaInDB("TabViaggiSpedizioni") = 0 Then
                Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabViaggiSpedizioni ( " &
            "[Id] [int] IDENTITY(1,1) NOT NULL, " &
            "[numeroViaggio] nvarchar(50) NULL, " &
            " [DataPartenza] date NULL, " &
            " [DataArrivo] date NULL, " &
            " [LuogoPartenza] nvarchar(50) NULL, " &
            " [Destinazione] nvarchar(50) NULL, " &
            " [TariffaApplicata] decimal (18, 6) NULL, " &
            " [Acconto] decimal (18, 6) NULL, " &
            " [Padroncino] nvarchar(max) NULL, " &
            " [Note] nvarchar(MAX) NULL, " &
            " [Pagato] bit NULL, " &
            "[IDVeicolo] int NULL, " &
            "[IDAutista] int NULL, " &
            "CONSTRAINT [PK_TabViaggiSpedizioni] PRIMARY KEY CLUSTERED " &
            "( " &
            "[Id] ASC " &
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
                Dim myDs As New System.Data.DataSet
                myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

                ' The nine deadline types are inserted on their own connection, and only in the
                ' pass that creates TabViaggiSpedizioni. A database that already had the trips
                ' table never gets these seeds.
                Dim connection As New SqlConnection(DB_connessione.GetConnectionString)
                connection.Open()

                Dim sqlStr As String = "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Assicurazione') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Bollo') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Revisione Bombola Gas') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Revisione') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Tagliando') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Cambio Olio') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Cambio Pneumatici') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Cambio Filtri') " &
            "INSERT [TabVeicoliTipoScadenze] ([Descrizione]) VALUES (N'Data Revisione Freni')"
                Dim cmd As New SqlCommand(sqlStr, connection)
                ' ExecuteReader runs the INSERT batch. Closing the connection on the next line
                ' also ends the reader.
                cmd.ExecuteReader()
                connection.Close()

            End If

            ' The accounting tables are set up through ClScrittureContabili only when
            ' TabLibroGiornale is missing.
            If verificaEsistTabellaInDB("TabLibroGiornale") = 0 Then
                Dim Update As New ClScrittureContabili
                Update.Update_Contabilità()
            End If

        End If

        ' These guards bring an existing trips table up to the current columns. New amounts and
        ' flags start NULL.
        If verificaEsistTabellaInDB("TabViaggiSpedizioni") = 1 Then

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "IDVeicolo") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "IDVeicolo", "int NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "IDAutista") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "IDAutista", "int NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "IDVettore") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "IDVettore", "int NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "IDRimorchio") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "IDRimorchio", "int NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "DaSaldareTariffaViaggio") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "DaSaldareTariffaViaggio", "decimal (18, 6) NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "CompensoAutista") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "CompensoAutista", "decimal (18, 6) NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "AccontoAutista") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "AccontoAutista", "decimal (18, 6) NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "DaSaldareAutista") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "DaSaldareAutista", "decimal (18, 6) NULL")
            End If

            If verificaEsistColonnaInDB("TabViaggiSpedizioni", "SaldatoAutista") = 0 Then
                CreaColonnaInDB("TabViaggiSpedizioni", "SaldatoAutista", "bit NULL")
            End If

            ' numeroViaggio becomes int, so any existing value must be numeric text for the
            ' conversion to succeed.
            AumentaDimETipoColonna("TabViaggiSpedizioni", "numeroViaggio", "int NULL")

        End If

        ' Journal entries with an empty name and document type 0 are detached from any contact on
        ' every call.
        cl._sql_comando("UPDATE TabPrimaNotaContabile SET [IDAnagrafica] = '0' WHERE (LEN(RagSociale_Nominativo) = 0) AND (TipoDocumento = 0)", "")


        ' Partial payments are stored one row per payment date and amount.
        If verificaEsistTabellaInDB("TabPagamentiDettagli") = 0 Then
            Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabPagamentiDettagli ( [IDDettPagamento] [int] IDENTITY(1,1) NOT NULL, [IDPagamento] [int] NULL, [IDDocumento] [int] NULL, [DataPagamento] date NULL, " &
                " [DescrizionePagamento] [nvarchar](300) NULL, " &
                " [ImportoPagato] decimal (18, 6) NULL, " &
                " CONSTRAINT [PK_TabPagamentiDettagli] PRIMARY KEY CLUSTERED ( [IDDettPagamento] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
                ") ON [PRIMARY]"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

        End If

        ' **************** CREAZIONE DI NUOVI CAMPI PER LA GESTIONE
        ' ************** DELLE PROGAMMAZIONI, ORDINI AI FORNITORI E DDT A FORNITORI
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "CodProduzione") = 0 Then CreaColonnaInDB("TabDocumenti_Dettaglio", "CodProduzione", "int NULL") : cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [CodProduzione] = '0'", "")
        ' These order and delivery-note origin IDs, like the production code just above, start at
        ' 0 on every existing line.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "IDOrigineOrdine") = 0 Then CreaColonnaInDB("TabDocumenti_Dettaglio", "IDOrigineOrdine", "int NULL") : cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [IDOrigineOrdine] = '0'", "")
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "IDOrigineDDT") = 0 Then CreaColonnaInDB("TabDocumenti_Dettaglio", "IDOrigineDDT", "int NULL") : cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [IDOrigineDDT] = '0'", "")

        ' The documents-included table holds the CUP, CIG and order references for each e-invoice.
        If verificaEsistTabellaInDB("TabDocInclusiFatturePA") = 0 Then
            Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabDocInclusiFatturePA ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDDocumento] [int] NULL, [IDDocIncluso] [int] NULL, [IDTipoDoc] [int] NULL, [DescrizioneDoc] [nvarchar](50) NULL, [NumDoc] [nvarchar](50) NULL, [DataDoc] [datetime] NULL, [NumItem] [nvarchar](50) NULL, [CodCommessa] [nvarchar](100) NULL, [CodiceCup] [nvarchar](50) NULL, [CodiceCIG] [nvarchar](50) NULL, CONSTRAINT [PK_TabDocInclusiFatturePA] PRIMARY KEY CLUSTERED ( [ID] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] ) ON [PRIMARY]"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        ' The line position starts at 0.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "nPos") = 0 Then
            CreaColonnaInDB("TabDocumenti_Dettaglio", "nPos", "int NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [nPos] = '0'", "")
        End If

        ' Other line data for e-invoices is stored by document and line number.
        If verificaEsistTabellaInDB("TabAltriDatiLineeFattPA") = 0 Then
            Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabAltriDatiLineeFattPA ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDDocumento] [int] NULL, [NRiga] [int] NULL, [TipoDettaglio] [nvarchar](100) NULL, [CodiceTipo] [nvarchar](100) NULL, [CodiceValore] [nvarchar](100) NULL, [TipoDato] [nvarchar](100) NULL, [RiferimentoTesto] [nvarchar](50) NULL, [RiferimentoNumero] [int] NULL, [RiferimentoData] [datetime] NULL, CONSTRAINT [PK_TabAltriDatiLineeFattPA] PRIMARY KEY CLUSTERED ( [ID] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] ) ON [PRIMARY]"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

        End If

        ' The formats table is created by ClassFormati on every call, and that call decides itself
        ' whether anything is needed.
        Dim ClassFormato As New ClassFormati
        ClassFormato.CreateTableFormati()

        ' Long description, short description and product name start empty for every article.
        If verificaEsistColonnaInDB("ARTICOLI", "DescrizioneLunga") = 0 Then
            CreaColonnaInDB("ARTICOLI", "DescrizioneLunga", "nvarchar(Max) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [DescrizioneLunga] = ''", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "DescrizioneBreve") = 0 Then
            CreaColonnaInDB("ARTICOLI", "DescrizioneBreve", "nvarchar(Max) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [DescrizioneBreve] = ''", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "NomeProdotto") = 0 Then
            CreaColonnaInDB("ARTICOLI", "NomeProdotto", "nvarchar(Max) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [NomeProdotto] = ''", "")
        End If

        If verificaEsistColonnaInDB("TabPrimaNotaContabile", "DescrizioneConto") = 0 Then

            CreaColonnaInDB("TabPrimaNotaContabile", "DescrizioneConto", "nvarchar(2000) NULL")

            If verificaEsistTabellaInDB("Tab_TipoContoOld") = 1 Then

                ' First each journal entry records the description of its account from the old
                ' table. Then the ID is switched to the highest account ID in Tab_TipoConto with
                ' that same description. For example, old ID 7 named Vendite, with matches at new
                ' IDs 12 and 40, becomes 40. A description with no match sets the ID to NULL.
                cl._sql_comando("Update [TabPrimaNotaContabile]" _
                    & " " & " SET [DescrizioneConto] = (SELECT Descrizione" _
                    & " FROM Tab_TipoContoOld" _
                    & " WHERE IDTipoConto = TabPrimaNotaContabile.IDTipoConto)", "")

                cl._sql_comando("Update [TabPrimaNotaContabile]" _
                    & " " & " SET [IDTipoConto] = (SELECT MAX(IDTipoConto) AS IDTipoConto" _
                    & " " & "FROM Tab_TipoConto" _
                    & " WHERE Descrizione = TabPrimaNotaContabile.DescrizioneConto)" _
                    & " " & " WHERE(Not (DescrizioneConto Is NULL))", "")
            End If

            ' NULL production codes become 0 first. Then every movement takes the highest code
            ' among rows sharing its SerialeLotto, for example a lot with 0 and 5 gives 5 on both.
            ' Rows with a NULL lot match nothing and get NULL.
            cl._sql_comando("Update [MovimentazioneArticoli]" _
                            & " " & " SET [CodProduzione] = 0 WHERE(CodProduzione Is null)", "")
            cl._sql_comando("Update [MovimentazioneArticoli]" _
                & " " & " SET [CodProduzione] = (SELECT CodProduzioneMAX" _
                & " " & " FROM (SELECT MAX(CodProduzione) AS CodProduzioneMAX, SerialeLotto" _
                & " " & " FROM MovimentazioneArticoli" _
                & " " & " GROUP BY SerialeLotto) AS derivedtbl_1" _
                & " " & " WHERE SerialeLotto=MovimentazioneArticoli.SerialeLotto)", "")

        End If

        ' The account remapping depends on Tab_TipoConto2022 being present. IDTipoContoOld is
        ' added, with 0 meaning no old account.
        If verificaEsistTabellaInDB("Tab_TipoConto2022") = 1 Then

            If verificaEsistColonnaInDB("Tab_TipoConto", "IDTipoContoOld") = 0 Then

                CreaColonnaInDB("Tab_TipoConto", "IDTipoContoOld", "int NULL")
                cl._sql_comando("Update [Tab_TipoConto]" _
                    & " " & " SET [IDTipoContoOld] = 0 WHERE(IDTipoContoOld Is null)", "")

                ' *********** NON MODIFICA CONTI CHE SONO CREATI NELLLA TabelleCondivise / cambiano numerazione
                ' ******************** CREAZIONE DEI NUOVI CONTI  PER NUMERAZ. TABELLE NoN CONDIVISE = 5000 / 3000
                Dim strSQL As String = "SELECT  Tab_TipoConto2022.Descrizione, Tab_TipoConto2022.Tipologia," &
                        " Tab_TipoConto2022.IDTipoConto" &
                        " FROM TabDocumenti_Dettaglio INNER JOIN " &
                        " Tab_TipoConto2022 ON TabDocumenti_Dettaglio.IDTipoConto = Tab_TipoConto2022.IDTipoConto" &
                        " GROUP BY Tab_TipoConto2022.Descrizione, Tab_TipoConto2022.Tipologia, Tab_TipoConto2022.IDTipoConto "
                ' Only accounts actually used by document lines are passed to
                ' _InsertUpdateInTabCOnti. The next call does the same for accounts used by
                ' payment register lines, with its own numeric arguments.
                _InsertUpdateInTabCOnti(strSQL, 2000, 100, 3000, 100)


                Dim strSQL1 As String = "SELECT Tab_TipoConto2022.Descrizione, Tab_TipoConto2022.Tipologia, Tab_TipoConto2022.IDTipoConto" _
                        & " FROM  TabRegFatturaPagamenti_Dettaglio INNER JOIN" _
                        & " Tab_TipoConto2022 ON TabRegFatturaPagamenti_Dettaglio.IDTipoCOnto = Tab_TipoConto2022.IDTipoConto " _
                        & " GROUP BY Tab_TipoConto2022.Descrizione, Tab_TipoConto2022.Tipologia, Tab_TipoConto2022.IDTipoConto "
                _InsertUpdateInTabCOnti(strSQL1, 4000, 100, 3000, 100)

            End If

            ' The INNER JOIN limits the update to lines whose account matches an IDTipoContoOld,
            ' and each such line takes the new ID. Lines with no match, a NULL account or 0 keep
            ' their current value. The same remap follows for payment register lines.
            Dim strCmdSQL As String = "UPDATE [TabDocumenti_Dettaglio]" &
                " SET [IDTipoConto] = (SELECT IDTipoConto FROM Tab_TipoConto WHERE TabDocumenti_Dettaglio.IDTipoConto = IDTipoContoOld AND IDTipoContoOld <> 0)" &
                " FROM TabDocumenti_Dettaglio" &
                " INNER JOIN Tab_TipoConto ON TabDocumenti_Dettaglio.IDTipoConto = Tab_TipoConto.IDTipoContoOld" &
                " WHERE TabDocumenti_Dettaglio.IDTipoConto IS NOT NULL AND TabDocumenti_Dettaglio.IDTipoConto <> 0"
            cl._sql_comando(strCmdSQL, "")

            Dim strCmdSQL1 As String = "UPDATE [TabRegFatturaPagamenti_Dettaglio]" &
               " SET [IDTipoConto] = (SELECT IDTipoConto FROM Tab_TipoConto WHERE TabRegFatturaPagamenti_Dettaglio.IDTipoConto = IDTipoContoOld AND IDTipoContoOld <> 0)" &
               " FROM TabRegFatturaPagamenti_Dettaglio" &
               " INNER JOIN Tab_TipoConto ON TabRegFatturaPagamenti_Dettaglio.IDTipoConto = Tab_TipoConto.IDTipoContoOld" &
               " WHERE TabRegFatturaPagamenti_Dettaglio.IDTipoConto IS NOT NULL AND TabRegFatturaPagamenti_Dettaglio.IDTipoConto <> 0"
            cl._sql_comando(strCmdSQL1, "")

        End If

        ' The WMS sync flag starts at 1 for every document. The second identical guard finds the
        ' column and does nothing.
        If verificaEsistColonnaInDB("TabDocumenti", "SincrWMS") = 0 Then
            CreaColonnaInDB("TabDocumenti", "SincrWMS", "[int] NULL")
            cl._sql_comando("UPDATE TabDocumenti SET [SincrWMS] = '1'", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "SincrWMS") = 0 Then
            CreaColonnaInDB("TabDocumenti", "SincrWMS", "[int] NULL")
            cl._sql_comando("UPDATE TabDocumenti SET [SincrWMS] = '1'", "")
        End If


        ' The e-commerce attribute group IDs start at 0 and the group names start empty.
        If verificaEsistColonnaInDB("ARTICOLI", "id_attribute_group_color") = 0 Then
            CreaColonnaInDB("ARTICOLI", "id_attribute_group_color", "[int] NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_color] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "id_attribute_group_size") = 0 Then
            CreaColonnaInDB("ARTICOLI", "id_attribute_group_size", "[int] NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [id_attribute_group_size] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "nomeGroupAttribColor") = 0 Then
            CreaColonnaInDB("ARTICOLI", "nomeGroupAttribColor", "nvarchar(200) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribColor] = ''", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "nomeGroupAttribSize") = 0 Then
            CreaColonnaInDB("ARTICOLI", "nomeGroupAttribSize", "nvarchar(200) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [nomeGroupAttribSize] = '0'", "")
        End If


        ' The category links for e-commerce are created empty, with a primary key on ID.
        If verificaEsistTabellaInDB("TabPshopCategorie") = 0 Then
            Dim tbSQL As String =
                "CREATE TABLE TabPshopCategorie ( [ID] [int] IDENTITY(1,1) NOT NULL, [IDArticolo] [int] NULL, [id_category] [int] NULL, [name] [nvarchar](200) NULL, " &
                " PRIMARY KEY (ID)) "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        ' This guard adds IDDocumento to partial-payment tables created before it was part of the
        ' definition.
        If verificaEsistColonnaInDB("TabPagamentiDettagli", "IDDocumento") = 0 Then
            CreaColonnaInDB("TabPagamentiDettagli", "IDDocumento", "int NULL")
            cl._sql_comando("UPDATE TabPagamentiDettagli SET [IDDocumento] = '0'", "")
        End If

        If verificaEsistTabellaInDB("TabCategoriaColori") = 0 Then
            Dim tbSQL As String =
                "CREATE TABLE TabCategoriaColori ( [ID] [int] IDENTITY(1,1) NOT NULL, [CategoriaColore] [nvarchar](200) NULL, " &
                " PRIMARY KEY (ID)) "
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")

            ' COLORI_GESTIONALE is seeded only when the table is created. The colour migration
            ' below looks it up by that name.
            cl._sql_comando("INSERT INTO [TabCategoriaColori] ([CategoriaColore]) VALUES (N'COLORI_GESTIONALE')", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "IDCategoriaColore") = 0 Then
            CreaColonnaInDB("ARTICOLI", "IDCategoriaColore", "[int] NULL")
        End If

        ' Colour-size rows start with article 0 and category 0, and are reassigned below once the
        ' category exists.
        If verificaEsistColonnaInDB("TabColoriAbilitatiXTaglie", "IDArticolo") = 0 Then
            CreaColonnaInDB("TabColoriAbilitatiXTaglie", "IDArticolo", "int NULL")
            cl._sql_comando("UPDATE TabColoriAbilitatiXTaglie SET [IDArticolo] = '0'", "")
        End If

        If verificaEsistColonnaInDB("TabColoriAbilitatiXTaglie", "IDCategoriaColore") = 0 Then
            CreaColonnaInDB("TabColoriAbilitatiXTaglie", "IDCategoriaColore", "int NULL")
            cl._sql_comando("UPDATE TabColoriAbilitatiXTaglie SET [IDCategoriaColore] = '0'", "")
        End If

        If verificaEsistColonnaInDB("TabColori", "IDCategColore") = 0 Then
            CreaColonnaInDB("TabColori", "IDCategColore", "[int] NULL")
            ' When TabColori first gains the category column, colours, articles and colour-size
            ' rows all take the ID of COLORI_GESTIONALE. If that row is missing, the value is
            ' whatever _sqlScalar_int returns.
            Dim IDCategoriaColore As Integer = cl._sqlScalar_int("SELECT id from TabCategoriaColori WHERE CategoriaColore ='COLORI_GESTIONALE'", Nothing)
            cl._sql_comando(String.Format("UPDATE TabColori SET [IDCategColore] = {0}", IDCategoriaColore), "")
            cl._sql_comando(String.Format("UPDATE ARTICOLI SET [IDCategoriaColore] = {0}", IDCategoriaColore), "")
            cl._sql_comando(String.Format("UPDATE TabColoriAbilitatiXTaglie SET [IDCategoriaColore] = {0}", IDCategoriaColore), "")
        End If

        ' ********************************* GESTIONE PER SINCRONIZZAZ CON WEB E BACKUP SU USB
        If verificaEsistColonnaInDB("TabColori", "HexColor") = 0 Then
            ' The hex colour and the variant VAT code start empty, and the variant prices and VAT
            ' ID start at zero.
            CreaColonnaInDB("TabColori", "HexColor", "[nvarchar](10) NULL")
            cl._sql_comando("UPDATE TabColori SET [HexColor] = ''", "")
        End If
        If verificaEsistColonnaInDB("BARCODE_VARIANTI", "IDCodiceIva") = 0 Then
            CreaColonnaInDB("BARCODE_VARIANTI", "IDCodiceIva", "[int] NULL")
            cl._sql_comando("UPDATE BARCODE_VARIANTI SET [IDCodiceIva] = '0'", "")
        End If
        If verificaEsistColonnaInDB("BARCODE_VARIANTI", "PrzVendita") = 0 Then
            CreaColonnaInDB("BARCODE_VARIANTI", "PrzVendita", "decimal(18, 6)")
            cl._sql_comando("UPDATE BARCODE_VARIANTI SET [PrzVendita] = '0'", "")
        End If
        If verificaEsistColonnaInDB("BARCODE_VARIANTI", "PrzVenditaIvato") = 0 Then
            CreaColonnaInDB("BARCODE_VARIANTI", "PrzVenditaIvato", "decimal(18, 6)")
            cl._sql_comando("UPDATE BARCODE_VARIANTI SET [PrzVenditaIvato] = '0'", "")
        End If
        If verificaEsistColonnaInDB("BARCODE_VARIANTI", "CodiceIva") = 0 Then
            CreaColonnaInDB("BARCODE_VARIANTI", "CodiceIva", "[nvarchar](10) NULL")
            cl._sql_comando("UPDATE BARCODE_VARIANTI SET [CodiceIva] = ''", "")
        End If

        ' AGGIORNA TABELLE PER BACKUP USB
        VariabiliGlobali.clUSB.AggiornaTabelleBakcupUSB()

        ' The activity log requires IDDocumento (NOT NULL), while every other column may be NULL.
        If verificaEsistTabellaInDB("Tab_LogAttività") = 0 Then
            Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE Tab_LogAttività (" &
                " [IDLog] [int] IDENTITY(1,1) NOT NULL," &
                " [Data] [datetime] NULL," &
                " [Ora] [nvarchar](10) NULL," &
                " [FormInteressata] [nvarchar](100) NULL," &
                " [OperazioneEseguita] [nvarchar](300) NULL," &
                " [UtenteOperatore] [nvarchar](100) NULL," &
                " [IDUtente] [int] NULL," &
                " [Cassa] [nvarchar](50) NULL," &
                " [IDDocumento] [int] NOT NULL," &
                " [IDArticolo] [int] NULL," &
                " CONSTRAINT [PK_Tab_LogAttività] PRIMARY KEY CLUSTERED " &
                " (" &
                " [IDLog] ASC" &
                " )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" &
                " ) ON [PRIMARY]"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If


        ' The backup flag starts False on movements and articles. The identical guards further
        ' down find the columns and skip.
        If verificaEsistColonnaInDB("MovimentazioneArticoli", "colBACK") = 0 Then
            CreaColonnaInDB("MovimentazioneArticoli", "colBACK", "bit NULL")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET [colBACK] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "colBACK") = 0 Then
            CreaColonnaInDB("ARTICOLI", "colBACK", "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [colBACK] = 'False'", "")
        End If


        If verificaEsistTabellaInDB("TabUSB_Backup") = 1 Then

            If verificaEsistColonnaInDB("TabUSB_Backup", "USB_INSERT_OK") = 0 Then
                CreaColonnaInDB("TabUSB_Backup", "USB_INSERT_OK", "bit NULL")
            End If

            If verificaEsistColonnaInDB("TabUSB_Backup", "ServBackupAttivo") = 0 Then
                CreaColonnaInDB("TabUSB_Backup", "ServBackupAttivo", "bit NULL")
            End If

        End If

        ' The product images table stores the e-commerce image ID next to the local image.
        If verificaEsistTabellaInDB("TabImmaginiProdotto") = 0 Then
            Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabImmaginiProdotto (" &
                " [Id_image] [int] IDENTITY(1,1) NOT NULL," &
                " [Id_Articolo] [int] NULL," &
                " [Id_Attributo] [int] NULL," &
                " [Barcode] [nvarchar](50) NULL," &
                " [cover] [bit] NULL," &
                " [name] [nvarchar](max) NULL," &
                " [Id_imagePShop] [int] NULL," &
                " CONSTRAINT [PK_TabImmaginiProdotto] PRIMARY KEY CLUSTERED " &
                " (" &
                " [Id_image] ASC" &
                " )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" &
                " ) ON [PRIMARY]"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        ' The image path is widened to nvarchar(MAX) only when the column exists.
        If verificaEsistColonnaInDB("ARTICOLI", "PathFileImmagine") = 1 Then
            AumentaDimETipoColonna("ARTICOLI", "PathFileImmagine", "nvarchar (MAX) NULL")
        End If

        If verificaEsistColonnaInDB("MovimentazioneArticoli", "colBACK") = 0 Then
            CreaColonnaInDB("MovimentazioneArticoli", "colBACK", "bit NULL")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET [colBACK] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "colBACK") = 0 Then
            CreaColonnaInDB("ARTICOLI", "colBACK", "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [colBACK] = 'False'", "")
        End If


        If verificaEsistTabellaInDB("TabUSB_Backup") = 1 Then

            If verificaEsistColonnaInDB("TabUSB_Backup", "USB_INSERT_OK") = 0 Then
                CreaColonnaInDB("TabUSB_Backup", "USB_INSERT_OK", "bit NULL")
            End If

            If verificaEsistColonnaInDB("TabUSB_Backup", "ServBackupAttivo") = 0 Then
                CreaColonnaInDB("TabUSB_Backup", "ServBackupAttivo", "bit NULL")
            End If

        End If

        ' The agent on journal entries starts at 0.
        If verificaEsistColonnaInDB("TabPrimaNotaContabile", "IDAgente") = 0 Then
            CreaColonnaInDB("TabPrimaNotaContabile", "IDAgente", "int NULL")
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [IDAgente] = '0'", "")
        End If

        ' The loyalty points settings and the customer totals start at zero. Their amounts use
        ' decimal(18,0), so fractional values are rounded to whole numbers.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "ImportoPerPunto") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "ImportoPerPunto", "decimal(18, 0)")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [ImportoPerPunto] = '0'", "")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "NumPuntiPerPremio") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "NumPuntiPerPremio", "int NULL")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [NumPuntiPerPremio] = '0'", "")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "ImportoDaRiscattare") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "ImportoDaRiscattare", "decimal(18, 0)")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [ImportoDaRiscattare] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ANAGRAFICA", "TotPunti") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "TotPunti", "int NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET [TotPunti] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ANAGRAFICA", "TotCreditoRaggiunto") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "TotCreditoRaggiunto", "decimal(18, 0)")
            cl._sql_comando("UPDATE ANAGRAFICA SET [TotCreditoRaggiunto] = '0'", "")
        End If

        If verificaEsistColonnaInDB("ANAGRAFICA", "CodTesseraPunti") = 0 Then
            CreaColonnaInDB("ANAGRAFICA", "CodTesseraPunti", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET [CodTesseraPunti] = ''", "")
        End If

        ' Each points row stores the document, the contact, the points earned and the amount.
        If verificaEsistTabellaInDB("TabPuntiTessera") = 0 Then
            Dim tbSQL As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabPuntiTessera (" &
                " [IdPunti] [int] IDENTITY(1,1) NOT NULL," &
                " [IDDocumento] [int] NULL," &
                " [IDAnagrafica] [int] NULL," &
                " [TotPunti] [int] NULL," &
                " [Descrizione] [nvarchar](300) NULL," &
                " [ImportoDoc] [Decimal] (18,2)" &
                "CONSTRAINT [PK_TabPuntiTessera] PRIMARY KEY CLUSTERED " &
                " (" &
                " [IdPunti] ASC" &
                " )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" &
                " ) ON [PRIMARY]"
            Dim myDs As New System.Data.DataSet
            myDs = cl._DataSet(tbSQL, "Information_SCHEMA.tables")
        End If

        ' Commissions can be linked to a journal entry, and journal entries get a commission
        ' percentage. Both start at 0.
        If verificaEsistColonnaInDB("ElencoProvvigioni", "IDPrimaNotaContabile") = 0 Then
            CreaColonnaInDB("ElencoProvvigioni", "IDPrimaNotaContabile", "int NULL")
            cl._sql_comando("UPDATE ElencoProvvigioni SET [IDPrimaNotaContabile] = '0'", "")
        End If

        If verificaEsistColonnaInDB("TabPrimaNotaContabile", "PercProvv") = 0 Then
            CreaColonnaInDB("TabPrimaNotaContabile", "PercProvv", "decimal(18, 3)")
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [PercProvv] = '0'", "")
        End If

        If verificaEsistColonnaInDB("TabImmaginiProdotto", "Id_imagePShop") = 0 Then
            CreaColonnaInDB("TabImmaginiProdotto", "Id_imagePShop", "int NULL")
        End If

        ' The path column is removed from TabImmaginiProdotto whenever it is present.
        If verificaEsistColonnaInDB("TabImmaginiProdotto", "path") = 1 Then
            cl._sql_comando("ALTER TABLE TabImmaginiProdotto DROP COLUMN path", "")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "PathFolderSaveImage") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "PathFolderSaveImage", "nvarchar (MAX)")
            Try
                ' The path from TextPathImage has its single quotes doubled before embedding. If
                ' anything throws, the setting is stored empty instead.
                cl._sql_comando(String.Format("UPDATE TAB_PARAMETRI SET [PathFolderSaveImage] = '{0}'", Replace(TextPathImage(), "'", "''")), "")
            Catch ex As Exception
                cl._sql_comando("UPDATE TAB_PARAMETRI SET [PathFolderSaveImage] = ''", "")
            End Try
        End If

        ' While the USB backup service is active, movements of type 77 are relabelled as type 8 on
        ' every call.
        If clUSB.USB_Serv_Backup_Active Then
            cl._sql_comando("UPDATE [MovimentazioneArticoli] SET [IDTipoDoc] = '8' WHERE [IDTipoDoc] = '77' ", "")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "Contrassegna") = 0 Then
            ' DEFAULT 0 applies only to rows inserted later, because adding a nullable column with
            ' a default leaves existing rows NULL. The UPDATE fills those rows.
            CreaColonnaInDB("ARTICOLI", "Contrassegna", "bit DEFAULT 0")
            cl._sql_comando("UPDATE ARTICOLI SET [Contrassegna] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("MovimentazioneArticoli", "Contrassegna") = 0 Then
            CreaColonnaInDB("MovimentazioneArticoli", "Contrassegna", "bit DEFAULT 0")
            cl._sql_comando("UPDATE MovimentazioneArticoli SET [Contrassegna] = 'False'", "")
        End If

        If verificaEsistColonnaInDB("TabPrimaNotaContabile", "IDDettPagamento") = 0 Then
            ' Like the articles column above, the payment detail link on journal entries needs the
            ' explicit UPDATE to cover rows that already exist.
            CreaColonnaInDB("TabPrimaNotaContabile", "IDDettPagamento", "int DEFAULT 0")
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [IDDettPagamento] = '0'", "")
        End If

        ' The API key setting starts empty and the movement code update flag starts off.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "API_KEY_FATTPRO ", "nvarchar (200)")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [API_KEY_FATTPRO] = ''", "")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "AggiornaCodArtInMovimenti") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "AggiornaCodArtInMovimenti ", "bit DEFAULT 0")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [AggiornaCodArtInMovimenti] = 'False'", "")
        End If

        ' The RDM code starts empty on articles and in the global parameter, and the per-article
        ' switch starts off.
        If verificaEsistColonnaInDB("ARTICOLI", "CodRDM") = 0 Then
            CreaColonnaInDB("ARTICOLI", "CodRDM", "nvarchar(30)")
            cl._sql_comando("UPDATE ARTICOLI SET [CodRDM] = ''", "")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "CodiceRDMGlobale") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "CodiceRDMGlobale ", "nvarchar (30)")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [CodiceRDMGlobale] = ''", "")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "UsaRDMPerArticolo") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "UsaRDMPerArticolo ", "bit DEFAULT 0")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [UsaRDMPerArticolo] = 'False'", "")
        End If

        ' The counterpart codes of the five system accounts are rewritten by description on every
        ' call. An account whose description differs is left unchanged.
        cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'COMG' WHERE [Descrizione] = 'Conto Omaggio'", "")
        cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'RESIV' WHERE [Descrizione] = 'Conto Resi'", "")
        cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'InVisione' WHERE [Descrizione] = 'Conto in Visione'", "")
        cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'SOST' WHERE [Descrizione] = 'Conto Sostituzione'", "")
        cl._sql_comando("UPDATE Tab_TipoConto SET [CodContropartita] = 'USOINT' WHERE [Descrizione] = 'Conto Uso Interno'", "")

        ' The company code, destination contact code and committente code start empty.
        If verificaEsistColonnaInDB("AZIENDA", "CodAzienda") = 0 Then
            CreaColonnaInDB("AZIENDA", "CodAzienda", "nvarchar (50)")
            cl._sql_comando("UPDATE AZIENDA SET [CodAzienda] = ''", "")
        End If

        If verificaEsistColonnaInDB("DestinazioneMerce", "CodNominativo") = 0 Then
            CreaColonnaInDB("DestinazioneMerce", "CodNominativo", "nvarchar (50)")
            cl._sql_comando("UPDATE DestinazioneMerce SET [CodNominativo] = ''", "")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "CodNominativoCommittente") = 0 Then
            CreaColonnaInDB("TabDocumenti", "CodNominativoCommittente", "nvarchar (50)")
            cl._sql_comando("UPDATE TabDocumenti  SET [CodNominativoCommittente] = ''", "")
        End If

        If NUmVersTabella < 3020 Then

            ' The weight-based unload columns start as False and zero for every article.
            If verificaEsistColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM") = 0 Then
                CreaColonnaInDB("ARTICOLI", "ScaricoMagazzinoConConversioneUM", "bit NULL")
                cl._sql_comando("UPDATE ARTICOLI SET [ScaricoMagazzinoConConversioneUM] = 'False'", "")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "PesoUnitarioGrammi") = 0 Then
                CreaColonnaInDB("ARTICOLI", "PesoUnitarioGrammi", "decimal(18, 3) NULL")
                cl._sql_comando("UPDATE ARTICOLI SET [PesoUnitarioGrammi] = 0", "")
            End If

            If verificaEsistColonnaInDB("ARTICOLI", "FattoreConversioneScarico") = 0 Then
                CreaColonnaInDB("ARTICOLI", "FattoreConversioneScarico", "decimal(18, 6) NULL")
                cl._sql_comando("UPDATE ARTICOLI SET [FattoreConversioneScarico] = 0", "")
            End If

            ' EseguiUpdaterDatabase with BM is the last step for databases below 3020. If it
            ' fails, the message is shown and False is returned, and every change made earlier in
            ' this call stays applied.
            If EseguiUpdaterDatabase("BM") = False Then
                MessageBox.Show("Il programma è stato aggiornato, ma l'aggiornamento del database non è stato completato.")
                Return False
            End If

        End If

        ' True is reached once every step has run without an uncaught exception. That includes
        ' databases at 3020 or above, which skip the final updater call.
        Return True
    End Function


    ' ****** LASCIARE QUESTA RIGA XKè INDICA DOVE EFFETTUARE I VARI AGGIORNAMENTI AL DB PER OGNI VERS. DEL SW

End Class
