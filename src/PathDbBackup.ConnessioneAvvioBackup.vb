Imports System.Data.SqlClient

Partial Public Class PathDbBackup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties one table in the backup database so the Aggiorna routines can refill it from
    ''' scratch. It opens its own connection using the saved backup connection string. The table
    ''' name is joined straight into the SQL text, so it must be a plain table name written in the
    ''' calling code.
    ''' </summary>
    Public Sub EliminaRecordIntabelle(strNomoeTabella As String)
        Dim strsql As String
        Dim str_PercorsoFileDB As String = Mod_CreaFilePathBackup._PercorsoFileDbBackup()
        Dim Cn As New SqlConnection(str_PercorsoFileDB)  ' istanza la connessione passando la stringa di connessione 
        Cn.Open()
        Try

        ' TRUNCATE removes every row in one statement, but SQL Server refuses it on a table that a
        ' foreign key references. That error rises to the Catch in btnBackupDati_Click.
        strsql = "TRUNCATE TABLE " & strNomoeTabella
        Dim Cmd As New SqlCommand(strsql, Cn)
        Cmd.ExecuteReader()
        Finally
            Cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form each time it opens. It shows the stored backup connection string, hides
    ''' the progress bar and the five count labels, and sets the group totals to zero so nothing
    ''' carries over from an earlier session.
    ''' </summary>
    Private Sub PathDbBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

        txtSringaConnCorrente.Text = Mod_CreaFilePathBackup._PercorsoFileDbBackup()
        ' Maximum stays at 0 until a backup run sets it from the group totals.
        ProgressBarBackup.Maximum = 0
        ProgressBarBackup.Visible = False
        lblNrecAnagr.Visible = False
        lblNrecArt.Visible = False
        lblNrecPag.Visible = False
        lblNrecPrimaNota.Visible = False
        lblNrecMovimenti.Visible = False
        intNumRecTot_Anagrafica = 0
        intNumRecTot_Articoli = 0
        intNumRecTot_Pagamenti = 0
        intNumRecTot_PrimaNota = 0
        intNumRecTot_Movimenti = 0
    End Sub


    ''' <summary>
    ''' Lets the user choose the folder that holds the backup database; the file name BelbeRel.mdf
    ''' is always added. For example, choosing C:\Dati gives C:\Dati\BelbeRel.mdf. The new
    ''' connection string only appears in the text box and is saved only when the confirm button is
    ''' pressed.
    ''' </summary>
    Private Sub btnSelezionaPath_Click(sender As Object, e As EventArgs) Handles btnSelezionaPath.Click
        Dim folderBrowserDialog As New FolderBrowserDialog()
        folderBrowserDialog.Description = "Selezionare la cartella che contiene i file del databasee : "

        ' If the dialog is cancelled, the path fields and the text box stay as they were.
        If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
            strAttachDbFilename = folderBrowserDialog.SelectedPath & "\BelbeRel.mdf"
            strPercorsoDatabase = strAttachDbFilename
            ModificaStringaCOnnessioneLocale()
        End If
    End Sub

    ''' <summary>
    ''' Saves the edited connection string, with outer spaces trimmed, through
    ''' _AggiornaPathDbBackup. When Len2 reports zero length nothing is saved and no message
    ''' appears.
    ''' </summary>
    Private Sub btnAggStringaConnessione_Click(sender As Object, e As EventArgs) Handles btnAggStringaConnessione.Click
        If Len2(txtSringaConnCorrente.Text) <> 0 Then
            Mod_CreaFilePathBackup._AggiornaPathDbBackup(Trim(txtSringaConnCorrente.Text))
            MessageBox.Show("Percorso Database modificato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnCloseCL.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a connection string from the fixed local template and replaces only AttachDbFilename
    ''' with strAttachDbFilename. Data Source, Integrated Security and User Instance keep their
    ''' template values, so choosing C:\Dati yields the same string pointing at
    ''' C:\Dati\BelbeRel.mdf.
    ''' </summary>
    Public Sub ModificaStringaCOnnessioneLocale()
        Dim stringaConnessione As String = GetConnectionStringLocale()
        Dim builder As New SqlConnectionStringBuilder(stringaConnessione)
        ' Setting a keyword that already exists replaces its value. The builder then writes the
        ' whole string out again, adding quotes where a value needs them.
        builder("AttachDbFilename") = strAttachDbFilename

        txtSringaConnCorrente.Text = builder.ConnectionString

        Console.ReadLine()
    End Sub

    ''' <summary>
    ''' Template for the local SQL Express connection. ADO.NET replaces |DataDirectory| with the
    ''' application's data directory, and callers override only the file path.
    ''' </summary>
    Private Function GetConnectionStringLocale() As String
        Return "Data Source=.\SQLEXPRESS;AttachDbFilename=|DataDirectory|Database\BelbeRel.mdf;Integrated Security=True;User Instance=True"
    End Function

    ''' <summary>
    ''' Counts the rows in the four customer-side tables when that option is checked, shows the
    ''' total on its label and returns it. For example, 120 customers, 30 destinations, 5 banks and
    ''' 10 reminders show as "n° record.:165". When the option is unchecked it returns 0 and writes
    ''' 0 on the label without changing whether the label is visible.
    ''' </summary>
    Public Function ContaRecordInTabelle_Anagrafica() As Integer
        Dim intNumrecordTOT As Integer = 0
        Dim intNumrecordAnagrafica As Integer = 0
        Dim intnumrecordDestin As Integer = 0
        Dim intnumrecordBanche As Integer = 0
        Dim intnumrecordPromemoria As Integer = 0

        If opzTabAnagrafica.Checked = False Then
            intNumrecordTOT = 0
            lblNrecAnagr.Text = "n° record.:" & intNumrecordTOT
            Return 0 ' esegui backup per num di righe pari a 0
        End If

        intNumrecordAnagrafica = ModSQL_FunzioniPerBackupDati.ContaNumRecord_Anagrafica()
        intnumrecordDestin = ModSQL_FunzioniPerBackupDati.ContaNumRecord_DestinazioneMerce()
        intnumrecordBanche = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabBanche()
        intnumrecordPromemoria = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabPromemoriaConti()

        intNumrecordTOT = intNumrecordAnagrafica + intnumrecordDestin + intnumrecordBanche + intnumrecordPromemoria
        lblNrecAnagr.Visible = True
        lblNrecAnagr.Text = "n° record.:" & intNumrecordTOT
        Return intNumrecordTOT
    End Function

    ''' <summary>
    ''' Adds up eight counts for the articles group: articles, categories, price lists, VAT codes,
    ''' price-list descriptions, customer articles, product articles and units of measure. It
    ''' returns 0 and labels 0 when the option is unchecked.
    ''' </summary>
    Public Function ContaRecordInTabelle_Articoli() As Integer
        Dim intNumrecordTOT As Integer = 0
        Dim intNumrecordCat As Integer = 0
        Dim intNumrecordListini As Integer = 0
        Dim intNumrecordAliIva As Integer = 0
        Dim intNumrecordTabLstDesc As Integer = 0
        Dim intnumRecordArtCliente As Integer = 0
        Dim intnumRecordArtProd As Integer = 0
        Dim intnumRecordUnitamis As Integer = 0

        If opztabArticoli.Checked = False Then
            intNumrecordTOT = 0
            lblNrecArt.Text = "n° record.:" & intNumrecordTOT
            Return 0 ' esegui backup per num di righe pari a 0
        End If

        ' The article count comes from ModSQL_ARTICOLI with the arguments Nothing and False,
        ' unlike the other counts, which come from ModSQL_FunzioniPerBackupDati.
        Dim intNumrecordArticoli As Integer = ModSQL_ARTICOLI.ContaNumRecord_Articoli(Nothing, False)
        intNumrecordCat = ModSQL_FunzioniPerBackupDati.ContaNumRecord_CATEGORIE()
        intNumrecordListini = ModSQL_FunzioniPerBackupDati.ContaNumRecord_Listini()
        intNumrecordAliIva = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabellaCodiciIva()
        intNumrecordTabLstDesc = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabListiniDescrizione()
        intnumRecordArtCliente = ModSQL_FunzioniPerBackupDati.ContaNumRecord_ARTICOLI_CLIENTE()
        intnumRecordArtProd = ModSQL_FunzioniPerBackupDati.ContaNumRecord_ARTICOLI_PROD()
        intnumRecordUnitamis = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabellaUnitaMisura()

        intNumrecordTOT = intNumrecordArticoli + intNumrecordCat +
                             intNumrecordListini + intNumrecordAliIva + intNumrecordTabLstDesc +
                             intnumRecordArtCliente + intnumRecordArtProd + intnumRecordUnitamis
        lblNrecArt.Visible = True
        lblNrecArt.Text = "n° record.:" & intNumrecordTOT
        Return intNumrecordTOT
    End Function

    ''' <summary>
    ''' Adds up the eight document and payment table counts, shows the total on lblNrecPag and
    ''' returns it. It returns 0 when that option is unchecked.
    ''' </summary>
    Public Function ContaRecordInTabelleDocumenti() As Integer
        Dim intNumrecordTOT As Integer
        Dim intNumrecorNumAdd As Integer
        Dim intNumrecorModPagamento As Integer = 0
        Dim intNumrecordDocumenti As Integer = 0
        Dim intnumRecordDocDett As Integer = 0
        Dim intnumRecordPagamenti As Integer = 0
        Dim intnumRecordReg As Integer = 0
        Dim intnumRecordSpese As Integer = 0
        Dim intnumRecordSpesedocumento As Integer = 0

        If opztabDocEPagamenti.Checked = False Then
            intNumrecordTOT = 0
            lblNrecPag.Text = "n° record.:" & intNumrecordTOT
            Return 0 ' esegui backup per num di righe pari a 0
        End If

        intNumrecorNumAdd = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabNumerazioneSec()
        intNumrecorModPagamento = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabModalitàPagamento()
        intNumrecordDocumenti = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabDocumenti()
        intnumRecordDocDett = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabDocumenti_Dettagli()
        intnumRecordPagamenti = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabPagamenti()
        intnumRecordReg = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabRegFatturaPagamenti_Dettaglio()
        intnumRecordSpese = ModSQL_FunzioniPerBackupDati.ContaNumRecord_SpeseCalcolate()
        intnumRecordSpesedocumento = ModSQL_FunzioniPerBackupDati.ContaNumRecord_SpeseDoc()

        intNumrecordTOT = intNumrecorNumAdd + intNumrecorModPagamento +
                           intNumrecordDocumenti + intnumRecordDocDett + intnumRecordPagamenti + intnumRecordReg +
                           intnumRecordSpese + intnumRecordSpesedocumento
        lblNrecPag.Visible = True
        lblNrecPag.Text = "n° record.:" & intNumrecordTOT
        Return intNumrecordTOT
    End Function

    ''' <summary>
    ''' Returns the accounting journal row count from ContaNumRecord_TabPrimaNotaContabile and shows
    ''' it on its label. It returns 0 when the option is unchecked.
    ''' </summary>
    Public Function ContaRecordInPrimaNota() As Integer
        Dim intNumrecordTOT As Integer
        Dim intNumRecordAnnuPn As Integer = 0
        Dim intNumRecordPN As Integer = 0

        If opzTabPrimaNota.Checked = False Then
            intNumrecordTOT = 0
            lblNrecPrimaNota.Text = "n° record.:" & intNumrecordTOT
            Return 0 ' esegui backup per num di righe pari a 0
        End If

        intNumRecordPN = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabPrimaNotaContabile()
        intNumrecordTOT = intNumRecordAnnuPn + intNumRecordPN
        lblNrecPrimaNota.Visible = True
        lblNrecPrimaNota.Text = "n° record.:" & intNumrecordTOT
        Return intNumrecordTOT
    End Function

    ''' <summary>
    ''' Returns the stock movement count, or 0 when unchecked. The function has no As clause, so
    ''' callers receive the value typed as Object.
    ''' </summary>
    Public Function ContaRecordInMovimenti()
        Dim intNumrecordTOT As Integer

        If opzMovimenti.Checked = False Then
            intNumrecordTOT = 0
            lblNrecMovimenti.Text = "n° record.:" & intNumrecordTOT
            Return 0 ' esegui backup per num di righe pari a 0
        End If

        intNumrecordTOT = ModSQL_FunzioniPerBackupDati.ContaNumRecord_TabMovimenti()
        lblNrecMovimenti.Visible = True
        lblNrecMovimenti.Text = "n° record.:" & intNumrecordTOT
        Return intNumrecordTOT
    End Function

    ''' <summary>
    ''' Runs the backup. It checks that at least one group is selected, prepares the progress bar,
    ''' then calls the copy routines for each checked group in a fixed order. If any step throws,
    ''' the rest is skipped and the error message appears. Tables already copied stay copied, and
    ''' the checkboxes and totals are not reset.
    ''' </summary>
    Private Sub btnBackupDati_Click(sender As Object, e As EventArgs) Handles btnBackupDati.Click

        Try

            'Aggingere qua i nuovi controlli di backup da elaborare -------
            If opzTabAnagrafica.Checked = False And opztabArticoli.Checked = False And
               opztabDocEPagamenti.Checked = False And opzTabPrimaNota.Checked = False And
               opzMovimenti.Checked = False Then
                ' With all five options unchecked, the run stops here before anything in the
                ' backup database is touched.
                MessageBox.Show("Selezionare almeno un opzione!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            IncrNumProgBar = 0
            ' The progress bar maximum is the sum of the five group totals held in the fields.
            Dim intNumRecTOt As Integer = intNumRecTot_Anagrafica + intNumRecTot_Articoli + intNumRecTot_Pagamenti + intNumRecTot_PrimaNota + intNumRecTot_Movimenti

            ProgressBarBackup.Visible = True
            ProgressBarBackup.Minimum = 0
            ProgressBarBackup.Value = ProgressBarBackup.Minimum
            ProgressBarBackup.Maximum = intNumRecTOt

            ' Customer records are copied first, then their related destinations, banks, reminders
            ' and customer categories.
            If opzTabAnagrafica.Checked = True Then
                AggiornaAnagrafica()
                AggiornaDestinazioneMerce()
                AggiornaBanche()
                AggiornaTabPromemoriaConti()

                AggiornaCategorieCliente()
            End If

            ' Lookup tables such as categories, units, VAT codes and price-list descriptions are
            ' copied before articles and price lists. Customer and product articles come last.
            If opztabArticoli.Checked = True Then
                AggiornaCategorie()
                AggiornaTabellaUnitaMisura()
                AggiornaTabellaCodiciIva()
                AggiornaTabListiniDescrizione()
                AggiornaArticoli()
                AggiornaListini()

                AggiornaArticoliCliente()
                AggiornaArticoliProd()

            End If

            ' The tables the comments below list as dependencies are copied before the document
            ' header and detail tables that refer to them. Keep this order when adding tables.
            If opztabDocEPagamenti.Checked = True Then
                AggiornaTabModalitaPagamento()   ' aggiorno la t modalità di pagto
                AggiornaTabNumerazioneSec()      ' aggiorno la t numerazioni aggiuntive. dipende dal tipo doc o fornit
                AggiornaTabSpeseCalcolate()      ' tabella spese  ,dipende da tab magazzino (codice dell'articolo)
                AggiornaTabSpeseDocumento()      ' tabella spese documento , dipende da tab documento (anno-codicedoc-tipodoc-intnumerodoc) e tab spese (idspesa)

                AggiornaTabDocumenti()               ' aggiorno la t testa documenti , dipende da : cod_cli_for--tabModPagamento--tab tipopagamento--Tab_Numerazione_Sezionale--t_iva(icodiceiva)
                AggiornaTabDocumenti_Dettaglio()     ' aggiorno la t corpo documenti , il campo idMagazzino dipende dal codice Articolo , che a sua volta dipende da t_aliquota(codcie aliquota)
                AggiornaTabRegFatturaPagamenti_Dettaglio()
                AggiornaTabPagamenti()
                ' Account types are refreshed as part of the documents and payments group.
                AggiornaTabTipoConto()
            End If

            'GARSAVIA 1.2.9
            If opzTabPrimaNota.Checked = True Then
                ' The journal is copied through two routines, one after the other.
                AggiornaTabPrimaNota()
                AggiornaTabPrimaNotaContabile()
            End If

            If opzMovimenti.Checked = True Then
                AggiornaTabMovimenti()
            End If

            ' This message appears only if every selected routine finished without an exception.
            MessageBox.Show("Backup Eseguito!")

            'reset valore----
            intNumRecTot_Anagrafica = 0
            intNumRecTot_Articoli = 0
            intNumRecTot_Pagamenti = 0
            intNumRecTot_PrimaNota = 0
            intNumRecTot_Movimenti = 0
            intNumRecTOt = 0
            IncrNumProgBar = 0
            ' Clearing every option means the next run needs a fresh selection. The count labels
            ' keep their last text.
            opzTabAnagrafica.Checked = False
            opztabDocEPagamenti.Checked = False
            opztabArticoli.Checked = False
            'GARSAVIA 1.2.9
            opzTabPrimaNota.Checked = False
            opzMovimenti.Checked = False
            ProgressBarBackup.Visible = False
        Catch ex As Exception
            ' Every exception lands here. The message suggests choosing the .mdf folder and
            ' confirming it, and it adds the exception text so other causes are still visible.
            MessageBox.Show("Selezionare la cartella che contiene il file del database in formato .mdf e cliccare sul tasto Conferma Modifica " & vbCrLf & ex.Message & "", "Errore connessione tabella backup", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the contents of Tab_TipoConto in the backup database. It truncates the table, reads
    ''' the source rows through SQL_DSTab_TipoConto, then inserts them one at a time with a
    ''' parameterised INSERT on a single open connection. IDTipoConto is copied as a value, so the
    ''' backup rows keep the source identifiers.
    ''' </summary>
    Public Sub AggiornaTabTipoConto()
        EliminaRecordIntabelle("Tab_TipoConto")
        Dim dsTab_TipoConto As DataSet = SQL_DSTab_TipoConto(Nothing)

        Dim CnInsert As New SqlConnection(_PercorsoFileDbBackup()) ' istanza la connessione passando la stringa di connessione 
        Dim cmd As SqlCommand
        Dim adapterInsert As New SqlDataAdapter
        CnInsert.Open()
        Try

        ' Walks the first table of the returned DataSet. If it has no rows, no insert runs and the
        ' backup table is left empty after the truncate.
        For intIndexTabConti As Integer = 0 To dsTab_TipoConto.Tables(0).Rows.Count - 1
            Dim strSQLInsert As String
            strSQLInsert = "INSERT INTO Tab_TipoConto (IDTipoConto, Descrizione, Tipologia, CodContropartita) VALUES (@IDTipoConto, @Descrizione, @Tipologia, @CodContropartita)"
            cmd = New SqlCommand(strSQLInsert, CnInsert)
            ' AddWithValue infers each parameter's SQL type from the DataRow value, and a DBNull
            ' value is sent as SQL NULL.
            cmd.Parameters.AddWithValue("@IDTipoConto", dsTab_TipoConto.Tables(0).Rows(intIndexTabConti)("IDTipoConto"))
            cmd.Parameters.AddWithValue("@Descrizione", dsTab_TipoConto.Tables(0).Rows(intIndexTabConti)("Descrizione"))
            cmd.Parameters.AddWithValue("@Tipologia", dsTab_TipoConto.Tables(0).Rows(intIndexTabConti)("Tipologia"))
            cmd.Parameters.AddWithValue("@CodContropartita", dsTab_TipoConto.Tables(0).Rows(intIndexTabConti)("CodContropartita"))

            ' The adapter only holds the command; ExecuteNonQuery runs each insert immediately,
            ' one round trip per row.
            adapterInsert.InsertCommand = cmd
            adapterInsert.InsertCommand.ExecuteNonQuery()

        Next
        ' The connection closes after the last row or when an insert throws. If an insert throws,
        ' the rows inserted before it stay in the backup table.
        Finally
            CnInsert.Close()
        End Try
        dsTab_TipoConto = Nothing
    End Sub


End Class
