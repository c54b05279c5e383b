Imports System.Xml

''' <summary>
''' Handles the sales invoice settings file the same way as the pro forma module, with three extra
''' settings: number of packages, whether a default price list is active, and the ID of that list.
''' </summary>
Module Mod_CreaFileCfgFatture

    ''' <summary>
    ''' Separate from the document of the same name in the pro forma module, since a module-level
    ''' Dim is private; it is reloaded at the start of every routine here.
    ''' </summary>
    Dim myXmlConfigFatt As XmlDocument = New XmlDocument()
    ''' <summary>
    ''' The leading backslash separates it from the folder returned by pathCartellaConfig().
    ''' </summary>
    Dim ConfigXmlFileFatt As String = "\configFattureV.xml"

#Region "Gestione file di configurazione Fattura"
    ''' <summary>
    ''' Creates the default file only when it is missing, so saved settings survive repeated calls
    ''' from the readers.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigFatture()
        'verifica esistenza directory{ConfigurazioneUtente}
        VerificaEsistDirectoryConfigurazione()
        If Not IO.File.Exists(pathCartellaConfig() & ConfigXmlFileFatt) Then
            'Creo il file configFattureV.xml
            'NOTE: [visColTaglieColori=false perchè Le Edicole vogliono visualizzato prima il modello, poi il codice articolo] 
            creaFileconfigFatt()
        End If
    End Sub

    ''' <summary>
    ''' Replaces any file at this path with defaults, so it suits only a missing file, which is how
    ''' VerificaEsistenzaFileConfigFatture uses it.
    ''' </summary>
    Public Sub creaFileconfigFatt()
        Dim writer As New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileFatt, System.Text.Encoding.UTF8)
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        writer.WriteStartElement("Parametri")

        ' Defaults in order: code False, category True, price list False, discount 1 True,
        ' discounts 2 and 3 False, purchase price False, stock True, VAT-inclusive False,
        ' size/colour False, packages False, default price list off, list ID 1.
        creaNodo(False, True, False, True, False, False, False, True, False, False, False, False, 1, writer)

        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()
    End Sub

    ''' <summary>
    ''' Writes one configDocFattureV block with thirteen children; Booleans become "True" or "False"
    ''' and the Integer ID becomes its decimal text when passed to WriteString.
    ''' </summary>
    Private Sub creaNodo(ByVal bitVisColCodArt As Boolean, ByVal bitVisColCategorie As Boolean, ByVal bitVisColListini As Boolean, ByVal bitVisColSc1 As Boolean, ByVal bitVisColSc2 As Boolean, ByVal bitVisColSc3 As Boolean, ByVal bitVisColPrzAcq As Boolean, ByVal bitVisColGIacenza As Boolean, ByVal bitVisPrezziIvati As Boolean, ByVal bitVisColTaglieColori As Boolean, ByVal bitVisColNumCOlli As Boolean, ByVal bitAttivaListinoPredefInFatt As Boolean, ByVal IDListinoPredefInFatt As Integer, ByVal writer As XmlTextWriter)
        writer.WriteStartElement("configDocFattureV")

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

        writer.WriteStartElement("AttivaListinoPredefInFatt")
        writer.WriteString(bitAttivaListinoPredefInFatt)
        writer.WriteEndElement()

        writer.WriteStartElement("IDListinoPredefInFatt")
        ' The ID 1 is written as the text "1".
        writer.WriteString(IDListinoPredefInFatt)
        writer.WriteEndElement()

    End Sub

#Region "PARAMETRI DEL NODE CONTEXT"

    ''' <summary>
    ''' Returns visPrezziIvati from the last block that holds it, False when none does; a fresh
    ''' default file gives False.
    ''' </summary>
    Public Function _MostraPrzIvatiInFattureV() As Boolean
        'verifica esistenza file configurazione
        VerificaEsistenzaFileConfigFatture()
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
    ''' Unlike the plain readers, this one completes the file: when VerificaEsistenzaNodo reports
    ''' AttivaListinoPredefInFatt absent from a block, the element is appended and saved before the
    ''' value is read.
    ''' </summary>
    Public Function _AttivaListinoPrefefInFattura() As Boolean
        'verifica esistenza file configurazione
        VerificaEsistenzaFileConfigFatture()
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode
        Dim bitAttivaListPredef As Boolean

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX

            'Verifico se il nodo parametro esiste
            If VerificaEsistenzaNodo(NodoPrincipale, "AttivaListinoPredefInFatt") = False Then
                Dim Path = pathCartellaConfig() & ConfigXmlFileFatt  'nome del file.xml
                'Aggiungo nodo parametro su fileConfig.xml
                Dim elemento As XmlNode = myXmlConfigFatt.CreateNode(XmlNodeType.Element, "AttivaListinoPredefInFatt", "")

                ' A setting added here defaults to True, while a newly created file writes False
                ' for it, so the answer for a missing element differs from the value in a fresh
                ' file.
                elemento.InnerText = "True"

                NodoPrincipale.AppendChild(elemento)
                myXmlConfigFatt.Save(Path)
            End If

            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "AttivaListinoPredefInFatt" Then
                    ' Text that cannot be read as a Boolean throws InvalidCastException.
                    bitAttivaListPredef = elemX.InnerText       'valore riportato sul .xml
                End If
            Next
        Next

        Return bitAttivaListPredef
    End Function

    ''' <summary>
    ''' Returns the default price list ID; when VerificaEsistenzaNodo reports IDListinoPredefInFatt
    ''' absent, an element with text 1 is appended and saved, so the first call on such a file
    ''' returns 1 and later calls read whatever _Agg_IDListinoPredefInFatt stored.
    ''' </summary>
    Public Function _IDListinoPredefInFatt() As Integer
        'verifica esistenza file configurazione
        VerificaEsistenzaFileConfigFatture()
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode
        Dim IDListinoPredef As Integer

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX

            'Verifico se il nodo parametro esiste
            If VerificaEsistenzaNodo(NodoPrincipale, "IDListinoPredefInFatt") = False Then
                Dim Path = pathCartellaConfig() & ConfigXmlFileFatt  'nome del file.xml
                'Aggiungo nodo parametro su fileConfig.xml
                Dim elemento As XmlNode = myXmlConfigFatt.CreateNode(XmlNodeType.Element, "IDListinoPredefInFatt", "")

                elemento.InnerText = "1"

                NodoPrincipale.AppendChild(elemento)
                myXmlConfigFatt.Save(Path)
            End If

            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "IDListinoPredefInFatt" Then
                    ' The implicit conversion to Integer throws InvalidCastException when the text
                    ' is not a number.
                    IDListinoPredef = elemX.InnerText       'valore riportato sul .xml
                End If
            Next
        Next

        Return IDListinoPredef
    End Function

    ''' <summary>
    ''' Rewrites an existing IDListinoPredefInFatt only; without a prior _IDListinoPredefInFatt
    ''' call, a file lacking the element is saved unchanged, and a missing file makes Load throw.
    ''' </summary>
    Public Sub _Agg_IDListinoPredefInFatt(ByVal IDListPredef As Integer)
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "IDListinoPredefInFatt" Then
                    ' The Integer is stored as decimal text, so 3 becomes "3", which
                    ' _IDListinoPredefInFatt reads back as 3.
                    elemX.InnerText = IDListPredef  ' Valore per aggiornare il nodo
                End If
            Next
            ' Saved once per block under the root, after that block's children have been updated.
            myXmlConfigFatt.Save(pathCartellaConfig() & ConfigXmlFileFatt)
        Next
    End Sub

    ''' <summary>
    ''' Updates AttivaListinoPredefInFatt only where it already exists; calling
    ''' _AttivaListinoPrefefInFattura first guarantees the element is there.
    ''' </summary>
    Public Sub _Agg_AttivaListinoPrefefInFattura(ByVal bitAttivaListPredef As Boolean)
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = "AttivaListinoPredefInFatt" Then
                    ' The Boolean is stored as "True" or "False".
                    elemX.InnerText = bitAttivaListPredef  ' Valore per aggiornare il nodo
                End If
            Next
            myXmlConfigFatt.Save(pathCartellaConfig() & ConfigXmlFileFatt)
        Next
    End Sub

    ''' <summary>
    ''' Same update pattern for visPrezziIvati, which the default file always contains.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_Fatture(ByVal bitVisPrezziIvati As Boolean)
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

#End Region

    ''' <summary>
    ''' Generic reader for any setting name: a block reported as missing that element gets it
    ''' appended with a default and saved, then the block is scanned and the last matching value is
    ''' returned.
    ''' </summary>
    Public Function _MostraColInFattureV(ByVal parametro As String) As Boolean
        'verifica esistenza file configurazione
        VerificaEsistenzaFileConfigFatture()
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

                ' Only vis_PrzUnitScontato starts hidden: asking for it on a file without it
                ' stores and returns False, while any other missing name stores and returns True.
                If parametro = "vis_PrzUnitScontato" Then
                    elemento.InnerText = "False"
                Else
                    elemento.InnerText = "True"
                End If

                NodoPrincipale.AppendChild(elemento)
                myXmlConfigFatt.Save(Path)
            End If

            ' Runs after the possible append, so a setting added a moment ago is found and read in
            ' the same pass.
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
    ''' Updates the named element in every block where it exists; missing names are not added, so
    ''' pair it with _MostraColInFattureV when the setting may be new.
    ''' </summary>
    Public Sub _Agg_MostraColInFattureV(ByVal parametro As String, ByVal bitMostra As Boolean)
        myXmlConfigFatt.Load(pathCartellaConfig() & ConfigXmlFileFatt)

        Dim NodoPrincipale As XmlNode = myXmlConfigFatt.DocumentElement
        Dim elemX As XmlNode

        For Each elemX In NodoPrincipale.ChildNodes
            NodoPrincipale = elemX
            For Each SubelemX In NodoPrincipale.ChildNodes
                elemX = SubelemX
                If elemX.Name = parametro Then
                    elemX.InnerText = bitMostra  ' Valore per aggiornare il nodo
                End If
            Next
            ' The save happens after each block even when nothing matched, rewriting the file with
            ' its current content.
            myXmlConfigFatt.Save(pathCartellaConfig() & ConfigXmlFileFatt)
        Next
    End Sub

#End Region

End Module
