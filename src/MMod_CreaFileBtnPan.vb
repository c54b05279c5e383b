Imports System.Xml

''' <summary>
''' Per-button text settings live in FileBtnPan.xml. Each value is stored as the text of an element
''' named after the key, one level below a child of the root element.
''' </summary>
Module MMod_CreaFileBtnPan
    ''' <summary>
    ''' One document is shared by both accessors, and each call reloads it from disk, so changes
    ''' made by other code to the file are picked up on the next call.
    ''' </summary>
    Dim myXmlConfig As XmlDocument = New XmlDocument
    ''' <summary>
    ''' The name starts with a backslash so that plain concatenation with the folder path yields the
    ''' full file path.
    ''' </summary>
    Dim ConfigXmlFileBtnPan As String = "\FileBtnPan.xml"
    Dim pathCartellaConfigDBPrimario As String = My.Application.Info.DirectoryPath & "\" & "Configurazione"

    ''' <summary>
    ''' Creates the skeleton file only when it is missing, so an existing file is never overwritten.
    ''' </summary>
    Public Sub VerificaEsistenzaFileBtnPan()
        VerificaEsistDirectoryConfigurazione()

        'esistenza file di configurazione
        If IO.File.Exists(pathCartellaConfigDBPrimario & ConfigXmlFileBtnPan) = False Then
            creaFileFunzioniAgg()
        End If
    End Sub

    ''' <summary>
    ''' Writes `&lt;PulsantiPannello&gt;&lt;ElencoPulsanti/&gt;&lt;/PulsantiPannello&gt;`.
    ''' WriteEndDocument closes the still-open root element, and the writer replaces any existing
    ''' file at this path.
    ''' </summary>
    Public Sub creaFileFunzioniAgg()
        Dim objWriter As New System.Xml.XmlTextWriter(pathCartellaConfigDBPrimario & ConfigXmlFileBtnPan,
        System.Text.Encoding.UTF8)
        objWriter.WriteStartDocument(True)
        objWriter.Formatting = Formatting.Indented
        objWriter.Indentation = 2
        objWriter.WriteStartElement("PulsantiPannello")
        objWriter.WriteStartElement("ElencoPulsanti")
        objWriter.WriteEndElement()
        objWriter.WriteEndDocument()
        objWriter.Close()
    End Sub


    ''' <summary>
    ''' Returns the text stored under strTipo. A missing key is added as an empty element and saved,
    ''' so its first read returns an empty string. If the root has no children, the result stays
    ''' Nothing.
    ''' </summary>
    Public Function _VisStatoCampoTestoBtn(strTipo As String) As String

        Dim myResult As String

        VerificaEsistenzaFileBtnPan()

        'carica il file di configurazione 

        myXmlConfig.Load(pathCartellaConfigDBPrimario & ConfigXmlFileBtnPan)

        Dim root As XmlNode = myXmlConfig.DocumentElement
        For Each InnerNode As XmlNode In root.ChildNodes
            ' Reassigning root does not disturb the outer loop, whose enumeration was taken from
            ' the original root.
            root = InnerNode
            If VerificaEsistenzaNodo(root, strTipo) = False Then
                Dim pathFile = pathCartellaConfigDBPrimario & ConfigXmlFileBtnPan

                Dim nodo As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, strTipo, "")
                root.AppendChild(nodo)
                myXmlConfig.Save(pathFile)
            End If
            ' If several elements share the name, the last one's text is returned.
            For Each InnerNode2 As XmlNode In root.ChildNodes
                If InnerNode2.Name = strTipo Then
                    myResult = InnerNode2.InnerText
                End If
            Next
        Next
        Return myResult
    End Function


    ''' <summary>
    ''' Writes strLocation into every element named strTipo, adding that element first when it is
    ''' absent.
    ''' </summary>
    Public Sub _Agg_StatoCampoTestoBtn(strTipo As String, strLocation As String)

        VerificaEsistenzaFileBtnPan()

        'carica il file di configurazione 
        myXmlConfig.Load(pathCartellaConfigDBPrimario & ConfigXmlFileBtnPan)

        Dim root As XmlNode = myXmlConfig.DocumentElement
        For Each InnerNode As XmlNode In root.ChildNodes
            root = InnerNode

            If VerificaEsistenzaNodo(root, strTipo) = False Then
                Dim pathFile = pathCartellaConfigDBPrimario & ConfigXmlFileBtnPan

                Dim nodo As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, strTipo, "")
                root.AppendChild(nodo)
                myXmlConfig.Save(pathFile)
            End If

            For Each InnerNode2 As XmlNode In root.ChildNodes
                If InnerNode2.Name = strTipo Then
                    InnerNode2.InnerText = strLocation
                End If
            Next
            ' The file is saved once per child of the root element, after that child has been
            ' updated.
            myXmlConfig.Save(pathCartellaConfigDBPrimario & ConfigXmlFileBtnPan)
        Next
    End Sub


End Module
