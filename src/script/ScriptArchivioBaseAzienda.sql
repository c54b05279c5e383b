-- Base archive of a company: the tables the program's code reads and writes, in their plainest form.
-- Run by MyApplication.EseguiScriptSQL after its CREATE DATABASE / USE header, split on GO lines.
-- PianoConti_B/C/D, TabLibroGiornale and TabContiPredefiniti are not made here: the main panel runs
-- ClScrittureContabili.Update_Contabilità when PianoConti_B is missing, and it creates and fills them. The accounts that
-- TabContiPredefiniti points at are the rows of Tab_TipoConto below; Tab_TipoContoOld is there (empty) because a new
-- archive has no accounts of the old numbering for Update_Contabilità to carry over.
-- The rows at the end are those a new archive needs and the code reads back (FatturaPA code lists, subject types...),
-- less those the archive update (FormAggiornamenti) inserts itself on a new archive (MP23).

CREATE TABLE [dbo].[TabFormati] (
    [IDFormato] int IDENTITY(1,1) NOT NULL,
    [Peso] Decimal(18, 5) NULL,
    [UmPeso] nvarchar(50) NULL,
    [Altezza] Decimal(18, 5) NULL,
    [Lunghezza] Decimal(18, 5) NULL,
    [Profondità] Decimal(18, 5) NULL,
    [Diametro] Decimal(18, 5) NULL,
    [UmDimensione] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[TabFormatiPerArticolo] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDArticolo] int NULL,
    [IDFormato] Int NULL
)
GO

CREATE TABLE [dbo].[TabUSB_Backup] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [nameDriveUSBBackup] nvarchar(50) NULL,
    [ServBackupAttivo] bit NULL,
    [connStringBackup] nvarchar(300) NULL,
    [paramFilterBackup] nvarchar(100) NULL,
    [USB_PC_LICENSE_INSERT] nvarchar(200) NULL,
    [USB_INSERT_OK] bit NULL
)
GO

CREATE TABLE [dbo].[Tab_TipoConto] (
    [IDTipoConto] INT IDENTITY(1,1) NOT NULL,
    [CodConto] nvarchar(20) NULL,
    [CodConto1] nvarchar(20) NULL,
    [CodConto2] nvarchar(20) NULL,
    [Descrizione] nvarchar(200) NULL,
    [SezioneBilancio] nvarchar(20) NULL,
    [Tipologia] nvarchar(20) NULL,
    [A] nvarchar(20) NULL,
    [B] nvarchar(20) NULL,
    [C] nvarchar(20) NULL,
    [D] nvarchar(20) NULL,
    [Visibile] bit NULL,
    [IDTipoContoOld] int NULL,
    [CodContropartita] nvarchar(20) NULL,
    [IDAssoc] int NULL
)
GO

CREATE TABLE [dbo].[TabMarketing] (
    [IDMarketing] int IDENTITY(1,1) NOT NULL,
    [Descrizione_Servizio] nvarchar(50) NULL,
    [Tipo_Servizio] nvarchar(50) NULL,
    [URL_Servizio] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[TabDocumenti] (
    [IDDocumento] int IDENTITY(1,1) NOT NULL,
    [IDAzienda] int NULL,
    [TipoDocumento] int NULL,
    [CodDocumento] nvarchar(50) NULL,
    [IDAnagrafica] int NULL,
    [TipoContatto] int NULL,
    [IDTipologiaNominativo] int NULL,
    [RagSociale_Nominativo] nvarchar(300) NULL,
    [Indirizzo] nvarchar(50) NULL,
    [Città] nvarchar(50) NULL,
    [Provincia] nvarchar(10) NULL,
    [Cap] nvarchar(10) NULL,
    [Nazione] nvarchar(50) NULL,
    [Piva] nvarchar(50) NULL,
    [CodiceFiscale] nvarchar(50) NULL,
    [Denominazione_D2] nvarchar(300) NULL,
    [Indirizzo_D2] nvarchar(200) NULL,
    [Città_D2] nvarchar(50) NULL,
    [Provincia_D2] nvarchar(10) NULL,
    [Cap_D2] nvarchar(10) NULL,
    [Nazione_D2] nvarchar(50) NULL,
    [IDDestinazione] int NULL,
    [NumeroDocumento] int NULL,
    [NumSec] nvarchar(50) NULL,
    [Numerazione] nvarchar(50) NULL,
    [AnnoDocumento] int NULL,
    [DataDocumento] datetime NULL,
    [ModalitàPagamento] nvarchar(50) NULL,
    [SpedizioneMezzo] nvarchar(50) NULL,
    [CausaleTrasporto] nvarchar(50) NULL,
    [Porto] nvarchar(50) NULL,
    [Vettore] nvarchar(50) NULL,
    [ColliAspetto] nvarchar(50) NULL,
    [ColliNum] nvarchar(10) NULL,
    [Sconto] real NULL,
    [TotaleImponibile] money NULL,
    [TotaleIVA] money NULL,
    [TotaleIvato] money NULL,
    [NettoAPagare] money NULL,
    [Peso] nchar(10) NULL,
    [NoteGeneriche] nvarchar(max) NULL,
    [DataTrasporto] datetime NULL,
    [OraTrasporto] nvarchar(10) NULL,
    [IDModPagamento] int NULL,
    [IDUtente] int NULL,
    [IDAgente] int NULL,
    [IDSpesaDoc] int NULL,
    [DescrizioneSpesa] nvarchar(100) NULL,
    [AliqIVASpesa] decimal(18, 2) NULL,
    [PrezzoSpesa] money NULL,
    [NotePieDiPagina] nvarchar(max) NULL,
    [TotaleCosto] money NULL,
    [TotaleRicavo] money NULL,
    [percRitAcconto] real NULL,
    [percSuImponRitAcc] real NULL,
    [RitAcconto] real NULL,
    [Contante] real NULL,
    [Resto] real NULL,
    [TotaleSaldato] money NULL,
    [TotaleSaldoResiduo] money NULL,
    [Esportato] bit NULL,
    [Acconto] money NULL,
    [Pagato] bit NULL,
    [DescrizioneDoc] nvarchar(300) NULL,
    [StatoDocumento] nvarchar(300) NULL,
    [IDDocGenerato] int NULL,
    [IDTipoDocGenerato] int NULL,
    [NumFattFornitore] nvarchar(50) NULL,
    [DataFattFornitore] datetime NULL,
    [NumDDT] nvarchar(50) NULL,
    [DataDDT] datetime NULL,
    [IDCassa] nvarchar(50) NULL,
    [Ora] nvarchar(20) NULL,
    [ScontrinoEmesso] bit NULL,
    [IndirizzoCL] nvarchar(50) NULL,
    [CittàCL] nvarchar(50) NULL,
    [ProvinciaCL] nvarchar(10) NULL,
    [CapCL] nvarchar(10) NULL,
    [PivaCL] nvarchar(50) NULL,
    [CodiceFiscaleCL] nvarchar(50) NULL,
    [EmessaFattura] bit NULL,
    [NumeroIDFattura] int NULL,
    [DataFattura] nvarchar(50) NULL,
    [SincrWMS] int NULL,
    [DescrizioneLavori] nvarchar(500) NULL,
    [Segnalazioni] nvarchar(500) NULL,
    [ListaDanni] nvarchar(500) NULL,
    [SpesaPreventivo] nvarchar(500) NULL,
    [OrdineWeb] bit NULL,
    [IDOrdineWeb] int NULL,
    [OrdineWebImportato] bit NULL,
    [NumAllgatiWeb] int NULL,
    [AllegatoImportato] bit NULL,
    [ComandaOrdWeb] bit NULL,
    [UrgenteOrdWeb] bit NULL,
    [OriginaliOrdWeb] bit NULL,
    [NonUrgenteOrdWeb] bit NULL,
    [PreventivoOrdWeb] bit NULL,
    [DiConcorrenzaOrdWeb] bit NULL,
    [IDBanca] int NULL,
    [DocEmesso] bit NULL,
    [IDMagazzino] int NULL,
    [IDAnagrAssociato] int NULL,
    [TotaleVenduto] money NULL,
    [PercRicavo] decimal(18,3) NULL,
    [DocConPrzIvati] bit NULL,
    [Libero1] nvarchar(500) NULL,
    [Libero2] nvarchar(500) NULL,
    [Libero3] nvarchar(500) NULL,
    [DocStampato] bit NULL,
    [CodNominativoCommittente] nvarchar(50) NULL,
    [DataSaldoDoc] datetime NULL,
    [RifOrdine] nvarchar(50) NULL,
    [IvaPerCassa] bit NULL,
    [IDCentroDiCosto] int NULL,
    [IvaSospesa] bit NULL,
    [IDcategoriaCliente] int NULL,
    [Evaso] bit NULL,
    [IDTipologiaNom] int NULL,
    [RagSociale_Nom] nvarchar(255) NULL,
    [Prov] nvarchar(255) NULL,
    [IDDest] int NULL,
    [Coll] nvarchar(255) NULL,
    [Scontr] nvarchar(255) NULL,
    [IDD] int NULL,
    [ID] int NULL,
    [Na] nvarchar(255) NULL,
    [Provincia_] nvarchar(255) NULL,
    [An] nvarchar(255) NULL,
    [T] nvarchar(255) NULL,
    [IDMo] int NULL,
    [Prez] nvarchar(255) NULL,
    [percSuImponR] real NULL,
    [IDTipoDocGener] int NULL,
    [IDCas] int NULL,
    [IvaPer] nvarchar(255) NULL,
    [Provin] nvarchar(255) NULL,
    [CausaleTraspo] nvarchar(255) NULL,
    [I] nvarchar(255) NULL,
    [Pr] nvarchar(255) NULL,
    [percSuImpo] real NULL,
    [Esportat] nvarchar(255) NULL,
    [IDTipoDocGene] int NULL,
    [IvaPerC] nvarchar(255) NULL,
    [TotaleSaldoResiduoPositivo] money NULL,
    [TotaleSaldoResiduoNegativo] money NULL
)
GO

CREATE TABLE [dbo].[AZIENDA] (
    [IDAzienda] int IDENTITY(1,1) NOT NULL,
    [Denominazione] nvarchar(255) NULL,
    [Telefono1] nvarchar(50) NULL,
    [Telefono2] nvarchar(50) NULL,
    [Fax] nvarchar(50) NULL,
    [Email] nvarchar(50) NULL,
    [SitoWeb] nvarchar(50) NULL,
    [Indirizzo] nvarchar(200) NULL,
    [Città] nvarchar(50) NULL,
    [Provincia] nvarchar(50) NULL,
    [Cap] nvarchar(50) NULL,
    [IndirizzoSO] nvarchar(200) NULL,
    [CittàSO] nvarchar(50) NULL,
    [ProvinciaSO] nvarchar(50) NULL,
    [CapSO] nvarchar(50) NULL,
    [Telefono1SO] nvarchar(50) NULL,
    [Telefono2SO] nvarchar(50) NULL,
    [FaxSO] nvarchar(50) NULL,
    [Indirizzo_Sede2] nvarchar(200) NULL,
    [Città_Sede2] nvarchar(50) NULL,
    [Provincia_Sede2] nvarchar(50) NULL,
    [Cap_Sede2] nvarchar(50) NULL,
    [Telefono_Sede2] nvarchar(50) NULL,
    [Fax_Sede2] nvarchar(50) NULL,
    [BLOBData] image NULL,
    [PartitaIVA] nvarchar(50) NULL,
    [CodiceFiscale] nvarchar(50) NULL,
    [NumCCIAA] nvarchar(50) NULL,
    [Settore] nvarchar(50) NULL,
    [Amministratore] nvarchar(200) NULL,
    [IDBancaPredef] int NULL,
    [NomeBanca] nvarchar(200) NULL,
    [CodIBAN] nvarchar(50) NULL,
    [CodCIN] nvarchar(10) NULL,
    [CodABI] nvarchar(10) NULL,
    [CodCAB] nvarchar(10) NULL,
    [NumeroCC] nvarchar(50) NULL,
    [CodBIC] nvarchar(50) NULL,
    [Homebanking] nvarchar(50) NULL,
    [PathFileLogo] nvarchar(200) NULL,
    [CapitaleSociale] nvarchar(100) NULL,
    [PECAziendale] nvarchar(200) NULL,
    [ProvUfficioREA] nvarchar(10) NULL,
    [CodRegimeFiscale] nvarchar(50) NULL,
    [DescrRegimeFiscale] nvarchar(200) NULL,
    [SocioUnico] bit NULL,
    [InLiquidazione] bit NULL,
    [SerHdPCServer] nvarchar(50) NULL,
    [PathFileBackupLocale] nvarchar(500) NULL,
    [PathFIleBackupPredef] nvarchar(500) NULL,
    [LastBackup] nvarchar(50) NULL,
    [ServPrestaShop] int NULL,
    [CodAzienda] nvarchar(50) NULL,
    [Username_Mail] nvarchar(50) NULL,
    [Password_Mail] nvarchar(50) NULL,
    [Porta_Servizio_Mail] nvarchar(50) NULL,
    [SSL_Mail] bit NULL,
    [Nazione] nvarchar(50) NULL,
    [CodStato] nvarchar(10) NULL,
    [PathDB] nvarchar(300) NULL,
    [NomeArchivio] nvarchar(50) NULL,
    [IvaPerCassa] bit NULL
)
GO

CREATE TABLE [dbo].[ANAGRAFICA] (
    [IDAnagrafica] int IDENTITY(1,1) NOT NULL,
    [Codice] nvarchar(50) NULL,
    [TipoContatto] int NULL,
    [IDTipologia] int NULL,
    [IDAzienda] int NULL,
    [IDNaturaGiuridica] int NULL,
    [DescrizioneNominativo] nvarchar(300) NULL,
    [RiferimentoPersona] nvarchar(300) NULL,
    [RagSociale] nvarchar(255) NULL,
    [Cognome] nvarchar(250) NULL,
    [Nome] nvarchar(250) NULL,
    [DataDiNascita] nvarchar(10) NULL,
    [ComuneNascita] nvarchar(50) NULL,
    [IDStatoCivile] nvarchar(50) NULL,
    [Piva] nvarchar(50) NULL,
    [CodiceFiscale] nvarchar(50) NULL,
    [Indirizzo] nvarchar(100) NULL,
    [Cap] nvarchar(50) NULL,
    [Città] nvarchar(50) NULL,
    [Provincia] nvarchar(50) NULL,
    [Telefono] nvarchar(50) NULL,
    [Telefono2] nvarchar(50) NULL,
    [Cellulare] nvarchar(50) NULL,
    [Fax] nvarchar(50) NULL,
    [Email] nvarchar(50) NULL,
    [SitoWeb] nvarchar(50) NULL,
    [Listino] int NULL,
    [IDCodiceIVA] int NULL,
    [SelezionataIVA] bit NULL,
    [DescrizioneIVA] nvarchar(50) NULL,
    [IDBanca] int NULL,
    [Banca] nvarchar(50) NULL,
    [ABI] nvarchar(10) NULL,
    [CAB] nvarchar(10) NULL,
    [CCNum] nvarchar(50) NULL,
    [CIN] nvarchar(10) NULL,
    [IBAN] nvarchar(50) NULL,
    [IDModPagamento] int NULL,
    [Note] nvarchar(max) NULL,
    [IDAgenteAssociato] int NULL,
    [Provvigione] real NULL,
    [Affidabilita] nvarchar(50) NULL,
    [CreditoIniziale] money NULL,
    [TotaleFatturato] money NULL,
    [TotalePagato] money NULL,
    [TotaleDaPagare] money NULL,
    [Garsavia] money NULL,
    [Nazione] nvarchar(50) NULL,
    [Sconto] real NULL,
    [PasswordWeb] nvarchar(50) NULL,
    [Sconto1] real NULL,
    [Sconto2] real NULL,
    [Sconto3] real NULL,
    [IDDestinazionePred] int NULL,
    [IDSpedizionaAMezzo] int NULL,
    [IDPorto] int NULL,
    [IDVettore] int NULL,
    [CodCategProvv] nvarchar(50) NULL,
    [TipoCalcoloProvv] nvarchar(50) NULL,
    [TargaVettore] nvarchar(20) NULL,
    [PEC] nvarchar(300) NULL,
    [bitClientePA] bit NULL,
    [DataUltimoDoc] date NULL,
    [EscludiInPartitario] bit NULL,
    [bitAttivaGarsavia] bit NULL,
    [TotPunti] int NULL,
    [TotCreditoRaggiunto] decimal(18, 0) NULL,
    [CodTesseraPunti] nvarchar(100) NULL,
    [bitCliente] bit NULL,
    [bitFornitore] bit NULL,
    [CodCentroDiCosto] nvarchar(30) NULL,
    [CodUfficioPA] nvarchar(20) NULL,
    [bitDisabilita] bit NULL,
    [IvaSospesa] bit NULL,
    [IDcategoriaCliente] int NULL,
    [ModDataProdLotto] int NULL,
    [IDNaturaGiurid] int NULL,
    [DataD] datetime NULL,
    [IDCodi] int NULL,
    [IDV] int NULL,
    [IvaSospes] nvarchar(255) NULL,
    [TipoCalcol] nvarchar(255) NULL,
    [Prov] nvarchar(255) NULL,
    [List] nvarchar(255) NULL,
    [C] nvarchar(255) NULL,
    [Credito] nvarchar(255) NULL,
    [IDDest] int NULL,
    [ID] int NULL,
    [Te] nvarchar(255) NULL,
    [D] nvarchar(255) NULL,
    [IDAgen] int NULL,
    [TotaleP] money NULL,
    [Sco] nvarchar(255) NULL,
    [bit] bit NULL,
    [CodUf] nvarchar(255) NULL,
    [P] nvarchar(255) NULL,
    [RagSoci] nvarchar(255) NULL,
    [CodiceFisc] nvarchar(255) NULL,
    [Affid] nvarchar(255) NULL,
    [Naz] nvarchar(255) NULL,
    [IDSpedi] int NULL,
    [IDca] int NULL,
    [DescrizioneNominativoANAGRAFICA] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Tab_SkTrasporto] (
    [IDSkTrasporto] int NULL,
    [IDDocumento] int NULL,
    [StampaSk] bit NULL,
    [RagSocVettore] nvarchar(300) NULL,
    [IndirizzoVettore] nvarchar(300) NULL,
    [ComuneVettore] nvarchar(300) NULL,
    [CapVettore] nvarchar(10) NULL,
    [PrVettore] nvarchar(10) NULL,
    [PivaVettore] nvarchar(30) NULL,
    [TelVettore] nvarchar(30) NULL,
    [RagSocCommittente] nvarchar(300) NULL,
    [IndirizzoCommittente] nvarchar(300) NULL,
    [ComuneCommittente] nvarchar(300) NULL,
    [CapCommittente] nvarchar(10) NULL,
    [PrCommittente] nvarchar(10) NULL,
    [PivaCommittente] nvarchar(30) NULL,
    [TelCommittente] nvarchar(30) NULL,
    [RagSocCaricatore] nvarchar(300) NULL,
    [IndirizzoCaricatore] nvarchar(300) NULL,
    [ComuneCaricatore] nvarchar(300) NULL,
    [CapCaricatore] nvarchar(10) NULL,
    [PrCaricatore] nvarchar(10) NULL,
    [PivaCaricatore] nvarchar(30) NULL,
    [TelCaricatore] nvarchar(30) NULL,
    [RagSocProprietario] nvarchar(300) NULL,
    [IndirizzoProprietario] nvarchar(300) NULL,
    [ComuneProprietario] nvarchar(300) NULL,
    [CapProprietario] nvarchar(10) NULL,
    [PrProprietario] nvarchar(10) NULL,
    [PivaProprietario] nvarchar(30) NULL,
    [TelProprietario] nvarchar(30) NULL,
    [NominativoCompilatore] nvarchar(300) NULL,
    [IndirizzoLuogocarico] nvarchar(300) NULL,
    [ComuneLuogoCarico] nvarchar(300) NULL,
    [CapLuogoCarico] nvarchar(10) NULL,
    [PrLuogocarico] nvarchar(10) NULL,
    [IndirizzoLuogoScarico] nvarchar(300) NULL,
    [ComuneLuogoScarico] nvarchar(300) NULL,
    [CapLuogoScarico] nvarchar(10) NULL,
    [PrLuogoScarico] nvarchar(10) NULL,
    [TargaVettore] nvarchar(20) NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI] (
    [IDArticolo] int IDENTITY(1,1) NOT NULL,
    [IDAzienda] int NULL,
    [CodiceArticolo] nvarchar(50) NULL,
    [CodiceArtSostituito] nvarchar(50) NULL,
    [CodiceFornitore] nvarchar(50) NULL,
    [IDcategorie] int NULL,
    [Descrizione] nvarchar(500) NULL,
    [UM] nvarchar(50) NULL,
    [IDCodiceIva] int NULL,
    [IDAnagraficaFornitore] int NULL,
    [PrezzoFornitore] money NULL CONSTRAINT [DF__ARTICOLI__Prezzo__31B762FC] DEFAULT 0,
    [EcoContributo] money NULL,
    [CostoMedio] money NULL,
    [Barcode] nvarchar(50) NULL,
    [NoteArticolo] nvarchar(max) NULL,
    [QtàMinima] real NULL,
    [QtàDisponibile] real NULL,
    [Assemblato] bit NULL,
    [Foto] image NULL,
    [selezionato] bit NULL,
    [ProdottoSfuso] bit NULL,
    [Finitura] nvarchar(50) NULL,
    [CodFinitura] nvarchar(50) NULL,
    [Misure] nvarchar(50) NULL,
    [Provvigione] real NULL,
    [Sc1Art] real NULL,
    [Sc2Art] real NULL,
    [Sc3Art] real NULL,
    [IDContoAcquisti] int NULL,
    [IDContoVendita] int NULL,
    [CampoLibero1] nvarchar(200) NULL,
    [CampoLibero2] nvarchar(200) NULL,
    [PrezzoFornitoreIvato] money NULL,
    [IDTipologiaArticolo] int NULL,
    [UltimoFornitore] nvarchar(300) NULL,
    [AliquotaIva] decimal(18, 2) NULL,
    [ArticoloWebOrdini] bit NULL,
    [CodiceMultiplo] nvarchar(50) NULL,
    [TempConsegnaOrdWeb] nvarchar(50) NULL,
    [CostoEffettivo] money NULL,
    [ImportoProvvigione] money NULL,
    [SoggDetrFiscale] bit NULL,
    [ScaricaPrzListinoConDetrFisc] bit NULL,
    [PercDetrFiscale] real NULL,
    [QtàPerConfezione] real NULL,
    [GestQtaPerConfezione] bit NULL,
    [QtàImpegnata] real NULL,
    [MisuraMinimFatt] real NULL,
    [CalcPrzFInaleXMisuraMinFatt] bit NULL,
    [Marca] nvarchar(300) NULL,
    [IDSottocategoria] int NULL,
    [Collezione] nvarchar(100) NULL,
    [IDMagazzinoAssociato] int NULL,
    [QtàRiordino] real NULL,
    [Sc4Art] decimal(18, 6) NULL,
    [Sc5Art] decimal(18, 6) NULL,
    [DescrizioneLunga] nvarchar(max) NULL,
    [DescrizioneBreve] nvarchar(max) NULL,
    [NomeProdotto] nvarchar(max) NULL,
    [id_attribute_group_color] int NULL,
    [id_attribute_group_size] int NULL,
    [nomeGroupAttribColor] nvarchar(200) NULL,
    [nomeGroupAttribSize] nvarchar(200) NULL,
    [IDCategoriaColore] int NULL,
    [colBACK] bit NULL,
    [Contrassegna] bit NULL,
    [CodRDM] nvarchar(30) NULL,
    [ScaricoMagazzinoConConversioneUM] bit NULL,
    [PesoUnitarioGrammi] decimal(18, 3) NULL,
    [FattoreConversioneScarico] decimal(18, 6) NULL,
    [PsECommerce] bit NULL,
    [Altezza] decimal(18,5) NULL,
    [Lunghezza] decimal(18,5) NULL,
    [Profondità] decimal(18,5) NULL,
    [Diametro] decimal(18,5) NULL,
    [DataUltimoCarico] date NULL,
    [QtàOrdinata] real NULL,
    [PathFileImmagine] nvarchar(max) NULL,
    [Peso] real NULL,
    [UMPeso] nvarchar(50) NULL,
    [IDTaglia] int NULL,
    [NomeFileImmagine] nvarchar(max) NULL,
    [select_S3R3NF0JB12863R] bit NULL,
    [select_S2RBNX0JC75024X] bit NULL,
    [select_S5SVNF0R237368T] bit NULL,
    [PSCodRifPadreCombin] nvarchar(max) NULL,
    [IDCategoriaECommerce] int NULL,
    [CategoriaEcommerce] nvarchar(max) NULL,
    [SincronizzaEComm] bit NULL,
    [QtàM] decimal(18,4) NULL,
    [F] nvarchar(255) NULL,
    [CodF] nvarchar(255) NULL,
    [PathFileImmag] nvarchar(255) NULL,
    [NomeFileImmag] nvarchar(255) NULL,
    [ScaricaPrzList] nvarchar(255) NULL,
    [MisuraM] nvarchar(255) NULL,
    [CalcPrzFInaleXMisuraM] nvarchar(255) NULL,
    [IDMagazz] int NULL,
    [PSCodRifPadreComb] nvarchar(255) NULL,
    [S] nvarchar(255) NULL,
    [ArticoloWebOrd] nvarchar(255) NULL,
    [QtàRiord] decimal(18,4) NULL,
    [Descriz] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI_POS_VB] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDCategoria] int NULL,
    [IDArticolo] int NULL,
    [IDCodIva] int NULL,
    [AliqIva] real NULL,
    [categoria] nvarchar(50) NULL,
    [bitCategPos] bit NULL,
    [bitArticoloPos] bit NULL,
    [DescrBtn] nvarchar(50) NULL,
    [IDPulsante] int NULL,
    [bitPrezzoDaListino] bit NULL,
    [prezzo] real NULL,
    [prezzoIvato] real NULL,
    [Listino1] decimal(18, 6) NULL,
    [Listino2] decimal(18, 6) NULL,
    [Listino3] decimal(18, 6) NULL,
    [Listino4] decimal(18, 6) NULL,
    [Listino5] decimal(18, 6) NULL,
    [Listino6] decimal(18, 6) NULL,
    [Listino7] decimal(18, 6) NULL,
    [Listino8] decimal(18, 6) NULL,
    [Listino9] decimal(18, 6) NULL,
    [Listino10] decimal(18, 6) NULL,
    [IDArticoloOld] int NULL,
    [IDAzienda] int NULL
)
GO

CREATE TABLE [dbo].[TabCategoriaProvvigione] (
    [IDCategProvv] int IDENTITY(1,1) NOT NULL,
    [CodCategProvv] nvarchar(50) NULL,
    [DescrizioneCategProvv] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[TabCategoriaDettProvvigione] (
    [IDDettCateg] int IDENTITY(1,1) NOT NULL,
    [CodCateg] nvarchar(50) NULL,
    [CalcoloProvvSu] nvarchar(100) NULL,
    [TipoCalcolo] nvarchar(100) NULL,
    [CondizioneProvvig] nvarchar(100) NULL,
    [ValTotImportoCondiz] money NULL,
    [ValScontoRigaCondiz] real NULL,
    [PercProvvigDaApplicare] real NULL,
    [IDCategoriaArt] int NULL,
    [Abilitato] bit NULL
)
GO

CREATE TABLE [dbo].[TabPlanning] (
    [IDPlanning] int IDENTITY(1,1) NOT NULL,
    [Data] datetime NULL,
    [OraInizio] nvarchar(10) NULL,
    [OraFine] nvarchar(10) NULL,
    [IDRisorsa] int NULL,
    [IDAttivitàEvento] int NULL,
    [NomeRisorsa] nvarchar(300) NULL,
    [NomeAttivitàEvento] nvarchar(300) NULL,
    [DescrAttivitàDaSvolgere] nvarchar(1000) NULL,
    [ColoreAssociato] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[TabRisorsePlanning] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [Tipologia] nvarchar(50) NULL,
    [AttivitàLuogo] nvarchar(500) NULL,
    [NominativoRisorsa] nvarchar(300) NULL,
    [Indirizzo] nvarchar(300) NULL,
    [Città] nvarchar(300) NULL,
    [Cap] nvarchar(10) NULL,
    [Provincia] nvarchar(10) NULL,
    [Telefono] nvarchar(200) NULL,
    [Email] nvarchar(300) NULL,
    [Note] nvarchar(1000) NULL,
    [ColoreAssociatoAttività] nvarchar(50) NULL,
    [ColoreAssociatoRisorsa] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[TabPagamentiPrimaRegistrazione] (
    [IDPagamento] int IDENTITY(1,1) NOT NULL,
    [IDDocumento] int NULL,
    [IDModPagamento] int NULL,
    [ModalitàPagamento] nvarchar(300) NULL,
    [DataScadenzaRata] datetime NULL,
    [ImportoRata] money NULL
)
GO

CREATE TABLE [dbo].[TabColoriAbilitatiXTaglie] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDColore] int NULL,
    [IDTaglia] int NULL,
    [Abilitato] bit NULL,
    [IDArticolo] int NULL,
    [IDCategoriaColore] int NULL
)
GO

CREATE TABLE [dbo].[ImpostazioniCedente] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDAzienda] int NULL,
    [NazioneCedente] nvarchar(100) NULL,
    [CodiceNazCedente] nvarchar(50) NULL,
    [CapitaleSocCedente] nvarchar(50) NULL,
    [CodRegimeFiscale] nvarchar(10) NULL,
    [DescrRegimeFiscale] nvarchar(100) NULL,
    [SocioUnico] bit NULL,
    [InLiquidazione] bit NULL,
    [CodiceIdentificativoFiscTrasmittente] nvarchar(200) NULL,
    [CodiceIdentificativoFiscCedente] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[TabModelliEmail] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [ModelloEmail] nvarchar(300) NULL,
    [Oggetto] nvarchar(300) NULL,
    [TestoEmail] nvarchar(max) NULL,
    [PathPredefinitoAllegato] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[TabServerEmail] (
    [IDServerPosta] int IDENTITY(1,1) NOT NULL,
    [DescrizioneAccount] nvarchar(50) NULL,
    [DestinatariPredefinitiCcn] nvarchar(4000) NULL,
    [DestinatariPredefiniti] nvarchar(4000) NULL,
    [Username] nvarchar(50) NULL,
    [Password] nvarchar(50) NULL,
    [ServerSMTP] nvarchar(50) NULL,
    [PortaSMTP] nvarchar(10) NULL,
    [EnableSSL] bit NULL,
    [Credenziali] bit NULL,
    [ConfermaDiLettura] bit NULL,
    [EmailMIttente] nvarchar(100) NULL,
    [NomeMittente] nvarchar(300) NULL,
    [Predefinito] bit NULL
)
GO

CREATE TABLE [dbo].[Tab_CodiciISOStati] (
    [IDStato] int IDENTITY(1,1) NOT NULL,
    [CodContinente] int NULL,
    [DenomContinente] nvarchar(200) NULL,
    [CodiceArea] nvarchar(10) NULL,
    [DenominazioneArea] nvarchar(200) NULL,
    [CodiceISTAT] nvarchar(10) NULL,
    [Descrizione] nvarchar(200) NULL,
    [DescrizioneEN] nvarchar(200) NULL,
    [CodiceMin] nvarchar(10) NULL,
    [CodiceAT] nvarchar(10) NULL,
    [CodiceUNSDM49] nvarchar(10) NULL,
    [CodISO] nvarchar(10) NULL,
    [CodiceISO3166alpha3] nvarchar(10) NULL,
    [CodiceISTATStatoPadre] nvarchar(10) NULL,
    [CodiceISOalpha3StatoPadre] nvarchar(10) NULL
)
GO

CREATE TABLE [dbo].[TabCodFiscEU] (
    [CodiceCatasto] nvarchar(10) NULL,
    [Provincia] nvarchar(10) NULL,
    [Luogo] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[TabellaCodiciIva] (
    [IDCodiceIva] int IDENTITY(1,1) NOT NULL,
    [CodiceIva] nvarchar(255) NULL,
    [AliquotaIva] numeric(18, 2) NULL,
    [Descrizione] nvarchar(50) NULL,
    [predefinita] bit NULL,
    [CodIvaImport] nvarchar(50) NULL,
    [Natura] nvarchar(20) NULL,
    [AswCodIVA] nvarchar(100) NULL,
    [predef] nvarchar(255) NULL,
    [De] nvarchar(255) NULL,
    [Co] nvarchar(255) NULL,
    [CodIvaImpor] nvarchar(255) NULL,
    [IDArticolo] int NULL
)
GO

CREATE TABLE [dbo].[Tab_TipologiaSoggetto] (
    [IDTipologia] int IDENTITY(1,1) NOT NULL,
    [Descrizione] nvarchar(50) NULL,
    [Note] nvarchar(300) NULL
)
GO

CREATE TABLE [dbo].[Tab_Marche] (
    [IDMarca] int IDENTITY(1,1) NOT NULL,
    [Marca] nvarchar(300) NULL
)
GO

CREATE TABLE [dbo].[SOTTOCATEGORIE] (
    [IDSottoCategoria] int IDENTITY(1,1) NOT NULL,
    [IDcategorie] int NULL,
    [SottoCategoria] nvarchar(500) NULL
)
GO

CREATE TABLE [dbo].[Tab_Marche_Fornitori] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [CodFornitore] nvarchar(500) NULL,
    [IDFornitore] int NULL,
    [IDMarca] int NULL
)
GO

CREATE TABLE [dbo].[TabRatePagamenti] (
    [IDRata] int IDENTITY(1,1) NOT NULL,
    [nGiorniScad] int NULL,
    [IDModPagamento] int NULL,
    [PagFineMese] bit NULL
)
GO

CREATE TABLE [dbo].[TabVociLibere] (
    [id] int IDENTITY(1,1) NOT NULL,
    [Tipo] int NULL,
    [Descrizione] nvarchar(500) NULL
)
GO

CREATE TABLE [dbo].[TabDichiarazioneIntento] (
    [IDDicIntento] int IDENTITY(1,1) NOT NULL,
    [IDAnagrafica] int NULL,
    [AnnoCompetenza] nvarchar(10) NULL,
    [NumProtocollo] nvarchar(50) NULL,
    [DataRicevuta] date NULL,
    [Tipo] nvarchar(50) NULL,
    [Plafond] decimal(18, 6) NULL,
    [TotFatturato] decimal(18, 6) NULL,
    [DataRevoca] date NULL
)
GO

CREATE TABLE [dbo].[TabRegBuonoAcquisti] (
    [IDBuono] int IDENTITY(1,1) NOT NULL,
    [IDAnagrafica] int NULL,
    [Data] date NULL,
    [Barcode] nvarchar(50) NULL,
    [IDCodiceIva] int NULL,
    [AliquotaIva] decimal(18, 6) NULL,
    [TotaleCredito] decimal(18, 6) NULL,
    [TotaleCreditoIvato] decimal(18, 6) NULL,
    [TotaleResiduo] decimal(18, 6) NULL,
    [TotaleResiduoIvato] decimal(18, 6) NULL,
    [DataScadenzaBuono] date NULL
)
GO

CREATE TABLE [dbo].[TabAutisti] (
    [IDAutista] int IDENTITY(1,1) NOT NULL,
    [Cognome] nvarchar(100) NULL,
    [Nome] nvarchar(50) NULL,
    [Telefono] nvarchar(50) NULL,
    [NPatente] nvarchar(50) NULL,
    [Note] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[TabVeicoli] (
    [IDVeicolo] int IDENTITY(1,1) NOT NULL,
    [TipoVeicolo] nvarchar(100) NULL,
    [Targa] nvarchar(50) NULL,
    [Telaio] nvarchar(50) NULL,
    [Immatricolazione] nvarchar(50) NULL,
    [Alimentazione] nvarchar(100) NULL
)
GO

CREATE TABLE [dbo].[TabVeicoliTipoScadenze] (
    [IDTipoScadenza] int IDENTITY(1,1) NOT NULL,
    [Descrizione] nvarchar(300) NULL
)
GO

CREATE TABLE [dbo].[ElencoScadenzeVeicoli] (
    [IDScadenzaVeicolo] int IDENTITY(1,1) NOT NULL,
    [IDVeicolo] int NULL,
    [IDTipoScadenza] int NULL,
    [DataScadenza] date NULL
)
GO

CREATE TABLE [dbo].[TabViaggiSpedizioni] (
    [Id] int IDENTITY(1,1) NOT NULL,
    [numeroViaggio] nvarchar(50) NULL,
    [DataPartenza] date NULL,
    [DataArrivo] date NULL,
    [LuogoPartenza] nvarchar(50) NULL,
    [Destinazione] nvarchar(50) NULL,
    [TariffaApplicata] decimal(18, 6) NULL,
    [Acconto] decimal(18, 6) NULL,
    [Padroncino] nvarchar(max) NULL,
    [Note] nvarchar(max) NULL,
    [Pagato] bit NULL,
    [IDVeicolo] int NULL,
    [IDAutista] int NULL,
    [IDVettore] int NULL,
    [IDRimorchio] int NULL,
    [DaSaldareTariffaViaggio] decimal(18, 6) NULL,
    [CompensoAutista] decimal(18, 6) NULL,
    [AccontoAutista] decimal(18, 6) NULL,
    [DaSaldareAutista] decimal(18, 6) NULL,
    [SaldatoAutista] bit NULL
)
GO

CREATE TABLE [dbo].[TabPagamentiDettagli] (
    [IDDettPagamento] int IDENTITY(1,1) NOT NULL,
    [IDPagamento] int NULL,
    [IDDocumento] int NULL,
    [DataPagamento] date NULL,
    [DescrizionePagamento] nvarchar(300) NULL,
    [ImportoPagato] decimal(18, 6) NULL
)
GO

CREATE TABLE [dbo].[TabDocInclusiFatturePA] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDDocumento] int NULL,
    [IDDocIncluso] int NULL,
    [IDTipoDoc] int NULL,
    [DescrizioneDoc] nvarchar(50) NULL,
    [NumDoc] nvarchar(50) NULL,
    [DataDoc] datetime NULL,
    [NumItem] nvarchar(50) NULL,
    [CodCommessa] nvarchar(100) NULL,
    [CodiceCup] nvarchar(50) NULL,
    [CodiceCIG] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[TabAltriDatiLineeFattPA] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDDocumento] int NULL,
    [NRiga] int NULL,
    [TipoDettaglio] nvarchar(100) NULL,
    [CodiceTipo] nvarchar(100) NULL,
    [CodiceValore] nvarchar(100) NULL,
    [TipoDato] nvarchar(100) NULL,
    [RiferimentoTesto] nvarchar(50) NULL,
    [RiferimentoNumero] int NULL,
    [RiferimentoData] datetime NULL
)
GO

CREATE TABLE [dbo].[TabPshopCategorie] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDArticolo] int NULL,
    [id_category] int NULL,
    [name] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[TabCategoriaColori] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [CategoriaColore] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[Tab_LogAttività] (
    [IDLog] int IDENTITY(1,1) NOT NULL,
    [Data] datetime NULL,
    [Ora] nvarchar(10) NULL,
    [FormInteressata] nvarchar(100) NULL,
    [OperazioneEseguita] nvarchar(300) NULL,
    [UtenteOperatore] nvarchar(100) NULL,
    [IDUtente] int NULL,
    [Cassa] nvarchar(50) NULL,
    [IDDocumento] int NULL,
    [IDArticolo] int NULL
)
GO

CREATE TABLE [dbo].[TabImmaginiProdotto] (
    [Id_image] int IDENTITY(1,1) NOT NULL,
    [Id_Articolo] int NULL,
    [Id_Attributo] int NULL,
    [Barcode] nvarchar(50) NULL,
    [cover] bit NULL,
    [name] nvarchar(max) NULL,
    [Id_imagePShop] int NULL
)
GO

CREATE TABLE [dbo].[TabPuntiTessera] (
    [IdPunti] int IDENTITY(1,1) NOT NULL,
    [IDDocumento] int NULL,
    [IDAnagrafica] int NULL,
    [TotPunti] int NULL,
    [Descrizione] nvarchar(300) NULL,
    [ImportoDoc] Decimal(18,2) NULL
)
GO

CREATE TABLE [dbo].[TabFileAllegati] (
    [IDallegato] int IDENTITY(1,1) NOT NULL,
    [Percorso] nvarchar(1000) NULL,
    [NomeFile] nvarchar(1000) NULL,
    [NomeTabella] nvarchar(100) NULL,
    [IDTabella] int NULL,
    [EsportaInFattPA] bit NULL,
    [IDAnagrafica] int NULL
)
GO

CREATE TABLE [dbo].[TabTipiBarcode] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [Tipo] nvarchar(50) NULL,
    [Lunghezza] int NULL,
    [CheckDigit] bit NULL,
    [Alfanumerico] bit NULL,
    [CodNazione] int NULL,
    [Abilitato] bit NULL,
    [predefinito] bit NULL,
    [CodiceFisso] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[BARCODE_VARIANTI] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDArticolo] int NULL,
    [PathFileImmagine] nvarchar(500) NULL,
    [imgBarcode] image NULL,
    [Barcode] nvarchar(50) NULL,
    [IDColore] int NULL,
    [IDTaglia] int NULL,
    [Colore] nvarchar(100) NULL,
    [Taglia] nvarchar(50) NULL,
    [NPezzi] decimal(18,3) NULL,
    [Tipologia] nvarchar(50) NULL,
    [IDCodiceIva] int NULL,
    [PrzVendita] decimal(18, 6) NULL,
    [PrzVenditaIvato] decimal(18, 6) NULL,
    [CodiceIva] nvarchar(10) NULL
)
GO

CREATE TABLE [dbo].[TabElencoFatturePA] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDDocumento] int NULL,
    [TipoDocumento] int NULL,
    [DescrizioneDoc] nvarchar(200) NULL,
    [Cliente] nvarchar(300) NULL,
    [DataDoc] datetime NULL,
    [NumDoc] nvarchar(50) NULL,
    [XMLGenerato] bit NULL,
    [XMLFirmato] bit NULL,
    [XMLInviato] bit NULL,
    [XMLConservato] bit NULL,
    [DataCreazioneXML] datetime NULL,
    [DataFirmaXML] datetime NULL,
    [DataInvioXML] datetime NULL,
    [DataConservazioneXML] datetime NULL,
    [NumProgressivo] int NULL,
    [Note] nvarchar(max) NULL,
    [IDAzienda] int NULL,
    [token] nvarchar(100) NULL,
    [status] nvarchar(100) NULL,
    [status_desc] nvarchar(100) NULL,
    [CausaleFatturaPA] nvarchar(300) NULL,
    [CIG] nvarchar(300) NULL,
    [CUP] nvarchar(300) NULL,
    [CondizioniPagamento] nvarchar(300) NULL,
    [DocDiRiferimento] nvarchar(300) NULL,
    [EsigibilitàIVA] nvarchar(300) NULL,
    [Natura] nvarchar(300) NULL,
    [CausalePagamRitenuta] nvarchar(300) NULL,
    [TipoRitenuta] nvarchar(300) NULL,
    [NumDocRiferim] nvarchar(100) NULL,
    [DataDocRiferim] nvarchar(100) NULL,
    [FormatoTrasmissione] nvarchar(50) NULL,
    [CodiceValuta] nvarchar(10) NULL,
    [BolloVirtuale] nvarchar(50) NULL,
    [ImportoBollo] decimal(18,6) NULL,
    [TipoCassa] nvarchar(10) NULL,
    [AlCassa] decimal(18, 6) NULL,
    [ImportoContributoCassa] decimal(18, 6) NULL,
    [ImponibileCassa] decimal(18, 6) NULL,
    [AliquotaIVA] decimal(18, 6) NULL,
    [RitenutaCassa] nvarchar(10) NULL,
    [NaturaCassa] nvarchar(10) NULL,
    [RifAmministrazioneCassa] nvarchar(50) NULL,
    [CodRifAmministrativoCedente] nvarchar(50) NULL,
    [Anno] int NULL,
    [CodTipoDocumento] nvarchar(10) NULL,
    [XMLConsegnato] bit NULL
)
GO

CREATE TABLE [dbo].[TabRifCodici] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [Oggetto] nvarchar(50) NULL,
    [Riferimento] nvarchar(50) NULL,
    [Codice] nvarchar(50) NULL,
    [UgualeA] nvarchar(50) NULL,
    [Descrizione] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[TabCodificaFattPA] (
    [IDCodifica] int IDENTITY(1,1) NOT NULL,
    [Codifica] nvarchar(50) NULL,
    [Descrizione] nvarchar(300) NULL,
    [TipoCodifica] nvarchar(50) NULL,
    [predefinito] bit NULL,
    [AswCodIVA] nvarchar(100) NULL,
    [banca] nvarchar(255) NULL,
    [contanti] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabCategoriaCliente] (
    [IDcategoriaCliente] int IDENTITY(1,1) NOT NULL,
    [CategoriaCliente] nvarchar(100) NULL
)
GO

CREATE TABLE [dbo].[TabTaglie] (
    [IDTaglia] int IDENTITY(1,1) NOT NULL,
    [DescrizioneTaglia] nvarchar(50) NULL,
    [Taglia1] nvarchar(50) NULL,
    [Taglia2] nvarchar(50) NULL,
    [Taglia3] nvarchar(50) NULL,
    [Taglia4] nvarchar(50) NULL,
    [Taglia5] nvarchar(50) NULL,
    [Taglia6] nvarchar(50) NULL,
    [Taglia7] nvarchar(50) NULL,
    [Taglia8] nvarchar(50) NULL,
    [Taglia9] nvarchar(50) NULL,
    [Taglia10] nvarchar(50) NULL,
    [Taglia11] nvarchar(50) NULL,
    [Taglia12] nvarchar(50) NULL,
    [Taglia13] nvarchar(50) NULL,
    [Taglia14] nvarchar(50) NULL,
    [Taglia15] nvarchar(50) NULL,
    [Taglia16] nvarchar(50) NULL,
    [Taglia17] nvarchar(50) NULL,
    [Taglia18] nvarchar(50) NULL,
    [Taglia19] nvarchar(50) NULL,
    [Taglia20] nvarchar(50) NULL,
    [Visibile] bit NULL
)
GO

CREATE TABLE [dbo].[TabColori] (
    [IDColore] int IDENTITY(1,1) NOT NULL,
    [DescrizioneColore] nvarchar(100) NULL,
    [Abilitato] bit NULL,
    [IDCategColore] int NULL,
    [HexColor] nvarchar(10) NULL
)
GO

CREATE TABLE [dbo].[TabTraduzioni] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [Tabella] nvarchar(100) NULL,
    [IDTabellaOrigine] nvarchar(30) NULL,
    [DescrTradotta] nvarchar(300) NULL,
    [Lingua] nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[SALDO_INIZIALE_CLIENTI] (
    [IDANAGRAFICA] int NULL,
    [TOTALEMOVA] decimal(18, 6) NULL,
    [TOTALEMOVD] decimal(18, 6) NULL,
    [SALDOINIZIALE] decimal(18, 6) NULL,
    [ANNORIFERIMENTO] int NULL
)
GO

CREATE TABLE [dbo].[SALDO_INIZIALE_FORNITORI] (
    [IDANAGRAFICA] int NULL,
    [TOTALEMOVA] decimal(18, 6) NULL,
    [TOTALEMOVD] decimal(18, 6) NULL,
    [SALDOINIZIALE] decimal(18, 6) NULL,
    [ANNORIFERIMENTO] int NULL
)
GO

CREATE TABLE [dbo].[REPORTCLIENTI] (
    [IDANAGRAFICA] int NULL,
    [RAGSOCIALE1] nvarchar(500) NULL,
    [RAGSOCIALE] nvarchar(500) NULL,
    [NUMDOC] nvarchar(30) NULL,
    [DATA] datetime NULL,
    [MOVIMENTID] decimal(18, 6) NULL,
    [MOVIMENTIA] decimal(18, 6) NULL,
    [DESCRIZIONE] nvarchar(500) NULL,
    [TOTMOVIMENTID] decimal(18, 6) NULL,
    [TOTMOVIMENTIA] decimal(18, 6) NULL,
    [SALDOINIZIALE] decimal(18, 6) NULL,
    [SALDOFINALE] decimal(18, 6) NULL
)
GO

CREATE TABLE [dbo].[REPORTFORNITORI] (
    [IDANAGRAFICA] int NULL,
    [RAGSOCIALE1] nvarchar(500) NULL,
    [RAGSOCIALE] nvarchar(500) NULL,
    [NUMDOC] nvarchar(30) NULL,
    [DATA] datetime NULL,
    [MOVIMENTIA] decimal(18, 6) NULL,
    [MOVIMENTID] decimal(18, 6) NULL,
    [DESCRIZIONE] nvarchar(500) NULL,
    [TOTMOVIMENTIA] decimal(18, 6) NULL,
    [TOTMOVIMENTID] decimal(18, 6) NULL,
    [SALDOINIZIALE] decimal(18, 6) NULL,
    [SALDOFINALE] decimal(18, 6) NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI_SINC_PSHOP] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDArticolo] int NULL,
    [SincronizzaEComm] bit NULL
)
GO

CREATE TABLE [dbo].[TAB_PARAMETRI] (
    [IDParametri] int IDENTITY(1,1) NOT NULL,
    [UserLoginOrdiniWeb] nvarchar(100) NULL,
    [PassLoginOrdiniWeb] nvarchar(100) NULL,
    [UmPesoPredef] nvarchar(10) NULL,
    [IDNumPredefRF] int NULL,
    [NotaStampaPieDiPagRF] nvarchar(max) NULL,
    [NotaStampaNotaGenRF] nvarchar(max) NULL,
    [AvvisaQtaInferioreAConfezione] bit NULL,
    [NumerazUgualFatt_NotaCredito] bit NULL,
    [bitArrotondaListiniVendita] bit NULL,
    [LastCountBarcode] int NULL,
    [IDModEmailPredefPdfNominativo] int NULL,
    [codiceBackup] nvarchar(20) NULL,
    [servizioBackup] int NULL,
    [ImportoPerPunto] decimal(18, 0) NULL,
    [NumPuntiPerPremio] int NULL,
    [ImportoDaRiscattare] decimal(18, 0) NULL,
    [PathFolderSaveImage] nvarchar(max) NULL,
    [API_KEY_FATTPRO] nvarchar(200) NULL,
    [AggiornaCodArtInMovimenti] bit NULL,
    [CodiceRDMGlobale] nvarchar(30) NULL,
    [UsaRDMPerArticolo] bit NULL,
    [IDContoCassa] int NULL,
    [IDContoBanca] int NULL,
    [XMLSpecifFattPro] bit NULL,
    [IDMagazzinoPredef] int NULL,
    [IDCategoriaPredef] int NULL,
    [IDUmPredef] int NULL,
    [verificaInsCodFiscale] bit NULL,
    [verificaInsPiva] bit NULL,
    [PathCartellaFileAllegati] nvarchar(500) NULL,
    [IDAzienda] int NULL,
    [ImpostazScontiDettArtNeiDoc] nvarchar(10) NULL,
    [NotaStampaPieDiPagFatt] nvarchar(max) NULL,
    [NotaStampaNotaGenFatt] nvarchar(max) NULL,
    [NotaStampaPieDiPagFattProf] nvarchar(max) NULL,
    [NotaStampaNotaGenFattProf] nvarchar(max) NULL,
    [NotaStampaPieDiPagDDT] nvarchar(max) NULL,
    [NotaStampaNotaGenDDT] nvarchar(max) NULL,
    [NotaStampaPieDiPagPrev] nvarchar(max) NULL,
    [NotaStampaNotaGenPrev] nvarchar(max) NULL,
    [NotaStampaPieDiPagNC] nvarchar(max) NULL,
    [NotaStampaNotaGenNC] nvarchar(max) NULL,
    [NotaStampaPieDiPagOrdineVen] nvarchar(max) NULL,
    [NotaStampaNotaGenOrdineVen] nvarchar(max) NULL,
    [NotaStampaPieDiPagOrdineAcq] nvarchar(max) NULL,
    [NotaStampaNotaGenOrdineAcq] nvarchar(max) NULL,
    [NotaStampaPieDiPagVB] nvarchar(max) NULL,
    [NotaStampaNotaGenVB] nvarchar(max) NULL,
    [IDNumPredefOrdV] int NULL,
    [IDNumPredefOrdAcq] int NULL,
    [MovimentaArticoloQtaZero] bit NULL,
    [IntestStampaPreventivoVendita] nvarchar(50) NULL,
    [InFattcaricoInsPrzDaUltimaFatt] bit NULL,
    [visSelmagazzinoInVB] bit NULL,
    [visMovimMagazzinoInVB] bit NULL,
    [visImportoRigaInVB] bit NULL,
    [NumListini] int NULL,
    [visCostoMedioInElencoArt] bit NULL,
    [visPrzAcqInElencoArt] bit NULL,
    [visListinoInElencoArt] bit NULL,
    [IncrementaQtaInRigaDoc] bit NULL,
    [visPrzIvatiInFatt] bit NULL,
    [visPrzIvatiInDDTVendita] bit NULL,
    [visPrzIvatiInPrev] bit NULL,
    [visPrzIvatiInNC] bit NULL,
    [visPrzIvatiInVB] bit NULL,
    [visSc1InVB] bit NULL,
    [visPrzAcqInNC] bit NULL,
    [ProponiLottoScadImmediata] bit NULL,
    [NumVersione] nvarchar(20) NULL,
    [CopiaFileInCartellaPredefinita] bit NULL,
    [PathCartellaAllegatiDoc] nvarchar(1000) NULL,
    [CodContoUBanca] nvarchar(20) NULL,
    [CodContoEBanca] nvarchar(20) NULL,
    [CodContoUCassa] nvarchar(20) NULL,
    [CodContoECassa] nvarchar(20) NULL,
    [CodContoCorrisp] nvarchar(20) NULL,
    [GeneraBarcode] bit NULL,
    [CentriDiCosto] bit NULL,
    [NumFattPA] nvarchar(10) NULL,
    [CodCausale] nvarchar(30) NULL,
    [CodRegIva] nvarchar(30) NULL,
    [CodRegIvaCessCompens] nvarchar(30) NULL,
    [AliquotaPredef] real NULL DEFAULT 1,
    [IDContoAcq] int NULL,
    [IDContoVend] int NULL,
    [EcoContributo] money NULL,
    [PercRitAcconto] real NULL DEFAULT 10,
    [AvvisaQtaInferiore] bit NULL,
    [DBAttivaLogin] nvarchar(255) NULL,
    [IDContoServ] int NULL,
    [NumDecPrezzo] int NULL DEFAULT 3,
    [NumDecQta] int NULL DEFAULT 2,
    [NumDecTotaliDoc] int NULL DEFAULT 3,
    [IDNumPredefDDTV] int NULL,
    [IDNumPredefFV] int NULL,
    [IDNumPredefPREV] int NULL,
    [IDNumPredefVB] int NULL,
    [IDNumPredefNC] int NULL,
    [AttivaMultiAzienda] bit NULL,
    [ListinoPredefVB] nvarchar(255) NULL,
    [IDNumPredefFC] int NULL
)
GO

CREATE TABLE [dbo].[TabDocumenti_Dettaglio] (
    [ImportoProvvFissaArt] money NULL,
    [ImportoCompenso] money NULL,
    [CompensoServizioSaldato] bit NULL,
    [InVisione] bit NULL,
    [OperazioneArtInVisione] nvarchar(30) NULL,
    [selezionato] bit NULL,
    [TotImponibileRicavo] money NULL,
    [Sconto4] decimal(18,3) NULL,
    [Sconto5] decimal(18,3) NULL,
    [MisuraAltezza] real NULL,
    [MisuraLarghezza] real NULL,
    [IDAnagrafica] int NULL,
    [Marca] nvarchar(500) NULL,
    [SottoCategoria] nvarchar(500) NULL,
    [IDDicIntento] int NULL,
    [NumProtocollo] nvarchar(50) NULL,
    [DataRicevuta] date NULL,
    [IDBuono] int NULL,
    [CodProduzione] int NULL,
    [IDOrigineOrdine] int NULL,
    [IDOrigineDDT] int NULL,
    [nPos] int NULL,
    [IDFormato] int NULL,
    [NumReparto] int NULL,
    [NumColli] real NULL,
    [Reso] bit NULL,
    [IDCentroDicosto] int NULL,
    [QtaConsegnata] real NULL,
    [QtaDaConsegnare] real NULL,
    [DataProduzioneLotto] nvarchar(10) NULL,
    [IdFornitoreRiferimento] int NULL,
    [NomeFornitoreRiferimento] nvarchar(100) NULL,
    [IDTaglia] int NULL,
    [Taglia] nvarchar(50) NULL,
    [IDColore] int NULL,
    [Colore] nvarchar(100) NULL,
    [IDDocumento] int NULL,
    [IDTipoDocumento] int NULL,
    [NumeroDocumento] nvarchar(max) NULL,
    [CodiceArticolo] nvarchar(max) NULL,
    [Descrizione] nvarchar(max) NULL,
    [Categoria] nvarchar(max) NULL,
    [UnitàMisura] nvarchar(max) NULL,
    [AliquotaIVA] decimal(18,4) NULL,
    [Quantità] decimal(18,4) NULL,
    [Listino] int NULL,
    [PrezzoUnitario] decimal(18,4) NULL,
    [EcoContributo] money NULL,
    [Sconto1] decimal(18,4) NULL,
    [Sconto2] decimal(18,4) NULL,
    [Sconto3] decimal(18,4) NULL,
    [TotaleImposta] decimal(18,4) NULL,
    [TotaleImponibile] decimal(18,4) NULL,
    [IDarticolo] int NULL,
    [IDCodiceIva] int NULL,
    [AnnoDocumento] int NULL,
    [IDCategorie] int NULL,
    [percRicarico] decimal(18,4) NULL,
    [PrezzoAcquisto] money NULL,
    [Provvigione] decimal(18,4) NULL,
    [CalcRitAcconto] bit NULL,
    [IDMagazzino] int NULL,
    [IDTipoConto] int NULL,
    [IDDocIncluso] int NULL,
    [IDTipoDocIncluso] int NULL,
    [Scarica] bit NULL,
    [Carica] bit NULL,
    [SerialeLotto] nvarchar(max) NULL,
    [Scadenza] datetime NULL,
    [IDTipologiaArticolo] int NULL,
    [IDRiga] int IDENTITY(1,1) NOT NULL,
    [IDMagazz] int NULL,
    [IDDoc] int NULL,
    [IDTipoDoc] int NULL,
    [OperazioneArt] nvarchar(255) NULL,
    [IDDic] int NULL,
    [ig] nvarchar(255) NULL,
    [De] nvarchar(255) NULL,
    [QtaDaCo] decimal(18,4) NULL,
    [Sc] nvarchar(255) NULL,
    [IDCodiceIv] int NULL,
    [Import] nvarchar(255) NULL,
    [IDTipoDo] int NULL,
    [NumRepa] nvarchar(255) NULL,
    [NomeFornitoreRi] nvarchar(255) NULL,
    [Compenso] nvarchar(255) NULL,
    [selezio] nvarchar(255) NULL,
    [Sconto] real NULL,
    [ImpostaRiga] nvarchar(255) NULL,
    [TotaleRiga] money NULL
)
GO

CREATE TABLE [dbo].[UTENTI] (
    [IDMagazzino] int NULL,
    [Note] nvarchar(max) NULL,
    [Code] nvarchar(500) NULL,
    [Code2] nvarchar(500) NULL,
    [IDUtente] int IDENTITY(1,1) NOT NULL,
    [Password] nvarchar(255) NULL,
    [DataUltimoAccesso] datetime NULL,
    [Nominativo] nvarchar(255) NULL,
    [NomeUtente] nvarchar(255) NULL,
    [Administrator] bit NULL,
    [SospendiAccount] bit NULL
)
GO

CREATE TABLE [dbo].[ElencoProvvigioni] (
    [TipoCalcolo] nvarchar(50) NULL,
    [PercProvvSuInteroDoc] real NULL,
    [CodCategProvv] nvarchar(50) NULL,
    [IDPrimaNotaContabile] int NULL,
    [IDAgente] int NULL,
    [IDAnagrafica] int NULL,
    [IDDoc] int NULL,
    [Agente] nvarchar(max) NULL,
    [Cliente] nvarchar(max) NULL,
    [TipoDoc] int NULL,
    [Documento] nvarchar(max) NULL,
    [DataDoc] datetime NULL,
    [TotDocIvato] money NULL,
    [TotIvaDoc] money NULL,
    [TotImpDoc] money NULL,
    [TotProvvigione] money NULL,
    [ProvvLiquidata] bit NULL,
    [DataLiquidazione] nvarchar(max) NULL,
    [IDElencoProvv] int IDENTITY(1,1) NOT NULL,
    [ID] int NULL,
    [TotImp] money NULL,
    [Do] nvarchar(255) NULL,
    [ProvvLiquida] nvarchar(255) NULL,
    [Pagato] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[MovimentazioneArticoli] (
    [Peso] decimal(18, 3) NULL,
    [UMPeso] nvarchar(50) NULL,
    [InVisione] bit NULL,
    [OperazioneArtInVisione] nvarchar(30) NULL,
    [Sconto4] decimal(18,3) NULL,
    [Sconto5] decimal(18,3) NULL,
    [TotImponibileRicavo] decimal(18, 6) NULL,
    [colBACK] bit NULL,
    [Contrassegna] bit NULL,
    [IDFormato] int NULL,
    [SerialeLottoPadre] nvarchar(50) NULL,
    [CodProduzione] int NULL,
    [NumFattFornitore] nvarchar(50) NULL,
    [DataFattFornitore] datetime NULL,
    [SerialeLotto] nvarchar(50) NULL,
    [Scadenza] smalldatetime NULL,
    [IDTipologiaArticolo] int NULL,
    [PrzUnitarioIvato] money NULL,
    [PrzAcqIvato] money NULL,
    [ImpTotVendutoIvato] money NULL,
    [ImportoTotIvato] money NULL,
    [Reso] bit NULL,
    [Note] nvarchar(500) NULL,
    [DataProduzioneLotto] nvarchar(10) NULL,
    [IdFornitoreRiferimento] int NULL,
    [NomeFornitoreRiferimento] nvarchar(100) NULL,
    [IDTaglia] int NULL,
    [Taglia] nvarchar(50) NULL,
    [IDColore] int NULL,
    [Colore] nvarchar(100) NULL,
    [IDAzienda] int NULL,
    [DataOperazione] datetime NULL,
    [IDcategorie] int NULL,
    [categoria] nvarchar(max) NULL,
    [IDArticolo] int NULL,
    [CodiceArticolo] nvarchar(max) NULL,
    [Descrizione] nvarchar(max) NULL,
    [IDAnagrafica] int NULL,
    [TipoContatto] int NULL,
    [RagSociale_DescNominativo] nvarchar(max) NULL,
    [Caricato] real NULL,
    [Scaricato] real NULL,
    [QtaInArrivo] real NULL,
    [PrezzoUnitario] money NULL,
    [ImportoTotale] money NULL,
    [EcoContributo] money NULL,
    [Sconto1] real NULL,
    [Sconto2] real NULL,
    [Sconto3] real NULL,
    [IDRegistro] int NULL,
    [Causale] nvarchar(max) NULL,
    [AnnoDocumento] int NULL,
    [percRicarico] decimal(18,4) NULL,
    [IDListino] int NULL,
    [IDDocumento] int NULL,
    [IDTipoDoc] int NULL,
    [IDDettDoc] int NULL,
    [IDMagazzino] int NULL,
    [Magazzino] nvarchar(max) NULL,
    [IDArtAssemblato] int NULL,
    [IDUtente] int NULL,
    [IDAliqIva] int NULL,
    [AliqIva] real NULL,
    [IDTipoConto] int NULL,
    [TipologiaConto] nvarchar(max) NULL,
    [TipoMovimento] nvarchar(max) NULL,
    [IDMovArticoli] int IDENTITY(1,1) NOT NULL,
    [Sconto] real NULL,
    [RagSociale_DescNom] nvarchar(255) NULL,
    [Qta] decimal(18,4) NULL,
    [IDList] int NULL,
    [IDMagazz] int NULL,
    [Magazz] nvarchar(255) NULL,
    [IDAziend] int NULL,
    [Descrizion] nvarchar(255) NULL,
    [UM] nvarchar(255) NULL,
    [ImportoT] money NULL,
    [AnnoDocum] nvarchar(255) NULL,
    [Ma] nvarchar(255) NULL,
    [TipologiaCon] nvarchar(255) NULL,
    [SerialeLot] nvarchar(255) NULL,
    [R] nvarchar(255) NULL,
    [Barcode] nvarchar(255) NULL,
    [PrezzoUnitarioMedio] money NULL,
    [GiacenzaForn] decimal(18,4) NULL,
    [ImportoTotaleAcquistato] money NULL,
    [ImportoTotaleScaricato] money NULL,
    [SUM] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabPromemoriaConti] (
    [DataAvvisoPromemoria] datetime NULL,
    [MostraOltrelaScadenza] bit NULL,
    [TotAcquistato] money NULL,
    [IDAnagrafica] int NULL,
    [TotSaldato] money NULL,
    [IDConto] int IDENTITY(1,1) NOT NULL,
    [Data] datetime NULL,
    [Descrizione] nvarchar(255) NULL,
    [Nominativo] nvarchar(255) NULL,
    [TipoContatto] int NULL
)
GO

CREATE TABLE [dbo].[TabCausaleTrasporto] (
    [CodTrasporto] nvarchar(30) NULL,
    [CausaleTrasporto] nvarchar(255) NULL,
    [IDCausale] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabListiniPrezzi] (
    [seleziona] bit NULL,
    [AliquotaIva] decimal(18, 2) NULL,
    [PrezzoIvato] money NULL,
    [IDCodiceIva] int NULL,
    [ImportoFisso] money NULL,
    [IDPrzBase] int NULL,
    [Manuale] bit NULL,
    [PrzBaseSelezionato] bit NULL,
    [IDListino] int NULL,
    [IDArticolo] int NULL,
    [Prezzo] money NULL CONSTRAINT [DF__TabListin__Prezz__2645B050] DEFAULT 0,
    [percRicarico] real NULL,
    [sconto1] real NULL,
    [sconto2] real NULL,
    [sconto3] real NULL,
    [AggAutomDaPrzBase] bit NULL,
    [AliquotaIvaFROM] real NULL,
    [ID] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabPagamenti] (
    [IDPagamento] int IDENTITY(1,1) NOT NULL,
    [IDModPagamento] int NULL,
    [IDAnagrafica] int NULL,
    [TipoContatto] int NULL,
    [DescrizionePagamento] nvarchar(max) NULL,
    [DataScadenzaRata] datetime NULL,
    [ImportoRata] money NULL,
    [ImportoSaldato] money NULL,
    [ImportoResiduo] money NULL,
    [DataPagamento] datetime NULL,
    [Saldato] bit NULL,
    [Entrata] bit NULL,
    [Uscita] bit NULL,
    [TipoDocumento] int NULL,
    [DescrizioneDoc] nvarchar(500) NULL,
    [IDDocumento] int NULL,
    [NumeroDocumento] nvarchar(50) NULL,
    [DataFattura] datetime NULL,
    [ImportoDocumento] money NULL,
    [RagSociale_Nominativo] nvarchar(max) NULL,
    [AccreditoIn] nvarchar(50) NULL,
    [Bloccato] bit NULL,
    [IDTipoConto] int NULL,
    [IDBancaNominativo] int NULL,
    [IDBancaAzienda] int NULL,
    [DescrBancaAzienda] nvarchar(max) NULL,
    [DescrbancaNominativo] nvarchar(max) NULL,
    [IDAzienda] int NULL,
    [TipoPagamento] nvarchar(50) NULL,
    [Acconto] bit NULL,
    [Note] nvarchar(max) NULL,
    [AssegnoIncassato] bit NULL,
    [DataVersamentoAssegno] nvarchar(30) NULL,
    [RibaEmessa] bit NULL
)
GO

CREATE TABLE [dbo].[BARCODE_ARTICOLI] (
    [Tipologia] nvarchar(50) NULL,
    [NPezzi] real NULL,
    [Barcode] nvarchar(50) NULL,
    [IDArticolo] int NULL,
    [imgBarcode] image NULL,
    [ID] int IDENTITY(1,1) NOT NULL,
    [NPezz] nvarchar(255) NULL,
    [IDBarcode] int NULL
)
GO

CREATE TABLE [dbo].[TabBanche] (
    [CodiceSIA] nvarchar(50) NULL,
    [IDConto] int NULL,
    [IDAzienda] int NULL,
    [IBAN] nvarchar(255) NULL,
    [NomeBanca] nvarchar(255) NULL,
    [IDBanca] int IDENTITY(1,1) NOT NULL,
    [CIN] nvarchar(255) NULL,
    [ABI] nvarchar(255) NULL,
    [CAB] nvarchar(255) NULL,
    [CCNum] nvarchar(255) NULL,
    [BIC] nvarchar(255) NULL,
    [IDAnagrafica] int NULL,
    [IDTipoContatto] int NULL,
    [DescrizioneContatto] nvarchar(255) NULL,
    [Predefinito] bit NULL,
    [HomeBanking] nvarchar(255) NULL,
    [TipoContatto] int NULL,
    [TipoContattoNominativo] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI_CLIENTE] (
    [CodArticoloASS] nvarchar(50) NULL,
    [Sconto1ASS] decimal(18,3) NULL,
    [Sconto2ASS] decimal(18,3) NULL,
    [Sconto3ASS] decimal(18,3) NULL,
    [PrezzoScontatoASS] money NULL,
    [IDAzienda] int NULL,
    [IDArticolo] int NULL,
    [ID] int IDENTITY(1,1) NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    [Prezzo] money NULL,
    [IDCodiceIVA] int NULL,
    [IDAnagrafica] int NULL,
    [Abilita] bit NULL,
    [IDMagazzino] int NULL,
    [UM] nvarchar(255) NULL,
    [IDcategorie] int NULL
)
GO

CREATE TABLE [dbo].[TabModalitaPagamento] (
    [IDBanca] int NULL,
    [nGiorniAdd] int NULL,
    [opzGiorniAdd] bit NULL,
    [PagamentoFineMese] bit NULL,
    [TipoPagamento] nvarchar(50) NULL,
    [AccreditoIn] nvarchar(255) NULL,
    [descrizione] nvarchar(255) NULL,
    [Predefinito] bit NULL,
    [PagamentoImmediato] nvarchar(255) NULL,
    [IDModPagamento] int IDENTITY(1,1) NOT NULL,
    [Scad1] nvarchar(255) NULL,
    [Scad2] nvarchar(255) NULL,
    [Scad3] nvarchar(255) NULL,
    [Scad4] nvarchar(255) NULL,
    [Scad5] nvarchar(255) NULL,
    [Scad6] nvarchar(255) NULL,
    [Scad7] nvarchar(255) NULL,
    [Scad8] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabPrimaNotaContabile] (
    [DataFattFornitore] nvarchar(10) NULL,
    [DescrizioneConto] nvarchar(2000) NULL,
    [IDAgente] int NULL,
    [PercProvv] decimal(18, 3) NULL,
    [IDDettPagamento] int NULL,
    [CodContropartita] nvarchar(50) NULL,
    [FuoriCassaBancaE] money NULL,
    [FuoriCassaBancaU] money NULL,
    [Esportato] bit NULL,
    [IDAzienda] int NULL,
    [Entrate] money NULL,
    [Uscite] money NULL,
    [IDCodiceIva] int NULL,
    [ImportoIva] money NULL,
    [ImportoImponibile] money NULL,
    [Note] nvarchar(max) NULL,
    [Data] datetime NULL,
    [Operazione] nvarchar(max) NULL,
    [Tipologia] nvarchar(max) NULL,
    [ImportoDoc] money NULL,
    [DescrizionePagamento] nvarchar(max) NULL,
    [IDUtente] int NULL,
    [NumeroRegistro] int NULL,
    [IDBanca] int NULL,
    [NomeBanca] nvarchar(max) NULL,
    [Anno] int NULL,
    [IDDocumento] int NULL,
    [AccreditoIn] nvarchar(max) NULL,
    [IDPagamento] int NULL,
    [TipoDocumento] int NULL,
    [IDAnagrafica] int NULL,
    [TipoContatto] int NULL,
    [RagSociale_Nominativo] nvarchar(max) NULL,
    [IDTipoConto] int NULL,
    [TipoPagamento] nvarchar(max) NULL,
    [IDPrimaNotaContabile] int IDENTITY(1,1) NOT NULL,
    [RagSociale_Nom] nvarchar(255) NULL,
    [Oper] nvarchar(255) NULL,
    [ID] int NULL,
    [ImportoImponibi] money NULL,
    [Import] nvarchar(255) NULL,
    [I] nvarchar(255) NULL,
    [SUM] nvarchar(255) NULL,
    [MAX] nvarchar(255) NULL,
    [CassaEntrate] nvarchar(255) NULL,
    [CassaUscite] nvarchar(255) NULL,
    [BancaEntrate] nvarchar(255) NULL,
    [BancaUscite] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[DestinazioneMerce] (
    [CodNominativo] nvarchar(50) NULL,
    [IDAnagrafica] int NULL,
    [SocietàCL2] nvarchar(255) NULL,
    [Indirizzo2] nvarchar(255) NULL,
    [Città2] nvarchar(255) NULL,
    [Provincia2] nvarchar(255) NULL,
    [CAP2] nvarchar(255) NULL,
    [Nazione2] nvarchar(255) NULL,
    [TipoDestinazione] nvarchar(255) NULL,
    [Telefono] nvarchar(255) NULL,
    [Telefono2] nvarchar(255) NULL,
    [Fax] nvarchar(255) NULL,
    [IDDestinazione] int IDENTITY(1,1) NOT NULL,
    [TipoAnagrafica] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabBarcode] (
    [PathFileImmagine] nvarchar(500) NULL
)
GO

CREATE TABLE [dbo].[TabMemo] (
    [IDAzienda] int NULL,
    [IDMemo] int IDENTITY(1,1) NOT NULL,
    [Data] datetime NULL,
    [Memo] nvarchar(255) NULL,
    [NotaEseguita] bit NULL
)
GO

CREATE TABLE [dbo].[TabListiniDescrizione] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDListino] int NULL,
    [dacancellare] int NULL,
    [IDAzienda] int NULL,
    [abilitato] bit NULL,
    [AggAutomDaPrzBase] bit NULL,
    [PrzBaseSelezionato] bit NULL,
    [IDPrzBaseSelezioto] int NULL,
    [Ricarico] decimal NULL,
    [Sconto] real NULL,
    [AssociaAliquota] bit NULL,
    [IDCodIvaAssociata] int NULL,
    [Descrizione] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabMagazzini] (
    [IDAzienda] int NULL,
    [Magazzino] nvarchar(255) NULL,
    [IDMagazzino] int IDENTITY(1,1) NOT NULL,
    [IDcategorie] int NULL,
    [categoria] nvarchar(255) NULL,
    [IDArticolo] int NULL,
    [CodiceArticolo] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [Quantità] decimal(18,4) NULL,
    [PrezzoAcquisto] money NULL,
    [AnnoDocumento] int NULL,
    [percRicarico] real NULL,
    [Listino] nvarchar(255) NULL,
    [IDDocumento] int NULL,
    [IDTipoDocumento] int NULL,
    [IDCodiceIva] int NULL,
    [AliquotaIVA] real NULL,
    [TotaleImponibile] money NULL,
    [EcoContributo] money NULL,
    [Sconto1] real NULL,
    [Sconto2] real NULL,
    [Sconto3] real NULL,
    [Sconto4] real NULL,
    [Sconto5] real NULL,
    [IDRiga] int NULL
)
GO

CREATE TABLE [dbo].[TabServiziOfferti] (
    [IDAzienda] int NULL,
    [UnitàMisura] nvarchar(10) NULL,
    [Descrizione] nvarchar(255) NULL,
    [Prezzo] money NULL,
    [AliquotaIVA] real NULL,
    [IDCoDIva] int NULL,
    [IDTipoConto] int NULL,
    [IDServizi] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[CATEGORIE] (
    [IDAzienda] int NULL,
    [categoria] nvarchar(255) NULL,
    [IDcategorie] int IDENTITY(1,1) NOT NULL,
    [indice] int NULL,
    [idCategWeb] int NULL,
    [nomeCategCategorie] nvarchar(255) NULL,
    [idMenuPadre] int NULL,
    [nomeCateg] nvarchar(255) NULL,
    [IDCategLocale] int NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI_PROD] (
    [IDCategoriaProd] int NULL,
    [IDTipologia] int NULL,
    [IDArtProd] int NULL,
    [CodArticoloProd] nvarchar(255) NULL,
    [Quantità] decimal(18,4) NULL,
    [PrezzoFornitore] money NULL,
    [IDCodiceIva] int NULL,
    [IDMovArticoli] int NULL,
    [IDTipoConto] int NULL,
    [IDArticoloFROM] int NULL,
    [IDArticolo] int NULL,
    [ID] int IDENTITY(1,1) NOT NULL,
    [DescrizioneProd] nvarchar(255) NULL,
    [Provvigione] real NULL
)
GO

CREATE TABLE [dbo].[TabVettore] (
    [Indirizzo] nvarchar(300) NULL,
    [Citta] nvarchar(100) NULL,
    [Cap] nvarchar(10) NULL,
    [Provincia] nvarchar(10) NULL,
    [Piva] nvarchar(30) NULL,
    [CodiceFiscale] nvarchar(50) NULL,
    [Note] nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[TabPrimaNota] (
    [IDAzienda] int NULL,
    [IDPrimaNota] int NULL,
    [IDDocumento] int NULL,
    [NumeroRegistro] nvarchar(255) NULL,
    [CassaEntrate] nvarchar(255) NULL,
    [CassaUscite] nvarchar(255) NULL,
    [BancaEntrate] nvarchar(255) NULL,
    [BancaUscite] nvarchar(255) NULL,
    [Data] datetime NULL,
    [Operazione] nvarchar(255) NULL,
    [IvaACredito] nvarchar(255) NULL,
    [IvaADebito] nvarchar(255) NULL,
    [Importo] money NULL,
    [NumeroDocumento] nvarchar(255) NULL,
    [TipoDocumento] int NULL,
    [DescrizionePagamento] nvarchar(255) NULL,
    [IDUtente] int NULL,
    [NomeBanca] nvarchar(255) NULL,
    [Anno] int NULL,
    [AccreditoIn] nvarchar(255) NULL,
    [IDModPagamento] int NULL
)
GO

CREATE TABLE [dbo].[TabRegFatturaPagamenti_Dettaglio] (
    [IDCentroDicosto] int NULL,
    [IDDocumento] int NULL,
    [Importo] money NULL,
    [IDCodiceIva] int NULL,
    [AliquotaIva] decimal(18,2) NULL,
    [Descrizione] nvarchar(max) NULL,
    [TotaleImponibile] money NULL,
    [TotaleImposta] money NULL,
    [IDTipoCOnto] int NULL,
    [CalcRitAcconto] bit NULL,
    [IDDocIncluso] int NULL,
    [IDTipoDocIncluso] int NULL,
    [IDRiga] int IDENTITY(1,1) NOT NULL,
    [IDDoc] int NULL,
    [IDTipoDoc] int NULL,
    [IDCe] int NULL,
    [Total] money NULL,
    [IDRigaTabRegFatturaPagamenti_Dettaglio] int NULL
)
GO

CREATE TABLE [dbo].[SpeseCalcolate] (
    [Importo] money NULL,
    [Descrizione] nvarchar(255) NULL,
    [percSuTotale] real NULL,
    [AliquotaIVA] real NULL,
    [IDCodiceIva] int NULL,
    [CalcolaSuImponibile] nvarchar(255) NULL,
    [CalcolaSuTotale] nvarchar(255) NULL,
    [RitAcconto] nvarchar(255) NULL,
    [IDTipoConto] int NULL,
    [IDSpesaC] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[ANAGRAFICA_PROPRIETARI] (
    [ID_PROPRIETARIO] int NULL,
    [COD_PROPRIETARIO] nvarchar(255) NULL,
    [DESCRIZIONE] nvarchar(255) NULL,
    [INDIRIZZO] nvarchar(255) NULL,
    [SYNC] nvarchar(255) NULL,
    [SYNC_DATE] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[ANAGRAFICA_REFERENZE] (
    [ID_REFERENZA] int NULL,
    [DESCRIZIONE] nvarchar(255) NULL,
    [DESCRIZIONE_LUNGA] nvarchar(255) NULL,
    [CATEGORIA] nvarchar(255) NULL,
    [SYNC] nvarchar(255) NULL,
    [SYNC_DATE] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TipoDocumento] (
    [Descrizione] nvarchar(255) NULL,
    [IDTipoDocumento] int NULL,
    [Cod] nvarchar(255) NULL,
    [Abilitato] bit NULL
)
GO

CREATE TABLE [dbo].[TabImpostaScadenzaIVA] (
    [GiornoInizio] nvarchar(255) NULL,
    [MeseInizio] nvarchar(255) NULL,
    [GiornoFine] nvarchar(255) NULL,
    [MeseFine] nvarchar(255) NULL,
    [IDDataScadTrim] int NULL
)
GO

CREATE TABLE [dbo].[TabNoteDocumento] (
    [NoteDoc] nvarchar(255) NULL,
    [IDNoteDoc] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabNotePieDiPagina] (
    [VociNotePieDiPagina] nvarchar(255) NULL,
    [IDNotePieDiagina] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabNumerazioneSec] (
    [Descrizione] nvarchar(255) NULL,
    [IDNumSec] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TAbePorto] (
    [Descrizione] nvarchar(255) NULL,
    [IDPorto] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabeAmezzo] (
    [Descrizione] nvarchar(255) NULL,
    [IDAmezzo] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabUbicazioneArticolo] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDMagazzino] int NULL,
    [IDArticolo] int NULL,
    [IDUbicazione] int NULL,
    [IDPosizione] int NULL
)
GO

CREATE TABLE [dbo].[TabUbicazioneVoci] (
    [Descrizione] nvarchar(255) NULL,
    [IDUbicazione] int IDENTITY(1,1) NOT NULL,
    [IDMagazzino] int NULL
)
GO

CREATE TABLE [dbo].[TabPosizioneArticolo] (
    [DescrizionePosizione] nvarchar(255) NULL,
    [IDPosizione] int IDENTITY(1,1) NOT NULL,
    [IDMagazzino] int NULL
)
GO

CREATE TABLE [dbo].[TabellaUnitaMIsura] (
    [UM] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [IDUnitaMisura] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabServerSMTP] (
    [Smtp] nvarchar(255) NULL,
    [IDServer] int IDENTITY(1,1) NOT NULL,
    [Descrizione] nvarchar(255) NULL,
    [Selezionato] bit NULL
)
GO

CREATE TABLE [dbo].[TabDocumenti2] (
    [IDDocumento] int IDENTITY(1,1) NOT NULL,
    [IDAzienda] int NULL,
    [TipoDocumento] int NULL,
    [CodDocumento] nvarchar(255) NULL,
    [IDAnagrafica] int NULL,
    [TipoContatto] int NULL,
    [IDTipologiaNominativo] int NULL,
    [RagSociale_Nominativo] nvarchar(255) NULL,
    [Indirizzo] nvarchar(255) NULL,
    [Città] nvarchar(255) NULL,
    [Provincia] nvarchar(255) NULL,
    [Cap] nvarchar(255) NULL,
    [Nazione] nvarchar(255) NULL,
    [Piva] nvarchar(255) NULL,
    [CodiceFiscale] nvarchar(255) NULL,
    [Denominazione_D2] nvarchar(255) NULL,
    [Indirizzo_D2] nvarchar(255) NULL,
    [Città_D2] nvarchar(255) NULL,
    [Provincia_D2] nvarchar(255) NULL,
    [Cap_D2] nvarchar(255) NULL,
    [Nazione_D2] nvarchar(255) NULL,
    [IDDestinazione] int NULL,
    [NumeroDocumento] nvarchar(255) NULL,
    [NumSec] nvarchar(255) NULL,
    [Numerazione] nvarchar(255) NULL,
    [AnnoDocumento] int NULL,
    [DataDocumento] datetime NULL,
    [ModalitàPagamento] nvarchar(255) NULL,
    [SpedizioneMezzo] nvarchar(255) NULL,
    [CausaleTrasporto] nvarchar(255) NULL,
    [Porto] nvarchar(255) NULL,
    [Vettore] nvarchar(255) NULL,
    [ColliAspetto] nvarchar(255) NULL,
    [ColliNum] nvarchar(255) NULL,
    [Sconto] real NULL,
    [TotaleImponibile] money NULL,
    [TotaleIVA] money NULL,
    [TotaleIvato] money NULL,
    [NettoAPagare] nvarchar(255) NULL,
    [Peso] decimal(18,4) NULL,
    [NoteGeneriche] nvarchar(255) NULL,
    [DataTrasporto] datetime NULL,
    [OraTrasporto] nvarchar(255) NULL,
    [IDModPagamento] int NULL,
    [IDUtente] int NULL,
    [IDAgente] int NULL,
    [IDSpesaDoc] int NULL,
    [DescrizioneSpesa] nvarchar(255) NULL,
    [AliqIVASpesa] real NULL,
    [PrezzoSpesa] money NULL,
    [NotePieDiPagina] nvarchar(255) NULL,
    [TotaleCosto] money NULL,
    [TotaleRicavo] money NULL,
    [percRitAcconto] real NULL,
    [percSuImponRitAcc] real NULL,
    [RitAcconto] nvarchar(255) NULL,
    [Contante] nvarchar(255) NULL,
    [Resto] nvarchar(255) NULL,
    [TotaleSaldato] money NULL,
    [TotaleSaldoResiduo] money NULL,
    [Esportato] nvarchar(255) NULL,
    [Acconto] nvarchar(255) NULL,
    [Pagato] nvarchar(255) NULL,
    [DescrizioneDoc] nvarchar(255) NULL,
    [StatoDocumento] nvarchar(255) NULL,
    [IDDocGenerato] int NULL,
    [IDTipoDocGenerato] int NULL,
    [NumFattFornitore] nvarchar(255) NULL,
    [DataFattFornitore] datetime NULL,
    [NumDDT] nvarchar(255) NULL,
    [DataDDT] datetime NULL,
    [IDCassa] int NULL,
    [Ora] nvarchar(255) NULL,
    [ScontrinoEmesso] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[FattImmAcc] (
    [Numerazione] nvarchar(255) NULL,
    [AnnoDocumento] int NULL,
    [DataDocumento] datetime NULL,
    [ModalitàPagamento] nvarchar(255) NULL,
    [SpedizioneMezzo] nvarchar(255) NULL,
    [CausaleTrasporto] nvarchar(255) NULL,
    [Porto] nvarchar(255) NULL,
    [Vettore] nvarchar(255) NULL,
    [ColliAspetto] nvarchar(255) NULL,
    [ColliNum] nvarchar(255) NULL,
    [Sconto] real NULL,
    [TotaleImponibile] money NULL,
    [TotaleIVA] money NULL,
    [TotaleIvato] money NULL,
    [Peso] decimal(18,4) NULL,
    [NoteGeneriche] nvarchar(255) NULL,
    [TipoDocumento] int NULL,
    [DataTrasporto] datetime NULL,
    [DescrizioneSpesa] nvarchar(255) NULL,
    [AliqIVASpesa] real NULL,
    [PrezzoSpesa] money NULL,
    [NotePieDiPagina] nvarchar(255) NULL,
    [OraTrasporto] nvarchar(255) NULL,
    [percRitAcconto] real NULL,
    [RitAcconto] nvarchar(255) NULL,
    [NettoAPagare] nvarchar(255) NULL,
    [IDAnagrafica] int IDENTITY(1,1) NOT NULL,
    [IDModPagamento] int NULL,
    [IDUtente] int NULL,
    [IDAgente] int NULL,
    [IDDestinazione] int NULL,
    [IDSpesaDoc] int NULL,
    [SocietàCL] nvarchar(255) NULL,
    [PivaCL] nvarchar(255) NULL,
    [CodiceFiscaleCL] nvarchar(255) NULL,
    [IndirizzoCL] nvarchar(255) NULL,
    [CapCL] nvarchar(255) NULL,
    [CittàCL] nvarchar(255) NULL,
    [ProvinciaCL] nvarchar(255) NULL,
    [Nazione] nvarchar(255) NULL,
    [percSuImponRitAcc] real NULL,
    [Denominazione_D2] nvarchar(255) NULL,
    [Indirizzo_D2] nvarchar(255) NULL,
    [Città_D2] nvarchar(255) NULL,
    [Provincia_D2] nvarchar(255) NULL,
    [Cap_D2] nvarchar(255) NULL,
    [Nazione_D2] nvarchar(255) NULL,
    [Acconto] nvarchar(255) NULL,
    [IDDocumento] int NULL
)
GO

CREATE TABLE [dbo].[FattImmAcc_Dettaglio] (
    [CodiceArticolo] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [UnitàMisura] nvarchar(255) NULL,
    [AliquotaIVA] real NULL,
    [Quantità] decimal(18,4) NULL,
    [Sconto1] real NULL,
    [Sconto2] real NULL,
    [Sconto3] real NULL,
    [TotaleRiga] money NULL,
    [PrezzoUnitario] money NULL,
    [IDDocumento] int IDENTITY(1,1) NOT NULL,
    [IDCodiceIva] int NULL
)
GO

CREATE TABLE [dbo].[Bolle] (
    [AnnoDocumento] int NULL,
    [Numerazione] nvarchar(255) NULL,
    [DataDocumento] datetime NULL,
    [ModalitàPagamento] nvarchar(255) NULL,
    [SpedizioneMezzo] nvarchar(255) NULL,
    [CausaleTrasporto] nvarchar(255) NULL,
    [Porto] nvarchar(255) NULL,
    [Vettore] nvarchar(255) NULL,
    [ColliAspetto] nvarchar(255) NULL,
    [ColliNum] nvarchar(255) NULL,
    [Sconto] real NULL,
    [TotaleImponibile] money NULL,
    [TotaleIVA] money NULL,
    [TotaleIvato] money NULL,
    [Peso] decimal(18,4) NULL,
    [NoteGeneriche] nvarchar(255) NULL,
    [DataTrasporto] datetime NULL,
    [DescrizioneSpesa] nvarchar(255) NULL,
    [AliqIVASpesa] real NULL,
    [PrezzoSpesa] money NULL,
    [NotePieDiPagina] nvarchar(255) NULL,
    [OraTrasporto] nvarchar(255) NULL,
    [IDAnagrafica] int IDENTITY(1,1) NOT NULL,
    [SocietàCL] nvarchar(255) NULL,
    [IndirizzoCL] nvarchar(255) NULL,
    [CittàCL] nvarchar(255) NULL,
    [ProvinciaCL] nvarchar(255) NULL,
    [CapCL] nvarchar(255) NULL,
    [Nazione] nvarchar(255) NULL,
    [PivaCL] nvarchar(255) NULL,
    [CodiceFiscaleCL] nvarchar(255) NULL,
    [IDDestinazione] int NULL,
    [IDUtente] int NULL,
    [IDAgente] int NULL,
    [IDModPagamento] int NULL,
    [TipoDocumento] int NULL,
    [IDSpesaDoc] int NULL,
    [Denominazione_D2] nvarchar(255) NULL,
    [Indirizzo_D2] nvarchar(255) NULL,
    [Città_D2] nvarchar(255) NULL,
    [Provincia_D2] nvarchar(255) NULL,
    [Cap_D2] nvarchar(255) NULL,
    [Nazione_D2] nvarchar(255) NULL,
    [IDBolla] int NULL
)
GO

CREATE TABLE [dbo].[Bolle_Dettagli] (
    [CodiceArticolo] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [UnitàMisura] nvarchar(255) NULL,
    [AliquotaIVA] real NULL,
    [Quantità] decimal(18,4) NULL,
    [PrezzoUnitario] money NULL,
    [Sconto1] real NULL,
    [Sconto2] real NULL,
    [Sconto3] real NULL,
    [TotaleRiga] money NULL,
    [IDDocumento] int IDENTITY(1,1) NOT NULL,
    [IDCodiceIva] int NULL
)
GO

CREATE TABLE [dbo].[Ordini] (
    [RiferimentoBolla] nvarchar(255) NULL,
    [AnnoDocumento] int NULL,
    [Numerazione] nvarchar(255) NULL,
    [DataDocumento] datetime NULL,
    [ModalitàPagamento] nvarchar(255) NULL,
    [Sconto] real NULL,
    [TotaleImponibile] money NULL,
    [TotaleIVA] money NULL,
    [TotaleIvato] money NULL,
    [NoteGeneriche] nvarchar(255) NULL,
    [TipoDocumento] int NULL,
    [NotePieDiPagina] nvarchar(255) NULL,
    [percRitAcconto] real NULL,
    [RitAcconto] nvarchar(255) NULL,
    [NettoAPagare] nvarchar(255) NULL,
    [IDAnagrafica] int IDENTITY(1,1) NOT NULL,
    [SocietàCL] nvarchar(255) NULL,
    [IndirizzoCL] nvarchar(255) NULL,
    [CittàCL] nvarchar(255) NULL,
    [ProvinciaCL] nvarchar(255) NULL,
    [CapCL] nvarchar(255) NULL,
    [Nazione] nvarchar(255) NULL,
    [PivaCL] nvarchar(255) NULL,
    [CodiceFiscaleCL] nvarchar(255) NULL,
    [IDUtente] int NULL,
    [IDDestinazione] int NULL,
    [IDAgente] int NULL,
    [IDModPagamento] int NULL,
    [DescrizioneSpesa] nvarchar(255) NULL,
    [AliqIVASpesa] real NULL,
    [PrezzoSpesa] money NULL,
    [Denominazione_D2] nvarchar(255) NULL,
    [Indirizzo_D2] nvarchar(255) NULL,
    [Città_D2] nvarchar(255) NULL,
    [Provincia_D2] nvarchar(255) NULL,
    [Cap_D2] nvarchar(255) NULL,
    [Nazione_D2] nvarchar(255) NULL,
    [IDOrdine] int NULL,
    [SocietaCL] nvarchar(255) NULL,
    [Importato] bit NULL
)
GO

CREATE TABLE [dbo].[Ordini_Dettagli] (
    [CodiceArticolo] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [UnitàMisura] nvarchar(255) NULL,
    [AliquotaIVA] real NULL,
    [Quantità] decimal(18,4) NULL,
    [PrezzoUnitario] money NULL,
    [Sconto1] real NULL,
    [Sconto2] real NULL,
    [Sconto3] real NULL,
    [TotaleRiga] money NULL,
    [IDDocumento] int IDENTITY(1,1) NOT NULL,
    [IDCodiceIva] int NULL
)
GO

CREATE TABLE [dbo].[Preventivi] (
    [AnnoDocumento] int NULL,
    [Numerazione] nvarchar(255) NULL,
    [DataDocumento] datetime NULL,
    [Sconto] real NULL,
    [TotaleImponibile] money NULL,
    [TotaleIVA] money NULL,
    [TotaleIvato] money NULL,
    [NoteGeneriche] nvarchar(255) NULL,
    [TipoDocumento] int NULL,
    [ModalitàPagamento] nvarchar(255) NULL,
    [NotePieDiPagina] nvarchar(255) NULL,
    [percRitAcconto] real NULL,
    [RitAcconto] nvarchar(255) NULL,
    [NettoAPagare] nvarchar(255) NULL,
    [IDAnagrafica] int IDENTITY(1,1) NOT NULL,
    [SocietàCL] nvarchar(255) NULL,
    [IndirizzoCL] nvarchar(255) NULL,
    [CittàCL] nvarchar(255) NULL,
    [ProvinciaCL] nvarchar(255) NULL,
    [CapCL] nvarchar(255) NULL,
    [Nazione] nvarchar(255) NULL,
    [PivaCL] nvarchar(255) NULL,
    [CodiceFiscaleCL] nvarchar(255) NULL,
    [IDDestinazione] int NULL,
    [IDUtente] int NULL,
    [IDAgente] int NULL,
    [IDModPagamento] int NULL,
    [DescrizioneSpesa] nvarchar(255) NULL,
    [AliqIVASpesa] real NULL,
    [PrezzoSpesa] money NULL,
    [Denominazione_D2] nvarchar(255) NULL,
    [Indirizzo_D2] nvarchar(255) NULL,
    [Città_D2] nvarchar(255) NULL,
    [Provincia_D2] nvarchar(255) NULL,
    [Cap_D2] nvarchar(255) NULL,
    [Nazione_D2] nvarchar(255) NULL,
    [IDPreventivo] int NULL
)
GO

CREATE TABLE [dbo].[Preventivi_Dettagli] (
    [CodiceArticolo] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [UnitàMisura] nvarchar(255) NULL,
    [AliquotaIVA] real NULL,
    [Quantità] decimal(18,4) NULL,
    [PrezzoUnitario] money NULL,
    [Sconto1] real NULL,
    [Sconto2] real NULL,
    [Sconto3] real NULL,
    [ImpostaRiga] nvarchar(255) NULL,
    [TotaleRiga] money NULL,
    [IDDocumento] int IDENTITY(1,1) NOT NULL,
    [IDCodiceIva] int NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI_LOTTIESERIALI] (
    [IDArticolo] int IDENTITY(1,1) NOT NULL,
    [SerialeLotto] nvarchar(255) NULL,
    [Giacenza] decimal(18,4) NULL,
    [Scadenza] datetime NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI_AGENTE] (
    [ID] int IDENTITY(1,1) NOT NULL,
    [IDAgente] int NULL,
    [percProvv] real NULL,
    [IDArticolo] int NULL
)
GO

CREATE TABLE [dbo].[TabPshopProdCombinati] (
    [IDProdComb] int IDENTITY(1,1) NOT NULL,
    [Descrizione] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabPshopCombinazioni] (
    [id_attribute_color] int IDENTITY(1,1) NOT NULL,
    [id_attribute_group_color] int NULL,
    [nameColor] nvarchar(255) NULL,
    [id_attribute_size] int NULL,
    [id_attribute_group_size] int NULL,
    [nameSize] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabLicenzeAttivate] (
    [CodMacchinaAnnullato] nvarchar(255) NULL,
    [IDCliente] int IDENTITY(1,1) NOT NULL,
    [ServizioSincrTraSedi] nvarchar(255) NULL,
    [ErrSoft] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[SpeseDocumento] (
    [Descrizione] nvarchar(255) NULL,
    [AliquotaIVA] real NULL,
    [Prezzo] money NULL,
    [IDCodiceIVA] int NULL,
    [IDSpesaDoc] int IDENTITY(1,1) NOT NULL,
    [IDTipoconto] int NULL,
    [Tipologia] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[DestinazioneTipo] (
    [TipoDestinazione] nvarchar(255) NULL,
    [IDTipoDestinazione] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[TabClientiFattPro] (
    [PartitaIva] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[ARTICOLI_REPARTI] (
    [NumReparto] nvarchar(255) NULL,
    [Descrizione] nvarchar(255) NULL,
    [IDCodiceIva] int NULL,
    [Aliquota] real NULL,
    [ID] int IDENTITY(1,1) NOT NULL
)
GO

CREATE TABLE [dbo].[MOVIMENTAZIONE_MERCI] (
    [SYNC] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[UtentiReg] (
    [Id] int IDENTITY(1,1) NOT NULL,
    [UserName] nvarchar(255) NULL,
    [Password] nvarchar(255) NULL,
    [Admin] nvarchar(255) NULL,
    [CodUtente] nvarchar(255) NULL,
    [Nominativo] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[OrdiniDettagli] (
    [TotImponibile] money NULL,
    [IDOrdine] int IDENTITY(1,1) NOT NULL,
    [TotImposta] money NULL
)
GO

CREATE TABLE [dbo].[TabAllegati] (
    [NomeAllegato] nvarchar(255) NULL,
    [PathFileAllegato] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabClientiSoftware] (
    [DirittoAdAggiornamento] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[MenuPrincipale] (
    [name] nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[TabAspettoBeni] (
    [IDAspettoBeni] int IDENTITY(1,1) NOT NULL,
    [AspettoBeni] nvarchar(100) NULL
)
GO

CREATE TABLE [dbo].[Tab_NaturaGiuridica] (
    [IDNaturaGiuridica] int IDENTITY(1,1) NOT NULL,
    [Codice] nvarchar(20) NULL,
    [Descrizione] nvarchar(200) NULL
)
GO

CREATE TABLE [dbo].[Tab_TipoContoOld] (
    [IDTipoConto] int NULL,
    [Descrizione] nvarchar(200) NULL,
    [Tipologia] nvarchar(20) NULL,
    [CodContropartita] nvarchar(20) NULL
)
GO

INSERT INTO [TabCodificaFattPA] ([Codifica], [Descrizione], [TipoCodifica]) VALUES
(N'RF01', N'Ordinario', N'RF'),
(N'RF02', N'Contribuenti minimi (art.1, c.96-117, L. 244/07)', N'RF'),
(N'RF03', N'Nuove iniziative produttive (art.13, L. 388/00)', N'RF'),
(N'RF04', N'Agricoltura e attività connesse e pesca (artt.34 e 34-bis, DPR 633/72)', N'RF'),
(N'RF05', N'Vendita sali e tabacchi (art.74, c.1, DPR. 633/72)', N'RF'),
(N'RF06', N'Commercio fiammiferi (art.74, c.1, DPR 633/72)', N'RF'),
(N'RF07', N'Editoria (art.74, c.1, DPR 633/72)', N'RF'),
(N'RF08', N'Gestione servizi telefonia pubblica (art.74, c.1, DPR 633/72)', N'RF'),
(N'RF09', N'Rivendita documenti di trasporto pubblico e di sosta (art.74, c.1, DPR 633/72)', N'RF'),
(N'RF10', N'Intrattenimenti, giochi e altre attività di cui alla tariffa allegata al DPR 640/72 (art.74, c.6, DPR 633/72)', N'RF'),
(N'RF11', N'Agenzie viaggi e turismo (art.74-ter, DPR 633/72)', N'RF'),
(N'RF12', N'Agriturismo (art.5, c.2, L. 413/91)', N'RF'),
(N'RF13', N'Vendite a domicilio (art.25-bis, c.6, DPR 600/73)', N'RF'),
(N'RF14', N'Rivendita beni usati, oggetti d’arte, d’antiquariato o da collezione (art.36, DL 41/95)', N'RF'),
(N'RF15', N'Agenzie di vendite all’asta di oggetti d’arte, antiquariato o da collezione (art.40-bis, DL 41/95)', N'RF'),
(N'RF16', N'IVA per cassa P.A. (art.6, c.5, DPR 633/72)', N'RF'),
(N'RF17', N'IVA per cassa soggetti con vol. d’affari inferiore ad euro 200.000 (art.7, DL 185/2008)', N'RF'),
(N'RF18', N'Altro', N'RF'),
(N'RF19', N'Regime forfettario (art.1, c.54-89, L. 190/2014)', N'RF'),
(N'TC01', N'Cassa nazionale previdenza e assistenza avvocati e procuratori legali', N'TC'),
(N'TC02', N'Cassa previdenza dottori commercialisti', N'TC'),
(N'TC03', N'Cassa previdenza e assistenza geometri', N'TC'),
(N'TC04', N'Cassa nazionale previdenza e assistenza ingegneri e architetti liberi professionisti', N'TC'),
(N'TC05', N'Cassa nazionale del notariato', N'TC'),
(N'TC06', N'Cassa nazionale previdenza e assistenza ragionieri e periti commerciali', N'TC'),
(N'TC07', N'Ente nazionale assistenza agenti e rappresentanti di commercio (ENASARCO)', N'TC'),
(N'TC08', N'Ente nazionale previdenza e assistenza consulenti del lavoro (ENPACL)', N'TC'),
(N'TC09', N'Ente nazionale previdenza e assistenza medici (ENPAM)', N'TC'),
(N'TC10', N'Ente nazionale previdenza e assistenza farmacisti (ENPAF)', N'TC'),
(N'TC11', N'Ente nazionale previdenza e assistenza veterinari (ENPAV)', N'TC'),
(N'TC12', N'Ente nazionale previdenza e assistenza impiegati dell''agricoltura (ENPAIA)', N'TC'),
(N'TC13', N'Fondo previdenza impiegati imprese di spedizione e agenzie marittime', N'TC'),
(N'TC14', N'Istituto nazionale previdenza giornalisti italiani (INPGI)', N'TC'),
(N'TC15', N'Opera nazionale assistenza orfani sanitari italiani (ONAOSI)', N'TC'),
(N'TC16', N'Cassa autonoma assistenza integrativa giornalisti italiani (CASAGIT)', N'TC'),
(N'TC17', N'Ente previdenza periti industriali e periti industriali laureati (EPPI)', N'TC'),
(N'TC18', N'Ente previdenza e assistenza pluricategoriale (EPAP)', N'TC'),
(N'TC19', N'Ente nazionale previdenza e assistenza biologi (ENPAB)', N'TC'),
(N'TC20', N'Ente nazionale previdenza e assistenza professione infermieristica (ENPAPI)', N'TC'),
(N'TC21', N'Ente nazionale previdenza e assistenza psicologi (ENPAP)', N'TC'),
(N'TC22', N'INPS', N'TC'),
(N'MP01', N'Contanti', N'MP'),
(N'MP02', N'Assegno', N'MP'),
(N'MP03', N'Assegno circolare', N'MP'),
(N'MP04', N'contanti presso Tesoreria', N'MP'),
(N'MP05', N'Bonifico', N'MP'),
(N'MP06', N'vaglia cambiario', N'MP'),
(N'MP07', N'bollettino bancario', N'MP'),
(N'MP08', N'carta di pagamento', N'MP'),
(N'MP09', N'RID', N'MP'),
(N'MP10', N'RID utenze', N'MP'),
(N'MP11', N'RID veloce', N'MP'),
(N'MP12', N'RIBA', N'MP'),
(N'MP13', N'MAV', N'MP'),
(N'MP14', N'quietanza erario', N'MP'),
(N'MP15', N'giroconto su conti di contabilità speciale', N'MP'),
(N'MP16', N'domiciliazione bancaria', N'MP'),
(N'MP17', N'domiciliazione postale', N'MP'),
(N'MP18', N'bollettino di c/c postale', N'MP'),
(N'MP19', N'SEPA Direct Debit', N'MP'),
(N'MP20', N'SEPA Direct Debit CORE', N'MP'),
(N'MP21', N'SEPA Direct Debit B2B', N'MP'),
(N'TD01', N'fattura', N'TD'),
(N'TD02', N'acconto/anticipo su fattura', N'TD'),
(N'TD03', N'acconto/anticipo su parcella', N'TD'),
(N'TD04', N'nota di credito', N'TD'),
(N'TD05', N'nota di debito', N'TD'),
(N'TD06', N'parcella', N'TD'),
(N'MP22', N'Trattenuta su somme già riscosse', N'MP'),
(N'', N'Non definito', N'MP'),
(N'', N'Altro...', N'MP'),
(N'N1', N'Escluse ex art. 15', N'N'),
(N'N2.1', N'Non soggette ad IVA ai sensi degli artt. da 7 a 7-septies del DPR 633/72', N'N'),
(N'N2.2', N'Non soggette - altri casi', N'N'),
(N'N3.1', N'Non imponibili - esportazioni', N'N'),
(N'N3.2', N'Non imponibili - cessioni intracomunitarie', N'N'),
(N'N3.3', N'Non imponibili - cessioni verso San Marino', N'N'),
(N'N3.4', N'Non imponibili - operazioni assimilate alle cessioni all''esportazione', N'N'),
(N'N3.5', N'Non imponibili - a seguito di dichiarazioni d''intento', N'N'),
(N'N3.6', N'Non imponibili - altre operazioni che non concorrono alla formazione del plafond', N'N'),
(N'N4', N'Esenti', N'N'),
(N'N5', N'Regime del margine / IVA non esposta in fattura', N'N'),
(N'N6.1', N'Inversione contabile - cessione di rottami e altri materiali di recupero', N'N'),
(N'N6.2', N'Inversione contabile - cessione di oro e argento puro', N'N'),
(N'N6.3', N'Inversione contabile - subappalto nel settore edile', N'N'),
(N'N6.4', N'Inversione contabile - cessione di fabbricati', N'N'),
(N'N6.5', N'Inversione contabile - cessione di telefoni cellulari', N'N'),
(N'N6.6', N'Inversione contabile - cessione di prodotti elettronici', N'N'),
(N'N6.7', N'Inversione contabile - prestazioni comparto edile e settori connessi', N'N'),
(N'N6.8', N'Inversione contabile - operazioni settore energetico', N'N'),
(N'N6.9', N'Inversione contabile - altri casi', N'N'),
(N'N7', N'IVA assolta in altro stato UE', N'N')
GO

SET IDENTITY_INSERT [Tab_TipologiaSoggetto] ON
INSERT INTO [Tab_TipologiaSoggetto] ([IDTipologia], [Descrizione], [Note]) VALUES
(1, N'Società', N''), (2, N'Ditta Individuale', N''), (13, N'Persona Fisica', N''), (14, N'Condominio/Associazione', N'')
SET IDENTITY_INSERT [Tab_TipologiaSoggetto] OFF
GO

INSERT INTO [TabCategoriaColori] ([CategoriaColore]) VALUES (N'COLORI_GESTIONALE')
GO

INSERT INTO [TabCategoriaProvvigione] ([CodCategProvv], [DescrizioneCategProvv]) VALUES
(N'CP1', N'Provvigione agenti Tipo 1'), (N'CP2', N'Provvigione agenti Tipo 2'), (N'CP3', N'Provvigione agenti Tipo 3')
GO

SET IDENTITY_INSERT [TabModalitaPagamento] ON
INSERT INTO [TabModalitaPagamento] ([IDModPagamento], [descrizione], [TipoPagamento], [AccreditoIn], [Predefinito], [PagamentoImmediato], [IDBanca], [nGiorniAdd], [opzGiorniAdd]) VALUES
(11, N'Contanti', N'Contanti', N'Cassa', 1, N'True', 0, 0, 0), (70, N'Bonifico', N'Bonifico', N'Banca', 0, N'False', 0, 0, 0)
SET IDENTITY_INSERT [TabModalitaPagamento] OFF
GO

INSERT INTO [TabellaCodiciIva] ([CodiceIva], [AliquotaIva], [Descrizione], [predefinita]) VALUES (N'i22', 22, N'Aliquota 22%', 1)
GO

INSERT INTO [TabImpostaScadenzaIVA] ([IDDataScadTrim], [GiornoInizio], [MeseInizio], [GiornoFine], [MeseFine]) VALUES
(1, N'1', N'1', N'31', N'3'), (2, N'1', N'4', N'30', N'6'), (3, N'1', N'7', N'30', N'9'), (4, N'1', N'10', N'31', N'12')
GO

SET IDENTITY_INSERT [Tab_TipoConto] ON
INSERT INTO [Tab_TipoConto] ([IDTipoConto], [CodConto], [CodConto1], [CodConto2], [Descrizione], [SezioneBilancio], [Tipologia], [A], [B], [C], [D], [Visibile], [IDTipoContoOld], [CodContropartita]) VALUES
(390, N'278101', N'278', N'101', N'Cassa', N'Patrimoniale', N'Attività', N'PA', N'', N'', N'', 1, 0, N''),
(456, N'350101', N'350', N'101', N'Utile dell''esercizio', N'Patrimoniale', N'Passività', N'PP', N'', N'', N'', 1, 0, N''),
(457, N'350201', N'350', N'201', N'Perdita dell''esercizio', N'Patrimoniale', N'Passività', N'PP', N'', N'', N'', 1, 0, N''),
(636, N'502103', N'502', N'103', N'Corrispettivi', N'Economico', N'Ricavo', N'EC', N'', N'', N'', 1, 0, N''),
(1479, N'502122', N'502', N'122', N'Merci c\vendite', N'Economico', N'Ricavo', N'EC', N'', N'', N'', 1, 0, N''),
(1480, N'602318', N'602', N'318', N'Merci c\acquisti', N'Economico', N'Costo', N'EC', N'', N'', N'', 1, 0, N''),
(1481, N'240713', N'240', N'713', N'Iva ns\credito', N'Patrimoniale', N'Attività', N'PA', N'', N'', N'', 1, 0, N''),
(1482, N'482704', N'482', N'704', N'Iva ns\debito', N'Patrimoniale', N'Passività', N'PP', N'', N'', N'', 1, 0, N''),
(1483, N'274103', N'274', N'103', N'Banca 1 c\c', N'Patrimoniale', N'Attività', N'PA', N'', N'', N'', 1, 0, N''),
(1486, N'456103', N'456', N'103', N'Debiti v\fornitori', N'Patrimoniale', N'Passività', N'PP', N'', N'', N'', 1, 0, N''),
(1487, N'214100', N'214', N'100', N'Crediti v\clienti', N'Patrimoniale', N'Attività', N'PA', N'', N'', N'', 1, 0, N''),
(1488, N'502100', N'502', N'100', N'Spese Trasporto', N'Economico', N'Costo', N'EC', N'', N'', N'', 1, 0, N''),
(1492, N'502123', N'502', N'123', N'Ricavi Accessori', N'Economico', N'Ricavo', N'EC', N'', N'', N'', 1, 0, N''),
(1493, N'480306', N'480', N'306', N'Erario c\ritenute da versare', N'Patrimoniale', N'Passività', N'PP', N'', N'', N'', 1, 0, N'')
SET IDENTITY_INSERT [Tab_TipoConto] OFF
GO

INSERT INTO [TipoDocumento] ([IDTipoDocumento], [Descrizione], [Cod], [Abilitato]) VALUES
(1, N'Documento di Trasporto', NULL, 1), (2, N'Fattura', NULL, 1), (3, N'Reg. Fatt. da Fornitore', NULL, 1),
(4, N'Ordine di Acquisto al Fornitore', NULL, 1), (5, N'Ordine di Vendita Cliente', NULL, 1), (6, N'Preventivo di Vendita', NULL, 1),
(7, N'Fattura Proforma', NULL, 1), (8, N'Vendita a Banco', NULL, 1), (9, N'Ricevuta Fiscale', NULL, 1),
(10, N'Reg. Fatt. da Fornitore (Carico Magazzino)', NULL, 1), (11, N'Reg. D.D.T. Acquisto da Fornitore', NULL, 1), (12, N'Nota di Accredito', NULL, 1),
(13, N'Reg. Nota di Accredito da Fornitore', NULL, 1), (14, N'Doc. Reso al Fornitore / D.D.T. Emesso', N'R', 1), (15, N'Doc. Carico Non Fiscale', N'R', 1)
GO

INSERT INTO [AZIENDA] ([NomeArchivio]) VALUES (N'BelbeRel')
GO

INSERT INTO [TAB_PARAMETRI] ([IDAzienda], [DBAttivaLogin], [AvvisaQtaInferiore], [IncrementaQtaInRigaDoc], [ProponiLottoScadImmediata], [EcoContributo],
    [CodContoEBanca], [CodContoUBanca], [CodContoECassa], [CodContoUCassa]) VALUES
(1, N'False', 0, 0, 0, 0, N'EBANCA', N'UBANCA', N'ECASSA', N'UCASSA')
GO

INSERT INTO [TabMagazzini] ([Magazzino], [IDAzienda]) VALUES (N'Magazzino Principale', 1)
GO

INSERT INTO [TabListiniDescrizione] ([Descrizione], [abilitato], [AggAutomDaPrzBase], [PrzBaseSelezionato], [IDPrzBaseSelezioto], [IDAzienda], [IDListino], [AssociaAliquota], [IDCodIvaAssociata], [Ricarico], [Sconto]) VALUES
(N'Listino 1', 1, 1, 1, 0, 1, 1, 0, 0, 0, 0),
(N'Listino 2', 1, 1, 1, 0, 1, 2, 0, 0, 0, 0),
(N'Listino 3', 1, 1, 1, 0, 1, 3, 0, 0, 0, 0),
(N'Listino 4', 1, 1, 1, 0, 1, 4, 0, 0, 0, 0),
(N'Listino 5', 1, 1, 1, 0, 1, 5, 0, 0, 0, 0),
(N'Listino 6', 1, 1, 1, 0, 1, 6, 0, 0, 0, 0),
(N'Listino 7', 1, 1, 1, 0, 1, 7, 0, 0, 0, 0),
(N'Listino 8', 1, 1, 1, 0, 1, 8, 0, 0, 0, 0),
(N'Listino 9', 1, 1, 1, 0, 1, 9, 0, 0, 0, 0),
(N'Listino 10', 1, 1, 1, 0, 1, 10, 0, 0, 0, 0)
GO

INSERT INTO [UTENTI] ([Nominativo], [NomeUtente], [Password], [Administrator], [Code]) VALUES (N'Amministratore', N'Amministratore', N'', 1, N'11111111111111111111111111111111111111')
GO
