Imports System.Configuration
Imports System.IO
Imports System.Text
Imports System.Xml

Module DB_connessione

    ''' <summary>
    ''' Must match the name attribute that AggiornaStringaDiConnessioneSicura writes and the key
    ''' GetConnectionString looks up; changing it on one side only makes GetConnectionString throw
    ''' "non trovata".
    ''' </summary>
    Public Const CONNECTION_STRING_NAME As String = "GalsaNor.My.MySettings.BelbeRelConnectionString"
    Public Const CONNECTION_CONFIG_FOLDER As String = "ConfigDB"
    Public Const CONNECTION_CONFIG_FILE As String = "connections.config"

    ''' <summary>
    ''' Written only by old_strConnServer; being module-level, it keeps the last value it was given
    ''' between calls.
    ''' </summary>
    Dim strConnectionString As String
    ' Last string saved by AggiornaStringaDiConnessioneSicura: under Mono RefreshSection does not reload a configSource section.
    Dim strConnessioneSalvata As String

    ''' <summary>
    ''' Builds the path from the application's base directory, not the current working directory, so
    ''' it does not depend on how the process was started; every check, read and write in this
    ''' module goes through it.
    ''' </summary>
    Public Function PercorsoFileConfigurazioneConnessione() As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
                            CONNECTION_CONFIG_FOLDER,
                            CONNECTION_CONFIG_FILE)
    End Function

    ''' <summary>
    ''' Checks only that the file exists, not its contents; it returns True silently, otherwise
    ''' shows an error box and returns False, so callers need not show their own message.
    ''' </summary>
    Public Function VerificaFileConfigurazioneConnessione() As Boolean
        Try
            Dim percorsoFile As String = PercorsoFileConfigurazioneConnessione()

            If File.Exists(percorsoFile) Then
                Return True
            End If

            MessageBox.Show("Il file della configurazione database non è stato trovato." & vbCrLf & vbCrLf &
                            percorsoFile & vbCrLf & vbCrLf &
                            "Reinstallare l'aggiornamento oppure contattare il supporto tecnico Evralix Software.",
                            "Configurazione database",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return False

        Catch ex As Exception
            ' Reached when building the path or the existence check throws; the caller still gets
            ' False instead of an exception.
            MessageBox.Show("Non è stato possibile verificare la configurazione del database." & vbCrLf & ex.Message,
                            "Configurazione database",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the named connection string or throws: a missing file, a missing entry or a blank
    ''' value each becomes a ConfigurationErrorsException, is shown to the user and then rethrown,
    ''' so callers must handle the exception but should not repeat the message.
    ''' </summary>
    Public Function GetConnectionString() As String
        Try
            Dim percorsoFile As String = PercorsoFileConfigurazioneConnessione()

            ' The file check comes before ConfigurationManager is queried, so a missing file is
            ' reported as such rather than as a missing entry.
            If Not File.Exists(percorsoFile) Then
                Throw New ConfigurationErrorsException("File ConfigDB\connections.config non disponibile.")
            End If
            If strConnessioneSalvata IsNot Nothing Then Return strConnessioneSalvata

            Dim connessione As ConnectionStringSettings =
                ConfigurationManager.ConnectionStrings(CONNECTION_STRING_NAME)
            ' Under Mono, once a SOAP proxy is made System.Web swaps in its own configuration system, which
            ' no longer sees the program's config file: the setting is then read from that file.
            If connessione Is Nothing Then connessione = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).ConnectionStrings.ConnectionStrings(CONNECTION_STRING_NAME)

            If connessione Is Nothing Then
                Throw New ConfigurationErrorsException("Connection string '" & CONNECTION_STRING_NAME & "' non trovata nel file di configurazione.")
            End If

            If String.IsNullOrWhiteSpace(connessione.ConnectionString) Then
                Throw New ConfigurationErrorsException("Connection string '" & CONNECTION_STRING_NAME & "' vuota.")
            End If

            Return connessione.ConnectionString

        Catch ex As Exception
            MessageBox.Show("Impossibile leggere la configurazione del database." & vbCrLf & ex.Message,
                            "Configurazione database",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            ' Throw without an argument rethrows the same exception with its original stack trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns a copy with only Initial Catalog replaced; server, credentials and other keys are
    ''' kept. Example: "Data Source=SRV;Initial Catalog=A;Integrated Security=True" with "B" gives
    ''' the same string with Initial Catalog=B.
    ''' </summary>
    Public Function ChangeDatabaseInConnectionString(originalConnectionString As String,
                                                     newDatabaseName As String) As String
        If String.IsNullOrWhiteSpace(originalConnectionString) Then
            Throw New ArgumentException("Connection string originale non valida.")
        End If

        If String.IsNullOrWhiteSpace(newDatabaseName) Then
            Throw New ArgumentException("Nome database non valido.")
        End If

        ' The builder throws ArgumentException on a malformed string, and its ConnectionString
        ' output is normalized, so spacing and keyword spelling may differ from the input.
        Dim builder As New Data.SqlClient.SqlConnectionStringBuilder(originalConnectionString)
        builder.InitialCatalog = newDatabaseName

        Return builder.ConnectionString
    End Function

    ''' <summary>
    ''' Every entry ConfigurationManager exposes is visited, so the last one in the collection wins,
    ''' not the one named CONNECTION_STRING_NAME. If an exception occurs before the assignment,
    ''' Nothing is returned after the message box.
    ''' </summary>
    Public Function old_strConnServer() As String
        Try
            Dim stringSettingsCollection As System.Configuration.ConnectionStringSettingsCollection = System.Configuration.ConfigurationManager.ConnectionStrings()
            If Not (stringSettingsCollection Is Nothing) Then
                Dim objRow As System.Configuration.ConnectionStringSettings
                For Each objRow In stringSettingsCollection
                    strConnectionString = objRow.ConnectionString
                Next
            End If
            old_strConnServer = strConnectionString
        Catch ex As Exception
            MessageBox.Show("Connessione SQL - Errore numero: " & Err.Number.ToString)
        End Try

    End Function


    ''' <summary>
    ''' Cambio la stringa di connessione verso il database
    ''' </summary>
    ''' <param name="strConn"></param>
    ''' <remarks></remarks>
    Public Sub CambiaStringaDiConnessione(strConn As String)
        ' The Boolean result is discarded; a failure reaches the user only through the message box
        ' shown by AggiornaStringaDiConnessioneSicura.
        AggiornaStringaDiConnessioneSicura(strConn)
    End Sub

    ''' <summary>
    ''' Aggiorna la stringa di connessione conservata in ConfigDB\connections.config.
    ''' </summary>
    Public Function AggiornaStringaDiConnessioneSicura(strConn As String) As Boolean
        ' The XML is saved to a .tmp sibling first and swapped in only after the save completes,
        ' keeping the previous file as .bak; no step before File.Replace touches
        ' connections.config itself.
        Dim percorsoFile As String = PercorsoFileConfigurazioneConnessione()
        Dim directoryFile As String = Path.GetDirectoryName(percorsoFile)
        Dim percorsoTemp As String = percorsoFile & ".tmp"
        Dim percorsoBackup As String = percorsoFile & ".bak"

        Try
            If String.IsNullOrWhiteSpace(strConn) Then
                Throw New ArgumentException("La nuova stringa di connessione è vuota.")
            End If

            ' Validazione preventiva della connection string prima del salvataggio.
            Dim builderVerifica As New SqlClient.SqlConnectionStringBuilder(strConn)

            ' Creates ConfigDB when missing, so the first save works in a fresh installation
            ' folder.
            If Not Directory.Exists(directoryFile) Then
                Directory.CreateDirectory(directoryFile)
            End If

            Dim configurazione As XDocument
            If File.Exists(percorsoFile) Then
                configurazione = XDocument.Load(percorsoFile, LoadOptions.PreserveWhitespace)
            Else
                configurazione = New XDocument(New XElement("connectionStrings"))
            End If

            ' A file with any other root is refused rather than rewritten; the root name match
            ' ignores case.
            If configurazione.Root Is Nothing OrElse
               Not String.Equals(configurazione.Root.Name.LocalName,
                                 "connectionStrings",
                                 StringComparison.OrdinalIgnoreCase) Then
                Throw New ConfigurationErrorsException("Il file connections.config non contiene il nodo connectionStrings previsto.")
            End If

            ' Only the first add whose name matches, ignoring case, is updated; any later
            ' duplicates and other entries stay unchanged.
            Dim connessioneEsistente As XElement = configurazione.Root.
                Elements("add").
                FirstOrDefault(Function(elemento)
                                   Dim attributoName As XAttribute = elemento.Attribute("name")

                                   Return attributoName IsNot Nothing AndAlso
                                          String.Equals(attributoName.Value,
                                                        CONNECTION_STRING_NAME,
                                                        StringComparison.OrdinalIgnoreCase)
                               End Function)

            If connessioneEsistente Is Nothing Then
                connessioneEsistente = New XElement("add",
                                                    New XAttribute("name", CONNECTION_STRING_NAME),
                                                    New XAttribute("providerName", "System.Data.SqlClient"))
                configurazione.Root.Add(connessioneEsistente)
            End If

            ' The builder's normalized text is stored, not the raw strConn; providerName is set
            ' again so an existing entry that lacked it gets one.
            connessioneEsistente.SetAttributeValue("connectionString", builderVerifica.ConnectionString)
            connessioneEsistente.SetAttributeValue("providerName", "System.Data.SqlClient")

            ' UTF8Encoding(False) writes no byte-order mark, and OmitXmlDeclaration makes the file
            ' start directly with the connectionStrings element.
            Dim settingsXml As New XmlWriterSettings() With {
                .Indent = True,
                .OmitXmlDeclaration = True,
                .Encoding = New UTF8Encoding(False)
                }

            Using writer As XmlWriter = XmlWriter.Create(percorsoTemp, settingsXml)
                configurazione.Save(writer)
            End Using

            ' Removing the old .bak first means only the version just before this save is kept as
            ' backup.
            If File.Exists(percorsoBackup) Then
                File.Delete(percorsoBackup)
            End If

            If File.Exists(percorsoFile) Then
                ' File.Replace puts .tmp in place and renames the previous file to .bak in one
                ' call; True ignores metadata merge errors. File.Move covers the first save, when
                ' there is nothing to replace.
                File.Replace(percorsoTemp, percorsoFile, percorsoBackup, True)
            Else
                File.Move(percorsoTemp, percorsoFile)
            End If

            ' Both reloads must follow the write: RefreshSection makes the next
            ' ConfigurationManager read come from disk instead of the cached section, and
            ' My.Settings.Reload drops cached values, so the new string is seen in the same
            ' session.
            ConfigurationManager.RefreshSection("connectionStrings")
            My.Settings.Reload()
            strConnessioneSalvata = builderVerifica.ConnectionString

            Return True

        Catch ex As Exception
            ' Best-effort removal of a partial .tmp; an error here is swallowed so the user sees
            ' the original failure.
            Try
                If File.Exists(percorsoTemp) Then
                    File.Delete(percorsoTemp)
                End If
            Catch
            End Try

            MessageBox.Show("Non è stato possibile aggiornare la connessione al database." & vbCrLf &
                            "La configurazione precedente è stata conservata." & vbCrLf & vbCrLf &
                            ex.Message,
                            "Configurazione database",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the configuration twice through GetConnectionString, so any failure shows its message
    ''' and throws from here. Only a string containing "Data Source=.\" exactly as written, case and
    ''' spacing included, returns AttachDbFilename; otherwise Initial Catalog is returned.
    ''' </summary>
    Public Function NomeDbCorrente() As String
        Dim connessione As New Data.SqlClient.SqlConnectionStringBuilder(GetConnectionString)
        Dim NomeDB As String
        If GetConnectionString.Contains("Data Source=.\") Then
            NomeDB = connessione("AttachDbFilename")
        Else
            NomeDB = connessione("Initial Catalog")
        End If
        Return NomeDB
    End Function

    ''' <summary>
    ''' Returns the text after the last backslash, at most 100 characters. Example:
    ''' "Dati\Archivio.mdf" scans back from 17 to the backslash at 5 and returns "Archivio.mdf";
    ''' with no backslash c reaches 0 and the first 100 characters come back.
    ''' </summary>
    Public Function Estrai(a As String)
        Dim c As Integer
        c = Len(a)
        Do While c >= 1
            If Mid(a, c, 1) = "\" Then
                Exit Do
            End If
            c = c - 1
        Loop
        Return Mid(a, c + 1, 100)
    End Function

    ''' <summary>
    ''' Every entry is visited and the Server value of the last one is returned, or "" for an empty
    ''' collection; an entry that does not parse makes the builder throw out of this function, which
    ''' has no handler.
    ''' </summary>
    Public Function GetNameServerSql() As String
        Dim connessione As System.Configuration.ConnectionStringSettingsCollection = System.Configuration.ConfigurationManager.ConnectionStrings
        Dim stringaConn As String
        Dim oRow As System.Configuration.ConnectionStringSettings
        Dim NomeServerSql As String = ""
        If Not (connessione Is Nothing) Then
            For Each oRow In connessione
                stringaConn = CStr(oRow.ConnectionString)
                Dim stringaConnessione As New Data.SqlClient.SqlConnectionStringBuilder(stringaConn)
                NomeServerSql = stringaConnessione("Server")
            Next
        End If
        GetNameServerSql = NomeServerSql
    End Function

    'verifica se il servizio è in funzione. Ritorna TRUE se il sevizio è in funzione
    Private Function StatoServizio(ByVal nomeServizio As String) As Boolean
        Dim sc As ServiceProcess.ServiceController
        StatoServizio = False
        ' Matches names exactly and case-sensitively; returns False both for a service that is not
        ' running and for a name that no service has. Only the matching controller is closed.
        For Each sc In ServiceProcess.ServiceController.GetServices()
            If sc.ServiceName = nomeServizio Then
                If sc.Status = ServiceProcess.ServiceControllerStatus.Running Then
                    StatoServizio = True
                Else
                    StatoServizio = False
                End If
                sc.Close()
                Exit Function
            End If
        Next
    End Function

    Public Sub EnumeraIstanze()
        ' GetDataSources queries the local network and waits for replies, so it can take seconds
        ' and may not list every instance; the table holds ServerName, InstanceName, IsClustered
        ' and Version.
        Dim table As DataTable = Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources()
        DisplayData(table)
    End Sub

    Private Sub DisplayData(ByVal table As DataTable)
        Dim valori As String
        Dim intestazioni As String
        ' Each cell adds a "column,value" line plus separator, row by row, and all of it goes into
        ' one message box; an empty table shows an empty box.
        For Each row As DataRow In table.Rows
            For Each col As DataColumn In table.Columns
                valori = col.ColumnName & "," & row(col) & "============================" & vbCrLf
                intestazioni = intestazioni & valori
            Next
        Next
        MessageBox.Show(intestazioni)
    End Sub

End Module
