Imports System.IO
Imports Newtonsoft.Json

''' <summary>
''' All four routines share backupPath, so export, import and sync always work on the same
''' settings.json file.
''' </summary>
Module SettingsManager

    ''' <summary>
    ''' Built once, when the module is first used, from the application folder, the
    ''' strCartellaArchivio subfolder and the file name.
    ''' </summary>
    Private backupPath As String = Path.Combine(My.Application.Info.DirectoryPath, strCartellaArchivio, "settings.json")

    Public Sub EsportaSettings()
        ' Any error is shown in a message box and not rethrown, so callers carry on as if the
        ' export had run.
        Try
            ' Raccogli le impostazioni utente in un dizionario
            Dim impostazioni = New Dictionary(Of String, Object) From {
                {"UpgradeRequired", My.Settings.UpgradeRequired},
                {"timeoutHttp", My.Settings.timeoutHttp},
                {"paginazioneArchivioDoc", My.Settings.paginazioneArchivioDoc},
                {"panCausaleTrasporto", My.Settings.panCausaleTrasporto},
                {"panDocPerVettore", My.Settings.panDocPerVettore},
                {"panDocPerAgente", My.Settings.panDocPerAgente},
                {"panVociLibere", My.Settings.panVociLibere},
                {"PanCentroDiCosto", My.Settings.PanCentroDiCosto},
                {"panStatoPagamento", My.Settings.panStatoPagamento},
                {"panUtentePostazione", My.Settings.panUtentePostazione},
                {"panStatoFileXML", My.Settings.panStatoFileXML},
                {"panDataProduzLotto", My.Settings.panDataProduzLotto},
                {"pan_FiltroMagazzino", My.Settings.pan_FiltroMagazzino},
                {"pan_TipoConto", My.Settings.pan_TipoConto}
            }

            ' Serializza il dizionario in JSON e scrivilo nel file
            Dim json As String = JsonConvert.SerializeObject(impostazioni, Formatting.Indented)
            ' Creates the archive folder if it is missing, because WriteAllText fails on a missing
            ' directory; an existing folder is left as it is.
            Directory.CreateDirectory(Path.GetDirectoryName(backupPath))
            ' Replaces any earlier backup file completely.
            File.WriteAllText(backupPath, json)
        Catch ex As Exception
            MsgBox("Errore durante l'esportazione dei settings: " & ex.Message)
        End Try
    End Sub

    Public Sub ImportaSettings()
        Try
            If File.Exists(backupPath) Then
                Dim json As String = File.ReadAllText(backupPath)
                ' Json.NET turns untyped values into Boolean, Long or String, so the Convert calls
                ' below map them back to each setting's type.
                Dim impostazioni = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(json)

                ' Assegna i valori ai settings dell'applicazione
                If impostazioni.ContainsKey("UpgradeRequired") Then My.Settings.UpgradeRequired = Convert.ToBoolean(impostazioni("UpgradeRequired"))
                ' Keys missing from the file keep their current values. A number too large for
                ' Int32 throws here, which skips Save and leaves the earlier assignments unsaved
                ' in memory.
                If impostazioni.ContainsKey("timeoutHttp") Then My.Settings.timeoutHttp = Convert.ToInt32(impostazioni("timeoutHttp"))
                If impostazioni.ContainsKey("paginazioneArchivioDoc") Then My.Settings.paginazioneArchivioDoc = Convert.ToBoolean(impostazioni("paginazioneArchivioDoc"))
                ' A null JSON value becomes an empty string through Convert.ToString.
                If impostazioni.ContainsKey("panCausaleTrasporto") Then My.Settings.panCausaleTrasporto = Convert.ToString(impostazioni("panCausaleTrasporto"))
                If impostazioni.ContainsKey("panDocPerVettore") Then My.Settings.panDocPerVettore = Convert.ToString(impostazioni("panDocPerVettore"))
                If impostazioni.ContainsKey("panDocPerAgente") Then My.Settings.panDocPerAgente = Convert.ToString(impostazioni("panDocPerAgente"))
                If impostazioni.ContainsKey("panVociLibere") Then My.Settings.panVociLibere = Convert.ToString(impostazioni("panVociLibere"))
                If impostazioni.ContainsKey("PanCentroDiCosto") Then My.Settings.PanCentroDiCosto = Convert.ToString(impostazioni("PanCentroDiCosto"))
                If impostazioni.ContainsKey("panStatoPagamento") Then My.Settings.panStatoPagamento = Convert.ToString(impostazioni("panStatoPagamento"))
                If impostazioni.ContainsKey("panUtentePostazione") Then My.Settings.panUtentePostazione = Convert.ToString(impostazioni("panUtentePostazione"))
                If impostazioni.ContainsKey("panStatoFileXML") Then My.Settings.panStatoFileXML = Convert.ToString(impostazioni("panStatoFileXML"))
                If impostazioni.ContainsKey("panDataProduzLotto") Then My.Settings.panDataProduzLotto = Convert.ToString(impostazioni("panDataProduzLotto"))
                If impostazioni.ContainsKey("pan_FiltroMagazzino") Then My.Settings.pan_FiltroMagazzino = Convert.ToString(impostazioni("pan_FiltroMagazzino"))
                If impostazioni.ContainsKey("pan_TipoConto") Then My.Settings.pan_TipoConto = Convert.ToString(impostazioni("pan_TipoConto"))

                ' Salva le impostazioni nel file di settings
                My.Settings.Save()
            Else
                ' With no backup file the settings fall back to the defaults, but no backup file
                ' is written.
                InizializzaSettings()
            End If
        Catch ex As Exception
            MsgBox("Errore durante l'importazione dei settings: " & ex.Message)
        End Try
    End Sub

    Public Sub InizializzaSettings()
        ' Imposta valori predefiniti per i settings
        My.Settings.UpgradeRequired = True
        ' The defaults cover exactly the keys that EsportaSettings writes, so an export right
        ' after this stores these same values.
        My.Settings.timeoutHttp = 3000
        My.Settings.paginazioneArchivioDoc = False
        My.Settings.panCausaleTrasporto = "20"
        My.Settings.panDocPerVettore = "20"
        My.Settings.panDocPerAgente = "20"
        My.Settings.panVociLibere = "20"
        My.Settings.PanCentroDiCosto = "20"
        My.Settings.panStatoPagamento = "20"
        My.Settings.panUtentePostazione = "20"
        My.Settings.panStatoFileXML = "20"
        My.Settings.panDataProduzLotto = "20"
        My.Settings.pan_FiltroMagazzino = "20"
        My.Settings.pan_TipoConto = "20"

        ' Salva i valori predefiniti
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Funzione usata per sincronizzare i dati prima del backup, se non esiste la ricrea con i dati presenti, alterimenti copia quelli presenti nel file di configurazione
    ''' </summary>
    Public Sub SincronizzaSettings()
        ' An existing backup takes priority over the current settings; otherwise the current
        ' settings are written out, so after this call the file and My.Settings match unless an
        ' error message was shown.
        If File.Exists(backupPath) Then
            ' Importo le impostazioni nel caso esiste  file di backup presente
            ImportaSettings()
        Else
            ' File non presente importo quelle esistenti
            EsportaSettings()
        End If
    End Sub

End Module
