Imports System.IO
Imports System.Xml
''' <summary>
''' Keeps the display flags for purchase orders in their own XML file, laid out like the credit-note
''' settings: a "Parametri" root with a "configDocOrdiniV" section of True/False elements. Reads
''' check that the file exists and create it with defaults if needed, then reload it into the shared
''' document before searching by element name. A column read adds the requested flag if absent and
''' saves at once, so the file grows as new columns are asked for. Updates reload and rewrite only
''' elements that already exist.
''' </summary>
Module Mod_CreaFileCfgORDACQ
    ''' <summary>
    ''' Reloaded by every routine, so its content always matches the file at the time of the call.
    ''' </summary>
    Dim myXmlConfigORDACQ As New XmlDocument
    Dim ConfigXmlFileORDACQ As String = "\configORDINIACQ.xml"

    Public Sub VerificaEsistenzaFileConfigORDACQ()
        ' verifica esistenza cartella contenente il file ConfigFattureV
        VerificaEsistDirectoryConfigurazione()
        ' An existing file is kept as it is; missing flags are added later by
        ' _MostraColInOrdineAcq.
        If File.Exists(pathCartellaConfig() & ConfigXmlFileORDACQ) = False Then
            creaFileconfigOrdiniAcq()
        End If
    End Sub


    ''' <summary>
    ''' Creates or truncates the file, so all flags return to their defaults.
    ''' </summary>
    Public Sub creaFileconfigOrdiniAcq()
        Dim writer As XmlTextWriter
        writer = New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileORDACQ, System.Text.Encoding.UTF8)
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        ' Parte dichiarativa XML 
        writer.WriteStartElement("Parametri")
        ' Defaults by position: item code, discount 1 and stock shown; category, discounts 2 and
        ' 3, purchase price, VAT-inclusive prices and size/colour hidden. Unlike credit notes
        ' there is no price-list flag.
        creaNodo(True, False, True, False, False, False, True, False, False, writer) ' creo nodo 

        ' Ends the section left open by creaNodo; WriteEndDocument closes the root.
        writer.WriteEndElement()
        ' Chiude gli elementi aperti e pulisce lo stream 
        writer.WriteEndDocument()
        writer.Close()
    End Sub
    ''' <summary>
    ''' Private to this module, so it does not clash with the credit-note routine of the same name;
    ''' it takes nine flags and leaves the section open.
    ''' </summary>
    Private Sub creaNodo(bitVisColCodArt As Boolean, bitVisColCategorie As Boolean, bitVisColSc1 As Boolean, bitVisColSc2 As Boolean,
                         bitVisColSc3 As Boolean, bitVisColPrzAcq As Boolean, bitVisColGIacenza As Boolean, bitVisPrezziIvati As Boolean,
                         bitVisColTaglieColori As Boolean, writer As XmlTextWriter)
        writer.WriteStartElement("configDocOrdiniV")
        writer.WriteStartElement("vis_CodArticolo")
        ' Written as the text True or False through implicit conversion, which the readers convert
        ' back to Boolean.
        writer.WriteString(bitVisColCodArt)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_categoria")
        writer.WriteString(bitVisColCategorie)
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
    ''' Defaults to False when the element is absent; with several sections the last match decides.
    ''' </summary>
    Public Function _MostraPrzIvatiInOrdiniAcq() As Boolean
        Dim parIVA As Boolean
        VerificaEsistenzaFileConfigORDACQ()
        myXmlConfigORDACQ.Load(pathCartellaConfig() & ConfigXmlFileORDACQ)
        Dim nd As XmlNode = myXmlConfigORDACQ.DocumentElement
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
    ''' Does nothing to the value if visPrezziIvati is missing, and does not create the file.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_ORDACQ(bitVisPrezziIvati As Boolean)
        myXmlConfigORDACQ.Load(pathCartellaConfig() & ConfigXmlFileORDACQ)
        Dim nd As XmlNode = myXmlConfigORDACQ.DocumentElement
        For Each n As XmlNode In nd.ChildNodes
            For Each _n As XmlNode In n.ChildNodes
                If _n.Name = "visPrezziIvati" Then ' se il nodo esiste
                    _n.InnerText = bitVisPrezziIvati
                End If
            Next
            ' Inside the outer loop, so the file is saved once for each section.
            myXmlConfigORDACQ.Save(pathCartellaConfig() & ConfigXmlFileORDACQ)
        Next
    End Sub

    ''' <summary>
    ''' Example: a request for "vis_PrzUnitScontato" on a file without it adds the element as False
    ''' and returns False; any other absent name is added as True and returns True.
    ''' </summary>
    Public Function _MostraColInOrdineAcq(parametro As String) As Boolean
        Dim parIvato As Boolean
        VerificaEsistenzaFileConfigORDACQ()
        myXmlConfigORDACQ.Load(pathCartellaConfig() & ConfigXmlFileORDACQ)
        Dim nd As XmlNode = myXmlConfigORDACQ.DocumentElement
        For Each n As XmlNode In nd.ChildNodes
            If VerificaEsistenzaNodo(n, parametro) = False Then
                Dim pathFileXml As String = pathCartellaConfig() & ConfigXmlFileORDACQ
                Dim newNode As XmlNode = myXmlConfigORDACQ.CreateNode(XmlNodeType.Element, parametro, "")
                If parametro = "vis_PrzUnitScontato" Then ' visualizzazione della colonna PrzUnitScontato false 
                    newNode.InnerText = "False"
                Else
                    newNode.InnerText = "True"
                End If
                ' Added before the inner loop so the same pass finds and converts the new value.
                n.AppendChild(newNode) ' creo nodo figlio 
                myXmlConfigORDACQ.Save(pathFileXml) ' salvo nodo figlio
            End If
            For Each _n As XmlNode In n.ChildNodes
                If _n.Name = parametro Then ' se il nodo esiste
                    parIvato = _n.InnerText
                End If
            Next
        Next
        Return parIvato
    End Function
    ''' <summary>
    ''' Only existing elements are changed; read the flag first to make sure it exists.
    ''' </summary>
    Public Sub _Agg_MostraColInOrdineAcq(parametro As String, bitMostra As Boolean)
        myXmlConfigORDACQ.Load(pathCartellaConfig() & ConfigXmlFileORDACQ)
        Dim nd As XmlNode = myXmlConfigORDACQ.DocumentElement
        For Each n As XmlNode In nd.ChildNodes
            For Each _n As XmlNode In n.ChildNodes
                If _n.Name = parametro Then ' se il nodo esiste
                    _n.InnerText = bitMostra
                End If
            Next
            myXmlConfigORDACQ.Save(pathCartellaConfig() & ConfigXmlFileORDACQ)
        Next
    End Sub
End Module
