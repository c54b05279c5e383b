''' <summary>
''' Edits one vehicle row in TabVeicoli and the deadline rows in ElencoScadenzeVeicoli that point to
''' it through IDVeicolo. The caller sets intIDVeicolo and Registra before showing the form. On Load
''' the lookups are filled first; then either the fields are cleared for a new vehicle, or the
''' stored record is read into the boxes and its deadlines fill the grid. intIDVeicolo is the key
''' every query uses and is 0 while nothing is saved; Inserisci, Nuovo and EliminaVeicoloCorrente
''' change it together with Registra. Typing a plate or chassis number runs a duplicate count that
''' only shows or hides the warning labels, and saving is refused while one is visible.
''' </summary>
Public Class frmVeicoli
    ''' <summary>
    ''' Key of the vehicle on screen; 0 means no saved record, which makes vehicle deletion do
    ''' nothing and blocks adding deadlines.
    ''' </summary>
    Public intIDVeicolo As Integer
    ''' <summary>
    ''' True means the next save inserts a new row; False means it updates the row whose key is
    ''' intIDVeicolo.
    ''' </summary>
    Public Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRigaCorrente As Integer
    Private Sub frmVeicoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        PopolaTipoScadenza()
        PopolaTxtAlimentazione()
        PopolaTxtTipoVeicolo()
        ' Registra chooses the mode; with Registra False and intIDVeicolo left at 0 the lookup
        ' matches no row, so the boxes and grid stay empty.
        If Registra = True Then
            Nuovo()
        Else
            VisVeicoloSelezionato()
        End If
    End Sub
    ''' <summary>
    ''' Builds the fuel box suggestions from the distinct non-empty fuel values already stored, so
    ''' earlier spellings are offered again; it is rerun after each save so a newly typed value
    ''' joins the list.
    ''' </summary>
    Sub PopolaTxtAlimentazione()
        Dim strSQL As String = "SELECT DISTINCT Alimentazione FROM TabVeicoli WHERE (LEN(Alimentazione) <> 0) ORDER BY Alimentazione"
        Dim ds As DataSet
        ds = cl._DataSet(strSQL, "TabVeicoli")
        Dim strZZ As New AutoCompleteStringCollection
        For x = 0 To ds.Tables(0).Rows.Count - 1
            strZZ.Add(ds.Tables(0).Rows(x).Item("Alimentazione").ToString)
        Next
        txtAlimentazione.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtAlimentazione.AutoCompleteCustomSource = strZZ
        ' SuggestAppend both shows a list of matches and completes the typed text inline.
        txtAlimentazione.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub
    ''' <summary>
    ''' Same pattern as PopolaTxtAlimentazione, applied to the TipoVeicolo column and the vehicle
    ''' type box.
    ''' </summary>
    Sub PopolaTxtTipoVeicolo()
        Dim strSQL As String = "SELECT DISTINCT TipoVeicolo FROM TabVeicoli WHERE (LEN(TipoVeicolo) <> 0) ORDER BY TipoVeicolo"
        Dim ds As DataSet
        ds = cl._DataSet(strSQL, "TabVeicoli")
        Dim strZZ As New AutoCompleteStringCollection
        For x = 0 To ds.Tables(0).Rows.Count - 1
            strZZ.Add(ds.Tables(0).Rows(x).Item("TipoVeicolo").ToString)
        Next
        txtTipoVeicolo.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtTipoVeicolo.AutoCompleteCustomSource = strZZ
        txtTipoVeicolo.AutoCompleteMode = AutoCompleteMode.SuggestAppend

    End Sub
    ''' <summary>
    ''' Copies the vehicle whose key is intIDVeicolo into the text boxes, trimming stored padding
    ''' and turning DBNull into an empty box.
    ''' </summary>
    Private Sub VisVeicoloSelezionato()
        Dim strSQL As String
        strSQL = "SELECT * FROM TabVeicoli WHERE IDVeicolo = '" & intIDVeicolo & "'"

        Dim comm As SqlClient.SqlCommand = cl._command_for_SqlDataReader(strSQL)
        ' CommandBehavior.CloseConnection makes closing the reader also close the connection it
        ' uses.
        Dim reader As SqlClient.SqlDataReader = comm.ExecuteReader(CommandBehavior.CloseConnection)

        ' When no row matches, the loop body never runs, so neither the boxes nor the deadline
        ' grid are changed.
        While reader.Read()
            If reader.Item("IDVeicolo") Is System.DBNull.Value Then
                txtIDVeicolo.Text = Nothing
            Else
                txtIDVeicolo.Text = Trim(reader.Item("IDVeicolo"))
            End If
            If reader.Item("TipoVeicolo") Is System.DBNull.Value Then
                txtTipoVeicolo.Text = Nothing
            Else
                txtTipoVeicolo.Text = Trim(reader.Item("TipoVeicolo"))
            End If
            If reader.Item("Targa") Is System.DBNull.Value Then
                txtTarga.Text = Nothing
            Else
                txtTarga.Text = Trim(reader.Item("Targa"))
            End If
            If reader.Item("Telaio") Is System.DBNull.Value Then
                txtTelaio.Text = Nothing
            Else
                txtTelaio.Text = Trim(reader.Item("Telaio"))
            End If
            If reader.Item("Immatricolazione") Is System.DBNull.Value Then
                txtImmatricolazione.Text = Nothing
            Else
                txtImmatricolazione.Text = Trim(reader.Item("Immatricolazione"))
            End If
            If reader.Item("Alimentazione") Is System.DBNull.Value Then
                txtAlimentazione.Text = Nothing
            Else
                txtAlimentazione.Text = Trim(reader.Item("Alimentazione"))
            End If
            FiltraScadenzeVeicolo()
        End While
    End Sub
    ''' <summary>
    ''' Reloads the grid with this vehicle's deadlines joined to their type description, earliest
    ''' date first, then refreshes the count label and the red marking; every change to the
    ''' deadlines ends by calling it.
    ''' </summary>
    Sub FiltraScadenzeVeicolo()
        Dim strSQL As String
        strSQL = "SELECT N.IDScadenzaVeicolo, N.IDVeicolo, N.IDTipoScadenza, N.DataScadenza, TabVeicoliTipoScadenze.Descrizione " _
                    & "FROM ElencoScadenzeVeicoli N INNER JOIN " _
                    & "TabVeicoliTipoScadenze ON N.IDTipoScadenza = TabVeicoliTipoScadenze.IDTipoScadenza " _
                    & "WHERE N.IDVeicolo = '" & intIDVeicolo & "' ORDER BY N.DataScadenza "
        Dim dt As New DataTable
        dt = cl._DataTable(strSQL, DB_connessione.GetConnectionString)
        ' With automatic columns off, only the designer columns appear, and each picks its field
        ' by DataPropertyName, for example DataScadenza and Descrizione.
        dgScadenzeVeicoli.AutoGenerateColumns = False
        dgScadenzeVeicoli.DataSource = dt
        TOTSCADENZE()
        EvidenziaValoriInScadenza()
    End Sub
    ''' <summary>
    ''' Counts ElencoScadenzeVeicoli rows for intIDVeicolo directly, without the join the grid uses,
    ''' so a deadline whose type row is missing is counted here but not listed. Nuovo calls it with
    ''' the key at 0 to reset the label.
    ''' </summary>
    Sub TOTSCADENZE()
        Dim intCount As Integer
        intCount = cl._sqlScalar_int("SELECT COUNT(*) AS CONTA FROM ElencoScadenzeVeicoli WHERE IDVeicolo = '" & intIDVeicolo & "'")
        lblTotScadenze.Text = "Tot. Scadenze: " & intCount
    End Sub
    ''' <summary>
    ''' Colours each row by comparing its date with DateTime.Now, time of day included. A deadline
    ''' stored for today at 00:00 is already earlier than now at 09:30, so it turns red on its own
    ''' day.
    ''' </summary>
    Sub EvidenziaValoriInScadenza()
        For Each row As DataGridViewRow In dgScadenzeVeicoli.Rows
            Dim dteDataOdierna As DateTime
            dteDataOdierna = DateTime.Now
            If row.Cells("COl_DataScadenza_").Value < dteDataOdierna Then
                ' The red is the same colour as the Panel3 swatch beside the "= Scadute" legend.
                dgScadenzeVeicoli.Rows(row.Index).DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(238, 17, 17)
            Else
                dgScadenzeVeicoli.Rows(row.Index).DefaultCellStyle.ForeColor = System.Drawing.Color.Black
            End If
        Next
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub
    Private Sub Nuovo()
        ' The ID box is cleared before plate and chassis, because the duplicate check reads this
        ' box to decide whether to exclude the current vehicle.
        txtIDVeicolo.Text = Nothing
        txtTipoVeicolo.Text = Nothing
        txtTarga.Text = Nothing
        txtImmatricolazione.Text = Nothing
        txtAlimentazione.Text = Nothing
        txtTelaio.Text = Nothing
        ' Unbinding the grid removes the previous vehicle's deadlines from the screen.
        dgScadenzeVeicoli.DataSource = Nothing

        ' Key 0 with Registra True makes the next save insert, and blocks deletion and deadline
        ' entry until then.
        intIDVeicolo = 0
        Registra = True
        txtTipoVeicolo.Focus()
        TOTSCADENZE()
    End Sub

    ''' <summary>
    ''' Every input box is highlighted through YellowColor while it has focus and restored through
    ''' WhiteColor when focus leaves.
    ''' </summary>
    Private Sub txtTipoVeicolo_GotFocus(sender As Object, e As EventArgs) Handles txtTipoVeicolo.GotFocus
        YellowColor(txtTipoVeicolo)
    End Sub

    Private Sub txtTipoVeicolo_LostFocus(sender As Object, e As EventArgs) Handles txtTipoVeicolo.LostFocus
        WhiteColor(txtTipoVeicolo)
    End Sub

    Private Sub txtTarga_GotFocus(sender As Object, e As EventArgs) Handles txtTarga.GotFocus
        YellowColor(txtTarga)
    End Sub

    Private Sub txtTarga_LostFocus(sender As Object, e As EventArgs) Handles txtTarga.LostFocus
        WhiteColor(txtTarga)
    End Sub

    Private Sub txtImmatricolazione_GotFocus(sender As Object, e As EventArgs) Handles txtImmatricolazione.GotFocus
        YellowColor(txtImmatricolazione)
    End Sub

    Private Sub txtImmatricolazione_LostFocus(sender As Object, e As EventArgs) Handles txtImmatricolazione.LostFocus
        WhiteColor(txtImmatricolazione)
    End Sub

    Private Sub txtAlimentazione_GotFocus(sender As Object, e As EventArgs) Handles txtAlimentazione.GotFocus
        YellowColor(txtAlimentazione)
    End Sub

    Private Sub txtAlimentazione_LostFocus(sender As Object, e As EventArgs) Handles txtAlimentazione.LostFocus
        WhiteColor(txtAlimentazione)
    End Sub

    Private Sub txtTelaio_GotFocus(sender As Object, e As EventArgs) Handles txtTelaio.GotFocus
        YellowColor(txtTelaio)
    End Sub

    Private Sub txtTelaio_LostFocus(sender As Object, e As EventArgs) Handles txtTelaio.LostFocus
        WhiteColor(txtTelaio)
    End Sub

    Private Sub btnTipoScadenza_Click(sender As Object, e As EventArgs) Handles btnTipoScadenza.Click
        ' intElementoSel is set to 0 before the dialog opens, so if the dialog does not change it
        ' the combo is given value 0 afterwards.
        intElementoSel = 0
        Dim frm As New DlgTipoScadenzeVeicoli
        frm.Owner = Me
        frm.ShowDialog()
        ' The list is reloaded after the modal dialog closes so types added there appear, and the
        ' selection is applied only after this rebind.
        PopolaTipoScadenza()

        If intElementoSel = 0 Or intElementoSel = 0 Then
            cmbTipoScadenza.SelectedValue = intElementoSel
        Else
            cmbTipoScadenza.SelectedValue = intElementoSel
        End If

    End Sub
    ''' <summary>
    ''' Binds the combo to every deadline type; ValueMember makes SelectedValue the IDTipoScadenza
    ''' that new deadlines store, and this DisplayMember replaces the one set in the designer.
    ''' </summary>
    Sub PopolaTipoScadenza()
        Dim ds As New DataSet
        ds = cl._DataSet("SELECT IDTipoScadenza, Descrizione FROM TabVeicoliTipoScadenze", "TabVeicoliTipoScadenze")
        cmbTipoScadenza.DataSource = ds.Tables("TabVeicoliTipoScadenze")
        cmbTipoScadenza.DisplayMember = "Descrizione"
        cmbTipoScadenza.ValueMember = "IDTipoScadenza"
    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        InserisciModificaRiga()
    End Sub
    Sub InserisciModificaRiga()
        ' The labels are kept current by the TextChanged handlers and are the only duplicate check
        ' at save time.
        If lblErrTelaio.Visible = True Then
            MessageBoxAutoClose.Show("Telaio già presente!", "Attenzione")
            txtTelaio.Focus()
            Exit Sub
        End If
        If lblErrTarga.Visible = True Then
            MessageBoxAutoClose.Show("Targa già presente!", "Attenzione")
            txtTarga.Focus()
            Exit Sub
        End If

        ' A new record is inserted without asking; an existing one is updated only after the user
        ' answers Yes.
        If Registra = True Then
            Inserisci()
        Else
            Dim risposta As String
            risposta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            If risposta = vbYes Then

                Modifica()
            ElseIf risposta = vbNo Then
                ' Answering No leaves the record and the autocomplete lists unchanged.
                Exit Sub
            End If
        End If
        ' Rebuilding both lists offers any fuel or type value that was just saved.
        PopolaTxtAlimentazione()
        PopolaTxtTipoVeicolo()
    End Sub
    ''' <summary>
    ''' Inserts the trimmed field values as a new TabVeicoli row; only the plate is required, and
    ''' the other fields may be saved as empty strings.
    ''' </summary>
    Sub Inserisci()
        Try
            Dim strTipoVeicolo As String = Trim(txtTipoVeicolo.Text)
            Dim strTarga As String = Trim(txtTarga.Text)
            Dim strImmatricolazione As String = Trim(txtImmatricolazione.Text)
            Dim strTelaio As String = Trim(txtTelaio.Text)
            Dim strAlimentazione As String = Trim(txtAlimentazione.Text)
            If VerificaLunghezzaNulla.Len2(strTarga) = 0 Then
                MessageBox.Show("Campo targa obbligatorio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtTarga.Focus()
                Exit Sub
            End If
            Dim strsql As String

            ' Values travel as parameters; IDVeicolo is not listed, so the database supplies the
            ' key.
            strsql = "INSERT INTO TabVeicoli (TipoVeicolo, Targa, Telaio, Immatricolazione, Alimentazione) " _
              & " VALUES (@TipoVeicolo, @Targa, @Telaio, @Immatricolazione, @Alimentazione) "

            Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim cmd As New SqlClient.SqlCommand(strsql, cn)

                cmd.Parameters.AddWithValue("@TipoVeicolo", strTipoVeicolo)
                cmd.Parameters.AddWithValue("@Targa", strTarga)
                cmd.Parameters.AddWithValue("@Telaio", strTelaio)
                cmd.Parameters.AddWithValue("@Immatricolazione", strImmatricolazione)
                cmd.Parameters.AddWithValue("@Alimentazione", strAlimentazione)
                cn.Open()


                Dim nRowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", nRowsAffected)
                cn.Close()
                ' On success the form switches to edit mode: with Registra False and intIDVeicolo
                ' set, deadlines can be added and a second Save updates this row instead of
                ' inserting another.
                If nRowsAffected > 0 Then
                    MessageBoxAutoClose.Show("Veicolo inserito correttamente", "Info")
                    Registra = False
                    Dim intID As Integer
                    ' The new key is taken as the highest IDVeicolo in the table, read by a
                    ' separate query after the insert.
                    intID = cl._sqlScalar_int("SELECT MAX(IDVeicolo) AS UltimoID FROM TabVeicoli")
                    txtIDVeicolo.Text = intID
                    intIDVeicolo = intID
                    ' Only when the owner is the vehicle list form is its list reloaded, so the
                    ' new vehicle shows there.
                    If Owner.Name = "frmElencoVeicoli" Then
                        Dim f = CType(Owner, frmElencoVeicoli)
                        With f
                            .FiltraDati()
                        End With
                    End If

                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the trimmed fields back to the row keyed by intIDVeicolo, with the same
    ''' required-plate rule as Inserisci; unlike Inserisci it does not tell the owner form to
    ''' reload.
    ''' </summary>
    Sub Modifica()

        Dim strTipoVeicolo As String = Trim(txtTipoVeicolo.Text)
        Dim strTarga As String = Trim(txtTarga.Text)
        Dim strImmatricolazione As String = Trim(txtImmatricolazione.Text)
        Dim strTelaio As String = Trim(txtTelaio.Text)
        Dim strAlimentazione As String = Trim(txtAlimentazione.Text)
        If VerificaLunghezzaNulla.Len2(strTarga) = 0 Then
            MessageBox.Show("Campo targa obbligatorio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtTarga.Focus()
            Exit Sub
        End If
        Dim strSQL As String
        strSQL = "UPDATE TabVeicoli SET [TipoVeicolo] = @TipoVeicolo ," _
                                               & "[Targa] = @Targa ," _
                                               & "[Telaio] = @Telaio ," _
                                               & "[Immatricolazione] = @Immatricolazione ," _
                                               & "[Alimentazione] = @Alimentazione " _
                                                   & "WHERE IDVeicolo = '" & intIDVeicolo & "'"
        Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlClient.SqlCommand(strSQL, cn)

            cmd.Parameters.AddWithValue("@TipoVeicolo", strTipoVeicolo)
            cmd.Parameters.AddWithValue("@Targa", strTarga)
            cmd.Parameters.AddWithValue("@Telaio", strTelaio)
            cmd.Parameters.AddWithValue("@Immatricolazione", strImmatricolazione)
            cmd.Parameters.AddWithValue("@Alimentazione", strAlimentazione)
            cn.Open()

            Dim nRowsAffected As Integer = cmd.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", nRowsAffected)
            cn.Close()

        End Using
        txtIDVeicolo.Text = intIDVeicolo
    End Sub
    Private Sub FiltraScadenze()

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaVeicoloCorrente()
    End Sub
    ''' <summary>
    ''' Does nothing while no vehicle is saved. After Yes it deletes the vehicle row first and its
    ''' deadlines second; if the vehicle delete affects no row, it stops and the form keeps the
    ''' record on screen.
    ''' </summary>
    Sub EliminaVeicoloCorrente()
        If intIDVeicolo = 0 Then Exit Sub
        Dim risposta As String
        risposta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        If risposta = vbYes Then
            Dim strsql As String
            strsql = "DELETE FROM TabVeicoli " _
                  & " WHERE IDVeicolo = '" & intIDVeicolo & "'"
            Dim cmd As New SqlClient.SqlCommand(strsql, New SqlClient.SqlConnection(DB_connessione.GetConnectionString))
            cmd.Connection.Open()
            Dim nRowsAffected As Integer = cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            If nRowsAffected = 0 Then Exit Sub
            ' Deadlines are removed by the same IDVeicolo, so none are left pointing at the
            ' deleted vehicle.
            cl._sql_comando("DELETE FROM ElencoScadenzeVeicoli" _
                  & " WHERE IDVeicolo = '" & intIDVeicolo & "'")

            If Owner.Name = "frmElencoVeicoli" Then
                Dim f = CType(Owner, frmElencoVeicoli)
                With f
                    .FiltraDati()
                End With
            End If
            ' Resetting to an empty new record means intIDVeicolo no longer names the deleted row.
            Nuovo()
        ElseIf risposta = vbNo Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A deadline needs a saved vehicle and a type chosen in the combo; the date comes from the
    ''' picker.
    ''' </summary>
    Private Sub btnAddScadenzaAuto_Click(sender As Object, e As EventArgs) Handles btnAddScadenzaAuto.Click
        Try
            If intIDVeicolo = 0 Then
                MessageBoxAutoClose.Show("Prima di inserire le scadenze è necessario salvare prima il veicolo!", "Attenzione")
                Exit Sub
            End If
            Dim intIDTipoScadenza As Integer
            Dim dteDataScadenza As Date
            If VerificaLunghezzaNulla.Len2(cmbTipoScadenza.Text) <> 0 Then
                ' SelectedValue is the IDTipoScadenza bound through ValueMember, converted to
                ' Integer.
                intIDTipoScadenza = Convert.ToInt32(cmbTipoScadenza.SelectedValue)
            Else
                MessageBox.Show("Tipo scadenza obbligatorio!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The picker shows the Short date format, so the text CDate parses carries no time
            ' part and the stored deadline falls at 00:00.
            dteDataScadenza = CDate(dteDataScadVeicoli.Text)

            Dim strsql As String
            strsql = "INSERT INTO ElencoScadenzeVeicoli (IDVeicolo, IDTipoScadenza, DataScadenza) " _
                  & " VALUES (@IDVeicolo, @IDTipoScadenza, @DataScadenza) "

            Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim cmd As New SqlClient.SqlCommand(strsql, cn)
                cmd.Parameters.AddWithValue("@IDVeicolo", intIDVeicolo)
                cmd.Parameters.AddWithValue("@IDTipoScadenza", intIDTipoScadenza)
                cmd.Parameters.AddWithValue("@DataScadenza", dteDataScadenza)
                cn.Open()
                Dim nRowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", nRowsAffected)
                cn.Close()
                ' The grid here is reloaded after a successful insert; the owner is told to reload
                ' only when it is the deadline list form.
                If nRowsAffected > 0 Then
                    FiltraScadenzeVeicolo()
                    If Owner.Name = "frmElencoScadenzeVeicoli" Then
                        Dim f = CType(Owner, frmElencoScadenzeVeicoli)
                        With f
                            .FiltraScadenzeVeicolo()
                        End With
                    End If
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Updates the date of one deadline by its IDScadenzaVeicolo, then writes the new date straight
    ''' into grid row numriga without reloading. The row therefore keeps its place even if the new
    ''' date would sort elsewhere. numriga must be that deadline's grid row, and the double-click
    ''' handler hands both values to the date dialog as intID and numRigaDg.
    ''' </summary>
    Sub AggiornaDataScadenza(intID As Integer, dteDataScad As Date, numriga As Integer)
        Dim strSQL As String
        strSQL = "UPDATE ElencoScadenzeVeicoli SET [DataScadenza] = @DataScadenza " _
                                               & " WHERE IDScadenzaVeicolo = '" & intID & "'"
        Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New SqlClient.SqlCommand(strSQL, cn)

            cmd.Parameters.AddWithValue("@DataScadenza", Mod_FunzioniSQL.FormattaDataISO(dteDataScad))
            Try
                cn.Open()
                cmd.ExecuteNonQuery()
                cn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End Using
        dgScadenzeVeicoli("COl_DataScadenza_", numriga).Value = dteDataScad
    End Sub
    ''' <summary>
    ''' Deletes one deadline by its key after confirmation and ignores key 0; the grid, count and
    ''' colours are refreshed only when a row was actually deleted.
    ''' </summary>
    Sub EliminaScadenza(intIDScadSelez As Integer)
        If intIDScadSelez = 0 Then Exit Sub
        Dim risposta As String
        risposta = MessageBox.Show("Eliminare la scadenza selezionata?", "Conferma eliminazione voce", MessageBoxButtons.YesNo)
        If risposta = vbYes Then
            Dim strsql As String
            strsql = "DELETE FROM ElencoScadenzeVeicoli " _
                  & " WHERE IDScadenzaVeicolo = '" & intIDScadSelez & "'"
            Dim cmd As New SqlClient.SqlCommand(strsql, New SqlClient.SqlConnection(DB_connessione.GetConnectionString))
            cmd.Connection.Open()
            Dim nRowsAffected As Integer = cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            If nRowsAffected = 0 Then Exit Sub
            FiltraScadenzeVeicolo()

        ElseIf risposta = vbNo Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides each duplicate label from a count of TabVeicoli rows holding the same trimmed
    ''' value. When the ID box holds a key, that vehicle is excluded. For example, editing vehicle 5
    ''' with plate AB123CD counts rows with Targa AB123CD and IDVeicolo other than 5, which gives 0
    ''' and keeps the label hidden; on a new record the same plate counts 1 and shows it.
    ''' </summary>
    Sub gestioneLabelTarga_Telaio(strTarga As String, strTelaio As String)
        Dim strFiltIDVeicolo As String
        If VerificaLunghezzaNulla.Len2(txtIDVeicolo.Text) <> 0 Then
            strFiltIDVeicolo = " AND IDVeicolo <> @IDVeicolo"
        Else
            strFiltIDVeicolo = Nothing
        End If

        ' An empty value hides its label without a query. Each TextChanged handler passes the
        ' other value as an empty string, so a change in one box recomputes that box's label and
        ' hides the other.
        If VerificaLunghezzaNulla.Len2(strTarga) <> 0 Or strTarga <> Nothing Then
            If ContaDuplicati("SELECT COUNT (*) FROM TabVeicoli WHERE Targa = @Valore" & strFiltIDVeicolo, Trim(strTarga)) <> 0 Then
                lblErrTarga.Visible = True
            Else
                lblErrTarga.Visible = False
            End If
        Else
            lblErrTarga.Visible = False
        End If

        If VerificaLunghezzaNulla.Len2(strTelaio) <> 0 Or strTelaio <> Nothing Then
            If ContaDuplicati("SELECT COUNT (*) FROM TabVeicoli WHERE Telaio = @Valore" & strFiltIDVeicolo, Trim(strTelaio)) <> 0 Then
                lblErrTelaio.Visible = True
            Else
                lblErrTelaio.Visible = False

            End If
        Else
            lblErrTelaio.Visible = False
        End If

    End Sub

    Private Function ContaDuplicati(strSQL As String, strValore As String) As Integer
        Using cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Using cmd As New SqlClient.SqlCommand(strSQL, cn)
                cmd.Parameters.AddWithValue("@Valore", strValore)
                If VerificaLunghezzaNulla.Len2(txtIDVeicolo.Text) <> 0 Then
                    cmd.Parameters.AddWithValue("@IDVeicolo", txtIDVeicolo.Text)
                End If
                cn.Open()
                ' Returning from inside the Using blocks still disposes the command and the
                ' connection.
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs the duplicate query on every keystroke in the plate box.
    ''' </summary>
    Private Sub txtTarga_TextChanged(sender As Object, e As EventArgs) Handles txtTarga.TextChanged
        gestioneLabelTarga_Telaio(txtTarga.Text, "")
    End Sub

    Private Sub txtTelaio_TextChanged(sender As Object, e As EventArgs) Handles txtTelaio.TextChanged
        gestioneLabelTarga_Telaio("", txtTelaio.Text)

    End Sub

    Private Sub PanPulsanti_Paint(sender As Object, e As PaintEventArgs) Handles PanPulsanti.Paint

    End Sub

    ''' <summary>
    ''' Acts only when the double click falls on the Modifica or Elimina image column; the deadline
    ''' key is read from the hidden Col_ID_scad column of the current row.
    ''' </summary>
    Private Sub dgScadenzeVeicoli_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgScadenzeVeicoli.CellContentDoubleClick
        If dgScadenzeVeicoli.Rows.Count = 0 Then Exit Sub
        Dim intRigaCorrente As Integer = dgScadenzeVeicoli.CurrentRow.Index
        Dim intColonnaCorrente As Integer = dgScadenzeVeicoli.CurrentCell.ColumnIndex
        Dim intID = CInt(dgScadenzeVeicoli.Item("Col_ID_scad", intRigaCorrente).Value)
        ' Edit path: the current date text and row index go to the date dialog. After the dialog
        ' closes, only the colours are recomputed; the grid is not reloaded.
        If dgScadenzeVeicoli.Rows(intRigaCorrente).Cells("Col_Mod").ColumnIndex = intColonnaCorrente Then
            Dim dteData As String = dgScadenzeVeicoli.Item("COl_DataScadenza_", intRigaCorrente).Value

            Dim frm As New FrmAggDataSaldoDoc
            frm.Owner = Me
            frm.Text = "Aggiorna data scadenza veicolo"
            frm.lblData.Text = "Data Scadenza"
            frm.intID = intID
            frm.numRigaDg = intRigaCorrente
            frm.dteDataSaldoDoc.Text = dteData
            frm.ShowDialog()
            EvidenziaValoriInScadenza()
            'modifica
        End If
        ' Delete path uses EliminaScadenza, which asks for confirmation and reloads the grid
        ' itself.
        If dgScadenzeVeicoli.Rows(intRigaCorrente).Cells("Col_Del").ColumnIndex = intColonnaCorrente Then
            'elimina
            EliminaScadenza(intID)

        End If
    End Sub
End Class
