' Edits one outgoing mail account stored in TabServerEmail, or registers a new one, and can send a
' test message using the values on screen. On load, the row for intIDServerPosta is read into the
' text boxes and check boxes. Saving reads the controls back and issues an UPDATE for that ID when
' bitRegistra is False, or an INSERT when it is True; after an insert the new identity becomes
' intIDServerPosta and bitRegistra is cleared. Callers set intIDServerPosta and bitRegistra before
' showing the form, and NUovoAccount switches an open form into insert mode. After each save, an
' owner form named FrmAccountPosta is asked to repopulate its grid.
Imports System.Net.Mail
Imports System.Text
Public Class frmImpostazioniEmail

    ''' <summary>
    ''' Toggle between 0 and 1 that the timer reads to alternate the two info-button images.
    ''' </summary>
    Dim contatic As Integer = 0
    ''' <summary>
    ''' True means the next save inserts a new row; False means it updates the row identified by
    ''' intIDServerPosta. It is set back to False after a successful insert, so later saves update
    ''' that same row.
    ''' </summary>
    Public bitRegistra As Boolean
    ''' <summary>
    ''' Key of the account being edited; 0 marks a new, unsaved account. The loader overwrites it
    ''' with the ID of the row it reads, and the insert overwrites it with the new identity.
    ''' </summary>
    Public intIDServerPosta As Integer


    Private Sub btnCloseCL_Click(sender As System.Object, e As System.EventArgs) Handles btnCloseCL.Click
        ' abbandona il form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shown runs after Load has filled the controls; for ID 0 the user starts typing a new
    ''' account, so the cursor goes to the first field.
    ''' </summary>
    Private Sub frmImpostazioniEmail_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If intIDServerPosta = 0 Then
            txtDescrizioneAccount.Focus()
        End If

    End Sub

    Private Sub frmImpostazioniEmail_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Selects the row for the current ID; the loader then fills the controls, and the timer
        ' starts alternating the info icon.
        Dim strsql As String = "SELECT * FROM TabServerEmail where IDServerPosta = '" & Me.intIDServerPosta & "'"
        FiltraserverPredef(strsql)
        TimerCambioImmagine.Start()

    End Sub
    ''' <summary>
    ''' Fills the controls from the rows of the query result. With zero rows nothing changes. With
    ''' several rows each one overwrites the previous, so the last row wins, including for
    ''' intIDServerPosta. Text columns are trimmed, and NULL becomes an empty string or an unchecked
    ''' box.
    ''' </summary>
    Public Sub FiltraserverPredef(ByVal strSql As String)
        Dim ds As New DataSet
        ds = cl._DataSet(strSql, "TabServerEmail")
        ' Last row index, not a column count: for one row it is 0 and the loop runs once; for no
        ' rows it is -1 and the loop body is skipped.
        Dim ColNumber As Integer = ds.Tables(0).Rows.Count - 1

        For i = 0 To ColNumber

            ' Taken from the row, so that later UPDATEs target the row that was actually loaded.
            intIDServerPosta = ds.Tables(0).Rows(i).Item("IDServerPosta")

            If ds.Tables(0).Rows(i).Item("DescrizioneAccount") Is DBNull.Value Then
                Me.txtDescrizioneAccount.Text = ""
            Else
                Me.txtDescrizioneAccount.Text = Trim(ds.Tables(0).Rows(i).Item("DescrizioneAccount"))
            End If

            If ds.Tables(0).Rows(i).Item("DestinatariPredefiniti") Is DBNull.Value Then
                Me.txtDestinatariPredefiniti.Text = ""
            Else
                Me.txtDestinatariPredefiniti.Text = Trim(ds.Tables(0).Rows(i).Item("DestinatariPredefiniti"))
            End If

            If ds.Tables(0).Rows(i).Item("DestinatariPredefinitiCcn") Is DBNull.Value Then
                Me.txtDestinatariPredefinitiCcn.Text = ""
            Else
                Me.txtDestinatariPredefinitiCcn.Text = Trim(ds.Tables(0).Rows(i).Item("DestinatariPredefinitiCcn"))
            End If

            If ds.Tables(0).Rows(i).Item("EmailMIttente") Is DBNull.Value Then
                Me.txtEmailMittente.Text = ""
            Else
                Me.txtEmailMittente.Text = Trim(ds.Tables(0).Rows(i).Item("EmailMIttente"))
            End If

            If ds.Tables(0).Rows(i).Item("Username") Is DBNull.Value Then
                Me.txtUsername.Text = ""
            Else
                Me.txtUsername.Text = Trim(ds.Tables(0).Rows(i).Item("Username"))
            End If

            If ds.Tables(0).Rows(i).Item("Password") Is DBNull.Value Then
                Me.txtPassword.Text = ""
            Else
                Me.txtPassword.Text = Trim(ds.Tables(0).Rows(i).Item("Password"))
            End If

            If ds.Tables(0).Rows(i).Item("ServerSMTP") Is DBNull.Value Then
                Me.txtServerSMTP.Text = ""
            Else
                Me.txtServerSMTP.Text = Trim(ds.Tables(0).Rows(i).Item("ServerSMTP"))
            End If

            If ds.Tables(0).Rows(i).Item("PortaSMTP") Is DBNull.Value Then
                Me.txtPorta.Text = ""
            Else
                Me.txtPorta.Text = Trim(ds.Tables(0).Rows(i).Item("PortaSMTP"))
            End If

            If ds.Tables(0).Rows(i).Item("EnableSSL") Is DBNull.Value Then
                Me.chkSSL.Checked = False
            Else
                ' Bit columns are assigned directly, and Visual Basic converts the boxed value to
                ' Boolean.
                Me.chkSSL.Checked = ds.Tables(0).Rows(i).Item("EnableSSL")
            End If

            If ds.Tables(0).Rows(i).Item("Credenziali") Is DBNull.Value Then
                Me.chkCredenziali.Checked = False
            Else
                Me.chkCredenziali.Checked = ds.Tables(0).Rows(i).Item("Credenziali")
            End If

            If ds.Tables(0).Rows(i).Item("ConfermaDiLettura") Is DBNull.Value Then
                Me.chkConfermaDiLettura.Checked = False
            Else
                Me.chkConfermaDiLettura.Checked = ds.Tables(0).Rows(i).Item("ConfermaDiLettura")
            End If

            If ds.Tables(0).Rows(i).Item("NomeMittente") Is DBNull.Value Then
                Me.txtNomeAccountMittente.Text = vbNullString
            Else
                Me.txtNomeAccountMittente.Text = ds.Tables(0).Rows(i).Item("NomeMittente")
            End If

            ' This second read of EmailMIttente is what the box ends up showing: the value
            ' untrimmed, or empty on NULL.
            If ds.Tables(0).Rows(i).Item("EmailMIttente") Is DBNull.Value Then
                Me.txtEmailMittente.Text = vbNullString
            Else
                Me.txtEmailMittente.Text = ds.Tables(0).Rows(i).Item("EmailMIttente")
            End If

            ' Predefinito has no NULL check, so this conversion requires a non-null value in that
            ' column. The flag also picks the caption: unchecked invites the user to make this
            ' account the default, checked states that it already is.
            Dim bitPredef As Boolean = ds.Tables(0).Rows(i).Item("Predefinito")

            Me.chkAccountPredefinito.Checked = bitPredef

            If bitPredef = False Then
                Me.chkAccountPredefinito.Text = "Imposta questo account come predefinito per l'invio"
            Else
                Me.chkAccountPredefinito.Text = "Account di posta predefinito"
            End If


        Next

    End Sub

    ''' <summary>
    ''' Validates the three required fields, clears the default flag on all rows when this account
    ''' is newly being made the default, then updates or inserts depending on bitRegistra, and
    ''' finally refreshes the owner's list.
    ''' </summary>
    Private Sub btnSalvaModello_Click(sender As System.Object, e As System.EventArgs) Handles btnSalvaModello.Click

        Dim strDescrizioneAcc As String = Trim(Me.txtDescrizioneAccount.Text)
        Dim strDestPred As String = Trim(Me.txtDestinatariPredefiniti.Text)
        Dim strDestPredCcn As String = Trim(Me.txtDestinatariPredefinitiCcn.Text)
        Dim strSMTP As String = Trim(Me.txtServerSMTP.Text)
        Dim strNomeMittente As String = Trim(Me.txtNomeAccountMittente.Text)
        Dim strEmailMittente As String = Trim(Me.txtEmailMittente.Text)
        Dim strUsername As String = Trim(Me.txtUsername.Text)
        Dim strPassword As String = Trim(Me.txtPassword.Text)
        ' The port is kept as text without trimming; the KeyPress handler only lets digits and
        ' Backspace be typed.
        Dim strPortSMTP As String = Me.txtPorta.Text
        Dim bitEnableSSL As Boolean = Me.chkSSL.Checked
        Dim bitCredentials As Boolean = Me.chkCredenziali.Checked
        Dim bitConfermaDiLEttura As Boolean = Me.chkConfermaDiLettura.Checked
        Dim bitAccountPredefinito As Boolean = Me.chkAccountPredefinito.Checked

        ' Each check stops at the first missing field, says which one it is and puts the cursor
        ' there, so nothing is written until all three are present.
        If Len(strDescrizioneAcc) = 0 Then
            MessageBox.Show("Descrizione account mancante", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtDescrizioneAccount.Focus()
            Exit Sub
        End If

        If VerificaLunghezzaNulla.Len2(strNomeMittente) = 0 Then
            MessageBox.Show("Nome mittente mancante", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtNomeAccountMittente.Focus()
            Exit Sub
        End If

        If VerificaLunghezzaNulla.Len2(strEmailMittente) = 0 Then
            MessageBox.Show("E mail mittente mancante", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtEmailMittente.Focus()
            Exit Sub
        End If

        ' verifica che non ci siano altri account predefiniti presenti nel DB
        Dim bitPredef As Boolean = cl.sqlScalar_bit("SELECT Predefinito FROM TabServerEmail WHERE IDServerPosta = '" & intIDServerPosta & "'")

        ' Only when the stored row is not yet the default and the box is now ticked: the UPDATE
        ' without a WHERE clause clears Predefinito on all rows, so after the save below this row
        ' is the single default. For a new account the lookup above uses ID 0.
        If bitPredef = False And bitAccountPredefinito = True Then
            cl._sql_comando("UPDATE TabServerEmail SET [Predefinito] = 'False' ", "")
            Me.chkAccountPredefinito.Text = "Account di posta predefinito"
        End If

        ' Update mode: the existing row keeps its ID, and every editable column is overwritten
        ' with the trimmed form values.
        If bitRegistra = False Then

            Dim strSql2 As String = "UPDATE TabServerEmail " _
                                            & " SET [Username] = @Username " _
                                            & ",[Password] = @Password " _
                                            & ",[DestinatariPredefiniti] = @DestinatariPredefiniti " _
                                            & ",[DestinatariPredefinitiCcn] = @DestinatariPredefinitiCcn " _
                                            & ",[ServerSMTP] = @ServerSMTP " _
                                            & ",[PortaSMTP] = @PortaSMTP " _
                                            & ",[EnableSSL] = @EnableSSL " _
                                            & ",[Credenziali] = @Credenziali " _
                                            & ",[ConfermaDiLettura] = @ConfermaDiLettura " _
                                            & ",[EmailMIttente] = @EmailMIttente " _
                                            & ",[NomeMittente] = @NomeMittente " _
                                            & ",[DescrizioneAccount] = @DescrizioneAccount " _
                                            & ",[Predefinito] = @Predefinito " _
                                            & "WHERE IDServerPosta = '" & intIDServerPosta & "'"

            ' Form values go in as parameters. The Using block closes the connection even when
            ' ExecuteNonQuery throws, but the exception still leaves this handler.
            Using conn As New SqlClient.SqlConnection(GetConnectionString())
                Dim cmd As New SqlClient.SqlCommand(strSql2, conn)
                cmd.Parameters.AddWithValue("@DescrizioneAccount", strDescrizioneAcc)
                cmd.Parameters.AddWithValue("@DestinatariPredefiniti", strDestPred)
                cmd.Parameters.AddWithValue("@DestinatariPredefinitiCcn", strDestPredCcn)
                cmd.Parameters.AddWithValue("@Username", strUsername)
                cmd.Parameters.AddWithValue("@Password", strPassword)
                cmd.Parameters.AddWithValue("@ServerSMTP", strSMTP)
                cmd.Parameters.AddWithValue("@PortaSMTP", strPortSMTP)
                cmd.Parameters.AddWithValue("@EnableSSL", bitEnableSSL)
                cmd.Parameters.AddWithValue("@Credenziali", bitCredentials)
                cmd.Parameters.AddWithValue("@ConfermaDiLettura", bitConfermaDiLEttura)
                cmd.Parameters.AddWithValue("@EmailMIttente", strEmailMittente)
                cmd.Parameters.AddWithValue("@NomeMittente", strNomeMittente)
                cmd.Parameters.AddWithValue("@Predefinito", bitAccountPredefinito)
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
            MessageBox.Show("Parametri configurazione posta aggiornati", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            ' Counts the existing accounts before inserting; when the result reads as none, the
            ' user is offered to make this first account the default.
            Dim numRecord As Boolean = cl.sqlScalar_bit("SELECT COUNT(IDServerPosta) FROM TabServerEmail ")

            If numRecord = 0 Then
                Dim intRispo = MessageBox.Show("Vuoi impostare questo account come predefinito?", "Messaggio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If intRispo = DialogResult.Yes Then
                    Me.chkAccountPredefinito.Checked = True
                    ' Both the box and the local flag are set, because the INSERT below reads the
                    ' local copy captured at the top of the handler.
                    bitAccountPredefinito = True
                    Me.chkAccountPredefinito.Text = "Account di posta predefinito"
                End If
            End If

            ' The column list and the VALUES list must stay in the same order; IDServerPosta is
            ' left out, so the database assigns it.
            Dim strSqlins As String = "INSERT INTO TabServerEmail ([DescrizioneAccount]" _
                & ",[DestinatariPredefiniti]" _
                & ",[DestinatariPredefinitiCcn], [Username], [Password], [ServerSMTP], [PortaSMTP], [EnableSSL], [Credenziali], [ConfermaDiLettura], [EmailMIttente], [NomeMittente], [Predefinito]" _
                & ") VALUES (@DescrizioneAccount, @DestinatariPredefiniti, @DestinatariPredefinitiCcn, @Username, @Password, @ServerSMTP, @PortaSMTP, @EnableSSL, @Credenziali, @ConfermaDiLettura, @EmailMIttente, @NomeMittente, @Predefinito) "

            Using conn As New SqlClient.SqlConnection(GetConnectionString())
                Dim cmd As New SqlClient.SqlCommand(strSqlins, conn)
                cmd.Parameters.AddWithValue("@DescrizioneAccount", strDescrizioneAcc)
                cmd.Parameters.AddWithValue("@DestinatariPredefiniti", strDestPred)
                cmd.Parameters.AddWithValue("@DestinatariPredefinitiCcn", strDestPredCcn)
                cmd.Parameters.AddWithValue("@Username", strUsername)
                cmd.Parameters.AddWithValue("@Password", strPassword)
                cmd.Parameters.AddWithValue("@ServerSMTP", strSMTP)
                cmd.Parameters.AddWithValue("@PortaSMTP", strPortSMTP)
                cmd.Parameters.AddWithValue("@EnableSSL", bitEnableSSL)
                cmd.Parameters.AddWithValue("@Credenziali", bitCredentials)
                cmd.Parameters.AddWithValue("@ConfermaDiLettura", bitConfermaDiLEttura)
                cmd.Parameters.AddWithValue("@EmailMIttente", strEmailMittente)
                cmd.Parameters.AddWithValue("@NomeMittente", strNomeMittente)
                cmd.Parameters.AddWithValue("@Predefinito", bitAccountPredefinito)
                conn.Open()
                cmd.ExecuteNonQuery()

                ' Acquisizione ID Account appena inserito
                Dim strSql As String = "SELECT @@IDENTITY AS UltimoID"
                ' Runs on the same open connection right after the insert, so @@IDENTITY returns
                ' the identity value generated on that connection.
                Dim cmd2 As New SqlClient.SqlCommand(strSql, conn)
                Dim Ultimoid = cmd2.ExecuteScalar()
                ' From here on the form is in update mode for the new row, and later saves take
                ' the UPDATE branch for this ID.
                Me.intIDServerPosta = Ultimoid
            End Using
            Me.bitRegistra = False

            MessageBox.Show("Nuovo account di posta inserito correttamente", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If


        ' Owner must be set by the caller; the grid refresh only happens when the owning form's
        ' Name matches.
        If Owner.Name = "FrmAccountPosta" Then
            CType(Owner, FrmAccountPosta).popolaDatagrid()
        End If


    End Sub

    ''' <summary>
    ''' Each text field turns yellow while it has focus and white when it leaves, through
    ''' YellowColor and WhiteColor.
    ''' </summary>
    Private Sub txtDescrizioneAccount_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizioneAccount.GotFocus
        YellowColor(txtDescrizioneAccount)
    End Sub

    Private Sub txtDescrizioneAccount_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneAccount.LostFocus
        WhiteColor(txtDescrizioneAccount)
    End Sub

    Private Sub txtDestinatariPredefiniti_GotFocus(sender As Object, e As EventArgs) Handles txtDestinatariPredefiniti.GotFocus
        YellowColor(txtDestinatariPredefiniti)
    End Sub

    Private Sub txtDestinatariPredefiniti_LostFocus(sender As Object, e As EventArgs) Handles txtDestinatariPredefiniti.LostFocus
        WhiteColor(txtDestinatariPredefiniti)
    End Sub

    Private Sub txtDestinatariPredefinitiCcn_GotFocus(sender As Object, e As EventArgs) Handles txtDestinatariPredefinitiCcn.GotFocus
        YellowColor(txtDestinatariPredefinitiCcn)
    End Sub

    Private Sub txtDestinatariPredefinitiCcn_LostFocus(sender As Object, e As EventArgs) Handles txtDestinatariPredefinitiCcn.LostFocus
        WhiteColor(txtDestinatariPredefinitiCcn)
    End Sub

    Private Sub txtServerSMTP_GotFocus(sender As Object, e As EventArgs) Handles txtServerSMTP.GotFocus
        YellowColor(txtServerSMTP)
    End Sub

    Private Sub txtServerSMTP_LostFocus(sender As Object, e As EventArgs) Handles txtServerSMTP.LostFocus
        WhiteColor(txtServerSMTP)
    End Sub

    Private Sub txtPorta_GotFocus(sender As Object, e As EventArgs) Handles txtPorta.GotFocus
        YellowColor(txtPorta)
    End Sub

    Private Sub txtPorta_LostFocus(sender As Object, e As EventArgs) Handles txtPorta.LostFocus
        WhiteColor(txtPorta)
    End Sub

    Private Sub txtUsername_GotFocus(sender As Object, e As EventArgs) Handles txtUsername.GotFocus
        YellowColor(txtUsername)
    End Sub

    Private Sub txtUsername_LostFocus(sender As Object, e As EventArgs) Handles txtUsername.LostFocus
        WhiteColor(txtUsername)
    End Sub

    Private Sub txtPassword_GotFocus(sender As Object, e As EventArgs) Handles txtPassword.GotFocus
        YellowColor(txtPassword)
    End Sub

    Private Sub txtPassword_LostFocus(sender As Object, e As EventArgs) Handles txtPassword.LostFocus
        WhiteColor(txtPassword)
    End Sub

    Private Sub txtEmailMittente_GotFocus(sender As Object, e As EventArgs) Handles txtEmailMittente.GotFocus
        YellowColor(txtEmailMittente)
    End Sub

    Private Sub txtEmailMittente_LostFocus(sender As Object, e As EventArgs) Handles txtEmailMittente.LostFocus
        WhiteColor(txtEmailMittente)
    End Sub

    Private Sub txtNomeAccountMittente_GotFocus(sender As Object, e As EventArgs) Handles txtNomeAccountMittente.GotFocus
        YellowColor(txtNomeAccountMittente)
    End Sub

    Private Sub txtNomeAccountMittente_LostFocus(sender As Object, e As EventArgs) Handles txtNomeAccountMittente.LostFocus
        WhiteColor(txtNomeAccountMittente)
    End Sub

    ''' <summary>
    ''' Rejects any key that is neither a digit nor Backspace (code 8) by marking it handled, so the
    ''' text box never receives it.
    ''' </summary>
    Private Sub txtPorta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPorta.KeyPress

        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Toggles masking: ChrW(0) turns it off and shows the password in clear, and '*' turns it back
    ''' on.
    ''' </summary>
    Private Sub chkVisPassword_Click(sender As Object, e As EventArgs) Handles chkVisPassword.Click

        If Me.txtPassword.PasswordChar = "*" Then
            Me.txtPassword.PasswordChar = ChrW(0)
        Else
            Me.txtPassword.PasswordChar = "*"c
        End If

    End Sub

    ''' <summary>
    ''' Opens the SMTP server picker as a modal dialog and copies the chosen server name into the
    ''' field; if nothing was chosen, the previous text is restored.
    ''' </summary>
    Private Sub btnServerSMTP_Click(sender As System.Object, e As System.EventArgs) Handles btnServerSMTP.Click

        Try
            ' Reset before the dialog, so that a 0 afterwards means no selection was made in it.
            intElementoSel = 0

            Dim strVar As String = Trim(Me.txtServerSMTP.Text)

            Dim opensuccessivo = New Elenco_ServerSMTP()
            opensuccessivo.Owner = Me
            opensuccessivo.ShowDialog()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                Me.txtServerSMTP.Text = strVar
            Else

                ' Fetches the picked server by its ID; if several rows come back, the last Smtp
                ' value is kept.
                Dim ds = MosSQL_tabelle.DS_TabServerSMTP(intElementoSel)
                Dim ColNumber As Integer = ds.Tables(0).Rows.Count - 1

                For i = 0 To ColNumber
                    Me.txtServerSMTP.Text = Trim(ds.Tables(0).Rows(i).Item("Smtp").ToString)

                Next i
            End If

        Catch ex As Exception
            MessageBox.Show("Errore: " & ex.Message, "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub btnNuovoAccount_Click(sender As System.Object, e As System.EventArgs) Handles btnNuovoAccount.Click
        NUovoAccount()
    End Sub

    ''' <summary>
    ''' Switches the form to insert mode: it clears every field and option and sets the ID to 0. The
    ''' next save therefore inserts, and the default check in the save handler looks up ID 0.
    ''' </summary>
    Sub NUovoAccount()
        Me.bitRegistra = True

        Me.txtDescrizioneAccount.Clear()
        Me.txtNomeAccountMittente.Clear()
        Me.txtEmailMittente.Clear()
        Me.txtDestinatariPredefiniti.Clear()
        Me.txtDestinatariPredefinitiCcn.Clear()
        Me.chkAccountPredefinito.Checked = False
        Me.chkAccountPredefinito.Text = "Imposta questo account come predefinito per l'invio"
        Me.txtServerSMTP.Clear()
        Me.txtPorta.Clear()
        Me.txtUsername.Clear()
        Me.txtPassword.Clear()
        Me.chkSSL.Checked = False
        Me.chkCredenziali.Checked = False
        Me.chkConfermaDiLettura.Checked = False

        Me.txtDescrizioneAccount.Focus()

        Me.intIDServerPosta = 0

    End Sub

    ''' <summary>
    ''' Sends one test message using the SMTP settings currently on screen, not the saved ones,
    ''' addressed to the sender address itself, while StatoInvio shows progress.
    ''' </summary>
    Private Sub btnProvaInvio_Click(sender As System.Object, e As System.EventArgs) Handles btnProvaInvio.Click

        Dim bitCredenziali As Boolean = Me.chkCredenziali.Checked
        Dim bitSSL As Boolean = Me.chkSSL.Checked
        Dim strServerSMTP As String = Me.txtServerSMTP.Text

        Dim intPorta As Integer
        ' The port is converted only when it is non-empty; an empty port leaves intPorta at 0, and
        ' the check below stops the test.
        If Not VerificaLunghezzaNulla.Len2(Me.txtPorta.Text) = 0 Then
            intPorta = Me.txtPorta.Text
        End If

        Dim strUsername As String = Me.txtUsername.Text
        Dim strPassword As String = Me.txtPassword.Text
        ' strNomeMittente holds the sender e-mail address, not the name field. It is used as From,
        ' Sender, Reply-To and read-receipt target.
        Dim strNomeMittente As String = Me.txtEmailMittente.Text

        If VerificaLunghezzaNulla.Len2(strServerSMTP) = 0 Then
            MessageBox.Show("Attenzione inserire il server di posta.", "Server di posta mancante.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtServerSMTP.Focus()
            Exit Sub
        End If

        If VerificaLunghezzaNulla.Len2(Me.txtPorta.Text) = 0 Then
            MessageBox.Show("Attenzione inserire la porta del Server in uscita.", "Porta del Server di posta mancante.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtPorta.Focus()
            Exit Sub
        End If

        If VerificaLunghezzaNulla.Len2(strUsername) = 0 Then
            MessageBox.Show("Attenzione inserire l'username.", "Username di posta mancante.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtUsername.Focus()
            Exit Sub
        End If

        If VerificaLunghezzaNulla.Len2(strPassword) = 0 Then
            MessageBox.Show("Attenzione inserire la password.", "Password di posta mancante.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtPassword.Focus()
            Exit Sub
        End If

        If VerificaLunghezzaNulla.Len2(strNomeMittente) = 0 Then
            MessageBox.Show("Attenzione inserire il mittente.", "Mittente di posta mancante.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtEmailMittente.Focus()
            Exit Sub
        End If

        ' Parametri account
        Dim strDescrizione As String = "Test Invio Evralix"

        Dim bitConfermaDiLettura As Boolean = Me.chkConfermaDiLettura.Checked
        ' With this False, the loop always takes the blocking Send call.
        Dim bitInvioSincrono As Boolean = False

        'Inizializza invio mail
        Dim SmtpEmail As New System.Net.Mail.SmtpClient()
        Dim MailRilevata As New System.Net.Mail.MailMessage()

        Try
            Dim numMail As Integer = 0

            ' Exactly one message goes out. numMail only increments when intNumLetture exceeds 1,
            ' so after the first pass numMail is still 0, and the Loop Until ends on its numMail =
            ' 0 term: 0 = 1 is false, but numMail = 0 is true.
            Dim intNumLetture As Integer = 1

            StatoInvio.Show()
            StatoInvio.Visible = True
            StatoInvio.Label1.Text = "Sto Contattando il server"
            StatoMessaggi.Label1.Text = "In Corso..."

            StatoMessaggi.Label2.Text = "1"

            If intNumLetture < 0 Then
                intNumLetture = 1
            End If


            Do

                ' Lets the progress form repaint before the blocking send.
                Application.DoEvents()

                StatoInvio.ProgressBar1.Value = 25

                ' UseDefaultCredentials is set before Credentials, and Credentials is then always
                ' given the typed username and password.
                If bitCredenziali Then
                    SmtpEmail.UseDefaultCredentials = False
                Else
                    SmtpEmail.UseDefaultCredentials = True
                End If

                SmtpEmail.Credentials = New System.Net.NetworkCredential(strUsername, strPassword)

                If bitSSL Then
                    SmtpEmail.EnableSsl = True
                Else
                    SmtpEmail.EnableSsl = False
                End If

                SmtpEmail.Host = strServerSMTP
                SmtpEmail.Port = intPorta

                MailRilevata.From = New System.Net.Mail.MailAddress(strNomeMittente, strDescrizione)
                MailRilevata.Sender = New System.Net.Mail.MailAddress(strNomeMittente, strDescrizione)
                ' The recipient is the sender's own address, so the test delivers to the
                ' configured mailbox.
                MailRilevata.To.Add(New System.Net.Mail.MailAddress(Me.txtEmailMittente.Text))

                MailRilevata.ReplyToList.Add(New MailAddress(strNomeMittente, strDescrizione))
                MailRilevata.Subject = "Messaggio prova inviato da Evralix"
                MailRilevata.SubjectEncoding = Encoding.UTF8
                MailRilevata.Body = "Messaggio di posta elettronica inviato automaticamente da Evralix durante la prova delle impostazioni dell'account."
                MailRilevata.BodyEncoding = Encoding.UTF8
                MailRilevata.IsBodyHtml = False
                ' 4000 ms limit on the synchronous send; a server that does not answer in time
                ' surfaces as an SmtpException caught below.
                SmtpEmail.Timeout = 4000

                ' With read receipt on, this header asks the receiving client to notify the sender
                ' address.
                If bitConfermaDiLettura Then MailRilevata.Headers.Add("Disposition-Notification-To", strNomeMittente)
                MailRilevata.Priority = MailPriority.High

                If bitInvioSincrono = True Then
                    Dim userState As Object = ""
                    SmtpEmail.SendAsync(MailRilevata, userState)
                Else
                    SmtpEmail.Send(MailRilevata)
                End If

                If intNumLetture > 1 Then
                    numMail = numMail + 1
                End If

                StatoInvio.ProgressBar1.Value = 75
                StatoInvio.Label1.Text = "Invio " & numMail & " di " & intNumLetture
            Loop Until ((numMail = intNumLetture) Or (StatoMessaggi.Label1.Text = "Annullato") Or numMail = 0 Or intNumLetture < 1)

            'finale
            If numMail = 0 Then
                ' With one message, numMail left the loop at 0; raising it to 1 makes it equal
                ' intNumLetture, so the success branch below runs.
                numMail = numMail + 1
            End If

            ' The success message box appears only when either form is visible; the cancel
            ' branches show a cancelled caption with the count and reset the bar instead.
            If numMail = intNumLetture And (StatoInvio.Visible = True Or Me.Visible = True) Then


                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100
                MsgBox(numMail & " email Inviata/e con successo!", MsgBoxStyle.Information, Nothing)

            ElseIf numMail = intNumLetture And (StatoInvio.Visible = False Or Me.Visible = False) Then

                StatoInvio.Label1.Text = "Invio Completato"
                StatoInvio.ProgressBar1.Value = 100

            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = False Or Me.Visible = False) Then
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & numMail & " email"
                StatoInvio.ProgressBar1.Value = 0

            ElseIf StatoMessaggi.Label1.Text = "Annullato" And (StatoInvio.Visible = True Or Me.Visible = True) Then
                StatoInvio.Label1.Text = "Annullato, Inviata/e " & numMail & " email"
                StatoInvio.ProgressBar1.Value = 0

            End If

            ' Label2 goes from 1 during sending to 2 once the send completes without an exception.
            StatoMessaggi.Label2.Text = "2"


        Catch send_smtp As SmtpFailedRecipientsException
            ' Catch order matters: both recipient exceptions derive from SmtpException, so they
            ' must come before it, and the general Exception comes last.
            MsgBox("Errore SMTP: " & send_smtp.Message, MsgBoxStyle.Exclamation, "attenzione")
        Catch send_smtps As SmtpFailedRecipientException
            MsgBox("Errore SMTP: " & send_smtps.Message, MsgBoxStyle.Exclamation, "attenzione")
        Catch smtp_ex As SmtpException
            MsgBox("Errore invio mail: " & smtp_ex.Message, MsgBoxStyle.Exclamation, "attenzione")
        Catch ex As Exception
            MsgBox("Errore invio mail: " & ex.Message, MsgBoxStyle.Exclamation, "attenzione")
        Finally
            ' Runs on success and failure alike: it closes the progress form and releases the
            ' message and the client.
            StatoInvio.Close()
            MailRilevata.Dispose()
            SmtpEmail.Dispose()
        End Try


    End Sub

    Private Sub Btninfo_Click(sender As Object, e As EventArgs) Handles Btninfo.Click
        FormInfoConfigurazioneAccount.Show()
    End Sub

    ''' <summary>
    ''' Each tick swaps the info button between its two images according to contatic, then disposes
    ''' the image it replaced, so repeated swaps do not pile up undisposed bitmaps.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles TimerCambioImmagine.Tick
        Dim immaginePrecedente As Image = Me.Btninfo.BackgroundImage
        If contatic = 0 Then
            Me.Btninfo.BackgroundImage = My.Resources.info_icon
            contatic = 1
        Else
            Me.Btninfo.BackgroundImage = My.Resources.info_icon_yellow
            contatic = 0
        End If
        If immaginePrecedente IsNot Nothing Then immaginePrecedente.Dispose()
    End Sub


End Class
