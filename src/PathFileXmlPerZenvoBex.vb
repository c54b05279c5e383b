''' <summary>
''' Lets the user pick a base folder and adds a FileXmlPerZenvobex subfolder beneath it. On save, it
''' creates that folder before storing the path through _AggiornapathFileXMLPerZenvobex. On load, it
''' shows the previously stored path.
''' </summary>
Public Class PathFileXmlPerZenvoBex

    Private Sub PathFileXmlPerZenvoBex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        Dim pathFile1 As String = _pathFileXMLPerZenvobex()
        If Len2(pathFile1) = 0 Then Exit Sub
        txtPercorsoFile.Text = pathFile1
    End Sub

    Private Sub btnSelezionaPath_Click(sender As Object, e As EventArgs) Handles btnSelezionaPath.Click
        Dim file1 As New FolderBrowserDialog With {
            .Description = "Imposta il percorso dei file  in: "
        }
        If file1.ShowDialog = DialogResult.OK Then
            Dim percorso As String = file1.SelectedPath
            Dim percorso1 As String = percorso.Substring(0, 2)
            ' A UNC selection always gets a separator; a local one gets one only when it lacks a
            ' trailing backslash, so "C:\" becomes "C:\FileXmlPerZenvobex" and "D:\Export" becomes
            ' "D:\Export\FileXmlPerZenvobex".
            If percorso1 = "\\" Then
                txtPercorsoFile.Text = percorso & "\" & "FileXmlPerZenvobex"
            Else

                Dim lunghezza As Long = Len(percorso)
                Dim percorso3 As String = percorso.Substring(CInt(lunghezza - 1), 1)
                If percorso3 = "\" Then
                    txtPercorsoFile.Text = percorso & "FileXmlPerZenvobex"
                Else
                    txtPercorsoFile.Text = percorso & "\" & "FileXmlPerZenvobex"
                End If
            End If

        End If
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        Dim pathFile1 As String = Trim(Apici(txtPercorsoFile.Text))
        If Len2(pathFile1) = 0 Then
            MessageBox.Show("Selezionare un percorso valido", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        pathFile1 = System.IO.Path.GetFullPath(pathFile1)
        ' The folder is created before the path is stored, so an invalid path throws here and the
        ' stored setting stays unchanged.
        VerificaOCreaDirectory(pathFile1)

        If Len2(txtPercorsoFile.Text) <> 0 Then
            ' The stored value is the trimmed text-box text, not the GetFullPath result computed
            ' above.
            _AggiornapathFileXMLPerZenvobex(Trim(Apici(txtPercorsoFile.Text)))
        End If
        Close()
    End Sub


    Public Sub VerificaOCreaDirectory(percorso As String)
        percorso = percorso.Trim()
        Try
            percorso = System.IO.Path.GetFullPath(percorso)
        Catch ex As Exception
            ' Rethrows as a plain Exception whose message starts with "Percorso non valido: ",
            ' without keeping the original exception type.
            Throw New Exception("Percorso non valido: " & ex.Message)
        End Try
        If Not IO.Directory.Exists(percorso) Then
            ' CreateDirectory also creates any missing parent folders.
            IO.Directory.CreateDirectory(percorso)
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
