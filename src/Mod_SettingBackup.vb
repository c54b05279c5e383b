''' <summary>
''' Keeps per-form automatic-backup switches in SettingBackup.xml inside the Configurazione folder
''' of the application directory. The folder and file are created on demand before every read or
''' write, and each switch is an element named Abilita_&lt;tipo&gt;_&lt;form&gt; under a child of
''' the root.
''' </summary>
Module Mod_SettingBackup

    ''' <summary>
    ''' A single document is shared by the reader and the writer, and every call reloads it from
    ''' disk before using it.
    ''' </summary>
    Dim myXmlConfig As New Xml.XmlDocument 'definisco il documento xml
    Private ConfigXmlFile As String = "\SettingBackup.xml"

    Public Sub VerificaEsistenzaFileConfigBackup()
        VerificaEsistDirectoryBackup()
        If Not System.IO.File.Exists(pathCartellaConfigBackup() & ConfigXmlFile) = True Then
            creaFileconfigBackup()
        End If
    End Sub

    Public Sub VerificaEsistDirectoryBackup()
        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Configurazione") Then
        Else
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Configurazione")
        End If
    End Sub

    Public Function pathCartellaConfigBackup() As String
        Return My.Application.Info.DirectoryPath & "\Configurazione"
    End Function

    ''' <summary>
    ''' Returns true as soon as a direct child of node has the given name. It returns false when
    ''' nothing matches or node has no children.
    ''' </summary>
    Public Function VerificaEsistenzaNodoBackup(node As Xml.XmlNode, ByVal strNodoDaCercare As String) As Boolean
        Dim trovato As Boolean
        For Each currentEmpNode As Xml.XmlNode In node.ChildNodes
            If currentEmpNode.Name <> strNodoDaCercare Then
                trovato = False
            Else
                trovato = True
                Return trovato
            End If
        Next
        Return trovato
    End Function
    ''' <summary>
    ''' Writes a fresh file whose Parametri root holds ConfigLocale with EseguiBackupAvvio set to
    ''' False. WriteEndDocument closes the elements that are still open.
    ''' </summary>
    Public Sub creaFileconfigBackup()

        Dim FileConfig As New Xml.XmlTextWriter(My.Application.Info.DirectoryPath & "\Configurazione" & ConfigXmlFile, System.Text.Encoding.UTF8)
        FileConfig.WriteStartDocument(True)
        FileConfig.Formatting = Xml.Formatting.Indented
        FileConfig.Indentation = 2
        FileConfig.WriteStartElement("Parametri")

        FileConfig.WriteStartElement("ConfigLocale")

        FileConfig.WriteStartElement("EseguiBackupAvvio")
        FileConfig.WriteString("False")
        FileConfig.WriteEndElement()

        FileConfig.WriteEndDocument()
        FileConfig.Close()
    End Sub

    ''' <summary>
    ''' Returns the inner text of Abilita_&lt;tipo&gt;_&lt;form&gt;; with several root children, the
    ''' value found under the last one wins. A missing element is first added empty and saved, so a
    ''' new form yields "" rather than Nothing. For example, ("Auto", "Scarica") reads
    ''' Abilita_Auto_Scarica.
    ''' </summary>
    Public Function _BackupAutomatico(strTipo As String, strNomeForm As String) As String
        VerificaEsistenzaFileConfigBackup()
        myXmlConfig.Load(pathCartellaConfigBackup() & ConfigXmlFile)
        Dim returnVal As String


        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each currentEmpNode As Xml.XmlNode In node.ChildNodes
            node = currentEmpNode

            If VerificaEsistenzaNodoBackup(node, "Abilita_" & strTipo & "_" & strNomeForm) = False Then
                Dim percorsoXML As String = pathCartellaConfigBackup() & ConfigXmlFile
                Dim nuovoElemento As Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Abilita_" & strTipo & "_" & strNomeForm, "")
                node.AppendChild(nuovoElemento)
                myXmlConfig.Save(percorsoXML)
            End If

            For Each childNode As Xml.XmlNode In node.ChildNodes
                If childNode.Name = "Abilita_" & strTipo & "_" & strNomeForm Then
                    returnVal = childNode.InnerText
                End If
            Next

        Next
        Return returnVal
    End Function


    ''' <summary>
    ''' Sets the matching element's text under every root child and saves the file after each child.
    ''' A missing element is not created here, so _BackupAutomatico has to run first for the value
    ''' to be kept.
    ''' </summary>
    Public Sub _Agg_StatoBackupAutomatico(strTipo As String, strNomeForm As String, Valore As String)
        VerificaEsistenzaFileConfigBackup()

        myXmlConfig.Load(pathCartellaConfigBackup() & ConfigXmlFile)
        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each currentEmpNode As Xml.XmlNode In node.ChildNodes
            node = currentEmpNode
            For Each first_child As Xml.XmlNode In node.ChildNodes
                If first_child.Name = "Abilita_" & strTipo & "_" & strNomeForm Then
                    first_child.InnerText = Valore
                End If
            Next
            myXmlConfig.Save(pathCartellaConfigBackup() & ConfigXmlFile)
        Next

    End Sub

End Module
