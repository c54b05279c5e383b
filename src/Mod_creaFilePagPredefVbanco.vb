Imports System.Xml

''' <summary>
''' Keeps four default payment-method IDs and four button labels in an XML file in the configuration
''' folder, and creates that file with zero IDs and empty labels when it is missing. Each reader
''' first makes sure the file exists, reloads the shared XmlDocument from disk, walks the root's
''' children and grandchildren, and returns the trimmed text of one named element. Each updater
''' reloads the document, sets one element's text and saves the file, but skips the existence check,
''' so the file must already be there. Nothing is cached between calls: every call rereads or
''' rewrites the file, so the last write wins.
''' </summary>
Module Mod_creaFilePagPredefVbanco
    ''' <summary>
    ''' Shared by every reader and updater. Each call reloads it with Load, which replaces whatever
    ''' content the previous call left in it.
    ''' </summary>
    Dim myXmlConfigPagPredefVB As New XmlDocument()
    ''' <summary>
    ''' Starts with a backslash because it is appended directly to the folder path returned by
    ''' pathCartellaConfig.
    ''' </summary>
    Dim ConfigXmlFilePagPredefVB As String = "\configPagPredefVBanco.xml"

    Public Sub VerificaEsistenzaFileConfigPagPredefVB()
        ' Runs first so the folder exists before the File.Exists check and before
        ' creaFileconfigPagPredefVbanco opens a writer inside it.
        Call VerificaEsistDirectoryConfigurazione()

        'creo il file se  non esiste
        If Not System.IO.File.Exists(pathCartellaConfig() & ConfigXmlFilePagPredefVB) Then
            ' Reached only when the file is absent, so an existing file with saved settings is not
            ' overwritten here.
            creaFileconfigPagPredefVbanco()
        End If
    End Sub

    ''' <summary>
    ''' Public and unconditional: calling it directly overwrites an existing file and resets all
    ''' eight values to their defaults.
    ''' </summary>
    Public Sub creaFileconfigPagPredefVbanco()
        Dim writer As New XmlTextWriter(pathCartellaConfig() & ConfigXmlFilePagPredefVB, System.Text.Encoding.UTF8)
        ' Passing True writes standalone="yes" in the XML declaration.
        writer.WriteStartDocument(True)
        ' Set before any element is written, so every element comes out indented by two spaces.
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2

        ' Root element. The readers and updaters start from it as DocumentElement and search only
        ' its grandchildren.
        writer.WriteStartElement("Parametri")

        ' The default IDs are 0. They are written as the text "0" and read back as the Integer 0.
        Dim intModPag1 As Integer = 0
        Dim intModPag2 As Integer = 0
        Dim intModPag3 As Integer = 0
        Dim intModPag4 As Integer = 0

        ' The default labels are empty, so a freshly created file gives "" from the label readers.
        Dim Descr1 As String = ""
        Dim Descr2 As String = ""
        Dim Descr3 As String = ""
        Dim Descr4 As String = ""

        'chiamata per la creazione del nodo vari

        creaNodo(intModPag1, intModPag2, intModPag3, intModPag4,
                 Descr1, Descr2, Descr3, Descr4, writer)

        ' Closes ConfigPagPredefVbanco, which creaNodo leaves open. WriteEndDocument then closes
        ' the still-open Parametri root.
        writer.WriteEndElement()

        writer.WriteEndDocument()

        ' Close flushes the content and releases the file, so a later Load sees the complete
        ' document.
        writer.Close()
    End Sub

    ''' <summary>
    ''' Writes one ConfigPagPredefVbanco element containing IDModPag1 to IDModPag4 and then Descr1
    ''' to Descr4, and leaves that element open for the caller to close.
    ''' </summary>
    Private Sub creaNodo(ByVal intModPag1 As Integer, ByVal intModPag2 As Integer, ByVal intModPag3 As Integer,
                         ByVal intModPag4 As Integer, ByVal strDescr1 As String, ByVal strDescr2 As String,
                         ByVal strDescr3 As String, ByVal strDescr4 As String,
                         ByVal writer As XmlTextWriter)

        writer.WriteStartElement("ConfigPagPredefVbanco")

        writer.WriteStartElement("IDModPag1")
        ' The Integer is converted implicitly to its decimal string, so 0 becomes "0".
        writer.WriteString(intModPag1)
        writer.WriteEndElement()

        writer.WriteStartElement("IDModPag2")
        writer.WriteString(intModPag2)
        writer.WriteEndElement()

        writer.WriteStartElement("IDModPag3")
        writer.WriteString(intModPag3)
        writer.WriteEndElement()

        writer.WriteStartElement("IDModPag4")
        writer.WriteString(intModPag4)
        writer.WriteEndElement()

        ' The label elements sit in the same container as the ID elements, at the depth the
        ' readers search.
        writer.WriteStartElement("Descr1")
        writer.WriteString(strDescr1)
        writer.WriteEndElement()

        writer.WriteStartElement("Descr2")
        writer.WriteString(strDescr2)
        writer.WriteEndElement()

        writer.WriteStartElement("Descr3")
        writer.WriteString(strDescr3)
        writer.WriteEndElement()

        writer.WriteStartElement("Descr4")
        writer.WriteString(strDescr4)
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Returns the first default payment-method ID by converting the trimmed IDModPag1 text to
    ''' Integer. If no element matches, the result stays 0. Empty or non-numeric text makes the
    ''' implicit conversion throw.
    ''' </summary>
    Public Function _MostraIDTipoPag1() As Integer
        Dim IDModPag1 As Integer
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        ' The For Each reads xmlNode.ChildNodes once, from the root, before xmlNode is reassigned.
        ' So the outer loop visits the root's children and the inner loop visits their children.
        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                ' The name comparison is exact and case-sensitive. If several containers hold
                ' IDModPag1, the last one visited wins.
                If xmlNode2.Name = "IDModPag1" Then
                    ' Trim removes surrounding whitespace before the implicit String-to-Integer
                    ' conversion, so " 3 " gives 3.
                    IDModPag1 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return IDModPag1
    End Function

    ''' <summary>
    ''' Same walk as _MostraIDTipoPag1, but it returns the IDModPag2 value, or 0 when that element
    ''' is absent.
    ''' </summary>
    Public Function _MostraIDTipoPag2() As Integer
        Dim IDModPag2 As Integer
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "IDModPag2" Then
                    IDModPag2 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return IDModPag2
    End Function

    ''' <summary>
    ''' Same walk, but for IDModPag3. Empty or non-numeric text throws on conversion.
    ''' </summary>
    Public Function _MostraIDTipoPag3() As Integer
        Dim IDModPag3 As Integer
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "IDModPag3" Then
                    IDModPag3 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return IDModPag3
    End Function

    ''' <summary>
    ''' Same walk, but for IDModPag4. The result defaults to 0 when the element is absent.
    ''' </summary>
    Public Function _MostraIDTipoPag4() As Integer
        Dim IDModPag4 As Integer
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "IDModPag4" Then
                    IDModPag4 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return IDModPag4
    End Function

    ''' <summary>
    ''' Returns the trimmed Descr1 label. A freshly created file gives "", while a file without
    ''' Descr1 gives Nothing because Descr1 is never assigned.
    ''' </summary>
    Public Function _MostraDescrTipoPag1() As String
        Dim Descr1 As String
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr1" Then
                    Descr1 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return Descr1
    End Function

    ''' <summary>
    ''' Same walk, but for Descr2. It returns Nothing when the element is absent.
    ''' </summary>
    Public Function _MostraDescrTipoPag2() As String
        Dim Descr2 As String
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr2" Then
                    Descr2 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return Descr2
    End Function

    ''' <summary>
    ''' Same walk, but for Descr3. The surrounding spaces of a stored label are trimmed away.
    ''' </summary>
    Public Function _MostraDescrTipoPag3() As String
        Dim Descr3 As String
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr3" Then
                    Descr3 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return Descr3
    End Function

    ''' <summary>
    ''' Same walk, but for Descr4. It returns "" for a freshly created file.
    ''' </summary>
    Public Function _MostraDescrTipoPag4() As String
        Dim Descr4 As String
        Call VerificaEsistenzaFileConfigPagPredefVB()

        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr4" Then
                    Descr4 = Trim(xmlNode2.InnerText)
                End If
            Next
        Next
        Return Descr4
    End Function

    ''' <summary>
    ''' Stores a new first payment-method ID. Load throws if the file is missing because, unlike the
    ''' readers, this method does not call VerificaEsistenzaFileConfigPagPredefVB.
    ''' </summary>
    Public Sub _AggiornaIDModPag1(intIDModPag1 As Integer)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        ' The Save sits inside the outer loop, so the file is written once for each child of the
        ' root. A file created by creaFileconfigPagPredefVbanco has one child, so it is written
        ' once.
        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "IDModPag1" Then
                    ' Assigning an Integer to InnerText converts it to its decimal string, which
                    ' matches the format creaNodo writes.
                    xmlNode2.InnerText = intIDModPag1
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub


    ''' <summary>
    ''' Same as _AggiornaIDModPag1, but it sets IDModPag2. The file must already exist.
    ''' </summary>
    Public Sub _AggiornaIDModPag2(intIDModPag2 As Integer)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "IDModPag2" Then
                    xmlNode2.InnerText = intIDModPag2
                End If
            Next

            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub


    ''' <summary>
    ''' Same load, set and save sequence, but for IDModPag3.
    ''' </summary>
    Public Sub _AggiornaIDModPag3(intIDModPag3 As Integer)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "IDModPag3" Then
                    xmlNode2.InnerText = intIDModPag3
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub

    ''' <summary>
    ''' Same load, set and save sequence, but for IDModPag4.
    ''' </summary>
    Public Sub _AggiornaIDModPag4(intIDModPag4 As Integer)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "IDModPag4" Then
                    xmlNode2.InnerText = intIDModPag4
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub
    ''' <summary>
    ''' Stores the first button label. Characters such as &amp; and &lt; are escaped on save and
    ''' read back unchanged. Leading and trailing spaces are stored but later trimmed by
    ''' _MostraDescrTipoPag1.
    ''' </summary>
    Public Sub _AggiornaDescr1(strDescrBtn As String)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr1" Then
                    xmlNode2.InnerText = strDescrBtn
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub
    ''' <summary>
    ''' Same as _AggiornaDescr1, but it sets Descr2. The file must already exist.
    ''' </summary>
    Public Sub _AggiornaDescr2(strDescrBtn As String)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr2" Then
                    xmlNode2.InnerText = strDescrBtn
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub
    ''' <summary>
    ''' Same load, set and save sequence, but for Descr3.
    ''' </summary>
    Public Sub _AggiornaDescr3(strDescrBtn As String)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr3" Then
                    xmlNode2.InnerText = strDescrBtn
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub
    ''' <summary>
    ''' Same load, set and save sequence, but for Descr4.
    ''' </summary>
    Public Sub _AggiornaDescr4(strDescrBtn As String)
        'creo l'oggetto xml
        myXmlConfigPagPredefVB.Load(pathCartellaConfig() & ConfigXmlFilePagPredefVB)

        Dim xmlNode As XmlNode = myXmlConfigPagPredefVB.DocumentElement
        Dim xmlNode2 As XmlNode

        For Each xmlNode In xmlNode.ChildNodes
            For Each xmlNode2 In xmlNode.ChildNodes
                If xmlNode2.Name = "Descr4" Then
                    xmlNode2.InnerText = strDescrBtn
                End If
            Next
            'salvo le modifiche del file XML
            myXmlConfigPagPredefVB.Save(pathCartellaConfig() & ConfigXmlFilePagPredefVB)
        Next
    End Sub
End Module
