''' <summary>
''' Values and helpers that the whole program shares: the database object cl, the USB backup
''' object clUSB, the current company and user, the id a selection dialog hands back to its caller
''' (intElementoSel), the licence flags set by the main panel, and the focus colours of the input
''' boxes. Forms that declare a member of the same name use their own copy.
''' </summary>
Module VariabiliGlobali

    Public cl As New SqlServerDatabase
    Public clUSB As New CL_USB_BACKUP

    ' Id chosen in a selection dialog, read by the caller after the dialog closes; 0 = no choice.
    Public intElementoSel As Integer
    Public intIDAziendaCorrente As Integer
    Public intIDUtenteConnesso As Integer
    Public intIDUtente As Integer
    Public intIDCliente As Integer

    ' Period chosen in the filter pickers of lists and reports.
    Public DataInizio As Date
    Public DataFine As Date
    ' Filter of the reminder list last shown by Memo (all, today, or the period above).
    Public stampaMemo_Tutti As Boolean
    Public stampaMemo_Oggi As Boolean
    Public stampaMemo_Date As Boolean

    ' Ids of the rows selected in a list, handed to the form that works on them.
    Public CollectionArtInDoc As New Collection

    ' Set by the main panel from the activated licence: the demo limit stays on until a full
    ' version code turns it off.
    Public verDemoLimitIns As Boolean = True
    ' Rows a demo version may insert per table (the limit the demo checks count against).
    Public Const numMaxInsVersDemo As Integer = 50
    Public ModuloTaglieEColori As Integer
    Public ModuloFatturaElettronica As Integer
    Public _ServAttivoPrestaShop As Integer

    ' 1 while the archive chooser is open at start, 2 when the user asked there to quit.
    Public chiudiProgramma As Integer

    ' Set by the login windows.
    Public LoginOK As Boolean
    Public strUtenteCorrente As String
    Public amministratore As Boolean

    Public _nomeDBCorrente As String
    Public _nomeDBPrincipale As String

    ' Documents chosen in the archive for the export.
    Public CollectionDocDaEsportare As New Collection
    ' Path and name of the last PDF written, added to the e-mail attachments.
    Public Percorso_Nome_PDF As String
    ' 1 when the user chose to install the available updates.
    Public SceltaInstAggiornamenti As Integer
    ' Tag of the button chosen in the touch-screen key dialog.
    Public _VBancoTastoScelta As String

    ' Note being edited, shared by the note list (Memo) and the note window (NuovaNota).
    Public intIDMemo As Integer
    Public strMemo As String
    Public DataMemo As Date
    Public opzNotaEseguita As Boolean
    Public NuovaMemo As Boolean
    Public ModificaMemo As Boolean

    ' Fiscal code computed by frmCodFiscale for the form that opened it; Nothing = none.
    Public Risposta As String

    ' Article types as stored in IDTipologiaArt (see RIcavaIDTipologiaArt).
    Public Enum TipoArticolo
        ArticoloConMagazzino = 0
        ArticoloAssemblato = 1
        ArticoloConLotti = 2
        ArticoloSerialeLotti = 3
        ArticoloTaglieColori = 4
        ArticoloSenzaMagazzino = 5
    End Enum

    ' The same IDTipologiaArt values as the stock queries filter them: by lot and expiry (2), by
    ' serial number (3), by size and colour (4).
    Public Enum TIPOLOGIA_ARTICOLO
        Lotto = 2
        SerialeProprietario = 3
        Licenza = 4
    End Enum

    ' Contact types as stored in ANAGRAFICA.TipoContatto and passed as intIDTipoContatto
    ' (1 clients, 2 suppliers, 3 agents, 4 carriers; 0 = clients and suppliers together).
    Public Const TipoContatto_Cliente As Integer = 1
    Public Const TipoContatto_Fornitore As Integer = 2
    Public Const TipoContatto_Agente As Integer = 3
    Public Const TipoContatto_Vettore As Integer = 4

    Public Enum TipoContatto
        Tutti = 0
        Clienti = 1
    End Enum

    Public Enum Tipo_Contatto
        Cliente = 1
        Fornitore = 2
    End Enum

    ' The contact type passed to the list of names: 0 = every type.
    Public Enum TipoModuloListino
        Tutti = 0
    End Enum

    ' Privilege positions in UTENTI.Code, as verificaPrivilegi reads them (1 = customer records).
    Public Enum MODULI
        Anagrafiche = 1
    End Enum

    Private _iconaProgramma As Icon

    Public Function DataNow() As Date
        Return Now
    End Function

    ''' <summary>The program's own icon, given to each form as it loads.</summary>
    Public Function IconaProgramma() As Icon
        If _iconaProgramma Is Nothing Then _iconaProgramma = Icon.ExtractAssociatedIcon(Application.ExecutablePath)
        Return _iconaProgramma
    End Function

    ''' <summary>Highlights the input box that has the focus.</summary>
    Public Sub YellowColor(ByVal ctrl As Control)
        ctrl.BackColor = Color.Yellow
    End Sub

    ''' <summary>Gives the input box back its white background when it loses the focus.</summary>
    Public Sub WhiteColor(ByVal ctrl As Control)
        ctrl.BackColor = Color.White
    End Sub

    Public Function ConnessioneInternet() As Boolean
        Return StatoConnessione.ConnessioneInternet()
    End Function

    Public Function _DataTable(commandText As String, conn As String) As DataTable
        Return cl._DataTable(commandText, conn)
    End Function

    Public Sub ChiudiApplicazione()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Adds to ARTICOLI the e-commerce (PrestaShop) columns that the article card reads, where they
    ''' are missing (types as in script/ScriptArchivioBaseAzienda.sql).
    ''' </summary>
    Public Sub UpdateCampiPrestashop()
        Dim campi(,) As String = {{"DescrizioneLunga", "nvarchar(max) NULL"}, {"DescrizioneBreve", "nvarchar(max) NULL"},
            {"NomeProdotto", "nvarchar(max) NULL"}, {"id_attribute_group_color", "int NULL"}, {"id_attribute_group_size", "int NULL"},
            {"nomeGroupAttribColor", "nvarchar(200) NULL"}, {"nomeGroupAttribSize", "nvarchar(200) NULL"}, {"IDCategoriaColore", "int NULL"},
            {"PsECommerce", "bit NULL"}, {"PSCodRifPadreCombin", "nvarchar(max) NULL"}, {"IDCategoriaECommerce", "int NULL"},
            {"CategoriaEcommerce", "nvarchar(max) NULL"}}
        For i As Integer = 0 To campi.GetUpperBound(0)
            If verificaEsistColonnaInDB("ARTICOLI", campi(i, 0)) = 0 Then
                CreaColonnaInDB("ARTICOLI", campi(i, 0), campi(i, 1))
            End If
        Next
    End Sub

End Module
