Module Mod_AnnotaArtInEsaurimento

    ''' <summary>
    ''' Empty until RegAnnotaArticoloInEseurimento runs, then ends in \CartellaArticoliDaOrdinare;
    ''' EliminaFile_ and RinominaFile_ build their paths from it, so they depend on that call having
    ''' run first.
    ''' </summary>
    Dim strPercorsoFile As String
    ''' <summary>
    ''' Starts with a backslash so it can be joined directly onto a folder path.
    ''' </summary>
    Dim strNomeFileTXT As String = "\ArticoliDaOrdinare.txt"

    ''' <summary>
    ''' Reads the module path, so it must run after the base path is stored and before the subfolder
    ''' name is appended, as RegAnnotaArticoloInEseurimento does.
    ''' </summary>
    Public Sub VerificaEsistCartellaArticoliDaOrdinare()

        ' le note vengono salvate in : \CartellaArticoliDaOrdinare\ArticoliDaOrdinare.txt
        If System.IO.Directory.Exists(strPercorsoFile & "\CartellaArticoliDaOrdinare") = False Then
            ' se non esiste crea cartella
            Dim folder As System.IO.DirectoryInfo
            folder = System.IO.Directory.CreateDirectory(strPercorsoFile & "\CartellaArticoliDaOrdinare")
        End If

    End Sub

    Public Sub RegAnnotaArticoloInEseurimento(ByVal strDescrArticolo As String, ByVal valQtaDisponibile As Single)
        ' lo salvo in un txt -Creo un file
        ' ogni riga deve essere cosi composta
        ' descrizione articolo:
        ' qtà disponibile:
        ' ------------------
        If MessageBox.Show("L'articolo selezionato " & vbCrLf & strDescrArticolo _
                        & vbCrLf & "verrà inserito nel file di testo: ArticoliDaOrdinare.txt" & vbCrLf & "Confermi l'operazione?", My.Application.Info.Title,
                     MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' Warns and stops, writing nothing, while _PathFileRegNoteArtDaOrdinare is Nothing or
            ' Len2 of it gives 0.
            If _PathFileRegNoteArtDaOrdinare() Is Nothing Or Len2(_PathFileRegNoteArtDaOrdinare()) = 0 Then
                MessageBox.Show("impostare percorso salvataggio file Articoli da ordinare nel file xml")
                Exit Sub
            End If

            strPercorsoFile = _PathFileRegNoteArtDaOrdinare()


            VerificaEsistCartellaArticoliDaOrdinare()
            'verifico esistenza del txt se no lo creo
            strPercorsoFile = strPercorsoFile & "\CartellaArticoliDaOrdinare"

            ' Only a new file gets the header from CreaFileTXTNotaArtEsaurito; an existing one is
            ' just appended to, so earlier entries are kept.
            If VerificaEsistenzaFileTXT(strPercorsoFile) = True Then
                ScriviNelFileArticoliDaOrdinare(strDescrArticolo, valQtaDisponibile, strPercorsoFile)
            Else
                ' lo creo
                CreaFileTXTNotaArtEsaurito(strPercorsoFile)
                ScriviNelFileArticoliDaOrdinare(strDescrArticolo, valQtaDisponibile, strPercorsoFile)
            End If

        End If
    End Sub

    Public Sub ScriviNelFileArticoliDaOrdinare(ByVal strDescrizArt As String, ByVal valQtaDisp As Single, ByVal strPercorsoFile As String)
        Dim sw As System.IO.StreamWriter

        ' AppendText creates the file when missing and otherwise adds at its end; each entry is
        ' three lines closed by a dashed separator.
        sw = System.IO.File.AppendText(strPercorsoFile & strNomeFileTXT)
        sw.WriteLine("Descrizione Articolo :" & strDescrizArt)
        ' The quantity becomes text in the current culture, so for example 2.5 may be written as
        ' 2,5.
        sw.WriteLine("Qtà Disponibile      :" & valQtaDisp)
        sw.WriteLine("-------------------------------------------------------------------")
        sw.Close()

    End Sub

    Public Function VerificaEsistenzaFileTXT(ByVal strPathCartella As String) As Boolean
        Dim blnRitorno As Boolean

        If System.IO.File.Exists(strPathCartella & strNomeFileTXT) = True Then
            blnRitorno = True
        Else
            blnRitorno = False
        End If
        Return blnRitorno
    End Function

    Public Sub CreaFileTXTNotaArtEsaurito(ByVal strPercorsoFile As String)
        Dim data As String
        Dim dataDoc As Date
        Dim ora As String
        dataDoc = Now
        data = Replace(dataDoc.ToString, "/", "-")
        Replace(data, ":", "-")  ' nei nomi non è consentito avere (:) il carattere (-) al suo posto
        ' The parts are not zero-padded: 9 h 5 min 3 s is written as 9:5:3.
        ora = dataDoc.Hour.ToString + ":" + dataDoc.Minute.ToString + ":" + dataDoc.Second.ToString()
        Replace(ora, ":", "-")  ' nei nomi non è consentito avere (:) il carattere (-) al suo posto

        ' il file viene chiuso cosi puo essere sovrascritto->per permette l'aggiunto oic'è aPPEND (che viene usato nella sub scriviNel file)
        Dim sw As New System.IO.StreamWriter(strPercorsoFile & strNomeFileTXT)
        ' The writer was opened without append, so this header replaces any earlier content;
        ' RegAnnotaArticoloInEseurimento calls this only when the file is missing.
        sw.WriteLine("ARTICOLI DA ORDINARE")
        ' Every hyphen in the text, including one already in the culture's date format, is turned
        ' into a slash.
        sw.WriteLine("DATA CREAZIONE FILE : " & Replace(data, "-", "/"))
        sw.WriteLine("ORE : " & ora)
        sw.WriteLine("____________________________________________________________________")
        sw.Close()
    End Sub

    Public Sub EliminaFile_NotaArticoloInEsaurimento(ByVal strNomeFiledaEliminare As String)

        ' The name is joined straight onto the module path and gets .txt added, so it needs its
        ' own leading backslash, as strNomeFileTXT has; a missing file is skipped without a
        ' message.
        If System.IO.File.Exists(strPercorsoFile & strNomeFiledaEliminare & ".txt") = True Then
            My.Computer.FileSystem.DeleteFile(strPercorsoFile & strNomeFiledaEliminare & ".txt")
        End If

    End Sub

    Public Sub RinominaFile_notaArticoloInEsaurimento(ByVal strNuovoNome As String)
        Dim strVecchioNome As String

        If System.IO.File.Exists(strPercorsoFile & strNomeFileTXT) = True Then ' vuol dire che sto rinomiando
            strVecchioNome = strPercorsoFile & strNomeFileTXT
            ' RenameFile takes a bare file name, so the file stays in the same folder; afterwards
            ' ArticoliDaOrdinare.txt no longer exists there, so the next entry starts a new file
            ' with a header.
            My.Computer.FileSystem.RenameFile(strVecchioNome, strNuovoNome & ".txt")
        End If

    End Sub

    Public Sub ImpostaPercorsoCartella()
        Dim fbd As New FolderBrowserDialog

        fbd.Description = "Cartella in cui salvare il file 'ArticoliDaOrdinare.txt' : "
        ' Only OK stores the choice; cancelling leaves the earlier setting.
        If (fbd.ShowDialog = DialogResult.OK) Then
            _AggiornaPathFileRegNoteArtDaOrdinare(fbd.SelectedPath)
        End If
    End Sub

End Module
