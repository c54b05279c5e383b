Imports System.Xml

Module Mod_CreaFileCfgDDT
    ''' <summary>
    ''' Shared by every reader and writer below; each reloads it from disk first, so it carries
    ''' nothing between calls.
    ''' </summary>
    Dim myXmlConfigDDT As New XmlDocument
    Dim ConfigXmlFileDDT As String = "\configDDT.xml"

    ''' <summary>
    ''' The readers call this first, so a missing file is recreated with defaults; the update
    ''' methods skip it and need the file to exist already.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigDDT()
        ' Verifico esistenza Cartella Dove va salvato il file 
        VerificaEsistDirectoryConfigurazione()

        ' Verifico esistenza File xml

        If System.IO.File.Exists(pathCartellaConfig() & ConfigXmlFileDDT) = False Then
            ' Lo creo xml
            creaFileconfigDDT()
        End If

    End Sub

    Public Sub creaFileconfigDDT()
        ' Crea il nuovo documento XML.           
        Dim writer As New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileDDT, System.Text.Encoding.UTF8)
        writer.WriteStartDocument(True)
        ' Makes the file more readable by indenting
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        ' Root Parametri holds one configDocDDT element with one child per setting; the readers
        ' walk exactly this two-level layout.
        writer.WriteStartElement("Parametri")

        'COLONNE VISIBILI IN DDT
        Dim bitVisCodArt As Boolean = False
        ' Defaults for a new file: only the category, first discount and stock columns start
        ' visible, and both Hidden lot flags start False.
        Dim bitVisColCategorie As Boolean = True
        Dim bitVisColListini As Boolean = False
        Dim bitVisColSc1 As Boolean = True
        Dim bitVisColSc2 As Boolean = False
        Dim bitVisColSc3 As Boolean = False
        Dim bitVisColPrzAcq As Boolean = False
        Dim bitVisColGIacenza As Boolean = True
        Dim visPrezziIvati As Boolean = False
        Dim bitVisColTaglieColori As Boolean = False
        Dim bitVisColNumCOlli As Boolean = False
        Dim HiddenDataScadLotto As Boolean = False
        Dim HiddenDataProdLotto As Boolean = False


        ' All arguments are Boolean, so their order must match creaNodo's parameters; a swap would
        ' not be caught.
        Call creaNodo(bitVisCodArt, bitVisColCategorie, bitVisColListini,
                           bitVisColSc1, bitVisColSc2, bitVisColSc3, bitVisColPrzAcq,
                           bitVisColGIacenza, visPrezziIvati, bitVisColTaglieColori,
                           bitVisColNumCOlli, HiddenDataScadLotto, HiddenDataProdLotto, writer)


        ' Closes configDocDDT, which creaNodo leaves open; WriteEndDocument then closes Parametri.
        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()
    End Sub

    ''' <summary>
    ''' Each Boolean reaches WriteString through implicit conversion, so it is stored as True or
    ''' False, the text the readers convert back.
    ''' </summary>
    Private Sub creaNodo(ByVal bitVisColCodArt As Boolean,
                         ByVal bitVisColCategorie As Boolean, ByVal bitVisColListini As Boolean,
                         ByVal bitVisColSc1 As Boolean, ByVal bitVisColSc2 As Boolean, ByVal bitVisColSc3 As Boolean, ByVal bitVisColPrzAcq As Boolean,
                         ByVal bitVisColGIacenza As Boolean, ByVal bitVisPrezziIvati As Boolean, ByVal bitVisColTaglieColori As Boolean,
                         ByVal bitVisColNumCOlli As Boolean, ByVal bitHiddenDataScadLotto As Boolean, ByVal bitHiddenDataProdLotto As Boolean,
                         ByVal writer As XmlTextWriter)

        ' nome del nodo -Parametri
        ' crea il nodo configDocDDT
        writer.WriteStartElement("configDocDDT")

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

        writer.WriteStartElement("vis_NumColli")
        writer.WriteString(bitVisColNumCOlli)
        writer.WriteEndElement()

        writer.WriteStartElement("par_HiddenScadLotto")
        writer.WriteString(bitHiddenDataScadLotto)
        writer.WriteEndElement()

        ' Names not written here, such as vis_PrzUnitScontato, are added later by _MostraColInDDT
        ' on first read.
        writer.WriteStartElement("par_HiddenDataProdLotto")
        writer.WriteString(bitHiddenDataProdLotto)
        writer.WriteEndElement()

    End Sub

    Public Function _MostraPrzIvatiInDDT() As Boolean

        ' Makes sure the file exists, then reloads it so changes saved by the update methods are
        ' seen.
        VerificaEsistenzaFileConfigDDT()
        myXmlConfigDDT.Load(pathCartellaConfig() & ConfigXmlFileDDT)
        Dim root As Xml.XmlNode
        root = myXmlConfigDDT.DocumentElement
        _MostraPrzIvatiInDDT = "False"
        Dim subNode As Xml.XmlNode

        ' The loop reuses root as its variable; the collection is taken from the document element
        ' before the loop starts, so this walks each child of Parametri and then its settings.
        For Each root In root.ChildNodes
            For Each subNode In root.ChildNodes
                If subNode.Name = "visPrezziIvati" Then
                    ' The element text is converted implicitly to Boolean; when several elements
                    ' match, the last one wins.
                    _MostraPrzIvatiInDDT = subNode.InnerText
                End If
            Next
        Next

    End Function

    Public Sub _Agg_VisPrezziIvati_DDT(ByVal bitVisPrezziIvati As Boolean)

        ' There is no existence check here, so Load throws if neither a reader nor
        ' VerificaEsistenzaFileConfigDDT has created the file yet.
        myXmlConfigDDT.Load(pathCartellaConfig() & ConfigXmlFileDDT)

        Dim root As Xml.XmlNode
        root = myXmlConfigDDT.DocumentElement
        Dim subNode As Xml.XmlNode

        For Each root In root.ChildNodes
            For Each subNode In root.ChildNodes
                If subNode.Name = "visPrezziIvati" Then
                    ' The Boolean is stored through implicit conversion as True or False, matching
                    ' what creaNodo writes.
                    subNode.InnerText = bitVisPrezziIvati
                End If
            Next
            ' Saves once per child of the root, so with the single configDocDDT from
            ' creaFileconfigDDT the file is written once; when nothing matched it is still saved
            ' unchanged.
            myXmlConfigDDT.Save(pathCartellaConfig() & ConfigXmlFileDDT)
        Next
    End Sub

    Public Function _MostraColInDDT(ByVal parametro As String) As Boolean

        VerificaEsistenzaFileConfigDDT()

        myXmlConfigDDT.Load(pathCartellaConfig() & ConfigXmlFileDDT)
        Dim root As Xml.XmlNode
        root = myXmlConfigDDT.DocumentElement
        ' Stays False when the root has no children.
        _MostraColInDDT = "False"
        Dim subNode As Xml.XmlNode

        For Each root In root.ChildNodes
            ' A setting missing from the file is added on first read and saved at once, so callers
            ' can ask for columns that did not exist when the file was created; for example,
            ' vis_PrzUnitScontato on an older file is added with False, and False is returned.
            If VerificaEsistenzaNodo(root, parametro) = False Then
                Dim percorsoCartellaConfig As String = pathCartellaConfig() & ConfigXmlFileDDT
                Dim newNodo As XmlNode
                newNodo = myXmlConfigDDT.CreateNode(XmlNodeType.Element, parametro, "")
                If parametro = "vis_PrzUnitScontato" Then
                    newNodo.InnerText = "False"
                Else
                    newNodo.InnerText = "True"
                End If
                root.AppendChild(newNodo)
                myXmlConfigDDT.Save(percorsoCartellaConfig)
            End If

            For Each subNode In root.ChildNodes
                If subNode.Name = parametro Then
                    ' Runs after any insertion, so a newly added element supplies its default
                    ' here.
                    _MostraColInDDT = subNode.InnerText
                End If
            Next
        Next


    End Function

    Public Sub _Agg_MostraColInDDT(ByVal parametro As String, ByVal bitMostra As Boolean)

        myXmlConfigDDT.Load(pathCartellaConfig() & ConfigXmlFileDDT)

        Dim root As Xml.XmlNode
        root = myXmlConfigDDT.DocumentElement
        Dim subNode As Xml.XmlNode

        For Each root In root.ChildNodes
            For Each subNode In root.ChildNodes
                If subNode.Name = parametro Then
                    ' If parametro names no element, nothing changes and, unlike in
                    ' _MostraColInDDT, no element is added.
                    subNode.InnerText = bitMostra
                End If
            Next
            myXmlConfigDDT.Save(pathCartellaConfig() & ConfigXmlFileDDT)
        Next

    End Sub


    '--------------------------------------------------------------------------

    Public Function _MostraColInDDTResoAFornitore(ByVal parametro As String) As Boolean

        ' Same logic, same file and same configDocDDT elements as _MostraColInDDT, so showing or
        ' hiding a column through either pair of methods changes it for both.
        VerificaEsistenzaFileConfigDDT()

        myXmlConfigDDT.Load(pathCartellaConfig() & ConfigXmlFileDDT)
        Dim root As Xml.XmlNode
        root = myXmlConfigDDT.DocumentElement
        _MostraColInDDTResoAFornitore = "False"
        Dim subNode As Xml.XmlNode

        For Each root In root.ChildNodes
            ' Missing settings get the same defaults as in _MostraColInDDT: False for
            ' vis_PrzUnitScontato and True for all others.
            If VerificaEsistenzaNodo(root, parametro) = False Then
                Dim percorsoCartellaConfig As String = pathCartellaConfig() & ConfigXmlFileDDT
                Dim newNodo As XmlNode
                newNodo = myXmlConfigDDT.CreateNode(XmlNodeType.Element, parametro, "")
                If parametro = "vis_PrzUnitScontato" Then
                    newNodo.InnerText = "False"
                Else
                    newNodo.InnerText = "True"
                End If
                root.AppendChild(newNodo)
                myXmlConfigDDT.Save(percorsoCartellaConfig)
            End If

            For Each subNode In root.ChildNodes
                If subNode.Name = parametro Then
                    _MostraColInDDTResoAFornitore = subNode.InnerText
                End If
            Next
        Next


    End Function

    Public Sub _Agg_MostraColInDDTResoAFornitore(ByVal parametro As String, ByVal bitMostra As Boolean)

        ' Writes into the same elements as _Agg_MostraColInDDT and, like it, needs the file to
        ' exist before Load.
        myXmlConfigDDT.Load(pathCartellaConfig() & ConfigXmlFileDDT)

        Dim root As Xml.XmlNode
        root = myXmlConfigDDT.DocumentElement
        Dim subNode As Xml.XmlNode

        For Each root In root.ChildNodes
            For Each subNode In root.ChildNodes
                If subNode.Name = parametro Then
                    subNode.InnerText = bitMostra
                End If
            Next
            myXmlConfigDDT.Save(pathCartellaConfig() & ConfigXmlFileDDT)
        Next

    End Sub

    '-----------------------------------------------------------------------------

End Module
