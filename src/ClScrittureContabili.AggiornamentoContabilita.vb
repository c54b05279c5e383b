Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports GalsaNor.ClDatabase
Imports GalsaNor.ClScrittureContabili

Partial Public Class ClScrittureContabili

    ''' <summary>
    ''' Aggiornamento Database 
    ''' </summary>
    Public Sub Update_Contabilità()

        ' Both are assigned only inside the branches below that first add the IDContoCassa and
        ' IDContoBanca columns. On any call where those columns already exist they keep their
        ' default of 0.
        Dim codContoDeposCassa, codContoDeposBanca As Integer

        'Creazione tabella PianoConti_B 
        If verificaEsistTabellaInDB("PianoConti_B") = 0 Then
            ' The existence check is the only guard for this block. The table is created and all
            ' thirteen rows are inserted in the same branch, so a later call finds the table and
            ' skips both, and the inserts never run twice against the primary key. It also means a
            ' table that exists but lacks some rows is not refilled here. ID_B is a plain INT
            ' primary key with no IDENTITY, so the numbers written in the INSERTs are the keys
            ' that PianoConti_C rows point to through their own ID_B column.
            Dim sql28 As String = "CREATE TABLE PianoConti_B ( " &
                "[ID_B] INT PRIMARY KEY NOT NULL, " &
                "[LivelloB] [nvarchar](200) NULL, " &
                "[ID_A] [nvarchar](10) NULL) "
            Dim dst28 As New DataSet
            ' Creation goes through _DataSet, as every CREATE TABLE in this method does. It has to
            ' complete before the INSERTs that follow, which target the new table.
            dst28 = cl._DataSet(sql28, "Information_SCHEMA.tables")

            ' ID_A holds one of three codes, 'PA', 'PP' or 'EC', and splits the level-B rows into
            ' three blocks: 1–4 carry 'PA', 5–9 'PP' and 10–13 'EC'. The letter prefix inside
            ' LivelloB restarts at A) in each block, so the text alone does not identify a row;
            ' ID_B does. Every literal uses the N prefix so accented characters reach the nvarchar
            ' column as Unicode.
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (1, N'A) CREDITI VERSO SOCI PER VERSAMENTI ANCORA DOVUTI', N'PA')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (2, N'B) IMMOBILIZZAZIONI', N'PA')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (3, N'C) ATTIVO CIRCOLANTE', N'PA')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (4, N'D) Ratei e Risconti attivi', N'PA')", "")
            ' First row of the 'PP' block. Its ID_B 5 is the parent of the ten equity rows ID_C
            ' 12–21 inserted into PianoConti_C below.
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (5, N'A) PATRIMONIO NETTO', N'PP')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (6, N'B) FONDI PER RISCHI E ONERI', N'PP')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (7, N'C) TRATTAMENTO DI FINE RAPPORTO DI LAVORO SUBORDINATO', N'PP')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (8, N'D) DEBITI', N'PP')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (9, N'E) Ratei e Risconti passivi', N'PP')", "")
            ' First of the four 'EC' rows, ID_B 10 to 13. These are the parents of PianoConti_C
            ' rows 46 to 67.
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (10, N'A) VALORE DELLA PRODUZIONE', N'EC')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (11, N'B) COSTI DELLA PRODUZIONE', N'EC')", "")
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (12, N'C) PROVENTI E ONERI FINANZIARI', N'EC')", "")
            ' This description contains two apostrophes, so it is passed through
            ' Mod_FunzioniSQL.Apici and spliced between N' and ' rather than written with doubled
            ' quotes. Either way, a bare apostrophe inside the quoted text would close the T-SQL
            ' string early and the INSERT would not parse.
            cl._sql_comando("INSERT [PianoConti_B] ([ID_B], [LivelloB], [ID_A]) VALUES (13, N'" & Mod_FunzioniSQL.Apici("D) RETTIFICHE DI VALORE DI ATTIVITA' E PASSIVITA' FINANZIARIE") & "', N'EC')", "")
        End If

        'Creazione tabella PianoConti_C 
        If verificaEsistTabellaInDB("PianoConti_C") = 0 Then
            ' Same pattern as PianoConti_B: the table is created and filled in one guarded branch.
            ' ID_B here is an int that must equal an existing PianoConti_B.ID_B. The CREATE
            ' statement declares no foreign key, so the link holds only because the literal values
            ' below are chosen to match. Example: ID_C 8, 'IV - Disponibilità liquide', carries
            ' ID_B 3, which is 'C) ATTIVO CIRCOLANTE' in the 'PA' block.
            Dim sql29 As String = "CREATE TABLE PianoConti_C ( " &
                "[ID_C] INT PRIMARY KEY NOT NULL, " &
                "[LivelloC] [nvarchar](200) NULL, " &
                "[ID_B] [int] NULL) "
            Dim dst29 As New DataSet
            dst29 = cl._DataSet(sql29, "Information_SCHEMA.tables")

            ' The parent ranges follow ID order. ID_C 1 is under ID_B 1; 2–4 under 2; 5–8 under 3;
            ' 9–11 under 4; 12–21 under 5; 22–25 under 6; 26–27 under 7; 28–42 under 8; 43–45
            ' under 9; 46–50 under 10; 51–59 under 11; 60–63 under 12; and 64–67 under 13. Every
            ' level-B row therefore has at least one child.
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (1, N'Crediti verso soci per versamenti ancora dovuti', 1)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (2, N'I - Immobilizzazioni immateriali', 2)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (3, N'II - Immobilizzazioni materiali', 2)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (4, N'III - Immobilizzazioni finanziarie', 2)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (5, N'I) Rimanenze', 3)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (6, N'II) Crediti', 3)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (7, N'III - Attività finanziarie che non costituiscono immobilizzazioni', 3)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (8, N'IV - Disponibilità liquide', 3)", "")
            ' Rows ID_C 9–11 sit under ID_B 4. The text '- Risconti pluriennali' appears again as
            ' ID_C 45 under ID_B 9, so LivelloC is not unique and any lookup has to go by ID_C,
            ' not by description.
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (9, N'- Ratei attivi', 4)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (10, N'- Risconti attivi', 4)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (11, N'- Risconti pluriennali', 4)", "")
            ' ID_C 12–21 are the ten equity lines under ID_B 5. Of these, only ID_C 17 receives
            ' children in PianoConti_D (ID_D 64–76); the other nine end the tree at level C.
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (12, N'I - Capitale', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (13, N'II - Riserva da soprapprezzo delle azioni', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (14, N'III - Riserve di rivalutazione', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (15, N'IV - Riserva legale', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (16, N'V - Riserve statutarie', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (17, N'VI - Altre riserve, distintamente indicate', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (18, N'VII - Riserva per operazioni di copertura dei flussi finanziari attesi', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (19, N'VIII - Utili (perdite) portati a nuovo', 5)", "")
            ' Like the level-B row with apostrophes, this text goes through Mod_FunzioniSQL.Apici.
            ' Other rows in this table, such as ID_C 66 and 67, write the doubled '' directly
            ' inside the literal instead.
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (20, N'" & Mod_FunzioniSQL.Apici("IX - Utile (perdita) dell'esercizio") & "', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (21, N'X - Riserva negativa per azioni proprie in portafoglio', 5)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (22, N'1) Per trattamento di quiescenza e obblighi simili', 6)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (23, N'2) Per imposte, anche differite', 6)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (24, N'3) Strumenti finanziari derivati passivi', 6)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (25, N'4) Altri', 6)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (26, N'- Fondo T.F.R.', 7)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (27, N'- Altri fondi', 7)", "")
            ' Fifteen debt lines, ID_C 28–42, all sit under ID_B 8. The numbering in the text
            ' inserts '11-bis' between 11 and 12, so the text prefix is not a count and cannot be
            ' used to derive the key.
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (28, N'1) Obbligazioni', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (29, N'2) Obbligazioni convertibili', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (30, N'3) Debiti verso soci per finanziamenti', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (31, N'4) Debiti verso banche', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (32, N'5) Debiti verso altri finanziatori', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (33, N'6) Acconti', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (34, N'7) Debiti verso fornitori', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (35, N'8) Debiti rappresentati da titoli di credito', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (36, N'9) Debiti verso imprese controllate', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (37, N'10) Debiti verso imprese collegate', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (38, N'11) Debiti verso controllanti', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (39, N'11-bis) Debiti verso imprese sottoposte al controllo delle controllanti', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (40, N'12) Debiti tributari', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (41, N'13) Debiti verso istituti di previdenza e di sicurezza sociale', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (42, N'14) Altri debiti', 8)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (43, N'- Ratei passivI', 9)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (44, N'- Risconti passivi', 9)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (45, N'- Risconti pluriennali', 9)", "")
            ' Start of the rows under the 'EC' block. ID_C 46–50 sit under ID_B 10, 51–59 under
            ' 11, 60–63 under 12 and 64–67 under 13. Most of these get level-D children; for
            ' example, ID_C 46 has ID_D 82–87.
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (46, N'1) Ricavi delle vendite e delle prestazioni', 10)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (47, N'2) Variazione delle rimanenze di prodotti in corso di lavorazione, semilavorati e finiti', 10)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (48, N'3) Variazioni dei lavori in corso su ordinazione', 10)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (49, N'4) Incrementi di immobilizzazioni per lavori interni', 10)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (50, N'5) Altri ricavi e proventi', 10)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (51, N'6) Per materie prime, sussidiarie, di consumo e merci', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (52, N'7) Per servizi', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (53, N'8) Per godimento di beni di terzi', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (54, N'9) Per il personale', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (55, N'10) Ammortamenti e svalutazioni:', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (56, N'11) Variazione delle rimanenze di materie prime, sussidiarie, di consumo e merci', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (57, N'12) Accantonamenti per rischi', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (58, N'13) Altri accantonamenti', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (59, N'14) Oneri diversi di gestione', 11)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (60, N'15) Proventi da partecipazioni', 12)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (61, N'16) Altri proventi finanziari', 12)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (62, N'17) Interessi e altri oneri finanziari', 12)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (63, N'17-bis) Utili e perdite su cambi', 12)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (64, N'18) Rivalutazioni', 13)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (65, N'19) Svalutazioni', 13)", "")
            ' The apostrophe is written as a doubled '' inside the N'...' literal. T-SQL reads the
            ' pair as one character, so the stored text holds a single apostrophe.
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (66, N'20) Imposte sul reddito dell''esercizio, correnti, differite e anticipate', 13)", "")
            cl._sql_comando("INSERT [PianoConti_C] ([ID_C], [LivelloC], [ID_B]) VALUES (67, N'21) UTILE (PERDITA) D''ESERCIZIO', 13)", "")
        End If


        'Creazione tabella PianoConti_D 
        If verificaEsistTabellaInDB("PianoConti_D") = 0 Then
            ' Third level of the tree. ID_C must match an existing PianoConti_C.ID_C, again with
            ' no declared constraint. Only 30 of the 67 level-C rows receive children here; the
            ' rest are leaves at level C.
            Dim sql30 As String = "CREATE TABLE PianoConti_D ( " &
                "[ID_D] INT PRIMARY KEY NOT NULL, " &
                "[LivelloD] [nvarchar](200) NULL, " &
                "[ID_C] [int] NULL) "
            Dim dst30 As New DataSet
            dst30 = cl._DataSet(sql30, "Information_SCHEMA.tables")

            ' ID_D 1 and 2 hang under ID_C 1, the only child of ID_B 1. The full path for 'Parte
            ' richiamata' is therefore ID_D 1 → ID_C 1 → ID_B 1 → ID_A 'PA'.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (1, N'Parte richiamata', 1)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (2, N'Parte da richiamare', 1)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (3, N'1) Costi di impianto e di ampliamento', 2)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (4, N'2) Costi di sviluppo', 2)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (5, N'3) Diritti di brevetto industriale e diritti di utilizzazione delle opere dell''ingegno', 2)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (6, N'4) Concessioni, licenze, marchi e diritti simili', 2)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (7, N'5) Avviamento', 2)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (8, N'6) Immobilizzazioni in corso e acconti', 2)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (9, N'7) Altre', 2)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (10, N'1) Terreni e fabbricati', 3)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (11, N'2) Impianti e macchinario', 3)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (12, N'3) Attrezzature industriali e commerciali', 3)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (13, N'4) Altri beni', 3)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (14, N'5) Immobilizzazioni in corso e acconti', 3)", "")
            ' ID_D 15–31 all sit under ID_C 4, 'III - Immobilizzazioni finanziarie'. The '(entro
            ' es. successivo)' and '(oltre es. successivo)' variants are separate rows, so each of
            ' these credit lines appears twice, for example ID_D 20 and 21.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (15, N'1.a) Partecipazioni in imprese controllate', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (16, N'1.b) Partecipazioni in imprese collegate', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (17, N'1.c) Partecipazioni in imprese controllanti', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (18, N'1.d) Partecipazioni in imprese sottoposte al controllo delle controllanti', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (19, N'1.d-bis) Partecipazioni in altre imprese', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (20, N'2.a.1) Crediti verso imprese controllate (entro es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (21, N'2.a.2) Crediti verso imprese controllate (oltre es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (22, N'2.b.1) Crediti verso imprese collegate (entro es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (23, N'2.b.2) Crediti verso imprese collegate (oltre es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (24, N'2.c.1) Crediti verso controllanti (entro es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (25, N'2.c.2) Crediti verso controllanti (oltre es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (26, N'2.d.1) Crediti verso Imprese sottoposte al controllo delle controllanti (entro es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (27, N'2.d.2) Crediti verso Imprese sottoposte al controllo delle controllanti (oltre es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (28, N'2.d-bis.1) Crediti verso altri (entro es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (29, N'2.d-bis.2) Crediti verso altri (oltre es. successivo)', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (30, N'3) Altri titoli', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (31, N'4) Strumenti finanziari derivati attivi', 4)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (32, N'1) Materie prime, sussidiarie e di consumo', 5)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (33, N'2) Prodotti in corso di lavorazione e semilavorati', 5)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (34, N'3) Lavori in corso su ordinazione', 5)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (35, N'4) Prodotti finiti e merci', 5)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (36, N'5) Acconti', 5)", "")
            ' ID_D 37 has no numbered prefix but belongs to the same parent, ID_C 5, as the
            ' numbered rows 32–36. Position under a parent comes only from ID_C, never from the
            ' text.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (37, N'Immobilizzazioni materiali destinate alla vendita', 5)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (38, N'1.a) Crediti verso clienti (entro es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (39, N'1.b) Crediti verso clienti (oltre es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (40, N'2.a) Crediti verso imprese controllate (entro es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (41, N'2.b) Crediti verso imprese controllate (oltre es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (42, N'3.a) Crediti verso imprese collegate (entro es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (43, N'3.b) Crediti verso imprese collegate (oltre es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (44, N'4.a) Crediti verso controllanti (entro es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (45, N'4.b) Crediti verso controllanti (oltre es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (46, N'5.a) Crediti verso Imprese sottoposte al controllo delle controllanti (entro es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (47, N'5.b) Crediti verso Imprese sottoposte al controllo delle controllanti (oltre es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (48, N'5-bis.a) Crediti tributari (entro es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (49, N'5-bis.b) Crediti tributari (oltre es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (50, N'5-ter) Crediti per imposte anticipate', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (51, N'5-quater.a) Crediti verso altri (entro es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (52, N'5-quater.b) Crediti verso altri (oltre es. successivo)', 6)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (53, N'1) Partecipazioni in imprese controllate', 7)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (54, N'2) Partecipazioni in imprese collegate', 7)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (55, N'3) Partecipazioni in imprese controllanti', 7)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (56, N'3-bis) Partecipazioni in imprese sottoposte al controllo delle controllanti', 7)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (57, N'4) Altre partecipazioni', 7)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (58, N'5) Strumenti finanziari derivati attivi', 7)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (59, N'6) Altri titoli', 7)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (60, N'Attività finanziarie per la gestione accentrata della tesoreria', 7)", "")
            ' Cash and bank lines. ID_D 61–63 are the only level-D rows under ID_C 8, which sits
            ' under ID_B 3, 'C) ATTIVO CIRCOLANTE', with ID_A 'PA'.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (61, N'1) Depositi bancari e postali', 8)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (62, N'2) Assegni', 8)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (63, N'3) Danaro e valori in cassa', 8)", "")
            ' The parent jumps from 8 to 17 here: ID_C 9 to 16 get no level-D rows, so they end
            ' the tree at level C. ID_D 64–76 are the reserves under ID_C 17, 'VI - Altre riserve,
            ' distintamente indicate'.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (64, N'Riserva straordinaria', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (65, N'Riserva da deroghe ex art. 2423 Codice Civile', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (66, N'Riserva azioni (quote) della società controllante', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (67, N'Riserva da rivalutazione delle partecipazioni', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (68, N'Versamenti in conto aumento di capitale', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (69, N'Versamenti in conto futuro aumento di capitale', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (70, N'Versamenti in conto capitale', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (71, N'Versamenti a copertura perdite', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (72, N'Riserva da riduzione capitale sociale', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (73, N'Riserva avanzo di fusione', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (74, N'Riserva per utili su cambi non realizzati', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (75, N'Riserva da conguaglio utili in corso', 17)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (76, N'Varie altre riserve', 17)", "")
            ' ID_D 77–81 sit under ID_C 25, '4) Altri', inside ID_B 6. No level-D rows are
            ' inserted for ID_C 18–24 or 26–45.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (77, N'- Fondi rischi', 25)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (78, N'- Fondi per oneri', 25)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (79, N'- Altri fondi', 25)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (80, N'- Fondo operazioni a premio', 25)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (81, N'- Fondo concorsi a premio', 25)", "")
            ' From here on, every parent belongs to the 'EC' block. ID_D 82–87 are under ID_C 46,
            ' 88–93 under 47, 94–95 under 48, 96–104 under 49 and 105–106 under 50. Rows whose
            ' text is wrapped in parentheses, such as ID_D 85, are stored exactly like the others,
            ' since this table has no column other than the text to set them apart.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (82, N'- Corrispettivi cessioni di beni', 46)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (83, N'- Corrispettivi prestazioni di servizi', 46)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (84, N'- Corrispettivi cessione materie prime, sussidiarie, semilavorati', 46)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (85, N'- (Rettifiche ricavi per resi su vendite)', 46)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (86, N'- (Rettifiche ricavi per sconti e abbuoni su vendite)', 46)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (87, N'- (Rettifiche ricavi per premi su vendite)', 46)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (88, N'- (Rimanenze iniziali di prodotti in corso di lavorazione)', 47)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (89, N'- Rimanenze finali dei prodotti in corso di lavorazione', 47)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (90, N'- (Rimanenze iniziali semilavorati)', 47)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (91, N'- Rimanenze finali semilavorati', 47)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (92, N'- (Rimanenze iniziali di prodotti finiti)', 47)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (93, N'- Rimanenze finali di prodotti finiti', 47)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (94, N'a) (Rimanenze iniziali)', 48)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (95, N'b) Rimanenze finali', 48)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (96, N'- Fabbricati', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (97, N'- Impianti e macchinari', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (98, N'- Attrezzature industriali e commerciali', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (99, N'- Altri beni', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (100, N'- Costi di impianto e ampliamento', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (101, N'- Costi di ricerca sviluppo e pubblicità', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (102, N'- Diritti di brevetto industriale e diritti di utilizzazione di opere dell''ingegno', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (103, N'- Concessioni, licenze, marchi, diritti simili', 49)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (104, N'- Altri incrementi delle immobilizzazioni immateriali', 49)", "")
            ' ID_D 105 and 106 have neither a dash nor a letter prefix, unlike their neighbours,
            ' yet they are ordinary children of ID_C 50. Formatting of LivelloD varies and nothing
            ' in the code depends on it.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (105, N'Contributi in conto esercizio', 50)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (106, N'Altri', 50)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (107, N'- Materie prime', 51)", "")
            ' ID_D 108–134 form the largest group, 27 rows, all under ID_C 52, '7) Per servizi'.
            ' The single row before them, ID_D 107, is the only child of ID_C 51.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (108, N'- Servizi per acquisti', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (109, N'- Trasporti', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (110, N'- Magazzinaggio', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (111, N'- Lavorazioni esterne', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (112, N'- Energia elettrica', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (113, N'- Gas', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (114, N'- Acqua', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (115, N'- Spese di manutenzione e riparazione', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (116, N'- Servizi e consulenze tecniche', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (117, N'- Compensi agli amministratori', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (118, N'- Compensi a sindaci e revisori', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (119, N'- Prestazioni assimilate al lavoro dipendente', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (120, N'- Provvigioni passive', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (121, N'- Pubblicità', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (122, N'- Spese e consulenze legali', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (123, N'- Consulenze fiscali, amministrative e commerciali', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (124, N'- Spese telefoniche', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (125, N'- Servizi da imprese finanziarie e banche di natura non finanziaria', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (126, N'- Assicurazioni', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (127, N'- Spese di rappresentanza', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (128, N'- Spese di viaggio e trasferta', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (129, N'- Personale distaccato presso l''impresa', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (130, N'- Spese di aggiornamento, formazione e addestramento', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (131, N'- Acc.to fondo indennità cessazione rapporti agenzia e suppletiva clientela', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (132, N'- Acc.to fondo indennità cessazione rapporti collaborazione coordinata e continuativa', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (133, N'- Accantonamenti a fondi rischi e oneri da attività caratteristica e accessoria', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (134, N'- Altri Servizi', 52)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (135, N'- Affitti e locazioni', 53)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (136, N'- Canoni di leasing beni mobili', 53)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (137, N'- Royalties, diritti d''autore e brevetti', 53)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (138, N'- Altri', 53)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (139, N'a) Salari e stipendi', 54)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (140, N'b) Oneri sociali', 54)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (141, N'c) Trattamento di fine rapporto', 54)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (142, N'd) Trattamento di quiescenza e simili', 54)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (143, N'e) Altri costi per il personale', 54)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (144, N'a) Ammortamento delle immobilizzazioni immateriali', 55)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (145, N'b) Ammortamento delle immobilizzazioni materiali', 55)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (146, N'c) Altre svalutazioni delle immobilizzazioni', 55)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (147, N'd) Svalutazione crediti attivo circolante e disponibilità liquide', 55)", "")
            ' The parent jumps from 55 to 58: ID_C 56 and 57 get no level-D rows. ID_D 148–149 go
            ' under ID_C 58, and ID_D 150–161 under ID_C 59.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (148, N'- Accantonamenti rilevanti IRAP', 58)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (149, N'- Accantonamenti non rilevanti IRAP', 58)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (150, N'- Imposte di bollo', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (151, N'- ICI/IMU', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (152, N'- Imposta di registro', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (153, N'- IVA indetraibile', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (154, N'- Diritti camerali', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (155, N'- Perdite su crediti', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (156, N'- Abbonamenti riviste, giornali ...', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (157, N'- Mensa aziendale', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (158, N'- Oneri di utilità sociale', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (159, N'- Sopravvenienze e insussistenze passive', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (160, N'- Minusvalenze di natura non finanziaria', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (161, N'- Altri oneri di gestione', 59)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (162, N'Da imprese controllate', 60)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (163, N'Da imprese collegate', 60)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (164, N'Da imprese controllanti', 60)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (165, N'Da imprese sottoposte al controllo delle controllanti', 60)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (166, N'Altri', 60)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (167, N'a.1) Da crediti iscritti nelle immobilizzazioni da imprese controllate', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (168, N'a.2) Da crediti iscritti nelle immobilizzazioni da imprese collegate', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (169, N'a.3) Da crediti iscritti nelle immobilizzazioni da imprese controllanti', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (170, N'a.4) Da crediti iscritti nelle immobilizzazioni da imprese sottoposte al controllo delle controllanti', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (171, N'a.5) Da crediti iscritti nelle immobilizzazioni - Altri', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (172, N'b) Da titoli iscritti nelle immobilizzazioni che non costituiscono partecipazioni', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (173, N'c) Da titoli iscritti nell''attivo circolante che non costituiscono partecipazioni', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (174, N'd.1) Proventi diversi dai precedenti da imprese controllate', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (175, N'd.2) Proventi diversi dai precedenti da imprese collegate', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (176, N'd.3) Proventi diversi dai precedenti da imprese controllanti', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (177, N'd.4) Proventi diversi dai precedenti da imprese sottoposte al controllo delle controllanti', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (178, N'd.5) Proventi diversi dai precedenti - Altri', 61)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (179, N'- verso imprese controllate', 62)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (180, N'- verso imprese collegate', 62)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (181, N'- verso imprese controllanti', 62)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (182, N'- verso  imprese sottoposte al controllo delle controllanti', 62)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (183, N'Altri', 62)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (184, N'a) Utili su cambi', 63)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (185, N'b) Perdite su cambi', 63)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (186, N'a) Di partecipazioni', 64)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (187, N'b) Di immobilizzazioni finanziarie che non costituiscono partecipazioni', 64)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (188, N'c) Di titoli iscritti nell''attivo circolante che non costituiscono partecipazioni', 64)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (189, N'd) Di strumenti finanziari derivati', 64)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (190, N'di attività finanziarie per la gestione accentrata della tesoreria', 64)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (191, N'a) Di partecipazioni', 65)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (192, N'b) Di immobilizzazioni finanziarie che non costituiscono partecipazioni', 65)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (193, N'c) Di titoli iscritti nell''attivo circolante che non costituiscono partecipazioni', 65)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (194, N'd) Di strumenti finanziari derivati', 65)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (195, N'di attività finanziarie per la gestione accentrata della tesoreria', 65)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (196, N'Imposte correnti', 66)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (197, N'Imposte relative ad esercizi precedenti', 66)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (198, N'Imposte differite e anticipate', 66)", "")
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (199, N'Proventi (oneri) da adesione al regime consolidato fiscale/trasparenza fiscale', 66)", "")
            ' Last row, ID_D 200, the only child of ID_C 67. The chain upwards is ID_C 67 → ID_B
            ' 13 → ID_A 'EC'. A row added to this list needs an ID_D above 200 to avoid a primary
            ' key clash.
            cl._sql_comando("INSERT [PianoConti_D] ([ID_D], [LivelloD], [ID_C]) VALUES (200, N'- Utile (perdita) d''esercizio', 67)", "")
        End If


        ' The absence of Tab_TipoContoOld marks the account-type migration as not yet done. Once
        ' the rename has happened, every later call skips this whole block. This matters because
        ' the remapping UPDATEs below translate ids in place and, if run again, would treat
        ' already-translated ids as old ones.
        If verificaEsistTabellaInDB("Tab_TipoContoOld") = 0 Then
            ' Renaming keeps the old rows and their IDTipoConto values intact under
            ' Tab_TipoContoOld. The three SELECTs and the remapping UPDATEs below read old ids
            ' from it, so the rename has to come first.
            RenameTable("Tab_TipoConto", "Tab_TipoContoOld")

            ' After the rename the name Tab_TipoConto is normally free, so the new table is
            ' created. If a table by that name is still present, creation and filling are skipped,
            ' and the remapping below works on whatever Tab_TipoConto already holds.
            If verificaEsistTabellaInDB("Tab_TipoConto") = 0 Then
                ' IDTipoConto is now an IDENTITY starting at 1, so the server chooses the new ids.
                ' IDTipoContoOld ties a new row to the IDTipoConto it had in Tab_TipoContoOld, and
                ' the remapping UPDATEs join on it.
                Dim sql As String = "CREATE TABLE Tab_TipoConto ( " &
                    "[IDTipoConto] INT PRIMARY KEY CLUSTERED IDENTITY(1,1) NOT NULL, " &
                    "[CodConto] [nvarchar](20) NULL, " &
                    "[CodConto1] [nvarchar](20) NULL, " &
                    "[CodConto2] [nvarchar](20) NULL, " &
                    "[Descrizione] [nvarchar](200) NULL, " &
                    "[SezioneBilancio] [nvarchar](20) NULL, " &
                    "[Tipologia] [nvarchar](20) NULL, " &
                    "[A] [nvarchar](20) NULL, " &
                    "[B] [nvarchar](20) NULL, " &
                    "[C] [nvarchar](20) NULL, " &
                    "[D] [nvarchar](20) NULL, " &
                    "[Visibile] [bit] NULL, " &
                    "[IDTipoContoOld] [int] null, " &
                    "[CodContropartita] [nvarchar](20) NULL) "
                Dim dst As New DataSet
                dst = cl._DataSet(sql, "Information_SCHEMA.tables")

                ' Fills the new table through InsertIn_Tab_TipoConto. This has to run before the
                ' two clean-up UPDATEs that follow, which only touch rows already present.
                Call InsertIn_Tab_TipoConto()

                ' Replaces NULL with an empty string, so every row in the new table carries a
                ' definite CodContropartita. Only rows explicitly holding 'CORR' are matched by
                ' the delete at the end of the method.
                cl._sql_comando("UPDATE Tab_TipoConto SET CodContropartita = ''  WHERE CodContropartita IS NULL", "")
                ' 0 marks a row with no counterpart in the old table. The remapping UPDATEs
                ' compare old ids against this column and also require IDTipoContoOld <> 0, so a
                ' row left at 0 never becomes the target of a translated id. Detail rows holding 0
                ' are excluded by the same WHERE clauses.
                cl._sql_comando("Update Tab_TipoConto SET IDTipoContoOld = 0 WHERE IDTipoContoOld IS NULL", "")
            End If

            '----------------------------------------------------
            'Piano dei Conti: conversione in id assegnato da Garsavia
            '----------------------------------------------------

            Dim sql1 As String = "SELECT  Tab_TipoContoOld.Descrizione, Tab_TipoContoOld.Tipologia, Tab_TipoContoOld.IDTipoConto FROM TabDocumenti_Dettaglio INNER JOIN  Tab_TipoContoOld ON TabDocumenti_Dettaglio.IDTipoConto = Tab_TipoContoOld.IDTipoConto GROUP BY Tab_TipoContoOld.Descrizione, Tab_TipoContoOld.Tipologia, Tab_TipoContoOld.IDTipoConto "
            ' GROUP BY on the three old columns collapses duplicates. Each old account type used
            ' by at least one TabDocumenti_Dettaglio row appears once, however many detail rows
            ' refer to it, and old types that no document detail uses are not returned. The query
            ' text and four numbers are handed to _InsertUpdateInTabCOnti.
            _InsertUpdateInTabCOnti(sql1, 2000, 100, 3000, 100)

            Dim sql2 As String = "SELECT Tab_TipoContoOld.Descrizione, Tab_TipoContoOld.Tipologia, Tab_TipoContoOld.IDTipoConto FROM  TabRegFatturaPagamenti_Dettaglio INNER JOIN Tab_TipoContoOld ON TabRegFatturaPagamenti_Dettaglio.IDTipoCOnto = Tab_TipoContoOld.IDTipoConto  GROUP BY Tab_TipoContoOld.Descrizione, Tab_TipoContoOld.Tipologia, Tab_TipoContoOld.IDTipoConto "
            ' Same query shape over TabRegFatturaPagamenti_Dettaglio. The call differs from the
            ' previous one only in the first number, 4000 instead of 2000; the other three stay
            ' 100, 3000 and 100. An old type used both here and in document details is returned by
            ' both queries.
            _InsertUpdateInTabCOnti(sql2, 4000, 100, 3000, 100)

            Dim sql3 As String = "SELECT Tab_TipoContoOld.Descrizione, Tab_TipoContoOld.Tipologia, Tab_TipoContoOld.IDTipoConto FROM  TabPrimaNotaContabile INNER JOIN Tab_TipoContoOld ON TabPrimaNotaContabile.IDTipoConto = Tab_TipoContoOld.IDTipoCOnto  GROUP BY Tab_TipoContoOld.Descrizione, Tab_TipoContoOld.Tipologia, Tab_TipoContoOld.IDTipoConto "
            ' Third source, TabPrimaNotaContabile, with 5000 as the first number. All three calls
            ' run before the UPDATEs below, which can only translate an old id once Tab_TipoConto
            ' holds a row whose IDTipoContoOld equals it.
            _InsertUpdateInTabCOnti(sql3, 5000, 100, 3000, 100)

            ' Translates each document detail's IDTipoConto from the old id to the new one. The
            ' INNER JOIN limits the update to rows whose current id equals some IDTipoContoOld, so
            ' rows with no matching new account keep their number; NULL and 0 are excluded by the
            ' WHERE. The scalar subquery returns the new id and needs IDTipoContoOld to be unique
            ' among non-zero rows, otherwise SQL Server rejects it for returning more than one
            ' value. Example: a row holding 7, with a new account whose IDTipoContoOld is 7 and
            ' IDTipoConto is 152, ends up holding 152.
            Dim sql4 As String = "UPDATE [TabDocumenti_Dettaglio] SET [IDTipoConto] = (SELECT IDTipoConto FROM Tab_TipoConto WHERE TabDocumenti_Dettaglio.IDTipoConto = IDTipoContoOld AND IDTipoContoOld <> 0) " &
                "FROM TabDocumenti_Dettaglio INNER JOIN Tab_TipoConto ON TabDocumenti_Dettaglio.IDTipoConto = Tab_TipoConto.IDTipoContoOld " &
                "WHERE TabDocumenti_Dettaglio.IDTipoConto IS NOT NULL AND TabDocumenti_Dettaglio.IDTipoConto <> 0"
            cl._sql_comando(sql4, "")

            ' Same translation for the payment register details. It reads the same mapping in
            ' Tab_TipoConto, so a given old id becomes the same new id here as in document
            ' details.
            Dim sql5 As String = "UPDATE [TabRegFatturaPagamenti_Dettaglio] SET [IDTipoConto] = (SELECT IDTipoConto FROM Tab_TipoConto WHERE TabRegFatturaPagamenti_Dettaglio.IDTipoConto = IDTipoContoOld AND IDTipoContoOld <> 0) " &
                "FROM TabRegFatturaPagamenti_Dettaglio INNER JOIN Tab_TipoConto ON TabRegFatturaPagamenti_Dettaglio.IDTipoConto = Tab_TipoConto.IDTipoContoOld " &
                "WHERE TabRegFatturaPagamenti_Dettaglio.IDTipoConto IS NOT NULL AND TabRegFatturaPagamenti_Dettaglio.IDTipoConto <> 0"
            cl._sql_comando(sql5, "")

            ' Same translation for TabPrimaNotaContabile. The corrispettivi update at the end of
            ' the method later compares this table's IDTipoConto against an id read from
            ' Tab_TipoContoOld.
            Dim sql6 As String = "UPDATE [TabPrimaNotaContabile] SET [IDTipoConto] = (SELECT IDTipoConto FROM Tab_TipoConto WHERE TabPrimaNotaContabile.IDTipoConto = IDTipoContoOld AND IDTipoContoOld <> 0) " &
                    "FROM TabPrimaNotaContabile INNER JOIN Tab_TipoConto ON TabPrimaNotaContabile.IDTipoConto = Tab_TipoConto.IDTipoContoOld " &
                    "WHERE TabPrimaNotaContabile.IDTipoConto IS NOT NULL AND TabPrimaNotaContabile.IDTipoConto <> 0"
            cl._sql_comando(sql6, "")
        End If


        ' The column is created and filled in the same branch, so its value is written only the
        ' first time. On later calls, whatever the column then holds is left alone. The UPDATE has
        ' no WHERE and writes every TAB_PARAMETRI row.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "IDContoCassa") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "IDContoCassa", "int NULL")
            ' Looks up the cash account by exact Descrizione in the new Tab_TipoConto, so it
            ' relies on that table having been filled. The integer is spliced between quotes, and
            ' SQL Server converts the string back to int for the column.
            codContoDeposCassa = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE Descrizione = 'Denaro in cassa'", Nothing)
            cl._sql_comando(" UPDATE TAB_PARAMETRI SET [IDContoCassa] = '" & codContoDeposCassa & "'", "")
        End If

        ' Same pattern for the bank account. The backslash in 'Banca 1 c\c' is an ordinary
        ' character in a T-SQL literal, not an escape, so the lookup matches a description that
        ' contains it literally.
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "IDContoBanca") = 0 Then
            CreaColonnaInDB("TAB_PARAMETRI", "IDContoBanca", "int NULL")
            codContoDeposBanca = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE Descrizione = 'Banca 1 c\c'", Nothing)
            cl._sql_comando(" UPDATE TAB_PARAMETRI SET [IDContoBanca] = '" & codContoDeposBanca & "'", "")
        End If

        ' Adds the bank-to-account column and writes 0 to every existing bank row, so none is left
        ' NULL. As with the parameters, this happens only when the column is first added.
        If verificaEsistColonnaInDB("TabBanche", "IDConto") = 0 Then
            CreaColonnaInDB("TabBanche", "IDConto", "int NULL")
            cl._sql_comando("UPDATE TabBanche SET [IDConto] = '0'", "")
        End If

        If verificaEsistTabellaInDB("TabLibroGiornale") = 0 Then
            ' Creates the journal table empty; nothing is inserted here. Dare and Avere are
            ' numeric(18, 6), which leaves 12 digits before the decimal point and 6 after, so the
            ' largest amount either holds is 999999999999.999999. DescrizioneConto is capped at 50
            ' characters, against the 200 allowed for Descrizione in Tab_TipoConto. IDMastrino is
            ' an IDENTITY, so inserts never supply it.
            Dim sql As String = "CREATE TABLE TabLibroGiornale ( " &
                "[IDMastrino] INT PRIMARY KEY CLUSTERED IDENTITY(1,1) NOT NULL, " &
                "[Tipologia] [nvarchar](20) NULL, " &
                "[IDCausale] [int] NULL, " &
                "[NProgr] [int] NULL, " &
                "[Anno] [int] NULL, " &
                "[DataReg] [datetime] NULL, " &
                "[IDAnagrafica] [int] NULL, " &
                "[IDConto] [int] NULL, " &
                "[CodConto] [nvarchar](20) NULL, " &
                "[DescrizioneConto] [nvarchar](50) NULL, " &
                "[Dare] [numeric](18, 6) NULL, " &
                "[Avere] [numeric](18, 6) NULL, " &
                "[DescrizioneMovimento] [nvarchar](200) NULL, " &
                "[IDDocumento] [int] NULL, " &
                "[DataDoc] [datetime] NULL, " &
                "[RagioneSociale] [nvarchar](300) NULL, " &
                "[SezioneBilancio] [nvarchar](20) NULL) "
            Dim dst As New DataSet
            dst = cl._DataSet(sql, "Information_SCHEMA.tables")
        End If

        If verificaEsistTabellaInDB("TabContiPredefiniti") = 0 Then
            ' Default-account table, created and seeded in one guarded branch, so the seed rows
            ' are written only once. IDAssoc is assigned by the server. IDConto, CodConto and
            ' DescrizioneConto are fixed literals rather than lookups, so each row refers to the
            ' intended account only when Tab_TipoConto holds a row with that IDTipoConto.
            Dim sql As String = "CREATE TABLE TabContiPredefiniti( " &
                "[IDAssoc] INT PRIMARY KEY CLUSTERED IDENTITY(1,1) NOT NULL, " &
                "[IDConto] [int] NULL, " &
                "[CodConto] [nvarchar](20) NULL, " &
                " [DescrizioneConto] [nvarchar](50) NULL, " &
                "[Tipologia] [nvarchar](20) NULL, " &
                "[OperazioneAssociata] [nvarchar](100) NULL, " &
                "[SezioneBilancio] [nvarchar](20) NULL, " &
                "[TipoMastrino] [nvarchar](10) NULL)"
            Dim dst As New DataSet
            dst = cl._DataSet(sql, "Information_SCHEMA.tables")

            ' Each seed row pairs one account with the text in OperazioneAssociata. Tipologia and
            ' SezioneBilancio go together throughout: 'Ricavo' and 'Costo' with 'Economico',
            ' 'Attività' and 'Passività' with 'Patrimoniale'. TipoMastrino is the empty string in
            ' every seed row.
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1479, N'502122', N'Merci c\vendite', N'Ricavo', N'Vendita merce', N'Economico', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1480, N'602318', N'Merci c\acquisti', N'Costo', N'Acquisto merce', N'Economico', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1487, N'214100', N'Crediti v\clienti', N'Attività', N'Credito verso cliente', N'Patrimoniale', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1486, N'456103', N'Debiti v\fornitori', N'Passività', N'Debito verso fornitore', N'Patrimoniale', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1481, N'240713', N'Iva ns\credito', N'Attività', N'Iva da ricevere', N'Patrimoniale', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1482, N'482704', N'Iva ns\debito', N'Passività', N'Iva da versare', N'Patrimoniale', N'')", "")
            ' 'Banca 1 c\c' is the same text the IDContoBanca lookup above searches for in
            ' Tab_TipoConto. The two do not depend on each other: this row stores a fixed IDConto,
            ' while that lookup finds the id by description.
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1483, N'274103', N'Banca 1 c\c', N'Attività', N'Conto Banca predefinito', N'Patrimoniale', N'')", "")
            ' The description here is 'Cassa', which differs from the 'Denaro in cassa' text used
            ' for the IDContoCassa lookup above. The two values are not tied together.
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (390, N'278101', N'Cassa', N'Attività', N'Conto Cassa predefinito', N'Patrimoniale', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1488, N'502100', N'Spese Trasporto', N'Costo', N'Spese Trasporto su vendita', N'Economico', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1493, N'480306', N'Erario c\ritenute da versare', N'Passività', N'Ritenuta acconto da versare', N'Patrimoniale', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (1492, N'502123', N'Ricavi Accessori', N'Ricavo', N'Spese Varie', N'Economico', N'')", "")
            ' The profit and loss rows double the apostrophe inside the literal, the same way as
            ' the PianoConti rows, so 'dell''esercizio' is stored with a single apostrophe.
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (456, N'350101', N'Utile dell''esercizio', N'Passività', N'Utile d''esercizio', N'Patrimoniale', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (457, N'350201', N'Perdita dell''esercizio', N'Passività', N'Perdita d''esercizio', N'Patrimoniale', N'')", "")
            cl._sql_comando("INSERT [TabContiPredefiniti] ([IDConto], [CodConto], [DescrizioneConto], [Tipologia], [OperazioneAssociata], [SezioneBilancio], [TipoMastrino]) VALUES (636, N'502103', N'Corrispettivi', N'Ricavo', N'Corrispettivi di vendita', N'Economico', N'')", "")
        End If

        '***********************************************************************
        'Codifica delle causali contabili

        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Pagamento a fornitore (banca)'", Nothing) = 0 Then
            ' Each causal is inserted only when no row with this TipoCodifica and exact
            ' Descrizione exists, so repeated calls add nothing twice. Unlike the table-seeding
            ' blocks above, these checks run on every call, so a causal that has been deleted is
            ' added back the next time. Codifica is stored as an empty string.
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Pagamento a fornitore (banca)', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Incasso da cliente (banca)'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Incasso da cliente (banca)', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Pagamento a fornitore (contanti)'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Pagamento a fornitore (contanti)', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Incasso da cliente (contanti)'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Incasso da cliente (contanti)', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Incasso generico'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Incasso generico', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Fatture emesse'", Nothing) = 0 Then
            ' 'Fatture emesse' and 'Fatture ricevute' are separate descriptions and so separate
            ' rows. The equality test follows the column's collation, so whether an existing row
            ' that differs only in case blocks the insert depends on that collation.
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Fatture emesse', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Fatture ricevute'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Fatture ricevute', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Spese bancarie'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Spese bancarie', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Spese Varie'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Spese Varie', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Apertura Esercizio'", Nothing) = 0 Then
            ' Apertura and Chiusura Esercizio complete the eleven causals. All share TipoCodifica
            ' 'CAUSALECONTABILE', which keeps them apart from the other kinds of entries stored in
            ' TabCodificaFattPA.
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Apertura Esercizio', N'CAUSALECONTABILE')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CAUSALECONTABILE' and Descrizione = 'Chiusura Esercizio'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Chiusura Esercizio', N'CAUSALECONTABILE')", "")
        End If

        '***********************************************************************
        'Codifica delle classi conto analitica economico
        '***********************************************************************
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CLASSI_CONTOECONOMICO' and Descrizione = 'Costi di produzione'", Nothing) = 0 Then
            ' The cost classes use the same check-then-insert pattern in the same table, told
            ' apart only by TipoCodifica 'CLASSI_CONTOECONOMICO'. Because the check filters on the
            ' type as well, a description equal to a causal's would still be inserted here.
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Costi di produzione', N'CLASSI_CONTOECONOMICO')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CLASSI_CONTOECONOMICO' and Descrizione = 'Costi generali'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Costi generali', N'CLASSI_CONTOECONOMICO')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CLASSI_CONTOECONOMICO' and Descrizione = 'Costi del personale'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Costi del personale', N'CLASSI_CONTOECONOMICO')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CLASSI_CONTOECONOMICO' and Descrizione = 'Ammortamenti'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Ammortamenti', N'CLASSI_CONTOECONOMICO')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CLASSI_CONTOECONOMICO' and Descrizione = 'Oneri finanziari'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Oneri finanziari', N'CLASSI_CONTOECONOMICO')", "")
        End If
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE TipoCodifica ='CLASSI_CONTOECONOMICO' and Descrizione = 'Imposte e tasse'", Nothing) = 0 Then
            cl._sql_comando("INSERT [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES (N'', N'Imposte e tasse', N'CLASSI_CONTOECONOMICO')", "")
        End If
        '***********************************************************************

        Dim idContoVendita, idContoAcquisto As Integer
        ' Resolves the default sales and purchase accounts by description from the new
        ' Tab_TipoConto. This runs on every call, outside any guard.
        idContoVendita = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE Descrizione ='Vendita Merci'", Nothing)
        idContoAcquisto = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE Descrizione ='Acquisto Merci'", Nothing)
        ' A result of 0 is treated as not found and triggers a second lookup under the alternative
        ' description. Example: with no 'Vendita Merci' row and a 'Merci c\vendite' row whose
        ' IDTipoConto is 40, idContoVendita becomes 40. If neither exists, it stays 0, and 0 is
        ' what gets written below.
        If idContoVendita = 0 Then idContoVendita = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE Descrizione ='Merci c\vendite'", Nothing)
        If idContoAcquisto = 0 Then idContoAcquisto = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE Descrizione ='Merci c\acquisti'", Nothing)

        ' These UPDATEs have no WHERE clause and no guard. Every call rewrites the purchase and
        ' sales defaults in every TAB_PARAMETRI row with the ids just resolved.
        cl._sql_comando("UPDATE TAB_PARAMETRI SET [IDContoAcq] = '" & idContoAcquisto & "'", "")
        cl._sql_comando("UPDATE TAB_PARAMETRI SET [IDContoVend] = '" & idContoVendita & "'", "")
        ' Likewise, every ARTICOLI row gets the same purchase and sales account on each call,
        ' replacing any per-article value set since the previous call.
        cl._sql_comando("UPDATE ARTICOLI SET [IDContoAcquisti] = '" & idContoAcquisto & "'", "")
        cl._sql_comando("UPDATE ARTICOLI SET [IDContoVendita] = '" & idContoVendita & "'", "")

        'Aggiornamento del conto corrispettivi nella tabella prima nota contabile
        Dim idCorrispOLD, idCorrispNEW As Integer
        ' Reads, from the renamed table, the old id of the account marked 'CORR'. That value is
        ' matched against TabPrimaNotaContabile below.
        idCorrispOLD = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoContoOld WHERE CodContropartita = 'CORR'", Nothing)
        ' The column must exist before the UPDATE below writes to it. On first creation every row
        ' is set to the empty string, so afterwards only rows touched by that UPDATE carry 'CORR'.
        If verificaEsistColonnaInDB("TabPrimaNotaContabile", "CodContropartita") = 0 Then
            CreaColonnaInDB("TabPrimaNotaContabile", "CodContropartita", "nvarchar(50) NULL")
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [CodContropartita] = ''", "")
        End If
        ' The new corrispettivi id comes from idCorrispettiviVenditaPredef rather than from a
        ' description lookup in Tab_TipoConto.
        idCorrispNEW = idCorrispettiviVenditaPredef()
        ' Every prima nota row still holding the old 'CORR' id is moved to the new id and tagged
        ' 'CORR' in CodContropartita, so from then on the tag, not the id, records which rows were
        ' corrispettivi. Example: with idCorrispOLD 12 and idCorrispNEW 90, a row with IDTipoConto
        ' 12 becomes 90 with CodContropartita 'CORR'. This runs on every call.
        cl._sql_comando("UPDATE [TabPrimaNotaContabile] SET [IDTipoConto] = '" & idCorrispNEW & "', [CodContropartita] = 'CORR' " &
                        "WHERE [IDTipoConto] ='" & idCorrispOLD & "'", "")
        ' Removes any Tab_TipoConto row still tagged 'CORR'. It runs last, after the prima nota
        ' rows have been moved to the new id. Rows whose CodContropartita was turned from NULL
        ' into an empty string by the clean-up above are not matched.
        cl._sql_comando("DELETE FROM Tab_TipoConto WHERE CodContropartita = 'CORR'", "")
    End Sub


End Class
