Partial Public Class Frm_Inventario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A single double-click handler serves four link columns. Each If block compares the current
    ''' cell's column with one of them, so at most one block does work. Any exception not caught
    ''' inside a block is discarded by the empty outer Catch, with no message.
    ''' </summary>
    Private Sub dgInventario_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgInventario.CellContentDoubleClick

        Try
            If dgInventario.Rows.Count = 0 Then Return

            ' Column and row come from the grid's current cell, not from e, so the action follows
            ' whichever cell is current when the event fires.
            Dim incell = dgInventario.CurrentCell
            Dim indexColonna = incell.ColumnIndex
            Dim indexRiga = incell.RowIndex

            Dim col_Descrizione = FnumCol(dgInventario, "Descrizione")

            Dim indexArticolo As Integer
            Dim indexAnagraficaFornitore As Integer

            ' PER RICHIAMARE L'ARTICOLO
            If indexColonna = col_Descrizione Then

                ' The cell value is converted implicitly to Integer. An empty or DBNull cell
                ' throws here and ends silently in the outer Catch.
                indexArticolo = dgInventario("IDArticolo", indexRiga).Value

                ' Counting matching rows lets a deleted article show a message instead of opening
                ' an empty form; a count of 0 goes to the Else branch.
                Dim indexArticolo_Rif As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & indexArticolo & "'", Nothing)

                If indexArticolo_Rif > 0 Then

                    Using dllArticolo As New Form_Articoli

                    ' The form is already created when the privilege check runs; if the check
                    ' fails the method returns and the form is never shown.
                    If verificaPrivilegi(3, intIDUtenteConnesso) = False Then Return


                    dllArticolo.Text = "Anagrafica Articoli - " & My.Application.Info.Title
                    dllArticolo.Owner = Me
                    ' The combos are filled while AttivaFiltroInCmb is 0, and it becomes 1 before
                    ' the article-specific calls that follow.
                    dllArticolo.AttivaFiltroInCmb = 0
                    dllArticolo.PopolaComboBox()
                    dllArticolo.AttivaFiltroInCmb = 1
                    ' Warehouse settings and the filter on this article are applied before edit
                    ' mode, and ShowDialog blocks until the user closes the form.
                    dllArticolo.ImpostazioniInizialiMagazzino(indexArticolo)
                    dllArticolo.FIltraArticolo(indexArticolo)
                    dllArticolo.MOdalitaMOdificaInDocumento()
                    dllArticolo.ShowDialog()
                    End Using

                Else
                    MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
                    Return
                End If

            End If

            ' PER RICHIAMARE IL FORNITORE
            If dgInventario.Rows(indexRiga).Cells("DescrizioneNominativo").ColumnIndex = indexColonna Then
                ' A supplier id of zero or less means the row has no supplier, so nothing opens.
                indexAnagraficaFornitore = dgInventario("IDAnagraficaFornitore", indexRiga).Value
                If indexAnagraficaFornitore > 0 Then
                    AperturaForm.ApriFornitoreInAnagarafica(Me, indexAnagraficaFornitore, indexRiga)
                End If
            End If

            If dgInventario.Rows(indexRiga).Cells("colVisMovArticolo").ColumnIndex = indexColonna Then

                indexArticolo = dgInventario("IDArticolo", indexRiga).Value

                If indexArticolo > 0 Then

                    ' The movements window reads backup data only when all three hold: service
                    ' active, drive flag set and box checked. If any one is False, the main
                    ' database is used.
                    Dim BckUsBck_seAttivo As Boolean = False
                    If _Serv_Backup_Active = True And _Drive_Backup_IsGone = True Then
                        If chkArtBackup.Checked = True Then
                            BckUsBck_seAttivo = True
                        End If
                    End If

                    ' The movements window receives only the article id and the backup choice. It
                    ' is modal, so the inventory grid is not touched while it is open.
                    Using dlgMov As New MovimPerMag(indexArticolo, BckUsBck_seAttivo)
                    dlgMov.Owner = Me
                    dlgMov.ShowDialog()
                    End Using
                End If

            End If

            ' This column is made visible in Load only when the backup service is active. The
            ' block has two paths: the article no longer exists, or it still does.
            If dgInventario.Rows(indexRiga).Cells("colContrassegna").ColumnIndex = indexColonna Then

                ' PER RICHIAMARE IL CONTRASSEGNA SUL MOVIMENTO CHE ASSEGNA UNO PER ELIMINARLO

                indexArticolo = dgInventario("IDArticolo", indexRiga).Value

                Dim indexArticolo_Rif As Integer = cl._sqlScalar_int($"SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = {indexArticolo}", Nothing)


                ' A count of 0 means the row's article is no longer in ARTICOLI. The user is then
                ' asked to flag its movements rather than the article itself.
                If indexArticolo_Rif = 0 Then

                    Dim msgOne = $"Il movimento selezionato appartiene all'articolo con indice {indexArticolo} non più registrato, probabilmente è stato precedentemente eliminato."
                    Dim msgTwo = "Vuoi contrassegnare il movimento per poi eliminarlo successivamente?."

                    Dim resultMsg = MessageBox.Show(msgOne & Chr(13) & Chr(10) & msgTwo, "Conferma Operazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If resultMsg = DialogResult.Yes Then


                        Dim bitMovDaEliminare As Boolean = True

                        Dim connString As String

                        ' The database is chosen by the checkbox alone, so a checked box sends the
                        ' update to _USB_ConnStringDb.
                        If chkArtBackup.Checked Then
                            connString = _USB_ConnStringDb
                        Else
                            connString = DB_connessione.GetConnectionString()
                        End If

                        ' The WHERE clause is on IDArticolo, so every movement of that article is
                        ' flagged, not only the one on the clicked row.
                        Dim query As String = "UPDATE MovimentazioneArticoli SET Contrassegna = @Contrassegna WHERE IDArticolo = @IDArticolo"

                        ' The Using blocks close the connection whether the update succeeds or
                        ' fails. The grid is not recoloured or reloaded in either case.
                        Using conn As New SqlClient.SqlConnection(connString)

                            Using cmd As New SqlClient.SqlCommand(query, conn)

                                cmd.Parameters.AddWithValue("@Contrassegna", bitMovDaEliminare)
                                cmd.Parameters.AddWithValue("@IDArticolo", indexArticolo)

                                Try
                                    conn.Open()
                                    cmd.ExecuteNonQuery()
                                Catch ex As Exception
                                    MessageBox.Show("Errore durante l'aggiornamento: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End Try

                            End Using

                        End Using

                    End If

                Else

                    ' PER RICHIAMARE IL CONTRASSEGNA SU UN ARTICOLO E ASSEGNA LO PER ELIMINARLO
                    If chkArtBackup.Checked AndAlso cl.sqlScalar_bit($"SELECT colBACK FROM ARTICOLI WHERE IDArticolo = {indexArticolo}") = False Then
                        ' This message only informs the user. Execution continues to the toggle
                        ' below even when the article is not a backup article.
                        MessageBox.Show($" Il movimento selezionato appartiene all'articolo con indice {indexArticolo} non impostato come articolo di backup." _
                               , "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    If indexArticolo > 0 Then
                        Dim contrassegnato As Boolean

                        ' The current flag is always read from the main database, even when
                        ' chkArtBackup is checked.
                        Dim Contrassegna_query As String = "SELECT Contrassegna FROM ARTICOLI WHERE IDArticolo = @IDArticolo"
                        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())

                            Using cmd As New SqlClient.SqlCommand(Contrassegna_query, conn)
                                cmd.Parameters.AddWithValue("@IDArticolo", indexArticolo)
                                Try
                                    conn.Open()
                                    ' If no row matches, ExecuteScalar returns Nothing and
                                    ' Convert.ToBoolean gives False. A DBNull value throws
                                    ' instead, which shows the error and leaves the method without
                                    ' asking anything.
                                    contrassegnato = Convert.ToBoolean(cmd.ExecuteScalar())
                                Catch ex As Exception
                                    MessageBox.Show("Errore durante il recupero del valore Contrassegna: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Return
                                End Try
                            End Using

                        End Using

                        ' The flag is toggled. For example, a stored True gives nuovoStato False,
                        ' the prompt asks to "rimuovere il contrassegno da" the article, and the
                        ' row turns WhiteSmoke.
                        Dim nuovoStato As Boolean = Not contrassegnato
                        Dim stampaFest As String = If(nuovoStato, "contrassegnare", "rimuovere il contrassegno da")

                        Dim Risposta = MessageBox.Show($"Vuoi {stampaFest} questo articolo?",
                                                       "Conferma Operazione",
                                                       MessageBoxButtons.YesNo,
                                                       MessageBoxIcon.Question)

                        If Risposta = DialogResult.Yes Then
                            Dim update_query As String = "UPDATE ARTICOLI SET Contrassegna = @Contrassegna WHERE IDArticolo = @IDArticolo"

                            Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())

                                Using cmd As New SqlClient.SqlCommand(update_query, conn)
                                    ' Aggiungi parametri per evitare SQL Injection
                                    cmd.Parameters.AddWithValue("@Contrassegna", nuovoStato)
                                    cmd.Parameters.AddWithValue("@IDArticolo", indexArticolo)

                                    Try
                                        ' Apri la connessione ed esegui la query
                                        conn.Open()
                                        cmd.ExecuteNonQuery()

                                        ' The row is recoloured only after the update succeeds. It
                                        ' uses the same two colours as EvidenziaRevisione, so both
                                        ' ways of painting agree.
                                        dgInventario.CurrentRow.DefaultCellStyle.BackColor = If(nuovoStato, Color.GreenYellow, Color.WhiteSmoke)

                                    Catch ex As Exception
                                        MessageBox.Show("Errore durante l'aggiornamento dell'articolo: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End Try

                                End Using

                            End Using

                        End If

                    End If

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Paints each grid row from the article's Contrassegna flag with one query and one connection
    ''' per row, so a grid of N rows costs N round trips. A failing row keeps its previous colour
    ''' and raises its own message box.
    ''' </summary>
    Private Sub EvidenziaRevisione()

        Try
            For Each row As DataGridViewRow In dgInventario.Rows

                ' Verifica se la riga non è una riga vuota (new row)
                If Not row.IsNewRow Then
                    ' Ottieni il valore dell'ID dell'articolo dalla colonna "IDArticolo" della riga corrente
                    Dim currentIDArticolo As Integer = Convert.ToInt32(row.Cells("IDArticolo").Value)

                    Dim Contrassegnato As Boolean

                    ' Esegui la query SQL per ottenere il valore di Contrassegna per l'articolo con l'ID esistente
                    Dim Contrassegna_query As String = "SELECT Contrassegna FROM ARTICOLI WHERE IDArticolo = @IDArticolo"
                    Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString())

                        Using cmd As New SqlClient.SqlCommand(Contrassegna_query, conn)
                            ' Aggiungi il parametro per evitare SQL Injection
                            cmd.Parameters.AddWithValue("@IDArticolo", currentIDArticolo)

                            Try
                                ' Apri la connessione ed esegui la query
                                conn.Open()
                                Contrassegnato = Convert.ToBoolean(cmd.ExecuteScalar()) ' Ottieni il valore della colonna Contrassegna
                            Catch ex As Exception
                                MessageBox.Show("Errore durante il recupero del valore Contrassegna: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                ' Continue For leaves both Using blocks, so the connection is
                                ' disposed before the next row is tried.
                                Continue For ' Salta alla prossima iterazione se c'è un errore
                            End Try
                        End Using

                    End Using

                    ' Imposta il colore di sfondo per la riga in base al valore di "Contrassegna"
                    row.DefaultCellStyle.BackColor = If(Contrassegnato, Color.GreenYellow, Color.WhiteSmoke)
                End If

            Next
        Catch ex As Exception
            ' Gestione degli errori globali
            MessageBox.Show("Errore durante l'evidenziazione delle righe: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Load copies the backup state, sets column visibility and combo contents, and restores saved
    ''' filters. bitAvviaFiltro stays False during this and becomes True just before the first
    ''' awaited load. Being Async Sub, any exception after the Await is caught by the Catch below.
    ''' </summary>
    Private Async Sub Frm_Inventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            bitAvviaFiltro = False

            ' The backup fields are copied from clUSB once here; later changes in clUSB are not
            ' seen by this form.
            If clUSB.USB_Serv_Backup_Active Then
                _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
                _paramFilterBackup = clUSB._paramFilterBackup
                _Drive_Backup_IsGone = clUSB.USB_Drive_Backup_IsGone()
                _USB_ConnStringDb = clUSB.USB_ConnStringDb
                dgInventario.Columns("colContrassegna").Visible = True
            End If

            chkArtBackup.Visible = _Drive_Backup_IsGone
            ' Visibility is decided only from the checkbox state at load time.
            dgInventario.Columns("colBarcode").Visible = Not chkArtBackup.Checked

            If AbilitaPerCodiceLicenza() Then
                dgInventario.Columns("col_ValTotaleEffettivo").Visible = True
                dgInventario.Columns("col_CostoEffettivo").Visible = True
            End If

            Me.Icon = IconaProgramma()

            ' The column positions are looked up by name and stored in the nCol_ fields, so
            ' reordering the designer columns changes these values.
            nCol_IDArticolo = FnumCol(dgInventario, "IDArticolo")
            nCol_IDcategorie = FnumCol(dgInventario, "IDcategorie")
            nCol_CodiceArticolo = FnumCol(dgInventario, "CodiceArticolo")
            nCol_categoria = FnumCol(dgInventario, "categoria")
            nCol_Descrizione = FnumCol(dgInventario, "Descrizione")
            nCol_UM = FnumCol(dgInventario, "UM")
            nCol_DataOperazione = FnumCol(dgInventario, "DataOperazione")
            nCol_Giacenza = FnumCol(dgInventario, "Giacenza")
            nCol_PrezzoFornitore = FnumCol(dgInventario, "PrezzoFornitore")
            nCol_PrezzoFornitoreIvato = FnumCol(dgInventario, "PrezzoFornitoreIvato")
            nCol_Valore_Totale = FnumCol(dgInventario, "Valore_Totale")
            nCol_Valore_TotaleIvato = FnumCol(dgInventario, "Valore_TotaleIvato")
            nCol_IDMagazzino = FnumCol(dgInventario, "IDMagazzino")

            opzInsPrzIvato.Checked = False

            ' Items.Remove does nothing when the item is absent. The later removals of the same
            ' texts are therefore harmless when an earlier block has already removed them.
            If DisabilitaPerSmart() Then
                ModuloTaglieEColori = 0
                cmbTipologiaArticolo.Items.Remove("Articolo Assemblato")
                cmbTipologiaArticolo.Items.Remove("Articolo Con Lotti/Scadenze")
                cmbTipologiaArticolo.Items.Remove("Articolo con Numero Seriale")
                cmbTipologiaArticolo.Items.Remove("Articolo Taglie e Colori")
            End If

            If ModuloTaglieEColori = 0 Then
                cmbTipologiaArticolo.Items.Remove("Articolo Taglie e Colori")
            End If

            If Not Mod_CreaFileConfig._GestLottiSeriali() Then
                cmbTipologiaArticolo.Items.Remove("Articolo Con Lotti/Scadenze")
                cmbTipologiaArticolo.Items.Remove("Articolo con Numero Seriale")
            End If

            ' This is set after the removals, so the default entry is never among the removed
            ' texts.
            cmbTipologiaArticolo.Text = "Visualizza Tutti"

            PopolaCategorie()
            PopolaSceltaMagazzini()
            PulisciCampi()

            ' A saved filter text is restored when one exists; an empty saved value falls back to
            ' "> 0".
            If VerificaLunghezzaNulla.Len2(Mod_CreaFileConfig._VisStatoCampoTesto("cmbFiltraGiacenza", Me.Name)) = 0 Then
                cmbFiltraGiacenza.Text = "> 0"
            Else
                cmbFiltraGiacenza.Text = Mod_CreaFileConfig._VisStatoCampoTesto("cmbFiltraGiacenza", Me.Name)
            End If

            txtFiltraPeriodo.Text = "FiltraAdOggi"
            cmbTipoInventario.Text = MODALITA_VALORIZZAZIONE_GESTIONALE
            cmbValorizzazione.Text = CRITERIO_ULTIMO_COSTO

            chkAttivaPaginazione.Checked = True
            chkAttivaPaginazione.Visible = True
            StatoPaginazioneDati(True)

            Dim nomeMagazzino As String
            Dim ultimoMagazzino As String
            Dim indiceMagazzino As Integer

            ' A user bound to a warehouse gets a locked combo set to that warehouse's name,
            ' falling back to the first item when the name is empty. The button that moves stock
            ' between warehouses is hidden for this user.
            If MagazzinoAssociatoUtente() <> 0 Then
                cmbMagazzino.Enabled = False
                nomeMagazzino = SQL_RicavaNomeMagazzino(cl._sqlScalar_int($"SELECT IDMagazzino FROM UTENTI WHERE IDUtente = {intIDUtenteConnesso}", Nothing))
                If VerificaLunghezzaNulla.Len2(nomeMagazzino) <> 0 Then
                    cmbMagazzino.Text = nomeMagazzino
                ElseIf cmbMagazzino.Items.Count > 0 Then
                    cmbMagazzino.SelectedIndex = 0
                End If
                btnSpostaInMag.Visible = False
            Else
                cmbMagazzino.Enabled = True
                ' The last warehouse is restored by exact text match. FindStringExact returns -1
                ' when the text is missing, and the first item is then selected.
                ultimoMagazzino = Mod_CreaFileConfig._VisStatoCampoTesto("ultimaSelezioneMagazzino", Me.Name)
                indiceMagazzino = -1
                If VerificaLunghezzaNulla.Len2(ultimoMagazzino) <> 0 Then
                    indiceMagazzino = cmbMagazzino.FindStringExact(ultimoMagazzino)
                End If
                If indiceMagazzino >= 0 Then
                    cmbMagazzino.SelectedIndex = indiceMagazzino
                ElseIf cmbMagazzino.Items.Count > 0 Then
                    cmbMagazzino.SelectedIndex = 0
                End If
            End If

            ' The "N0" format rounds to a whole number with group separators, so 12345 shows as
            ' 12.345 or 12,345 depending on the current culture.
            lblTotArticoli.Text = ContaNumeroRecord().ToString("N0")

            ' The filter flag is re-enabled before the mode update and the first load, so the load
            ' runs with every control already set.
            bitAvviaFiltro = True
            AggiornaModalitaInventario(False)

            Await FiltraRecordAsync(False)

        Catch ex As Exception
            MessageBox.Show("Errore durante l'apertura dell'inventario di magazzino." & vbCrLf & ex.Message, "Inventario di magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The cursor is reset here because a failed load may leave the wait cursor set.
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Resets the page when needed, builds the inventory SQL for the chosen database and awaits the
    ''' load. Each call takes a new request id, and only the latest call may show errors or restore
    ''' the cursor.
    ''' </summary>
    Private Async Function FiltraRecordAsync(Optional mantieniPaginaCorrente As Boolean = False) As Task

        ' Interlocked.Increment gives each call a distinct id. If calls 5 and 6 overlap, call 5
        ' sees 5 <> 6 when it finishes and leaves the grid and cursor to call 6.
        Dim idRichiesta As Integer = Threading.Interlocked.Increment(_idRichiestaInventario)
        Dim sql As String = String.Empty
        Dim connString As String = String.Empty

        Try
            ' The page goes back to 1 unless the caller asks to keep the page and paging is on.
            If Not mantieniPaginaCorrente OrElse Not chkAttivaPaginazione.Checked Then
                lblPageStart.Text = "1"
            End If

            _dataRiferimentoInventario = RicavaDataRiferimentoInventario()
            AggiornaIntestazioniValorizzazione()

            ' Here backup data needs all three conditions, unlike the movement-flag update, which
            ' checks only the box.
            Dim usaBackup As Boolean = _Serv_Backup_Active AndAlso _Drive_Backup_IsGone AndAlso chkArtBackup.Checked

            If usaBackup Then
                connString = _USB_ConnStringDb
            Else
                connString = DB_connessione.GetConnectionString()
            End If

            ' The query is built twice: with True for the rows loaded into the grid, and with
            ' False for the text kept in _sqlInventarioCompleto and strStringaSQL.
            sql = CostruisciQueryInventario(True, usaBackup)
            _sqlInventarioCompleto = CostruisciQueryInventario(False, usaBackup)
            strStringaSQL = _sqlInventarioCompleto

            Cursor = Cursors.WaitCursor
            UseWaitCursor = True

            Await CaricaInventarioAsync(sql, connString, idRichiesta)

        Catch ex As Exception
            ' Only the latest request reports errors. The SQL is appended only when it was built
            ' before the failure.
            If idRichiesta = _idRichiestaInventario Then
                MessageBox.Show("Errore durante la preparazione dell'inventario di magazzino." & vbCrLf & ex.Message &
                                If(VerificaLunghezzaNulla.Len2(sql) <> 0, vbCrLf & vbCrLf & "SQL:" & vbCrLf & sql, ""),
                                "Inventario di magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            If idRichiesta = _idRichiestaInventario Then
                Cursor = Cursors.Default
                UseWaitCursor = False
            End If
        End Try

    End Function

    ''' <summary>
    ''' Runs the query off the UI thread, then, back on the UI thread, binds the result and updates
    ''' the totals. A result from an outdated request or a closed form is dropped.
    ''' </summary>
    Private Async Function CaricaInventarioAsync(sql As String, connString As String, idRichiesta As Integer) As Task

        Try
            ' With AutoGenerateColumns off, only the designer columns appear, filled through their
            ' DataPropertyName.
            dgInventario.AutoGenerateColumns = False

            Dim dtInventario As DataTable
            Dim dsInventario As DataSet

            dtInventario = Await Task.Run(Function() cl._DataTable(sql, connString))

            ' After the Await the form may be closed or a newer filter may have started; either
            ' case discards this result.
            If idRichiesta <> _idRichiestaInventario OrElse IsDisposed Then Return

            ' A Nothing result becomes an empty table, so the grid is cleared rather than left
            ' showing old rows.
            If dtInventario Is Nothing Then
                dtInventario = New DataTable()
            End If

            ' An empty result on a page after the first, for example page 3 after a narrower
            ' filter, resets to page 1 and reloads through FiltraRecord without awaiting it.
            If dtInventario.Rows.Count = 0 AndAlso chkAttivaPaginazione.Checked AndAlso RicavaPaginaCorrente() > 1 Then
                lblPageStart.Text = "1"
                FiltraRecord(False)
                Return
            End If

            dgInventario.DataSource = dtInventario

            dsInventario = New DataSet()
            ' The table is wrapped in a new DataSet and stored in DSFiltraInventario.
            dsInventario.Tables.Add(dtInventario)
            DSFiltraInventario = dsInventario

            ' The summary is computed from the loaded table, and the count uses
            ' _totaleFiltratiInventario.
            AggiornaRiepilogoDaDataTable(dtInventario)
            CountRows(_totaleFiltratiInventario)
            AggiornaEtichetteTotali()

        Catch ex As Exception
            ' Rethrowing only for the latest request lets FiltraRecordAsync show the message,
            ' while errors from outdated requests are dropped.
            If idRichiesta = _idRichiestaInventario Then
                Throw
            End If
        End Try

    End Function

End Class
