Module Mod_CreaFileConfigStampe

    ''' <summary>
    ''' Shared by every method below; each one reloads it from disk with Load before use, so nothing
    ''' read earlier carries over between calls, and changes reach the file only through Save.
    ''' </summary>
    Dim myXmlConfig As New Xml.XmlDocument
    ''' <summary>
    ''' File name with a leading backslash, because every path here is built by plain concatenation
    ''' with the folder returned by pathCartellaConfig.
    ''' </summary>
    Dim ConfigXmlFileStampe As String = "\ConfigStampe.xml"

    ''' <summary>
    ''' Called at the start of every reader so the file exists before Load; the setters do not call
    ''' it, so they expect a reader or this method to have run first.
    ''' </summary>
    Public Sub VerificaEsistenzaFileConfigStampe()

        ' *** verifico se esiste il file *************
        VerificaEsistDirectoryConfigurazione()

        ' Only a missing file is replaced; an existing file is left as it is even if it lacks
        ' entries, since the readers add missing entries one at a time.
        If IO.File.Exists(pathCartellaConfig() & ConfigXmlFileStampe) = False Then

            creaFileconfigStampe()

        End If

    End Sub

    ''' <summary>
    ''' Opening an XmlTextWriter on the path creates the file or overwrites an existing one, so
    ''' calling this directly, rather than through the existence check, discards every stored
    ''' setting and restores the defaults below.
    ''' </summary>
    Public Sub creaFileconfigStampe()

        Dim writer As New Xml.XmlTextWriter(pathCartellaConfig() & ConfigXmlFileStampe, System.Text.Encoding.UTF8)

        ' Passing True writes an XML declaration marked standalone.
        writer.WriteStartDocument(True)
        ' Indented output with two spaces per level keeps the file readable and editable by hand;
        ' it has no effect on how the readers parse it.
        writer.Formatting = Xml.Formatting.Indented
        writer.Indentation = 2

        ' Root element; the readers treat each of its children as a settings block and look for
        ' their entries one level below it.
        writer.WriteStartElement("Parametri")

        '***Dichiarazione di tutte le variabili che verranno inserite nei nodi
        Dim strModelloReport As String = "Modello1"
        ' Boolean values are passed to WriteString and turned into the text "True" or "False" by
        ' implicit conversion, which is the form the readers convert back to Boolean.
        Dim bitStamparatePagInFattura As Boolean = True
        Dim bitStampaCodiceAgenteInFattura As Boolean = True
        Dim bitStampaDDTMod4 As Boolean = False
        Dim bitStampaOrdiniMod4 As Boolean = False
        Dim bitStampaPreventiviMod4 As Boolean = False
        Dim strIntestStampeDDT As String = "Documento di Trasporto"
        Dim strIntestStampePrev As String = "Preventivo"
        Dim strIntestStampeOrdiniVendita As String = "Conferma d'Ordine Cliente"
        Dim strIntestStampeOrdiniAcq As String = "Ordine"

        ' Writes the single configDocStampa block that holds all starting entries; every later
        ' addition made by the readers goes inside this block.
        creaNodo(strModelloReport, bitStamparatePagInFattura, bitStampaCodiceAgenteInFattura, bitStampaDDTMod4, bitStampaOrdiniMod4, bitStampaPreventiviMod4, strIntestStampeDDT, strIntestStampePrev, strIntestStampeOrdiniVendita, strIntestStampeOrdiniAcq, writer)

        ' Closes the Parametri root; the nesting here must mirror the start calls, or
        ' WriteEndDocument closes the open elements on its own.
        writer.WriteEndElement()

        writer.WriteEndDocument()
        ' Close flushes and releases the file; without it the file could stay locked or
        ' incomplete, and the following Load in the readers would fail.
        writer.Close()

    End Sub

    ''' <summary>
    ''' Writes the starting entries in a fixed order inside one configDocStampa element. Each
    ''' element name here must match the name a reader or setter looks up. Entries such as the
    ''' receipt and invoice headings, extended notes, shown payments, destination and ModelloRpt
    ''' flags are not written here; they appear only when their reader first adds them.
    ''' </summary>
    Private Sub creaNodo(ByVal strModelloReport As String, ByVal bitStamparatePagInFattura As Boolean, ByVal bitStampaCodiceAgenteInFattura As Boolean, ByVal bitStampaDDTMod4 As Boolean, ByVal bitStampaOrdiniMod4 As Boolean, ByVal bitStampaPreventiviMod4 As Boolean, ByVal strIntestStampeDDT As String, ByVal strIntestStampePrev As String, ByVal strIntestStampeOrdiniVendita As String, ByVal strIntestStampeOrdiniAcq As String, ByVal writer As System.Xml.XmlTextWriter)

        writer.WriteStartElement("configDocStampa")

        writer.WriteStartElement("ModelloReport")
        writer.WriteString(strModelloReport)
        writer.WriteEndElement()

        writer.WriteStartElement("StampaRatePagamentiInDoc")
        ' The Boolean is converted to "True" or "False" when passed as a string.
        writer.WriteString(bitStamparatePagInFattura)
        writer.WriteEndElement()

        writer.WriteStartElement("StampaCodiceAgenteInDoc")
        writer.WriteString(bitStampaCodiceAgenteInFattura)
        writer.WriteEndElement()

        writer.WriteStartElement("StampaDDTMod4")
        writer.WriteString(bitStampaDDTMod4)
        writer.WriteEndElement()

        writer.WriteStartElement("StampaOrdiniMod4")
        writer.WriteString(bitStampaOrdiniMod4)
        writer.WriteEndElement()

        writer.WriteStartElement("StampaPreventiviMod4")
        writer.WriteString(bitStampaPreventiviMod4)
        writer.WriteEndElement()

        writer.WriteStartElement("IntestStampeDDT")
        writer.WriteString(strIntestStampeDDT)
        writer.WriteEndElement()

        writer.WriteStartElement("IntestStampePrev")
        writer.WriteString(strIntestStampePrev)
        writer.WriteEndElement()

        writer.WriteStartElement("IntestStampeOrdiniVendita")
        writer.WriteString(strIntestStampeOrdiniVendita)
        writer.WriteEndElement()


        writer.WriteStartElement("IntestStampeOrdiniAcq")
        writer.WriteString(strIntestStampeOrdiniAcq)
        writer.WriteEndElement()

    End Sub

    ''' <summary>
    ''' Returns the receipt heading. It ensures the file exists, loads it, adds
    ''' IntestStampaRicFiscale with "Ricevuta Fiscale" to any block that lacks it and saves, then
    ''' reads the trimmed text of the last matching element.
    ''' </summary>
    Public Function _IntestStampeRicFiscale() As String

        VerificaEsistenzaFileConfigStampe()

        Dim intestStampaRicFisc As String

        ' Load replaces the whole shared document with the file's current contents, so edits made
        ' by earlier calls are seen only if they were saved.
        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        ' The collection is evaluated once from the root before the loop begins, so reusing node
        ' as the loop variable still walks the root's children; with no children the loop never
        ' runs and the function returns Nothing.
        For Each node In node.ChildNodes

            ' The check runs per block, so a file with several blocks gets the default added to
            ' each block that lacks it.
            If VerificaEsistenzaNodo(node, "IntestStampaRicFiscale") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "IntestStampaRicFiscale", "")
                myElement.InnerText = "Ricevuta Fiscale"
                ' The new element goes under the current block, not under the root, so the outer
                ' enumeration is not disturbed, and the inner loop below already finds it and
                ' returns the default on this same call.
                node.AppendChild(myElement)
                ' Saving right away keeps the added default on disk even if a later step of the
                ' call throws.
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            ' If a block holds duplicates, or several blocks hold the entry, the value read last
            ' wins.
            For Each subNode In node.ChildNodes
                If subNode.Name = "IntestStampaRicFiscale" Then
                    intestStampaRicFisc = Trim(subNode.InnerText)
                End If
            Next
        Next

        ' Returns the text stored in the file, trimmed of spaces; for a new file this is the
        ' default written by the branch above.
        Return intestStampaRicFisc

    End Function

    ''' <summary>
    ''' Sets the receipt heading to the trimmed value. It neither checks that the file exists nor
    ''' adds a missing element, so call the reader first; if no matching element exists, the file is
    ''' rewritten unchanged.
    ''' </summary>
    Public Sub _AggIntestStampeRicFIscale(ByVal valore As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "IntestStampaRicFiscale" Then
                    subNode.InnerText = Trim(valore)
                End If

            Next

            ' Save runs once per block of the root, which is once in the layout created by
            ' creaFileconfigStampe.
            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the delivery note heading. The element is already present in a file made by
    ''' creaFileconfigStampe, so the add branch only runs on files that lack it, and it uses the
    ''' same default text.
    ''' </summary>
    Public Function _IntestStampeDDT() As String

        VerificaEsistenzaFileConfigStampe()

        Dim intestStampaDDT As String

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            ' The default added here matches the one creaFileconfigStampe writes, so a file gives
            ' the same heading whichever path created the entry.
            If VerificaEsistenzaNodo(node, "IntestStampeDDT") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "IntestStampeDDT", "")
                myElement.InnerText = "Documento di Trasporto"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "IntestStampeDDT" Then
                    intestStampaDDT = Trim(subNode.InnerText)
                End If
            Next
        Next

        Return intestStampaDDT

    End Function

    ''' <summary>
    ''' Stores the delivery note heading trimmed of spaces, for example "  DDT  " is saved as "DDT",
    ''' so the reader returns exactly what was saved.
    ''' </summary>
    Public Sub _AggIntestStampeDDT(ByVal valore As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "IntestStampeDDT" Then
                    subNode.InnerText = Trim(valore)
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the quote heading, adding IntestStampePrev with "Preventivo" to any block that lacks
    ''' it before reading.
    ''' </summary>
    Public Function _IntestStampePrev() As String

        VerificaEsistenzaFileConfigStampe()

        Dim intestStampaPrev As String

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "IntestStampePrev") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "IntestStampePrev", "")
                myElement.InnerText = "Preventivo"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "IntestStampePrev" Then
                    intestStampaPrev = Trim(subNode.InnerText)
                End If
            Next
        Next

        Return intestStampaPrev

    End Function

    ''' <summary>
    ''' Overwrites every IntestStampePrev element found with the trimmed value; a missing element is
    ''' not created, so the change is lost unless the reader ran first.
    ''' </summary>
    Public Sub _AggIntestStampePrev(ByVal valore As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "IntestStampePrev" Then
                    subNode.InnerText = Trim(valore)
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the sales order heading, using the same add-then-read pattern, with "Conferma
    ''' d'Ordine Cliente" as the default text.
    ''' </summary>
    Public Function _IntestStampeOrdiniVendita() As String

        VerificaEsistenzaFileConfigStampe()

        Dim intestStampaOrdiniVen As String

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "IntestStampeOrdiniVendita") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "IntestStampeOrdiniVendita", "")
                myElement.InnerText = "Conferma d'Ordine Cliente"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "IntestStampeOrdiniVendita" Then
                    intestStampaOrdiniVen = Trim(subNode.InnerText)
                End If
            Next
        Next

        Return intestStampaOrdiniVen

    End Function

    ''' <summary>
    ''' Updates the sales order heading; the file must already exist because Load is called without
    ''' the existence check and fails on a missing file.
    ''' </summary>
    Public Sub _AggIntestStampeOrdiniVendita(ByVal valore As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "IntestStampeOrdiniVendita" Then
                    subNode.InnerText = Trim(valore)
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the purchase order heading, adding IntestStampeOrdiniAcq with "Ordine" when the
    ''' block lacks it.
    ''' </summary>
    Public Function _IntestStampeOrdiniAcq() As String

        VerificaEsistenzaFileConfigStampe()

        Dim intestStampaOrdiniAcq As String

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "IntestStampeOrdiniAcq") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "IntestStampeOrdiniAcq", "")
                myElement.InnerText = "Ordine"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "IntestStampeOrdiniAcq" Then
                    intestStampaOrdiniAcq = Trim(subNode.InnerText)
                End If
            Next
        Next

        Return intestStampaOrdiniAcq

    End Function

    ''' <summary>
    ''' Overwrites the purchase order heading with the trimmed value, then saves the whole document
    ''' back to the same path.
    ''' </summary>
    Public Sub _AggIntestStampeOrdiniAcq(ByVal valore As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "IntestStampeOrdiniAcq" Then
                    subNode.InnerText = Trim(valore)
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the invoice heading for one invoice type code. The code is appended to the element
    ''' name, for example "FIMM" gives IntestStampaFattura_FIMM, so the code must form a valid XML
    ''' name and each code keeps its own entry. A missing entry is created with the default from
    ''' _IntestStampaDocPredefFatture.
    ''' </summary>
    Public Function _IntestStampaFattura(ByVal strTipoFatt As String) As String

        VerificaEsistenzaFileConfigStampe()

        Dim intestStampaFattura As String

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "IntestStampaFattura_" & strTipoFatt) = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "IntestStampaFattura_" & strTipoFatt, "")
                ' For "FACC" the new element holds "Fattura Accompagnatoria"; for any code other
                ' than FIMM and FACC the default function returns Nothing.
                myElement.InnerText = _IntestStampaDocPredefFatture(strTipoFatt)
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "IntestStampaFattura_" & strTipoFatt Then
                    intestStampaFattura = Trim(subNode.InnerText)
                End If
            Next
        Next

        Return intestStampaFattura

    End Function

    ''' <summary>
    ''' Maps an invoice type code to its default heading. No return type is declared, so the result
    ''' is an Object; codes other than "FIMM" and "FACC" fall through the Select Case and return
    ''' Nothing.
    ''' </summary>
    Public Function _IntestStampaDocPredefFatture(ByVal strTipoFatt As String)

        Select Case strTipoFatt
            Case "FIMM"
                Return "Fattura Immediata"

            Case "FACC"
                Return "Fattura Accompagnatoria"

        End Select

    End Function


    ''' <summary>
    ''' Sets the heading for one invoice type code; the element name is built the same way as in the
    ''' reader, so the same code must be passed to both.
    ''' </summary>
    Public Sub _AggIntestStampeFatture(ByVal valore As String, ByVal strTipoFatt As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "IntestStampaFattura_" & strTipoFatt Then
                    subNode.InnerText = Trim(valore)
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub
    ''' <summary>
    ''' Returns the report layout name. Unlike the other readers, it never adds a missing
    ''' ModelloReport element, so it depends on the element written by creaFileconfigStampe with
    ''' "Modello1"; without it the result is Nothing.
    ''' </summary>
    Public Function _ModelloReport() As String

        VerificaEsistenzaFileConfigStampe()

        Dim myModRep As String

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes
            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "ModelloReport" Then
                    myModRep = Trim(subNode.InnerText)
                End If
            Next
        Next

        Return myModRep

    End Function

    ''' <summary>
    ''' Stores the layout name without trimming, while the reader trims on read, so surrounding
    ''' spaces are kept in the file but never returned.
    ''' </summary>
    Public Sub _AggiornaModelloReport(ByVal strModelloReporta As String)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "ModelloReport" Then
                    subNode.InnerText = strModelloReporta
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' The Boolean parameter is converted to "True" or "False" when assigned to InnerText, matching
    ''' the text the readers convert back.
    ''' </summary>
    Public Sub _AggiornaDDTMod4(ByVal bitAbilita As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaDDTMod4" Then
                    subNode.InnerText = bitAbilita
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Sets the StampaOrdiniMod4 switch in every block that holds it; a block without the element
    ''' is left unchanged.
    ''' </summary>
    Public Sub _AggiornaOrdiniMod4(ByVal bitAbilita As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaOrdiniMod4" Then
                    subNode.InnerText = bitAbilita
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Sets the StampaPreventiviMod4 switch; as with the other setters, the file is saved once per
    ''' block.
    ''' </summary>
    Public Sub _AggiornaPreventiviMod4(ByVal bitAbilita As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaPreventiviMod4" Then
                    subNode.InnerText = bitAbilita
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the instalment printing switch. The element text is converted to Boolean by implicit
    ''' conversion, so "True" and "False" in any case, and numeric text, are accepted, while other
    ''' text such as an empty element raises an InvalidCastException.
    ''' </summary>
    Public Function _StampaRatePagamentiInFattura() As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitStampaRatePagamentiInDoc As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaRatePagamentiInDoc") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaRatePagamentiInDoc", "")
                ' Default used only when the element is missing; a file made by
                ' creaFileconfigStampe already holds this entry.
                myElement.InnerText = "True"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaRatePagamentiInDoc" Then
                    bitStampaRatePagamentiInDoc = subNode.InnerText
                End If
            Next
        Next

        Return bitStampaRatePagamentiInDoc

    End Function

    ''' <summary>
    ''' Writes the instalment switch as "True" or "False" into every StampaRatePagamentiInDoc
    ''' element found.
    ''' </summary>
    Public Sub _Agg_StampaRatePagamentiInFattura(ByVal bitStampaRatePagamentiInDoc As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaRatePagamentiInDoc" Then
                    subNode.InnerText = bitStampaRatePagamentiInDoc
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the agent code switch stored under StampaCodiceAgenteInDoc, adding it as "True" when
    ''' missing, and converts its text to Boolean.
    ''' </summary>
    Public Function _StampaCodiceAgenteInFattura() As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitStampaCodiceAgenteInDoc As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaCodiceAgenteInDoc") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaCodiceAgenteInDoc", "")
                myElement.InnerText = "True"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaCodiceAgenteInDoc" Then
                    bitStampaCodiceAgenteInDoc = subNode.InnerText
                End If
            Next
        Next

        Return bitStampaCodiceAgenteInDoc

    End Function

    ''' <summary>
    ''' Sets the StampaCodiceAgenteInDoc entry read by _StampaCodiceAgenteInFattura; the element
    ''' name must stay identical in both methods.
    ''' </summary>
    Public Sub _Agg_StampaCodiceAgenteInFattura(ByVal bitStampaCodiceAgenteInDoc As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaCodiceAgenteInDoc" Then
                    subNode.InnerText = bitStampaCodiceAgenteInDoc
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the StampaDDTMod4 switch. An element added here starts as "True", while a freshly
    ''' created file holds "False", so the value a user sees depends on how the entry was created.
    ''' </summary>
    Public Function _StampaDDTMod4() As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitstampaDDTMod4 As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaDDTMod4") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaDDTMod4", "")
                myElement.InnerText = "True"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaDDTMod4" Then
                    bitstampaDDTMod4 = subNode.InnerText
                End If
            Next
        Next

        Return bitstampaDDTMod4

    End Function

    ''' <summary>
    ''' Returns the StampaPreventiviMod4 switch, adding it as "True" when missing; a newly created
    ''' file stores "False" for it.
    ''' </summary>
    Public Function _StampaPreventiviMod4() As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitstampaPreventiviMod4 As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaPreventiviMod4") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaPreventiviMod4", "")
                myElement.InnerText = "True"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaPreventiviMod4" Then
                    bitstampaPreventiviMod4 = subNode.InnerText
                End If
            Next
        Next

        Return bitstampaPreventiviMod4

    End Function

    ''' <summary>
    ''' Returns the StampaOrdiniMod4 switch with the same add-then-read steps and the same "True"
    ''' default for added entries.
    ''' </summary>
    Public Function _StampaOrdiniMod4() As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitstampaOrdiniMod4 As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaOrdiniMod4") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaOrdiniMod4", "")
                myElement.InnerText = "True"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaOrdiniMod4" Then
                    bitstampaOrdiniMod4 = subNode.InnerText
                End If
            Next
        Next

        Return bitstampaOrdiniMod4

    End Function

    ''' <summary>
    ''' Returns the extended notes switch kept under StampaNoteExt. The initial file does not
    ''' contain it, so the first call always adds it with "False" and saves before reading.
    ''' </summary>
    Public Function _StampaFatturaConNoteEstese() As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitStampaFatturaConNoteEstese As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaNoteExt") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaNoteExt", "")
                myElement.InnerText = "False"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaNoteExt" Then
                    bitStampaFatturaConNoteEstese = subNode.InnerText
                End If
            Next
        Next

        Return bitStampaFatturaConNoteEstese

    End Function

    ''' <summary>
    ''' Sets StampaNoteExt; until _StampaFatturaConNoteEstese has run once the element does not
    ''' exist and this call has no effect on the stored value.
    ''' </summary>
    Public Sub _AggStampaFatturaConNoteEstese(ByVal bitValore As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaNoteExt" Then
                    subNode.InnerText = bitValore
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the StampaPagamentiVisualizzati switch. It is not in the initial file, so the first
    ''' call adds it as "True" and returns True.
    ''' </summary>
    Public Function _StampaPagamentiVisualizzati() As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitStampapagamentiVisualizzati As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaPagamentiVisualizzati") = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaPagamentiVisualizzati", "")
                myElement.InnerText = "True"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaPagamentiVisualizzati" Then
                    bitStampapagamentiVisualizzati = subNode.InnerText
                End If
            Next
        Next

        Return bitStampapagamentiVisualizzati

    End Function

    ''' <summary>
    ''' Writes the shown-payments switch; the reader must have run at least once so the element
    ''' exists.
    ''' </summary>
    Public Sub _AggStampaPagamentiVisualizzati(ByVal bitValore As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaPagamentiVisualizzati" Then
                    subNode.InnerText = bitValore
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the destination switch for one document type. The type is appended to the element
    ''' name, for example "DDT" gives StampaDestinazioneInDoc_DDT, so each type keeps its own entry,
    ''' created as "True" on first use.
    ''' </summary>
    Public Function _StampaDestinazione(ByVal strTipoDoc As String) As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim bitstampaDestinazione As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "StampaDestinazioneInDoc_" & strTipoDoc) = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "StampaDestinazioneInDoc_" & strTipoDoc, "")
                myElement.InnerText = "True"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "StampaDestinazioneInDoc_" & strTipoDoc Then
                    bitstampaDestinazione = subNode.InnerText
                End If
            Next
        Next

        Return bitstampaDestinazione

    End Function

    ''' <summary>
    ''' Sets the destination switch for the given type; the type string must match the one used by
    ''' the reader exactly, since the element names are compared case-sensitively.
    ''' </summary>
    Public Sub _Agg_StampaDestinazione(ByVal strTipoDoc As String, ByVal bitvalore As Boolean)
        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "StampaDestinazioneInDoc_" & strTipoDoc Then
                    subNode.InnerText = bitvalore
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

    ''' <summary>
    ''' Returns the ModelloRpt flag for the given type as a Boolean, for example "FIMM" reads
    ''' ModelloRpt_FIMM; a missing entry is created as "False", so an unknown type reads as False.
    ''' </summary>
    Public Function _StampaTipoReport(ByVal strTipo As String) As Boolean

        VerificaEsistenzaFileConfigStampe()

        Dim myModello As Boolean

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement
        For Each node In node.ChildNodes

            If VerificaEsistenzaNodo(node, "ModelloRpt_" & strTipo) = False Then
                Dim path As String = pathCartellaConfig() & ConfigXmlFileStampe
                Dim myElement As Xml.XmlNode
                myElement = myXmlConfig.CreateNode(Xml.XmlNodeType.Element, "ModelloRpt_" & strTipo, "")
                myElement.InnerText = "False"
                node.AppendChild(myElement)
                myXmlConfig.Save(path)
            End If

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes
                If subNode.Name = "ModelloRpt_" & strTipo Then
                    myModello = subNode.InnerText
                End If
            Next
        Next

        Return myModello

    End Function

    ''' <summary>
    ''' Sets the ModelloRpt flag for one type, stored as "True" or "False", in every block that
    ''' already holds that element.
    ''' </summary>
    Public Sub _Agg_StampaTipoReport(ByVal strTipo As String, ByVal bitValore As Boolean)

        myXmlConfig.Load(pathCartellaConfig() & ConfigXmlFileStampe)

        Dim node As Xml.XmlNode = myXmlConfig.DocumentElement

        For Each node In node.ChildNodes

            Dim subNode As Xml.XmlNode
            For Each subNode In node.ChildNodes

                If subNode.Name = "ModelloRpt_" & strTipo Then
                    subNode.InnerText = bitValore
                End If

            Next

            myXmlConfig.Save(pathCartellaConfig() & ConfigXmlFileStampe)
        Next


    End Sub

End Module
