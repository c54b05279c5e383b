''' <summary>
''' Handles the exporter window's events. The two browse buttons fill the path boxes through
''' standard dialogs. The generate button checks the four inputs, derives the output and log paths
''' inside the chosen folder, and passes everything to ZenvobexGalririaGenerator.Genera. The
''' progress bar moves through fixed steps rather than measured progress, and any exception ends in
''' the red result label plus a message box.
''' </summary>
Public Class FrmZenvobexExporter

    ''' <summary>
    ''' Clears progress and result so the window never opens showing an earlier outcome.
    ''' </summary>
    Private Sub FrmZenvobexExporter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        progressBar.Value = 0
        lblEsito.Text = ""
    End Sub

    Private Sub btnBrowseXml_Click(sender As Object, e As EventArgs) Handles btnBrowseXml.Click
        Using ofd As New OpenFileDialog()
            ofd.Filter = "Fatture elettroniche XML|*.xml"
            ofd.Title = "Seleziona file XML FatturaPA"

            ' The path is replaced only on OK, so cancelling keeps whatever was typed before.
            If ofd.ShowDialog() = DialogResult.OK Then
                txtXmlPath.Text = ofd.FileName
            End If
        End Using
    End Sub

    Private Sub btnBrowseOutput_Click(sender As Object, e As EventArgs) Handles btnBrowseOutput.Click
        Using fbd As New FolderBrowserDialog()
            fbd.Description = "Seleziona la cartella di destinazione del file ZENVOBEX"
            If fbd.ShowDialog() = DialogResult.OK Then
                txtOutputFolder.Text = fbd.SelectedPath
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Each failed check shows its message and returns before the bar moves. Return inside Try
    ''' skips the Catch, so the result label stays empty.
    ''' </summary>
    Private Sub btnGenera_Click(sender As Object, e As EventArgs) Handles btnGenera.Click
        lblEsito.Text = ""
        progressBar.Value = 0

        Try
            '=========================
            ' VALIDAZIONI
            '=========================
            If String.IsNullOrWhiteSpace(txtXmlPath.Text) OrElse Not IO.File.Exists(txtXmlPath.Text) Then
                MessageBox.Show("Seleziona un file XML valido.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If String.IsNullOrWhiteSpace(txtOutputFolder.Text) OrElse Not IO.Directory.Exists(txtOutputFolder.Text) Then
                MessageBox.Show("Seleziona una cartella di output valida.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If String.IsNullOrWhiteSpace(txtCodForn.Text) Then
                MessageBox.Show("Inserisci il codice fornitore.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            If String.IsNullOrWhiteSpace(txtCodCli.Text) Then
                MessageBox.Show("Inserisci il codice cliente.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            '=========================
            ' START GENERAZIONE
            '=========================
            progressBar.Value = 20

            Dim xmlFile As String = txtXmlPath.Text
            ' Example: "invoice.xml" yields "invoice_ZENVOBEX.txt" in the output folder, and an
            ' existing file of that name is the target.
            Dim baseName As String = IO.Path.GetFileNameWithoutExtension(xmlFile)
            Dim outputFile As String = IO.Path.Combine(txtOutputFolder.Text, baseName & "_ZENVOBEX.txt")
            ' The log name is fixed, so every run aimed at the same folder uses the same log path.
            Dim logFile As String = IO.Path.Combine(txtOutputFolder.Text, "ZenvobexLog.txt")    ' <- LOG QUI

            progressBar.Value = 40

            ' Crea il generatore con il log
            Dim gen As New ZenvobexGalririaGenerator(logFile)

            progressBar.Value = 60

            ' The codes are trimmed here. Whitespace-only codes were already rejected above, so
            ' neither reaches the generator empty.
            gen.Genera(
            xmlFile,
            outputFile,
            txtCodForn.Text.Trim(),
            txtCodCli.Text.Trim()
        )

            progressBar.Value = 100

            lblEsito.Text = "File generato correttamente: " & outputFile
            lblEsito.ForeColor = Color.DarkGreen

        Catch ex As Exception
            ' Reached for any exception from path building, the generator, or writing, with the
            ' bar left at its last step.
            lblEsito.Text = "Errore durante la generazione. Controlla il log."
            lblEsito.ForeColor = Color.DarkRed
            MessageBox.Show("Errore: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
