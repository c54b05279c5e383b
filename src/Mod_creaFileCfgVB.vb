Imports System.Xml

''' <summary>
''' Keeps the counter-sales screen settings in one XML file, a Parametri root holding a ConfigVbanco
''' section of simple elements whose text is "True"/"False", a number or a code.
''' VerificaEsistenzaFileConfigVB creates the file with defaults through creaFileconfigVbanco and
''' creaNodo when it is absent, and most readers call it first. Every public method reloads the
''' shared XmlDocument from disk, so nothing stays cached between calls. Readers scan each section
''' for one element name, and several of them append a default element and save when it is missing.
''' Writers only change elements that already exist, so a setting that is not in the created file
''' must be read once before it can be updated.
''' </summary>
Module Mod_creaFileCfgVB

    ''' <summary>
    ''' Shared by every method; each one reloads it from disk before use, so its content reflects
    ''' only the last Load.
    ''' </summary>
    Dim myXmlConfigVB As New Xml.XmlDocument
    ''' <summary>
    ''' Starts with a backslash because it is appended directly to the folder returned by
    ''' pathCartellaConfig().
    ''' </summary>
    Dim ConfigXmlFileVB As String = "\configVbanco.xml"

    ''' <summary>
    ''' Ensures the configuration folder and then the file exist; the readers call it first so that
    ''' Load never meets a missing file.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigVB()
        VerificaEsistDirectoryConfigurazione()
        Dim pathAndFile As String = pathCartellaConfig() & ConfigXmlFileVB

        ' An existing file is left untouched even if it lacks elements; those are added later by
        ' the readers that supply defaults.
        If System.IO.File.Exists(pathCartellaConfig() & ConfigXmlFileVB) = False Then
            'Create the file.
            creaFileconfigVbanco()
        End If
    End Sub

    ''' <summary>
    ''' Writes a complete new file with default values; opening the writer on the path replaces any
    ''' file already there.
    ''' </summary>
    Public Sub creaFileconfigVbanco()

        Dim writer As New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileVB, System.Text.Encoding.UTF8)
        ' Passing True writes standalone="yes" in the XML declaration.
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        ' Write the Root Node
        writer.WriteStartElement("Parametri")

        ' Defaults stored in the new file; the elements IDListinoPredefVB,
        ' bitVisIntestazioneAziendaInVbanco, VisTotaliIvatiInStampaVB and the vis_ column names
        ' are not written here and appear only once a reader adds them.
        Dim strCodiVaRepSalumi As String = "E"
        Dim bitVBSkIntero As Boolean = True
        Dim bitVisColCodArt As Boolean = True
        Dim bitVisColCategorie As Boolean = False
        Dim bitVisColListini As Boolean = False
        Dim bitVisColSc1 As Boolean = True
        Dim bitVisColSc2 = False
        Dim bitVisColSc3 = False
        Dim bitVisColPrzAcq = False
        Dim bitVisColGIacenza = False
        Dim bitVisColImporto = False
        Dim bitVisColMagazzino = False
        Dim bitVisColMovimentaMagazzino = False
        Dim bitVisPrezziIvati As Boolean = False
        Dim bitvisFormRicercaTS As Boolean = False
        Dim bitVisColTaglieColori As Boolean = False
        Dim intIDModPagPrefed As Integer = 0

        ' creaNodo writes the values in this fixed order as children of a ConfigVbanco element it
        ' opens inside Parametri.
        creaNodo(bitVBSkIntero, strCodiVaRepSalumi,
                 bitVisColCodArt, bitVisColCategorie, bitVisColListini,
                 bitVisColSc1, bitVisColSc2, bitVisColSc3,
                 bitVisColPrzAcq, bitVisColGIacenza, bitVisColImporto, bitVisColMagazzino,
                 bitVisColMovimentaMagazzino,
                 bitVisPrezziIvati, bitvisFormRicercaTS, bitVisColTaglieColori,
                 intIDModPagPrefed, writer)

        ' Closes the ConfigVbanco element that creaNodo leaves open.
        writer.WriteEndElement()
        ' Write the XML to file and close the writer
        writer.WriteEndDocument()
        ' WriteEndDocument closes the still-open Parametri root, and Close flushes the text to
        ' disk and releases the file.
        writer.Close()

    End Sub
    ''' <summary>
    ''' Opens ConfigVbanco and writes one element per setting, but does not close ConfigVbanco; the
    ''' caller must end that element before ending the document.
    ''' </summary>
    Private Sub creaNodo(ByVal bitVBSkIntero As Boolean, strCodiVaRepSalumi As String,
                         ByVal bitVisColCodArt As Boolean, bitVisColCategorie As Boolean,
                         ByVal bitVisColListini As Boolean, bitVisColSc1 As Boolean, bitVisColSc2 As Boolean, bitVisColSc3 As Boolean,
                         ByVal bitVisColPrzAcq As Boolean, ByVal bitVisColGIacenza As Boolean, bitVisColImporto As Boolean,
                         ByVal bitVisColMagazzino As Boolean, bitVisColMovimentaMagazzino As Boolean,
                         ByVal bitVisPrezziIvati As Boolean, bitvisFormRicercaTS As Boolean, bitVisColTaglieColori As Boolean,
                         ByVal intIDModPagPrefedVB As Integer, writer As XmlTextWriter)

        ' Write the Root Node
        writer.WriteStartElement("ConfigVbanco")

        '"VBancoSkIntero"
        writer.WriteStartElement("VBancoSkIntero")
        ' The Boolean is implicitly converted to "True" or "False", the same text that CBool
        ' accepts when the value is read back.
        writer.WriteString(bitVBSkIntero)
        writer.WriteEndElement()

        '"CodIva_RepSalumeriaJALRIRIO"
        writer.WriteStartElement("CodIva_RepSalumeriaJALRIRIO")
        ' Stored as given, without trimming; the reader trims it.
        writer.WriteString(strCodiVaRepSalumi)
        writer.WriteEndElement()

        '"visColCodArt"
        writer.WriteStartElement("visColCodArt")
        writer.WriteString(bitVisColCodArt)
        writer.WriteEndElement()
        '"visColCategoria"
        writer.WriteStartElement("visColCategoria")
        writer.WriteString(bitVisColCategorie)
        writer.WriteEndElement()
        '"visColListini"
        writer.WriteStartElement("visColListini")
        writer.WriteString(bitVisColListini)
        writer.WriteEndElement()

        '"visColSc1"
        writer.WriteStartElement("visColSc1")
        writer.WriteString(bitVisColSc1)
        writer.WriteEndElement()
        '"visColSc2"
        writer.WriteStartElement("visColSc2")
        writer.WriteString(bitVisColSc2)
        writer.WriteEndElement()
        '"visColSc3"
        writer.WriteStartElement("visColSc3")
        writer.WriteString(bitVisColSc3)
        writer.WriteEndElement()
        '"visColPrzAcq"
        writer.WriteStartElement("visColPrzAcq")
        writer.WriteString(bitVisColPrzAcq)
        writer.WriteEndElement()
        '"visColGiacenza"
        writer.WriteStartElement("visColGiacenza")
        writer.WriteString(bitVisColGIacenza)
        writer.WriteEndElement()
        '"visColImporto"
        writer.WriteStartElement("visColImporto")
        writer.WriteString(bitVisColImporto)
        writer.WriteEndElement()
        '"visColMagazzino"
        writer.WriteStartElement("visColMagazzino")
        writer.WriteString(bitVisColMagazzino)
        writer.WriteEndElement()

        '"visColMovimentaMagazzino"
        writer.WriteStartElement("visColMovimentaMagazzino")
        writer.WriteString(bitVisColMovimentaMagazzino)
        writer.WriteEndElement()

        '"visPrezziIvati"
        writer.WriteStartElement("visPrezziIvati")
        writer.WriteString(bitVisPrezziIvati)
        writer.WriteEndElement()

        '"visFormRicercaTS"
        writer.WriteStartElement("visFormRicercaTS")
        writer.WriteString(bitvisFormRicercaTS)
        writer.WriteEndElement()

        '"visColTaglieColori"
        writer.WriteStartElement("visColTaglieColori")
        writer.WriteString(bitVisColTaglieColori)
        writer.WriteEndElement()

        '"IDModPagamentoPredef"
        writer.WriteStartElement("IDModPagamentoPredef")
        ' The integer is converted implicitly, so the default 0 is stored as "0".
        writer.WriteString(intIDModPagPrefedVB)
        writer.WriteEndElement()

    End Sub

    ''' <summary>
    ''' Returns the stored visibility flag for a column element, first adding it with its default
    ''' from ValorePredefVisColonna if it is missing.
    ''' </summary>
    Public Function _MostraColInVBanco(nomeColonna As String) As Boolean

        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As Boolean

        'Verifica l'esistenza del nodo nel file config, nel caso non lo trovasse
        'attribuisce un valore di default
        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement
        ' The loop variable reuses rootnode; the collection is taken once from the document
        ' element, after which rootnode stands for each section in turn (normally only
        ' ConfigVbanco).
        For Each rootnode In rootnode.ChildNodes()

            ' When VerificaEsistenzaNodo reports the element absent from this section, it is
            ' created so that the read below always finds a value.
            If VerificaEsistenzaNodo(rootnode, nomeColonna) = False Then
                Dim pathandfile As String = pathCartellaConfig() & ConfigXmlFileVB
                Dim Node As XmlNode = myXmlConfigVB.CreateNode(XmlNodeType.Element, nomeColonna, "")
                ' The Boolean default becomes the text "True" or "False"; for example
                ' "vis_Sconto1" stores "True".
                Node.InnerText = ValorePredefVisColonna(nomeColonna)
                rootnode.AppendChild(Node)
                ' Saved at once, so later calls and the update method find the element; it is
                ' appended before the inner scan, so a new element's default is what gets
                ' returned.
                myXmlConfigVB.Save(pathandfile)
            End If
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = nomeColonna Then
                    ' CBool raises InvalidCastException if the text is not a boolean or a number;
                    ' with duplicate elements the last one read wins.
                    cont = CBool(childnode.InnerText)
                End If
            Next
        Next

        ' Stays False when the root has no child sections.
        Return cont
    End Function

    ''' <summary>
    ''' Default visibility for column elements added by _MostraColInVBanco.
    ''' </summary>
    Public Function ValorePredefVisColonna(nomeColonna As String) As Boolean
        Select Case nomeColonna

            Case "vis_CodArticolo"
                Return False
            Case "vis_categoria"
                Return False
            Case "vis_AliquotaIVA"
                Return False
            Case "vis_ModListino"
                Return False
            Case "vis_PrzListinoVendita"
                ' Only this column and vis_Sconto1 default to visible.
                Return True
            Case "vis_Sconto1"
                Return True
            Case "vis_Sconto2"
                Return False
            Case "vis_Sconto3"
                Return False
            Case "vis_TotaleImponibile"
                Return False
            Case "vis_TotaleImposta"
                Return False
            Case "vis_prezzoAcquisto"
                Return False
            Case "vis_Magazzino"
                Return False
            Case "vis_ScaricaMagazzino"
                Return False
            Case "vis_Giacenza"
                Return False
            Case "vis_Provv"
                Return False
            Case "vis_TagliaColore"
                Return False
            Case "vis_SerialeLotto"
                Return False
            Case "vis_DataScadLotto"
                Return False
            Case "vis_DataProdLotto"
                Return False
            Case "vis_NomeFornitoreRif"
                Return False
            Case "vis_PrzUnitScontato"
                Return False

            ' Any other name, including unknown ones, defaults to hidden.
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Sets a column flag in every section that already holds the element; it neither checks for
    ''' the file nor adds a missing element, so the element must have been read once before.
    ''' </summary>
    Public Sub _Agg_MostraColInVBanco(parametro As String, bitMostra As Boolean)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                ' Names are compared exactly, so case must match the stored element.
                If node.Name = parametro Then
                    node.InnerText = bitMostra
                End If
            Next
            ' Saves once per section, after that section's children have been updated.
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next
    End Sub

    ''' <summary>
    ''' Returns the default payment ID as trimmed text, adding "0" first when the element is
    ''' missing.
    ''' </summary>
    Public Function _PagamentoPredefVB() As String
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As String
        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement

        For Each rootnode In rootnode.ChildNodes()

            If VerificaEsistenzaNodo(rootnode, "IDModPagamentoPredef") = False Then
                Dim pathandfile As String = pathCartellaConfig() & ConfigXmlFileVB
                Dim Node As XmlNode = myXmlConfigVB.CreateNode(XmlNodeType.Element, "IDModPagamentoPredef", "")
                Node.InnerText = "0"
                rootnode.AppendChild(Node)
                myXmlConfigVB.Save(pathandfile)
            End If
            ' end Nodo di riconoizmento
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "IDModPagamentoPredef" Then
                    ' Trimmed text, e.g. " 3 " returns "3"; no conversion to a number takes place
                    ' here.
                    cont = Trim(childnode.InnerText)

                End If
            Next
        Next

        ' Returns Nothing when the root has no child sections.
        Return cont

    End Function

    ''' <summary>
    ''' Returns the visFormRicercaTS text, "True" or "False" in a created file; no default is added,
    ''' so the result is Nothing when the element is absent.
    ''' </summary>
    Public Function _MostraRicercaArticoliModTouch() As String
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As String

        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes()
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "visFormRicercaTS" Then
                    cont = Trim(childnode.InnerText)
                End If
            Next
        Next

        Return cont
    End Function

    ''' <summary>
    ''' Returns the trimmed VAT code stored under CodIva_RepSalumeriaJALRIRIO, "E" in a created file,
    ''' or Nothing if the element is absent.
    ''' </summary>
    Public Function _CodIvaIvaRepSalumeria_JALRIRIO() As String
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As String

        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes()
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "CodIva_RepSalumeriaJALRIRIO" Then
                    cont = Trim(childnode.InnerText)
                End If
            Next
        Next

        Return cont
    End Function
    ''' <summary>
    ''' Reads VBancoSkIntero as a Boolean; it is present in every created file, and the result is
    ''' False when it is absent.
    ''' </summary>
    Public Function _MostraVBancoFullScreen() As Boolean
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As Boolean

        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes()
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "VBancoSkIntero" Then
                    ' No Trim here, so surrounding spaces in the text would make CBool fail.
                    cont = CBool(childnode.InnerText)
                End If
            Next
        Next

        Return cont
    End Function

    ''' <summary>
    ''' Reads visPrezziIvati as a Boolean, False when the element is absent.
    ''' </summary>
    Public Function _MostralPrzIvatiInVB() As Boolean
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As Boolean

        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes()
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "visPrezziIvati" Then
                    cont = CBool(childnode.InnerText)
                End If
            Next
        Next

        Return cont
    End Function


    ''' <summary>
    ''' Writes the parameter, whatever its name, into visFormRicercaTS as "True" or "False".
    ''' </summary>
    Public Sub _AggiornaVisFormRicercaTS(bitVBSkIntero As Boolean)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "visFormRicercaTS" Then
                    node.InnerText = bitVBSkIntero
                End If
            Next
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next
    End Sub

    ''' <summary>
    ''' Writes the full-screen flag into VBancoSkIntero in each section that holds it.
    ''' </summary>
    Public Sub _AggiornaVBSkIntero(bitVBSkIntero As Boolean)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "VBancoSkIntero" Then
                    node.InnerText = bitVBSkIntero
                End If
            Next
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next
    End Sub
    ''' <summary>
    ''' Replaces the VAT code text as given; the reader trims it on the way back.
    ''' </summary>
    Public Sub _AggiornaCodIvaRepSalumeria(CodIva As String)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "CodIva_RepSalumeriaJALRIRIO" Then
                    node.InnerText = CodIva
                End If
            Next
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next
    End Sub

    ''' <summary>
    ''' Writes the VAT-inclusive price flag into visPrezziIvati.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_VBanco(bitVisPrezziIvati As Boolean)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "visPrezziIvati" Then
                    node.InnerText = bitVisPrezziIvati
                End If
            Next
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next
    End Sub
    Public Sub _Agg_ModPagPredefVB(strvalore As String)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "IDModPagamentoPredef" Then
                    ' Trimmed before storing, so the stored ID matches what _PagamentoPredefVB
                    ' returns.
                    node.InnerText = Trim(strvalore)
                End If
            Next
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next
    End Sub

    ''' <summary>
    ''' Returns the default price list ID as an integer, adding the element with "1" on first use
    ''' since the created file lacks it.
    ''' </summary>
    Public Function _ListinoPredefCasseVBanco() As Integer
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As Integer
        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement

        For Each rootnode In rootnode.ChildNodes()

            If VerificaEsistenzaNodo(rootnode, "IDListinoPredefVB") = False Then
                Dim pathandfile As String = pathCartellaConfig() & ConfigXmlFileVB
                Dim Node As XmlNode = myXmlConfigVB.CreateNode(XmlNodeType.Element, "IDListinoPredefVB", "")
                Node.InnerText = "1"
                rootnode.AppendChild(Node)
                myXmlConfigVB.Save(pathandfile)
            End If
            ' end Nodo di riconoizmento
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "IDListinoPredefVB" Then
                    ' CInt raises InvalidCastException on empty or non-numeric text.
                    cont = CInt(childnode.InnerText)

                End If
            Next
        Next

        Return cont

    End Function

    ''' <summary>
    ''' Updates IDListinoPredefVB only if it exists, which requires _ListinoPredefCasseVBanco to
    ''' have run at least once on this file.
    ''' </summary>
    Public Sub _AggListinoPredefCasseVBanco(intIDListino As Integer)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "IDListinoPredefVB" Then
                    ' The integer is stored as its decimal text, e.g. 3 becomes "3".
                    node.InnerText = intIDListino
                End If
            Next
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next

    End Sub

    ''' <summary>
    ''' Returns the stored bitVisIntestazioneAziendaInVbanco flag, adding it as "False" when
    ''' missing.
    ''' </summary>
    Public Function _NascondiIntestazioneAziendaInVB() As Boolean
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As Boolean
        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement

        For Each rootnode In rootnode.ChildNodes()

            If VerificaEsistenzaNodo(rootnode, "bitVisIntestazioneAziendaInVbanco") = False Then
                Dim pathandfile As String = pathCartellaConfig() & ConfigXmlFileVB
                Dim Node As XmlNode = myXmlConfigVB.CreateNode(XmlNodeType.Element, "bitVisIntestazioneAziendaInVbanco", "")
                Node.InnerText = "False"
                rootnode.AppendChild(Node)
                myXmlConfigVB.Save(pathandfile)
            End If
            ' end Nodo di riconoizmento
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "bitVisIntestazioneAziendaInVbanco" Then
                    ' Trimmed before CBool, so padded "True" still converts.
                    cont = CBool(Trim(childnode.InnerText))

                End If
            Next
        Next

        Return cont

    End Function

    ''' <summary>
    ''' Stores the flag in bitVisIntestazioneAziendaInVbanco; it has no effect until the reader
    ''' above has added the element.
    ''' </summary>
    Public Sub _Agg_bitVisIntestazioneAziendaInVB(bitVisIntestazioneAziendaInVB As Boolean)

        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "bitVisIntestazioneAziendaInVbanco" Then
                    node.InnerText = bitVisIntestazioneAziendaInVB
                End If
            Next
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next

    End Sub

    ''' <summary>
    ''' Returns the stored VisTotaliIvatiInStampaVB flag, adding it as "False" when missing.
    ''' </summary>
    Public Function _NascondiTotIvatiInStampaVB() As Boolean
        VerificaEsistenzaFileConfigVB()
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim cont As Boolean
        Dim rootnode As XmlNode = myXmlConfigVB.DocumentElement

        For Each rootnode In rootnode.ChildNodes()

            If VerificaEsistenzaNodo(rootnode, "VisTotaliIvatiInStampaVB") = False Then
                Dim pathandfile As String = pathCartellaConfig() & ConfigXmlFileVB
                Dim Node As XmlNode = myXmlConfigVB.CreateNode(XmlNodeType.Element, "VisTotaliIvatiInStampaVB", "")
                Node.InnerText = "False"
                rootnode.AppendChild(Node)
                myXmlConfigVB.Save(pathandfile)
            End If
            ' end Nodo di riconoizmento
            Dim childnode As XmlNode
            For Each childnode In rootnode.ChildNodes()
                If childnode.Name = "VisTotaliIvatiInStampaVB" Then
                    cont = CBool(Trim(childnode.InnerText))

                End If
            Next
        Next

        Return cont

    End Function

    ''' <summary>
    ''' Writes the VisTotaliIvatiInStampaVB flag; like the other writers it changes nothing if the
    ''' element has not been added yet.
    ''' </summary>
    Public Sub _Agg_MostraTotIvatiInStampaVB(bitValue As Boolean)
        myXmlConfigVB.Load(pathCartellaConfig() + ConfigXmlFileVB)
        Dim rootnode As XmlNode
        rootnode = myXmlConfigVB.DocumentElement
        For Each rootnode In rootnode.ChildNodes
            Dim node As XmlNode
            For Each node In rootnode.ChildNodes
                If node.Name = "VisTotaliIvatiInStampaVB" Then
                    node.InnerText = bitValue
                End If
            Next
            ' Saves after each section, so with one section the file is written once.
            myXmlConfigVB.Save(pathCartellaConfig() & ConfigXmlFileVB)
        Next
    End Sub

End Module
