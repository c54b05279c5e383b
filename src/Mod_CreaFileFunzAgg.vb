Imports System.Xml

Module Mod_CreaFileFunzAgg

    ''' <summary>
    ''' One XmlDocument shared by every method here. Each method reloads it from disk before reading
    ''' or writing, so content left by an earlier call is always replaced.
    ''' </summary>
    Dim myXmlConfig As New XmlDocument
    ''' <summary>
    ''' Appended directly to pathCartellaConfig() with no separator added, so the leading backslash
    ''' supplies the one between folder and file name.
    ''' </summary>
    Dim ConfigXmlFileFunzioniAgg As String = "\FunzioniAgg.xml"

    ''' <summary>
    ''' Runs first in every getter so the Load that follows finds a file. It creates the
    ''' configuration folder, then the file only when the file is missing, so an existing file is
    ''' never overwritten.
    ''' </summary>
    Public Sub VerificaEsistenzaFileFunzioniAgg()

        VerificaEsistDirectoryConfigurazione()

        If System.IO.File.Exists(pathCartellaConfig() & ConfigXmlFileFunzioniAgg) = False Then
            creaFileFunzioniAgg()
        End If

    End Sub

    ''' <summary>
    ''' Overwrites the target with a new file whose root Parametri holds only DbSuServizioWeb. The
    ''' getters add every other node the first time they run.
    ''' </summary>
    Public Sub creaFileFunzioniAgg()

        Dim writer As New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileFunzioniAgg, System.Text.Encoding.UTF8)
        ' Passing True makes the XML declaration standalone="yes".
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        writer.WriteStartElement("Parametri")

        creaNodo(writer)

        writer.WriteEndElement()

        writer.WriteEndDocument()
        writer.Close()

    End Sub

    ''' <summary>
    ''' The Boolean passed to WriteString is converted implicitly to the text "False", which CBool
    ''' reads back later.
    ''' </summary>
    Private Sub creaNodo(ByVal writer As XmlTextWriter)
        Dim inUso As Boolean = False

        writer.WriteStartElement("DbSuServizioWeb")
        writer.WriteString(inUso)
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' A newly created file starts at False. However, when an existing file lacks the node, this
    ''' adds it with "True", so such files are read as enabled.
    ''' </summary>
    Public Function _DbSuServizioWeb() As Boolean

        VerificaEsistenzaFileFunzioniAgg()

        Dim inUso As Boolean = False

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileFunzioniAgg) 'Percorso del file di configurazione
        'imposto il nodo principale
        Dim myXmlRoot As XmlNode = myXmlConfig.DocumentElement

        Dim nodoEsistente As Boolean = False
        ' Only direct children of the root are searched. Nested elements with the same name are
        ' ignored.
        For Each childNode As XmlNode In myXmlConfig.DocumentElement.ChildNodes
            If childNode.Name = "DbSuServizioWeb" Then
                nodoEsistente = True
                Exit For
            End If
        Next

        If nodoEsistente = False Then
            Dim myPathAndFile As String = pathCartellaConfig() & ConfigXmlFileFunzioniAgg


            Dim myXmlNode As XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "DbSuServizioWeb", "")
            myXmlNode.InnerText = "True"
            myXmlRoot.AppendChild(myXmlNode)
            ' Saving here persists the added node, so later calls and the setters find it.
            myXmlConfig.Save(myPathAndFile)
        End If


        ' If the name is duplicated, the last match wins. CBool throws InvalidCastException on
        ' text that is neither a Boolean word nor a number.
        For Each childNode As XmlNode In myXmlRoot.ChildNodes
            If childNode.Name = "DbSuServizioWeb" Then
                inUso = CBool(childNode.InnerText)
            End If
        Next

        Return inUso

    End Function

    ''' <summary>
    ''' Never calls VerificaEsistenzaFileFunzioniAgg, so it relies on the file already existing. The
    ''' loop reuses myXmlRoot as its variable, and every matching child receives the implicit text
    ''' "True" or "False".
    ''' </summary>
    Public Sub _AggAbilitaDbSuServizioWeb_(bitAbilita As Boolean)
        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileFunzioniAgg) 'Percorso del file di configurazione
        'imposto il nodo principale
        Dim myXmlRoot As XmlNode = myXmlConfig.DocumentElement

        'Effettua un ciclo all'interno di ogni Nodo
        For Each myXmlRoot In myXmlConfig.DocumentElement.ChildNodes
            If myXmlRoot.Name = "DbSuServizioWeb" Then
                myXmlRoot.InnerText = bitAbilita
            End If
            ' The save runs once for each child visited. When the root has no children, nothing is
            ' saved.
            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileFunzioniAgg)
        Next
    End Sub

    ''' <summary>
    ''' Reads the Login_ element for the given credential type. For example, "Admin" looks for
    ''' Login_Admin. A missing element is created empty, so the first call returns "".
    ''' </summary>
    Public Function _LoginSQL(ByVal strTipoCredenziale As String) As String

        VerificaEsistenzaFileFunzioniAgg()

        Dim strLogin As String

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileFunzioniAgg) 'Percorso del file di configurazione
        'imposto il nodo principale
        Dim myXmlRoot As XmlNode = myXmlConfig.DocumentElement


        Dim nodoEsistente As Boolean = False
        For Each childNode As XmlNode In myXmlConfig.DocumentElement.ChildNodes
            If childNode.Name = "Login_" & strTipoCredenziale Then
                nodoEsistente = True
                Exit For
            End If
        Next

        If nodoEsistente = False Then
            Dim myPathAndFile As String = pathCartellaConfig() & ConfigXmlFileFunzioniAgg


            Dim myXmlNode As XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Login_" & strTipoCredenziale, "")
            myXmlNode.InnerText = ""
            myXmlRoot.AppendChild(myXmlNode)
            myXmlConfig.Save(myPathAndFile)
        End If


        ' After the creation step a matching child always exists, so strLogin is assigned before
        ' it is returned.
        For Each childNode As XmlNode In myXmlRoot.ChildNodes
            If childNode.Name = "Login_" & strTipoCredenziale Then
                strLogin = childNode.InnerText
            End If
        Next

        Return strLogin

    End Function

    ''' <summary>
    ''' Only updates an existing Login_ element and never creates one. Call _LoginSQL for the same
    ''' type first, or the value is dropped.
    ''' </summary>
    Public Sub _Agg_LoginSQL(ByVal strTipoCredenziale As String, ByVal strValore As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileFunzioniAgg) 'Percorso del file di configurazione
        'imposto il nodo principale
        Dim myXmlRoot As XmlNode = myXmlConfig.DocumentElement

        'Effettua un ciclo all'interno di ogni Nodo
        For Each myXmlRoot In myXmlConfig.DocumentElement.ChildNodes
            If myXmlRoot.Name = "Login_" & strTipoCredenziale Then
                myXmlRoot.InnerText = strValore
            End If

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileFunzioniAgg)
        Next

    End Sub


    ''' <summary>
    ''' Works like _DbSuServizioWeb, except that a missing SincrAttivata node is created as "False",
    ''' so synchronisation stays off until it is set.
    ''' </summary>
    Public Function _SincrAttivata() As Boolean

        VerificaEsistenzaFileFunzioniAgg()

        Dim bitSincrAttivata As Boolean = False


        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileFunzioniAgg) 'Percorso del file di configurazione
        'imposto il nodo principale
        Dim myXmlRoot As XmlNode = myXmlConfig.DocumentElement


        Dim nodoEsistente As Boolean = False
        For Each childNode As XmlNode In myXmlConfig.DocumentElement.ChildNodes
            If childNode.Name = "SincrAttivata" Then
                nodoEsistente = True
                Exit For
            End If
        Next

        If nodoEsistente = False Then
            Dim myPathAndFile As String = pathCartellaConfig() & ConfigXmlFileFunzioniAgg


            Dim myXmlNode As XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "SincrAttivata", "")
            myXmlNode.InnerText = "False"
            myXmlRoot.AppendChild(myXmlNode)
            myXmlConfig.Save(myPathAndFile)
        End If


        For Each childNode As XmlNode In myXmlRoot.ChildNodes
            If childNode.Name = "SincrAttivata" Then
                ' The same CBool rule applies: text that is not Boolean-like throws instead of
                ' returning False.
                bitSincrAttivata = CBool(childNode.InnerText)
            End If
        Next

        Return bitSincrAttivata

    End Function

    ''' <summary>
    ''' Writes value into the executable's applicationSettings section and saves the file. Any
    ''' exception, such as a section or key that is absent so Get returns Nothing, hands the same
    ''' value to _AggiornaSettingServizioWeb2.
    ''' </summary>
    Public Sub _AggiornaSettingServizioWeb(value As String)

        Try

            Dim config As System.Configuration.Configuration = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.None)
            Dim settings As System.Configuration.ClientSettingsSection = TryCast(config.GetSectionGroup("applicationSettings").Sections.Get("GalsaNorWeb.My.MySettings"), System.Configuration.ClientSettingsSection)
            ' ForceSave makes config.Save write the section even if the configuration system sees
            ' no change to it.
            settings.SectionInformation.ForceSave = True
            settings.Settings.Get("GalsaNorWeb_WServicesFG_Service1").Value.ValueXml.InnerText = value
            config.Save()

            ' Reload makes My.Settings in the running process return the value just saved.
            My.Settings.Reload()


        Catch ex As Exception
            _AggiornaSettingServizioWeb2(value)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Repeats the same steps for the alternative setting key. A failure here is shown to the user
    ''' in a message box, with no further fallback.
    ''' </summary>
    Public Sub _AggiornaSettingServizioWeb2(value As String)

        Try

            Dim config As System.Configuration.Configuration = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.None)
            Dim settings As System.Configuration.ClientSettingsSection = TryCast(config.GetSectionGroup("applicationSettings").Sections.Get("GalsaNorWeb.My.MySettings"), System.Configuration.ClientSettingsSection)
            settings.SectionInformation.ForceSave = True
            settings.Settings.Get("GalsaNorWeb_WServicesDordetia_Service1").Value.ValueXml.InnerText = value
            config.Save()

            My.Settings.Reload()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the text stored in procInVisTCl equals the PartitaIVA column of the
    ''' AZIENDA row whose NomeArchivio is 'BelbeRel'. A missing node is first created with fixed
    ''' default text.
    ''' </summary>
    Public Function _AttivaProcedArtInVIsione_Taldevex() As Boolean

        VerificaEsistenzaFileFunzioniAgg()

        Dim bitAttiva As Boolean = False


        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileFunzioniAgg) 'Percorso del file di configurazione
        'imposto il nodo principale
        Dim myXmlRoot As XmlNode = myXmlConfig.DocumentElement


        Dim nodoEsistente As Boolean = False
        For Each childNode As XmlNode In myXmlConfig.DocumentElement.ChildNodes
            If childNode.Name = "procInVisTCl" Then
                nodoEsistente = True
                Exit For
            End If
        Next

        If nodoEsistente = False Then
            Dim myPathAndFile As String = pathCartellaConfig() & ConfigXmlFileFunzioniAgg


            Dim myXmlNode As XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "procInVisTCl", "")
            myXmlNode.InnerText = "01234567890"
            myXmlRoot.AppendChild(myXmlNode)
            myXmlConfig.Save(myPathAndFile)
        End If

        Dim PIvaAbilitata As String

        ' If several procInVisTCl nodes exist, the last one is used.
        For Each childNode As XmlNode In myXmlRoot.ChildNodes
            If childNode.Name = "procInVisTCl" Then
                PIvaAbilitata = childNode.InnerText
            End If
        Next

        ' The check is plain string equality, so any extra character or space on either side makes
        ' it False.
        If cl.sqlScalar_str_BelbeRel("SELECT PartitaIVA FROM AZIENDA WHERE NomeArchivio ='BelbeRel'") = PIvaAbilitata Then
            bitAttiva = True
        Else
            bitAttiva = False
        End If


        Return bitAttiva

    End Function

End Module
