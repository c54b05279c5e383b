Public Class LoginUtente
    'Così come sono impostate le variabili strUsername, strPassword, strNome e strCognome
    'in questo punto garantiscono il fatto che non esistono 2 utenti che abbiano lo stesso 
    'nome e password all˜interno del database. La struttura della tabella utenti pero˜ 
    'potrebbe prevedere la stessa password per piu˜ utenti appartenenti a gruppi differenti 
    'e quindi anche con privilegi differenti.
    'Se così fosse la query di selezione nella tabella utenti dovrebbe utilizzare come
    'parametro di ricerca anche il nome del gruppo leggendolo dalla tabella dei gruppi. 
    'Le tabelle gruppi e utenti normalmente sono collegate una all˜altra attraverso una
    'relazione
    '(GROUP BY) oppure selezionando i campi necessari appartenenti a piu˜ tabelle 
    'con una sola
    'query (SELECT).
    Dim strUsername As String 'variabile che conterr‡ il nome utente digitato
    Dim strPassword As String 'variabile che conterr‡ la password digitata
    Dim strNome As String
    Dim strCognome As String

    Private Sub LoginUtente_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Me.Owner.Name = "FrmSelezionaArchiviDB" Then
            DirectCast(Me.Owner, FrmSelezionaArchiviDB).Opacity = 0
        End If

        Me.Icon = IconaProgramma()

        LoginOK = False

        lblNameLogin.Text = "Archivio: " & _NomeArchivioCorrente()

        PopolacmbNomeUtente()

        ' LEGGE DAL FILE DI CONFIGURAZIONE SE ATTIVARE LE OPZIONI PREDEFINITE x LO STARTUP DELL'APPLICAZIONE
        Dim Attiva As Boolean = _bitAttivaLOginPredefinito()
        opzPredefinito.Checked = Attiva

        ' se l'utente x lo startup predefinito è attivo si posiziona sul combobox corretto.....
        If _bitAttivaLOginPredefinito() Then
            Dim IDUtentePredefinito As Integer = Convert.ToInt32(_IdUtentePredefinito())
            cmbUsername.SelectedValue = _IdUtentePredefinito()
        End If

        Me.ActiveControl = cmbUsername

    End Sub
    Public Sub PopolacmbNomeUtente() ' addestramento combo di scelta
        Dim _Ds As DataSet = SQL_DSTabUTENTI(Nothing, "IDUtente")
        cmbUsername.DataSource = _Ds.Tables("UTENTI")
        cmbUsername.DisplayMember = "NomeUtente"
        cmbUsername.ValueMember = "IDUtente"
    End Sub
    Private Sub cmbUsername_GotFocus(sender As Object, e As EventArgs) Handles cmbUsername.GotFocus
        cmbUsername.BackColor = Color.Yellow
    End Sub

    Private Sub cmbUsername_LostFocus(sender As Object, e As EventArgs) Handles cmbUsername.LostFocus
        cmbUsername.BackColor = Color.White
    End Sub

    Private Sub txtPassword_GotFocus(sender As Object, e As EventArgs) Handles txtPassword.GotFocus
        txtPassword.BackColor = Color.Yellow
    End Sub

    Private Sub txtPassword_LostFocus(sender As Object, e As EventArgs) Handles txtPassword.LostFocus
        txtPassword.BackColor = Color.White
    End Sub

    Private Sub cmbUsername_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUsername.SelectedIndexChanged
        txtPassword.Focus()
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click

        strUsername = Trim(cmbUsername.Text)
        strPassword = Trim(txtPassword.Text)

        Dim stringaCriteri As String = " WHERE NomeUtente = '" & strUsername.Replace("'", "''") & "' AND Password= '" & strPassword.Replace("'", "''") & "'"

        If SQL_ContaNumRecord_UTENTI(stringaCriteri) = 0 Then
            MessageBox.Show("Nome utente e/o password non corretti!")
            LoginOK = False
            Exit Sub
        Else
            LoginOK = True
        End If

        Dim _DS As DataSet = SQL_DSTabUTENTI(stringaCriteri, Nothing)
        For i As Integer = 0 To _DS.Tables(0).Rows.Count - 1
            intIDUtenteConnesso = _DS.Tables(0).Rows(i)("IDUtente")
            strUtenteCorrente = _DS.Tables(0).Rows(i)("NomeUtente")
        Next

        ' AGGIORNA LA DATA DI ULTIMO ACCESSO!!!   '
        Dim DataUltimoAccesso As Date = DataCorrente.Value
        SQL_ImpostaDataUltimoAccesso(intIDUtenteConnesso, DataUltimoAccesso)


        ' SCRIVE NEL FILE DI CONFIG SE ATTIVARE LE OPZIONI PREDEFINITE x LO STARTUP DELLA PROGRAMMA....
        _AggiornaAttivaUtentePredef(opzPredefinito.Checked)

        If opzPredefinito.Checked Then
            _AggiornaIDUtentePredef(Convert.ToInt32(cmbUsername.SelectedValue))
        End If

        Me.Close()

    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click

        If Me.Owner.Name = "FrmSelezionaArchiviDB" Then
            DirectCast(Me.Owner, FrmSelezionaArchiviDB).Opacity = 100
        End If

        If VerificaFormAperto("FrmSelezionaArchiviDB") Then
            Me.Close()
        Else
            ' VERIFICA SE ESISTE IL FORM

            If MessageBox.Show("Terminare l'applicazione?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Me.Dispose()
                Application.Exit()
            End If
        End If
    End Sub


    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then OK.PerformClick()
    End Sub

End Class
