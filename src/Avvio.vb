Imports System.Data.SqlClient
Imports System.IO

Public NotInheritable Class Avvio

    Private WithEvents tim As Timer

    ''' <summary>
    ''' Hides the progress bar strip when the connection string names a local instance: the bar sits
    ''' at y 303, below the 300-pixel panel, so sizing the form to the panel cuts it off. Opacity
    ''' starts at 0 so the fade timer can bring the form in.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DB_connessione.GetConnectionString.Contains("Data Source=.\") Then
            Me.Size = MainLayoutPanel.Size
        End If
        Me.Opacity = 0
        Me.TimerDissolvenza.Start()
    End Sub

    ''' <summary>
    ''' Builds and runs CREATE DATABASE only when the connection string has both the local instance
    ''' and |DataDirectory|. The data and log files go under the program's Database folder.
    ''' </summary>
    Private Sub CreaDB(ByVal strNomeArchivio As String)
        Dim cmdStr As String
        If DB_connessione.GetConnectionString.Contains("Data Source=.\") AndAlso DB_connessione.GetConnectionString.Contains("|DataDirectory|") Then
            Dim percorsoSQL As String = My.Application.Info.DirectoryPath & "\Database\"
            If DB_connessione.GetConnectionString.Contains("|DataDirectory|") Then
                ' Doubling ] keeps the name valid inside [ ]; for example, a]b becomes [a]]b].
                Dim nomeDb As String = Replace(strNomeArchivio, "]", "]]")
                ' Doubling ' keeps the path valid inside the quoted FILENAME literal.
                Dim percorsoFile As String = Replace(percorsoSQL & strNomeArchivio, "'", "''")
                cmdStr = "CREATE DATABASE [" & nomeDb & "] ON ( NAME = [" & nomeDb & "_dat], FILENAME = '" & percorsoFile & ".mdf',  SIZE = 10,  " & " MAXSIZE = 50,  " & " FILEGROWTH = 5 )  " & " LOG ON  ( NAME = [" & nomeDb & "_log], FILENAME = '" & percorsoFile & "_log.ldf', SIZE = 5MB, MAXSIZE = 25MB,  FILEGROWTH = 5MB )  "
            End If
            Dim Connessione_secondaria As String
            ' The command runs against a separate user instance attached to dbstart.mdf.
            Connessione_secondaria = "Data Source=.\SQLEXPRESS;AttachDbFilename=|DataDirectory|\Database\dbstart.mdf;Integrated Security=True;User Instance=True;"
            Using conn As New SqlConnection(Connessione_secondaria)
            conn.Open()
            Dim cmd As New SqlCommand(cmdStr, conn)
            Dim rdr As SqlDataReader = cmd.ExecuteReader()
            If rdr IsNot Nothing Then
                rdr.Close()
                If conn.State = ConnectionState.Open Then conn.Close()
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Prefixes the SQL script with USE on the named database, then sends the whole file in one
    ''' command. On any error it shows the message, restores the cursor and closes Attendere.
    ''' </summary>
    Public Sub EsecuzioneProceduresuFIleSql(ByVal strNomeArchivio As String)
        Try
            Using conn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim stringaConnessione As String = DB_connessione.GetConnectionString

            Dim percorsoscript As String = My.Application.Info.DirectoryPath & "\script"
            Dim reader As SqlDataReader

            Dim DBscript As New FileInfo(percorsoscript & "\Sql2008_BelbeRel.sql")
            conn.Open()
            Dim script As String = File.ReadAllText(DBscript.FullName)
            Dim sqlCom As String = "USE [" & Replace(strNomeArchivio, "]", "]]") & "] " & vbCrLf & script
            Dim cmd As New SqlCommand(sqlCom, conn)
            reader = cmd.ExecuteReader
            cmd.Dispose()
            reader.Close()
            reader = Nothing

            If reader IsNot Nothing Then
                reader.Close()
                If conn.State = ConnectionState.Open Then conn.Close()
            End If
            conn.Close()
            End Using


        Catch exc As Exception
            MessageBox.Show(exc.Message)
            Me.Cursor = Cursors.Default
            Attendere.Close()
        End Try

    End Sub

    Private Sub TimerDissolvenza_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerDissolvenza.Tick
        ' With the 50 ms interval, opacity reaches 1.0 after ten ticks, about half a second.
        Me.Opacity += 0.1
    End Sub

    Public Sub Loadfrm()
        lblVersione.Text = "Versione: " & Application.ProductVersion
        Copyright.Text = My.Application.Info.Copyright

    End Sub

    ''' <summary>
    ''' Arms a 2000 ms timer whose tick ends the splash.
    ''' </summary>
    Public Sub CreateTime()
        Me.tim = New Timer()
        Me.tim.Interval = 2000
        Me.tim.Enabled = True

    End Sub

    Private Sub tim_Tick(sender As Object, e As EventArgs) Handles tim.Tick
        Me.tim.Stop()
        ' The main window's fade starts before this form closes.
        PannelloPrincipale.TimerDissolvenza.Start()
        Me.Close()
    End Sub

    Private Sub Copyright_Click(sender As Object, e As EventArgs) Handles Copyright.Click

    End Sub
End Class
