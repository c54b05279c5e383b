Imports System.Xml
Module Mod_CreaFileCfgPREV
    ''' <summary>
    ''' Shared document used by every reader and writer below. Each call reloads it from disk with
    ''' Load, so nothing edited in memory carries over from one call to the next.
    ''' </summary>
    Private myXmlConfigPREV As New XmlDocument
    ''' <summary>
    ''' File name with a leading backslash, so it can be appended directly to the folder returned by
    ''' pathCartellaConfig to form the full path.
    ''' </summary>
    Dim ConfigXmlFilePREV As String = "\configPREV.xml"
    ''' <summary>
    ''' Makes sure the settings file exists before a read. The folder check runs first so
    ''' creaFileconfigPrev has a directory to write into, and an existing file is left untouched, so
    ''' saved choices are never reset here.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigPREV()
        VerificaEsistDirectoryConfigurazione()

        If Not System.IO.File.Exists(pathCartellaConfig() & ConfigXmlFilePREV) Then
            creaFileconfigPrev()
        End If
    End Sub
    Public Sub creaFileconfigPrev()
        ' The writer creates the file at this path, so calling this method directly replaces any
        ' existing file and discards the saved settings.
        Dim writer As XmlTextWriter = New XmlTextWriter(pathCartellaConfig() & ConfigXmlFilePREV, System.Text.Encoding.UTF8)
        ' Passing True writes the XML declaration as standalone.
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        writer.WriteStartElement("Parametri")
        ' Defaults for a new file: only the category, first discount and stock columns are shown,
        ' and every other option starts off.
        Dim bitVisColCodArt As Boolean = False
        Dim bitVisColCategorie As Boolean = True
        Dim bitVisColListini As Boolean = False
        Dim bitVisColSc1 As Boolean = True
        Dim bitVisColSc2 As Boolean = False
        Dim bitVisColSc3 As Boolean = False
        Dim bitVisColPrzAcq As Boolean = False
        Dim bitVisColGIacenza As Boolean = True
        Dim bitVisPrezziIvati As Boolean = False
        Dim bitVisColTaglieColori As Boolean = False
        Dim bitVisIntestazioneAziendaInPrev As Boolean = False
        Dim bitVisTotIvatiInStampaPrev As Boolean = False
        ' The resulting layout is Parametri containing configDocPreventivo, which holds one
        ' element per setting. Every reader below walks this two-level shape.
        creaNodo(bitVisColCodArt, bitVisColCategorie, bitVisColListini, bitVisColSc1, bitVisColSc2, bitVisColSc3, bitVisColPrzAcq, bitVisColGIacenza, bitVisPrezziIvati, bitVisColTaglieColori, bitVisIntestazioneAziendaInPrev, bitVisTotIvatiInStampaPrev, writer)

        ' creaNodo leaves its section element open, so the order matters: this WriteEndElement
        ' closes configDocPreventivo and WriteEndDocument then closes the still-open Parametri.
        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()
    End Sub
    ''' <summary>
    ''' Writes one child element per setting inside configDocPreventivo. Each Boolean becomes the
    ''' text "True" or "False", which the readers convert back later; the section element is opened
    ''' here but not closed.
    ''' </summary>
    Private Sub creaNodo(ByVal bitVisColCodArt As Boolean, ByVal bitVisColCategorie As Boolean, ByVal bitVisColListini As Boolean, bitVisColSc1 As Boolean, ByVal bitVisColSc2 As Boolean, ByVal bitVisColSc3 As Boolean, ByVal bitVisColPrzAcq As Boolean, ByVal bitVisColGIacenza As Boolean, ByVal bitVisPrezziIvati As Boolean, ByVal bitVisColTaglieColori As Boolean, ByVal bitVisIntestazioneAziendaInPrev As Boolean, ByVal bitVisTotIvatiInStampaPrev As Boolean, ByVal writer As XmlTextWriter)

        writer.WriteStartElement("configDocPreventivo")
        writer.WriteStartElement("vis_CodArticolo")
        writer.WriteString(bitVisColCodArt)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_categoria")
        writer.WriteString(bitVisColCategorie)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_ModListino")
        writer.WriteString(bitVisColListini)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_Sconto1")
        writer.WriteString(bitVisColSc1)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_Sconto2")
        writer.WriteString(bitVisColSc2)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_Sconto3")
        writer.WriteString(bitVisColSc3)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_prezzoAcquisto")
        writer.WriteString(bitVisColPrzAcq)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_Giacenza")
        writer.WriteString(bitVisColGIacenza)
        writer.WriteEndElement()
        writer.WriteStartElement("visPrezziIvati")
        writer.WriteString(bitVisPrezziIvati)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_TagliaColore")
        writer.WriteString(bitVisColTaglieColori)
        writer.WriteEndElement()
        writer.WriteStartElement("bitVisIntestazioneAziendaInPrev")
        writer.WriteString(bitVisIntestazioneAziendaInPrev)
        writer.WriteEndElement()
        writer.WriteStartElement("VisTotaliIvatiInStampaPrev")
        writer.WriteString(bitVisTotIvatiInStampaPrev)
        writer.WriteEndElement()

    End Sub


    ''' <summary>
    ''' Returns the visPrezziIvati text converted to Boolean. If no such element exists, the
    ''' unassigned function result stays False, and unlike the readers below this one never adds the
    ''' element.
    ''' </summary>
    Public Function _MostraPrzIvatiInPREV() As Boolean
        VerificaEsistenzaFileConfigPREV()
        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode = myXmlConfigPREV.DocumentElement
        ' root is reassigned to each child of the document element in turn, so the inner loop
        ' scans the settings inside each section; a file built above has only the
        ' configDocPreventivo section.
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "visPrezziIvati" Then
                    _MostraPrzIvatiInPREV = node.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Reads VisTotaliIvatiInStampaPrev. When a section lacks it, the element is first appended
    ''' with "False" and the file is saved, so a file created before this setting existed gains it
    ''' on the first read.
    ''' </summary>
    Public Function _NascondiTotIvatiInStampaPrev() As Boolean
        VerificaEsistenzaFileConfigPREV()
        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode = myXmlConfigPREV.DocumentElement
        For Each root In root.ChildNodes
            ' The empty Then branch means nothing is added when the node is already present.
            If VerificaEsistenzaNodo(root, "VisTotaliIvatiInStampaPrev") Then
            Else
                Dim ConfigXmlFile As String = pathCartellaConfig() & ConfigXmlFilePREV
                Dim comSub As XmlNode
                comSub = myXmlConfigPREV.CreateNode(XmlNodeType.Element, "VisTotaliIvatiInStampaPrev", "")
                comSub.InnerText = "False"
                root.AppendChild(comSub)
                myXmlConfigPREV.Save(ConfigXmlFile)
            End If

            For Each node As XmlNode In root.ChildNodes
                If node.Name = "VisTotaliIvatiInStampaPrev" Then
                    ' Trim removes surrounding whitespace before the text is converted to Boolean.
                    _NascondiTotIvatiInStampaPrev = Trim(node.InnerText)
                End If
            Next
        Next
    End Function
    ''' <summary>
    ''' Same read-or-add pattern for bitVisIntestazioneAziendaInPrev, with a missing element
    ''' defaulting to "False".
    ''' </summary>
    Public Function _NascondiIntestazioneAziendaInPrev() As Boolean
        VerificaEsistenzaFileConfigPREV()
        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode = myXmlConfigPREV.DocumentElement
        For Each root In root.ChildNodes
            If VerificaEsistenzaNodo(root, "bitVisIntestazioneAziendaInPrev") Then
            Else
                Dim ConfigXmlFile As String = pathCartellaConfig() & ConfigXmlFilePREV
                Dim comSub As XmlNode
                comSub = myXmlConfigPREV.CreateNode(XmlNodeType.Element, "bitVisIntestazioneAziendaInPrev", "")
                comSub.InnerText = "False"
                root.AppendChild(comSub)
                myXmlConfigPREV.Save(ConfigXmlFile)
            End If

            For Each node As XmlNode In root.ChildNodes
                If node.Name = "bitVisIntestazioneAziendaInPrev" Then
                    _NascondiIntestazioneAziendaInPrev = Trim(node.InnerText)
                End If
            Next
        Next
    End Function


    ''' <summary>
    ''' Writes the value into VisTotaliIvatiInStampaPrev. No existence check runs first, so the file
    ''' must already exist for Load to succeed; if the element is missing nothing changes, but the
    ''' file is still saved.
    ''' </summary>
    Public Sub _Agg_MostraTotIvatiInStampaPrev(ByVal bitValue As Boolean)

        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode = myXmlConfigPREV.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "VisTotaliIvatiInStampaPrev" Then
                    node.InnerText = bitValue
                End If
            Next
            ' Save is inside the section loop, so the file is written once per section, which is
            ' once for the standard single-section layout.
            myXmlConfigPREV.Save(pathCartellaConfig() & ConfigXmlFilePREV)
        Next
    End Sub

    ''' <summary>
    ''' Stores the header choice as "True" or "False" in bitVisIntestazioneAziendaInPrev. It needs
    ''' the same conditions as the writer above: the file must exist and the element must already be
    ''' present.
    ''' </summary>
    Public Sub _Agg_bitVisIntestazioneAziendaInPrev(ByVal bitVisIntestazioneAziendaInPrev As Boolean)

        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode
        root = myXmlConfigPREV.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "bitVisIntestazioneAziendaInPrev" Then
                    node.InnerText = bitVisIntestazioneAziendaInPrev
                End If
            Next
            myXmlConfigPREV.Save(pathCartellaConfig() & ConfigXmlFilePREV)
        Next
    End Sub
    ''' <summary>
    ''' Updates visPrezziIvati, the value that _MostraPrzIvatiInPREV reads back.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_PREV(ByVal bitVisPrezziIvati As Boolean)

        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode
        root = myXmlConfigPREV.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "visPrezziIvati" Then
                    node.InnerText = bitVisPrezziIvati
                End If
            Next
            myXmlConfigPREV.Save(pathCartellaConfig() & ConfigXmlFilePREV)
        Next
    End Sub


    ''' <summary>
    ''' Returns the Boolean stored under the element named by parametro and creates that element
    ''' when it is absent. A missing vis_PrzUnitScontato is added as "False"; any other missing
    ''' name, such as a new column, is added as "True" and so shows by default.
    ''' </summary>
    Public Function _MostraColInPrev(ByVal parametro As String) As Boolean

        VerificaEsistenzaFileConfigPREV()
        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode = myXmlConfigPREV.DocumentElement
        For Each root In root.ChildNodes
            If VerificaEsistenzaNodo(root, parametro) Then
            Else
                Dim ConfigXmlFile As String = pathCartellaConfig() & ConfigXmlFilePREV
                Dim comSub As XmlNode
                comSub = myXmlConfigPREV.CreateNode(XmlNodeType.Element, parametro, "")
                If parametro = "vis_PrzUnitScontato" Then
                    comSub.InnerText = "False"
                Else
                    comSub.InnerText = "True"
                End If
                root.AppendChild(comSub)
                myXmlConfigPREV.Save(ConfigXmlFile)
            End If

            ' If several elements match parametro, the last one in document order decides the
            ' result, because each match overwrites it.
            For Each node As XmlNode In root.ChildNodes
                If node.Name = parametro Then
                    _MostraColInPrev = node.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Sets the element named by parametro to bitMostra. Unlike _MostraColInPrev it never creates
    ''' the element, so for a name that may be new, call the reader first; otherwise the value is
    ''' not stored.
    ''' </summary>
    Public Sub _Agg_MostraColInPrev(ByVal parametro As String, bitMostra As Boolean)

        myXmlConfigPREV.Load(pathCartellaConfig() & ConfigXmlFilePREV)
        Dim root As XmlNode
        root = myXmlConfigPREV.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = parametro Then
                    node.InnerText = bitMostra
                End If
            Next
            myXmlConfigPREV.Save(pathCartellaConfig() & ConfigXmlFilePREV)
        Next
    End Sub

End Module
