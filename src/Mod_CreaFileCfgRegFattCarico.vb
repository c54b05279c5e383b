Imports System.Xml

Module Mod_CreaFileCfgRegFattCarico

    ''' <summary>
    ''' Shared document for the purchase invoice settings. Every method reloads it from disk, so no
    ''' in-memory edit lasts between calls.
    ''' </summary>
    Private myXmlConfigFattAcq As New XmlDocument
    ''' <summary>
    ''' The leading backslash lets the name be appended directly to the path from
    ''' pathCartellaConfig.
    ''' </summary>
    Dim ConfigXmlFilDocAcq As String = "\configDocRegFattAcquisto.xml"
    ''' <summary>
    ''' Creates the file with defaults only when it is missing; an existing file keeps its saved
    ''' settings.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigFattAcq()
        VerificaEsistDirectoryConfigurazione()

        If Not System.IO.File.Exists(pathCartellaConfig() & ConfigXmlFilDocAcq) Then
            creaFileconfigDocAcq()
        End If
    End Sub
    Public Sub creaFileconfigDocAcq()
        ' Opening the writer on this path replaces any existing file, so calling this outside the
        ' existence check resets all settings.
        Dim writer As XmlTextWriter = New XmlTextWriter(pathCartellaConfig() & ConfigXmlFilDocAcq, System.Text.Encoding.UTF8)
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        writer.WriteStartElement("Parametri")
        ' Defaults: the category, first discount and stock columns are shown and automatic
        ' purchase-price updating is on; the rest is off. There is no price-list or purchase-price
        ' column setting here.
        Dim bitVisColCodArt As Boolean = False
        Dim bitVisColCategorie As Boolean = True
        Dim bitVisColSc1 As Boolean = True
        Dim bitVisColSc2 As Boolean = False
        Dim bitVisColSc3 As Boolean = False
        Dim bitVisColGIacenza As Boolean = True
        Dim bitVisPrezziIvati As Boolean = False
        Dim bitVisColTaglieColori As Boolean = False
        Dim bitImpostaPrzAcqAutomatic As Boolean = True

        ' creaNodo leaves configDocAcquisto open. The following WriteEndElement closes it, and
        ' WriteEndDocument closes Parametri.
        creaNodo(bitVisColCodArt, bitVisColCategorie, bitVisColSc1, bitVisColSc2, bitVisColSc3, bitVisColGIacenza, bitVisPrezziIvati, bitVisColTaglieColori, bitImpostaPrzAcqAutomatic, writer)

        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()
    End Sub
    ''' <summary>
    ''' Writes each Boolean as "True" or "False" text inside configDocAcquisto, the section the
    ''' readers loop over.
    ''' </summary>
    Private Sub creaNodo(ByVal bitVisColCodArt As Boolean, ByVal bitVisColCategorie As Boolean, ByVal bitVisColSc1 As Boolean, ByVal bitVisColSc2 As Boolean, ByVal bitVisColSc3 As Boolean, ByVal bitVisColGIacenza As Boolean, ByVal bitVisPrezziIvati As Boolean, ByVal bitVisColTaglieColori As Boolean, ByVal bitImpostaPrzAcqAutomatic As Boolean, ByVal writer As XmlTextWriter)

        writer.WriteStartElement("configDocAcquisto")
        writer.WriteStartElement("vis_CodArticolo")
        writer.WriteString(bitVisColCodArt)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_categoria")
        writer.WriteString(bitVisColCategorie)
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
        writer.WriteStartElement("vis_Giacenza")
        writer.WriteString(bitVisColGIacenza)
        writer.WriteEndElement()

        writer.WriteStartElement("visPrezziIvati")
        writer.WriteString(bitVisPrezziIvati)
        writer.WriteEndElement()
        writer.WriteStartElement("vis_TagliaColore")
        writer.WriteString(bitVisColTaglieColori)
        writer.WriteEndElement()
        writer.WriteStartElement("AggiornaPrzAcquistoAutom")
        writer.WriteString(bitImpostaPrzAcqAutomatic)
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Reads AggiornaPrzAcquistoAutom as a Boolean. If a section lacks it, the element is appended
    ''' with "True" and the file is saved, so files without this setting default to automatic
    ''' updating.
    ''' </summary>
    Public Function _bitImpostaPrzAcqAutomatic() As Boolean
        VerificaEsistenzaFileConfigFattAcq()
        myXmlConfigFattAcq.Load(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Dim root As XmlNode = myXmlConfigFattAcq.DocumentElement
        ' root is reassigned to each section under Parametri, and the inner loop then scans that
        ' section's settings.
        For Each root In root.ChildNodes
            If VerificaEsistenzaNodo(root, "AggiornaPrzAcquistoAutom") Then
            Else
                Dim ConfigXmlFile As String = pathCartellaConfig() & ConfigXmlFilDocAcq
                Dim comSub As XmlNode
                comSub = myXmlConfigFattAcq.CreateNode(XmlNodeType.Element, "AggiornaPrzAcquistoAutom", "")
                comSub.InnerText = "True"
                root.AppendChild(comSub)
                myXmlConfigFattAcq.Save(ConfigXmlFile)
            End If
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "AggiornaPrzAcquistoAutom" Then
                    _bitImpostaPrzAcqAutomatic = node.InnerText
                End If
            Next
        Next
    End Function
    ''' <summary>
    ''' Stores bitValore in AggiornaPrzAcquistoAutom. The file must already exist, and a missing
    ''' element is not created, although the file is saved anyway.
    ''' </summary>
    Public Sub _Agg_ImpostaPrzAcqAutomatic(ByVal bitValore As Boolean)
        myXmlConfigFattAcq.Load(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Dim root As XmlNode
        root = myXmlConfigFattAcq.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "AggiornaPrzAcquistoAutom" Then
                    node.InnerText = bitValore
                End If
            Next
            myXmlConfigFattAcq.Save(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Next
    End Sub

    ''' <summary>
    ''' Returns False when no visPrezziIvati element is found, because the result is never assigned.
    ''' This reader never adds the element.
    ''' </summary>
    Public Function _MostraPrzIvatiInFattCarico() As Boolean
        VerificaEsistenzaFileConfigFattAcq()
        myXmlConfigFattAcq.Load(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Dim root As XmlNode = myXmlConfigFattAcq.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "visPrezziIvati" Then
                    _MostraPrzIvatiInFattCarico = node.InnerText
                End If
            Next
        Next
    End Function
    ''' <summary>
    ''' Counterpart of _MostraPrzIvatiInFattCarico. The file is saved once per section, and a
    ''' missing element is not created.
    ''' </summary>
    Public Sub _Agg_VisPrezziIvati_FattCarico(ByVal bitVisPrezziIvati As Boolean)

        myXmlConfigFattAcq.Load(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Dim root As XmlNode
        root = myXmlConfigFattAcq.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = "visPrezziIvati" Then
                    node.InnerText = bitVisPrezziIvati
                End If
            Next
            myXmlConfigFattAcq.Save(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Next
    End Sub

    ''' <summary>
    ''' A missing column element is added as "True", except vis_PrzUnitScontato, which is added as
    ''' "False".
    ''' </summary>
    Public Function _MostraColInFattAcq(ByVal parametro As String) As Boolean
        'Imposta o se visualizzare o meno una colonna in Registro fatture di acquisto

        VerificaEsistenzaFileConfigFattAcq()
        myXmlConfigFattAcq.Load(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Dim root As XmlNode = myXmlConfigFattAcq.DocumentElement
        For Each root In root.ChildNodes
            ' The empty Then branch means nothing is added when the node already exists.
            If VerificaEsistenzaNodo(root, parametro) Then
            Else
                Dim ConfigXmlFile As String = pathCartellaConfig() & ConfigXmlFilDocAcq
                Dim comSub As XmlNode
                comSub = myXmlConfigFattAcq.CreateNode(XmlNodeType.Element, parametro, "")
                If parametro = "vis_PrzUnitScontato" Then
                    comSub.InnerText = "False"
                Else
                    comSub.InnerText = "True"
                End If
                root.AppendChild(comSub)
                myXmlConfigFattAcq.Save(ConfigXmlFile)
            End If

            For Each node As XmlNode In root.ChildNodes
                If node.Name = parametro Then
                    ' When elements are duplicated, the last match in document order decides the
                    ' result.
                    _MostraColInFattAcq = node.InnerText
                End If
            Next
        Next

    End Function


    ''' <summary>
    ''' Updates only an existing element. For a new column name, call _MostraColInFattAcq first so
    ''' the element exists to receive the value.
    ''' </summary>
    Public Sub _Agg_MostraColInFattAcq(ByVal parametro As String, bitMostra As Boolean)

        myXmlConfigFattAcq.Load(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Dim root As XmlNode
        root = myXmlConfigFattAcq.DocumentElement
        For Each root In root.ChildNodes
            For Each node As XmlNode In root.ChildNodes
                If node.Name = parametro Then
                    node.InnerText = bitMostra
                End If
            Next
            myXmlConfigFattAcq.Save(pathCartellaConfig() & ConfigXmlFilDocAcq)
        Next
    End Sub


End Module
