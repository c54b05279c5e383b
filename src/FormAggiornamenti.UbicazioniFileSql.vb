Imports System.Data.SqlClient

Partial Public Class FormAggiornamenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widens AZIENDA.PathFileLogo (nvarchar(200) when created) so longer logo paths fit.
    ''' </summary>
    Public Sub AumentaDimensioneColonnePathFileLogoInAzienda()
        AumentaDimETipoColonna("AZIENDA", "PathFileLogo", "nvarchar(500)")
    End Sub

    ''' <summary>
    ''' Adds ARTICOLI.NomeFileImmagine, the article's image file name, when it is missing.
    ''' </summary>
    Public Sub AddcolNomeFileImmagine_InArticoli()
        If verificaEsistColonnaInDB("ARTICOLI", "NomeFileImmagine") = 0 Then
            CreaColonnaInDB("ARTICOLI", "NomeFileImmagine", "nvarchar(max) NULL")
        End If
    End Sub

    ''' <summary>
    ''' Widens the name columns of ANAGRAFICA to the sizes of the base archive script.
    ''' </summary>
    Public Sub AumentaDimensioneColonneInAnagrafica()
        AumentaDimETipoColonna("ANAGRAFICA", "RagSociale", "nvarchar(255)")
        AumentaDimETipoColonna("ANAGRAFICA", "Cognome", "nvarchar(250)")
        AumentaDimETipoColonna("ANAGRAFICA", "Nome", "nvarchar(250)")
        AumentaDimETipoColonna("ANAGRAFICA", "RiferimentoPersona", "nvarchar(300)")
    End Sub

    ''' <summary>
    ''' Creates TabPosizioneArticolo, the positions of a warehouse, when it is missing.
    ''' </summary>
    Public Sub Crea_TabPosizioneArticolo()
        If verificaEsistTabellaInDB("TabPosizioneArticolo") = 0 Then
            cl._sql_comando("CREATE TABLE TabPosizioneArticolo ( [DescrizionePosizione] nvarchar(255) NULL, " &
                            "[IDPosizione] int IDENTITY(1,1) NOT NULL, [IDMagazzino] int NULL )", "")
        End If
    End Sub

    ''' <summary>
    ''' Adds TabUbicazioneVoci.IDMagazzino, the warehouse a location belongs to, when it is missing.
    ''' </summary>
    Public Sub Addcol_IDMagazzino_InTabUbicazioneVoci()
        If verificaEsistColonnaInDB("TabUbicazioneVoci", "IDMagazzino") = 0 Then
            CreaColonnaInDB("TabUbicazioneVoci", "IDMagazzino", "int NULL")
        End If
    End Sub

    ''' <summary>
    ''' Drops from TabUbicazioneArticolo every column the program no longer reads or writes: it
    ''' keeps ID, IDMagazzino, IDArticolo, IDUbicazione, IDPosizione and IDUbicazioneArticolo, the
    ''' column RinominaColonnain_TabUbicazioneArticolo renames to ID.
    ''' </summary>
    Public Sub EliminaColonnaIN_TabUbicazioneArticolo()
        Dim ds As DataSet = cl._DataSet("SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TabUbicazioneArticolo' " &
                                        "AND COLUMN_NAME NOT IN ('ID', 'IDMagazzino', 'IDArticolo', 'IDUbicazione', 'IDPosizione', 'IDUbicazioneArticolo')", "Information_SCHEMA.columns")
        For Each r As DataRow In ds.Tables(0).Rows
            EliminaColonnaInDB("TabUbicazioneArticolo", r("COLUMN_NAME").ToString)
        Next
    End Sub

    ''' <summary>
    ''' Renames TabUbicazioneArticolo.IDUbicazioneArticolo to ID, the name the location dialog
    ''' reads, when the table still has the old name.
    ''' </summary>
    Public Sub RinominaColonnain_TabUbicazioneArticolo()
        If verificaEsistColonnaInDB("TabUbicazioneArticolo", "ID") = 0 AndAlso verificaEsistColonnaInDB("TabUbicazioneArticolo", "IDUbicazioneArticolo") <> 0 Then
            RenameColumn("TabUbicazioneArticolo", "IDUbicazioneArticolo", "ID")
        End If
    End Sub

    ''' <summary>
    ''' Turns TabRegFatturaPagamenti_Dettaglio.Importo into a decimal column, the type the typed
    ''' DataSet and the register forms use for it.
    ''' </summary>
    Public Sub AggiornaImporto_INTabRegFatturaPagamenti_Dettaglio()
        AumentaDimETipoColonna("TabRegFatturaPagamenti_Dettaglio", "Importo", "decimal(18, 6)")
    End Sub

    ''' <summary>
    ''' Drops TAB_PARAMETRI.IntestStampaPreventivoVendita once its text has been moved to the
    ''' configuration file.
    ''' </summary>
    Public Sub EliminaColonna_IntestStampaPreventivoVendita_InTabParametri()
        EliminaColonnaInDB("TAB_PARAMETRI", "IntestStampaPreventivoVendita")
    End Sub

    ''' <summary>
    ''' Converts every real column of the archive's tables to decimal(18, 6), so amounts and
    ''' percentages are stored exactly.
    ''' </summary>
    Public Sub AggiornaCampiRealInDecimal()
        Dim ds As DataSet = cl._DataSet("SELECT c.TABLE_NAME, c.COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS c INNER JOIN INFORMATION_SCHEMA.TABLES t " &
                                        "ON c.TABLE_NAME = t.TABLE_NAME AND c.TABLE_SCHEMA = t.TABLE_SCHEMA WHERE t.TABLE_TYPE = 'BASE TABLE' AND c.DATA_TYPE = 'real'", "Information_SCHEMA.columns")
        For Each r As DataRow In ds.Tables(0).Rows
            AumentaDimETipoColonna("[" & r("TABLE_NAME").ToString & "]", "[" & r("COLUMN_NAME").ToString & "]", "decimal(18, 6)")
        Next
    End Sub

    ''' <summary>
    ''' Gives the colour-per-size rows that have no colour category the category of their colour.
    ''' </summary>
    Public Sub AggiornaAssociazColoreMancantePerTaglia()
        cl._sql_comando("UPDATE TabColoriAbilitatiXTaglie SET IDCategoriaColore = (SELECT IDCategColore FROM TabColori " &
                        "WHERE TabColori.IDColore = TabColoriAbilitatiXTaglie.IDColore) WHERE IDCategoriaColore IS NULL", "")
    End Sub

    ''' <summary>
    ''' Inserts the default email template into the new TabModelliEmail.
    ''' </summary>
    Public Sub InsertModelli()
        Dim _Dictionary As New Dictionary(Of String, Object)
        _Dictionary.Add("@ModelloEmail", "Invio documento")
        _Dictionary.Add("@Oggetto", "Invio documento")
        _Dictionary.Add("@TestoEmail", "Gentile cliente," & vbCrLf & "in allegato il documento richiesto." & vbCrLf & vbCrLf & "Cordiali saluti")
        _Dictionary.Add("@PathPredefinitoAllegato", "")
        cl._ExecuteNonQueryParam("INSERT INTO TabModelliEmail ([ModelloEmail], [Oggetto], [TestoEmail], [PathPredefinitoAllegato]) " &
                                 "VALUES (@ModelloEmail, @Oggetto, @TestoEmail, @PathPredefinitoAllegato)", _Dictionary, "")
    End Sub

    ''' <summary>
    ''' Runs the script file script\NomeScript.sql beside the executable on the current archive, for
    ''' the tables whose rows are shipped as a script (CodAT, GComuni).
    ''' </summary>
    Public Sub EsecuzioneProceduresuFIleSql(ByVal NomeScript As String)
        Try
            Dim cnnSQr As New SqlConnection(DB_connessione.GetConnectionString)
            Dim info2 As IO.FileInfo = New IO.FileInfo(My.Application.Info.DirectoryPath & "\script\" & NomeScript & ".sql")
            cnnSQr.Open()
            Dim cmdSql As New SqlCommand(info2.OpenText().ReadToEnd(), cnnSQr)
            cmdSql.ExecuteNonQuery()
            cmdSql.Dispose()
            cnnSQr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
