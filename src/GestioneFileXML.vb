Imports System.IO
Imports System.Xml

''' <summary>
''' Builds, rewrites and queries folder lists in XML, working on Cartelle.xml under
''' pathCartellaConfig() and on the note and folder files under Configurazione. After a folder is
''' picked, it creates Cartelle.xml with an empty root if needed and appends one cartella element
''' through the DOM. It then overwrites the file with three fixed entries written by XmlTextWriter,
''' and edits, empties and deletes entries by their ID attribute. Every step reloads the file from
''' disk and saves it, so each step works on the result of the one before. It also writes a literal
''' into one note element and, when CartellePanPreferiti.xml exists, reads its positions and creates
''' a separate buttons file.
''' </summary>
Module GestioneFileXML

    Private Sub GestioneCartelleXml()

        Dim fbd As New System.Windows.Forms.FolderBrowserDialog
        Dim presap As String
        Dim prop As String
        presap = My.Application.Info.DirectoryPath & "\Configurazione"
        Dim stringaTmp As String
        Dim strTestoBtn As String

        Dim sStringa As String()

        Dim StrPercorso As String
        Dim nomePadre As String

        Dim larghezza As String
        Dim altezza As String

        ' *** CREAZIONE FILE
        Dim NodoCartelle As XmlNode
        Dim attributoID As XmlAttribute
        Dim NodoFiglio As XmlNode
        Dim idNodo As Integer
        Dim indice As Integer

        ' Everything below runs only when the dialog returns OK; cancelling touches no file.
        If fbd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Ottengo la cartella
            StrPercorso = fbd.SelectedPath
            ' Sostituzione carattere
            StrPercorso = StrPercorso.Replace(":\\", ":\")
            ' Takes the last segment of the raw selected path, so C:\Dati\Clienti gives Clienti,
            ' which is stored later as nomecartella.
            nomePadre = System.IO.Path.GetFileName(fbd.SelectedPath)


            If Not System.IO.Directory.Exists(StrPercorso) Then
                My.Computer.FileSystem.CreateDirectory(StrPercorso)
            End If
            prop = Convert.ToString(larghezza + "," + altezza)

            VerificaEsistDirectoryConfigurazione()

            ' create the writer
            If System.IO.File.Exists(pathCartellaConfig() & "\Cartelle.xml") = False Then

                ' Runs only when Cartelle.xml is absent. It writes a declaration with
                ' standalone="yes" and an empty Cartelle root, so the Load below finds a document
                ' element to append to.
                Dim writer As New XmlTextWriter(pathCartellaConfig() & "\Cartelle.xml", System.Text.Encoding.UTF8)

                writer.WriteStartDocument(True)
                writer.Formatting = Formatting.Indented
                writer.Indentation = 2
                writer.WriteStartElement("Cartelle")
                writer.WriteEndElement()

                'close tags 
                writer.WriteEndDocument()
                writer.Close()
            End If

            ' *************************************** INIZIO ***************************************
            Dim xmlFile As XmlDocument = New XmlDocument
            xmlFile.Load(pathCartellaConfig() & "\Cartelle.xml")
            ' The relative XPath is evaluated from the document node, so it matches the cartella
            ' children of the root. idNodo becomes their count, 0 for a freshly created file.
            Dim elemList As XmlNodeList = xmlFile.SelectNodes("Cartelle/cartella")

            idNodo = elemList.Count
            ' *************************************** FINE ***************************************

            Dim doc As XmlDocument = New XmlDocument

            doc.Load(pathCartellaConfig() & "\Cartelle.xml")

            ' Creazione nodo
            NodoCartelle = doc.CreateNode(XmlNodeType.Element, "cartella", Nothing)

            ' Creazione attributo
            attributoID = doc.CreateAttribute("ID")

            ' Impostazione attributo
            attributoID.Value = "1"

            ' Assegnazione attributo al nodo
            NodoCartelle.Attributes.Append(attributoID)

            ' Accodamento del nodo all'elemento in cui va inserirlo' ;il padre
            doc.DocumentElement.AppendChild(NodoCartelle)
            ' Creazione del nodo-FIGLIO
            NodoFiglio = doc.CreateElement("percorso")

            strTestoBtn = StrPercorso
            ' percorso receives the path after the backslash replacement, while nomecartella was
            ' taken from the unreplaced SelectedPath.
            NodoFiglio.InnerText = strTestoBtn

            ' creo un secondo nodo figlio 
            Dim NodoFiglio2 As XmlNode, NodoFiglio3 As XmlNode
            NodoFiglio2 = doc.CreateElement("posizione")

            NodoFiglio2.InnerText = prop
            ' crezione terzo nodo figlio
            NodoFiglio3 = doc.CreateElement("nomecartella")

            NodoFiglio3.InnerText = nomePadre


            ' Accodamento dei nodi figli al padre
            NodoCartelle.AppendChild(NodoFiglio)
            NodoCartelle.AppendChild(NodoFiglio2)
            NodoCartelle.AppendChild(NodoFiglio3)
            ' NodoCartelle was already appended to the root above. Appending a node that is
            ' already in the tree moves it to the end rather than duplicating it, so the file
            ' gains one cartella.
            doc.DocumentElement.AppendChild(NodoCartelle)

            doc.Save(pathCartellaConfig() & "\Cartelle.xml")


            ' Opening the same path with a new XmlTextWriter overwrites it. The DOM result just
            ' saved is replaced by exactly three cartella elements with IDs 1, 2 and 3.
            Dim writers As New XmlTextWriter(pathCartellaConfig() & "\Cartelle.xml", System.Text.Encoding.UTF8)

            'write the start document string 
            writers.WriteStartDocument(True)
            writers.Formatting = Formatting.Indented
            writers.Indentation = 2
            'write the main header 
            writers.WriteStartElement("Cartelle")

            'write nested elements 
            writers.WriteStartElement("cartella")
            writers.WriteAttributeString("ID", "1")
            writers.WriteElementString("percorso", StrPercorso)
            writers.WriteElementString("posizione", prop)
            writers.WriteElementString("nomecartella", nomePadre)

            writers.WriteEndElement()


            writers.WriteStartElement("cartella")
            writers.WriteAttributeString("ID", "2")
            writers.WriteElementString("percorso", StrPercorso)
            writers.WriteElementString("posizione", prop)
            writers.WriteElementString("nomecartella", nomePadre)
            writers.WriteEndElement()


            writers.WriteStartElement("cartella")
            writers.WriteAttributeString("ID", "3")
            writers.WriteElementString("percorso", StrPercorso & "dddd")
            writers.WriteElementString("posizione", prop)
            writers.WriteElementString("nomecartella", nomePadre)
            writers.WriteEndElement()


            'close tags 
            writers.WriteEndDocument()
            ' WriteEndDocument closes the still open Cartelle element. Close flushes and releases
            ' the file before it is loaded again below.
            writers.Close()


            ' AGGIORNAMENTO file *********************************************************************
            Dim xmlDocument35 As XmlDocument
            xmlDocument35 = New XmlDocument
            xmlDocument35.Load(pathCartellaConfig() & "\Cartelle.xml")

            ' GetElementsByTagName finds cartella elements at any depth, not only the direct
            ' children of the root.
            Dim elemListAggiornato As XmlNodeList = xmlDocument35.GetElementsByTagName("cartella")


            indice = 0
            ' ****************************************** si puo fare anche così
            For Each Node As XmlNode In elemListAggiornato
                ' Every cartella must carry an ID attribute here; without one, xmAttrib1 is
                ' Nothing and reading Value throws.
                Dim xmAttrib1 As XmlAttribute = Node.Attributes.GetNamedItem("ID")
                Dim valAttrib1 As String = xmAttrib1.Value

                If valAttrib1 = "2" Then
                    ' indice advances in step with the For Each, so elemListAggiornato(indice) is
                    ' the current Node. Child 0 of the ID 2 entry is its percorso.
                    elemListAggiornato(indice).ChildNodes(0).InnerText = "percorso aggiornato++++"
                End If
                indice = indice + 1
            Next Node

            xmlDocument35.Save(pathCartellaConfig() & "\Cartelle.xml")

            stringaTmp = "IDNota"
            Dim xmlDocument1 As XmlDocument

            Dim xmlNode1 As XmlNode
            xmlDocument1 = New XmlDocument

            ' NotePanPreferiti.xml is loaded without an existence check, and an element with ID
            ' IDNota must exist. If either is missing, the routine throws before any of the steps
            ' that follow.
            xmlDocument1.Load(presap & "\NotePanPreferiti.xml")
            xmlNode1 = xmlDocument1.SelectSingleNode("/Note/nota[@ID='" & stringaTmp & "']")
            ' Child 2 is the slot that frmMemoPanel uses for a note's size; here it is overwritten
            ' with a literal string.
            xmlNode1.ChildNodes.Item(2).InnerText = "StrDimensione"
            xmlDocument1.Save(presap & "\NotePanPreferiti.xml")

            If System.IO.File.Exists(presap & "\CartellePanPreferiti.xml") = True Then

                Dim xmlDocument34 As XmlDataDocument
                Dim xmlNode34 As XmlNodeList
                Dim xmlElm1 As XmlNode
                Dim Nodeaappoint As String
                Dim nodeposizione2 As String
                Dim nodenomeCartella3 As String
                Dim attributoID2 As XmlAttribute
                Dim fs As FileStream
                Dim iTotalRecords As Integer


                xmlDocument34 = New XmlDataDocument
                ' The stream is read-only and shared for ReadWrite, so other handles already open
                ' on the file do not block it.
                fs = New FileStream(presap & "\CartellePanPreferiti.xml", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                xmlDocument34.Load(fs)
                xmlNode34 = xmlDocument34.GetElementsByTagName("cartella") 'recuperi gli elementi che hanno nome "cartella"
                For iTotalRecords = 0 To xmlNode34.Count - 1
                    xmlElm1 = xmlNode34(iTotalRecords) 'ottieni l' elemento
                    ' Each cartella needs at least three children in the order percorso,
                    ' posizione, nomecartella. With fewer, Item returns Nothing and reading
                    ' InnerText throws.
                    Nodeaappoint = xmlElm1.ChildNodes.Item(0).InnerText.Trim()
                    nodeposizione2 = xmlElm1.ChildNodes.Item(1).InnerText.Trim()
                    nodenomeCartella3 = xmlElm1.ChildNodes.Item(2).InnerText.Trim()

                    attributoID2 = xmlElm1.Attributes("ID")
                    ' The ID attribute is optional only in this loop; the other loops here read it
                    ' without checking.
                    If Not (attributoID2 Is Nothing) Then
                        Dim id1 As String = attributoID2.Value
                    End If



                    ' ******************************** pOProva


                    sStringa = Split(nodeposizione2, ",")
                    ' posizione must be two integers separated by a comma: "120,45" splits into
                    ' "120" and "45", each converted to Int32 and back to text. Without a comma,
                    ' index 1 is out of range, and non-numeric text throws FormatException.
                    Dim strposX As String = Convert.ToInt32(sStringa(0))
                    Dim strposY As String = Convert.ToInt32(sStringa(1))

                Next iTotalRecords

                fs.Close()

                Dim delNodeDoc As XmlDataDocument
                Dim XMLNodeDel As XmlNodeList
                Dim ToDel As Integer

                delNodeDoc = New XmlDataDocument
                ToDel = 0
                ' At this point Cartelle.xml holds the three written entries, with the percorso of
                ' ID 2 already updated.
                fs = New FileStream(pathCartellaConfig() & "\Cartelle.xml", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                delNodeDoc.Load(fs)
                XMLNodeDel = delNodeDoc.GetElementsByTagName("cartella") 'recuperi gli elementi che hanno nome "cartella"

                For Each NodeApp As XmlNode In XMLNodeDel
                    Dim xmAttrib2 As XmlAttribute = NodeApp.Attributes.GetNamedItem("ID")
                    Dim valAttrib2 As String = xmAttrib2.Value

                    If valAttrib2 = "3" Then
                        ' ToDel follows the loop position, so this shows the trimmed percorso of
                        ' the ID 3 entry.
                        System.Windows.Forms.MessageBox.Show(XMLNodeDel(ToDel).ChildNodes.Item(0).InnerText.Trim())
                    End If

                    ToDel = ToDel + 1
                Next NodeApp


                fs.Close()

                ' aggiornamento nodi
                Dim updatedoc As XmlDocument
                updatedoc = New XmlDocument
                updatedoc.Load(pathCartellaConfig() & "\Cartelle.xml")

                Dim elemListAggiornato2 As XmlNodeList = updatedoc.GetElementsByTagName("cartella")


                indice = 0
                ' ****************************************** si puo fare anche così
                For Each Node As XmlNode In elemListAggiornato2
                    Dim xmAttrib1 As XmlAttribute = Node.Attributes.GetNamedItem("ID")
                    Dim valAttrib1 As String = xmAttrib1.Value

                    ' RemoveAll strips the children and the ID attribute of the ID 2 element but
                    ' leaves an empty cartella in place. Any later loop that reads ID on every
                    ' cartella would throw on it.
                    If valAttrib1 = "2" Then
                        ' eliminazione appunto
                        Node.RemoveAll()
                    End If
                    indice = indice + 1
                Next Node
                ' *************************************** FINE FORECH 

                updatedoc.Save(pathCartellaConfig() & "\Cartelle.xml")

                ' ******************** questa parte elimina elimina tutto
                Dim nodoDaEliminare As XmlNode
                Dim doc2 As XmlDocument
                doc2 = New XmlDocument

                doc2.Load(pathCartellaConfig() & "\Cartelle.xml")

                ' The ID 3 entry written earlier is untouched by the steps in between, so the
                ' query finds it. Removing it leaves the ID 1 entry and the empty element.
                nodoDaEliminare = doc2.SelectSingleNode("/Cartelle/cartella[@ID='3']")

                nodoDaEliminare.ParentNode.RemoveChild(nodoDaEliminare)
                doc2.Save(pathCartellaConfig() & "\Cartelle.xml")


                ' ******************************************// creazione di un file xml con un nodo padre pulsanti e figlio Pulsante
                Dim doccreazione As XDocument = New XDocument(
                    New XDeclaration("1.0", "utf-8", "yes"),
                    Nothing)

                ' Builds a Pulsanti root with two Pulsante elements. Each has NomeBtn and
                ' NomeTabControl attributes and carries its colore and coloreDefault values as
                ' text.
                doccreazione.Add(New XElement(XName.Get("Pulsanti"), New XElement(XName.Get("Pulsante"), New XAttribute(XName.Get("NomeBtn"), "btnInventario"), New XAttribute(XName.Get("NomeTabControl"), "TabPage_Preferiti"), New XElement(XName.Get("colore"), "-11429443"), New XElement(XName.Get("coloreDefault"), "-11429443")), New XElement(XName.Get("Pulsante"), New XAttribute(XName.Get("NomeBtn"), "PagamentoToolStripMenuItem"), New XAttribute(XName.Get("NomeTabControl"), "TabPage_Tabelle"), New XElement(XName.Get("colore"), "-16732453"), New XElement(XName.Get("coloreDefault"), "-16732453"))))

                ' A relative file name resolves against the process's current directory, not
                ' against the application or configuration folder.
                doccreazione.Save("path-to-the-file.xml")
                ' ******************************************// creazione di un file xml con un nodo padre pulsanti e figlio Pulsante

            End If


        End If


    End Sub
End Module
