Imports System.Xml


Partial Module Mod_CreaFileConfig

    ''' <summary>
    ''' Assigning the Boolean to InnerText stores its string form, "True" or "False", the same text
    ''' the readers below convert back. A section lacking QtàDisponibile is left as it is, because
    ''' no element is created here.
    ''' </summary>
    Public Sub _Agg_MostraQtàDisponibileInEA(ByVal bitIMposta As Boolean)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        ' The enumerator comes from the root's ChildNodes before the loop starts, so reassigning
        ' nodo on the next line does not change which sections are visited.
        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "QtàDisponibile" Then
                    ' If one section holds several elements with this name, all of them are
                    ' overwritten.
                    ChildNodo.InnerText = bitIMposta
                End If
            Next

            ' The save sits inside the outer loop, so a root with three sections writes the file
            ' three times. A root with no sections is never saved.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Returns the QtàMinima flag through implicit string-to-Boolean conversion. "True" or "False"
    ''' in any letter case parse, and numeric text works too, where zero gives False. An empty
    ''' element or other text raises InvalidCastException. With no sections under the root, the
    ''' function returns False, its default value.
    ''' </summary>
    Public Function _MostraQtàMinimaInEA() As Boolean

        ' Only the readers make this check before loading; the writers load the document directly.
        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            ' Appending to a section while the outer loop walks the root is harmless, because the
            ' root's own child list does not change.
            If VerificaEsistenzaNodo(nodo, "QtàMinima") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                ' The node is created by myXmlConfig, the document it joins, and the file is saved
                ' at once, so the default persists even if the setting is never written.
                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "QtàMinima", "")
                addEl.InnerText = "True"
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "QtàMinima" Then
                    ' Runs for every matching element across all sections, so the last one wins.
                    ' For example, sections holding "True" then "False" yield False.
                    _MostraQtàMinimaInEA = ChildNodo.InnerText
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Only updates existing QtàMinima elements. Calling _MostraQtàMinimaInEA first ensures each
    ''' section has one to overwrite.
    ''' </summary>
    Public Sub _Agg_MostraQtàMinimaInEA(ByVal bitIMposta As Boolean)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "QtàMinima" Then
                    ChildNodo.InnerText = bitIMposta
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Same read-or-create sequence for UltimoFornitore: a missing element is added as "True" and
    ''' saved before the value is read and converted to Boolean.
    ''' </summary>
    Public Function _MostraUltimoFornitoreInEA() As Boolean

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "UltimoFornitore") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "UltimoFornitore", "")
                addEl.InnerText = "True"
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "UltimoFornitore" Then
                    _MostraUltimoFornitoreInEA = ChildNodo.InnerText
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Overwrites UltimoFornitore in every section that already has it and saves once per section.
    ''' If no section has the element, the file is saved unchanged.
    ''' </summary>
    Public Sub _Agg_MostraUltimoFornitoreInEA(ByVal bitIMposta As Boolean)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "UltimoFornitore" Then
                    ChildNodo.InnerText = bitIMposta
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' When the element is first added, lot and serial tracking is set to enabled ("True"). A file
    ''' without AbilitaGestLottiSeriali therefore reads as enabled on its first check.
    ''' </summary>
    Public Function _GestLottiSeriali() As Boolean

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "AbilitaGestLottiSeriali") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "AbilitaGestLottiSeriali", "")
                addEl.InnerText = "True"
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "AbilitaGestLottiSeriali" Then
                    _GestLottiSeriali = ChildNodo.InnerText
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Writes "True" or "False" into AbilitaGestLottiSeriali, which _GestLottiSeriali converts back
    ''' without error.
    ''' </summary>
    Public Sub _Agg_GestLottiSeriali(ByVal bitIMposta As Boolean)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "AbilitaGestLottiSeriali" Then
                    ChildNodo.InnerText = bitIMposta
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Returns the currency symbol with leading and trailing spaces removed. A newly added element
    ''' holds the euro sign. With no sections under the root, the result is Nothing rather than an
    ''' empty string.
    ''' </summary>
    Public Function _TipoValuta() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "TipoValuta") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "TipoValuta", "")
                addEl.InnerText = "€"
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "TipoValuta" Then
                    _TipoValuta = Trim(ChildNodo.InnerText)
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Trims before storing, so " $ " is saved as "$". Trim turns Nothing into empty text, so a
    ''' Nothing argument clears the symbol.
    ''' </summary>
    Public Sub _AggTipoValuta(ByVal strTipoValuta As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "TipoValuta" Then
                    ChildNodo.InnerText = Trim(strTipoValuta)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Returns the trimmed logo file name. A newly added element is empty, so callers get an empty
    ''' string until a name is stored.
    ''' </summary>
    Public Function _nomeFileLogo() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "nomeFileLogo") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "nomeFileLogo", "")
                ' An empty InnerText leaves the element with no text, which reads back as an empty
                ' string after Trim.
                addEl.InnerText = ""
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "nomeFileLogo" Then
                    _nomeFileLogo = Trim(ChildNodo.InnerText)
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Stores the trimmed logo name in every section that already has nomeFileLogo; sections
    ''' without it are not extended.
    ''' </summary>
    Public Sub _AggnomeFileLogo(ByVal nomeFileLogo As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "nomeFileLogo" Then
                    ChildNodo.InnerText = Trim(nomeFileLogo)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' A new tipologiaPathLogo element defaults to "NoCopia". The stored text is returned as is,
    ''' after Trim, and is not checked against any list of allowed values here.
    ''' </summary>
    Public Function _tipologiaPathLogo() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "tipologiaPathLogo") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "tipologiaPathLogo", "")
                addEl.InnerText = "NoCopia"
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "tipologiaPathLogo" Then
                    _tipologiaPathLogo = Trim(ChildNodo.InnerText)
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Any string is accepted and stored trimmed. Nothing here limits the value to the ones the
    ''' reader's default suggests.
    ''' </summary>
    Public Sub _AggtipologiaPathLogo(ByVal tipologiaPathLogo As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "tipologiaPathLogo" Then
                    ChildNodo.InnerText = Trim(tipologiaPathLogo)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Same read-or-create sequence as _tipologiaPathLogo, for tipologiaPathArticoli, also
    ''' defaulting to "NoCopia".
    ''' </summary>
    Public Function _tipologiaPathArticoli() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "tipologiaPathArticoli") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "tipologiaPathArticoli", "")
                addEl.InnerText = "NoCopia"
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "tipologiaPathArticoli" Then
                    _tipologiaPathArticoli = Trim(ChildNodo.InnerText)
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Overwrites tipologiaPathArticoli with the trimmed argument in every section that has it,
    ''' then saves after each section.
    ''' </summary>
    Public Sub _AggtipologiaPathArticoli(ByVal tipologiaPathArticoli As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "tipologiaPathArticoli" Then
                    ChildNodo.InnerText = Trim(tipologiaPathArticoli)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Reads tipologiaPathDocumenti, adding it as "NoCopia" and saving first if a section lacks it.
    ''' The last section's value is returned.
    ''' </summary>
    Public Function _tipologiaPathDocumenti() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "tipologiaPathDocumenti") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "tipologiaPathDocumenti", "")
                addEl.InnerText = "NoCopia"
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "tipologiaPathDocumenti" Then
                    _tipologiaPathDocumenti = Trim(ChildNodo.InnerText)
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Writer for tipologiaPathDocumenti. If _tipologiaPathDocumenti has never run on this file,
    ''' the element may be absent and the call then changes nothing.
    ''' </summary>
    Public Sub _AggtipologiaPathDocumenti(ByVal tipologiaPathDocumenti As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "tipologiaPathDocumenti" Then
                    ChildNodo.InnerText = Trim(tipologiaPathDocumenti)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Returns the attachments path for articles, trimmed. A newly added element is empty, so an
    ''' unset path reads back as an empty string.
    ''' </summary>
    Public Function _pathAllegatiArticoli() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "pathAllegatiArticoli") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "pathAllegatiArticoli", "")
                addEl.InnerText = ""
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "pathAllegatiArticoli" Then
                    _pathAllegatiArticoli = Trim(ChildNodo.InnerText)
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Stores the trimmed path as plain text. No check is made here that the folder exists or that
    ''' the path is well formed.
    ''' </summary>
    Public Sub _AggpathAllegatiArticoli(ByVal pathAllegatiArticoli As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "pathAllegatiArticoli" Then
                    ChildNodo.InnerText = Trim(pathAllegatiArticoli)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

    ''' <summary>
    ''' Same pattern for pathAllegatoDocumenti: a missing element is added empty, saved, and its
    ''' trimmed text from the last section is returned.
    ''' </summary>
    Public Function _pathAllegatoDocumenti() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            If VerificaEsistenzaNodo(nodo, "pathAllegatoDocumenti") = False Then

                Dim pathFile = pathCartellaConfig() & ConfigXmlFile

                Dim addEl = myXmlConfig.CreateNode(XmlNodeType.Element, "pathAllegatoDocumenti", "")
                addEl.InnerText = ""
                nodo.AppendChild(addEl)

                SalvaConfigGeneraleSicuro(myXmlConfig, pathFile)

            End If

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "pathAllegatoDocumenti" Then
                    _pathAllegatoDocumenti = Trim(ChildNodo.InnerText)
                End If
            Next

        Next

    End Function

    ''' <summary>
    ''' Writes the trimmed documents attachment path into every existing pathAllegatoDocumenti
    ''' element.
    ''' </summary>
    Public Sub _AggpathAllegatoDocumenti(ByVal pathAllegatoDocumenti As String)
        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim nodo As XmlNode = myXmlConfig.DocumentElement
        Dim ChildNodo As XmlNode

        For Each xn As XmlNode In nodo.ChildNodes

            nodo = xn

            For Each ChildNodo In nodo.ChildNodes
                If ChildNodo.Name = "pathAllegatoDocumenti" Then
                    ChildNodo.InnerText = Trim(pathAllegatoDocumenti)
                End If
            Next

            ' As in the other writers, one save per root section, so a root holding several
            ' sections rewrites the same file several times.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)

        Next

    End Sub

End Module
