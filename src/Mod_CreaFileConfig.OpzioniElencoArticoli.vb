Imports System.Xml
Imports GalsaNor.Mod_Generali
Partial Module Mod_CreaFileConfig

    ''' <summary>
    ''' Reads the quick barcode entry option and creates it with default "True" where it is missing.
    ''' The result is assigned to the function name and there is no early Return, so if the root
    ''' element has no children, or none of them holds the node, the function returns the Boolean
    ''' default False.
    ''' </summary>
    Public Function _InsRapidoBarcodeInDoc() As Boolean
        ' Every reader calls VerificaEsistenzaFileConfig before handing the shared myXmlConfig to
        ' CaricaConfigGeneraleSicuro. The _Agg_ writers skip this call and start straight from the
        ' load.
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        ' For Each evaluates myNodo.ChildNodes once, while myNodo still holds the root, and then
        ' reuses myNodo as the loop variable. The loop therefore visits each direct child
        ' (section) of the root and goes no deeper. For example, a root with sections A and B
        ' gives two passes, one per section.
        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "InsRapidoBarcodeInDoc") = False Then
                ' The full path is built only in the branch that adds the node, so when every
                ' section already has the node this method saves nothing.
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' The empty namespace URI gives an element with no namespace, which the read loop
                ' below finds by its plain Name.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "InsRapidoBarcodeInDoc", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "True"
                ' The new node goes under the current section, not the root, so every section that
                ' lacks it gets its own copy. The inner loop below runs after this append, so it
                ' finds the new node and reads back the default.
                myNodo.AppendChild(NuovoElemento)

                ' The file is saved once for each section that needed the node. If two sections
                ' both lack it, one call writes the file twice.
                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                ' There is no Exit For, so every matching child is visited and the last one in
                ' document order sets the result. For example, if section A holds False and
                ' section B holds True, the function returns True.
                If myNodo_server.Name = "InsRapidoBarcodeInDoc" Then
                    ' InnerText becomes a Boolean through VB's string conversion. "True" or
                    ' "False" in any letter case are accepted, and so is numeric text, where "0"
                    ' gives False and any other number gives True. Any other text, including an
                    ' empty element, raises InvalidCastException.
                    _InsRapidoBarcodeInDoc = myNodo_server.InnerText
                End If
            Next
        Next

    End Function
    ''' <summary>
    ''' Updates the quick barcode option but never creates it: a section without an
    ''' InsRapidoBarcodeInDoc node is left as it is. _InsRapidoBarcodeInDoc must therefore have run
    ''' at least once to add the node before this setter has any effect.
    ''' </summary>
    Public Sub _Agg_InsRapidoBarcodeInDoc(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        ' This is the same walk over the root's direct children as in the reader, but no
        ' VerificaEsistenzaFileConfig call comes before the load.
        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "InsRapidoBarcodeInDoc" Then
                    ' The Boolean is converted to the text "True" or "False", the same form the
                    ' reader converts back.
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            ' The save sits inside the outer loop, so it runs once per section even when that
            ' section had no matching node. With three sections, the same document is written
            ' three times.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Follows the same load, create-if-missing and read sequence as _InsRapidoBarcodeInDoc, for
    ''' the IDArticolo node. Here the default is "False", so the first call on a file without the
    ''' node saves it and returns False.
    ''' </summary>
    Public Function _MostraIDArticoloInEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "IDArticolo") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' The element name "IDArticolo" appears here, in the read loop below and in
                ' _Agg_MostraIDArticoloInEA. Changing one of them alone would make the reader and
                ' the writer work on different nodes.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "IDArticolo", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "False"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "IDArticolo" Then
                    ' The same conversion rules as in _InsRapidoBarcodeInDoc apply, so hand-edited
                    ' text such as "yes" raises InvalidCastException instead of returning a value.
                    _MostraIDArticoloInEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writes IDArticolo only where the node already exists. Calling _MostraIDArticoloInEA first
    ''' ensures every section has it.
    ''' </summary>
    Public Sub _Agg_MostraIDArticoloInEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "IDArticolo" Then
                    ' The implicit Boolean-to-String conversion stores "True" or "False".
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads the CodiceArtSostituito node. A missing node is created with default "False", so a
    ''' fresh file reports False until the setter changes it.
    ''' </summary>
    Public Function _MostraCodiceArtSostituitoInEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "CodiceArtSostituito") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' The element name must match the string in the read loop below and in
                ' _Agg_MostraCodiceArtSostituitoInEA exactly.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "CodiceArtSostituito", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "False"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "CodiceArtSostituito" Then
                    ' If the node appears more than once, the last occurrence wins, because the
                    ' loop keeps going after a match.
                    _MostraCodiceArtSostituitoInEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Changes only existing CodiceArtSostituito nodes, then saves the whole document once per root
    ''' child.
    ''' </summary>
    Public Sub _Agg_MostraCodiceArtSostituitoInEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "CodiceArtSostituito" Then
                    ' Any other children of the section keep their text. Only the node with this
                    ' exact name is overwritten.
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub


    ''' <summary>
    ''' Reads the categoria node, which defaults to "True" when created. The lower-case spelling
    ''' "categoria" must be kept in all three places, because the name comparisons here match the
    ''' spelling exactly.
    ''' </summary>
    Public Function _MostracategoriaInEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "categoria") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' The created element takes the lower-case name "categoria", which is the spelling
                ' the read loop and _Agg_MostracategoriaInEA look for.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "categoria", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "True"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "categoria" Then
                    _MostracategoriaInEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writer for categoria. It has no effect in a section where the node has not yet been added by
    ''' _MostracategoriaInEA.
    ''' </summary>
    Public Sub _Agg_MostracategoriaInEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "categoria" Then
                    ' Stores "True" or "False" as text.
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads the PrezzoFornitore node with default "True". On a fresh file the first call appends
    ''' the node, saves, and returns True.
    ''' </summary>
    Public Function _MostraPrezzoFornitoreInEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "PrezzoFornitore") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' Created under the current section, so with several sections each one gets its
                ' own PrezzoFornitore element.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "PrezzoFornitore", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "True"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "PrezzoFornitore" Then
                    _MostraPrezzoFornitoreInEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writer for PrezzoFornitore. It updates every matching node in every section, so duplicated
    ''' nodes are all set to the same value.
    ''' </summary>
    Public Sub _Agg_MostraPrezzoFornitoreInEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "PrezzoFornitore" Then
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads Sc1Art, which defaults to "True", unlike Sc2Art and Sc3Art, which default to "False".
    ''' On a file with none of the three, calling all three readers gives True, False, False.
    ''' </summary>
    Public Function _MostraScontoArt1InEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "Sc1Art") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "Sc1Art", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "True"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Sc1Art" Then
                    ' The last matching Sc1Art in document order decides the result.
                    _MostraScontoArt1InEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writer for Sc1Art. It only touches the existing node and saves once per section.
    ''' </summary>
    Public Sub _Agg_MostraScontoArt1InEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Sc1Art" Then
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads Sc2Art, created with default "False" when missing.
    ''' </summary>
    Public Function _MostraScontoArt2InEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "Sc2Art") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' The default text "False" is written into the file as well as returned, so later
                ' calls read it from the file instead of creating it again.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "Sc2Art", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "False"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Sc2Art" Then
                    _MostraScontoArt2InEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writer for Sc2Art. It does not create the node, so _MostraScontoArt2InEA needs to have run
    ''' first.
    ''' </summary>
    Public Sub _Agg_MostraScontoArt2InEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Sc2Art" Then
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads Sc3Art with default "False". A section that already holds the node is not saved by
    ''' this method.
    ''' </summary>
    Public Function _MostraScontoArt3InEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "Sc3Art") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "Sc3Art", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "False"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Sc3Art" Then
                    _MostraScontoArt3InEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writer for Sc3Art, with the same rules as the other setters: it updates only existing nodes
    ''' and saves per section.
    ''' </summary>
    Public Sub _Agg_MostraScontoArt3InEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Sc3Art" Then
                    ' Boolean to text, "True" or "False".
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads the Barcode node, default "True". It is a separate element from InsRapidoBarcodeInDoc,
    ''' and each is read and written only through its own pair of methods.
    ''' </summary>
    Public Function _MostraBarcodeInEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "Barcode") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' The name "Barcode" must stay identical here, in the read loop and in
                ' _Agg_MostraBarcodeInEA.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "Barcode", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "True"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Barcode" Then
                    _MostraBarcodeInEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writer for Barcode. It leaves InsRapidoBarcodeInDoc untouched, because it matches only the
    ''' name "Barcode".
    ''' </summary>
    Public Sub _Agg_MostraBarcodeInEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "Barcode" Then
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads CostoMedio with default "True". The value comes from the last matching node across all
    ''' sections.
    ''' </summary>
    Public Function _MostraCostoMedioInEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "CostoMedio") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "CostoMedio", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "True"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "CostoMedio" Then
                    _MostraCostoMedioInEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

    ''' <summary>
    ''' Writer for CostoMedio. If no section has the node, nothing changes, but the document is
    ''' still saved once per section.
    ''' </summary>
    Public Sub _Agg_MostraCostoMedioInEA(bitIMposta As Boolean)

        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'Controllo quale nodo è presente e cerco il nodo sotto di esso
            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "CostoMedio" Then
                    ' Stores the text form of the Boolean.
                    myNodo_server.InnerText = bitIMposta
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub


    ''' <summary>
    ''' Reads the QtàDisponibile node with default "True". The element name contains the accented
    ''' "à", and the comparisons below match it character by character, so the spelling must be the
    ''' same wherever it is used.
    ''' </summary>
    Public Function _MostraQtàDisponibileInEA() As Boolean
        VerificaEsistenzaFileConfig()
        'Carica il file di configurazione
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'RITORNA IL NODO Principale
        Dim myNodo As XmlNode = myXmlConfig.DocumentElement
        Dim myNodo_server As XmlNode

        For Each myNodo In myNodo.ChildNodes

            'verifico se il nodo esiste oppure devo crearlo
            If VerificaEsistenzaNodo(myNodo, "QtàDisponibile") = False Then
                Dim NomeFileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim NuovoElemento As XmlNode

                ' The accented letter is valid in an XML element name, so CreateNode accepts it as
                ' it is.
                NuovoElemento = myXmlConfig.CreateNode(XmlNodeType.Element, "QtàDisponibile", "")
                'imposto l'InnerText di default dell'elemento creato
                NuovoElemento.InnerText = "True"
                myNodo.AppendChild(NuovoElemento)

                SalvaConfigGeneraleSicuro(myXmlConfig, NomeFileConfig)
            End If

            For Each myNodo_server In myNodo.ChildNodes
                If myNodo_server.Name = "QtàDisponibile" Then
                    ' Empty or non-Boolean, non-numeric text in this node raises
                    ' InvalidCastException during the conversion.
                    _MostraQtàDisponibileInEA = myNodo_server.InnerText
                End If
            Next
        Next

    End Function

End Module
