Imports System.Xml
Imports System.IO
Module Mod_CreaFileCfgRicFisc

    Dim myXmlConfigRicFisc As XmlDocument = New XmlDocument() 'File di configurazione che contiene le colonne da visualizzare
    ''' <summary>
    ''' Begins with a backslash because it is appended directly to pathCartellaConfig(), giving the
    ''' folder path followed by \configRicFiscale.xml.
    ''' </summary>
    Dim ConfigXmlFileRicFisc As String = "\configRicFiscale.xml" 'nome del file di configurazione che contiene le colonne da visualizzare

    ''' <summary>
    ''' Writes the defaults only when the file is absent, so an existing file, with whatever column
    ''' choices it holds, is never overwritten.
    ''' </summary>
    Sub VerificaEsistenzaFileConfigRicFisc()

        ' Runs before the existence check because the file is built from the same
        ' pathCartellaConfig() folder.
        Call VerificaEsistDirectoryConfigurazione()
        If File.Exists(pathCartellaConfig() & ConfigXmlFileRicFisc) = False Then
            Call creaFileCfgRicFisc()
        End If
    End Sub
    'crea il file di configurazione con le impostazioni di default
    Sub creaFileCfgRicFisc()

        ' OK, we can now create our new instance.
        Dim writer As XmlTextWriter = New XmlTextWriter(pathCartellaConfig() & ConfigXmlFileRicFisc, System.Text.Encoding.UTF8)
        '   'Start the document.
        writer.WriteStartDocument(True)
        'Specify indenting options.
        writer.Formatting = Formatting.Indented
        ' With Indented formatting, each nested element starts on its own line, two spaces deeper
        ' than its parent.
        writer.Indentation = 2

        writer.WriteStartElement("Parametri")

        'mette le impostazioni di deault
        Dim bitVisColCodArt As Boolean = False
        ' By default only the category, first discount and stock columns are True; every other
        ' column starts hidden.
        Dim bitVisColCategorie As Boolean = True
        Dim bitVisColListini As Boolean = False
        Dim bitVisColSc1 As Boolean = True
        Dim bitVisColSc2 As Boolean = False
        Dim bitVisColSc3 As Boolean = False
        Dim bitVisColPrzAcq As Boolean = False
        Dim bitVisColGIacenza As Boolean = True
        Dim bitVisPrezziIvati As Boolean = False
        Dim bitVisColTaglieColori As Boolean = False

        ' All ten parameters are Booleans matched by position, so swapping two arguments still
        ' compiles but writes a value under the wrong element.
        Call creaNodo(bitVisColCodArt, bitVisColCategorie, bitVisColListini, bitVisColSc1, bitVisColSc2, bitVisColSc3, bitVisColPrzAcq, bitVisColGIacenza, bitVisPrezziIvati, bitVisColTaglieColori, writer)

        ' Closes configDocRF, which creaNodo leaves open; WriteEndDocument then closes the
        ' still-open Parametri root.
        writer.WriteEndElement()

        writer.WriteEndDocument()
        ' Close flushes the writer's output to the file and releases it.
        writer.Close()

    End Sub
    ''' <summary>
    ''' Writes a configDocRF element holding one child per column, each child's text being the
    ''' flag's value, and leaves configDocRF open for the caller to close.
    ''' </summary>
    Private Sub creaNodo(ByVal bitVisColCodArt As Boolean, ByVal bitVisColCategorie As Boolean, ByVal bitVisColListini As Boolean,
                         ByVal bitVisColSc1 As Boolean, ByVal bitVisColSc2 As Boolean, ByVal bitVisColSc3 As Boolean,
                         ByVal bitVisColPrzAcq As Boolean, ByVal bitVisColGIacenza As Boolean, ByVal bitVisPrezziIvati As Boolean,
                         ByVal bitVisColTaglieColori As Boolean, ByVal writer As XmlTextWriter)

        writer.WriteStartElement("configDocRF")

        writer.WriteStartElement("vis_CodArticolo")
        ' CType turns a Boolean into "True" or "False", so a default of False is stored as the
        ' text False.
        writer.WriteString(CType(bitVisColCodArt, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_categoria")
        writer.WriteString(CType(bitVisColCategorie, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_ModListino")
        writer.WriteString(CType(bitVisColListini, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_Sconto1")
        writer.WriteString(CType(bitVisColSc1, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_Sconto2")
        writer.WriteString(CType(bitVisColSc2, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_Sconto3")
        writer.WriteString(CType(bitVisColSc3, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_prezzoAcquisto")
        writer.WriteString(CType(bitVisColPrzAcq, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_Giacenza")
        writer.WriteString(CType(bitVisColGIacenza, String))
        writer.WriteEndElement()

        ' This element name has no underscore, unlike the others, so any lookup must use it
        ' exactly as written.
        writer.WriteStartElement("visPrezziIvati")
        writer.WriteString(CType(bitVisPrezziIvati, String))
        writer.WriteEndElement()

        writer.WriteStartElement("vis_TagliaColore")
        writer.WriteString(CType(bitVisColTaglieColori, String))
        writer.WriteEndElement()

    End Sub

End Module
