Imports GalsaNor.DB_connessione
Imports System.Data.SqlClient

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the VAT nature codes to TabCodificaFattPA by sending one T-SQL batch of 101 INSERT
    ''' statements, each tagged with TipoCodifica 'N' and an AswCodIVA value. No check for existing
    ''' rows comes before the inserts, so calling it again adds the same rows again unless a
    ''' constraint on the table rejects them. It returns nothing and reports no row count. Any
    ''' exception from opening the connection or running the batch goes straight to the caller.
    ''' </summary>
    Sub InsertNewCod_Natura_AswCodIVA_FattPa()
        ' The connection string comes from GetConnectionString in the imported DB_connessione
        ' module, so both methods here always write to the database that module points at. Each
        ' method opens its own connection and does not share it with the other.
        Dim ctr As SqlConnection = New SqlConnection(GetConnectionString())
        ' The connection has to be open before the command runs, because SqlCommand does not open
        ' it by itself. If the server cannot be reached, Open throws here and no statement is
        ' sent.
        ctr.Open()
        Try
        ' The VB multi-line literal keeps each statement on its own line, and T-SQL needs no
        ' semicolons between them, so the whole text runs as one batch. Quotes inside values are
        ' escaped by doubling them, as in N'all''esportazione'. Codifica values repeat on purpose:
        ' N'N2.2' maps to N020100, N020101, N020102 and more, so a lookup by Codifica can return
        ' many rows, while every AswCodIVA in the batch is distinct. The AswCodIVA prefix does not
        ' give the nature code. For example, N060109 is stored with N2.1 and N020212 with N3.6.
        Dim str = "SET ANSI_PADDING OFF
SET IDENTITY_INSERT [TabCodificaFattPA] OFF
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N1', N'Escluso dalla base imponibile art.15', N'N', N'N010100', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Fuori campo Iva', N'N', N'N020100', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Fuori campo Iva art.2 ', N'N', N'N020101', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Fuori campo Iva art.3', N'N', N'N020102', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Fuori campo Iva art.4', N'N', N'N020103', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Fuori campo Iva art.5', N'N', N'N020104', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Fuori campo art.2 c.3 lett.a,b,d,f con dir.detr.', N'N', N'N020105', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Cessione di beni art. 7 bis - extra UE', N'N', N'N020201', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7ter - extraUE', N'N', N'N020202', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7quater - extraUE', N'N', N'N020203', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7quinquies - extraUE', N'N', N'N020204', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7sexies,septies ', N'N', N'N020205', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7sexies ', N'N', N'N020206', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7septies - extraUE', N'N', N'N020207', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Non territoriali art.38 c.5 DL331', N'N', N'N020208', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Vendite rappr.fisc. no resid. art.17 c.3 ris.89/10', N'N', N'N020209', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Escluso artt.7 e segg. dir.detr.art.19 c.3 lett.b', N'N', N'N020210', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Escluso artt.7 e segg. no dir.detr.a.19 c.3 lett.b', N'N', N'N020211', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.6', N'Oper. non sogg. art.50bis c.4 lett.cehi DL331/93', N'N', N'N020212', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Servizi art.7octies', N'N', N'N020213', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Operazioni non soggette art.74 cc.1,2', N'N', N'N020300', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Oper.no sogg.art.74 c.1 dir.detr.art.19 c.3 lett.e', N'N', N'N020301', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Escluso base imponibile art.13', N'N', N'N020400', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Escluso base imp.art.13 (acquisti Iva parz.indetr)', N'N', N'N020401', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Vendite contribuenti minimi art.27 c.1,2 DL98/11', N'N', N'N020501', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Vendite contribuenti forfait art.1 c.54-89 L190/14', N'N', N'N020502', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Variazioni imponibile art.26 c.3', N'N', N'N020601', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Passaggi interni non soggetti ad Iva ', N'N', N'N020602', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Cessioni libri acquistati UE DM 9/4/93', N'N', N'N020603', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Rimborso oneri lav.temporaneo art.26bis L196/97', N'N', N'N020604', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Rimborso oneri distacco personale art.8c.35 L67/88', N'N', N'N020605', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.2', N'Operazioni effettuate con terremotati', N'N', N'N020606', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.8 c.1 lett.a (esportazione diretta)', N'N', N'N030101', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.8 c.1 lett.a (triangolazione naz.)', N'N', N'N030102', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.8 c.1 lett.a (triang.: IT-esport.IT)', N'N', N'N030103', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.8 c.1 lett.a (triang.: esport.IT-EE)', N'N', N'N030104', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Agr.reg.norm: esport. agricole art.8 c.1 lett.a', N'N', N'N030105', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.8 c.1 lett.b (trasp.cession.no resid)', N'N', N'N030106', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.8 c.1 lett.a e b ', N'N', N'N030107', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.6', N'Cessioni  gratuite  all''esportazione art.8 c.1', N'N', N'N030108', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.4', N'Non imponibili art.8bis ', N'N', N'N030109', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.4', N'Non imp. art.9 c.1 (servizi internazionali)', N'N', N'N030110', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.4', N'Non imp. art.72 (accordi internazionali)', N'N', N'N030111', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.3', N'Non imponibili art.71 (San Marino)', N'N', N'N030112', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.4', N'Non imponibili art.71 (Vaticano)', N'N', N'N030113', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N' -- ', N'Non imponibili art.71 (San Marino/Vaticano)', N'N', N'N030114', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N' -- ', N'Agr.reg.norm: non imp. art.71(San Marino/Vaticano)', N'N', N'N030115', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.4', N'Altre operazioni non imponibili', N'N', N'N030116', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.6', N'Altre operazioni non imponibili no concorr.plafond', N'N', N'N030117', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.8 c.1 lett.b-bis (fini  umanitari)', N'N', N'N030118', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.5', N'Non imp.art.8 c.1 lett.c (esp.indir.lett.intento)', N'N', N'N030201', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.5', N'Non imp. art.8bis c.2 (op.assim. lettera intento)', N'N', N'N030202', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.5', N'Non imp. art.9 c.2 (servizi internaz.lett.intento)', N'N', N'N030203', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.5', N'Non imp.art.72 c.1 (accordi internaz.lett.intento)', N'N', N'N030204', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.5', N'Agr.reg.norm:esport.agri.indir.lett.intento a.8c.2', N'N', N'N030205', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N' -- ', N'Non imp. art.50bis c.4 lett.fg DL331/93 (dep. iva)', N'N', N'N030300', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.1', N'Non imp. art.50bis c.4 lett.g DL331/93 (depos.iva)', N'N', N'N030301', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.2', N'Non imp. art.50bis c.4 lett.f DL331/93 (depos.iva)', N'N', N'N030302', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.2', N'Non imp. art.41 DL331/93 (cessioni intra)', N'N', N'N030401', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.2', N'Agr.reg.norm: cessioni intra agricole art.41/331', N'N', N'N030402', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.2', N'Non imp. art.58 c.1 DL331/93 (triangol.nazionali)', N'N', N'N030403', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.2', N'Agr.reg.norm: non imp. art.58 c.1 DL331/93', N'N', N'N030404', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.6', N'Non imp. art.38quater c.1 (cess. a viagg. extraUE)', N'N', N'N030501', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.4', N'Provvigioni art.74ter c.8 viaggi extraUE', N'N', N'N030502', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N' --', N'Non imp. art.14 legge n.49/87 (cessioni a ONG)', N'N', N'N030503', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N' -- ', N'Passaggi interni non imponibili', N'N', N'N030504', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.10 (op.abituali, occasionali  pro rata)', N'N', N'N040101', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.10 n.da 1 a 9 (no att. propria impresa)', N'N', N'N040102', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.10 n.11 (oro da investimento)', N'N', N'N040103', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente a.19c.3lett.abis (op.a.10 1-4 beni extraUE)', N'N', N'N040104', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.10 n.27quinquies (beni iva tot.indetr.)', N'N', N'N040105', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.10 n.18 (prestazioni sanitarie)', N'N', N'N040106', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.10 n.19 (prestazioni ricovero e cura)', N'N', N'N040107', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Passaggi interni esenti', N'N', N'N040108', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Operazioni esenti effettuate verso condomini', N'N', N'N040109', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.10 n.22 (biblioteche, visite musei, ecc.)', N'N', N'N040110', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art.124 c.2 DL34/20 (op.contenimento Covid)', N'N', N'N040111', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N4', N'Esente art1 c452-3 L178/20 (diagn.e vaccini Covid)', N'N', N'N040112', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Cessioni in regime del margine art.36 DL n.41/95', N'N', N'N050100', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Cessioni reg. margine analitico art.36 c.1 DL41/95', N'N', N'N050101', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Cessioni reg. margine globale art.36 c.6 DL41/95', N'N', N'N050102', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Cessioni reg. margine forfait art.36 c.5 DL41/95', N'N', N'N050103', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Cessioni reg. margine non imponibili', N'N', N'N050104', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Regime speciale agenzie di viaggio art.74ter', N'N', N'N050200', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Reg. speciale agenzie viaggio art.74ter  prest.UE', N'N', N'N050201', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Reg.spec. agenzie viaggio art.74ter prest.extraUE', N'N', N'N050202', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N5', N'Reg.speciale agenzie viaggio art.74ter prest.miste', N'N', N'N050203', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.4', N'Art.17c.6lett.abis (fabbr.imponib.art.10 8bis/ter)', N'N', N'N060101', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.1', N'Art.74 c.7,8 (cess.rottami, metalli ferrosi e non)', N'N', N'N060102', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.2', N'Art.17  c.5 (cessioni oro e argento)', N'N', N'N060103', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.3', N'Art.17 c.6 lett.a (prestaz.sett.edile subappalto)', N'N', N'N060104', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.5', N'Art.17  c.6 lett.b (cessioni telefoni cellulari)', N'N', N'N060105', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.6', N'Art.17 c.6 lett.c (micropr. unità centrali elab.)', N'N', N'N060106', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.7', N'Art.17 c.6 lett.ater (servizi su edifici)', N'N', N'N060107', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N6.8', N'Art.17 c.6 lett.dbis,dter,dquater (gas/en.elett.)', N'N', N'N060108', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Cessione di beni art. 7bis - UE', N'N', N'N060109', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7ter - UE', N'N', N'N060201', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7quater - UE', N'N', N'N060202', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N2.1', N'Servizi art.7quinquies - UE', N'N', N'N060203', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.6', N'Provvigioni art. 74-ter, co.8 viaggi UE', N'N', N'N060301', NULL)
 INSERT INTO [TabCodificaFattPA] ( [Codifica], [Descrizione], [TipoCodifica], [AswCodIVA], [predefinito]) VALUES (N'N3.2', N'Vend. a distanza no imp. art.41 c.1 lett.b DL331/93', N'N', N'N070101', NULL)
SET IDENTITY_INSERT [TabCodificaFattPA] OFF
"
        ' The batch is passed as text with no parameters, so every value is a literal fixed in the
        ' string above. No transaction wraps the batch. In the default autocommit mode each INSERT
        ' commits by itself, so rows inserted before a failing statement stay in the table.
        Dim cmd As SqlCommand = New SqlCommand(str, ctr)
        ' ExecuteReader sends the whole batch to the server. The INSERT statements return no
        ' result sets, so the SqlDataReader it returns holds no data, and it is dropped without
        ' being read. Closing the connection on the next line also ends the reader. Some rows
        ' store Codifica as ' -- ' or ' --'. SQL Server ignores trailing spaces when it compares
        ' strings with =, so those two match each other. They do not match '--', because the
        ' leading space counts.
        cmd.ExecuteReader()
        ' Closing releases the connection once the batch has run. The Finally block runs on both
        ' the normal path and when an exception thrown above leaves the method.
        Finally
            ctr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the document type codes TD16 to TD27 to the same TabCodificaFattPA table, in the same
    ''' way as the nature-code method. The rows are tagged TipoCodifica 'TD' so they can be told
    ''' apart from the 'N' rows that share the table. The two methods do not depend on each other
    ''' and can run in either order. Each call adds twelve rows, again with no check for rows that
    ''' are already there.
    ''' </summary>
    Sub InsertNewCod_TD_FattPa()
        ' The connection is built from the same GetConnectionString source as the nature-code
        ' method, so both sets of codes go to the same database. The connection is created fresh
        ' here rather than reused from the other method.
        Dim ctr As SqlConnection = New SqlConnection(GetConnectionString())
        ' The connection is opened explicitly because the command below needs an open connection.
        ' A failure to connect throws here, before any row is written.
        ctr.Open()
        Try
        ' These INSERTs name only Codifica, Descrizione and TipoCodifica. AswCodIVA and
        ' predefinito are left out, so those columns get their column default, or NULL if there is
        ' none, unlike the nature rows, which set predefinito to NULL explicitly. With
        ' IDENTITY_INSERT OFF, the server fills in any identity column itself, which is why no
        ' column list includes one. The codes run in order from TD16 to TD27 with no gaps, one row
        ' each.
        Dim str = "SET ANSI_PADDING OFF
SET IDENTITY_INSERT [TabCodificaFattPA] OFF
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD16',N'integrazione fattura reverse charge interno',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD17',N'integrazione/autofattura per acquisto servizi dall estero',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD18',N'integrazione per acquisto di beni intracomunitari',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD19',N'integrazione/autofattura per acquisto di beni ex art.17 c.2 DPR 633/72',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD20',N'autofattura per regolarizzazione e integrazione delle fatture (ex art.6 c.8 e 9-bis d.lgs. 471/97  o  art.46 c.5 D.L. 331/93)',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD21',N'autofattura per splafonamento',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD22',N'estrazione beni da Deposito IVA',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD23',N'estrazione beni da Deposito IVA con versamento IVA',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD24',N'fattura differita di cui art. 21, comma 4, lett. a)',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD25',N'fattura differita di cui art. 21, comma 4, terzo periodo lett. b)',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD26',N'cessione di beni ammortizzabili e per passaggi interni (ex art.36 DPR 633/72)',N'TD')
 INSERT INTO [TabCodificaFattPA] ([Codifica],[Descrizione],[TipoCodifica])VALUES (N'TD27',N'fattura per autoconsumo o per cessioni gratuite senza rivalsa',N'TD')
SET IDENTITY_INSERT [TabCodificaFattPA] OFF
"
        ' The command text is the fixed batch above, with no parameters. Each statement commits by
        ' itself, so an error partway through leaves the earlier TD rows in place.
        Dim cmd As SqlCommand = New SqlCommand(str, ctr)
        ' ExecuteReader runs all twelve INSERTs on the server. The reader it returns has no result
        ' sets to offer and is never read or kept, so the method only relies on the batch having
        ' been executed.
        cmd.ExecuteReader()
        ' Closing the connection also ends the unread reader from the line above. This line runs
        ' whether or not the batch throws an exception.
        Finally
            ctr.Close()
        End Try
    End Sub

End Class
