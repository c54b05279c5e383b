Imports System.IO

Partial Module Mod_CreaFileConfig

    ''' <summary>
    ''' Archive folder name read at each call by the parameterless members (loading, diagnostics,
    ''' checks, folder helpers). It is combined with the application directory, so changing it
    ''' points every later call at another ConfigGenerale.xml.
    ''' </summary>
    Public strCartellaArchivio As String
    Private myXmlConfig As New Xml.XmlDocument
    ''' <summary>
    ''' Starts with a backslash because PercorsoConfigGenerale appends it with &amp; instead of
    ''' Path.Combine.
    ''' </summary>
    Private ConfigXmlFile As String = "\ConfigGenerale.xml"

    ''' <summary>
    ''' Restituisce il percorso assoluto del file ConfigGenerale.xml.
    ''' </summary>
    Private Function PercorsoConfigGenerale(ByVal cartellaArchivio As String) As String
        ' With application directory C:\App and folder Archivio1 this gives
        ' C:\App\Archivio1\ConfigGenerale.xml. An empty folder name gives
        ' C:\App\ConfigGenerale.xml, and an absolute folder path makes Path.Combine drop the
        ' application directory.
        Return Path.Combine(My.Application.Info.DirectoryPath, cartellaArchivio) & ConfigXmlFile
    End Function

    ''' <summary>
    ''' Acquisisce un lock esclusivo sul file di configurazione.
    ''' Evita letture/scritture concorrenti durante checkout/update/converter.
    ''' </summary>
    Private Function AcquisisciLockConfig(ByVal percorsoConfig As String) As FileStream
        ' The lock is a separate sidecar file, not the config itself, so the config can be moved,
        ' replaced or deleted while the lock is held. Cooperating callers only exclude each other
        ' if they lock the same percorsoConfig string.
        Dim lockPath As String = percorsoConfig & ".lock"
        Dim ultimoErrore As IOException = Nothing

        ' Up to 60 attempts 50 ms apart, so a holder that keeps the lock for about three seconds
        ' or more makes this throw. The lock is not reentrant: FileShare.None also refuses a
        ' second open from the same process, so a method already holding it must not call another
        ' method that takes it.
        For tentativo As Integer = 1 To 60
            Try
                ' The caller owns the returned stream and must dispose it to release the lock;
                ' every caller here uses Using. The .lock file itself stays on disk.
                Return New FileStream(lockPath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None)
            Catch eLock As IOException
                ultimoErrore = eLock
                Threading.Thread.Sleep(50)
            End Try
        Next

        ' Reached only after all 60 opens failed; the last IOException is kept as the inner
        ' exception.
        Throw New IOException("Impossibile ottenere il lock sul file di configurazione: " & percorsoConfig, ultimoErrore)
    End Function

    ''' <summary>
    ''' Verifica che un file sia un XML ben formato e contenga la radice attesa.
    ''' </summary>
    Private Function FileConfigXmlValido(ByVal percorso As String, ByRef motivo As String) As Boolean
        motivo = String.Empty

        ' Checks run cheapest first: existence, size, parse, root name, then the required child.
        ' The first failure sets motivo and returns False.
        If Not File.Exists(percorso) Then
            motivo = "File assente."
            Return False
        End If

        Dim infoFile As New FileInfo(percorso)
        If infoFile.Length = 0 Then
            motivo = "File vuoto (0 byte)."
            Return False
        End If

        ' Only XmlException is turned into False; I/O or access errors while opening the file
        ' propagate to the caller.
        Try
            Dim docTest As New Xml.XmlDocument
            ' FileShare.Read lets other readers open the file at the same time, but the open fails
            ' while another handle has it open for writing.
            Using fs As New FileStream(percorso, FileMode.Open, FileAccess.Read, FileShare.Read)
                docTest.Load(fs)
            End Using

            If docTest.DocumentElement Is Nothing Then
                motivo = "Documento XML privo dell'elemento radice."
                Return False
            End If

            ' The root name comparison ignores case, but the XPath below is case-sensitive. A root
            ' named parametri passes here and then fails with the ConfigLocale message.
            If Not String.Equals(docTest.DocumentElement.Name, "Parametri", StringComparison.OrdinalIgnoreCase) Then
                motivo = "Elemento radice inatteso: " & docTest.DocumentElement.Name
                Return False
            End If

            ' ConfigLocale is the element creaNodo writes. SalvaConfigGeneraleSicuro relies on
            ' this check too, so a document without it can never be saved.
            If docTest.SelectSingleNode("/Parametri/ConfigLocale") Is Nothing Then
                motivo = "Nodo obbligatorio ConfigLocale mancante."
                Return False
            End If

            Return True
        Catch eXml As Xml.XmlException
            motivo = eXml.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Scrive un log locale minimale relativo al ripristino automatico della configurazione.
    ''' </summary>
    Private Sub RegistraEventoConfig(ByVal messaggio As String)
        ' Every failure, including creating the folder, is swallowed so that logging never
        ' interrupts a recovery or save in progress.
        Try
            Dim cartellaErrori As String = Path.Combine(My.Application.Info.DirectoryPath, "CartellaErrori")
            If Not Directory.Exists(cartellaErrori) Then
                Directory.CreateDirectory(cartellaErrori)
            End If

            ' The log lives under the application directory, not the archive folder, so all
            ' archives share one ConfigRecovery.log.
            Dim logPath As String = Path.Combine(cartellaErrori, "ConfigRecovery.log")
            Dim riga As String = "[" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & "] " & messaggio & Environment.NewLine
            File.AppendAllText(logPath, riga)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Conserva il file corrotto senza sovrascriverlo.
    ''' </summary>
    Private Function ArchiviaFileCorrotto(ByVal percorso As String, ByVal motivo As String) As String
        ' Returns an empty string when there is nothing to archive; the callers shown ignore the
        ' return value.
        If Not File.Exists(percorso) Then Return String.Empty

        Dim cartella As String = Path.GetDirectoryName(percorso)
        Dim base As String = Path.GetFileNameWithoutExtension(percorso)
        Dim estensione As String = Path.GetExtension(percorso)
        ' The timestamp goes before the last extension. ConfigGenerale.xml becomes
        ' ConfigGenerale.corrotto_<stamp>.xml and ConfigGenerale.xml.bak becomes
        ' ConfigGenerale.xml.corrotto_<stamp>.bak, both in the same folder.
        Dim destinazione As String = Path.Combine(cartella,
            base & ".corrotto_" & Date.Now.ToString("yyyyMMdd_HHmmss_fff") & estensione)

        ' The file is moved rather than copied so the live name becomes free. File.Move throws if
        ' a file with the same millisecond-stamped name exists, and that exception propagates
        ' before anything is logged.
        File.Move(percorso, destinazione)
        RegistraEventoConfig("File XML corrotto archiviato: " & destinazione & " - Motivo: " & motivo)

        Return destinazione
    End Function

    ''' <summary>
    ''' Aggiorna il backup solo se il file sorgente ha superato la validazione XML.
    ''' </summary>
    Private Sub AggiornaBackupValido(ByVal sorgente As String, ByVal percorsoFinale As String)
        Try
            Dim motivo As String = String.Empty
            ' Validating first means an invalid file can never overwrite a good .bak; an invalid
            ' source is skipped silently.
            If FileConfigXmlValido(sorgente, motivo) Then
                ' The target is always percorsoFinale plus .bak whatever the source is, so a
                ' .pre_replace or .old copy still lands under the standard backup name,
                ' overwriting it.
                File.Copy(sorgente, percorsoFinale & ".bak", True)
            End If
        Catch eBak As Exception
            ' Backup failures are logged and swallowed so they never block or undo the main write.
            RegistraEventoConfig("Impossibile aggiornare il backup di ConfigGenerale.xml: " & eBak.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sostituisce il file finale con quello temporaneo senza perdere il file originale in caso di errore.
    ''' </summary>
    Private Sub PromuoviFileTemporaneoConfig(ByVal fileTemporaneo As String, ByVal percorsoFinale As String)
        ' With no live file there is nothing to protect, so a plain move is enough, and the backup
        ' is taken from the new content.
        If Not File.Exists(percorsoFinale) Then
            File.Move(fileTemporaneo, percorsoFinale)
            AggiornaBackupValido(percorsoFinale, percorsoFinale)
            Return
        End If

        ' The GUID suffix keeps concurrent or leftover temp names from colliding.
        Dim backupReplacePath As String = percorsoFinale & ".pre_replace_" & Guid.NewGuid().ToString("N") & ".tmp"
        Try
            ' File.Replace swaps in the new content and leaves the previous content at
            ' backupReplacePath. The last argument asks it to ignore metadata merge errors.
            File.Replace(fileTemporaneo, percorsoFinale, backupReplacePath, True)
            If File.Exists(backupReplacePath) Then
                ' The .bak is refreshed from the previous version, not the new one, and only if
                ' that version is valid. After a save the backup therefore stays one generation
                ' behind the live file.
                AggiornaBackupValido(backupReplacePath, percorsoFinale)
                Try
                    ' Delete errors are ignored; a leftover .pre_replace file only occupies space.
                    File.Delete(backupReplacePath)
                Catch
                End Try
            End If
        Catch ePlatform As PlatformNotSupportedException
            RegistraEventoConfig("File.Replace non supportato. Uso fallback controllato.")
            ' GoTo leaves the Catch and jumps to the manual sequence below. Other exception types
            ' propagate with the original file untouched.
            GoTo SostituzioneFallback
        Catch eReplace As IOException
            RegistraEventoConfig("File.Replace non disponibile: " & eReplace.Message & ". Uso fallback controllato.")
            GoTo SostituzioneFallback
        End Try

        ' Reached only when File.Replace succeeded.
        Exit Sub

SostituzioneFallback:
        ' The fallback renames the old file aside, then moves the new one in. This is not a single
        ' atomic step, but at every point either the old or the new content is on disk under a
        ' known name.
        Dim oldPath As String = percorsoFinale & ".old_" & Guid.NewGuid().ToString("N") & ".tmp"
        ' The backup is taken from the old file before it is moved away, so a valid copy exists
        ' even if the next steps fail.
        AggiornaBackupValido(percorsoFinale, percorsoFinale)
        ' If this move fails, the exception propagates and the live file is still in place.
        File.Move(percorsoFinale, oldPath)

        Try
            File.Move(fileTemporaneo, percorsoFinale)
            ' This refresh writes the same old content again, so the .bak again ends one
            ' generation behind.
            AggiornaBackupValido(oldPath, percorsoFinale)
            Try
                File.Delete(oldPath)
            Catch
            End Try
        Catch
            ' The old file is put back only when the new one did not arrive, then the exception is
            ' rethrown. The temp file is left for the caller's Finally to delete.
            If Not File.Exists(percorsoFinale) AndAlso File.Exists(oldPath) Then
                File.Move(oldPath, percorsoFinale)
            End If
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Ripristina ConfigGenerale.xml dal backup validato.
    ''' </summary>
    Private Sub RipristinaConfigDaBackup(ByVal backup As String, ByVal percorsoFinale As String)
        ' Restoring through a copy means the .bak itself is never moved and stays available for
        ' later restores.
        Dim fileTemporaneo As String = percorsoFinale & ".restore_" & Guid.NewGuid().ToString("N") & ".tmp"
        File.Copy(backup, fileTemporaneo, True)

        Dim motivo As String = String.Empty
        ' The copy is validated again because the backup may have changed since the caller checked
        ' it, or the copy may be incomplete.
        If Not FileConfigXmlValido(fileTemporaneo, motivo) Then
            Try
                File.Delete(fileTemporaneo)
            Catch
            End Try
            Throw New Xml.XmlException("Il backup di ConfigGenerale.xml non è valido: " & motivo)
        End If

        ' Delete then move, because File.Move does not overwrite an existing target. Callers have
        ' normally archived the live file already, so this usually finds nothing.
        If File.Exists(percorsoFinale) Then
            File.Delete(percorsoFinale)
        End If

        File.Move(fileTemporaneo, percorsoFinale)
        RegistraEventoConfig("ConfigGenerale.xml ripristinato automaticamente dal backup: " & backup)
    End Sub

    ''' <summary>
    ''' Garantisce la presenza di un ConfigGenerale.xml valido prima di qualsiasi accesso logico.
    ''' In caso di file assente o corrotto prova il backup; se anche quello non è valido crea la configurazione predefinita.
    ''' </summary>
    Private Sub AssicuraFileConfigValido(ByVal percorsoConfig As String, ByVal cartellaArchivio As String)
        ' Set inside the lock and acted on after the lock is released, because creaFileconfig
        ' takes the same non-reentrant lock itself.
        Dim serveCreazione As Boolean = False

        Dim cartellaConfig As String = Path.GetDirectoryName(percorsoConfig)
        ' The folder must exist before the .lock file can be created in it.
        If Not Directory.Exists(cartellaConfig) Then
            Directory.CreateDirectory(cartellaConfig)
        End If

        Using lockConfig As FileStream = AcquisisciLockConfig(percorsoConfig)
            Dim motivo As String = String.Empty

            ' Normal path: the live file is valid. The backup is only recreated when it is missing
            ' or invalid, so ordinary starts do not rewrite it.
            If FileConfigXmlValido(percorsoConfig, motivo) Then
                Dim backupPath As String = percorsoConfig & ".bak"
                Dim motivoBackup As String = String.Empty
                If Not FileConfigXmlValido(backupPath, motivoBackup) Then
                    AggiornaBackupValido(percorsoConfig, percorsoConfig)
                End If
                Exit Sub
            End If

            ' The invalid live file is moved aside before anything replaces it, so the damaged
            ' copy survives for inspection.
            If File.Exists(percorsoConfig) Then
                ArchiviaFileCorrotto(percorsoConfig, motivo)
            End If

            Dim backupFile As String = percorsoConfig & ".bak"
            Dim motivoBackupCorrente As String = String.Empty
            ' Second tier: restore from .bak when it passes validation.
            If FileConfigXmlValido(backupFile, motivoBackupCorrente) Then
                RipristinaConfigDaBackup(backupFile, percorsoConfig)
                Exit Sub
            End If

            ' Third tier: an invalid backup is archived too, so later runs stop trying it.
            If File.Exists(backupFile) Then
                ArchiviaFileCorrotto(backupFile, "Backup non valido: " & motivoBackupCorrente)
            End If

            serveCreazione = True
        End Using

        ' Outside the lock, another process may already have written a valid file. creaFileconfig
        ' checks again under its own lock and then only refreshes the backup.
        If serveCreazione Then
            RegistraEventoConfig("Nessun ConfigGenerale.xml valido disponibile. Rigenerazione impostazioni predefinite per archivio: " & cartellaArchivio)
            creaFileconfig(cartellaArchivio)
        End If
    End Sub

    ''' <summary>
    ''' Carica ConfigGenerale.xml in una sola passata: assicura validità, legge il file e restituisce il documento.
    ''' Usa la cartella archivio corrente (strCartellaArchivio).
    ''' </summary>
    Public Sub CaricaConfigGeneraleSicuro(ByRef documento As Xml.XmlDocument)
        ' The folder is read once here, so the path and the log use the same value even if the
        ' shared field changes during the call.
        Dim cartella As String = strCartellaArchivio
        Dim percorso As String = PercorsoConfigGenerale(cartella)
        CaricaConfigGeneraleSicuroCore(documento, percorso, cartella)
    End Sub

    ''' <summary>
    ''' Carica ConfigGenerale.xml da un percorso specifico in una sola passata.
    ''' </summary>
    Public Sub CaricaConfigGeneraleSicuro(ByRef documento As Xml.XmlDocument, ByVal percorso As String)
        Dim cartellaPercorso As String = Path.GetDirectoryName(Path.GetFullPath(percorso))
        Dim cartella As String = Path.GetFileName(cartellaPercorso)
        If Not String.Equals(PercorsoConfigGenerale(cartella), Path.GetFullPath(percorso), StringComparison.OrdinalIgnoreCase) Then cartella = cartellaPercorso
        CaricaConfigGeneraleSicuroCore(documento, percorso, cartella)
    End Sub

    ''' <summary>
    ''' Validate or recover first, then read under the lock, so the caller gets a document that
    ''' passed FileConfigXmlValido just before.
    ''' </summary>
    Private Sub CaricaConfigGeneraleSicuroCore(ByRef documento As Xml.XmlDocument, ByVal percorso As String, ByVal cartella As String)
        AssicuraFileConfigValido(percorso, cartella)

        ' The lock is taken again because AssicuraFileConfigValido releases it before returning.
        Using lockConfig As FileStream = AcquisisciLockConfig(percorso)
            Dim backup As New Xml.XmlDocument
            Using fsBak As New FileStream(percorso, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' Parsing goes into a new document. If Load throws, the caller's documento is
                ' unchanged, because it is assigned only afterwards.
                backup.Load(fsBak)
            End Using
            documento = backup
        End Using
    End Sub

    ''' <summary>
    ''' Salva ConfigGenerale.xml in modalità atomica e aggiorna il backup dopo verifica.
    ''' </summary>
    Public Sub SalvaConfigGeneraleSicuro(ByVal documento As Xml.XmlDocument, ByVal percorso As String)
        ' The root checks fail fast before any file is touched. A missing ConfigLocale is caught
        ' later, when the temp file is validated.
        If documento Is Nothing OrElse documento.DocumentElement Is Nothing Then
            Throw New Xml.XmlException("Tentativo di salvare un documento XML senza elemento radice.")
        End If

        If Not String.Equals(documento.DocumentElement.Name, "Parametri", StringComparison.OrdinalIgnoreCase) Then
            Throw New Xml.XmlException("Elemento radice ConfigGenerale.xml non valido: " & documento.DocumentElement.Name)
        End If

        Dim cartellaConfig As String = Path.GetDirectoryName(percorso)
        If Not Directory.Exists(cartellaConfig) Then
            Directory.CreateDirectory(cartellaConfig)
        End If

        ' Writing, validation and promotion all happen under one lock, so no cooperating process
        ' reads a half-replaced file.
        Using lockConfig As FileStream = AcquisisciLockConfig(percorso)
            Dim fileTemporaneo As String = percorso & "." & Guid.NewGuid().ToString("N") & ".tmp"
            Try
                ' CreateNew fails rather than overwrite if the GUID name already exists.
                Using fs As New FileStream(fileTemporaneo, FileMode.CreateNew, FileAccess.Write, FileShare.None)
                    documento.Save(fs)
                    ' Flush(True) asks the OS to write the data to disk before the file is
                    ' validated and promoted.
                    fs.Flush(True)
                End Using

                Dim motivo As String = String.Empty
                ' Validation reads back what was actually written, not the in-memory document.
                If Not FileConfigXmlValido(fileTemporaneo, motivo) Then
                    Throw New Xml.XmlException("Il file temporaneo di configurazione non è valido: " & motivo)
                End If

                If File.Exists(percorso) Then
                    Dim motivoOriginale As String = String.Empty
                    ' An invalid live file is archived rather than kept as the Replace backup.
                    ' PromuoviFileTemporaneoConfig then finds no file and just moves the new one
                    ' in.
                    If Not FileConfigXmlValido(percorso, motivoOriginale) Then
                        ArchiviaFileCorrotto(percorso, motivoOriginale)
                    End If
                End If

                PromuoviFileTemporaneoConfig(fileTemporaneo, percorso)
            Finally
                If File.Exists(fileTemporaneo) Then
                    Try
                        File.Delete(fileTemporaneo)
                    Catch
                    End Try
                End If
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Restituisce una diagnostica non distruttiva del file ConfigGenerale.xml per processi remoti come Setup/centrale di aggiornamento.
    ''' </summary>
    Public Function DiagnosticaConfigGenerale() As String
        ' Read-only: it takes no lock and never archives, restores or creates, so it can run while
        ' another process holds the file.
        Try
            Dim cartella As String = strCartellaArchivio
            Dim percorso As String = PercorsoConfigGenerale(cartella)
            Dim motivoOriginale As String = String.Empty
            Dim validoOriginale As Boolean = FileConfigXmlValido(percorso, motivoOriginale)
            ' -1 means the file does not exist; 0 means it exists but is empty.
            Dim dimensioneOriginale As Long = -1
            If File.Exists(percorso) Then
                dimensioneOriginale = New FileInfo(percorso).Length
            End If

            Dim backupPath As String = percorso & ".bak"
            Dim motivoBackup As String = String.Empty
            Dim validoBackup As Boolean = FileConfigXmlValido(backupPath, motivoBackup)

            Return "Archivio: " & cartella &
                Environment.NewLine & "File: " & percorso &
                Environment.NewLine & "Esiste: " & File.Exists(percorso).ToString() &
                Environment.NewLine & "Dimensione: " & dimensioneOriginale.ToString() & " byte" &
                Environment.NewLine & "XML valido: " & validoOriginale.ToString() &
                Environment.NewLine & "Dettaglio: " & motivoOriginale &
                Environment.NewLine & "Backup valido: " & validoBackup.ToString() &
                Environment.NewLine & "Dettaglio backup: " & motivoBackup
        Catch ex As Exception
            ' Any exception, stack trace included through ToString, becomes the returned text, so
            ' callers always receive a string.
            Return "Errore diagnostica ConfigGenerale.xml: " & ex.ToString()
        End Try
    End Function

#Region "Gestione vecchio file config"
    Public Sub ConvertCfgToXml()
        Try
            ' Built with & and a backslash, unlike PercorsoConfigGenerale.
            Dim percorsoLogConverter As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio

            ' GetFiles throws when the folder is missing, and the blanket Catch turns that into a
            ' silent return.
            Dim FileConfig() As String = Directory.GetFiles(percorsoLogConverter, "*.cfg")
            If FileConfig.Length = 0 Then Return ' Exit if no file to convert
            If Directory.Exists(percorsoLogConverter) Then

                ' Each .cfg file is only renamed to .xml; its content is unchanged. File.Move
                ' throws if the .xml name exists, and the Catch then ends the loop, so later .cfg
                ' files keep their extension.
                For Each item In FileConfig
                    Dim strPercorso As String = item
                    Dim strNuovoNomeFile As String = Path.ChangeExtension(strPercorso, ".xml")

                    ' Rinomina il file
                    File.Move(strPercorso, strNuovoNomeFile)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Public Function pathCartellaConfig() As String
        Dim pathCartella As String
        ' No trailing backslash: C:\App with Archivio1 gives C:\App\Archivio1.
        pathCartella = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio
        Return pathCartella
    End Function

    Public Sub VerificaEsistDirectoryConfigurazione()
        ' CreateDirectory also creates any missing parent folders.
        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio) Then 'Crea cartella archivio   
            Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio)
        End If
    End Sub

    ''' <summary>
    ''' Garantisce che il file di configurazione XML sia presente e valido per l'archivio corrente.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfig()
        Dim cartella As String = strCartellaArchivio
        ' Public entry point for the validate, restore or regenerate sequence on the current
        ' archive; it does not return the document.
        AssicuraFileConfigValido(PercorsoConfigGenerale(cartella), cartella)
    End Sub

    ''' <summary>
    ''' Scorre i figli di un nodo e controlla se ne è presente uno con il nome fornito come parametro
    ''' </summary>
    ''' <param name="node">nodo in cui cercare</param>
    ''' <param name="strNodoDaCercare">nome nodo da cercare</param>
    Public Function VerificaEsistenzaNodo(ByVal node As Xml.XmlNode, ByVal strNodoDaCercare As String) As Boolean
        ' Starts False, so a node with no children returns False.
        Dim blEsito As Boolean
        For Each item In node.ChildNodes
            ' Compares Name exactly and case-sensitively, including any namespace prefix, and
            ' returns on the first match. With children A, B, C, a search for B returns True after
            ' two checks, and a search for b returns False.
            If item.Name <> strNodoDaCercare Then
                blEsito = False
            Else
                blEsito = True
                Return blEsito
            End If
        Next
        Return blEsito
    End Function

    Public Sub creaFileconfig(ByVal CartellaArchivio As String)
        ' Same path as AssicuraFileConfigValido builds for the same folder, so both lock the same
        ' .lock file.
        Dim percorsoConfig As String = PercorsoConfigGenerale(CartellaArchivio)
        Dim cartellaConfig As String = Path.GetDirectoryName(percorsoConfig)

        If Not Directory.Exists(cartellaConfig) Then
            Directory.CreateDirectory(cartellaConfig)
        End If

        Using lockConfig As FileStream = AcquisisciLockConfig(percorsoConfig)
            Dim motivoEsistente As String = String.Empty
            ' Checked again under the lock because another process may have created a valid file
            ' since the caller looked. An existing valid file is never overwritten; only its
            ' backup is refreshed.
            If FileConfigXmlValido(percorsoConfig, motivoEsistente) Then
                AggiornaBackupValido(percorsoConfig, percorsoConfig)
                Exit Sub
            End If

            If File.Exists(percorsoConfig) Then
                ' A damaged file is archived before the defaults are written, so it is not lost.
                ArchiviaFileCorrotto(percorsoConfig, motivoEsistente)
            End If

            Dim fileTemporaneo As String = percorsoConfig & ".create_" & Guid.NewGuid().ToString("N") & ".tmp"

            Try
                ' The writer targets a temp file, so an interrupted write never leaves a partial
                ' ConfigGenerale.xml under the real name.
                Using xmlInfoStandard As New Xml.XmlTextWriter(fileTemporaneo, System.Text.Encoding.UTF8)
                    ' True writes standalone="yes" in the XML declaration.
                    xmlInfoStandard.WriteStartDocument(True)
                    xmlInfoStandard.Formatting = Xml.Formatting.Indented
                    xmlInfoStandard.Indentation = 2

                    xmlInfoStandard.WriteStartElement("Parametri")

                    Dim pathEcr As String = "C:\ProgramData\RTSWPOS1"
                    ' Chr(34) puts literal double quotes around the code, so the stored text
                    ' includes the quote characters.
                    Dim strCodSbloccoEcr As String = Chr(34) & "DEMODEMO" & Chr(34)
                    Dim strPortaCom As String = "1"
                    ' Default folders are built from the application directory plus the archive
                    ' folder name; nothing here creates them.
                    Dim strPathPDF As String = My.Application.Info.DirectoryPath & "\" & CartellaArchivio & "\" & "Backup_Documenti"
                    Dim bitAvvisaScad As Boolean = False
                    Dim intNumGGPreavvScad As Integer = 0
                    Dim strModelloECR As String = ""
                    Dim bitLeggiBarcodePersonalizzRep As Boolean = False
                    Dim strIDcassa As String = "CASSA1"
                    Dim bitLOginPredefinito As Boolean = False
                    Dim intUtentePredef As Integer = 1
                    Dim bitUsaDataProdUgualeADataDoc As Boolean = False
                    Dim strValore0 As String = ""
                    Dim strValore1 As String = ""
                    Dim strValore2 As String = ""
                    Dim strValore3 As String = ""
                    Dim strValore4 As String = ""
                    Dim StrPathArtDaOrdinare As String = ""
                    Dim pathFileFattPA As String = My.Application.Info.DirectoryPath & "\" & CartellaArchivio & "\" & "FatturePAFileXML"
                    Dim bitMovRapidoArtSerialeDaBarcode As Boolean = False
                    ' The colour values are stored as text exactly as given.
                    Dim strBackColorPulsante As String = "-1"
                    Dim strForeColorPulsante As String = "-16777056"

                    Dim strImmagineSfondoPulsante As String = "Nessuna"
                    Dim intFontPulsante As Integer = 9
                    Dim strNomeFontPulsante As String = "Microsoft Sans Serif"

                    Dim bitAutoSizeRows As Boolean = True
                    Dim tipologiaPathLogo As String = "NoCopia"
                    Dim NomeFileLogo As String = ""
                    Dim tipologiaPathArticoli As String = "NoCopia"
                    Dim tipologiaPathDocumenti As String = "NoCopia"

                    Dim pathAllegati As String = ""
                    Dim pathDocumenti As String = ""
                    ' The writer uses UTF-8, so the currency sign is stored as a multi-byte UTF-8
                    ' sequence.
                    Dim strTipoValuta As String = "€"

                    Dim bitGestLottiSeriali As Boolean = True
                    Dim bitMostraCodiceArtSostituito As Boolean = False
                    Dim bitMostracategoria As Boolean = True
                    Dim bitMostraPrezzoFornitore As Boolean = True
                    Dim bitMostraScontoForn1 As Boolean = True
                    Dim bitMostraScontoForn2 As Boolean = False
                    Dim bitMostraScontoForn3 As Boolean = False
                    Dim bitMostraCostoMedio As Boolean = True
                    Dim bitMostraQtàDisponibile As Boolean = True
                    Dim bitMostraQtàMinima As Boolean = True
                    Dim bitMostraUltimoFornitore As Boolean = True
                    Dim bitMostraBarcode As Boolean = True
                    Dim bitInsRapidoBarcodeInDoc As Boolean = True

                    ' Arguments are positional, and strForeColorPulsante is passed after the font
                    ' name to match creaNodo's order. Adding or moving a setting means editing
                    ' both lists in step.
                    creaNodo(pathEcr, strCodSbloccoEcr, strPortaCom, strPathPDF, bitAvvisaScad, intNumGGPreavvScad, strModelloECR, bitLeggiBarcodePersonalizzRep, strIDcassa, bitLOginPredefinito, intUtentePredef, bitUsaDataProdUgualeADataDoc, strValore0, strValore1, strValore2, strValore3, strValore4, StrPathArtDaOrdinare, pathFileFattPA, bitMovRapidoArtSerialeDaBarcode, strBackColorPulsante, strImmagineSfondoPulsante, intFontPulsante, strNomeFontPulsante, strForeColorPulsante, bitAutoSizeRows, tipologiaPathLogo, NomeFileLogo, tipologiaPathArticoli, tipologiaPathDocumenti, pathAllegati, pathDocumenti, strTipoValuta, bitGestLottiSeriali, bitMostraCodiceArtSostituito, bitMostracategoria, bitMostraPrezzoFornitore, bitMostraScontoForn1, bitMostraScontoForn2, bitMostraScontoForn3, bitMostraCostoMedio, bitMostraQtàDisponibile, bitMostraQtàMinima, bitMostraUltimoFornitore, bitMostraBarcode, bitInsRapidoBarcodeInDoc, xmlInfoStandard)

                    ' This closes ConfigLocale, which creaNodo leaves open; WriteEndDocument then
                    ' closes Parametri.
                    xmlInfoStandard.WriteEndElement()
                    xmlInfoStandard.WriteEndDocument()
                End Using

                Dim motivoNuovo As String = String.Empty
                ' Same check every load applies, so a default file that would fail loading is
                ' never promoted.
                If Not FileConfigXmlValido(fileTemporaneo, motivoNuovo) Then
                    Try
                        File.Delete(fileTemporaneo)
                    Catch
                    End Try
                    Throw New Xml.XmlException("Impossibile creare ConfigGenerale.xml: " & motivoNuovo)
                End If

                ' Promoted only after validation. With the live file archived above, this is
                ' normally a plain move followed by a backup of the new defaults.
                PromuoviFileTemporaneoConfig(fileTemporaneo, percorsoConfig)
                ' Logged only after a successful promotion; failures throw without a log entry
                ' here.
                RegistraEventoConfig("Creato nuovo ConfigGenerale.xml valido per archivio: " & CartellaArchivio)
            Finally
                If File.Exists(fileTemporaneo) Then
                    Try
                        File.Delete(fileTemporaneo)
                    Catch
                    End Try
                End If
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Writes one child element per setting, in a fixed order, inside a ConfigLocale element that
    ''' it opens but does not close. Boolean and Integer arguments reach WriteString through Visual
    ''' Basic's implicit conversion, so they are stored as the text True/False and as plain digits.
    ''' </summary>
    Private Sub creaNodo(ByVal pathEcr As String, ByVal strCodSbloccoEcr As String, ByVal strPortaCom As String, ByVal strPathPDF As String, ByVal bitAvvisaScad As Boolean, ByVal intNumGGPreavvScad As Integer, ByVal strModelloECR As String, ByVal bitLeggiBarcodePersonalizzRep As Boolean, ByVal strIDCassa As String, ByVal bitLogInPredefinito As Boolean, ByVal intUtentePredef As Integer, ByVal bitImpostaDataProdLotto As Boolean, ByVal strValore0 As String, ByVal strValore1 As String, ByVal strValore2 As String, ByVal strValore3 As String, ByVal strValore4 As String, ByVal strPathArtdaOrdinare As String, ByVal pathFileFattPA As String, ByVal bitMovRapidoArtSerialeDaBarcode As Boolean, ByVal StrBackColorPulsante As String, ByVal strImmagineSfondoPulsante As String, ByVal intFontPulsante As Integer, ByVal strNomeFontPulsante As String, ByVal StrForeColorPulsante As String, ByVal bitAutoSizeRows As Boolean, ByVal tipologiaPathLogo As String, ByVal nomeFileLogo As String, ByVal tipologiaPathArticoli As String, ByVal tipologiaPathDocumenti As String, ByVal pathAllegatiArticoli As String, ByVal pathAllegatoDocumenti As String, ByVal strTipoValuta As String, ByVal bitGestLottiSeriali As Boolean, bitMostraCodiceArtSostituito As Boolean, bitMostracategoria As Boolean, bitMostraPrezzoFornitore As Boolean, bitMostraScontoForn1 As Boolean, bitMostraScontoForn2 As Boolean, bitMostraScontoForn3 As Boolean, bitMostraCostoMedio As Boolean, bitMostraQtàDisponibile As Boolean, bitMostraQtàMinima As Boolean, bitMostraUltimoFornitore As Boolean, bitMostraBarcode As Boolean, ByVal bitInsRapidoBarcodeInDoc As Boolean, ByVal writer As System.Xml.XmlTextWriter)

        'crea nodo locale di archivio         
        writer.WriteStartElement("ConfigLocale")

        writer.WriteStartElement("PercorsoFileECR") ' Crea l'elemento 
        writer.WriteString(pathEcr) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento


        writer.WriteStartElement("CodiceSbloccoECR") ' Crea l'elemento 
        writer.WriteString(strCodSbloccoEcr) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("PortaCOM") ' Crea l'elemento 
        writer.WriteString(strPortaCom) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("ModelloECR") ' Crea l'elemento 
        writer.WriteString(strModelloECR) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("PercorsoFilePDF") ' Crea l'elemento 
        writer.WriteString(strPathPDF) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("AvvisaScadenze") ' Crea l'elemento 
        ' False becomes the text False, which readers must parse back from a string.
        writer.WriteString(bitAvvisaScad) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("NumGGPreavvisoScad") ' Crea l'elemento 
        writer.WriteString(intNumGGPreavvScad) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("LeggiBarcodePersReparto") ' Crea l'elemento 
        writer.WriteString(bitLeggiBarcodePersonalizzRep) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("IDCassaVBanca") ' Crea l'elemento 
        writer.WriteString(strIDCassa) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("LoginPredefinito") ' Crea l'elemento 
        writer.WriteString(bitLogInPredefinito) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("IDUtentePredefinito") ' Crea l'elemento 
        writer.WriteString(intUtentePredef) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("DataProdLottoUgualeADataDoc") ' Crea l'elemento 
        writer.WriteString(bitImpostaDataProdLotto) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        ' All five Associa_ values come from empty strings in creaFileconfig, so each of these
        ' elements is written with empty text.
        writer.WriteStartElement("Associa_ArtConMagazzino") ' Crea l'elemento 
        writer.WriteString(strValore0) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("Associa_ArtAssemblato") ' Crea l'elemento 
        writer.WriteString(strValore1) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("Associa_ArtLottiEScadenza") ' Crea l'elemento 
        writer.WriteString(strValore2) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("Associa_ArtConSeriale") ' Crea l'elemento 
        writer.WriteString(strValore3) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("Associa_ArtTaglieEColori") ' Crea l'elemento 
        writer.WriteString(strValore4) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("PathFileNotaArticoli") ' Crea l'elemento 
        writer.WriteString(strPathArtdaOrdinare) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("PathFileFattPA") ' Crea l'elemento 
        writer.WriteString(pathFileFattPA) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("MovRapidoArtSerialeDaBarcode") ' Crea l'elemento 
        writer.WriteString(bitMovRapidoArtSerialeDaBarcode) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("BackColorPulsantePannello") ' Crea l'elemento 
        writer.WriteString(StrBackColorPulsante) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("ForeColorPulsantePannello") ' Crea l'elemento 
        writer.WriteString(StrForeColorPulsante) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        ' Written as digits: the default 9 is stored as the text 9.
        writer.WriteStartElement("DimFontPulsantePannello") ' Crea l'elemento 
        writer.WriteString(intFontPulsante) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("NomeFontPulsantePannello") ' Crea l'elemento 
        writer.WriteString(strNomeFontPulsante) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("SfondoPulsantePannello") ' Crea l'elemento 
        writer.WriteString(strImmagineSfondoPulsante) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("AutoSizeRows") ' Crea l'elemento 
        writer.WriteString(bitAutoSizeRows) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        ' The tipologia values and the logo file name are written verbatim; the defaults are
        ' NoCopia and empty text.
        writer.WriteStartElement("tipologiaPathLogo") ' Crea l'elemento 
        writer.WriteString(tipologiaPathLogo) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("nomeFileLogo") ' Crea l'elemento 
        writer.WriteString(nomeFileLogo) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("tipologiaPathArticoli") ' Crea l'elemento 
        writer.WriteString(tipologiaPathArticoli) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("tipologiaPathDocumenti") ' Crea l'elemento 
        writer.WriteString(tipologiaPathDocumenti) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("pathAllegatiArticoli") ' Crea l'elemento 
        writer.WriteString(pathAllegatiArticoli) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("pathAllegatoDocumenti") ' Crea l'elemento 
        writer.WriteString(pathAllegatoDocumenti) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("TipoValuta") ' Crea l'elemento 
        writer.WriteString(strTipoValuta) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("AbilitaGestLottiSeriali") ' Crea l'elemento 
        writer.WriteString(bitGestLottiSeriali) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("CodiceArtSostituito") ' Crea l'elemento 
        writer.WriteString(bitMostraCodiceArtSostituito) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("categoria") ' Crea l'elemento 
        writer.WriteString(bitMostracategoria) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("PrezzoFornitore") ' Crea l'elemento 
        writer.WriteString(bitMostraPrezzoFornitore) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("ScontoForn1") ' Crea l'elemento 
        writer.WriteString(bitMostraScontoForn1) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("ScontoForn2") ' Crea l'elemento 
        writer.WriteString(bitMostraScontoForn2) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("ScontoForn3") ' Crea l'elemento 
        writer.WriteString(bitMostraScontoForn3) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("Barcode") ' Crea l'elemento 
        writer.WriteString(bitMostraBarcode) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("CostoMedio") ' Crea l'elemento 
        writer.WriteString(bitMostraCostoMedio) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        ' Element names containing à are valid XML names and are encoded by the UTF-8 writer.
        writer.WriteStartElement("QtàDisponibile") ' Crea l'elemento 
        writer.WriteString(bitMostraQtàDisponibile) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("QtàMinima") ' Crea l'elemento 
        writer.WriteString(bitMostraQtàMinima) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        writer.WriteStartElement("UltimoFornitore") ' Crea l'elemento 
        writer.WriteString(bitMostraUltimoFornitore) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

        ' Last element. The caller's next WriteEndElement closes ConfigLocale, so any new setting
        ' must be written before this method returns.
        writer.WriteStartElement("InsRapidoBarcodeInDoc") ' Crea l'elemento 
        writer.WriteString(bitInsRapidoBarcodeInDoc) ' Scrive il valore nell'elemento
        writer.WriteEndElement() ' Chiude l'elemento

    End Sub


End Module
