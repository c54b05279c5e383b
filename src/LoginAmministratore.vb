''' <summary>
''' Shows an administrator login dialog for the current archive and reports the outcome through the
''' shared LoginOK flag, which callers can read after the form closes. On load it hides an owning
''' FrmSelezionaArchiviDB, fills the user combo from the UTENTI table and preselects the lowest
''' IDUtente. OK trims both inputs and counts the UTENTI rows matching that name and password. The
''' form closes only on a match, and pressing Enter in the password box also triggers OK.
''' </summary>
Public Class LoginAmministratore
    Private strUsername As String
    Private strPassword As String
    Private strNome As String
    Private strCognome As String
    ''' <summary>
    ''' Must be set before the form is shown, because the load query and the credential check both
    ''' open connections with it.
    ''' </summary>
    Public strConnSql As String

    Private Sub LoginAmministratore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Owner must be set, for example by calling Show or ShowDialog with an owner; otherwise
        ' reading Owner.Name throws.
        If Me.Owner.Name = "FrmSelezionaArchiviDB" Then
            CType(Me.Owner, FrmSelezionaArchiviDB).Opacity = 0
        End If

        Me.Icon = CType(IconaProgramma(), Icon)

        ' Resets the flag so a result from an earlier login cannot carry over; only a successful
        ' OK sets it to True.
        LoginOK = False
        lblNameLogin.Text = "Archivio: " & _NomeArchivioCorrente()
        PopolacmbNomeUtente()

        Dim IDPrimo As Integer
        Dim sql As String
        sql = "SELECT MIN(IDUtente) AS PrimoID FROM UTENTI"
        IDPrimo = sqlScalar_int(sql, strConnSql)
        ' SelectedValue matches on IDUtente only because PopolacmbNomeUtente has already set
        ' ValueMember. If UTENTI is empty, MIN returns NULL, sqlScalar_int returns 0 and no item
        ' is selected.
        cmbUsername.SelectedValue = IDPrimo

    End Sub

    Public Sub PopolacmbNomeUtente()
        Dim ds As DataSet = SQL_DSTabUTENTI(Nothing, "IDUtente")
        cmbUsername.DataSource = ds.Tables("UTENTI")
        cmbUsername.DisplayMember = "NomeUtente"
        cmbUsername.ValueMember = "IDUtente"
    End Sub

    Private Sub cmbUsername_GotFocus(sender As Object, e As EventArgs) Handles cmbUsername.GotFocus
        cmbUsername.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub cmbUsername_LostFocus(sender As Object, e As EventArgs) Handles cmbUsername.LostFocus
        cmbUsername.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub txtPassword_GotFocus(sender As Object, e As EventArgs) Handles txtPassword.GotFocus
        txtPassword.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub txtPassword_LostFocus(sender As Object, e As EventArgs) Handles txtPassword.LostFocus
        txtPassword.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Returns 0 when the query yields no row or NULL. On any error it shows the message and asks
    ''' the application to exit, so callers never see an error value.
    ''' </summary>
    Public Function sqlScalar_int(ByVal sql As String, ByVal strStringaConn As String) As Integer

        Using cn As SqlClient.SqlConnection = New SqlClient.SqlConnection(strStringaConn)

            Dim cm As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, cn)

            Try
                cn.Open()
                Dim res As Object = cm.ExecuteScalar
                If res Is Nothing OrElse IsDBNull(res) Then
                    sqlScalar_int = 0
                Else
                    sqlScalar_int = CInt(res)
                End If
                cn.Close()
                Return sqlScalar_int
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                cn.Close()
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()
                System.Windows.Forms.Application.Exit()
            End Try

        End Using
    End Function

    ''' <summary>
    ''' Counts the rows whose name and password both match. The parameters keep the typed values out
    ''' of the SQL text, so quotes in a password cannot alter the query. After a failure it returns
    ''' -1 once exit has been requested.
    ''' </summary>
    Private Function ContaCredenziali(ByVal strNomeUtente As String, ByVal strPwd As String) As Integer
        Using cn As SqlClient.SqlConnection = New SqlClient.SqlConnection(strConnSql)
            Using cm As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT COUNT(*) FROM UTENTI WHERE NomeUtente = @NomeUtente AND Password = @Password", cn)
                cm.Parameters.AddWithValue("@NomeUtente", strNomeUtente)
                cm.Parameters.AddWithValue("@Password", strPwd)
                Try
                    cn.Open()
                    Dim res As Object = cm.ExecuteScalar
                    cn.Close()
                    If res Is Nothing OrElse IsDBNull(res) Then
                        Return 0
                    End If
                    Return CInt(res)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    cn.Close()
                    System.GC.Collect()
                    System.GC.WaitForPendingFinalizers()
                    System.Windows.Forms.Application.Exit()
                    Return -1
                End Try
            End Using
        End Using
        Return 0
    End Function

    Private Sub cmbUsername_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUsername.SelectedIndexChanged
        ' This also fires when Load binds and preselects the first user, so focus starts in the
        ' password box.
        txtPassword.Focus()
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        strUsername = Trim(cmbUsername.Text)
        strPassword = Trim(txtPassword.Text)

        Dim ris As Integer
        ris = ContaCredenziali(strUsername, strPassword)

        ' A negative count means the error message was already shown and the application is
        ' exiting, so no second message is shown.
        If ris < 0 Then
            LoginOK = False
        ElseIf ris = 0 Then
            MessageBox.Show("Nome utente e/o password non corretti!")
            LoginOK = False
        Else
            ' Any count of 1 or more is accepted; for example, two identical rows give 2 and still
            ' log in.
            LoginOK = True
            Me.Close()
        End If
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Makes the owner visible again before closing; LoginOK keeps the False value set at load.
        If Me.Owner.Name = "FrmSelezionaArchiviDB" Then
            CType(Me.Owner, FrmSelezionaArchiviDB).Opacity = 100
        End If
        Me.Close()
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        ' Key code 13 is Enter.
        If e.KeyCode = 13 Then
            OK.PerformClick()
        End If
    End Sub

End Class
