Imports System.Xml
''' <summary>
''' Stores the database-backup folder path in an XML file in the configuration folder, using the
''' same create-if-missing and load-walk-save pattern as the payment settings file. A freshly
''' created file holds an empty path. _PercorsoFileDbBackup makes sure the file exists and returns
''' the trimmed path, while _AggiornaPathDbBackup rewrites the path and requires the file to exist
''' already.
''' </summary>
Module Mod_CreaFilePathBackup
    ''' <summary>
    ''' Reloaded from disk on every call, so no value carries over between calls.
    ''' </summary>
    Dim myXmlConfig As New XmlDocument()
    Dim ConfigXmlFilePathDbbackup As String = "\ConfigSFilePathDbbackup.xml"

    Public Sub VerificaEsistenzaFilePathBackup()
        Call VerificaEsistDirectoryConfigurazione()

        'creo il file se  non esiste
        If Not System.IO.File.Exists(pathCartellaConfig() & ConfigXmlFilePathDbbackup) Then
            creaFilePathDbBackup()
        End If
    End Sub

    Public Sub creaFilePathDbBackup()
        Dim writer As New XmlTextWriter(pathCartellaConfig() & ConfigXmlFilePathDbbackup, System.Text.Encoding.UTF8)
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        writer.WriteStartElement("Parametri")

        Dim strPathDefault As String = ""


        'chiamata per la creazione del nodo vari
        creaNodo(strPathDefault, writer)
        writer.WriteEndElement()

        writer.WriteEndDocument()

        writer.Close()
    End Sub

    ''' <summary>
    ''' Writes configPathDbBackup with a single PercorsoFileDbBackup child and leaves it open. The
    ''' caller's WriteEndElement closes it, and WriteEndDocument closes the root.
    ''' </summary>
    Private Sub creaNodo(ByVal strPathDefault As String, ByVal writer As XmlTextWriter)

        writer.WriteStartElement("configPathDbBackup")

        writer.WriteStartElement("PercorsoFileDbBackup")
        writer.WriteString(strPathDefault)
        writer.WriteEndElement()

    End Sub

    ''' <summary>
    ''' Load throws if the file is missing because no existence check runs first. The new path is
    ''' stored exactly as given, without trimming.
    ''' </summary>
    Public Sub _AggiornaPathDbBackup(strPathDefault As String)
        'creo l'oggetto xml
        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFilePathDbbackup)

        Dim xmlNode As XmlNode = myXmlConfig.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "PercorsoFileDbBackup" Then
                    xmlNode2.InnerText = strPathDefault
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFilePathDbbackup)
        Next
    End Sub

    ''' <summary>
    ''' Returns "" for a freshly created file, and Nothing when PercorsoFileDbBackup is absent
    ''' because PathDefault stays unassigned.
    ''' </summary>
    Public Function _PercorsoFileDbBackup() As String
        Dim PathDefault As String
        Call VerificaEsistenzaFilePathBackup()

        'creo l'oggetto xml
        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFilePathDbbackup)

        Dim xmlNode As XmlNode = myXmlConfig.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "PercorsoFileDbBackup" Then
                    PathDefault = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return PathDefault
    End Function
End Module
