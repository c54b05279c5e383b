Partial Module Mod_CreaFileConfig

#Region "Proprietà di sistema modificabili DA UTENTE"
    ''' <summary>
    ''' Writes bitMostra into every element named SaveDocNoConfirm_ plus IDTipoDoc found one level
    ''' below the root, e.g. IDTipoDoc 3 targets SaveDocNoConfirm_3. The element is never created
    ''' here, so when it is absent the value is not kept. The Boolean becomes the text True or False
    ''' by implicit conversion.
    ''' </summary>
    Public Sub _Agg_bitSalvaMOdificheDocNoConfirmAllaChiusura(ByVal IDTipoDoc As Integer, ByVal bitMostra As Boolean)
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        ' SalvaConfigGeneraleSicuro sits inside this outer loop, so the document is saved once per
        ' child of the root, after that child's elements are scanned. A root with three children
        ' is saved three times; a root with none is never saved. The other writers below follow
        ' the same pattern.
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "SaveDocNoConfirm_" & IDTipoDoc Then
                    nodo.InnerText = bitMostra
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub
    ''' <summary>
    ''' Reads the grid font size for the key FormPadreDG from the element DimFont_ plus that key.
    ''' Each child of the root lacking the element gets one with text 8, and the document is saved
    ''' before the read, so a first call for a new key returns 8. If several children hold the
    ''' element, the last one scanned wins. With no children under the root the result stays 0.
    ''' </summary>
    Public Function _DimFontInDGrid(ByVal FormPadreDG As String) As Single
        VerificaEsistenzaFileConfig()
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        Dim valore As Single
        For Each node In root.ChildNodes
            ' The check and creation run per child, so every section directly under the root ends
            ' up with its own copy of the element, all with the same default.
            If Not VerificaEsistenzaNodo(node, "DimFont_" & FormPadreDG) Then
                'il file config
                Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim myChildNode As System.Xml.XmlNode
                myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "DimFont_" & FormPadreDG, "")
                myChildNode.InnerText = "8"
                node.AppendChild(myChildNode)
                'aggiorno il file config
                SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
            End If

            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "DimFont_" & FormPadreDG Then
                    ' The implicit String to Single conversion follows the current culture. Text
                    ' written by _Agg_DimFontInDGrid under the same culture reads back unchanged,
                    ' while non-numeric text throws, and this method has no handler.
                    valore = nodo.InnerText
                End If
            Next
        Next
        Return valore
    End Function
    ''' <summary>
    ''' Same create-then-read pattern as _DimFontInDGrid, for the font name, with Microsoft Sans
    ''' Serif as default. The result is trimmed, and it stays Nothing if the root has no children.
    ''' </summary>
    Public Function _NomeFontInDGrid(ByVal FormPadreDG As String) As String
        VerificaEsistenzaFileConfig()
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        Dim valore As String
        For Each node In root.ChildNodes
            If Not VerificaEsistenzaNodo(node, "NomeFont_" & FormPadreDG) Then
                'il file config
                Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim myChildNode As System.Xml.XmlNode
                myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "NomeFont_" & FormPadreDG, "")
                myChildNode.InnerText = "Microsoft Sans Serif"
                node.AppendChild(myChildNode)
                'aggiorno il file config
                SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
            End If

            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "NomeFont_" & FormPadreDG Then
                    valore = Trim(nodo.InnerText)
                End If
            Next
        Next
        Return valore
    End Function
    ''' <summary>
    ''' Stores the trimmed font name into every existing NomeFont_ element for the key, so
    ''' surrounding spaces are dropped both here and on read. A key never read through
    ''' _NomeFontInDGrid has no element yet, so the value is not kept.
    ''' </summary>
    Public Sub _Agg_NomeFontInDGrid(ByVal FormPadreDG As String, ByVal strvalore As String)
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "NomeFont_" & FormPadreDG Then
                    nodo.InnerText = Trim(strvalore)
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub
    ''' <summary>
    ''' Updates every DimFont_ element for the key but creates none. _DimFontInDGrid must have run
    ''' once for the key for the size to persist.
    ''' </summary>
    Public Sub _Agg_DimFontInDGrid(ByVal FormPadreDG As String, ByVal valDimFont As Single)
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "DimFont_" & FormPadreDG Then
                    ' The Single becomes text in the current culture, e.g. 9.5 is written as 9,5
                    ' under an Italian culture. The reader's implicit conversion turns that back
                    ' into 9.5 under the same culture.
                    nodo.InnerText = valDimFont
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub
    ''' <summary>
    ''' Returns the trimmed text of the sourceDownload element, creating it empty in any child of
    ''' the root that lacks it. A fresh file therefore yields an empty string, while a root with no
    ''' children yields Nothing.
    ''' </summary>
    Public Function _sourceDownload() As String
        VerificaEsistenzaFileConfig()
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        Dim strValore As String
        For Each node In root.ChildNodes
            If Not VerificaEsistenzaNodo(node, "sourceDownload") Then
                'il file config
                Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim myChildNode As System.Xml.XmlNode
                myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "sourceDownload", "")
                myChildNode.InnerText = ""
                node.AppendChild(myChildNode)
                'aggiorno il file config
                SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
            End If

            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "sourceDownload" Then
                    strValore = Trim(nodo.InnerText)
                End If
            Next
        Next
        Return strValore
    End Function
    ''' <summary>
    ''' Reads a Boolean option stored under Abilita_ plus strTipo, an underscore and strNomeForm,
    ''' e.g. chkStringa with form FrmX gives Abilita_chkStringa_FrmX. A missing element is created
    ''' with a default chosen by strTipo alone and saved before the read.
    ''' </summary>
    Public Function _VisStatoCheckBox(ByVal strTipo As String, ByVal strNomeForm As String) As Boolean
        ' Any exception ends in False, including one from text that CBool cannot read. The caller
        ' therefore cannot tell a failure or a corrupt value from a stored False.
        Try
            VerificaEsistenzaFileConfig()

            Dim bitValore As Boolean
            'apre il file config se esiste
            CaricaConfigGeneraleSicuro(myXmlConfig)
            'prendo l'handle della root dei nodi
            Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
            Dim node As Xml.XmlNode

            ' The Try also covers creating and saving missing elements, so a failure there
            ' likewise returns False.
            For Each node In root.ChildNodes
                If Not VerificaEsistenzaNodo(node, "Abilita_" & strTipo & "_" & strNomeForm) Then
                    'il file config
                    Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                    Dim myChildNode As System.Xml.XmlNode
                    myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Abilita_" & strTipo & "_" & strNomeForm, "")
                    ' Defaults start as False except for these two types. The checks below then
                    ' set some types to True and assign False again to others. Example:
                    ' opzStampaPrezzo gets False here, then True at its own check, so True is
                    ' stored.
                    If strTipo = "chkModalitàTouch" Or strTipo = "opzUltimoPrezzoCliente" Then
                        myChildNode.InnerText = "True"
                    Else
                        myChildNode.InnerText = "False"
                    End If
                    If strTipo = "LampeggiaMnuImportaFIleXMLFatture" Then
                        myChildNode.InnerText = "True"
                    End If
                    If strTipo = "LampeggiaMnuGestPartite" Then
                        myChildNode.InnerText = "True"
                    End If

                    If strTipo = "opzStampaBarcode" Then
                        myChildNode.InnerText = "True"
                    End If
                    If strTipo = "opzStampaDescrizione" Then
                        myChildNode.InnerText = "True"
                    End If
                    If strTipo = "opzStampaPrezzo" Then
                        myChildNode.InnerText = "True"
                    End If
                    If strTipo = "opzStampaIntest" Then
                        myChildNode.InnerText = "True"
                    End If

                    ' This and the following False assignments match types that already took False
                    ' from the branch above, so their stored default stays False.
                    If strTipo = "chkStringa" Then
                        myChildNode.InnerText = "False"
                    End If
                    If strTipo = "chkNascondiPrezzoSuDisplay" Then
                        myChildNode.InnerText = "False"
                    End If
                    If strTipo = "chkLineeDescrInclusione" Then
                        myChildNode.InnerText = "False"
                    End If
                    If strTipo = "chkMostraImpostazProdottiCombinati" Then
                        myChildNode.InnerText = "False"
                    End If
                    ' Unlike its neighbours this type defaults to True.
                    If strTipo = "chkFiltraInTempoReale" Then
                        myChildNode.InnerText = "True"
                    End If
                    ' The comparison is on strTipo alone, so this type string itself carries a
                    ' form name. The element becomes
                    ' Abilita_SetCodArticoloUgualeBarcode_FormArticoli_ followed by strNomeForm.
                    If strTipo = "SetCodArticoloUgualeBarcode_FormArticoli" Then
                        myChildNode.InnerText = "False"
                    End If
                    If strTipo = "SetMostraSerialeScadenzaLottiFIleXml" Then
                        myChildNode.InnerText = "True"
                    End If
                    If strTipo = "SetMostraTagliaColoriFIleXml" Then
                        myChildNode.InnerText = "True"
                    End If
                    node.AppendChild(myChildNode)
                    'aggiorno il file config
                    SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
                End If

                For Each nodo As Xml.XmlNode In node.ChildNodes
                    If nodo.Name = "Abilita_" & strTipo & "_" & strNomeForm Then
                        ' CBool accepts True or False in any letter case and numeric text such as
                        ' 0 or 1. It throws on other text, which the handler turns into False.
                        bitValore = CBool(nodo.InnerText)
                    End If
                Next
            Next
            Return bitValore
        Catch ex As Exception
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Writes the Boolean as True or False text into every matching Abilita_ element. Elements that
    ''' are absent stay absent, so _VisStatoCheckBox must run first for a new key.
    ''' </summary>
    Public Sub _Agg_StatoCheckBox(ByVal strTipo As String, ByVal strNomeForm As String, ByVal bitValore As Boolean)

        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "Abilita_" & strTipo & "_" & strNomeForm Then
                    nodo.InnerText = bitValore
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Text counterpart of _VisStatoCheckBox using the same Abilita_ naming, so a text option and a
    ''' Boolean option with equal strTipo and form share one element. New elements get a default
    ''' chosen by strTipo, or empty text for any other type.
    ''' </summary>
    Public Function _VisStatoCampoTesto(ByVal strTipo As String, ByVal strNomeForm As String) As String
        Try
            VerificaEsistenzaFileConfig()
            Dim strStato As String = String.Empty
            'apre il file config se esiste
            CaricaConfigGeneraleSicuro(myXmlConfig)
            'prendo l'handle della root dei nodi
            Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
            Dim node As Xml.XmlNode

            For Each node In root.ChildNodes
                If Not VerificaEsistenzaNodo(node, "Abilita_" & strTipo & "_" & strNomeForm) Then
                    'il file config
                    Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                    Dim myChildNode As System.Xml.XmlNode
                    myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Abilita_" & strTipo & "_" & strNomeForm, "")
                    ' These checks compare strTipo to distinct strings, so at most one applies.
                    ' Numeric defaults such as 475 and 3000 are stored and returned as text,
                    ' leaving conversion to the caller.
                    If strTipo = "LayoutPrintMode" Then
                        myChildNode.InnerText = "WithImage"
                    End If
                    If strTipo = "PrezzoArticoloInDoc" Then
                        myChildNode.InnerText = "opzPrzListinoEScNominativo"
                    End If
                    If strTipo = "PrezzoArticoloInDocAcquisto" Then
                        myChildNode.InnerText = "opzPrezziEScontiAcqDaAnagrafica"
                    End If
                    If strTipo = "SplitContainerVB" Then
                        myChildNode.InnerText = "475"
                    End If
                    If strTipo = "timeoutHttp" Then
                        myChildNode.InnerText = "3000"
                    End If
                    node.AppendChild(myChildNode)
                    'aggiorno il file config
                    SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
                End If

                For Each nodo As Xml.XmlNode In node.ChildNodes
                    If nodo.Name = "Abilita_" & strTipo & "_" & strNomeForm Then
                        strStato = nodo.InnerText
                    End If
                Next
            Next
            ' An unknown type with a new element returns an empty string. That is the same value
            ' the handler returns on any exception, so callers cannot tell the two apart.
            Return strStato
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Replaces the text of every matching Abilita_ element with Valore as given, without trimming.
    ''' The element must already exist for the value to be kept.
    ''' </summary>
    Public Sub _Agg_StatoCampoTesto(ByVal strTipo As String, ByVal strNomeForm As String, ByVal Valore As String)

        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "Abilita_" & strTipo & "_" & strNomeForm Then
                    nodo.InnerText = Valore
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Reads an Integer from an element named exactly strNomeIndice, with no prefix, so the name
    ''' must be a valid XML element name or CreateNode throws. Missing elements start at 0. The text
    ''' converts to Integer implicitly, e.g. 3 becomes 3, and non-numeric text throws since nothing
    ''' catches it.
    ''' </summary>
    Public Function _IndicePredefinito(ByVal strNomeIndice As String) As Integer
        VerificaEsistenzaFileConfig()

        Dim valore As Integer
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode

        For Each node In root.ChildNodes
            If Not VerificaEsistenzaNodo(node, strNomeIndice) Then
                'il file config
                Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim myChildNode As System.Xml.XmlNode
                myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, strNomeIndice, "")
                ' Assigning the Integer 0 to InnerText stores the text 0.
                myChildNode.InnerText = 0
                node.AppendChild(myChildNode)
                'aggiorno il file config
                SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
            End If

            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = strNomeIndice Then
                    valore = nodo.InnerText
                End If
            Next
        Next
        Return valore
    End Function
    ''' <summary>
    ''' Writes intNuovoIndice as text into every element named strNomeIndice. Like the other writers
    ''' it creates nothing, so _IndicePredefinito must have run once for the name.
    ''' </summary>
    Public Function _AggIndicePredefinito(ByVal strNomeIndice As String, ByVal intNuovoIndice As Integer)
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = strNomeIndice Then
                    nodo.InnerText = intNuovoIndice
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Function

    ''' <summary>
    ''' Reads the default option of a dialog from OpzPredef_ plus NomeForm, created with
    ''' opzCheiniziaPerDescr when absent. The text is returned untrimmed, and Nothing when the root
    ''' has no children.
    ''' </summary>
    Public Function _OpzPredefDlg(ByVal NomeForm As String) As String
        VerificaEsistenzaFileConfig()
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        Dim strValore As String
        For Each node In root.ChildNodes
            If Not VerificaEsistenzaNodo(node, "OpzPredef_" & NomeForm) Then
                'il file config
                Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim myChildNode As System.Xml.XmlNode
                myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "OpzPredef_" & NomeForm, "")
                myChildNode.InnerText = "opzCheiniziaPerDescr"
                node.AppendChild(myChildNode)
                'aggiorno il file config
                SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
            End If

            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "OpzPredef_" & NomeForm Then
                    strValore = nodo.InnerText
                End If
            Next
        Next
        Return strValore
    End Function
    ''' <summary>
    ''' Takes the value first and the form name second, the reverse of the other writers. Matching
    ''' OpzPredef_ elements get Valore as given.
    ''' </summary>
    Public Sub _Agg_OpzPredefDlg(ByVal Valore As String, ByVal NomeForm As String)
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "OpzPredef_" & NomeForm Then
                    nodo.InnerText = Valore
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Single flag with no form key, stored in StatistichePan_ContiExtra with default False.
    ''' </summary>
    Public Function _AbilitaInStatistiche() As Boolean
        VerificaEsistenzaFileConfig()
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        Dim bitValore As Boolean
        For Each node In root.ChildNodes
            If Not VerificaEsistenzaNodo(node, "StatistichePan_ContiExtra") Then
                'il file config
                Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim myChildNode As System.Xml.XmlNode
                myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StatistichePan_ContiExtra", "")
                myChildNode.InnerText = "False"
                node.AppendChild(myChildNode)
                'aggiorno il file config
                SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
            End If

            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "StatistichePan_ContiExtra" Then
                    ' The implicit String to Boolean conversion throws on text that is neither
                    ' True, False nor numeric, and nothing catches it here.
                    bitValore = nodo.InnerText
                End If
            Next
        Next
        Return bitValore
    End Function
    ''' <summary>
    ''' Counterpart of _AbilitaInStatistiche; it writes the Boolean as True or False text into every
    ''' existing StatistichePan_ContiExtra element.
    ''' </summary>
    Public Sub _Agg_AbilitaInStatistiche(ByVal bitValore As Boolean)
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "StatistichePan_ContiExtra" Then
                    nodo.InnerText = bitValore
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub
    ''' <summary>
    ''' Reads the trimmed path stored in PathFileRiba, created empty when absent. It returns Nothing
    ''' only when the root has no children.
    ''' </summary>
    Public Function _PathFileRiba() As String
        ' These locals shadow the module fields. This method therefore works on a new XmlDocument
        ' and always saves to pathCartellaConfig() followed by \ConfigGenerale.xml, whatever the
        ' module's ConfigXmlFile holds.
        Dim myXmlConfig As New Xml.XmlDocument
        Dim ConfigXmlFile As String = "\ConfigGenerale.xml"
        VerificaEsistenzaFileConfig()
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        Dim strValore As String
        For Each node In root.ChildNodes
            If Not VerificaEsistenzaNodo(node, "PathFileRiba") Then
                'il file config
                Dim FileConfig As String = pathCartellaConfig() & ConfigXmlFile
                Dim myChildNode As System.Xml.XmlNode
                myChildNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "PathFileRiba", "")
                myChildNode.InnerText = ""
                node.AppendChild(myChildNode)
                'aggiorno il file config
                SalvaConfigGeneraleSicuro(myXmlConfig, FileConfig)
            End If

            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "PathFileRiba" Then
                    strValore = Trim(nodo.InnerText)
                End If
            Next
        Next
        Return strValore
    End Function
    ''' <summary>
    ''' Trims strPath and stores it in every existing PathFileRiba element. On a file lacking the
    ''' element, _PathFileRiba must run first for the path to be kept.
    ''' </summary>
    Public Sub _AggiornaPathFileRiba(ByVal strPath As String)
        ' Same local shadowing as in _PathFileRiba, so the write goes to the same file name the
        ' reader uses, independent of the module fields.
        Dim myXmlConfig As New Xml.XmlDocument
        Dim ConfigXmlFile As String = "\ConfigGenerale.xml"
        'apre il file config se esiste
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'prendo l'handle della root dei nodi
        Dim root As Xml.XmlNode = myXmlConfig.DocumentElement
        Dim node As Xml.XmlNode
        For Each node In root.ChildNodes
            For Each nodo As Xml.XmlNode In node.ChildNodes
                If nodo.Name = "PathFileRiba" Then
                    nodo.InnerText = Trim(strPath)
                End If
            Next
            'aggiorno il file config
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub


#End Region


End Module
