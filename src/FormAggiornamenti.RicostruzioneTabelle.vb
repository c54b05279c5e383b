Imports System.Data.SqlClient
Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Upgrades the SQL Server schema one command per method, each method opening its own
    ''' connection from GetConnectionString and running a single batch. The table rebuild needs a
    ''' fixed order: RinominaTabellePerAggiornamento moves each live table to a name ending in 2,
    ''' the CreaTab methods then create empty tables under the original names, the CopiaDati methods
    ''' copy the rows across, and EliminazioneTabellePrecedenti drops the copies ending in 2. The
    ''' AddColonna and AggiornaCampi methods can be run again safely, because each checks
    ''' INFORMATION_SCHEMA.COLUMNS before adding or altering a column. Shared state comes from
    ''' ModSQL_TabAZIENDA.DSAziendaCorrente and VariabiliGlobali.intIDAziendaCorrente.
    ''' </summary>
    Sub CreaTabAZIENDA()
        ' Each method builds and opens its own connection, so the methods share no transaction. A
        ' failure partway through the rebuild leaves whatever earlier methods already committed.
        Using SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' The USE switches the batch to BelbeRel before the CREATE runs. IDAzienda has no
        ' IDENTITY, so every insert, including the copy from AZIENDA2, must supply the key.
        ' sp_rename renames only the table and not its constraints, so this key name must not
        ' match the key name still held by the renamed old table.
        strSQL = "USE [BelbeRel] " &
        "CREATE TABLE [AZIENDA](" &
        " [IDAzienda] [int] NOT NULL," &
        " [Denominazione] [nvarchar](255) NULL," &
        " [Telefono1] [nvarchar](50) NULL," &
        " [Telefono2] [nvarchar](50) NULL," &
        " [Fax] [nvarchar](50) NULL," &
        " [Email] [nvarchar](50) NULL," &
        " [SitoWeb] [nvarchar](50) NULL," &
        " [Indirizzo] [nvarchar](200) NULL," &
        " [Città] [nvarchar](50) NULL," &
        " [Provincia] [nvarchar](50) NULL," &
        " [Cap] [nvarchar](50) NULL," &
        " [IndirizzoSO] [nvarchar](200) NULL," &
        " [CittàSO] [nvarchar](50) NULL," &
        " [ProvinciaSO] [nvarchar](50) NULL," &
        " [CapSO] [nvarchar](50) NULL," &
        " [Telefono1SO] [nvarchar](50) NULL," &
        " [Telefono2SO] [nvarchar](50) NULL," &
        " [FaxSO] [nvarchar](50) NULL," &
        " [Indirizzo_Sede2] [nvarchar](200) NULL," &
        " [Città_Sede2] [nvarchar](50) NULL," &
        " [Provincia_Sede2] [nvarchar](50) NULL," &
        " [Cap_Sede2] [nvarchar](50) NULL," &
        " [Telefono_Sede2] [nvarchar](50) NULL," &
        " [Fax_Sede2] [nvarchar](50) NULL," &
        " [BLOBData] [image] NULL," &
        " [PartitaIVA] [nvarchar](50) NULL," &
        " [CodiceFiscale] [nvarchar](50) NULL," &
        " [NumCCIAA] [nvarchar](50) NULL," &
        " [Settore] [nvarchar](50) NULL," &
        " [Amministratore] [nvarchar](200) NULL," &
        " [IDBancaPredef] [int] NULL," &
        " [NomeBanca] [nvarchar](200) NULL," &
        " [CodIBAN] [nvarchar](50) NULL," &
        " [CodCIN] [nvarchar](10) NULL," &
        " [CodABI] [nvarchar](10) NULL," &
        " [CodCAB] [nvarchar](10) NULL," &
        " [NumeroCC] [nvarchar](50) NULL," &
        " [CodBIC] [nvarchar](50) NULL," &
        " [Homebanking] [nvarchar](50) NULL," &
        " [PathFileLogo] [nvarchar](200) NULL," &
        " CONSTRAINT [PK_AZIENDA_] PRIMARY KEY CLUSTERED " &
        " ( [IDAzienda] ASC " &
        ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
        " ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
        ' The DDL is sent through ExecuteReader and the reader it returns is never read. Closing
        ' the connection on the next lines also closes that reader.
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Reads every row of AZIENDA2, so it must run after RinominaTabellePerAggiornamento and
    ''' CreaTabAZIENDA, and before EliminazioneTabellePrecedenti removes the source.
    ''' </summary>
    Sub CopiaDatiDaTabAZIENDA2_In_TabAZIENDA()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' The INSERT and SELECT lists match by position, so a column added to one list must be
        ' added to the other at the same place. Every named column must exist in AZIENDA2,
        ' PathFileLogo included. IDs are copied unchanged, so the target must not already hold any
        ' of them, or the primary key rejects the statement.
        strSQL = " INSERT INTO [BelbeRel].[AZIENDA] " &
               "([IDAzienda],[Denominazione],[Telefono1],[Telefono2],[Fax],[Email],[SitoWeb],[Indirizzo],[Città],[Provincia],[Cap],[IndirizzoSO],[CittàSO]" &
               ",[ProvinciaSO],[CapSO],[Telefono1SO]  ,[Telefono2SO],[FaxSO],[Indirizzo_Sede2],[Città_Sede2],[Provincia_Sede2],[Cap_Sede2],[Telefono_Sede2]" &
               ",[Fax_Sede2],[BLOBData] ,[PartitaIVA],[CodiceFiscale],[NumCCIAA],[Settore],[Amministratore],[IDBancaPredef],[NomeBanca],[CodIBAN]" &
               ",[CodCIN],[CodABI] ,[CodCAB],[NumeroCC],[CodBIC],[Homebanking],[PathFileLogo]) " &
               "SELECT [IDAzienda],[Denominazione],[Telefono1],[Telefono2],[Fax],[Email],[SitoWeb],[Indirizzo],[Città],[Provincia],[Cap],[IndirizzoSO],[CittàSO]" &
               ",[ProvinciaSO],[CapSO],[Telefono1SO] ,[Telefono2SO],[FaxSO],[Indirizzo_Sede2],[Città_Sede2],[Provincia_Sede2],[Cap_Sede2],[Telefono_Sede2]" &
               ",[Fax_Sede2],[BLOBData] ,[PartitaIVA],[CodiceFiscale],[NumCCIAA],[Settore],[Amministratore],[IDBancaPredef],[NomeBanca],[CodIBAN]" &
               ",[CodCIN],[CodABI] ,[CodCAB],[NumeroCC],[CodBIC],[Homebanking],[PathFileLogo] FROM [BelbeRel].[AZIENDA2] "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Creates the empty contacts table that CopiaDatiDaTabANAGRAFICA2_In_TabANAGRAFICA fills.
    ''' AZIENDA must be renamed away first, or CREATE TABLE fails because the name is already in
    ''' use.
    ''' </summary>
    Sub CreaTab_ANAGRAFICA()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' Indirizzo is nvarchar(100), the same width AggiornaCampi_InANAGRAFICA sets on an
        ' existing table, so both upgrade paths give the same column. DataDiNascita and
        ' IDStatoCivile are stored as text. Note is nvarchar(max), which is why TEXTIMAGE_ON is
        ' allowed here.
        strSQL = "USE [BelbeRel] " &
      " CREATE TABLE [ANAGRAFICA](" &
            " [IDAnagrafica] [int] NOT NULL," &
            " [Codice] [nvarchar](50) NULL," &
            " [TipoContatto] [int] NULL," &
            " [IDTipologia] [int] NULL," &
            " [IDAzienda] [int] NULL," &
            " [IDNaturaGiuridica] [int] NULL," &
            " [DescrizioneNominativo] [nvarchar](300) NULL," &
            " [RiferimentoPersona] [nvarchar](300) NULL," &
            " [RagSociale] [nvarchar](255) NULL," &
            " [Cognome] [nvarchar](250) NULL," &
            " [Nome] [nvarchar](250) NULL," &
            " [DataDiNascita] [nvarchar](10) NULL," &
            " [ComuneNascita] [nvarchar](50) NULL," &
            " [IDStatoCivile] [nvarchar](50) NULL," &
            " [Piva] [nvarchar](50) NULL," &
            " [CodiceFiscale] [nvarchar](50) NULL," &
            " [Indirizzo] [nvarchar](100) NULL," &
            " [Cap] [nvarchar](50) NULL," &
            " [Città] [nvarchar](50) NULL," &
            " [Provincia] [nvarchar](50) NULL," &
            " [Telefono] [nvarchar](50) NULL," &
            " [Telefono2] [nvarchar](50) NULL," &
            " [Cellulare] [nvarchar](50) NULL," &
            " [Fax] [nvarchar](50) NULL," &
            " [Email] [nvarchar](50) NULL," &
            " [SitoWeb] [nvarchar](50) NULL," &
            " [Listino] [int] NULL," &
            " [IDCodiceIVA] [int] NULL," &
            " [SelezionataIVA] [bit] NULL," &
            " [DescrizioneIVA] [nvarchar](50) NULL," &
            " [IDBanca] [int] NULL," &
            " [Banca] [nvarchar](50) NULL," &
            " [ABI] [nvarchar](10) NULL," &
            " [CAB] [nvarchar](10) NULL," &
            " [CCNum] [nvarchar](50) NULL," &
            " [CIN] [nvarchar](10) NULL," &
            " [IBAN] [nvarchar](50) NULL," &
            " [IDModPagamento] [int] NULL, " &
            " [Note] [nvarchar](max) NULL," &
            " [IDAgenteAssociato] [int] NULL," &
            " [Provvigione] [real] NULL," &
            " [Affidabilita] [nvarchar](50) NULL," &
            " [CreditoIniziale] [money] NULL, " &
            " [TotaleFatturato] [money] NULL," &
            " [TotalePagato] [money] NULL," &
            " [TotaleDaPagare] [money] NULL," &
            " [Garsavia] [money] NULL," &
            " [Nazione] [nvarchar](50) NULL," &
            " [Sconto] [real] NULL," &
            " [PasswordWeb] [nvarchar](50) NULL," &
            " [Sconto1] [real] NULL," &
            " [Sconto2] [real] NULL," &
            " [Sconto3] [real] NULL," &
            " [IDDestinazionePred] [int] NULL," &
            " [IDSpedizionaAMezzo] [int] NULL," &
            " [IDPorto] [int] NULL, " &
            " [IDVettore] [int] NULL," &
        " CONSTRAINT [PK_ANAGRAFICA_] PRIMARY KEY CLUSTERED" &
            " ( [IDAnagrafica] ASC )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
            " ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Copies every contact row from ANAGRAFICA2 into the freshly created ANAGRAFICA, keeping
    ''' IDAnagrafica values, so links from other tables by that ID still resolve.
    ''' </summary>
    Sub CopiaDatiDaTabANAGRAFICA2_In_TabANAGRAFICA()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' The 57 columns are listed twice in the same order. A contact that is missing in
        ' ANAGRAFICA2 is simply not copied. A column listed here but absent from ANAGRAFICA2 makes
        ' the whole INSERT fail, and no rows are copied.
        strSQL = "USE [BelbeRel] " &
        "INSERT INTO [BelbeRel].[ANAGRAFICA] " &
               "([IDAnagrafica],[Codice],[TipoContatto],[IDTipologia],[IDAzienda],[IDNaturaGiuridica],[DescrizioneNominativo] " &
               ",[RiferimentoPersona],[RagSociale],[Cognome],[Nome],[DataDiNascita],[ComuneNascita],[IDStatoCivile],[Piva] " &
               ",[CodiceFiscale],[Indirizzo],[Cap],[Città],[Provincia],[Telefono],[Telefono2],[Cellulare],[Fax],[Email] " &
               ",[SitoWeb],[Listino],[IDCodiceIVA],[SelezionataIVA],[DescrizioneIVA],[IDBanca],[Banca],[ABI],[CAB],[CCNum] " &
               ",[CIN],[IBAN],[IDModPagamento],[Note],[IDAgenteAssociato],[Provvigione],[Affidabilita],[CreditoIniziale] " &
               ",[TotaleFatturato],[TotalePagato],[TotaleDaPagare],[Garsavia],[Nazione],[Sconto],[PasswordWeb],[Sconto1] " &
               ",[Sconto2],[Sconto3],[IDDestinazionePred],[IDSpedizionaAMezzo],[IDPorto],[IDVettore]) " &
               "SELECT [IDAnagrafica],[Codice],[TipoContatto],[IDTipologia],[IDAzienda],[IDNaturaGiuridica],[DescrizioneNominativo] " &
               ",[RiferimentoPersona],[RagSociale],[Cognome],[Nome],[DataDiNascita],[ComuneNascita],[IDStatoCivile],[Piva] " &
               ",[CodiceFiscale],[Indirizzo],[Cap],[Città],[Provincia],[Telefono],[Telefono2],[Cellulare],[Fax],[Email] " &
               ",[SitoWeb],[Listino],[IDCodiceIVA],[SelezionataIVA],[DescrizioneIVA],[IDBanca],[Banca],[ABI],[CAB],[CCNum] " &
               ",[CIN],[IBAN],[IDModPagamento],[Note],[IDAgenteAssociato],[Provvigione],[Affidabilita],[CreditoIniziale] " &
               ",[TotaleFatturato],[TotalePagato],[TotaleDaPagare],[Garsavia],[Nazione],[Sconto],[PasswordWeb],[Sconto1] " &
               ",[Sconto2],[Sconto3],[IDDestinazionePred],[IDSpedizionaAMezzo],[IDPorto],[IDVettore] FROM [BelbeRel].[ANAGRAFICA2] "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Creates the transport-sheet table, keyed on IDSkTrasporto with no IDENTITY. It holds
    ''' carrier, client, loader, owner, loading and unloading details per IDDocumento.
    ''' </summary>
    Sub CreaTab_Tab_SkTrasporto()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' The statement has no TEXTIMAGE_ON clause. SQL Server rejects that clause on a table
        ' without text, image or max-length columns, and every column here has a fixed length.
        strSQL = "USE [BelbeRel] " &
        "CREATE TABLE Tab_SkTrasporto (  [IDSkTrasporto] [int] NOT NULL, " &
      " [IDDocumento] [int] NULL, " &
      " [StampaSk] [bit] NULL, " &
      " [RagSocVettore] [nvarchar](300) NULL, " &
      " [IndirizzoVettore] [nvarchar](300) NULL, " &
      " [ComuneVettore] [nvarchar](300) NULL, " &
      " [CapVettore] [nvarchar](10) NULL, " &
      " [PrVettore] [nvarchar](10) NULL, " &
      " [PivaVettore] [nvarchar](30) NULL, " &
      " [TelVettore] [nvarchar](30) NULL, " &
      " [RagSocCommittente] [nvarchar](300) NULL, " &
      " [IndirizzoCommittente] [nvarchar](300) NULL, " &
      " [ComuneCommittente] [nvarchar](300) NULL, " &
      " [CapCommittente] [nvarchar](10) NULL, " &
      " [PrCommittente] [nvarchar](10) NULL, " &
      " [PivaCommittente] [nvarchar](30) NULL, " &
      " [TelCommittente] [nvarchar](30) NULL, " &
      " [RagSocCaricatore] [nvarchar](300) NULL, " &
      " [IndirizzoCaricatore] [nvarchar](300) NULL, " &
      " [ComuneCaricatore] [nvarchar](300) NULL, " &
      " [CapCaricatore] [nvarchar](10) NULL, " &
      " [PrCaricatore] [nvarchar](10) NULL, " &
      " [PivaCaricatore] [nvarchar](30) NULL, " &
      " [TelCaricatore] [nvarchar](30) NULL, " &
      " [RagSocProprietario] [nvarchar](300) NULL, " &
      " [IndirizzoProprietario] [nvarchar](300) NULL, " &
      " [ComuneProprietario] [nvarchar](300) NULL, " &
      " [CapProprietario] [nvarchar](10) NULL, " &
      " [PrProprietario] [nvarchar](10) NULL, " &
      " [PivaProprietario] [nvarchar](30) NULL, " &
      " [TelProprietario] [nvarchar](30) NULL, " &
      " [NominativoCompilatore] [nvarchar](300) NULL, " &
      " [IndirizzoLuogocarico] [nvarchar](300) NULL, " &
      " [ComuneLuogoCarico] [nvarchar](300) NULL, " &
      " [CapLuogoCarico] [nvarchar](10) NULL, " &
      " [PrLuogocarico] [nvarchar](10) NULL, " &
      " [IndirizzoLuogoScarico] [nvarchar](300) NULL, " &
      " [ComuneLuogoScarico] [nvarchar](300) NULL, " &
      " [CapLuogoScarico] [nvarchar](10) NULL, " &
      " [PrLuogoScarico] [nvarchar](10) NULL, " &
      "  CONSTRAINT [PK_Tab_SkTrasporto_] PRIMARY KEY CLUSTERED  " &
      " ( 	[IDSkTrasporto] ASC  " &
      " )WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]  " &
      ") ON [PRIMARY] "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Copies the transport sheets from Tab_SkTrasporto2. It must follow CreaTab_Tab_SkTrasporto
    ''' and precede the drop in EliminazioneTabellePrecedenti.
    ''' </summary>
    Sub CopiaDatiDaTab_SkTrasporto2_In_Tab_SkTrasporto()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' The target and source lists must stay aligned one-to-one. Values longer than the new
        ' widths, such as a CapVettore above 10 characters, make the INSERT fail rather than being
        ' truncated silently.
        strSQL = "USE [BelbeRel] " &
        "INSERT INTO [BelbeRel].[Tab_SkTrasporto] ([IDSkTrasporto],[IDDocumento],[StampaSk],[RagSocVettore],[IndirizzoVettore],[ComuneVettore],[CapVettore],[PrVettore],[PivaVettore] " &
               ",[TelVettore],[RagSocCommittente] ,[IndirizzoCommittente]  ,[ComuneCommittente] ,[CapCommittente],[PrCommittente],[PivaCommittente],[TelCommittente],[RagSocCaricatore],[IndirizzoCaricatore] " &
               ",[ComuneCaricatore] ,[CapCaricatore],[PrCaricatore],[PivaCaricatore],[TelCaricatore],[RagSocProprietario],[IndirizzoProprietario],[ComuneProprietario],[CapProprietario]  " &
               ",[PrProprietario],[PivaProprietario],[TelProprietario],[NominativoCompilatore],[IndirizzoLuogocarico],[ComuneLuogoCarico],[CapLuogoCarico],[PrLuogocarico] " &
               ",[IndirizzoLuogoScarico],[ComuneLuogoScarico],[CapLuogoScarico],[PrLuogoScarico])  " &
              "SELECT [IDSkTrasporto], [IDDocumento],[StampaSk],[RagSocVettore],[IndirizzoVettore],[ComuneVettore],[CapVettore],[PrVettore],[PivaVettore] " &
               ",[TelVettore],[RagSocCommittente] ,[IndirizzoCommittente] ,[ComuneCommittente] ,[CapCommittente],[PrCommittente],[PivaCommittente],[TelCommittente],[RagSocCaricatore],[IndirizzoCaricatore] " &
               ",[ComuneCaricatore] ,[CapCaricatore],[PrCaricatore],[PivaCaricatore],[TelCaricatore],[RagSocProprietario],[IndirizzoProprietario],[ComuneProprietario],[CapProprietario] " &
               ",[PrProprietario],[PivaProprietario],[TelProprietario],[NominativoCompilatore],[IndirizzoLuogocarico],[ComuneLuogoCarico],[CapLuogoCarico],[PrLuogocarico]  " &
               ",[IndirizzoLuogoScarico],[ComuneLuogoScarico],[CapLuogoScarico],[PrLuogoScarico]  " &
                "FROM [BelbeRel].[Tab_SkTrasporto2] "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Creates the empty articles table. The new table already includes AliquotaIva as decimal(18,
    ''' 2), matching what AddColonnaAliquotaIvaInARTICOLI adds to an existing ARTICOLI.
    ''' </summary>
    Sub CreaTab_ARTICOLI()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' Foto is an image column and NoteArticolo is nvarchar(max), so TEXTIMAGE_ON [PRIMARY] is
        ' valid here. Descrizione is nvarchar(500), the width AggiornaCampi_InARTICOLI_CLIENTE
        ' also gives ARTICOLI_CLIENTE.Descrizione.
        strSQL = "USE [BelbeRel] " &
        "CREATE TABLE [ARTICOLI](" &
            " [IDArticolo] [int] NOT NULL," &
            " [IDAzienda] [int] NULL," &
            " [CodiceArticolo] [nvarchar](50) NULL," &
            " [CodiceArtSostituito] [nvarchar](50) NULL," &
            " [CodiceFornitore] [nvarchar](50) NULL," &
            " [IDcategorie] [int] NULL," &
            " [Descrizione] [nvarchar](500) NULL," &
            " [UM] [nvarchar](50) NULL," &
            " [IDCodiceIva] [int] NULL," &
            " [IDAnagraficaFornitore] [int] NULL," &
            " [PrezzoFornitore] [money] NULL," &
            " [EcoContributo] [money] NULL," &
            " [CostoMedio] [money] NULL," &
            " [Barcode] [nvarchar](50) NULL," &
            " [NoteArticolo] [nvarchar](max) NULL," &
            " [QtàMinima] [real] NULL," &
            " [QtàDisponibile] [real] NULL," &
            " [Assemblato] [bit] NULL," &
            " [Foto] [image] NULL," &
            " [selezionato] [bit] NULL," &
            " [ProdottoSfuso] [bit] NULL," &
            " [Finitura] [nvarchar](50) NULL," &
            " [CodFinitura] [nvarchar](50) NULL," &
            " [Misure] [nvarchar](50) NULL," &
            " [Provvigione] [real] NULL," &
            " [Sc1Art] [real] NULL," &
            " [Sc2Art] [real] NULL," &
            " [Sc3Art] [real] NULL," &
            " [IDContoAcquisti] [int] NULL," &
            " [IDContoVendita] [int] NULL," &
            " [CampoLibero1] [nvarchar](200) NULL," &
            " [CampoLibero2] [nvarchar](200) NULL," &
            " [PrezzoFornitoreIvato] [money] NULL," &
           " [IDTipologiaArticolo] [int] NULL," &
            " [UltimoFornitore] [nvarchar](300) NULL," &
            " [AliquotaIva] [decimal](18, 2) NULL," &
     " CONSTRAINT [PK_ARTICOLI_] PRIMARY KEY CLUSTERED " &
    " ( [IDArticolo] ASC " &
    ")WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]" &
    " ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Copies all articles from ARTICOLI2 in a single INSERT...SELECT, keeping IDArticolo and the
    ''' Foto image data unchanged.
    ''' </summary>
    Sub CopiaDatiDaTabARTICOLI2_In_TabARTICOLI()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' AliquotaIva is read from ARTICOLI2, so the old table must already carry that column, for
        ' example through AddColonnaAliquotaIvaInARTICOLI run before the rename. If it is missing,
        ' the copy fails.
        strSQL = "USE [BelbeRel] " &
            "INSERT INTO [BelbeRel].[ARTICOLI] " &
            "([IDArticolo],[IDAzienda],[CodiceArticolo],[CodiceArtSostituito],[CodiceFornitore],[IDcategorie],[Descrizione],[UM],[IDCodiceIva],[IDAnagraficaFornitore],[PrezzoFornitore],[EcoContributo] " &
            ",[CostoMedio],[Barcode],[NoteArticolo],[QtàMinima],[QtàDisponibile],[Assemblato],[Foto],[selezionato],[ProdottoSfuso],[Finitura],[CodFinitura],[Misure],[Provvigione],[Sc1Art] " &
            ",[Sc2Art],[Sc3Art],[IDContoAcquisti],[IDContoVendita],[CampoLibero1],[CampoLibero2],[PrezzoFornitoreIvato],[IDTipologiaArticolo],[UltimoFornitore],[AliquotaIva]) " &
             "SELECT [IDArticolo],[IDAzienda],[CodiceArticolo],[CodiceArtSostituito],[CodiceFornitore],[IDcategorie],[Descrizione],[UM],[IDCodiceIva],[IDAnagraficaFornitore],[PrezzoFornitore] " &
             ",[EcoContributo],[CostoMedio],[Barcode],[NoteArticolo],[QtàMinima],[QtàDisponibile],[Assemblato],[Foto],[selezionato],[ProdottoSfuso],[Finitura],[CodFinitura],[Misure],[Provvigione] " &
             ",[Sc1Art],[Sc2Art],[Sc3Art],[IDContoAcquisti],[IDContoVendita],[CampoLibero1],[CampoLibero2],[PrezzoFornitoreIvato],[IDTipologiaArticolo],[UltimoFornitore],[AliquotaIva] " &
             "FROM [BelbeRel].[ARTICOLI2] "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Drops the copies ending in 2 once their rows have been copied. Running it before the
    ''' CopiaDati methods loses that data, because nothing else holds it.
    ''' </summary>
    Sub EliminazioneTabellePrecedenti()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' Each DROP is guarded by its own existence check, so tables that were never renamed are
        ' skipped. For example, with only AZIENDA2 present, just that one DROP runs. The list also
        ' covers TabDocumenti2.
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA2') " &
            "DROP TABLE AZIENDA2;" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI2') " &
            "DROP TABLE ARTICOLI2;" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA2') " &
            "DROP TABLE ANAGRAFICA2;" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Tab_SkTrasporto2') " &
            "DROP TABLE Tab_SkTrasporto2;" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti2') " &
            "DROP TABLE TabDocumenti2;"
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub
    ''' <summary>
    ''' Must run first in the rebuild. It frees the original names for the CreaTab methods and
    ''' leaves the old data under the names the CopiaDati methods read from.
    ''' </summary>
    Sub RinominaTabellePerAggiornamento()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' A table is renamed only if it exists. If a name ending in 2 is still present from an
        ' earlier run that never reached EliminazioneTabellePrecedenti, sp_rename reports an error
        ' for that table. The batch also renames TabDocumenti.
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA') " &
            "EXEC sp_rename 'AZIENDA', 'AZIENDA2';" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI') " &
            "EXEC sp_rename 'ARTICOLI', 'ARTICOLI2';" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA') " &
            "EXEC sp_rename 'ANAGRAFICA', 'ANAGRAFICA2';" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Tab_SkTrasporto') " &
            "EXEC sp_rename 'Tab_SkTrasporto', 'Tab_SkTrasporto2';" &
        "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabDocumenti') " &
            "EXEC sp_rename 'TabDocumenti', 'TabDocumenti2';"
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub

    ''' <summary>
    ''' Adds Esportato only when the column is missing, so repeat calls do nothing. The new bit
    ''' column is nullable and gets no default, so existing ledger rows hold NULL rather than 0
    ''' until something writes them.
    ''' </summary>
    Sub AddColonnaEsportatoInTabPrimaNotaContabile()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabPrimaNotaContabile' AND COLUMN_NAME = 'Esportato') " &
            "ALTER TABLE TabPrimaNotaContabile " &
            "ADD Esportato bit "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub
    ''' <summary>
    ''' Adds a nullable AliquotaIva decimal(18, 2) to TabListiniPrezzi when it is absent.
    ''' CopiaValoreAliquotaInTabListiniPrezzi needs this column in place before it runs.
    ''' </summary>
    Sub AddColonnaAliquotaIvaInTabListiniPrezzi()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabListiniPrezzi' AND COLUMN_NAME = 'AliquotaIva') " &
            "ALTER TABLE TabListiniPrezzi " &
            "ADD AliquotaIva [decimal](18, 2) NULL "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub
    ''' <summary>
    ''' Fills TabListiniPrezzi.AliquotaIva from the VAT-code table for every row of every company.
    ''' This method has no company filter.
    ''' </summary>
    Sub CopiaValoreAliquotaInTabListiniPrezzi()
        Dim strSQL As String
        Dim cn As New SqlConnection(GetConnectionString)
        cn.Open()
        ' The correlated subquery picks the rate for each row's IDCodiceIva. For example, a row
        ' with IDCodiceIva = 3 gets the AliquotaIva stored for code 3. A row whose code is NULL or
        ' not found gets NULL. If one code matched several rows in TabellaCodiciIva, the subquery
        ' would return more than one value and the UPDATE would fail.
        strSQL = "UPDATE TabListiniPrezzi " &
            "SET [AliquotaIva] = (SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = TabListiniPrezzi.IDCodiceIva)"
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, cn)
        SQLcm.ExecuteNonQuery()
        cn.Close()
    End Sub
    ''' <summary>
    ''' Adds AliquotaIva decimal(18, 2) to an ARTICOLI table that lacks it, giving the same column
    ''' that CreaTab_ARTICOLI declares.
    ''' </summary>
    Sub AddColonnaAliquotaIvaInARTICOLI()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI' AND COLUMN_NAME = 'AliquotaIva') " &
            "ALTER TABLE ARTICOLI " &
            "ADD AliquotaIva [decimal](18, 2) NULL "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub
    ''' <summary>
    ''' Fills ARTICOLI.AliquotaIva from TabellaCodiciIva, but only for the company that is currently
    ''' selected.
    ''' </summary>
    Sub CopiaValoreAliquotaInARTICOLI()
        Dim strSQL As String
        Dim cn As New SqlConnection(GetConnectionString)
        cn.Open()
        ' Unlike the price-list update, this one is limited by IDAzienda. Articles of other
        ' companies keep their AliquotaIva, which is NULL right after the column is added, until
        ' this runs with that company selected.
        strSQL = "UPDATE ARTICOLI " &
                "SET [AliquotaIva] = (SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = ARTICOLI.IDCodiceIva) " &
                "WHERE IDAzienda = @IDAzienda"
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, cn)
        ' The parameter value is the global current-company ID at call time, so the caller must
        ' have set intIDAziendaCorrente first.
        SQLcm.Parameters.AddWithValue("@IDAzienda", VariabiliGlobali.intIDAziendaCorrente)
        SQLcm.ExecuteNonQuery()
        cn.Close()
    End Sub
    ''' <summary>
    ''' Changes TAB_PARAMETRI.AliquotaPredef to nvarchar(10) when the column exists. An existing
    ''' value that does not fit in 10 characters makes the ALTER fail.
    ''' </summary>
    Sub AggiornaCampi_InTABPARAMETRI()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TAB_PARAMETRI' AND COLUMN_NAME = 'AliquotaPredef') " &
            "ALTER TABLE TAB_PARAMETRI ALTER COLUMN AliquotaPredef nvarchar(10) "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub
    ''' <summary>
    ''' Sets ANAGRAFICA.Indirizzo to nvarchar(100), the width used by CreaTab_ANAGRAFICA. It does
    ''' nothing when the table or column is absent.
    ''' </summary>
    Sub AggiornaCampi_InANAGRAFICA()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ANAGRAFICA' AND COLUMN_NAME = 'Indirizzo') " &
            "ALTER TABLE ANAGRAFICA ALTER COLUMN Indirizzo nvarchar(100) "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub
    ''' <summary>
    ''' Sets ARTICOLI_CLIENTE.Descrizione to nvarchar(500), the same width as ARTICOLI.Descrizione.
    ''' </summary>
    Sub AggiornaCampi_InARTICOLI_CLIENTE()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ARTICOLI_CLIENTE' AND COLUMN_NAME = 'Descrizione') " &
            "ALTER TABLE ARTICOLI_CLIENTE ALTER COLUMN Descrizione nvarchar(500) "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()
    End Sub
    ''' <summary>
    ''' Adds PathFileLogo to AZIENDA when it is missing, then replaces NULL paths. Rows that existed
    ''' before the column was added start out NULL.
    ''' </summary>
    Sub AddColonnaPathFileLogoInAZIENDA()
        Dim SQLcn As New SqlConnection(GetConnectionString)
        SQLcn.Open()
        Dim strSQL As String
        ' The column is nvarchar(200), the width CreaTabAZIENDA declares, so both upgrade paths
        ' give the same table.
        strSQL = "IF NOT EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'PathFileLogo') " &
            "ALTER TABLE AZIENDA " &
            "ADD PathFileLogo nvarchar(200) "
        Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
        SQLcm.ExecuteReader()
        SQLcn.Close()

        ' Runs after the connection above is closed. The follow-up check reads the in-memory
        ' DataSet, not the table just altered.
        VerificaValoreNulloInPathFileLogo()
    End Sub
    ''' <summary>
    ''' Finds NULL logo paths by scanning ModSQL_TabAZIENDA.DSAziendaCorrente, whose first table
    ''' must contain a PathFileLogo column, or Item throws an exception.
    ''' </summary>
    Sub VerificaValoreNulloInPathFileLogo()
        ' Walks every row loaded in the DataSet. With zero rows the loop body never runs and no
        ' UPDATE is sent.
        For i = 0 To ModSQL_TabAZIENDA.DSAziendaCorrente.Tables(0).Rows.Count - 1
            ' A NULL read from the database arrives in the DataSet as DBNull.Value, which is why
            ' the code compares against that rather than Nothing.
            If ModSQL_TabAZIENDA.DSAziendaCorrente.Tables(0).Rows(i).Item("PathFileLogo") Is DBNull.Value Then
                Dim SQLcn As New SqlConnection(GetConnectionString)
                SQLcn.Open()
                Dim strSQL As String
                ' The UPDATE blanks PathFileLogo only where it is NULL, for every company. For
                ' example, two NULL rows send the same UPDATE twice, and the second changes nothing.
                ' The DataSet itself is not reloaded, so its values stay DBNull.
                strSQL = "IF EXISTS (SELECT * FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'AZIENDA' AND COLUMN_NAME = 'PathFileLogo')" &
                "UPDATE AZIENDA SET [PathFileLogo] = '' WHERE [PathFileLogo] IS NULL "
                Dim SQLcm As New SqlClient.SqlCommand(strSQL, SQLcn)
                SQLcm.ExecuteReader()
                SQLcn.Close()
            End If
        Next
    End Sub


End Class
