Imports System.Data.SqlClient

Public Class FrmAggiornaConfig

    Private Sub FrmAggiornaConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

        ' Read before anything is written, so the upper box shows the string in effect when the
        ' window opened. The button never refreshes it.
        Dim stringaPrecedente = DB_connessione.GetConnectionString()
        txtStringaPrecedente.Text = stringaPrecedente

        ' Ricostruisci la stringa attuale della scheda locale per vedere ciò che verrà applicato
        Dim stringaAggiornata = BuildConnectionStringLocale()
        txtStringaAggiornata.Text = stringaAggiornata
    End Sub

    ''' <summary>
    ''' AggiornaConfigConnectionString shows its own message for exceptions and returns False, so
    ''' this Catch is reached mainly by failures in the message boxes or during shutdown.
    ''' </summary>
    Private Sub btnConfermaEApplica_Click(sender As Object, e As EventArgs) Handles btnConfermaEApplica.Click
        Try
            ' Applica aggiornamento al .config
            Dim ok = AggiornaConfigConnectionString()
            If ok Then
                MessageBox.Show("Aggiornamento riuscito e connessione verificata." & vbCrLf & "Le modifiche saranno disponibili al riavvio!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Aggiornamento riuscito ma la connessione non è stata verificata." & vbCrLf & "Le modifiche saranno disponibili al riavvio!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' Forces a collection and waits for pending finalizers before the application is asked
            ' to exit.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' Ends the whole application, not just this window, whether or not the connection test
            ' succeeded.
            Application.Exit()

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento del file di configurazione:" & Environment.NewLine &
                ex.Message, "Aggiornamento configurazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ' ------------------------------------------------------------
    '   FUNZIONI DI AGGIORNAMENTO E TEST CONNESSIONE
    ' ------------------------------------------------------------

    Public Function AggiornaConfigConnectionString() As Boolean

        ' Returns True only when the write succeeds and a connection then opens. A refused write,
        ' a failed open or an exception all give False, and an exception also shows its own
        ' message box first.
        Try
            ' 1) Aggiorna il file .config
            ' Scrivo la stringa della connessione nella configurazione di Evralix
            Dim connStrLocale As String = "Data Source=.\SQLEXPRESS;Initial Catalog=BelbeRel;Integrated Security=True;Pooling=True;Connect Timeout=5;Encrypt=False;TrustServerCertificate=True"
            ' A False result returns at once and skips the connection test.
            Dim aggiornato = DB_connessione.AggiornaStringaDiConnessioneSicura(connStrLocale)
            If Not aggiornato Then
                Return False
            End If

            ' 2) Verifica connessione reale
            Dim connStr = DB_connessione.GetConnectionString()
            ' The string is read back from DB_connessione rather than reusing connStrLocale, so
            ' the test uses whatever GetConnectionString returns after the write.
            Dim ok = TestConnessione(connStr)

            Return ok

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento della configurazione database." & vbCrLf &
                ex.Message, "Aggiornamento configurazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Opens and at once disposes one connection. Any exception, from a malformed string to an
    ''' unreachable server, becomes False with no detail kept. With Connect Timeout=5, as in the
    ''' written string, an unreachable server is given up after about five seconds while the UI
    ''' thread waits.
    ''' </summary>
    Private Function TestConnessione(connStr As String) As Boolean
        Try
            Using conn As New SqlConnection(connStr)
                conn.Open()
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function


    ' ------------------------------------------------------------
    '   Ricostruisci la stringa della scheda locale
    ' ------------------------------------------------------------

    ''' <summary>
    ''' Restituisce la stringa di connessione della scheda locale senza toccare la configurazione reale.
    ''' Serve solo da referenza per l'utente
    ''' </summary>
    ''' <returns></returns>
    Private Function BuildConnectionStringLocale() As String
        ' Built with SqlConnectionStringBuilder, so keyword spelling and value formatting in the
        ' preview come from the builder, not from the literal written by
        ' AggiornaConfigConnectionString.
        Dim csb As New SqlConnectionStringBuilder()

        csb.DataSource = ".\SQLEXPRESS"
        csb.InitialCatalog = "BelbeRel"
        csb.IntegratedSecurity = True
        csb.ConnectTimeout = 5
        csb.Pooling = True
        csb.Encrypt = False
        csb.TrustServerCertificate = True

        Return csb.ConnectionString
    End Function

End Class
