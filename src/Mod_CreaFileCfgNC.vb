Imports System.IO
Imports System.Xml
''' <summary>
''' Keeps the display flags for credit notes in an XML file in the configuration folder: a
''' "Parametri" root holding a "configDocNC" section, with one element per flag whose text is True
''' or False. Every read first makes sure the file exists, writing defaults if it is missing, then
''' reloads it into the shared document, so values always come from disk. Flags are found by element
''' name in any section under the root. Reading a column flag also adds it when it is missing. The
''' update routines reload the file but never create it, so they rely on it already existing.
''' </summary>
Module Mod_CreaFileCfgNC
    ''' <summary>
    ''' Shared by all routines; each Load replaces its whole content, so nothing carries over
    ''' between calls except what was saved.
    ''' </summary>
    Dim myXmlConfigNC As New XmlDocument
    ''' <summary>
    ''' The leading backslash lets the name be appended directly to the folder path from
    ''' pathCartellaConfig.
    ''' </summary>
    Dim ConfigXmlFileNC As String = "\configNC.xml"

    Public Sub VerificaEsistenzaFileConfigNC()
        ' verifica esistenza cartella contenente il file conFig
        VerificaEsistDirectoryConfigurazione()
        ' An existing file is never rewritten here, even if it lacks some flags; those are added
        ' one by one on read.
        If File.Exists(pathCartellaConfig() & ConfigXmlFileNC) = False Then
            creaFileconfigNC()
        End If
    End Sub

    ''' <summary>
    ''' Opening the writer on the path creates the file, or truncates it if it exists, so calling
    ''' this directly resets every flag to its default.
    ''' </summary>
    Public Sub creaFileconfigNC()
        Dim writer As XmlTextWriter
        writer = New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileNC, System.Text.Encoding.UTF8)
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        ' Parte dichiarativa XML 
        writer.WriteStartElement("Parametri")
        ' Defaults by position: category, discount 1 and stock columns shown; item code, price
        ' list, discounts 2 and 3, purchase price, VAT-inclusive prices and size/colour hidden.
        creaNodo(False, True, False, True, False, False, False, True, False, False, writer) ' creo nodo 
        ' Closes the configDocNC section that creaNodo leaves open; WriteEndDocument then closes
        ' Parametri.
        writer.WriteEndElement()
        ' Chiude gli elementi aperti e pulisce lo stream 
        writer.WriteEndDocument()
        writer.Close()
    End Sub
    ''' <summary>
    ''' Writes the section and its ten flag elements but does not close the section, so the caller
    ''' must end it.
    ''' </summary>
    Private Sub creaNodo(bitVisColCodArt As Boolean, bitVisColCategorie As Boolean, bitVisColListini As Boolean, bitVisColSc1 As Boolean,
                         bitVisColSc2 As Boolean, bitVisColSc3 As Boolean, bitVisColPrzAcq As Boolean, bitVisColGIacenza As Boolean,
                         bitVisPrezziIvati As Boolean, bitVisColTaglieColori As Boolean, writer As XmlTextWriter)
        writer.WriteStartElement("configDocNC")
        writer.WriteStartElement("vis_CodArticolo")
        ' The Boolean is converted implicitly to the text True or False, the form the read
        ' routines convert back.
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


    End Sub

    ''' <summary>
    ''' Returns False when no visPrezziIvati element exists; if several sections hold one, the last
    ''' one read wins.
    ''' </summary>
    Public Function _MostraPrzIvatiInNC() As Boolean
        Dim parIVA As Boolean
        VerificaEsistenzaFileConfigNC()
        myXmlConfigNC.Load(pathCartellaConfig() & ConfigXmlFileNC)
        Dim nd As XmlNode = myXmlConfigNC.DocumentElement
        For Each n As XmlNode In nd.ChildNodes
            For Each _n As XmlNode In n.ChildNodes
                If _n.Name = "visPrezziIvati" Then ' se il nodo esiste
                    parIVA = _n.InnerText
                End If
            Next
        Next
        Return parIVA
    End Function
    ''' <summary>
    ''' Changes the flag only if the element already exists; a missing element is not added and
    ''' nothing fails.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_NC(bitVisPrezziIvati As Boolean)
        myXmlConfigNC.Load(pathCartellaConfig() & ConfigXmlFileNC)
        Dim nd As XmlNode = myXmlConfigNC.DocumentElement
        For Each n As XmlNode In nd.ChildNodes
            For Each _n As XmlNode In n.ChildNodes
                If _n.Name = "visPrezziIvati" Then ' se il nodo esiste
                    _n.InnerText = bitVisPrezziIvati
                End If
            Next
            ' Saving sits inside the section loop, so the file is written once per section under
            ' the root.
            myXmlConfigNC.Save(pathCartellaConfig() & ConfigXmlFileNC)
        Next
    End Sub

    ''' <summary>
    ''' Example: asking for "vis_PrzUnitScontato" when it is absent appends it with False, saves,
    ''' and returns False; any other missing name, such as "vis_Sconto2" in an older file, is added
    ''' as True.
    ''' </summary>
    Public Function _MostraColInFattureNC(parametro As String) As Boolean
        Dim parIVA As Boolean
        VerificaEsistenzaFileConfigNC()
        myXmlConfigNC.Load(pathCartellaConfig() & ConfigXmlFileNC)
        Dim nd As XmlNode = myXmlConfigNC.DocumentElement
        For Each n As XmlNode In nd.ChildNodes
            If VerificaEsistenzaNodo(n, parametro) = False Then
                Dim pathFileXml As String = pathCartellaConfig() & ConfigXmlFileNC
                Dim newNode As XmlNode = myXmlConfigNC.CreateNode(XmlNodeType.Element, parametro, "")
                If parametro = "vis_PrzUnitScontato" Then ' visualizzazione della colonna PrzUnitScontato false 
                    newNode.InnerText = "False"
                Else
                    newNode.InnerText = "True"
                End If
                ' Appending before the scan below lets the new element be read in the same pass.
                n.AppendChild(newNode) ' creo nodo figlio 
                myXmlConfigNC.Save(pathFileXml) ' salvo nodo figlio
            End If
            For Each _n As XmlNode In n.ChildNodes
                If _n.Name = parametro Then ' se il nodo esiste
                    parIVA = _n.InnerText
                End If
            Next
        Next
        Return parIVA
    End Function
    ''' <summary>
    ''' Call _MostraColInFattureNC for the same name first if the element may be missing, since this
    ''' routine only rewrites existing elements.
    ''' </summary>
    Public Sub _Agg_MostraColInFattureNC(parametro As String, bitMostra As Boolean)
        myXmlConfigNC.Load(pathCartellaConfig() & ConfigXmlFileNC)
        Dim nd As XmlNode = myXmlConfigNC.DocumentElement
        For Each n As XmlNode In nd.ChildNodes
            For Each _n As XmlNode In n.ChildNodes
                If _n.Name = parametro Then ' se il nodo esiste
                    _n.InnerText = bitMostra
                End If
            Next
            myXmlConfigNC.Save(pathCartellaConfig() & ConfigXmlFileNC)
        Next
    End Sub

End Module
