Imports System.Xml

Partial Module Mod_CreaFileConfig


    ''' <summary>
    ''' Returns the trimmed text of PercorsoFileECR, the element _AggiornaPathECR writes. If no such
    ''' element exists, the result is Nothing. If several groups hold one, the last in document
    ''' order wins, because the loops never exit early.
    ''' </summary>
    Function _PathFileScambioECR() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim gruppo As Xml.XmlNode
        Dim settimo As Xml.XmlNode


        gruppo = myXmlConfig.DocumentElement
        ' The root's ChildNodes collection is taken once, before gruppo is reused as the loop
        ' variable, so reassigning gruppo does not change what is iterated.
        For Each gruppo In gruppo.ChildNodes

            For Each settimo In gruppo.ChildNodes

                ' Name includes any namespace prefix, so a prefixed element with the same local
                ' name would not match.
                If settimo.Name = "PercorsoFileECR" Then

                    _PathFileScambioECR = Trim(settimo.InnerText)

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Returns the trimmed text of CodiceSbloccoECR, the value _AggiornaCodSbloccoECR stores, or
    ''' Nothing when the element is absent.
    ''' </summary>
    Function _CodAttivazioneECR() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim gruppo As Xml.XmlNode
        Dim secondo As Xml.XmlNode


        gruppo = myXmlConfig.DocumentElement
        For Each gruppo In gruppo.ChildNodes

            For Each secondo In gruppo.ChildNodes

                If secondo.Name = "CodiceSbloccoECR" Then

                    _CodAttivazioneECR = Trim(secondo.InnerText)

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Returns the trimmed text of ModelloECR as written by _AggiornaMOdello_ECR, or Nothing when
    ''' no group contains it.
    ''' </summary>
    Function _LeggiModelloECR() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim gruppo As Xml.XmlNode
        Dim secondo As Xml.XmlNode


        gruppo = myXmlConfig.DocumentElement
        For Each gruppo In gruppo.ChildNodes

            For Each secondo In gruppo.ChildNodes

                If secondo.Name = "ModelloECR" Then

                    _LeggiModelloECR = Trim(secondo.InnerText)

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Returns the trimmed PercorsoFilePDF folder text stored by _AggiornaPath_PDF, or Nothing when
    ''' absent.
    ''' </summary>
    Function _PathFilePDF() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim gruppo As Xml.XmlNode
        Dim secondo As Xml.XmlNode


        gruppo = myXmlConfig.DocumentElement
        For Each gruppo In gruppo.ChildNodes

            For Each secondo In gruppo.ChildNodes

                If secondo.Name = "PercorsoFilePDF" Then

                    _PathFilePDF = Trim(secondo.InnerText)

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Returns False when AvvisaScadenze is absent, since the function result is never assigned in
    ''' that case.
    ''' </summary>
    Function _AvvisaScadenze() As Boolean

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim gruppo As Xml.XmlNode
        Dim secondo As Xml.XmlNode


        gruppo = myXmlConfig.DocumentElement
        For Each gruppo In gruppo.ChildNodes

            For Each secondo In gruppo.ChildNodes

                If secondo.Name = "AvvisaScadenze" Then

                    ' The text is converted to Boolean by implicit conversion without Trim, so the
                    ' "True" or "False" written by _AggiornaMostraScadenza reads back as the same
                    ' value.
                    _AvvisaScadenze = secondo.InnerText

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Returns 0 when NumGGPreavvisoScad is absent. Otherwise the element text is converted to
    ''' Integer, so the "15" stored by _AggiornaNumGGPreavvScad for 15 days yields 15.
    ''' </summary>
    Function _NumGGPreavvScad() As Integer

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim gruppo As Xml.XmlNode
        Dim secondo As Xml.XmlNode


        gruppo = myXmlConfig.DocumentElement
        For Each gruppo In gruppo.ChildNodes

            For Each secondo In gruppo.ChildNodes

                If secondo.Name = "NumGGPreavvisoScad" Then

                    _NumGGPreavvScad = secondo.InnerText

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Returns the trimmed PortaCOM text saved by _AggiornaPortaCOM_ECR, or Nothing when no group
    ''' has that element.
    ''' </summary>
    Function _PortaCOM_ECR() As String

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim gruppo As Xml.XmlNode
        Dim secondo As Xml.XmlNode


        gruppo = myXmlConfig.DocumentElement
        For Each gruppo In gruppo.ChildNodes

            For Each secondo In gruppo.ChildNodes

                If secondo.Name = "PortaCOM" Then

                    _PortaCOM_ECR = Trim(secondo.InnerText)

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Reads LeggiBarcodePersReparto with the same two-level walk; the result is preset to False,
    ''' so a missing element reads as disabled.
    ''' </summary>
    Function _VerAttivazLetturaBarcodePersonRep() As Boolean

        VerificaEsistenzaFileConfig()

        CaricaConfigGeneraleSicuro(myXmlConfig)

        Dim primoNodo As Xml.XmlNode
        Dim secondNodo As Xml.XmlNode


        _VerAttivazLetturaBarcodePersonRep = False


        primoNodo = myXmlConfig.DocumentElement
        For Each primoNodo In primoNodo.ChildNodes

            For Each secondNodo In primoNodo.ChildNodes

                If secondNodo.Name = "LeggiBarcodePersReparto" Then

                    ' Implicit text-to-Boolean conversion; with several matching elements the last
                    ' one decides the result.
                    _VerAttivazLetturaBarcodePersonRep = secondNodo.InnerText

                End If

            Next


        Next


    End Function

    ''' <summary>
    ''' Writers reload the document but, unlike the readers, do not call VerificaEsistenzaFileConfig
    ''' first.
    ''' </summary>
    Sub _AggiornaPathFileRegNoteArtDaOrdinare(ByVal strPath As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                ' Every PathFileNotaArticoli element two levels down is updated, not just the
                ' first; if none exists nothing is added and the document is saved unchanged.
                If child.Name = "PathFileNotaArticoli" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strPath)
                End If
            Next

            ' The save sits inside the outer loop, so it runs once per child node of the root,
            ' writing the whole document each time. A root with no child nodes leads to no save at
            ' all.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Trims the new ECR exchange path before storing it, so _PathFileScambioECR, which also trims,
    ''' returns exactly what was saved.
    ''' </summary>
    Public Sub _AggiornaPathECR(ByVal strPathEcr As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                ' Same element name that _PathFileScambioECR looks for; renaming one side breaks
                ' the round trip.
                If child.Name = "PercorsoFileECR" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strPathEcr)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the trimmed unlock code in CodiceSbloccoECR, read back by _CodAttivazioneECR.
    ''' </summary>
    Public Sub _AggiornaCodSbloccoECR(ByVal strCodSbloccoEcr As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "CodiceSbloccoECR" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strCodSbloccoEcr)
                End If
            Next

            ' Saving per root child means the same content is written repeatedly; the last write
            ' holds the final state.
            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the trimmed port name in PortaCOM, returned later by _PortaCOM_ECR.
    ''' </summary>
    Public Sub _AggiornaPortaCOM_ECR(ByVal strPortaCOM As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "PortaCOM" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strPortaCOM)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the trimmed model text in ModelloECR, read back by _LeggiModelloECR.
    ''' </summary>
    Public Sub _AggiornaMOdello_ECR(ByVal strMOdelloECR As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "ModelloECR" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strMOdelloECR)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the trimmed PDF folder path in PercorsoFilePDF, read back by _PathFilePDF.
    ''' </summary>
    Public Sub _AggiornaPath_PDF(ByVal strPathPDF As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "PercorsoFilePDF" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strPathPDF)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Writes the flag read by _AggiornaMostraScadenza's counterpart _AvvisaScadenze.
    ''' </summary>
    Public Sub _AggiornaMostraScadenza(ByVal bitMostraScadenza As Boolean)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "AvvisaScadenze" Then
                    'modifico il testo e salvo
                    child.InnerText = bitMostraScadenza
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Writes the warning-day count read by _NumGGPreavvScad.
    ''' </summary>
    Public Sub _AggiornaNumGGPreavvScad(ByVal intNumGG As Integer)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)

        If intNumGG = Nothing Then intNumGG = 0

        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "NumGGPreavvisoScad" Then
                    'modifico il testo e salvo
                    child.InnerText = intNumGG
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the trimmed till identifier in IDCassaVBanca; no reader for this element appears in
    ''' this module.
    ''' </summary>
    Public Sub _AggiornaIdentificativoCassa(ByVal strIDCassa As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "IDCassaVBanca" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strIDCassa)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the default user id in IDUtentePredefinito as decimal text, for example 7 becomes
    ''' "7".
    ''' </summary>
    Public Sub _AggiornaIDUtentePredef(ByVal intIDUtentePredef As Integer)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "IDUtentePredefinito" Then
                    'modifico il testo e salvo
                    child.InnerText = intIDUtentePredef
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores whether the default login is active in LoginPredefinito as the text "True" or
    ''' "False".
    ''' </summary>
    Public Sub _AggiornaAttivaUtentePredef(ByVal bitAttivaUtentePredefa As Boolean)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "LoginPredefinito" Then
                    'modifico il testo e salvo
                    child.InnerText = bitAttivaUtentePredefa
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the trimmed strvalore text in Associa_ArtConMagazzino exactly as passed; this module
    ''' does not read it back.
    ''' </summary>
    Public Sub _Aggiorna_Associazione_Artmagazzino(ByVal strvalore As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "Associa_ArtConMagazzino" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strvalore)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern for Associa_ArtAssemblato: trimmed text, existing elements only, whole-document
    ''' save per root child.
    ''' </summary>
    Public Sub _Aggiorna_Associazione_ArtAssemblato(ByVal strvalore As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "Associa_ArtAssemblato" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strvalore)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern for Associa_ArtLottiEScadenza; a missing element means the call saves the file
    ''' without changing it.
    ''' </summary>
    Public Sub _Aggiorna_Associazione_LottiEScadenza(ByVal strvalore As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "Associa_ArtLottiEScadenza" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strvalore)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern for Associa_ArtConSeriale; every matching second-level element receives the
    ''' trimmed value.
    ''' </summary>
    Public Sub _Aggiorna_Associazione_ArtConSeriale(ByVal strvalore As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "Associa_ArtConSeriale" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strvalore)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern for Associa_ArtTaglieEColori; the value is written as text with no check on its
    ''' content.
    ''' </summary>
    Public Sub _Aggiorna_Associazione_ArtTaglieEColori(ByVal strvalore As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)


        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "Associa_ArtTaglieEColori" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strvalore)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

    ''' <summary>
    ''' Stores the trimmed e-invoice folder path in PathFileFattPA; as with every writer, the
    ''' element must already exist two levels below the root.
    ''' </summary>
    Public Sub _AggiornaPathFilaFattPA(ByVal strPathFileFattPA As String)

        'leggo il file
        CaricaConfigGeneraleSicuro(myXmlConfig)

        'scorro il primo nodo per cercare il nodo interessato al comando
        Dim nodo As Xml.XmlNode
        Dim child As Xml.XmlNode
        nodo = myXmlConfig.DocumentElement
        For Each nodo In nodo.ChildNodes

            For Each child In nodo.ChildNodes

                If child.Name = "PathFileFattPA" Then
                    'modifico il testo e salvo
                    child.InnerText = Trim(strPathFileFattPA)
                End If
            Next

            SalvaConfigGeneraleSicuro(myXmlConfig, pathCartellaConfig() & ConfigXmlFile)
        Next

    End Sub

End Module
