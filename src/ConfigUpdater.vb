' Rewrites two application settings that hold service URLs by swapping a legacy host prefix for a
' current one and keeping the rest of the URL. Main runs the check once. Each setting is read,
' rewritten only if it starts with the legacy prefix over http or https, and written back only
' when the text actually changed. A failure on a setting is rewrapped as a
' ConfigurationErrorsException that names it, and the caller shows it in a message box.
Imports System.Configuration

Module ConfigUpdater

    Sub Main()

        Verifica_AggiornaServizio()
    End Sub


    Public Sub Verifica_AggiornaServizio()
        Try
            ' Both settings share one Try, so if the first one throws, the second is not checked.
            AggiornaSoloDominioLegacy("GalsaNor_it_evralix_www_Service1")
            AggiornaSoloDominioLegacy("EvraLix_cloud_teldadex_www_Service1")
        Catch ex As System.Configuration.ConfigurationErrorsException
            MessageBox.Show(ex.Message, "Errore configurazione servizi", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show("Si è verificato un errore durante l'aggiornamento della configurazione dei servizi:" & vbCrLf & vbCrLf & ex.Message, "Errore configurazione servizi", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub AggiornaSoloDominioLegacy(nomeSetting As String)
        Try
            Dim valore As String = ConfigAppHelper.LeggiImpostazioneApplicazione(nomeSetting)
            If String.IsNullOrWhiteSpace(valore) Then
                Return
            End If

            Dim valoreAggiornato As String = valore

            ' The prefix match ignores case, so an upper-case host still matches. Whatever follows
            ' the prefix, such as a path and page name, is kept unchanged after the new prefix.
            If valore.StartsWith("http://www.legacy-service.example/", StringComparison.OrdinalIgnoreCase) Then
                valoreAggiornato = "http://www.current-service.example/" & valore.Substring("http://www.legacy-service.example/".Length)
            ElseIf valore.StartsWith("https://www.legacy-service.example/", StringComparison.OrdinalIgnoreCase) Then
                valoreAggiornato = "https://www.current-service.example/" & valore.Substring("https://www.legacy-service.example/".Length)
            End If

            ' Values that match neither prefix stay equal to the original, so they are not written
            ' back.
            If Not String.Equals(valore, valoreAggiornato, StringComparison.Ordinal) Then
                ConfigAppHelper.AggiornaImpostazioneApplicazioneSicura(nomeSetting, valoreAggiornato, True)
            End If
        Catch ex As Exception
            Throw New ConfigurationErrorsException("Errore durante la verifica dell'impostazione " & nomeSetting & ".", ex)
        End Try
    End Sub


End Module
