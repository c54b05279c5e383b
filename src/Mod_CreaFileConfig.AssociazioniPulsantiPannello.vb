Partial Module Mod_CreaFileConfig


    ''' <summary>
    ''' Returns the trimmed PathLogoPiePagina text. VerificaEsistenzaFileConfig runs first, the
    ''' document is then loaded and every child section of the root element is scanned. If the root
    ''' has no child sections, the result stays Nothing, the default for String.
    ''' </summary>
    Public Function _pathFileLogoPiePagina() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        ' The loop below reuses xnav as its loop variable. The collection xnav.ChildNodes is taken
        ' from the root once, before the first pass, so the loop walks the root's direct children
        ' and not deeper levels.
        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            ' Every child section without the entry gets its own empty PathLogoPiePagina, and the
            ' file is saved once for each entry added. On the next call the check finds the entry
            ' and nothing is written.
            If Not VerificaEsistenzaNodo(xnav, "PathLogoPiePagina") Then
                ' The save path is built only inside this branch, so a read that finds the entry
                ' already present never touches the file.
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "PathLogoPiePagina", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            ' The result is overwritten at every match. With duplicate entries, or several
            ' sections, the last match in document order wins. For example, sections A="x" then
            ' B="y" return "y".
            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "PathLogoPiePagina" Then
                    _pathFileLogoPiePagina = Trim(X.InnerText)
                End If
            Next
        Next
    End Function


    ''' <summary>
    ''' Same read-or-create pattern as _pathFileLogoPiePagina, for the PathFileFattPA entry. The
    ''' missing entry defaults to empty text and the value is returned trimmed.
    ''' </summary>
    Public Function _pathFileFattPA() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "PathFileFattPA") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "PathFileFattPA", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "PathFileFattPA" Then
                    _pathFileFattPA = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' The element read and created here is PathFileNotaArticoli, even though the function name
    ''' differs. Renaming either the function or the element does not affect the other.
    ''' </summary>
    Public Function _PathFileRegNoteArtDaOrdinare() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "PathFileNotaArticoli") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "PathFileNotaArticoli", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "PathFileNotaArticoli" Then
                    _PathFileRegNoteArtDaOrdinare = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Same read-or-create pattern for Associa_ArtConMagazzino. Unlike the path readers, the text
    ''' is returned untrimmed, so callers comparing it must allow for surrounding whitespace.
    ''' </summary>
    Public Function _Associazione_Artmagazzino() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "Associa_ArtConMagazzino") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Associa_ArtConMagazzino", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "Associa_ArtConMagazzino" Then
                    ' Untrimmed: a value stored as " 1" comes back with its leading space.
                    _Associazione_Artmagazzino = X.InnerText
                End If
            Next
        Next
    End Function
    ''' <summary>
    ''' Read-or-create for Associa_ArtAssemblato, with an empty default and untrimmed text returned;
    ''' otherwise it behaves like _Associazione_Artmagazzino.
    ''' </summary>
    Public Function _Associazione_ArtAssemblato() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "Associa_ArtAssemblato") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Associa_ArtAssemblato", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "Associa_ArtAssemblato" Then
                    _Associazione_ArtAssemblato = X.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for Associa_ArtLottiEScadenza, with an empty default and untrimmed text
    ''' returned.
    ''' </summary>
    Public Function _Associazione_LottiEScadenza() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "Associa_ArtLottiEScadenza") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Associa_ArtLottiEScadenza", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "Associa_ArtLottiEScadenza" Then
                    _Associazione_LottiEScadenza = X.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for Associa_ArtConSeriale, with an empty default and untrimmed text returned.
    ''' </summary>
    Public Function _Associazione_ArtConSeriale() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "Associa_ArtConSeriale") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Associa_ArtConSeriale", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "Associa_ArtConSeriale" Then
                    _Associazione_ArtConSeriale = X.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for Associa_ArtTaglieEColori, with an empty default and untrimmed text
    ''' returned.
    ''' </summary>
    Public Function _Associazione_ArtTaglieEColori() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "Associa_ArtTaglieEColori") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "Associa_ArtTaglieEColori", "")
                newitem.InnerText = ""
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "Associa_ArtTaglieEColori" Then
                    _Associazione_ArtTaglieEColori = X.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Boolean read-or-create for DataProdLottoUgualeADataDoc. The value is set explicitly to False
    ''' before scanning, so a root with no child sections yields False.
    ''' _Agg_DataProdLottoUgualeADataDoc is the matching writer.
    ''' </summary>
    Public Function _DataProdLottoUgualeADataDoc() As Boolean
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        _DataProdLottoUgualeADataDoc = False
        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "DataProdLottoUgualeADataDoc") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "DataProdLottoUgualeADataDoc", "")
                ' The default is written as "False" rather than empty so that the CBool below can
                ' parse a freshly created entry. An empty string would throw InvalidCastException.
                newitem.InnerText = "False"
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "DataProdLottoUgualeADataDoc" Then
                    ' CBool accepts "True"/"False" in any case and numeric text, so "0" gives
                    ' False and "2" gives True. Any other text throws InvalidCastException. The
                    ' text is not trimmed here, unlike in _ReadAutoSizeRows.
                    _DataProdLottoUgualeADataDoc = CBool(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for BackColorPulsantePannello. The value is returned as trimmed text, and
    ''' converting it to a number is left to the caller.
    ''' </summary>
    Public Function _ColorSfondoPulsantePannello() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "BackColorPulsantePannello") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "BackColorPulsantePannello", "")
                ' The default is stored as the text "-1". Callers receive it as a string, not as a
                ' number.
                newitem.InnerText = "-1"
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "BackColorPulsantePannello" Then
                    _ColorSfondoPulsantePannello = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for SfondoPulsantePannello. A missing entry is created with the text
    ''' "Nessuna", which is then returned trimmed like any stored value.
    ''' </summary>
    Public Function _ImmagineSfondoPulsante() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "SfondoPulsantePannello") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "SfondoPulsantePannello", "")
                newitem.InnerText = "Nessuna"
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "SfondoPulsantePannello" Then
                    _ImmagineSfondoPulsante = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for DimFontPulsantePannello. The default is the text "9", returned as a
    ''' trimmed string for the caller to convert.
    ''' </summary>
    Public Function _DimFontPulsantePannello() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "DimFontPulsantePannello") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "DimFontPulsantePannello", "")
                newitem.InnerText = "9"
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "DimFontPulsantePannello" Then
                    _DimFontPulsantePannello = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for NomeFontPulsantePannello. A missing entry is created holding "Microsoft
    ''' Sans Serif" and returned trimmed.
    ''' </summary>
    Public Function _NomeFontPulsantePannello() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "NomeFontPulsantePannello") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "NomeFontPulsantePannello", "")
                newitem.InnerText = "Microsoft Sans Serif"
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "NomeFontPulsantePannello" Then
                    _NomeFontPulsantePannello = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Read-or-create for ForeColorPulsantePannello. The default numeric text is stored and
    ''' returned as a trimmed string without being parsed here.
    ''' </summary>
    Public Function _ForeColorPulsantePannello() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "ForeColorPulsantePannello") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "ForeColorPulsantePannello", "")
                newitem.InnerText = "-16777056"
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "ForeColorPulsantePannello" Then
                    _ForeColorPulsantePannello = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Boolean read-or-create for AutoSizeRows. It starts from False and trims before CBool, so "
    ''' True " parses, but empty or non-boolean text still throws InvalidCastException.
    ''' _Agg_AutoSizeRows is the matching writer.
    ''' </summary>
    Public Function _ReadAutoSizeRows() As Boolean
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        _ReadAutoSizeRows = False
        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            If Not VerificaEsistenzaNodo(xnav, "AutoSizeRows") Then
                Dim PercorsoConfig_temp As String = pathCartellaConfig() & ConfigXmlFile
                Dim newitem As System.Xml.XmlNode = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "AutoSizeRows", "")
                newitem.InnerText = "False"
                xnav.AppendChild(newitem)
                SalvaConfigGeneraleSicuro(myXmlConfig, PercorsoConfig_temp)
            End If

            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "AutoSizeRows" Then
                    _ReadAutoSizeRows = CBool(Trim(X.InnerText))
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Writes the flag into every existing AutoSizeRows entry. It neither calls
    ''' VerificaEsistenzaFileConfig nor creates a missing entry, so a value set before
    ''' _ReadAutoSizeRows has ever added the node is silently lost.
    ''' </summary>
    Public Sub _Agg_AutoSizeRows(ByVal bitIMposta As Boolean)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "AutoSizeRows" Then
                    ' CStr on a Boolean yields "True" or "False", which _ReadAutoSizeRows parses
                    ' back with CBool.
                    X.InnerText = CStr(bitIMposta)
                End If
            Next
            ' The save sits inside the outer loop. The file is rewritten once per child section,
            ' even for sections that had no AutoSizeRows entry, and a root with no children means
            ' no save at all.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Same update pattern as _Agg_AutoSizeRows, for DataProdLottoUgualeADataDoc. Existing entries
    ''' are overwritten with "True" or "False", and missing ones are not created.
    ''' </summary>
    Public Sub _Agg_DataProdLottoUgualeADataDoc(ByVal bitIMposta As Boolean)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "DataProdLottoUgualeADataDoc" Then
                    X.InnerText = CStr(bitIMposta)
                End If
            Next
            ' The file is saved once per child section of the root, whether or not that section
            ' held the entry.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub


    ''' <summary>
    ''' Reads IDCassaVBanca without creating it. If no section holds the entry, the function returns
    ''' Nothing rather than an empty string. With several matches, the last one wins.
    ''' </summary>
    Public Function _IdentificativoCASSA() As String
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "IDCassaVBanca" Then
                    _IdentificativoCASSA = Trim(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Reads LoginPredefinito without creating it. An absent entry leaves the Boolean default
    ''' False, while empty or non-boolean text makes CBool throw InvalidCastException.
    ''' </summary>
    Public Function _bitAttivaLOginPredefinito() As Boolean
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "LoginPredefinito" Then
                    _bitAttivaLOginPredefinito = CBool(X.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Reads IDUtentePredefinito without creating it and converts it to Integer only after the
    ''' scan, so the last match in document order decides the result.
    ''' </summary>
    Public Function _IdUtentePredefinito() As Integer
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        ' Starts as Nothing and stays so when no entry is found.
        Dim IdUtentePredefinito As String
        Dim xnav As System.Xml.XmlNode = myXmlConfig.DocumentElement
        For Each xnav In xnav.ChildNodes
            For Each X As System.Xml.XmlNode In xnav.ChildNodes
                If X.Name = "IDUtentePredefinito" Then
                    IdUtentePredefinito = Trim(X.InnerText)
                End If
            Next
        Next

        ' CInt turns Nothing into 0, so a missing entry returns 0. For example, "7" gives 7, while
        ' non-numeric text such as "abc" throws InvalidCastException.
        Return CInt(IdUtentePredefinito)
    End Function

End Module
