Imports System.Net
Imports System.IO
Public Class frmDownloadAgg
   Private WithEvents W As New WebClient
   Private WithEvents wc_DownloadFIleCOnfig As New WebClient
   Dim myServiceWeb = Mod_ServizioWeb.GetServiceWeb()
   Public percorso As String
   Dim strUsername As String
   Dim strPass As String
   Public strNumVerSuServer As String
   Public URL As String
   Public nomefile As String
   Private Sub frmDownloadAgg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      'Il percorso di download deve differire a seconda del file da scaricare
      'Pertanto per il file UpdatePShop si usa il percorso dell'applicazione principale e non la cartella Download
      'Per gli altri aggiornamenti il percorso di download sarà invece quello utilizzato da sempre (cartella Download di Evralix) 
      If nomefile = "UpdatePShop.exe" Or nomefile = "UpdatePShopSincr.exe" Then
         percorso = My.Application.Info.DirectoryPath
      Else
         percorso = My.Application.Info.DirectoryPath & "\Download"
      End If


      strUsername = myServiceWeb._Generic1
      strPass = myServiceWeb._Generic2_

      ' inizializzazione progressbar
      ProgressBar1.Minimum = 0
      ProgressBar1.Value = ProgressBar1.Minimum

      'Avvio download aggioamento
      AvviaDownloadAgg()


   End Sub

   Public Sub AvviaDownloadAgg()
      Try

         'Controllo se la cartella esiste

         W.Credentials = New NetworkCredential(strUsername, strPass)
         If nomefile = "teleassistenzafg.exe" Then
            percorso = My.Application.Info.DirectoryPath & "\teleassistenza"
         End If


         If Not Directory.Exists(percorso) Then
            Directory.CreateDirectory(percorso)
         End If
         percorso = Path.Combine(percorso, nomefile)
         W.DownloadFileAsync(New Uri(URL & "\" & nomefile), percorso)
         btnCancel.Enabled = True
         btnDownload.Enabled = False

      Catch ex As Exception
         MessageBox.Show(ex.Message)
      End Try


   End Sub

   Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
      ' il file viene salvato nel percorso di installazione del programma
      W.Credentials = New NetworkCredential(strUsername, strPass)

      'Controllo se la cartella esiste
      Dim cartella As String = percorso
      If String.Equals(Path.GetFileName(percorso), nomefile, StringComparison.OrdinalIgnoreCase) Then
         cartella = Path.GetDirectoryName(percorso)
      End If
      If Not Directory.Exists(cartella) Then
         Directory.CreateDirectory(cartella)
      End If
      percorso = Path.Combine(cartella, nomefile)
      W.DownloadFileAsync(New Uri(URL & "\" & nomefile), percorso)
      btnCancel.Enabled = True
      btnDownload.Enabled = False

   End Sub

   Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
      W.CancelAsync()
      btnDownload.Enabled = True
      btnCancel.Enabled = False
   End Sub

   Private Sub W_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles W.DownloadProgressChanged
      lblStatus.Text = String.Format("Bytes ricevuti: {0} {3}Dimensione file: {1} {3}Progresso: {2:N0}%", FormattaDimensione(e.BytesReceived), FormattaDimensione(e.TotalBytesToReceive), e.ProgressPercentage, Environment.NewLine)
      ProgressBar1.Maximum = 100
      ProgressBar1.Value = Math.Min(Math.Max(e.ProgressPercentage, 0), 100)
   End Sub

   Private Sub W_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles W.DownloadFileCompleted

      If e.Cancelled Then
         MessageBox.Show("Il download è stato cancellato!", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         lblStatus.Text = Nothing
         Me.Close()
      ElseIf e.Error IsNot Nothing Then
         MessageBox.Show("Si è verificato un errore: " & e.Error.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Else
         ' Scarico anche il file UpdatePShop.exe.txt
         If nomefile = "UpdatePShop.exe" Or nomefile = "UpdatePShopSincr.exe" Then
            DownloadFileConfig()
            MessageBox.Show("Download completato con successo!", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
         Else

            MessageBox.Show("Download completato con successo!", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Se l'utente ha cliccato su annulla aggiornamento mando una dmail di richiesta assistenza
            If Len2(strNumVerSuServer) Then
               'Richiesta aggiornamento     
               CType(Owner, PannelloPrincipale).InvioEmailRichiestaAggiornamenti(strNumVerSuServer)
            End If

            EseguiFIleScaricato()
         End If

         'Chiudi la form una volta eseguita l'installazione
         If nomefile = "teleassistenzafg.exe" Or nomefile = "UpdatePShop.exe" Or nomefile = "UpdatePShopSincr.exe" Then
            Me.Close()
         End If


      End If
      btnDownload.Enabled = True
      btnCancel.Enabled = False
   End Sub

   Sub DownloadFileConfig()
      'Imposto il percorso dove salvare il file da scaricare
      percorso = My.Application.Info.DirectoryPath & "\" & "UpdatePShop.exe.txt"
      Dim nomefile As String = "UpdatePShop.exe.txt"
      ' il file viene salvato nel percorso di installazione del programma
      Dim localName As String = percorso

      If Not File.Exists(localName) Then
         Dim url1 As New Uri(URL)
         wc_DownloadFIleCOnfig.Credentials = New NetworkCredential(strUsername, strPass)
         wc_DownloadFIleCOnfig.DownloadFileAsync(New Uri(URL & "\" & nomefile), percorso)
      End If
   End Sub

   Sub EseguiFIleScaricato()
      Try
         If Not File.Exists(percorso) Then
            MessageBox.Show("Il file nel percorso " & percorso & vbCrLf & "non esiste!")
            Return
         Else
            Process.Start(percorso)
         End If

      Catch ex As Exception
         MessageBox.Show("Nessuna applicazione associata al file specificato")
      End Try

   End Sub

End Class
