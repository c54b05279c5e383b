Imports System.IO

''' <summary>
''' Dialog for one folder path, chosen by NomeCartella: Load reads the current path, the browse
''' button or the default link replace it in the text box, and Aggiorna writes it back through the
''' routine that matches the same key.
''' </summary>
Public Class FormAggPath

    ''' <summary>
    ''' Set this before showing the form. Any value other than the three checked keys leaves the
    ''' text box unfilled, and Aggiorna then writes nothing but still confirms and closes.
    ''' </summary>
    Public NomeCartella As String
    Dim cl As New SqlServerDatabase
    Private Sub FormAggPath_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Icon = IconaProgramma()

        ' Only AllegatiDoc can show the browse button. For the other two keys it stays hidden as
        ' set in the designer, so only the default link can change the path.
        If NomeCartella = "FatturePAFileXML" Then
            txtPercorsoFile.Text = _pathFileFattPA()
        ElseIf NomeCartella = "AllegatiDoc" Then
            txtPercorsoFile.Text = cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
            lnkPathPredefinito.Visible = False

            ' In "Locale" mode the form only shows the path: saving and browsing are hidden and
            ' Annulla becomes Chiudi. If neither mode matches, the designer defaults stay in
            ' place.
            If _tipologiaPathDocumenti() = "Locale" Then
                lnkAggiorna.Visible = False
                btnSelezionaPath.Visible = False
                lnkAnnulla.Text = "Chiudi"
                lblInfoPathSalvataggio.Text = "Percorso Locale - Copia file allegato nella cartella AllegatiDoc"
                Me.Text = "VIsualizza percorso locale"
            ElseIf _tipologiaPathDocumenti() = "Personalizzato" Then
                lnkAggiorna.Visible = True
                btnSelezionaPath.Visible = True
                Me.Text = "Visualizza\ Aggiorna percorso personalizzato"
            End If

        ElseIf NomeCartella = "CartellaRIBA" Then
            txtPercorsoFile.Text = _PathFileRiba()
        End If


    End Sub

    Private Sub btnSelezionaPath_Click(sender As Object, e As EventArgs) Handles btnSelezionaPath.Click

        Dim FBD As New FolderBrowserDialog
        FBD.Description = "Selezionare una Cartella dove Copiare i file  "

        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim ris As String = FBD.SelectedPath
            Dim lunghezza As Long

            If NomeCartella = "AllegatiDoc" Then

                ' A path starting with "\\" always gets a separator added. For example
                ' "\\srv\dati" becomes "\\srv\dati\" & strCartellaArchivio & "\AllegatiDoc".
                If ris.Substring(0, 2) = "\\" Then
                    txtPercorsoFile.Text = ris & "\" & strCartellaArchivio & "\" & "AllegatiDoc"
                Else

                    lunghezza = Len(ris)
                    ' A drive root such as "D:\" already ends in a backslash, so none is added,
                    ' while "D:\Dati" gets one inserted.
                    If ris.Substring((lunghezza - 1), 1) = "\" Then
                        txtPercorsoFile.Text = ris & strCartellaArchivio & "\" & "AllegatiDoc"
                    Else
                        txtPercorsoFile.Text = ris & "\" & strCartellaArchivio & "\" & "AllegatiDoc"
                    End If
                End If
            Else

                ' Same separator rule, but NomeCartella is appended directly with no archive
                ' level, so "D:\" becomes "D:\CartellaRIBA".
                If ris.Substring(0, 2) = "\\" Then
                    txtPercorsoFile.Text = ris & "\" & NomeCartella
                Else

                    lunghezza = Len(ris)
                    If ris.Substring((lunghezza - 1), 1) = "\" Then
                        txtPercorsoFile.Text = ris & NomeCartella
                    Else
                        txtPercorsoFile.Text = ris & "\" & NomeCartella
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' The folder is created if it does not exist, so the path shown always exists. Nothing is
    ''' saved until Aggiorna.
    ''' </summary>
    Private Sub lnkPathPredefinito_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkPathPredefinito.LinkClicked

        If Directory.Exists(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & NomeCartella) = False Then
            Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & NomeCartella)
        End If

        Dim path As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & NomeCartella
        txtPercorsoFile.Text = path

    End Sub

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub lnkAnnulla_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnulla.LinkClicked
        Me.Close()
    End Sub

    Private Sub lnkAggiorna_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAggiorna.LinkClicked

        ' Stops before any write when no path is set.
        If Len2(txtPercorsoFile.Text) = 0 Then
            Windows.Forms.MessageBox.Show("Percorso non selezionato!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If NomeCartella = "FatturePAFileXML" Then
            _AggiornaPathFilaFattPA(Trim(Apici(txtPercorsoFile.Text)))
        ElseIf NomeCartella = "AllegatiDoc" Then

            ' AllegatiDoc is written both directly to TAB_PARAMETRI and through
            ' _AggpathAllegatoDocumenti, each time with the same trimmed, Apici-processed text.
            Dim Quary As String = "UPDATE TAB_PARAMETRI SET [PathCartellaAllegatiDoc] = '" & Trim(Apici(txtPercorsoFile.Text)) & "'"
            cl.UpdateQuery(Quary, Nothing)

            _AggpathAllegatoDocumenti(Trim(Apici(txtPercorsoFile.Text)))
        ElseIf NomeCartella = "CartellaRIBA" Then
            _AggiornaPathFileRiba(Trim(Apici(txtPercorsoFile.Text)))
        End If

        ' Shown for every key, including one that matched no branch.
        MessageBox.Show("Percorso Aggiornato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub
End Class
