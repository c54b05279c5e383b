Imports System.Xml

''' <summary>
''' Every public member reloads the shared document from the configuration folder. It then either
''' reads one child of the root element or rewrites one child and saves the whole file back. Each
''' member first calls VerificaEsistenzaFileConfigEticBarcode so that Load always finds a file.
''' Settings are located only by element name, never by position.
''' </summary>
Module Mod_ConfigEtic
    ''' <summary>
    ''' One XmlDocument is shared by all members. Every member calls Load before touching it, so no
    ''' value survives between calls and the file on disk is the only lasting state. Load replaces
    ''' the whole tree, so a member that changes the tree must Save before any other member of this
    ''' module runs, or the change is lost.
    ''' </summary>
    Dim myXmlConfig As New XmlDocument()
    ''' <summary>
    ''' The leading backslash supplies the separator between the folder returned by
    ''' pathCartellaConfig() and the file name, because the two are joined by plain string
    ''' concatenation everywhere in this module.
    ''' </summary>
    Dim ConfigXmlFile As String = "\ConfigEticBarcode.xml"

    ''' <summary>
    ''' Called at the start of every accessor. It makes sure the configuration folder exists first
    ''' and then the file, and it creates the file with defaults only when the file is missing. An
    ''' existing file is never modified here, even if it lacks elements that later readers expect.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigEticBarcode()
        ' The folder check must come before the file is created, because XmlTextWriter opening a
        ' path cannot create a missing directory and would throw DirectoryNotFoundException.
        Mod_CreaFileConfig.VerificaEsistDirectoryConfigurazione()
        If Not IO.File.Exists(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile) Then
            creaFileconfigBarcode()
        End If
    End Sub

    ''' <summary>
    ''' Writes a fresh file with the root element Parametri and default values, replacing any file
    ''' already at the path. It does not write percIngrandimBarcode; that element appears only when
    ''' _PercIngrandimentoBarcode is first called.
    ''' </summary>
    Public Sub creaFileconfigBarcode()
        Dim writer As XmlTextWriter = New XmlTextWriter(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile, System.Text.Encoding.UTF8)
        ' WriteStartDocument(True) emits the XML declaration with standalone="yes". It must come
        ' before any element is written.
        writer.WriteStartDocument(True)
        ' Setting the formatting after the declaration still works, because indentation only
        ' affects the elements written afterwards.
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        writer.WriteStartElement("Parametri")
        ' Default layout: every item starts at X 5, with Y 55 for the description, 65 for the
        ' price, 10 for the barcode, 75 for the purchase code and 2 for the company name.
        Dim posYDescr As Single = 55
        Dim posxDescr As Single = 5
        Dim posxPrezzo As Single = 5
        Dim posyPrezzo As Single = 65
        Dim posxBarcode As Single = 5
        Dim posYBarcode As Single = 10
        Dim posyCodAcq As Single = 75
        Dim posxCodAcq As Single = 5
        Dim posyAzienda As Single = 2
        Dim posxAzienda As Single = 5
        ' The empty printer and paper names become empty elements rather than missing ones. The
        ' readers therefore find them and return "" after Trim.
        Dim StampantePredef As String = ""
        Dim FormatoCarta As String = ""
        ' Margins start at 0 and horizontal printing starts off.
        Dim StampaOrizz As Boolean = False
        Dim _top As Single = 0
        Dim _bottom As Single = 0
        Dim _left As Single = 0
        Dim _right As Single = 0
        ' A single size, name and style are used for both the Descrizione and the Prezzo font
        ' settings written by creaNodo.
        Dim _vardimFont As Single = 8
        Dim _varNomeFont As String = "Times New Roman"
        Dim _varstyleFont As String = "Regular"

        ' The arguments must follow creaNodo's parameter order exactly. All ten positions are
        ' Single, and X precedes Y in every pair, so a swapped pair would still compile but would
        ' store the two values under each other's element names.
        creaNodo(posxDescr, posYDescr, posxPrezzo, posyPrezzo, posxBarcode, posYBarcode, posxCodAcq, posyCodAcq, posxAzienda, posyAzienda,
                 StampantePredef, _top, _bottom, _left, _right,
                 StampaOrizz, FormatoCarta, _vardimFont, _varNomeFont, _varstyleFont, writer)
        writer.WriteEndElement()

        writer.WriteEndDocument()
        ' Close flushes and releases the file. Without it the content could stay unwritten and the
        ' file locked, and the Load that every caller performs right after
        ' VerificaEsistenzaFileConfigEticBarcode would fail.
        writer.Close()
    End Sub


    ''' <summary>
    ''' Writes each setting as a child element holding only text, which is the shape every reader
    ''' expects: the readers compare the element name and use InnerText. Single and Boolean
    ''' arguments reach WriteString through implicit conversion to String, which uses the current
    ''' culture. The Convert.ToSingle and implicit conversions used when reading use the same
    ''' culture, so the file reads back correctly only on a machine with matching number formatting.
    ''' </summary>
    Private Sub creaNodo(posxDescr As Single, posYDescr As Single, posxPrezzo As Single,
                         posyPrezzo As Single, posxBarcode As Single,
                         posYBarcode As Single, posxCodAcq As Single, posyCodAcq As Single,
                         posxAzienda As Single, posYAzienda As Single,
                         StampantePredef As String, valTop As Single, valBottom As Single, valLeft As Single, valRight As Single,
                         bitStampaOrizzPredef As Boolean, strFormatoCartaPredef As String,
                         _DimFont As Single, strNomeFont As String,
                         strStyleFont As String,
                         ByVal writer As XmlTextWriter)

        ' The five label items are written as X/Y pairs. Readers search by name, so the order only
        ' matters to someone reading the file.
        writer.WriteStartElement("PosXDescr")
        writer.WriteString(posxDescr)
        writer.WriteEndElement()
        writer.WriteStartElement("PosYDescr")
        writer.WriteString(posYDescr)
        writer.WriteEndElement()
        writer.WriteStartElement("PosXPrezzo")
        writer.WriteString(posxPrezzo)
        writer.WriteEndElement()
        writer.WriteStartElement("PosYPrezzo")
        writer.WriteString(posyPrezzo)
        writer.WriteEndElement()
        writer.WriteStartElement("PosXBarcode")
        writer.WriteString(posxBarcode)
        writer.WriteEndElement()
        writer.WriteStartElement("PosYBarcode")
        writer.WriteString(posYBarcode)
        writer.WriteEndElement()
        writer.WriteStartElement("PosXCodAcq")
        writer.WriteString(posxCodAcq)
        writer.WriteEndElement()
        writer.WriteStartElement("PosYCodAcq")
        writer.WriteString(posyCodAcq)
        writer.WriteEndElement()
        writer.WriteStartElement("PosXnomeAzienda")
        writer.WriteString(posxAzienda)
        writer.WriteEndElement()
        writer.WriteStartElement("PosYnomeAzienda")
        writer.WriteString(posYAzienda)
        writer.WriteEndElement()

        writer.WriteStartElement("StampantePredef")
        writer.WriteString(StampantePredef)
        writer.WriteEndElement()
        writer.WriteStartElement("FormatoCarta")
        writer.WriteString(strFormatoCartaPredef)
        writer.WriteEndElement()

        ' The margins are written Top, Bottom, Right, Left. Each margin's reader and updater look
        ' their element up by name, so this order has no effect on them.
        writer.WriteStartElement("Top")
        writer.WriteString(valTop)
        writer.WriteEndElement()
        writer.WriteStartElement("Bottom")
        writer.WriteString(valBottom)
        writer.WriteEndElement()
        writer.WriteStartElement("Right")
        writer.WriteString(valRight)
        writer.WriteEndElement()
        writer.WriteStartElement("Left")
        writer.WriteString(valLeft)
        writer.WriteEndElement()
        ' The Boolean becomes the text "True" or "False", which _StampaOrizzontalePredef turns
        ' back into a Boolean with an implicit conversion.
        writer.WriteStartElement("StampaOrizzontale")
        writer.WriteString(bitStampaOrizzPredef)
        writer.WriteEndElement()
        ' The Descrizione and Prezzo variants receive the same value here. They diverge only once
        ' the update methods are called with different strTipo values.
        writer.WriteStartElement("DimFont_Descrizione")
        writer.WriteString(_DimFont)
        writer.WriteEndElement()
        writer.WriteStartElement("DimFont_Prezzo")
        writer.WriteString(_DimFont)
        writer.WriteEndElement()
        writer.WriteStartElement("NomeFont_Descrizione")
        writer.WriteString(strNomeFont)
        writer.WriteEndElement()
        writer.WriteStartElement("NomeFont_Prezzo")
        writer.WriteString(strNomeFont)
        writer.WriteEndElement()
        writer.WriteStartElement("StyleFont_Descrizione")
        writer.WriteString(strStyleFont)
        writer.WriteEndElement()
        writer.WriteStartElement("StyleFont_Prezzo")
        writer.WriteString(strStyleFont)
        writer.WriteEndElement()

    End Sub

    ''' <summary>
    ''' Returns the Top margin by scanning the root's children and converting the text of the one
    ''' named Top. A missing element leaves value at its default 0. A present but empty or
    ''' non-numeric element makes Convert.ToSingle throw FormatException.
    ''' </summary>
    Public Function _DimTop() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        ' The child collection is taken from the root before node is reassigned, so the loop walks
        ' the root's children even though node is reused as the loop variable. There is no Exit
        ' For, so when two elements share the name, the last one wins.
        For Each node In node.ChildNodes
            If node.Name = "Top" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Same lookup as _DimTop, applied to the Bottom element, returning 0 when the element is
    ''' absent.
    ''' </summary>
    Public Function _DimBottom() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "Bottom" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Same lookup for Right. The created file holds it after Bottom, but the name match makes
    ''' position irrelevant.
    ''' </summary>
    Public Function _DimRight() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "Right" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Same lookup for Left. Together with the other three margin readers, it returns 0 for a file
    ''' that lacks margin elements.
    ''' </summary>
    Public Function _DimLeft() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "Left" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function


    ''' <summary>
    ''' Returns the style text of the element "StyleFont_" &amp; strTipo. When that element is
    ''' missing, it appends it with "Regular" and saves the file, so any strTipo becomes a stored
    ''' setting on first read. Example: _StyleFont("Codice") on a freshly created file finds no
    ''' StyleFont_Codice, appends it, saves and returns "Regular". Later calls return whatever
    ''' _AggiornaStyleFont stored there.
    ''' </summary>
    Public Function _StyleFont(ByVal strTipo As String) As String
        VerificaEsistenzaFileConfigEticBarcode()
        Dim value As String = ""
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        ' elem and child both start at the root. child is used up by the existence scan, while
        ' elem stays on the root so that AppendChild below attaches the new element to Parametri.
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        Dim Esist As Boolean = False
        Dim child As XmlNode = myXmlConfig.DocumentElement
        For Each child In child.ChildNodes
            If "StyleFont_" & strTipo = child.Name Then
                Esist = True
                Exit For
            End If
        Next
        ' The new element is created only when the scan found no match. This guarantees a single
        ' element per strTipo, so the last-match loop below reads the value that was just added or
        ' the one that already existed.
        If Esist = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "StyleFont_" & strTipo, "")
            newNode.InnerText = "Regular"
            elem.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If

        ' The enumeration is built from the root before elem is reassigned. After the loop, elem
        ' refers to the last child, so no code placed after this loop can use elem as the root.
        For Each elem In elem.ChildNodes
            If elem.Name = "StyleFont_" & strTipo Then
                value = Convert.ToString(elem.InnerText)
            End If
        Next

        Return value
    End Function
    ''' <summary>
    ''' Stores the trimmed style in "StyleFont_" &amp; strTipo. Unlike _StyleFont, it never creates
    ''' the element, so updating a strTipo that has never been read changes nothing. Call _StyleFont
    ''' first when the element may be missing.
    ''' </summary>
    Public Sub _AggiornaStyleFont(ByVal strStyleFont As String, ByVal strTipo As String)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        For Each elem In elem.ChildNodes
            If elem.Name = "StyleFont_" & strTipo Then
                elem.InnerText = Trim(strStyleFont)
            End If
            ' The save sits inside the loop. The file is therefore written once for every child of
            ' the root, and not at all when the root has no children.
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Mirrors _StyleFont for "NomeFont_" &amp; strTipo, with "Times New Roman" as the text
    ''' appended when the element is missing. The returned name is not trimmed here;
    ''' _AggiornaNomeFOnt trims it when storing.
    ''' </summary>
    Public Function _NomeFontCarattere(ByVal strTipo As String) As String
        VerificaEsistenzaFileConfigEticBarcode()
        Dim value As String = ""
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        Dim Esist As Boolean = False
        Dim child As XmlNode = myXmlConfig.DocumentElement
        For Each child In child.ChildNodes
            If "NomeFont_" & strTipo = child.Name Then
                Esist = True
                Exit For
            End If
        Next
        If Esist = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "NomeFont_" & strTipo, "")
            newNode.InnerText = "Times New Roman"
            elem.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If
        For Each elem In elem.ChildNodes
            If elem.Name = "NomeFont_" & strTipo Then
                value = Convert.ToString(elem.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Stores the trimmed font name in "NomeFont_" &amp; strTipo. A missing element is not created,
    ''' so _NomeFontCarattere must have run for that strTipo for the update to take effect.
    ''' </summary>
    Public Sub _AggiornaNomeFOnt(ByVal strNOmeFOnt As String, ByVal strTipo As String)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        For Each elem In elem.ChildNodes
            If elem.Name = "NomeFont_" & strTipo Then
                elem.InnerText = Trim(strNOmeFOnt)
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Returns the size stored in "DimFont_" &amp; strTipo, appending the element with "8" and
    ''' saving when it is missing. Example: _DimFont("Prezzo") on a freshly created file finds
    ''' DimFont_Prezzo and returns 8.
    ''' </summary>
    Public Function _DimFont(ByVal strTipo As String) As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        Dim Esist As Boolean = False
        Dim child As XmlNode = myXmlConfig.DocumentElement
        For Each child In child.ChildNodes
            If "DimFont_" & strTipo = child.Name Then
                Esist = True
                Exit For
            End If
        Next
        If Esist = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "DimFont_" & strTipo, "")
            newNode.InnerText = "8"
            elem.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If
        For Each elem In elem.ChildNodes
            If elem.Name = "DimFont_" & strTipo Then
                ' The String-to-Single step here is an implicit conversion using the current
                ' culture. Empty or non-numeric text throws InvalidCastException rather than the
                ' FormatException raised by the margin readers.
                value = elem.InnerText
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Writes the size into "DimFont_" &amp; strTipo. The implicit Single-to-String conversion uses
    ''' the current culture, matching how _DimFont reads it back. Nothing is written when the
    ''' element does not exist yet.
    ''' </summary>
    Public Sub _AggiornaDimFOnt(ByVal DimFont As Single, ByVal strTipo As String)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        For Each elem In elem.ChildNodes
            If elem.Name = "DimFont_" & strTipo Then
                elem.InnerText = DimFont
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Returns the trimmed printer name. value is never assigned when StampantePredef is absent, so
    ''' the result is then Nothing rather than "".
    ''' </summary>
    Public Function _StampantePredef() As String
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As String
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "StampantePredef" Then
                value = Trim(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Returns the trimmed paper-size name under the same rule: "" for an empty element, Nothing
    ''' for a missing one.
    ''' </summary>
    Public Function _FormatoCartaPredef() As String
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As String
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "FormatoCarta" Then
                value = Trim(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Reads PosYPrezzo as a Single, returning 0 when the element is absent.
    ''' </summary>
    Public Function _posYPrezzo() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYPrezzo" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Reads PosYBarcode in the same way; the created file holds 10.
    ''' </summary>
    Public Function _posYBarcode() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYBarcode" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Reads PosXBarcode; the created file holds 5.
    ''' </summary>
    Public Function _posXBarcode() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosXBarcode" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' The inner loop runs once for each child node of every root child, but its test checks the
    ''' outer node. A PosXPrezzo element holding text has one text child, so its value is read once.
    ''' An empty PosXPrezzo element has no children, so the conversion is skipped and 0 is returned
    ''' instead of an exception.
    ''' </summary>
    Public Function _posXPrezzo() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If node.Name = "PosXPrezzo" Then
                    value = Convert.ToSingle(node.InnerText)
                End If
            Next
        Next
        Return value
    End Function
    ''' <summary>
    ''' Reads PosYDescr, which is 55 in a newly created file.
    ''' </summary>
    Public Function _posYDescr() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYDescr" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function

    ''' <summary>
    ''' Reads PosXDescr, which is 5 in a newly created file.
    ''' </summary>
    Public Function _posXDescr() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosXDescr" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function

    ''' <summary>
    ''' The implicit String-to-Boolean conversion accepts the "True"/"False" text written by this
    ''' module. Text it cannot convert throws InvalidCastException, and a missing element yields
    ''' False.
    ''' </summary>
    Public Function _StampaOrizzontalePredef() As Boolean
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Boolean
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "StampaOrizzontale" Then
                value = node.InnerText
            End If
        Next
        Return value
    End Function

    ''' <summary>
    ''' Adds PosYCodAcq when Mod_CreaFileConfig.VerificaEsistenzaNodo reports it absent, then reads
    ''' it. This lets a file without the element gain it on first read, using 75, the same value
    ''' creaFileconfigBarcode writes.
    ''' </summary>
    Public Function _posYCodiceAcquisto() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        If Mod_CreaFileConfig.VerificaEsistenzaNodo(node, "PosYCodAcq") = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "PosYCodAcq", "")
            ' The integer is implicitly converted to the text "75" before being stored.
            newNode.InnerText = 75
            node.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If
        ' node still refers to the root here, because it is only reassigned by this loop, so the
        ' element just appended is included in the scan.
        For Each node In node.ChildNodes
            If node.Name = "PosYCodAcq" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Same add-if-missing pattern for PosXCodAcq, with 5 as the value appended.
    ''' </summary>
    Public Function _posXCodiceAcquisto() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        If Mod_CreaFileConfig.VerificaEsistenzaNodo(node, "PosXCodAcq") = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "PosXCodAcq", "")
            newNode.InnerText = 5
            node.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If

        For Each node In node.ChildNodes
            If node.Name = "PosXCodAcq" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Same add-if-missing pattern for PosYnomeAzienda. The value appended here is 10, while
    ''' creaFileconfigBarcode writes 2, so the starting Y depends on whether the element came from
    ''' file creation or from this method.
    ''' </summary>
    Public Function _posYnomeAzienda() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        If Mod_CreaFileConfig.VerificaEsistenzaNodo(node, "PosYnomeAzienda") = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "PosYnomeAzienda", "")
            newNode.InnerText = 10
            node.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If
        For Each node In node.ChildNodes
            If node.Name = "PosYnomeAzienda" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Same add-if-missing pattern for PosXnomeAzienda, appending 5, which matches the created
    ''' file.
    ''' </summary>
    Public Function _posXnomeAzienda() As Single
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim value As Single
        Dim node As XmlNode = myXmlConfig.DocumentElement
        If Mod_CreaFileConfig.VerificaEsistenzaNodo(node, "PosXnomeAzienda") = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "PosXnomeAzienda", "")
            newNode.InnerText = 5
            node.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If
        For Each node In node.ChildNodes
            If node.Name = "PosXnomeAzienda" Then
                value = Convert.ToSingle(node.InnerText)
            End If
        Next
        Return value
    End Function
    ''' <summary>
    ''' Stores the paper name exactly as given, without trimming; _FormatoCartaPredef trims on read.
    ''' Nothing changes when FormatoCarta is missing.
    ''' </summary>
    Public Sub _AggiornaFormatoCartaPredefinita(ByVal strCartaPredef As String)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "FormatoCarta" Then
                node.InnerText = strCartaPredef
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Stores the printer name untrimmed. The trimming is done by _StampantePredef when the value
    ''' is read back.
    ''' </summary>
    Public Sub _AggiornaStampPredefinita(ByVal strStampPredef As String)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "StampantePredef" Then
                node.InnerText = strStampPredef
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' The Boolean is written as "True" or "False" through implicit conversion, which is the form
    ''' _StampaOrizzontalePredef expects.
    ''' </summary>
    Public Sub _Agg_StampaOrizzontalePredef(ByVal bitValue As Boolean)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "StampaOrizzontale" Then
                node.InnerText = bitValue
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Writes the Top margin as culture-formatted text. As with every updater here, a missing
    ''' element is left missing and no error is raised.
    ''' </summary>
    Public Sub _AggiornaTop(value As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "Top" Then
                node.InnerText = value
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Bottom margin counterpart of _AggiornaTop.
    ''' </summary>
    Public Sub _AggiornaBottom(value As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "Bottom" Then
                node.InnerText = value
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Left margin counterpart of _AggiornaTop.
    ''' </summary>
    Public Sub _AggiornaLeft(value As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "Left" Then
                node.InnerText = value
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Right margin counterpart of _AggiornaTop.
    ''' </summary>
    Public Sub _AggiornaRight(value As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "Right" Then
                node.InnerText = value
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Updates PosYDescr, which every file created by creaFileconfigBarcode contains.
    ''' </summary>
    Public Sub _AggiornaPosY_Descr(posY As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYDescr" Then
                node.InnerText = posY
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    Public Sub _AggiornaPosX_Descr(posX As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosXDescr" Then
                node.InnerText = posX
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Updates PosXCodAcq. When the element may be absent, _posXCodiceAcquisto must run first to
    ''' create it, because this method only changes existing elements.
    ''' </summary>
    Public Sub _AggiornaPosX_CodAcq(posX As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosXCodAcq" Then
                node.InnerText = posX
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Updates PosXnomeAzienda. _posXnomeAzienda must run first to create the element when it may
    ''' be absent.
    ''' </summary>
    Public Sub _AggiornaPosX_nomeAzienda(posX As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosXnomeAzienda" Then
                node.InnerText = posX
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Updates PosXBarcode, converting posX to text with the current culture.
    ''' </summary>
    Public Sub _AggiornaPosX_Barcode(posX As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosXBarcode" Then
                node.InnerText = posX
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Updates PosXPrezzo. The value is read back through the nested loop in _posXPrezzo.
    ''' </summary>
    Public Sub _AggiornaPosX_Prezzo(posX As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosXPrezzo" Then
                node.InnerText = posX
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Updates PosYBarcode, converting posY to text with the current culture.
    ''' </summary>
    Public Sub _AggiornaPosY_Barcode(posY As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYBarcode" Then
                node.InnerText = posY
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Updates PosYPrezzo, which _posYPrezzo reads back with Convert.ToSingle.
    ''' </summary>
    Public Sub _AggiornaPosY_Prezzo(posY As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYPrezzo" Then
                node.InnerText = posY
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Updates PosYCodAcq. This changes nothing unless the element already exists, for example
    ''' after _posYCodiceAcquisto has added it.
    ''' </summary>
    Public Sub _AggiornaPosY_CodAcq(posY As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYCodAcq" Then
                node.InnerText = posY
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Updates PosYnomeAzienda, under the same existing-element requirement as the other updaters.
    ''' </summary>
    Public Sub _AggiornaPosY_nomeAzienda(posY As Single)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If node.Name = "PosYnomeAzienda" Then
                node.InnerText = posY
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Returns the barcode scale as raw text without parsing it, so converting it to a number is
    ''' left to the caller. A newly created file lacks percIngrandimBarcode, so the first call
    ''' appends it with the text "1,00" and saves.
    ''' </summary>
    Public Function _PercIngrandimentoBarcode() As String
        VerificaEsistenzaFileConfigEticBarcode()
        Dim value As String = ""
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        Dim Esist As Boolean = False
        Dim child As XmlNode = myXmlConfig.DocumentElement
        For Each child In child.ChildNodes
            If "percIngrandimBarcode" = child.Name Then
                Esist = True
                Exit For
            End If
        Next
        If Esist = False Then
            Dim PathFileconfig As String = Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile
            Dim newNode As XmlNode = myXmlConfig.CreateNode(XmlNodeType.Element, "percIngrandimBarcode", "")
            newNode.InnerText = "1,00"
            elem.AppendChild(newNode)
            myXmlConfig.Save(PathFileconfig)
        End If

        For Each elem In elem.ChildNodes
            If elem.Name = "percIngrandimBarcode" Then
                value = Convert.ToString(elem.InnerText)
            End If
        Next

        Return value
    End Function
    ''' <summary>
    ''' Stores the scale text exactly as given, with no trimming or validation.
    ''' _PercIngrandimentoBarcode must have run at least once, because this method does not create
    ''' the element.
    ''' </summary>
    Public Sub _AggiornaPercIngrandimentoBarcode(ByVal percIngrandimento As String)
        VerificaEsistenzaFileConfigEticBarcode()
        myXmlConfig.Load(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Dim elem As XmlNode = myXmlConfig.DocumentElement
        For Each elem In elem.ChildNodes
            If elem.Name = "percIngrandimBarcode" Then
                elem.InnerText = percIngrandimento
            End If
            myXmlConfig.Save(Mod_CreaFileConfig.pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

End Module
