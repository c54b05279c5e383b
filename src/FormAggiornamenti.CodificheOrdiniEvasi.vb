Imports System.Data.SqlClient

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seeds TabRifCodici with fixed mappings. Each row pairs an Oggetto group and a Riferimento
    ''' source with a Codice and the value it stands for in UgualeA. The seed runs only on an empty
    ''' table, so calling it on every upgrade adds nothing after the first successful run.
    ''' </summary>
    Public Sub Inserisci_InTabRifCodici()

        ' The whole seed is skipped once the count for the table is nonzero, so a table holding
        ' even one row never gets the defaults. A new code for an existing database has to be
        ' inserted by a separate step; appending it here would not reach that database.
        If SQL_ContaNumRecord_InTab("TabRifCodici", Nothing) = 0 Then

            ' Each method in this class opens its own connection from
            ' DB_connessione.GetConnectionString and closes it after one command. The steps share
            ' no connection or transaction and can be called one at a time.
            Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
            sqlConnection1.Open()

            ' All inserts travel in one command text as a single batch. Codice is not unique on
            ' its own: v20 appears under both CodCausaleFA_IvaSosp and CodCausaleNC_IvaSosp, and
            ' a05 under both CodCausaleRegFattForn and CodCausaleRegFattCaricoMag. A row is
            ' therefore identified only by Oggetto together with Codice. The ModalitaPagamento
            ' rows reuse the MP codes seeded into TabCodificaFattPA below, with UgualeA holding a
            ' text such as Contanti for MP01. The CentriCosto rows leave UgualeA empty and carry
            ' their text in Descrizione instead.
            Dim strSQL As String = "SET ANSI_PADDING OFF SET IDENTITY_INSERT [TabRifCodici] OFF " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP01',N'Contanti',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP02',N'Assegno',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP03',N'Assegno circolare',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP05',N'Bonifico',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP12',N'RIBA',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP09',N'RID',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP10',N'RID utenze',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP11',N'RID veloce',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP08',N'Carta di credito',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP13',N'MAV',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP18',N'bollettino di c/c postale',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP19',N'SEPA Direct Debit',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP20',N'SEPA Direct Debit CORE',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'ModalitaPagamento',N'FATTPA',N'MP21',N'SEPA Direct Debit B2B',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'ASS',N'Assegno',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'BON',N'Bonifico',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'CASS',N'Contrassegno',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'CRED',N'Carta di credito',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'RD',N'Contanti',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'RID',N'RID',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'CCP',N'c\c postale',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'TipoPagamento',N'DATEV',N'TR',N'RIBA',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CodCausaleFA',N'DATEV',N'v05',N'2',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CodCausaleNC',N'DATEV',N'v06',N'12',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CodCausaleRegFattForn',N'DATEV',N'a05',N'3',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CodCausaleRegNCForn',N'DATEV',N'a06',N'13',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CodCausaleFA_IvaSosp',N'DATEV',N'v20',N'2',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CodCausaleNC_IvaSosp',N'DATEV',N'v20',N'12',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CodCausaleRegFattCaricoMag',N'DATEV',N'a05',N'10',N'') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CentriCosto',N'DATEV',N'c00001',N'',N'CentriCosto c00001') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CentriCosto',N'DATEV',N'c00002',N'',N'CentriCosto c00002') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CentriCosto',N'DATEV',N'c00003',N'',N'CentriCosto c00003') " &
                                    " INSERT INTO [TabRifCodici] ([Oggetto],[Riferimento],[Codice],[UgualeA],[Descrizione]) VALUES (N'CentriCosto',N'DATEV',N'c00004',N'',N'CentriCosto c00004')" &
                                    " SET IDENTITY_INSERT [TabRifCodici] OFF "

            Dim cmd As New SqlCommand(strSQL, sqlConnection1)

            ' Executing the batch applies every INSERT and nothing is read back. Closing the
            ' connection on the next line also closes the open reader.
            cmd.ExecuteReader()
            sqlConnection1.Close()


        End If

    End Sub

    ''' <summary>
    ''' Creates TabCodificaFattPA when it is missing, then always calls the default seeding. Running
    ''' it on a database where the table already exists still fills the table if it is empty.
    ''' </summary>
    Public Sub Crea_TabCodificaFattPA()

        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' The existence test looks for any row of TabCodificaFattPA in INFORMATION_SCHEMA.COLUMNS,
        ' which is present when a table or view of that name exists in any schema. IDCodifica is
        ' an IDENTITY(1,1) clustered key, so seeded rows get their IDs from SQL Server, starting
        ' at 1 on a freshly created table.
        Dim strSQL As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabCodificaFattPA') " &
                                "CREATE TABLE [TabCodificaFattPA]( [IDCodifica] [int] IDENTITY(1,1) NOT NULL,[Codifica] [nvarchar](50) NULL,[Descrizione] [nvarchar](300) NULL,[TipoCodifica] [nvarchar](50) NULL,CONSTRAINT [PK_TabCodificaFattPA] PRIMARY KEY CLUSTERED " &
                                "([IDCodifica] ASC )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

        ' Seeding must come after the CREATE so the count and the INSERTs find the table. On a
        ' fresh table the count is 0 and every code is added.
        Inserisci_InTabCodificaFattPA_Default()

    End Sub

    ''' <summary>
    ''' Fills TabCodificaFattPA with code lists grouped by TipoCodifica into RF, TC, MP, TD and N.
    ''' Each Codifica starts with its group prefix, e.g. RF01 in group RF and N6 in group N. The
    ''' seed runs only when the table count is 0.
    ''' </summary>
    Public Sub Inserisci_InTabCodificaFattPA_Default()

        ' As with TabRifCodici, any existing row suppresses the whole seed, so partial or edited
        ' tables are left as they are.
        If SQL_ContaNumRecord_InTab("TabCodificaFattPA", Nothing) = 0 Then

            Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
            sqlConnection1.Open()

            ' IDCodifica is left out of the column list so the identity supplies it. On a freshly
            ' created table the 74 rows are numbered in insert order, RF01 getting 1 and N6
            ' getting 74. Texts must fit Codifica nvarchar(50) and Descrizione nvarchar(300); the
            ' longest here, RF10, is well below that. An apostrophe inside a value must be
            ' doubled, as in dell''agricoltura for TC12. The typographic ’ in RF14, RF15 and RF17
            ' needs no escaping. The N prefix keeps accented letters such as attività intact.
            Dim strSQL As String = "SET ANSI_PADDING OFF SET IDENTITY_INSERT [TabCodificaFattPA] OFF " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF01',N'Ordinario',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF02',N'Contribuenti minimi (art.1, c.96-117, L. 244/07)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF03',N'Nuove iniziative produttive (art.13, L. 388/00)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF04',N'Agricoltura e attività connesse e pesca (artt.34 e 34-bis, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF05',N'Vendita sali e tabacchi (art.74, c.1, DPR. 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF06',N'Commercio fiammiferi (art.74, c.1, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF07',N'Editoria (art.74, c.1, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF08',N'Gestione servizi telefonia pubblica (art.74, c.1, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF09',N'Rivendita documenti di trasporto pubblico e di sosta (art.74, c.1, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF10',N'Intrattenimenti, giochi e altre attività di cui alla tariffa allegata al DPR 640/72 (art.74, c.6, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF11',N'Agenzie viaggi e turismo (art.74-ter, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF12',N'Agriturismo (art.5, c.2, L. 413/91)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF13',N'Vendite a domicilio (art.25-bis, c.6, DPR 600/73)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF14',N'Rivendita beni usati, oggetti d’arte, d’antiquariato o da collezione (art.36, DL 41/95)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF15',N'Agenzie di vendite all’asta di oggetti d’arte, antiquariato o da collezione (art.40-bis, DL 41/95)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF16',N'IVA per cassa P.A. (art.6, c.5, DPR 633/72)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF17',N'IVA per cassa soggetti con vol. d’affari inferiore ad euro 200.000 (art.7, DL 185/2008)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF18',N'Altro',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'RF19',N'Regime forfettario (art.1, c.54-89, L. 190/2014)',N'RF') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC01',N'Cassa nazionale previdenza e assistenza avvocati e procuratori legali',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC02',N'Cassa previdenza dottori commercialisti',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC03',N'Cassa previdenza e assistenza geometri',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC04',N'Cassa nazionale previdenza e assistenza ingegneri e architetti liberi professionisti',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC05',N'Cassa nazionale del notariato',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC06',N'Cassa nazionale previdenza e assistenza ragionieri e periti commerciali',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC07',N'Ente nazionale assistenza agenti e rappresentanti di commercio (ENASARCO)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC08',N'Ente nazionale previdenza e assistenza consulenti del lavoro (ENPACL)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC09',N'Ente nazionale previdenza e assistenza medici (ENPAM)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC10',N'Ente nazionale previdenza e assistenza farmacisti (ENPAF)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC11',N'Ente nazionale previdenza e assistenza veterinari (ENPAV)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC12',N'Ente nazionale previdenza e assistenza impiegati dell''agricoltura (ENPAIA)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC13',N'Fondo previdenza impiegati imprese di spedizione e agenzie marittime',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC14',N'Istituto nazionale previdenza giornalisti italiani (INPGI)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC15',N'Opera nazionale assistenza orfani sanitari italiani (ONAOSI)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC16',N'Cassa autonoma assistenza integrativa giornalisti italiani (CASAGIT)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC17',N'Ente previdenza periti industriali e periti industriali laureati (EPPI)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC18',N'Ente previdenza e assistenza pluricategoriale (EPAP)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC19',N'Ente nazionale previdenza e assistenza biologi (ENPAB)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC20',N'Ente nazionale previdenza e assistenza professione infermieristica (ENPAPI)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC21',N'Ente nazionale previdenza e assistenza psicologi (ENPAP)',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TC22',N'INPS',N'TC') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP01',N'contanti',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP02',N'assegno',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP03',N'assegno circolare',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP04',N'contanti presso Tesoreria',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP05',N'bonifico',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP06',N'vaglia cambiario',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP07',N'bollettino bancario',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP08',N'carta di pagamento',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP09',N'RID',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP10',N'RID utenze',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP11',N'RID veloce',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP12',N'RIBA',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP13',N'MAV',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP14',N'quietanza erario',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP15',N'giroconto su conti di contabilità speciale',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP16',N'domiciliazione bancaria',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP17',N'domiciliazione postale',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP18',N'bollettino di c/c postale',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP19',N'SEPA Direct Debit',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP20',N'SEPA Direct Debit CORE',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'MP21',N'SEPA Direct Debit B2B',N'MP') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD01',N'fattura',N'TD') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD02',N'acconto/anticipo su fattura',N'TD') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD03',N'acconto/anticipo su parcella',N'TD') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD04',N'nota di credito',N'TD') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD05',N'nota di debito',N'TD') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD06',N'parcella',N'TD') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'N1',N'escluse ex art. 15',N'N') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'N2',N'non soggette',N'N') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'N3',N'non imponibili',N'N') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'N4',N'esenti',N'N') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'N5',N'regime del margine',N'N') " &
                                    " INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'N6',N'inversione contabile (reverse charge)',N'N')" &
                                    " SET IDENTITY_INSERT [TabCodificaFattPA] OFF "

            Dim cmd As New SqlCommand(strSQL, sqlConnection1)

            cmd.ExecuteReader()
            sqlConnection1.Close()


        End If

    End Sub

    ''' <summary>
    ''' Adds a nullable int IDcategoriaCliente to ANAGRAFICA and to TabDocumenti, and existing rows
    ''' get NULL. No foreign key to TabCategoriaCliente is declared, so the columns can be added
    ''' before or after that table is created.
    ''' </summary>
    Public Sub AddColonna_IDcategoriaClienteInAnagraficaEInTabDocumenti()

        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' Each ALTER has its own existence guard. A database that already has the column in one
        ' table still gets it in the other, and rerunning the step changes nothing.
        Dim strSQL As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'IDcategoriaCliente') " &
                                "ALTER TABLE ANAGRAFICA ADD IDcategoriaCliente int " &
                                "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'IDcategoriaCliente') " &
                                "ALTER TABLE TabDocumenti ADD IDcategoriaCliente int "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Creates TabCategoriaCliente, whose identity key has the same name and int type as the
    ''' columns added by AddColonna_IDcategoriaClienteInAnagraficaEInTabDocumenti. No rows are
    ''' seeded, so the table starts empty.
    ''' </summary>
    Public Sub Crea_TabCategoriaCliente()

        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' The same column-based guard skips the CREATE when any column row for the name exists,
        ' leaving an existing table untouched. The IF governs only the CREATE, so the trailing SET
        ' ANSI_PADDING OFF always runs. It affects only this connection's session, which closes
        ' right after.
        Dim strSQL As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabCategoriaCliente') " &
                                "CREATE TABLE [TabCategoriaCliente]( " &
                                "[IDcategoriaCliente] [int] IDENTITY(1,1) NOT NULL, " &
                                "[CategoriaCliente] [nvarchar](100) NULL, " &
                                "CONSTRAINT [PK_TabCategoriaCliente] PRIMARY KEY CLUSTERED  " &
                                "( [IDcategoriaCliente] ASC )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] " &
                                ") ON [PRIMARY] " &
                                "SET ANSI_PADDING OFF "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Sets Evaso to 0 on TipoDocumento '5' documents that have generated nothing, with both
    ''' IDDocGenerato and IDTipoDocGenerato equal to 0. It writes the Evaso column, so
    ''' AddColonne_Evaso_InTabDocumenti must run first.
    ''' </summary>
    Public Sub Script_AggiornaOrdiniVenditaNonEvasiInTabDocumenti()


        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' SQL Server converts the string 'False' to bit 0. Rows matching neither this update nor
        ' the fulfilled update keep their Evaso, which is NULL right after the column is added.
        Dim strSQL As String = "UPDATE TabDocumenti  " &
                                " SET [Evaso] =  'False' " &
                                " WHERE TipoDocumento =  '5' AND IDDocGenerato = '0' AND  IDTipoDocGenerato = '0' "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Sets Evaso to 1 on TipoDocumento '5' documents with a nonzero IDDocGenerato and
    ''' IDTipoDocGenerato '2'. Example: a row with IDDocGenerato 7 and IDTipoDocGenerato 2 becomes
    ''' fulfilled. A row with IDDocGenerato 7 and IDTipoDocGenerato 3 matches neither this nor the
    ''' not-fulfilled update and keeps its previous Evaso, which is NULL on a new column.
    ''' </summary>
    Public Sub Script_AggiornaOrdiniVenditaEvasiInTabDocumenti()


        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' The two type '5' conditions cannot both hold, because the other one requires
        ' IDDocGenerato = 0 and this one requires it nonzero. The order of the two updates
        ' therefore does not change the result.
        Dim strSQL As String = "UPDATE TabDocumenti  " &
                                " SET [Evaso] =  'True' " &
                                " WHERE TipoDocumento =  '5' AND IDDocGenerato <> 0 AND  IDTipoDocGenerato = '2' "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub


    ''' <summary>
    ''' Applies the same not-fulfilled rule as for type '5' to TipoDocumento '4': both
    ''' generated-document fields equal to 0 give Evaso 0.
    ''' </summary>
    Public Sub Script_AggiornaOrdiniAcquistiNonEvasiInTabDocumenti()


        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' A row with a NULL IDDocGenerato or IDTipoDocGenerato satisfies neither the equality nor
        ' the inequality in SQL. It is left unchanged by both updates for its type.
        Dim strSQL As String = "UPDATE TabDocumenti  " &
                                " SET [Evaso] =  'False' " &
                                " WHERE TipoDocumento =  '4' AND IDDocGenerato = '0' AND  IDTipoDocGenerato = '0' "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Marks TipoDocumento '4' documents fulfilled when IDDocGenerato is nonzero and
    ''' IDTipoDocGenerato is '10'. This is the counterpart of the '2' used for type '5'.
    ''' </summary>
    Public Sub Script_AggiornaOrdiniAcquistiEvasiInTabDocumenti()


        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' A type '4' document pointing to a generated document of any type other than 10 keeps its
        ' Evaso. The fulfilled rule therefore differs per document type, and the not-fulfilled and
        ' fulfilled updates of a type together decide which rows end up with 0, 1 or untouched.
        Dim strSQL As String = "UPDATE TabDocumenti  " &
                                " SET [Evaso] =  'True' " &
                                " WHERE TipoDocumento =  '4' AND IDDocGenerato <> 0 AND  IDTipoDocGenerato = '10' "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Aligns line quantities with the header flag. For every line of a fulfilled type '5' or '4'
    ''' document, the delivered quantity becomes the full Quantità and the quantity still to deliver
    ''' becomes 0. It reads Evaso from TabDocumenti, so the header updates above must run first.
    ''' </summary>
    Public Sub Script_AggiornaCampi_TabDocumenti_Dettaglio_OrdiniEvasi()

        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' AND binds tighter than OR, so the filter means (type 5 and header fulfilled) or (type 4
        ' and header fulfilled). The correlated subquery fetches the header's Evaso through
        ' IDDocumento. If the header is missing or its Evaso is NULL, the comparison is not true
        ' and the line is left alone. Example: a line with Quantità 12 under a fulfilled header
        ' ends with QtaConsegnata 12 and QtaDaConsegnare 0. The filter tests the line's own
        ' IDTipoDocumento, not the header's TipoDocumento.
        Dim strSQL As String = " UPDATE TabDocumenti_Dettaglio " &
                                " SET [QtaConsegnata] = [Quantità] ,[QtaDaConsegnare] = '0'" &
                                " WHERE [IDTipoDocumento] = '5' AND (SELECT Evaso FROM TabDocumenti WHERE IDDocumento = TabDocumenti_Dettaglio.IDDocumento) = 'True'OR" &
                                " [IDTipoDocumento] = '4' AND (SELECT Evaso FROM TabDocumenti WHERE IDDocumento = TabDocumenti_Dettaglio.IDDocumento) = 'True' "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Does the reverse of the fulfilled step for not-fulfilled headers: nothing counts as
    ''' delivered and the whole Quantità is still to deliver. For example, Quantità 12 gives
    ''' QtaConsegnata 0 and QtaDaConsegnare 12.
    ''' </summary>
    Public Sub Script_AggiornaCampi_TabDocumenti_Dettaglio_OrdiniNonEvasi()


        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' Lines under a header whose Evaso is still NULL match neither this update nor the
        ' fulfilled one, so their quantities keep whatever they held. For every other type '5' or
        ' '4' line, any earlier partial delivery figures are overwritten by one of the two steps.
        Dim strSQL As String = " UPDATE TabDocumenti_Dettaglio " &
                                " SET [QtaConsegnata] = '0' ,[QtaDaConsegnare] = [Quantità]" &
                                " WHERE [IDTipoDocumento] = '5' AND (SELECT Evaso FROM TabDocumenti WHERE IDDocumento = TabDocumenti_Dettaglio.IDDocumento) = 'False'OR" &
                                " [IDTipoDocumento] = '4' AND (SELECT Evaso FROM TabDocumenti WHERE IDDocumento = TabDocumenti_Dettaglio.IDDocumento) = 'False' "


        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

    ''' <summary>
    ''' Adds the nullable bit column Evaso to TabDocumenti, which every Script_Aggiorna update reads
    ''' or writes. It has no default, so existing documents start with NULL until those updates set
    ''' 0 or 1.
    ''' </summary>
    Public Sub AddColonne_Evaso_InTabDocumenti()

        Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString)
        sqlConnection1.Open()

        ' The guard makes the step repeatable. Without it, a second run would fail on ALTER TABLE
        ' because the column name already exists in the table.
        Dim strSQL As String = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti' AND COLUMN_NAME = 'Evaso') " &
                                "ALTER TABLE TabDocumenti " &
                                "ADD Evaso bit "

        Dim cmd As New SqlCommand(strSQL, sqlConnection1)

        cmd.ExecuteReader()
        sqlConnection1.Close()

    End Sub

End Class
