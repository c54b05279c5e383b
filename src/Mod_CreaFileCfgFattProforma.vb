Imports System.Xml

''' <summary>
''' Handles the pro forma invoice settings file: the readers make sure the file exists, reload it
''' and scan it for one setting, while the update routines reload it, overwrite a setting in place
''' and save.
''' </summary>
Module Mod_CreaFileCfgFattProforma

    ''' <summary>
    ''' One document object shared by every routine in this module; each routine calls Load before
    ''' using it, so nothing read earlier survives between calls and no routine depends on another's
    ''' state.
    ''' </summary>
    Dim myXmlConfigFatt As XmlDocument = New XmlDocument()
    ''' <summary>
    ''' Appended straight to pathCartellaConfig(), so the leading backslash is the separator between
    ''' the folder and the file name.
    ''' </summary>
    Dim ConfigXmlFileFatt As String = "\configFatturaProforma.xml"

#Region "Gestione file di configurazione Fattura ProFroma"
    ''' <summary>
    ''' The readers call this before every Load; an existing file is never touched, so settings
    ''' added or changed later are kept.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigFattProforma()
        'verifica esistenza directory{ConfigurazioneUtente}
        VerificaEsistDirectoryConfigurazione()
        If Not IO.File.Exists(pathCartellaConfig() & ConfigXmlFileFatt) Then
            'Creo il file configFatturaProforma.xml
            'NOTE: [visColTaglieColori=false perchè Le Edicole vogliono visualizzato prima il modello, poi il codice articolo] 
            creaFileconfigFattProforma()
        End If
    End Sub

    ''' <summary>
    ''' Writes a complete default file from scratch; the writer creates the file at this path, so
    ''' calling this when the file already exists replaces all saved settings with the defaults.
    ''' </summary>
    Public Sub creaFileconfigFattProforma()
        Dim writer As New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileFatt, System.Text.Encoding.UTF8)
        ' True writes standalone="yes" in the XML declaration.
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        writer.WriteStartElement("Parametri")

        ' Defaults in argument order: code False, category True, price list False, discount 1
        ' True, discounts 2 and 3 False, purchase price False, stock True, VAT-inclusive prices
        ' False, size/colour False.
        creaNodo(False, True, False, True, False, False, False, True, False, False, writer)

        writer.WriteEndElement()
        writer.WriteEndDocument()
        ' Close flushes the pending end tags and releases the file, so the Load that follows in
        ' the readers can open it.
        writer.Close()
    End Sub

    ''' <summary>
    ''' Writes one configDocFatturaProforma block with ten child elements; each Boolean becomes the
    ''' text True or False when passed to WriteString, which is the form the readers convert back to
    ''' Boolean.
    ''' </summary>
    Private Sub creaNodo(ByVal bitVisColCodArt As Boolean, ByVal bitVisColCategorie As Boolean, ByVal bitVisColListini As Boolean, ByVal bitVisColSc1 As Boolean, ByVal bitVisColSc2 As Boolean, ByVal bitVisColSc3 As Boolean, ByVal bitVisColPrzAcq As Boolean, ByVal bitVisColGIacenza As Boolean, ByVal bitVisPrezziIvati As Boolean, ByVal bitVisColTaglieColori As Boolean, ByVal writer As XmlTextWriter)
        writer.WriteStartElement("configDocFatturaProforma")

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

    End Sub

    ''' <summary>
    ''' Searches every block under the root for a child named vis_prezzoAcquisto; when none has that name
    ''' the result stays at the Boolean default False, and when several do the last one read wins.
    ''' </summary>
    Public Function _MostraColPrzAcqInFattProforma() As Boolean
        'verifica esistenza file configurazione
        VerificaEsistenzaFileConfigFattProforma()
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode
        Dim visColPrzAcq As Boolean
        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "vis_prezzoAcquisto" Then
                    ' The text is converted implicitly to Boolean; text that cannot be read as a
                    ' Boolean throws InvalidCastException.
                    visColPrzAcq = elemX.InnerText       'valore riportato sul .xml
                End If
            Next
        Next
        Return (visColPrzAcq)
    End Function

    ''' <summary>
    ''' Same scan as above for visPrezziIvati; a fresh default file holds False there, so this
    ''' returns False until the setting is changed.
    ''' </summary>
    Public Function _MostraPrzIvatiInFattProforma() As Boolean
        'verifica esistenza file configurazione
        VerificaEsistenzaFileConfigFattProforma()
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode
        Dim visPrzIvati As Boolean
        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "visPrezziIvati" Then
                    visPrzIvati = elemX.InnerText       'valore riportato sul .xml
                End If
            Next
        Next
        Return (visPrzIvati)
    End Function

    ''' <summary>
    ''' Loads without calling VerificaEsistenzaFileConfigFattProforma, so the file must already
    ''' exist or Load throws; if no element named visColPrzAcq exists, nothing is added and the file
    ''' is saved unchanged.
    ''' </summary>
    Public Sub _Agg_VisColPrzAcq_FattProforma(ByVal bitVisColPrzAcq As Boolean)
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "visColPrzAcq" Then
                    elemX.InnerText = bitVisColPrzAcq  ' Valore per aggiornare il nodo
                End If
            Next
            ' Inside the outer loop the document is saved once per block under the root; with the
            ' single block a default file has, that is one save.
            myXmlConfigFatt.Save(pathCartellaConfig() & ConfigXmlFileFatt)
        Next
    End Sub

    ''' <summary>
    ''' Same update pattern for visPrezziIvati: the value is written only to elements already
    ''' present, so the file has to exist before this runs.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_FattProforma(ByVal bitVisPrezziIvati As Boolean)
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "visPrezziIvati" Then
                    elemX.InnerText = bitVisPrezziIvati  ' Valore per aggiornare il nodo
                End If
            Next
            myXmlConfigFatt.Save(pathCartellaConfig() & ConfigXmlFileFatt)
        Next
    End Sub


    ''' <summary>
    ''' Reads any named setting and adds it on demand: when VerificaEsistenzaNodo reports the
    ''' element absent from a block, it is appended with a default and saved before the value is
    ''' read.
    ''' </summary>
    Public Function _MostraColInFattProforma(ByVal parametro As String) As Boolean
        'verifica esistenza file configurazione
        VerificaEsistenzaFileConfigFattProforma()
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode
        Dim myReturnVal As Boolean
        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX

            'Verifico se il nodo parametro esiste
            If VerificaEsistenzaNodo(NodoPrincipale, parametro) = False Then
                Dim Path = pathCartellaConfig() & ConfigXmlFileFatt  'nome del file.xml
                'Aggiungo nodo parametro su fileConfig.xml
                Dim elemento As XmlNode = myXmlConfigFatt.CreateNode(XmlNodeType.Element, parametro, "")

                ' Example: asking for vis_PrzUnitScontato on a file that lacks it appends that
                ' element with False and returns False; any other missing name gets True and
                ' returns True.
                If parametro = "vis_PrzUnitScontato" Then
                    elemento.InnerText = "False"
                Else
                    elemento.InnerText = "True"
                End If

                NodoPrincipale.AppendChild(elemento)
                ' Saving here keeps the added default in the file even though the caller only
                ' asked to read.
                myXmlConfigFatt.Save(Path)
            End If

            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = parametro Then
                    myReturnVal = elemX.InnerText
                End If
            Next
        Next

        Return myReturnVal

    End Function


    ''' <summary>
    ''' Updates only elements that already exist; a name the file does not hold is silently skipped,
    ''' so call _MostraColInFattProforma with the same name first when the setting may be missing.
    ''' </summary>
    Public Sub _Agg_MostraColInFattProforma(ByVal parametro As String, ByVal bitMostra As Boolean)
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = parametro Then
                    ' Assigning the Boolean stores "True" or "False", matching what the readers
                    ' convert back.
                    elemX.InnerText = bitMostra  ' Valore per aggiornare il nodo
                End If
            Next
            myXmlConfigFatt.Save(pathCartellaConfig() & ConfigXmlFileFatt)
        Next
    End Sub

#End Region

End Module
