Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports Microsoft.Win32
''' <summary>
''' Lists SQL Server instances, lists the databases of the chosen instance, builds a connection
''' string from the chosen options, and saves it. The Data Source, Database and autentication fields
''' feed each other in that order.
''' </summary>
Public Class frmConfigWMS
    ''' <summary>
    ''' Database name, trimmed from cmbdatabase. Both click handlers set it before any connection
    ''' string is built, because GetConnectionStringServer reads it.
    ''' </summary>
    Dim strStringaConnessione As String
    Dim strAttachDbFilename As String
    Dim strNomeDatabase As String
    ''' <summary>
    ''' con, cmd and dread are shared by server() and connection(). Each call replaces them.
    ''' </summary>
    Dim con As SqlConnection
    Dim con1 As SqlConnection
    Dim cmd As SqlCommand
    Dim dread As SqlDataReader
    Dim intNUmApertureSkTabDbSuServer As Integer
    Private Sub frmConfigWMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        grp_DatabaseSuServer.Enabled = True
        opz_autentWindows.Enabled = True
        opz_autentSQL.Enabled = True
        ' Fills the server list first, then shows the saved string, so the text box opens with the
        ' stored value rather than a generated one.
        DatiSkTabDbSuServer()
        txtSringaConnCorrente.Text = _ReadConnectionStringWMS()
    End Sub

    ''' <summary>
    ''' Probes the local default instance and the local SQLEXPRESS instance. The names each returns
    ''' are appended to the same list, so the same name can appear twice.
    ''' </summary>
    Private Sub DatiSkTabDbSuServer()
        server(".")
        server(".\sqlexpress")
    End Sub

    ''' <summary>
    ''' Always connects to master with Windows authentication, whatever option is selected. If the
    ''' instance is missing or the login fails, the empty Catch swallows the error and the list
    ''' simply gets no entries from it.
    ''' </summary>
    Public Sub server(ByVal str As String)
        Try
            con = New SqlConnection("Data Source=" & str & ";Database=Master;integrated security=SSPI;")
            con.Open()
            cmd = New SqlCommand("select *  from sysservers  where srvproduct='SQL Server'", con)
            dread = cmd.ExecuteReader

            While dread.Read()
                ' Column index 2 is the third column, srvname in sysservers.
                cmbserver.Items.Add(dread.Item(2))
            End While
            dread.Close()
        Catch ex As Exception

        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a server is picked. The database list is cleared before refilling, so databases
    ''' from two servers never mix. A failed connection, such as an unreachable server or a refused
    ''' Windows login, is shown in a message box, and the list gets no databases from that server.
    ''' </summary>
    Public Sub connection()
        con = New SqlConnection("Data Source=" & Trim(cmbserver.Text) & ";Database=Master;integrated security=SSPI;")
        Try
            con.Open()
            cmbdatabase.Items.Clear()
            cmd = New SqlCommand("select * from sysdatabases", con)
            dread = cmd.ExecuteReader
            While dread.Read()
                ' Column 0 of sysdatabases is the database name.
                cmbdatabase.Items.Add(dread.Item(0))
            End While
            dread.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            con.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Template for Windows login. Only Server is replaced later, so strNomeDatabase must already
    ''' be set.
    ''' </summary>
    Private Function GetConnectionStringServer() As String
        Return ("Server=dbhost.example\SQLEXPRESS;" &
                "Database= " & strNomeDatabase & ";" &
                "Trusted_Connection=true")
    End Function
    ''' <summary>
    ''' Template for SQL login. All four keys are replaced by
    ''' ModificaStringaCOnnessioneServerAutenticazioneSql.
    ''' </summary>
    Private Function GetConnectionStringServerAutenticazioneSql() As String
        Return ("Server=myServerAddress;" &
                "Database=" & strNomeDatabase & ";" &
                "User ID=sa;" &
                "Password=myPassword;")
    End Function
    Private Sub cmbserver_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbserver.SelectedIndexChanged
        connection()
    End Sub

    Private Sub opz_autentWindows_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opz_autentWindows.Click
        cmbserver.Focus()
        ' Windows is checked at design time, so the credentials group starts disabled and only the
        ' SQL option enables it.
        gr_autentSQL.Enabled = False

    End Sub

    Private Sub opz_autentSQL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opz_autentSQL.Click
        cmbserver.Focus()
        gr_autentSQL.Enabled = True

    End Sub

    Private Sub cmbserver_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbserver.GotFocus
        VariabiliGlobali.YellowColor(cmbserver)
    End Sub

    Private Sub cmbserver_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbserver.LostFocus
        VariabiliGlobali.WhiteColor(cmbserver)
    End Sub

    Private Sub cmbdatabase_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbdatabase.GotFocus
        VariabiliGlobali.YellowColor(cmbdatabase)
    End Sub

    Private Sub cmbdatabase_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbdatabase.LostFocus
        VariabiliGlobali.WhiteColor(cmbdatabase)
    End Sub

    Private Sub btnEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in this order: database, then server, then the autentication branch. User name
    ''' and password are required only for SQL login.
    ''' </summary>
    Private Sub btnConfermaConnServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfermaConnServer.Click

        If Len2(cmbdatabase.Text) = 0 Then
            MessageBox.Show("Inserire il nome del Database")
            cmbdatabase.Focus()
            Exit Sub
        End If

        strNomeDatabase = Trim(cmbdatabase.Text)


        If Len2(cmbserver.Text) = 0 Then
            MessageBox.Show("Inserire il nome del Server!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbserver.Focus()
            Exit Sub
        End If
        If opz_autentWindows.Checked = True Then
            ModificaStringaCOnnessioneServer()
            Exit Sub
        End If

        If Len2(txtUtente.Text) = 0 Then
            MessageBox.Show("Inserire il nome utente!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtUtente.Focus()
            Exit Sub
        End If
        If Len2(txtPassword.Text) = 0 Then
            MessageBox.Show("Inserire la password!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPassword.Focus()
            Exit Sub
        End If
        ModificaStringaCOnnessioneServerAutenticazioneSql()
    End Sub

    Private Sub ModificaStringaCOnnessioneServerAutenticazioneSql()
        Dim regSizeBigSmall As String
        Dim srvAddress As String = Trim(cmbserver.Text)
        Dim connSize As String = Trim(cmbdatabase.Text)
        Dim userName As String = Trim(txtUtente.Text)
        Dim password As String = Trim(txtPassword.Text)
        ' The builder parses the template, and each indexer assignment replaces a key. Keywords
        ' come back in canonical form. For example, server PC\SQLEXPRESS, database Mag, user sa
        ' and password x give Data Source=PC\SQLEXPRESS;Initial Catalog=Mag;User ID=sa;Password=x.
        Dim updated = New SqlConnectionStringBuilder(GetConnectionStringServerAutenticazioneSql)
        updated("Server") = srvAddress
        updated("Database") = connSize
        updated("User ID") = userName
        updated("Password") = password
        regSizeBigSmall = updated.ConnectionString
        '            Stringa di connessione
        txtSringaConnCorrente.Text = regSizeBigSmall
        Console.ReadLine()
    End Sub

    Private Sub ModificaStringaCOnnessioneServer()
        Dim regSizeBigSmall As String
        Dim srvAddress As String = Trim(cmbserver.Text)
        ' Server is replaced here; Database keeps strNomeDatabase, and Trusted_Connection comes
        ' back as Integrated Security=True.
        Dim updated = New SqlConnectionStringBuilder(GetConnectionStringServer)
        updated("Server") = srvAddress
        regSizeBigSmall = updated.ConnectionString
        '            Stringa di connessione
        txtSringaConnCorrente.Text = regSizeBigSmall
        Console.ReadLine()
    End Sub

    ''' <summary>
    ''' Checks the database and server again because the user can save without regenerating. An
    ''' empty generated string returns without any message. A semicolon is appended before saving,
    ''' and any exception from saving is shown as a message.
    ''' </summary>
    Private Sub btnConfermaEApplica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfermaEApplica.Click
        Try

            If Len2(cmbdatabase.Text) = 0 Then
                MessageBox.Show("Inserire il nome del Database")
                cmbdatabase.Focus()
                Exit Sub
            End If

            strNomeDatabase = Trim(cmbdatabase.Text)

            If Len2(cmbserver.Text) = 0 Then
                MessageBox.Show("Stringa di connessione non generata!" & vbCrLf &
                                "Non è stato specificata il nome dell'istanza Sql", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbserver.Focus()
                Exit Sub
            End If

            If Len2(txtSringaConnCorrente.Text) = 0 Then
                Exit Sub
            End If

            _UpdateConnectionStringWMS(Trim(txtSringaConnCorrente.Text & ";"))

            MessageBox.Show("Percorso Archivio aggiornato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
