Imports System.IO
Imports System.Xml

''' <summary>
''' Keeps the sales-order display settings in an XML file in the configuration folder, with root
''' Parametri holding a configDocOrdiniV element whose children each store "True" or "False". Every
''' public method first reloads the shared XmlDocument from disk, so no state survives between calls
''' except the file itself. The readers first ensure the file exists, creating it with defaults
''' through creaFileconfigOrdiniV and creaNodo. Most of them also append a missing setting with a
''' default and save before reading it. The _Agg_ writers load, overwrite the matching element's
''' text and save, and expect the file to exist already.
''' </summary>
Module Mod_CreaFileCfgORDVEN
    ''' <summary>
    ''' Shared by all methods but reloaded at the start of each one, so changes held only in memory
    ''' never carry over between calls.
    ''' </summary>
    Dim myXmlConfigORDV As New XmlDocument
    ''' <summary>
    ''' Begins with a backslash because it is joined directly onto pathCartellaConfig().
    ''' </summary>
    Dim ConfigXmlFileORDV As String = "\configORDINI.xml"

    ''' <summary>
    ''' Creates the folder check first, then writes the default file only when none exists, so an
    ''' existing file and its values are never overwritten.
    ''' </summary>
    Sub VerificaEsistenzaFileConfigORDV()

        VerificaEsistDirectoryConfigurazione()

        If File.Exists(pathCartellaConfig() & ConfigXmlFileORDV) = False Then
            creaFileconfigOrdiniV()
        End If

    End Sub

    ''' <summary>
    ''' Writes the initial file with the ten column and price defaults. The header and VAT-total
    ''' settings are absent here and get added later by their readers on first use.
    ''' </summary>
    Sub creaFileconfigOrdiniV()

        Dim writer As New XmlTextWriter(pathCartellaConfig() + ConfigXmlFileORDV, System.Text.Encoding.UTF8)
        ' The True argument writes standalone="yes" in the XML declaration.
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        writer.WriteStartElement("Parametri")

        ' Defaults: article code, first discount and stock columns are shown; every other column
        ' and VAT-inclusive prices are hidden.
        Dim bitVisColCodArt As Boolean = True
        Dim bitVisColCategorie As Boolean = False
        Dim bitVisColListini As Boolean = False
        Dim bitVisColSc1 As Boolean = True
        Dim bitVisColSc2 As Boolean = False
        Dim bitVisColSc3 As Boolean = False
        Dim bitVisColPrzAcq As Boolean = False
        Dim bitVisColGIacenza As Boolean = True
        Dim bitVisPrezziIvati As Boolean = False
        Dim bitVisColTaglieColori As Boolean = False

        creaNodo(bitVisColCodArt, bitVisColCategorie, bitVisColListini, bitVisColSc1, bitVisColSc2, bitVisColSc3, bitVisColPrzAcq, bitVisColGIacenza, bitVisPrezziIvati, bitVisColTaglieColori, writer)

        ' This closes the configDocOrdiniV element that creaNodo opened and left open.
        ' WriteEndDocument then closes Parametri, which is still open.
        writer.WriteEndElement()
        'Scrive la fine del documento
        writer.WriteEndDocument()
        ' Closing the writer flushes it and releases the file before any reader calls Load on it.
        writer.Close()

    End Sub

    ''' <summary>
    ''' Opens configDocOrdiniV and writes one child per flag without closing the parent, so the
    ''' caller must end the element.
    ''' </summary>
    Private Sub creaNodo(bitVisColCodArt As Boolean, bitVisColCategorie As Boolean, bitVisColListini As Boolean,
                         bitVisColSc1 As Boolean, bitVisColSc2 As Boolean, bitVisColSc3 As Boolean,
                         bitVisColPrzAcq As Boolean, bitVisColGIacenza As Boolean, bitVisPrezziIvati As Boolean,
                         bitVisColTaglieColori As Boolean,
                         writer As XmlTextWriter)
        writer.WriteStartElement("configDocOrdiniV")


        'COLONNE ON/OFF
        writer.WriteStartElement("vis_CodArticolo")
        ' The Boolean is implicitly converted to the string "True" or "False", which the readers
        ' later convert back.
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
    ''' Returns the VisTotaliIvatiInStampaOrdineV flag. The loop runs over the children of the root,
    ''' which is configDocOrdiniV in a file this module creates. Any such child lacking the setting
    ''' gets it appended with "False" and the file is saved before the read.
    ''' </summary>
    Public Function _NascondiTotIvatiInOrdiniV() As Boolean
        Dim bitNascondiTotIvatiInOrdiniV As Boolean
        Dim mioNodo As XmlNode
        Dim Node As XmlNode
        Dim strNomeFileConfig As String

        VerificaEsistenzaFileConfigORDV()

        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        ' The loop variable reuses mioNodo, so after the first step it no longer refers to the
        ' root.
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            If VerificaEsistenzaNodo(mioNodo, "VisTotaliIvatiInStampaOrdineV") = False Then
                strNomeFileConfig = pathCartellaConfig() & ConfigXmlFileORDV
                Dim elem As XmlNode = myXmlConfigORDV.CreateNode(XmlNodeType.Element, "VisTotaliIvatiInStampaOrdineV", "")
                elem.InnerText = "False"     'e inseriamo il valore dell'elemento
                mioNodo.AppendChild(elem)
                myXmlConfigORDV.Save(strNomeFileConfig)
            End If

            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = "VisTotaliIvatiInStampaOrdineV" Then
                    ' The trimmed text is implicitly converted to Boolean, so "True" or "False"
                    ' work and any other text throws InvalidCastException. When several matches
                    ' exist, the last one wins.
                    bitNascondiTotIvatiInOrdiniV = Trim(Node.InnerText)
                End If
            Next
        Next

        ' Stays False if the root has no children.
        Return bitNascondiTotIvatiInOrdiniV

    End Function

    ''' <summary>
    ''' Same pattern as _NascondiTotIvatiInOrdiniV for bitVisIntestazioneAziendaInOrdineV: a missing
    ''' element is added as "False" and saved, then read.
    ''' </summary>
    Public Function _NascondiIntestazioneAziendaInOrdiniV() As Boolean
        Dim bitNascondiIntestazioneAziendaInOrdiniV As Boolean
        Dim mioNodo As XmlNode
        Dim Node As XmlNode
        Dim strNomeFileConfig As String

        VerificaEsistenzaFileConfigORDV()

        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            If VerificaEsistenzaNodo(mioNodo, "bitVisIntestazioneAziendaInOrdineV") = False Then
                strNomeFileConfig = pathCartellaConfig() & ConfigXmlFileORDV
                Dim elem As XmlNode = myXmlConfigORDV.CreateNode(XmlNodeType.Element, "bitVisIntestazioneAziendaInOrdineV", "")
                elem.InnerText = "False"     'e inseriamo il valore dell'elemento
                mioNodo.AppendChild(elem)
                myXmlConfigORDV.Save(strNomeFileConfig)
            End If

            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = "bitVisIntestazioneAziendaInOrdineV" Then
                    bitNascondiIntestazioneAziendaInOrdiniV = Trim(Node.InnerText)
                End If
            Next
        Next

        Return bitNascondiIntestazioneAziendaInOrdiniV

    End Function

    ''' <summary>
    ''' Unlike the other readers, it does not add visPrezziIvati when missing. It then simply
    ''' returns the Boolean default False.
    ''' </summary>
    Public Function _MostraPrzIvatiInOrdiniV() As Boolean
        Dim bitMostraPrzIvatiInOrdiniV As Boolean

        Dim mioNodo As XmlNode
        Dim Node As XmlNode

        VerificaEsistenzaFileConfigORDV()

        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = "visPrezziIvati" Then
                    ' The text is converted to Boolean without Trim, so surrounding whitespace
                    ' would make the conversion fail.
                    bitMostraPrzIvatiInOrdiniV = Node.InnerText
                End If
            Next
        Next

        Return bitMostraPrzIvatiInOrdiniV

    End Function

    ''' <summary>
    ''' Sets bitVisIntestazioneAziendaInOrdineV under each root child. If that element is absent
    ''' nothing changes, though the file is still rewritten.
    ''' </summary>
    Public Sub _Agg_bitVisIntestazioneAziendaInOrdiniV(bitValue As Boolean)
        Dim mioNodo As XmlNode
        Dim Node As XmlNode

        ' Loads without calling VerificaEsistenzaFileConfigORDV, so the file must already exist,
        ' for example after a reader has run.
        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = "bitVisIntestazioneAziendaInOrdineV" Then
                    ' The Boolean becomes "True" or "False" through implicit conversion, matching
                    ' what the readers parse.
                    Node.InnerText = bitValue
                End If
            Next
            ' Saves once per root child, inside the outer loop, so the file is written after each
            ' child is processed.
            myXmlConfigORDV.Save(pathCartellaConfig() + ConfigXmlFileORDV)
        Next
    End Sub

    ''' <summary>
    ''' Same update pattern for VisTotaliIvatiInStampaOrdineV. The element is only present once
    ''' _NascondiTotIvatiInOrdiniV has added it.
    ''' </summary>
    Public Sub _Agg_MostraTotIvatiInStampaOrdiniV(bitValue As Boolean)
        Dim mioNodo As XmlNode
        Dim Node As XmlNode

        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = "VisTotaliIvatiInStampaOrdineV" Then
                    Node.InnerText = bitValue
                End If
            Next
            myXmlConfigORDV.Save(pathCartellaConfig() + ConfigXmlFileORDV)
        Next
    End Sub

    ''' <summary>
    ''' Same update pattern for visPrezziIvati, which the default file always contains.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_ORDV(bitVisPrezziIvati As Boolean)
        Dim mioNodo As XmlNode
        Dim Node As XmlNode

        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = "visPrezziIvati" Then
                    Node.InnerText = bitVisPrezziIvati
                End If
            Next
            myXmlConfigORDV.Save(pathCartellaConfig() + ConfigXmlFileORDV)
        Next
    End Sub

    ''' <summary>
    ''' Generic column reader by element name. Example: asking for a name absent from the file
    ''' appends it with "True" and returns True. For vis_PrzUnitScontato the appended default is
    ''' "False", so it returns False.
    ''' </summary>
    Public Function _MostraColInOrdineV(parametro As String) As Boolean
        Dim MostraColInOrdineV As Boolean
        Dim mioNodo As XmlNode
        Dim Node As XmlNode
        Dim strNomeFileConfig As String

        VerificaEsistenzaFileConfigORDV()

        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            If VerificaEsistenzaNodo(mioNodo, parametro) = False Then
                strNomeFileConfig = pathCartellaConfig() & ConfigXmlFileORDV
                Dim elem As XmlNode = myXmlConfigORDV.CreateNode(XmlNodeType.Element, parametro, "")
                ' vis_PrzUnitScontato is the only setting whose missing-element default is hidden.
                ' Every other missing name defaults to shown.
                If parametro = "vis_PrzUnitScontato" Then
                    elem.InnerText = "False"
                Else
                    elem.InnerText = "True"     'e inseriamo il valore dell'elemento
                End If

                mioNodo.AppendChild(elem)
                myXmlConfigORDV.Save(strNomeFileConfig)
            End If

            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = parametro Then
                    MostraColInOrdineV = Node.InnerText
                End If
            Next
        Next

        Return MostraColInOrdineV
    End Function

    ''' <summary>
    ''' Generic writer: sets every element named parametro under the root's children. An unknown
    ''' name matches nothing and adds nothing, so call _MostraColInOrdineV first to create it.
    ''' </summary>
    Public Sub _Agg_MostraColInOrdineV(parametro As String, bitMostra As Boolean)
        Dim mioNodo As XmlNode
        Dim Node As XmlNode

        myXmlConfigORDV.Load(pathCartellaConfig() & ConfigXmlFileORDV)

        mioNodo = myXmlConfigORDV.DocumentElement
        For Each mioNodo In mioNodo.ChildNodes
            'leggo gli attributi figli
            For Each Node In mioNodo.ChildNodes
                'leggo gli attributi figli
                If Node.Name = parametro Then
                    Node.InnerText = bitMostra
                End If
            Next
            myXmlConfigORDV.Save(pathCartellaConfig() + ConfigXmlFileORDV)
        Next
    End Sub

End Module
