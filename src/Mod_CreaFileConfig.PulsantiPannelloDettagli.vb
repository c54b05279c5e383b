Imports System.Xml
Imports System.Xml.XPath
Imports System.Windows.Forms

Partial Module Mod_CreaFileConfig


    ''' <summary>
    ''' Walks each child of the root element and, inside it, every element named
    ''' PathLogoPiePagina, replacing its text with the trimmed path. Only an existing element is
    ''' changed; if none exists the value is not stored, because only the reading functions
    ''' create missing elements.
    ''' </summary>
    Public Sub _AggiornaPathLogoPiePagina(ByVal strPathFile As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        ' The loop reuses node as its variable; the collection is taken from the root before
        ' node is reassigned, so the walk covers the root's direct children.
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "PathLogoPiePagina" Then
                    child.InnerText = Trim(strPathFile)
                End If
            Next
            ' The save sits inside the outer loop, so the file is written once per root child,
            ' and not at all when the root has no children.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads the quick serial-number movement flag, creating it with the value True in each
    ''' root child that lacks it. The result comes from the last matching element found; with no
    ''' root children the function returns False, the Boolean default.
    ''' </summary>
    Public Function _CaricoScaricoRapidoArtSeriale() As Boolean
        ' Calls VerificaEsistenzaFileConfigStampe, whereas the other reading functions call
        ' VerificaEsistenzaFileConfig.
        VerificaEsistenzaFileConfigStampe()
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            ' The check is done per root child, so with two root children each gets its own
            ' element before the read.
            If VerificaEsistenzaNodo(node, "MovRapidoArtSerialeDaBarcode") = False Then
                Dim xmlfile As String = pathCartellaConfig() & ConfigXmlFile
                Dim nodoAuth As XmlElement = myXmlConfig.CreateNode(XmlNodeType.Element, "MovRapidoArtSerialeDaBarcode", "")
                ' Assigning a Boolean to InnerText stores the text "True".
                nodoAuth.InnerText = True
                node.AppendChild(nodoAuth)
                SalvaConfigGeneraleSicuro(myXmlConfig, xmlfile)
            End If
            ' This scan runs after any append, so an element created just above is found and
            ' read in the same pass.
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "MovRapidoArtSerialeDaBarcode" Then
                    ' The text is converted to Boolean; "True" or "False" convert, while any
                    ' other text raises an InvalidCastException.
                    _CaricoScaricoRapidoArtSeriale = child.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Overwrites the flag in every existing MovRapidoArtSerialeDaBarcode element; the Boolean
    ''' is written as "True" or "False", the same form the reading function converts back.
    ''' </summary>
    Public Sub _Agg_CaricoScaricoRapidoArtSeriale(ByVal bitvalore As Boolean)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "MovRapidoArtSerialeDaBarcode" Then
                    child.InnerText = bitvalore
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Stores the panel button back colour exactly as given, trimmed; the text is not checked,
    ''' so any string is written.
    ''' </summary>
    Public Sub _Agg_BackColorPulsantePannello(ByVal strvalore As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "BackColorPulsantePannello" Then
                    child.InnerText = Trim(strvalore)
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' The element updated is SfondoPulsantePannello, so callers reading the background image
    ''' must use that name.
    ''' </summary>
    Public Sub _Agg_ImmagineSfondoPulsantePannello(ByVal strvalore As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "SfondoPulsantePannello" Then
                    child.InnerText = Trim(strvalore)
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' The font size arrives as a string and is saved trimmed without any numeric check.
    ''' </summary>
    Public Sub _Agg_DimFontPulsantePannello(ByVal strvalore As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "DimFontPulsantePannello" Then
                    child.InnerText = Trim(strvalore)
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern for the font name: every existing NomeFontPulsantePannello element gets the
    ''' trimmed value.
    ''' </summary>
    Public Sub _Agg_NomeFontPulsantePannello(ByVal strvalore As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "NomeFontPulsantePannello" Then
                    child.InnerText = Trim(strvalore)
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern for the button fore colour, stored in ForeColorPulsantePannello.
    ''' </summary>
    Public Sub _Agg_ForeColorPulsantePannello(ByVal strvalore As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = "ForeColorPulsantePannello" Then
                    child.InnerText = Trim(strvalore)
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Returns the trimmed text of the element named by parametro, creating it with a default
    ''' first when a root child lacks it. Returns Nothing if the root has no children.
    ''' </summary>
    Public Function _BackColorDgDettagli(ByVal parametro As String) As String
        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            If VerificaEsistenzaNodo(node, parametro) = False Then
                Dim xmlfile As String = pathCartellaConfig() & ConfigXmlFile
                Dim nodoAuth As XmlElement = myXmlConfig.CreateNode(XmlNodeType.Element, parametro, "")
                ' Default choice: parametro "ColSfondoDGDettagli" gets "-1", any other name
                ' gets "-460545".
                If parametro = "ColSfondoDGDettagli" Then
                    nodoAuth.InnerText = "-1"
                Else
                    nodoAuth.InnerText = "-460545"
                End If
                node.AppendChild(nodoAuth)
                SalvaConfigGeneraleSicuro(myXmlConfig, xmlfile)
            End If
            For Each child As XmlNode In node.ChildNodes
                If child.Name = parametro Then
                    _BackColorDgDettagli = Trim(child.InnerText)
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' parametro must equal the element name used when reading; a name with no element is not
    ''' saved.
    ''' </summary>
    Public Sub _Agg_BackColorDgDettagli(ByVal parametro As String, ByVal strvalore As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = parametro Then
                    child.InnerText = Trim(strvalore)
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads a detail-grid column width keyed by column and document type. For example, nomeCol
    ''' "Descrizione" and type 3 use element "Descrizione_3", created with width 260 if missing.
    ''' </summary>
    Public Function _DimColIndgDettagli(ByVal nomeCol As String, ByVal intIDTipoDoc As Integer) As Integer
        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            ' The key format must stay identical to the one in _Agg_DimColIndgDettagli, or
            ' writes and reads would use different elements.
            If VerificaEsistenzaNodo(node, nomeCol & "_" & intIDTipoDoc) = False Then
                Dim xmlfile As String = pathCartellaConfig() & ConfigXmlFile
                Dim nodoAuth As XmlElement = myXmlConfig.CreateNode(XmlNodeType.Element, nomeCol & "_" & intIDTipoDoc, "")
                ' The Integer default is written as decimal text.
                nodoAuth.InnerText = DimPredefColonneDgDettagli(nomeCol)
                node.AppendChild(nodoAuth)
                SalvaConfigGeneraleSicuro(myXmlConfig, xmlfile)
            End If
            For Each child As XmlNode In node.ChildNodes
                If child.Name = nomeCol & "_" & intIDTipoDoc Then
                    ' The text is converted to Integer; non-numeric text raises an
                    ' InvalidCastException, and with no root children the result is 0.
                    _DimColIndgDettagli = child.InnerText
                End If
            Next
        Next
    End Function

    ''' <summary>
    ''' Default widths for detail-grid columns. There is no Case Else, so an unlisted name, or
    ''' one differing only in case, returns 0 and that 0 is saved as its default.
    ''' </summary>
    Public Function DimPredefColonneDgDettagli(ByVal nomeColonna As String) As Integer
        Select Case nomeColonna
            Case "CodArticolo"
                DimPredefColonneDgDettagli = 80
            Case "Descrizione"
                DimPredefColonneDgDettagli = 260
            Case "categoria"
                DimPredefColonneDgDettagli = 100
            Case "AliquotaIVA"
                DimPredefColonneDgDettagli = 120
            Case "ModListino"
                DimPredefColonneDgDettagli = 100
            Case "StoricoPrezzi"
                DimPredefColonneDgDettagli = 100
            Case "CentroDiCosto"
                DimPredefColonneDgDettagli = 100
            Case "colTipoConto"
                DimPredefColonneDgDettagli = 100
            Case "Magazzino"
                DimPredefColonneDgDettagli = 130
            Case "ScaricaMagazzino"
                DimPredefColonneDgDettagli = 110
            Case "NumColli"
                DimPredefColonneDgDettagli = 55
            ' The match needs the exact spelling, including the accented character: "Quantità"
            ' gives 50, "Quantita" gives 0.
            Case "Quantità"
                DimPredefColonneDgDettagli = 50
            Case "UnitàM"
                DimPredefColonneDgDettagli = 40
            Case "Sconto1"
                DimPredefColonneDgDettagli = 40
            Case "Sconto2"
                DimPredefColonneDgDettagli = 40
            Case "Sconto3"
                DimPredefColonneDgDettagli = 40
            Case "Sconto4"
                DimPredefColonneDgDettagli = 40
            Case "Sconto5"
                DimPredefColonneDgDettagli = 40
            Case "Provv"
                DimPredefColonneDgDettagli = 100
            Case "col_ProvvigioneFissa"
                DimPredefColonneDgDettagli = 100
            Case "Colore"
                DimPredefColonneDgDettagli = 80
            Case "Taglia"
                DimPredefColonneDgDettagli = 60
        End Select
    End Function

    ''' <summary>
    ''' Writes a column width under the key parametro_intIDTipoDOc. For example, ("Descrizione",
    ''' 3, 300) sets element "Descrizione_3" to "300"; it must already exist, which
    ''' _DimColIndgDettagli ensures.
    ''' </summary>
    Public Sub _Agg_DimColIndgDettagli(ByVal parametro As String, ByVal intIDTipoDOc As Integer, ByVal intWidth As Integer)
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            For Each child As XmlNode In node.ChildNodes
                If child.Name = parametro & "_" & intIDTipoDOc Then
                    child.InnerText = intWidth
                End If
            Next
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next
    End Sub

    ''' <summary>
    ''' Reads a column width for a master-data form, keyed as nomeCol_nomeForm. A missing
    ''' element is created with the default from DimPredefCol_Anagrafica for that column and
    ''' form, then read back as Integer.
    ''' </summary>
    Public Function _DimColInAnagrafica(ByVal nomeCol As String, ByVal nomeForm As String) As Integer
        VerificaEsistenzaFileConfig()
        CaricaConfigGeneraleSicuro(myXmlConfig)
        'traverse all child nodes
        Dim node As XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            ' Because nomeForm becomes part of an element name, the combined key must be a
            ' valid XML name for CreateNode to succeed.
            If VerificaEsistenzaNodo(node, nomeCol & "_" & nomeForm) = False Then
                Dim xmlfile As String = pathCartellaConfig() & ConfigXmlFile
                Dim nodoAuth As XmlElement = myXmlConfig.CreateNode(XmlNodeType.Element, nomeCol & "_" & nomeForm, "")
                nodoAuth.InnerText = DimPredefCol_Anagrafica(nomeCol, nomeForm)
                node.AppendChild(nodoAuth)
                SalvaConfigGeneraleSicuro(myXmlConfig, xmlfile)
            End If
            For Each child As XmlNode In node.ChildNodes
                If child.Name = nomeCol & "_" & nomeForm Then
                    _DimColInAnagrafica = child.InnerText
                End If
            Next
        Next
    End Function

End Module
