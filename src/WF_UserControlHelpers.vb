' Provides machine-scoped DPAPI text protection, a check that the licence XML file exists, and
' reading, checking and rewriting of a central XML settings file kept in a folder beside the
' executable. Every reader and writer gets the settings path from one function and finds a setting
' with the same case-insensitive lookup on the name attribute of the setting children under a root
' whose local name must match the expected section. The check reports the first problem in a
' message box and returns False. The reader wraps every failure in a ConfigurationErrorsException.
' The writer saves to a temporary file, swaps it in while keeping a backup, then refreshes the
' cached section and reloads My.Settings so that later reads in the process see the new value.
Imports System.Configuration
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Xml

''' <summary>
''' ProtectText and UnprotectText are inverses: text becomes UTF-8 bytes, which go through DPAPI
''' with no extra entropy and LocalMachine scope, so any process on the same machine can unprotect
''' them but another machine cannot.
''' </summary>
Public Module DemoLicenseCrypto
    Public Function ProtectText(plainText As String) As Byte()
        Dim plainBytes() As Byte = Encoding.UTF8.GetBytes(plainText)
        Return ProtectedData.Protect(plainBytes, Nothing, DataProtectionScope.LocalMachine)
    End Function

    ''' <summary>
    ''' Unprotect throws a CryptographicException for bytes that were altered or protected on
    ''' another machine, and nothing here catches it, so the caller receives it.
    ''' </summary>
    Public Function UnprotectText(protectedBytes() As Byte) As String
        Dim clearBytes() As Byte = ProtectedData.Unprotect(protectedBytes, Nothing, DataProtectionScope.LocalMachine)
        Return Encoding.UTF8.GetString(clearBytes)
    End Function
End Module

Public Module LicenseStorage
    ''' <summary>
    ''' Returns True only when the file at LicenzaXmlFile exists; a missing file shows a message and
    ''' returns False, and any exception returns False without a message.
    ''' </summary>
    Function LicenzaAcquistataPresente() As Boolean
        Try

            If System.IO.File.Exists(LicenzaXmlFile) Then
                LicenzaAcquistataPresente = System.IO.File.Exists(LicenzaXmlFile)
            Else
                MessageBox.Show("File licenza non presente!" & vbCrLf & "Contattare l'assistenza",
                                "",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)

                LicenzaAcquistataPresente = False
            End If

        Catch
            LicenzaAcquistataPresente = False
        End Try
    End Function
End Module

Friend Module ConfigAppHelper

    Private Const CONFIG_APP_FOLDER As String = "ConfigApp"
    Private Const CONFIG_APP_FILE As String = "applicationSettings.config"
    ''' <summary>
    ''' The root name is compared with the XML root's local name, and the section path used by
    ''' RefreshSection is built from it, so the two constants must stay consistent.
    ''' </summary>
    Private Const SETTINGS_ROOT_NAME As String = "GalsaNor.My.MySettings"
    Private Const SETTINGS_SECTION_PATH As String = "applicationSettings/GalsaNor.My.MySettings"

    ''' <summary>
    ''' These are the two settings that VerificaFileConfigurazioneApplicazione requires; they are
    ''' public so callers can pass them to the read and update functions.
    ''' </summary>
    Public Const SETTING_ORDINI_WEB As String = "EvraLix_cloud_teldadex_www_Service1"
    Public Const SETTING_WEB_ACTIVATION As String = "GalsaNor_it_evralix_www_Service1"

    ''' <summary>
    ''' Restituisce il percorso completo del file ConfigApp\applicationSettings.config.
    ''' </summary>
    Public Function PercorsoFileConfigurazioneApplicazione() As String
        ' The path is built from the AppDomain base directory, so the result does not depend on
        ' the working directory: a base of <base>\ gives
        ' <base>\ConfigApp\applicationSettings.config.
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory,
                            CONFIG_APP_FOLDER,
                            CONFIG_APP_FILE)
    End Function

    ''' <summary>
    ''' Verifica che il file applicationSettings.config centralizzato esista,
    ''' sia leggibile e contenga le sezioni minime usate dall'applicazione.
    ''' </summary>
    Public Function VerificaFileConfigurazioneApplicazione() As Boolean

        ' The checks run in order: the file exists, the root matches, and each required setting
        ' has a value child. The first failure shows one message and returns False. XML parse
        ' errors from Load reach the Catch.
        Try

            Dim settingsPath As String = PercorsoFileConfigurazioneApplicazione()

            If Not File.Exists(settingsPath) Then

                MessageBox.Show("File di configurazione applicativa non trovato." & vbCrLf &
                                vbCrLf &
                                settingsPath & vbCrLf &
                                vbCrLf &
                                "Reinstallare/aggiornare Evralix Azienda oppure contattare l'assistenza.",
                                "Configurazione applicazione",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)

                Return False

            End If

            Dim xmlDoc As XDocument = XDocument.Load(settingsPath)

            ' Only the local name is compared, ignoring case, so a namespace on the root is
            ' ignored.
            If xmlDoc.Root Is Nothing OrElse
           Not String.Equals(xmlDoc.Root.Name.LocalName, SETTINGS_ROOT_NAME, StringComparison.OrdinalIgnoreCase) Then

                MessageBox.Show("Il file ConfigApp\applicationSettings.config non contiene la sezione prevista:" & vbCrLf &
                                SETTINGS_ROOT_NAME,
                                "Configurazione applicazione",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)

                Return False

            End If

            Dim requiredSettings As String() = {
            SETTING_ORDINI_WEB,
            SETTING_WEB_ACTIVATION
        }

            For Each settingName As String In requiredSettings

                Dim settingElement As XElement = TrovaSetting(xmlDoc, settingName)

                ' A setting without a value child counts as missing, but an empty value element
                ' passes.
                If settingElement Is Nothing OrElse settingElement.Element("value") Is Nothing Then

                    MessageBox.Show("Nel file ConfigApp\applicationSettings.config manca l'impostazione:" & vbCrLf &
                                    settingName & vbCrLf &
                                    vbCrLf &
                                    "Eseguire nuovamente l'aggiornamento oppure contattare l'assistenza.",
                                    "Configurazione applicazione",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)

                    Return False

                End If

            Next

            Return True

        Catch ex As Exception

            MessageBox.Show("Errore durante la verifica del file ConfigApp\applicationSettings.config." & vbCrLf &
                            vbCrLf &
                            ex.Message,
                            "Configurazione applicazione",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Legge un'impostazione dal file centralizzato ConfigApp\applicationSettings.config.
    ''' </summary>
    Public Function LeggiImpostazioneApplicazione(ByVal nomeSetting As String) As String

        ' Every failure, including the argument check, is rethrown as a
        ' ConfigurationErrorsException with the original as InnerException, so callers need to
        ' catch only that type.
        Try

            If String.IsNullOrWhiteSpace(nomeSetting) Then
                Throw New ArgumentException("Il nome dell'impostazione non può essere vuoto.", NameOf(nomeSetting))
            End If

            Dim settingsPath As String = PercorsoFileConfigurazioneApplicazione()

            If Not File.Exists(settingsPath) Then
                Throw New FileNotFoundException("File ConfigApp\applicationSettings.config non trovato.", settingsPath)
            End If

            Dim xmlDoc As XDocument = XDocument.Load(settingsPath)

            If xmlDoc.Root Is Nothing OrElse
           Not String.Equals(xmlDoc.Root.Name.LocalName, SETTINGS_ROOT_NAME, StringComparison.OrdinalIgnoreCase) Then

                Throw New ConfigurationErrorsException(
                "Il file applicationSettings.config non contiene la sezione prevista GalsaNor.My.MySettings.")

            End If

            Dim settingElement As XElement = TrovaSetting(xmlDoc, nomeSetting)

            If settingElement Is Nothing Then
                Throw New ConfigurationErrorsException(
                "Impostazione applicativa non trovata: " & nomeSetting)
            End If

            Dim valueElement As XElement = settingElement.Element("value")

            If valueElement Is Nothing Then
                Throw New ConfigurationErrorsException(
                "L'impostazione " & nomeSetting & " non contiene il nodo value.")
            End If

            ' Value returns the element's text, so an empty value element gives an empty string,
            ' not Nothing.
            Return valueElement.Value

        Catch ex As Exception

            Throw New ConfigurationErrorsException(
            "Impossibile leggere l'impostazione applicativa " & nomeSetting & ".", ex)

        End Try

    End Function

    ''' <summary>
    ''' Aggiorna un'impostazione del file centralizzato ConfigApp\applicationSettings.config
    ''' senza distruggere la configurazione precedente in caso di errore.
    ''' </summary>
    Public Function AggiornaImpostazioneApplicazioneSicura(ByVal nomeSetting As String,
                                                           ByVal nuovoValore As String,
                                                           Optional ByVal mostraMessaggioErrore As Boolean = True) As Boolean

        ' The paths are computed outside the Try so that the Catch can remove the temporary file;
        ' the temporary and backup files sit beside the target in the same folder.
        Dim settingsPath As String = PercorsoFileConfigurazioneApplicazione()
        Dim configDir As String = Path.GetDirectoryName(settingsPath)
        Dim tempPath As String = settingsPath & ".tmp"
        Dim backupPath As String = settingsPath & ".bak"

        Try

            If String.IsNullOrWhiteSpace(nomeSetting) Then
                Throw New ArgumentException("Il nome dell'impostazione non può essere vuoto.", NameOf(nomeSetting))
            End If

            ' Nothing is stored as an empty string, so a value element is always written.
            If nuovoValore Is Nothing Then
                nuovoValore = String.Empty
            End If

            If Not Directory.Exists(configDir) Then
                Directory.CreateDirectory(configDir)
            End If

            Dim xmlDoc As XDocument

            ' When the file is missing, a document with only the root is built, so the first
            ' update creates the file; PreserveWhitespace keeps the existing whitespace nodes of a
            ' loaded file.
            If File.Exists(settingsPath) Then
                xmlDoc = XDocument.Load(settingsPath, LoadOptions.PreserveWhitespace)
            Else
                xmlDoc = New XDocument(
                    New XElement(SETTINGS_ROOT_NAME)
                )
            End If

            If xmlDoc.Root Is Nothing OrElse
           Not String.Equals(xmlDoc.Root.Name.LocalName, SETTINGS_ROOT_NAME, StringComparison.OrdinalIgnoreCase) Then

                Throw New ConfigurationErrorsException(
                "Il file applicationSettings.config non contiene la sezione prevista GalsaNor.My.MySettings.")

            End If

            Dim settingElement As XElement = TrovaSetting(xmlDoc, nomeSetting)

            If settingElement Is Nothing Then

                ' A new setting is appended at the end of the root with serializeAs set to String
                ' and its value child already filled.
                settingElement = New XElement("setting",
                New XAttribute("name", nomeSetting),
                New XAttribute("serializeAs", "String"),
                New XElement("value", nuovoValore))

                xmlDoc.Root.Add(settingElement)

            Else

                ' Existing entries are also forced to serializeAs String, and a missing value
                ' child is added before the value is assigned.
                settingElement.SetAttributeValue("serializeAs", "String")

                Dim valueElement As XElement = settingElement.Element("value")

                If valueElement Is Nothing Then
                    valueElement = New XElement("value")
                    settingElement.Add(valueElement)
                End If

                valueElement.Value = nuovoValore

            End If

            ' UTF8Encoding(False) writes no byte order mark, and the XML declaration is kept.
            Dim writerSettings As New XmlWriterSettings() With {
            .Indent = True,
            .OmitXmlDeclaration = False,
            .Encoding = New UTF8Encoding(False)
        }

            ' The Using block closes the writer before Replace or Move, which need the temporary
            ' file to be closed.
            Using writer As XmlWriter = XmlWriter.Create(tempPath, writerSettings)
                xmlDoc.Save(writer)
            End Using

            ' An old backup is deleted first so that File.Replace can create a fresh one.
            If File.Exists(backupPath) Then
                File.Delete(backupPath)
            End If

            If File.Exists(settingsPath) Then
                ' Replace puts the temporary file in place of the target and moves the previous
                ' file to .bak, with True ignoring metadata merge errors; when no target exists
                ' the temporary file is simply moved.
                File.Replace(tempPath, settingsPath, backupPath, True)
            Else
                File.Move(tempPath, settingsPath)
            End If

            ' Without these two calls the process would keep serving the cached, older values.
            ConfigurationManager.RefreshSection(SETTINGS_SECTION_PATH)
            My.Settings.Reload()

            Return True

        Catch ex As Exception

            ' Removing the temporary file is best effort; its errors are swallowed so that the
            ' message shows the original exception. A failure before Replace leaves the existing
            ' file unchanged.
            Try
                If File.Exists(tempPath) Then
                    File.Delete(tempPath)
                End If
            Catch
            End Try

            ' With mostraMessaggioErrore False, the caller learns of the failure only from the
            ' False return.
            If mostraMessaggioErrore Then

                MessageBox.Show("Non è stato possibile aggiornare l'impostazione applicativa:" & vbCrLf &
                                nomeSetting & vbCrLf &
                                vbCrLf &
                                "La configurazione precedente è stata conservata." & vbCrLf &
                                vbCrLf &
                                ex.Message,
                                "Configurazione applicazione",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)

            End If

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Only direct setting children of the root are searched, and the first case-insensitive match
    ''' on the name attribute wins, so among duplicates the earlier one is read and updated; a null
    ''' document or root gives Nothing.
    ''' </summary>
    Private Function TrovaSetting(ByVal documento As XDocument, ByVal nomeSetting As String) As XElement

        If documento Is Nothing OrElse documento.Root Is Nothing Then
            Return Nothing
        End If

        Return documento.Root.
            Elements("setting").
            FirstOrDefault(Function(elemento) As Boolean
                               Dim nameAttribute As XAttribute = elemento.Attribute("name")
                               Return nameAttribute IsNot Nothing AndAlso
                                  String.Equals(nameAttribute.Value, nomeSetting, StringComparison.OrdinalIgnoreCase)
                           End Function)

    End Function

End Module
