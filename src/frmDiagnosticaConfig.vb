' Shows a diagnostic report in txtOutput, built when the form loads: the path of the per-user
' roaming-and-local configuration file, whether it exists and when it was last written, and the
' current values of a fixed list of settings read from My.Settings by reflection. One button opens
' that file's folder in Explorer and another closes the form.
Imports System.Configuration
Imports System.IO
Imports System.Text

Public Class frmDiagnosticaConfig

    Private Sub frmDiagnosticaConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

        Dim report As New StringBuilder()

        Try

            ' OpenExeConfiguration returns the expected path even when the file has not been
            ' created yet, which is why existence is checked separately.
            Dim cfg = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            Dim percorso = cfg.FilePath

            report.AppendLine("📂 Percorso file user.config:")
            report.AppendLine(percorso)
            report.AppendLine()

            If File.Exists(percorso) Then
                Dim fi As New FileInfo(percorso)
                report.AppendLine("✅ Il file esiste.")
                report.AppendLine("🕒 Ultima modifica: " & fi.LastWriteTime.ToString())
            Else
                report.AppendLine("❌ Il file non è stato ancora generato.")
            End If

            ' Stampa i valori correnti delle impostazioni 
            report.AppendLine()
            report.AppendLine("🔍 Valori correnti delle impostazioni:")
            ' The settings are looked up by name through reflection, so a name that matches no
            ' property is skipped silently, and a value of Nothing prints as an empty value after
            ' the equals sign.
            For Each nomeImpostazione In {"panSchedaIntervento", "panDatiVeicolo", "panVociLibere",
                                          "panCausaleTrasporto", "PanCentroDiCosto", "panStatoPagamento",
                                          "panUtentePostazione", "panStatoFileXML", "panDataProduzLotto",
                                          "timeoutHttp", "paginazioneArchivioDoc", "UpgradeRequired"}
                Dim prop = My.Settings.GetType().GetProperty(nomeImpostazione)
                If prop IsNot Nothing Then
                    Dim val = prop.GetValue(My.Settings)?.ToString()
                    report.AppendLine($"{nomeImpostazione} = {val}")
                End If
            Next

        Catch ex As Exception
            ' An exception stops the report at that point, but the lines gathered so far are still
            ' shown.
            report.AppendLine("⚠️ Errore durante la diagnostica: " & ex.Message)
        End Try

        txtOutput.Text = report.ToString()
    End Sub

    Private Sub btnApriCartella_Click(sender As Object, e As EventArgs) Handles btnApriCartella.Click
        Try
            Dim cfg = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            Dim folder = Path.GetDirectoryName(cfg.FilePath)
            ' Explorer is started with the folder of the same configuration file that the report
            ' describes; any error is shown in a message box.
            Process.Start("explorer.exe", folder)
        Catch ex As Exception
            MessageBox.Show("Errore nell'apertura della cartella: " & ex.Message)
        End Try
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()

    End Sub
End Class
