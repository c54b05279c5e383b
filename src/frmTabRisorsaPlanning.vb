Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Lists and edits the TabRisorsePlanning rows of one Tipologia at a time, either resources or
''' activities/places/events, and lets a caller pick one. The combo drives SelezionaTipologia,
''' PopolaDatagrid and Nuovo. Entering a grid row fills the edit panel through PopolaTextBox and
''' switches the form from insert mode (Registra True) to edit mode; Salva then routes to
''' InserisciRisorsa or MOdificaRisorsa. The caller sets strTipologia, FormChiamante and
''' TipoVisualizzazione before showing the form. After the form closes, the caller reads the picked
''' ID from intElementoSel, which keeps its value only when SelezionaVoce set VoceSelezionata.
''' </summary>
Public Class frmTabRisorsaPlanning
    ''' <summary>
    ''' True only after SelezionaVoce has picked a row; FormClosing reads it to decide whether
    ''' intElementoSel survives the close.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' Compared with "frmPlanning" after a save or a colour change. When it matches and that form
    ''' is open, Me.Owner is cast to frmPlanning, so the caller must then show this form with a
    ''' frmPlanning owner.
    ''' </summary>
    Public FormChiamante As String
    ''' <summary>
    ''' Current Tipologia text. It is the filter in PopolaDatagrid and the value stored on insert,
    ''' and it also decides which of the two name columns receives the single name box.
    ''' </summary>
    Public strTipologia As String

    ''' <summary>
    ''' ID of the row last entered in the grid; 0 means no record, which MOdificaRisorsa and
    ''' EliminaRigaCorrente treat as nothing to do.
    ''' </summary>
    Dim intID As Integer
    ''' <summary>
    ''' True in insert mode (set by Nuovo) and False in edit mode (set by dgGrid_RowEnter);
    ''' InserisciModificaRiga branches on it.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    ''' <summary>
    ''' Index of the row last entered or picked in the grid.
    ''' </summary>
    Dim numRiga As Integer

    Dim bitModificavalore As Boolean
    ''' <summary>
    ''' Set by the caller; "Mensile" refreshes the owner's monthly planning grid, and any other
    ''' value refreshes the daily one.
    ''' </summary>
    Public TipoVisualizzazione As String
    Private Sub frmTabRisorsaPlanning_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Runs after Load and after any grid binding done there, so the form opens empty and in
        ' insert mode whatever row the grid entered first.
        Call Nuovo()
    End Sub
    Private Sub frmTabRisorsaPlanning_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()
        ' Clears any earlier pick before the user starts browsing.
        intElementoSel = 0

        ' In VB a String compared with Nothing is also equal when it is empty, so both a missing
        ' and an empty strTipologia fall back to the resources type. Setting the combo text raises
        ' SelectedIndexChanged whenever the index changes, and that event loads the grid.
        If strTipologia = Nothing Then
            cmbTipologia.Text = "Risorse Impiegate / Nominativi"
            strTipologia = "Risorse Impiegate / Nominativi"
        Else
            cmbTipologia.Text = strTipologia
        End If


        ' Called again so that the label, the column visibility and strTipologia agree with the
        ' combo even when the text set above left the index unchanged and raised no event.
        Call SelezionaTipologia()

    End Sub

    Private Sub cmbTipologia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipologia.SelectedIndexChanged


        ' Order matters: SelezionaTipologia updates strTipologia before PopolaDatagrid filters on
        ' it, and Nuovo runs last because binding the grid enters a row and switches the form to
        ' edit mode.
        Call SelezionaTipologia()

        Call PopolaDatagrid()

        Call Nuovo()

        txtRisorsa_Attività.Focus()

    End Sub
    ''' <summary>
    ''' Only the two combo items are handled here; any other text leaves the label and the columns
    ''' as they were but still becomes strTipologia.
    ''' </summary>
    Public Sub SelezionaTipologia()

        Dim strValore As String
        strValore = cmbTipologia.Text
        Select Case strValore
            Case "Risorse Impiegate / Nominativi"
                lblRisorsa_Attività.Text = "Nome Risorsa impiegata"
                dgGrid.Columns.Item("colNominativoRisorsa").Visible = True
                dgGrid.Columns.Item("colAttivitàLuogo").Visible = False
            Case "Attività / Luogo / Evento"
                lblRisorsa_Attività.Text = "Nome Attività / Luogo / Evento"
                dgGrid.Columns.Item("colNominativoRisorsa").Visible = False
                dgGrid.Columns.Item("colAttivitàLuogo").Visible = True
        End Select

        strTipologia = cmbTipologia.Text

        Call PulisciCampi()

    End Sub
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()

    End Sub
    Private Sub frmTabRisorsaPlanning_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Browsing rows sets intElementoSel in dgGrid_RowEnter, so it is zeroed here unless
        ' SelezionaVoce confirmed the pick.
        If VoceSelezionata = False Then intElementoSel = 0

        txtID.Text = Nothing

    End Sub
    Public Sub Visualizza(intTipoDoc As Integer, strTipologia As String)

        ' The row template is set before PopolaDatagrid, so the rows bound next get the larger
        ' font and height.
        dgGrid.RowTemplate.DefaultCellStyle.Font = New Font("Microsoft San Serif", 9.75, FontStyle.Regular)
        dgGrid.RowTemplate.Height = 25

        Call PopolaDatagrid()
        Call Nuovo()

    End Sub
    ''' <summary>
    ''' Switches to insert mode: the button reads Salva, the panel is empty and Registra is True, so
    ''' the next save inserts a row.
    ''' </summary>
    Public Sub Nuovo()

        Registra = True
        btnInsert.Text = "Salva"
        Call PulisciCampi()
        bitModificavalore = True
        Me.txtRisorsa_Attività.Focus()

    End Sub
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' The name is the only required field; a zero length from Len2 stops the save with a
        ' message and puts the cursor back on the name box.
        If Len2(Me.txtRisorsa_Attività.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Campo obbligatorio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtRisorsa_Attività.Focus()

            Exit Sub
        End If

        Call InserisciModificaRiga()

    End Sub
    Public Sub InserisciModificaRiga()

        Dim Conferma As String

        ' Insert path. SpostaUltimoRecord makes the last row current, which fires RowEnter and
        ' puts the form in edit mode, so Nuovo must come after it to return to an empty insert
        ' form.
        If Registra = True Then

            Call InserisciRisorsa()
            txtID.Clear()
            Call SpostaUltimoRecord()

            Call Nuovo()
        Else
            ' The edit path asks first; only Yes runs the update, and No leaves the fields as
            ' typed.
            Conferma = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            If Conferma = vbYes Then
                Call MOdificaRisorsa()
            ElseIf Conferma = vbNo Then

            End If

        End If

    End Sub
    Public Sub InserisciRisorsa()
        Try
            ' Repeats the required-name check, so callers other than btnInsert_Click cannot insert
            ' a nameless row.
            If Len2(Me.txtRisorsa_Attività.Text) = 0 Then
                MessageBox.Show("Campo obbligatorio", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txtRisorsa_Attività.Focus()
                Exit Sub
            End If

            Dim strRisorsa_Attività As String
            strRisorsa_Attività = Trim(Me.txtRisorsa_Attività.Text)

            strRisorsa_Attività = Trim(Me.txtRisorsa_Attività.Text)

            Dim strIndirizzo As String = Trim(Me.txtIndirizzo.Text)
            Dim strCittà As String = Trim(Me.txtCittà.Text)
            Dim strCAP As String = Trim(Me.txtCap.Text)
            Dim strProvincia As String = Trim(Me.txtprovincia.Text)
            Dim strTelefono As String = Trim(Me.txtTelefono.Text)
            Dim strEmail As String = Trim(Me.txtEmail.Text)
            Dim strNote As String = Trim(Me.txtNote.Text)

            Dim strSql As String

            ' All values go through parameters. Tipologia comes from strTipologia, so the new row
            ' lands under the type currently shown.
            strSql = "INSERT INTO TabRisorsePlanning ([Tipologia], [AttivitàLuogo], [NominativoRisorsa],[Indirizzo], [Città], [Cap], [Provincia], [Telefono], [Email], [Note]) " &
                        "VALUES (@Tipologia, @AttivitàLuogo, @NominativoRisorsa, @Indirizzo, @Città, @Cap, @Provincia, @Telefono, @Email, @Note) "


            Using connection As New SqlConnection(GetConnectionString())

                Dim command As New SqlCommand(strSql, connection)

                command.Parameters.AddWithValue("@Tipologia", strTipologia)

                ' Each row fills only one name column, chosen by type, and stores the other as an
                ' empty string. For example, type "Attività / Luogo / Evento" with name "Sala A"
                ' stores AttivitàLuogo = "Sala A" and NominativoRisorsa = "".
                If strTipologia = "Risorse Impiegate / Nominativi" Then
                    command.Parameters.AddWithValue("@AttivitàLuogo", "")
                    command.Parameters.AddWithValue("@NominativoRisorsa", strRisorsa_Attività)
                Else
                    command.Parameters.AddWithValue("@AttivitàLuogo", strRisorsa_Attività)
                    command.Parameters.AddWithValue("@NominativoRisorsa", "")
                End If
                command.Parameters.AddWithValue("@Indirizzo", strIndirizzo)
                command.Parameters.AddWithValue("@Città", strCittà)
                command.Parameters.AddWithValue("@Cap", strCAP)
                command.Parameters.AddWithValue("@Provincia", strProvincia)
                command.Parameters.AddWithValue("@Telefono", strTelefono)
                command.Parameters.AddWithValue("@Email", strEmail)
                command.Parameters.AddWithValue("@Note", strNote)

                ' Database errors are shown and swallowed, so the grid refresh below still runs.
                Try
                    connection.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    connection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            Call PopolaDatagrid()

            ' Rows are ordered by name, so the last index holds the alphabetically last entry of
            ' this type.
            Dim lastIndex As Integer = dgGrid.Rows.Count - 1
            If strTipologia = "Risorse Impiegate / Nominativi" Then
                dgGrid.CurrentCell = dgGrid.Item("colNominativoRisorsa", lastIndex)
            Else
                dgGrid.CurrentCell = dgGrid.Item("colAttivitàLuogo", lastIndex)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Public Sub MOdificaRisorsa()
        ' Needs a bound row and a non-zero intID; for an Integer, comparing with Nothing is the
        ' same as comparing with 0.
        If dgGrid.RowCount = 0 Then Exit Sub
        If intID = 0 Or intID = Nothing Then Exit Sub

        'Controlla Campi obbligatori -----------------------------------------------
        If Len2(Me.txtRisorsa_Attività.Text) = 0 Then
            MessageBox.Show("Campo obbligatorio", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txtRisorsa_Attività.Focus()

            Exit Sub
        End If

        Dim strRisorsa_Attività As String
        strRisorsa_Attività = Trim(Me.txtRisorsa_Attività.Text)

        strRisorsa_Attività = Trim(Me.txtRisorsa_Attività.Text)

        Dim strIndirizzo As String = Trim(Me.txtIndirizzo.Text)
        Dim strCittà As String = Trim(Me.txtCittà.Text)
        Dim strCAP As String = Trim(Me.txtCap.Text)
        Dim strProvincia As String = Trim(Me.txtprovincia.Text)
        Dim strTelefono As String = Trim(Me.txtTelefono.Text)
        Dim strEmail As String = Trim(Me.txtEmail.Text)
        Dim strNote As String = Trim(Me.txtNote.Text)

        '-----------------------------------------------------------------
        '------------------------RICORDO LA RIGA ALLA QUALE ORDINARE IL CURSORE DOPO LA MODIFICA
        Dim rigaOld As Integer
        ' The index is remembered; after PopolaDatagrid rebinds the grid, the row holding the same
        ' ID is looked up and made current again, falling back to this same position.
        rigaOld = dgGrid.CurrentRow.Index
        '------------------------------------------------------------------

        Dim strSql As String

        ' Tipologia is not in the SET list, so an edit never moves a row to the other type; the
        ' WHERE clause takes intID as quoted text.
        strSql = "UPDATE TabRisorsePlanning SET [AttivitàLuogo] = @AttivitàLuogo ," &
            "[NominativoRisorsa] = @NominativoRisorsa ," &
            "[Indirizzo] = @Indirizzo ," &
            "[Città] = @Città ," &
            "[Cap] = @Cap ," &
            "[Provincia] = @Provincia ," &
            "[Telefono] = @Telefono ," &
            "[Email] = @Email ," &
            "[Note] = @Note " &
            " WHERE ID = '" & intID & "'"

        Using connection As New SqlConnection(GetConnectionString())

            Dim command As New SqlCommand(strSql, connection)

            ' Same split as in InserisciRisorsa: the name goes to the column for strTipologia and
            ' the other column is blanked.
            If strTipologia = "Risorse Impiegate / Nominativi" Then
                command.Parameters.AddWithValue("@AttivitàLuogo", "")
                command.Parameters.AddWithValue("@NominativoRisorsa", strRisorsa_Attività)
            Else
                command.Parameters.AddWithValue("@AttivitàLuogo", strRisorsa_Attività)
                command.Parameters.AddWithValue("@NominativoRisorsa", "")
            End If
            command.Parameters.AddWithValue("@Indirizzo", strIndirizzo)
            command.Parameters.AddWithValue("@Città", strCittà)
            command.Parameters.AddWithValue("@Cap", strCAP)
            command.Parameters.AddWithValue("@Provincia", strProvincia)
            command.Parameters.AddWithValue("@Telefono", strTelefono)
            command.Parameters.AddWithValue("@Email", strEmail)
            command.Parameters.AddWithValue("@Note", strNote)

            Try
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                connection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End Using

        Dim intIDModificato As Integer = intID
        Call PopolaDatagrid()

        For Each r As DataGridViewRow In dgGrid.Rows
            If Convert.ToInt32(r.Cells("ID").Value) = intIDModificato Then rigaOld = r.Index
        Next

        If strTipologia = "Risorse Impiegate / Nominativi" Then
            dgGrid.CurrentCell = dgGrid.Item("colNominativoRisorsa", rigaOld)
        Else
            dgGrid.CurrentCell = dgGrid.Item("colAttivitàLuogo", rigaOld)
        End If
        intID = intIDModificato

        ' Restores txtID, which lnkAssociaColoreInPLan_Click needs to be non-empty.
        txtID.Text = intID

        ' Planning entries keep their own copy of the name. This copies the new name into the
        ' TabPlanning rows whose IDRisorsa (or IDAttivitàEvento, for activities) equals intID.
        If strTipologia = "Risorse Impiegate / Nominativi" Then

            '----Aggiorna il nome nella tab Planning

            cl.UpdateSql("UPDATE TabPlanning SET " &
                         "[NomeRisorsa] = '" & Trim(Apici(strRisorsa_Attività)) & "' " &
                         "WHERE IDRisorsa ='" & intID & "'", GetConnectionString())
        Else
            cl.UpdateSql("UPDATE TabPlanning SET " &
                         "[NomeAttivitàEvento] = '" & Trim(Apici(strRisorsa_Attività)) & "' " &
                         "WHERE IDAttivitàEvento ='" & intID & "'", GetConnectionString())
        End If

        ' Refreshes only when called from frmPlanning and that form is still open; Me.Owner is
        ' cast to frmPlanning, so any other owner makes the cast fail.
        If FormChiamante = "frmPlanning" And VerificaFormAperto("frmPlanning") = True Then
            If TipoVisualizzazione = "Mensile" Then
                CType(Me.Owner, frmPlanning).PopolaDGPlanningMensile()
            Else
                CType(Me.Owner, frmPlanning).PopolaDGPLanningGiornaliero()
            End If
        End If

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Call EliminaRigaCorrente()

    End Sub
    Public Sub EliminaRigaCorrente()

        Dim Conferma As String
        Dim lngPos As Integer

        'Controlla riga da eliminare---------------------------------------------------
        If intID = 0 Or intID = Nothing Then Exit Sub

        '----Cancella la riga dal Db-------------------------------------------------------
        Conferma = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)

        ' The row position is read before the delete. Making that row current on the still-bound
        ' old data fills the panel through RowEnter; PopolaDatagrid then rebinds, and intID = 0
        ' plus Nuovo leave an empty insert form.
        If Conferma = vbYes Then
            lngPos = dgGrid.CurrentRow.Index
            Call SQL_Elimina_InTabRisorsePlanning(intID)
            If strTipologia = "Risorse Impiegate / Nominativi" Then
                dgGrid.CurrentCell = dgGrid.Item("colNominativoRisorsa", lngPos)
            Else
                dgGrid.CurrentCell = dgGrid.Item("colAttivitàLuogo", lngPos)
            End If

            Call PopolaDatagrid()
            intID = 0
            Call Nuovo()
        ElseIf Conferma = vbNo Then
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Opens its own connection and deletes by the ID argument, which is put into the SQL as quoted
    ''' text; TabPlanning rows that point at this ID are not touched here.
    ''' </summary>
    Public Sub SQL_Elimina_InTabRisorsePlanning(intID As Integer)
        Dim strSql As String
        Dim cn As New SqlConnection(GetConnectionString())
        cn.Open()

        strSql = "DELETE FROM TabRisorsePlanning  WHERE ID = '" & intID & "'"
        Dim cmd = New SqlCommand(strSql, cn)
        cmd.ExecuteNonQuery()
        cn.Close()

    End Sub
    ''' <summary>
    ''' Makes the last grid row current, in the name column shown for the type; this fires
    ''' dgGrid_RowEnter, which loads that row into the panel.
    ''' </summary>
    Public Sub SpostaUltimoRecord()

        Dim intNumeroUltimoRec As Integer
        intNumeroUltimoRec = dgGrid.RowCount - 1
        If strTipologia = "Risorse Impiegate / Nominativi" Then
            dgGrid.CurrentCell = dgGrid.Item("colNominativoRisorsa", intNumeroUltimoRec)
        Else
            dgGrid.CurrentCell = dgGrid.Item("colAttivitàLuogo", intNumeroUltimoRec)
        End If

    End Sub
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter

        If dgGrid.RowCount = 0 Then
            Exit Sub
        Else
            ' Entering a row copies its ID into intElementoSel, intID and txtID, loads the record
            ' and switches to edit mode. VoceSelezionata goes back to False, so a merely browsed
            ' row is cleared again on close.
            intElementoSel = dgGrid.Item("ID", e.RowIndex).Value
            intID = dgGrid.Item("ID", e.RowIndex).Value
            txtID.Text = dgGrid.Item("ID", e.RowIndex).Value


            numRiga = 0
            numRiga = e.RowIndex

            Call PopolaTextBox()
            btnInsert.Text = "Modifica"
            VoceSelezionata = False
            Registra = False
        End If

    End Sub
    ''' <summary>
    ''' Rebinds dgGrid to a fresh DataSet from cl._DataSet, filtered by strTipologia and ordered by
    ''' the type's name column. An optional strID narrows the result to one ID. An empty string
    ''' compares equal to Nothing and adds no filter, while non-numeric text makes Convert.ToInt32
    ''' throw.
    ''' </summary>
    Public Sub PopolaDatagrid(Optional strID As String = Nothing)
        Dim sb As New StringBuilder
        Dim strSql As String
        '-------------------------------------------------------
        '------Limita fetch a chi mi serve
        If strID <> Nothing Then
            Dim intID As Integer
            intID = System.Convert.ToInt32(strID)
            sb.Append("AND ID = '" & intID & "'")
        End If

        If strTipologia = "Risorse Impiegate / Nominativi" Then
            sb.Append(" ORDER BY NominativoRisorsa")
        Else
            sb.Append(" ORDER BY AttivitàLuogo")
        End If

        ' Single quotes in strTipologia are doubled inside the literal. Example: type "Attività /
        ' Luogo / Evento" with strID "5" gives WHERE Tipologia ='Attività / Luogo / Evento' AND ID
        ' = '5' ORDER BY AttivitàLuogo.
        strSql = "SELECT * FROM TabRisorsePlanning WHERE Tipologia ='" & Replace(strTipologia, "'", "''") & "' " & sb.ToString().Substring(0)

        Dim ds As DataSet
        ds = New DataSet
        ds = cl._DataSet(strSql, "TabRisorsePlanning")

        ' With AutoGenerateColumns off, only the designer columns show, each matched to a table
        ' field through its DataPropertyName.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = ds
        dgGrid.DataMember = "TabRisorsePlanning"
    End Sub
    Public Sub PopolaTextBox()
        Dim Ds As New DataSet
        Dim strAutoNumeroRischio As String
        Dim strColoreAttività As String
        ' With intID 0 the fields are cleared; the query below then finds no row and the loop does
        ' nothing.
        If intID = 0 Then Call PulisciCampi()
        '----------------------------------------------------------
        Ds = cl._DataSet("SELECT * FROM TabRisorsePlanning WHERE ID = '" & intID & "'", "TabRisorsePlanning")

        ' The lookup is by ID, so only the one matching row is expected; its Tipologia also resets
        ' strTipologia and the combo.
        For i = 0 To Ds.Tables(0).Rows.Count - 1

            strTipologia = Ds.Tables(0).Rows(i).Item("Tipologia")

            cmbTipologia.Text = Ds.Tables(0).Rows(i).Item("Tipologia")

            txtID.Text = Ds.Tables(0).Rows(i).Item("ID")

            txtIndirizzo.Text = Ds.Tables(0).Rows(i).Item("Indirizzo")
            txtCittà.Text = Ds.Tables(0).Rows(i).Item("Città")
            txtCap.Text = Ds.Tables(0).Rows(i).Item("Cap")
            txtprovincia.Text = Ds.Tables(0).Rows(i).Item("Provincia")
            txtTelefono.Text = Ds.Tables(0).Rows(i).Item("Telefono")
            txtEmail.Text = Ds.Tables(0).Rows(i).Item("Email")
            txtNote.Text = Ds.Tables(0).Rows(i).Item("Note")

            If strTipologia = "Risorse Impiegate / Nominativi" Then
                txtRisorsa_Attività.Text = Ds.Tables(0).Rows(i).Item("NominativoRisorsa")

                ' Colours are stored as the decimal text of Color.ToArgb. DBNull becomes "-1" and
                ' an empty value becomes "-8323200", and then Convert.ToInt32 and Color.FromArgb
                ' rebuild the swatch.
                If Ds.Tables(0).Rows(i).Item("ColoreAssociatoRisorsa") Is DBNull.Value Then
                    strAutoNumeroRischio = "-1"
                Else
                    strAutoNumeroRischio = Ds.Tables(0).Rows(i).Item("ColoreAssociatoRisorsa")
                End If
                If Len2(strAutoNumeroRischio) = 0 Then
                    strAutoNumeroRischio = "-8323200"
                End If
                lblVisColAssociato.BackColor = Color.FromArgb(Convert.ToInt32(strAutoNumeroRischio))
            Else
                txtRisorsa_Attività.Text = Ds.Tables(0).Rows(i).Item("AttivitàLuogo")

                ' Activities use their own colour column and fall back to "-128" both for DBNull
                ' and for an empty value.
                If Ds.Tables(0).Rows(i).Item("ColoreAssociatoAttività") Is DBNull.Value Then
                    strColoreAttività = "-128"
                Else
                    strColoreAttività = Ds.Tables(0).Rows(i).Item("ColoreAssociatoAttività")
                End If
                If Len2(strColoreAttività) = 0 Then
                    strColoreAttività = "-128"
                End If
                lblVisColAssociato.BackColor = Color.FromArgb(Convert.ToInt32(strColoreAttività))
            End If


        Next

    End Sub
    ''' <summary>
    ''' Empties every edit box and resets the swatch to the default for the combo's type. The ID box
    ''' is cleared too, so lnkAssociaColoreInPLan_Click does nothing until a row is entered.
    ''' </summary>
    Private Sub PulisciCampi()
        txtID.Clear()
        txtRisorsa_Attività.Clear()
        txtIndirizzo.Clear()
        txtCittà.Clear()
        txtCap.Clear()
        txtprovincia.Clear()
        txtTelefono.Clear()
        txtEmail.Clear()
        txtNote.Clear()

        If cmbTipologia.Text = "Risorse Impiegate / Nominativi" Then
            lblVisColAssociato.BackColor = Color.FromArgb(Convert.ToInt32("-8323328"))
        Else
            lblVisColAssociato.BackColor = Color.FromArgb(Convert.ToInt32("-128"))
        End If

    End Sub
    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown

        ' Delete pressed on the grid goes through the same confirmation as btnDel.
        If e.KeyCode = Keys.Delete Then
            Call EliminaRigaCorrente()
        End If

    End Sub
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Call Nuovo()

    End Sub
    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick

        Call SelezionaVoce()

    End Sub
    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click

        Call SelezionaVoce()
    End Sub
    ''' <summary>
    ''' With rows present, stores the current row's ID in intElementoSel and sets VoceSelezionata
    ''' before closing, so FormClosing keeps the pick. With no rows, nothing is picked and the form
    ''' stays open.
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid.Item("ID", numRiga).Value

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its default error dialog for cell values it
    ''' cannot display.
    ''' </summary>
    Private Sub dgGrid_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgGrid.DataError


    End Sub

    Private Sub txtRisorsa_Attività_GotFocus(sender As Object, e As EventArgs) Handles txtRisorsa_Attività.GotFocus
        ' Each edit box is highlighted by YellowColor while it has focus and reset by WhiteColor
        ' when it loses focus.
        Call YellowColor(txtRisorsa_Attività)
    End Sub

    Private Sub txtRisorsa_Attività_LostFocus(sender As Object, e As EventArgs) Handles txtRisorsa_Attività.LostFocus
        Call WhiteColor(txtRisorsa_Attività)
    End Sub

    Private Sub txtIndirizzo_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo.GotFocus
        Call YellowColor(txtIndirizzo)
    End Sub

    Private Sub txtIndirizzo_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo.LostFocus
        Call WhiteColor(txtIndirizzo)
    End Sub

    Private Sub txtCittà_GotFocus(sender As Object, e As EventArgs) Handles txtCittà.GotFocus
        Call YellowColor(txtCittà)
    End Sub

    Private Sub txtCittà_LostFocus(sender As Object, e As EventArgs) Handles txtCittà.LostFocus
        Call WhiteColor(txtCittà)
    End Sub

    Private Sub txtCap_GotFocus(sender As Object, e As EventArgs) Handles txtCap.GotFocus
        Call YellowColor(txtCap)
    End Sub

    Private Sub txtCap_LostFocus(sender As Object, e As EventArgs) Handles txtCap.LostFocus
        Call WhiteColor(txtCap)
    End Sub

    Private Sub txtprovincia_GotFocus(sender As Object, e As EventArgs) Handles txtprovincia.GotFocus
        Call YellowColor(txtprovincia)
    End Sub

    Private Sub txtprovincia_LostFocus(sender As Object, e As EventArgs) Handles txtprovincia.LostFocus
        Call WhiteColor(txtprovincia)
    End Sub

    Private Sub txtTelefono_GotFocus(sender As Object, e As EventArgs) Handles txtTelefono.GotFocus
        Call YellowColor(txtTelefono)
    End Sub

    Private Sub txtTelefono_LostFocus(sender As Object, e As EventArgs) Handles txtTelefono.LostFocus
        Call WhiteColor(txtTelefono)
    End Sub

    Private Sub txtEmail_GotFocus(sender As Object, e As EventArgs) Handles txtEmail.GotFocus
        Call YellowColor(txtEmail)
    End Sub

    Private Sub txtEmail_LostFocus(sender As Object, e As EventArgs) Handles txtEmail.LostFocus
        Call WhiteColor(txtEmail)
    End Sub

    Private Sub txtNote_GotFocus(sender As Object, e As EventArgs) Handles txtNote.GotFocus
        Call YellowColor(txtNote)
    End Sub

    Private Sub txtNote_LostFocus(sender As Object, e As EventArgs) Handles txtNote.LostFocus
        Call WhiteColor(txtNote)
    End Sub

    Private Sub lnkAssociaColoreInPLan_Click(sender As Object, e As EventArgs) Handles lnkAssociaColoreInPLan.Click
        ' Works only on a saved record, because the ID comes from txtID; a new, unsaved entry has
        ' an empty box and the link does nothing.
        If Len2(txtID.Text) = 0 Then Exit Sub

        Dim intID_ As Integer
        intID_ = Convert.ToInt32(txtID.Text)

        ' Cancel leaves both the swatch and the database unchanged.
        If ColorDialog1.ShowDialog() = DialogResult.Cancel Then
        Else

            lblVisColAssociato.BackColor = ColorDialog1.Color

            Dim strColore As String
            ' The Integer from ToArgb is stored as its decimal text, which PopolaTextBox turns
            ' back with Convert.ToInt32. Example: pure blue, ARGB FF0000FF, gives -16776961 and is
            ' saved as '-16776961'.
            strColore = ColorDialog1.Color.ToArgb()

            '----Aggiorna tabRisorse Planning
            If cmbTipologia.Text = "Risorse Impiegate / Nominativi" Then
                ' The column is chosen by the combo's type and matches the one PopolaTextBox reads
                ' for that type.
                cl.UpdateSql("UPDATE TabRisorsePlanning SET [ColoreAssociatoRisorsa] = '" & Trim(Apici(strColore)) & "' WHERE ID ='" & intID_ & "'", GetConnectionString())
            Else
                cl.UpdateSql("UPDATE TabRisorsePlanning SET [ColoreAssociatoAttività] = '" & Trim(Apici(strColore)) & "' WHERE ID ='" & intID_ & "'", GetConnectionString())
            End If

            ' Refreshes the owning planning view so the new colour shows, under the same owner
            ' rule as in MOdificaRisorsa.
            If FormChiamante = "frmPlanning" And VerificaFormAperto("frmPlanning") = True Then
                If TipoVisualizzazione = "Mensile" Then
                    CType(Me.Owner, frmPlanning).PopolaDGPlanningMensile()
                Else
                    CType(Me.Owner, frmPlanning).PopolaDGPLanningGiornaliero()
                End If
            End If

        End If

    End Sub
End Class
