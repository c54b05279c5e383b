Imports System.Xml

Partial Public Class selezionaArt
    Inherits System.Windows.Forms.Form

    Private Sub LinkColonne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkColonne.Click
        'Creo un array contenente tutti i nomi degli oggetti colonna dell'datagrid Articolo
        Dim strNomeDatagrid As String
        ' These stay Nothing unless the document type is 10, 11 or 14. The array built below
        ' therefore always has seven slots, with the two price slots empty for other types.
        Dim strNomeColonnaPrezzoListino As String = Nothing
        Dim strNomeColonnaPrezzoListinoIvato As String = Nothing

        ' Element name used for every node of this grid in Colonne.xml. It must match
        ' dgArticolo.Name, because the two change handlers build the same XPath from the grid's
        ' Name.
        strNomeDatagrid = "dgArticolo"
        ' Or evaluates every comparison, which is harmless here because none has side effects.
        If intTipoDocAttivo = TipoDocumento.CaricoMagazzino Or intTipoDocAttivo = TipoDocumento.DDTFornitore Or intTipoDocAttivo = TipoDocumento.BuonoConsegna Then
            strNomeColonnaPrezzoListino = "PrezzoListino"
            strNomeColonnaPrezzoListinoIvato = "PrezzoListinoIvato"
        End If

        ' Column names handed to ColonneDg.PopolaDg. The two price columns are named only for
        ' document types 10, 11 and 14.
        Dim strArrayNomeColonneDatagrid() = New String() {"IDArticolo", "IDcategorie", "IDCodiceIva", "selezionato", "_seleziona", strNomeColonnaPrezzoListino, strNomeColonnaPrezzoListinoIvato}

        'PRIMA DI SALVARE VERIFICO SE CI SONO TUTTI I NODI
        'E NEL CASO NON CI SONO TUTTI LI RICREO (QUESTO AVVIENE QUANDO VIENE MODIFICATO IL FILE CONFIG A MANO O LO SI CANCELLA)

        VerificaEsistDirectoryConfigurazione()

        'Controllo se trovo il file Colonne.xml
        If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
            ' Creates the file with only an empty ColonneDg root element. Later Load calls and
            ' DocumentElement.AppendChild need that root to exist. WriteStartDocument(True) marks
            ' the document standalone.
            Dim documento As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            documento.WriteStartDocument(True)
            documento.Formatting = Formatting.Indented
            documento.Indentation = 2
            documento.WriteStartElement("ColonneDg") : documento.WriteEndElement()
            documento.WriteEndDocument()
            documento.Close()
        End If

        ' Seeds a node for every grid column that has none for the active document type, so the
        ' file holds a complete set before the editor opens. Existing nodes are left untouched.
        For a As Integer = 0 To dgArticolo.ColumnCount - 1
            Dim strNomeColonna As String = dgArticolo.Columns(a).Name
            Dim intIndex As Integer = dgArticolo.Columns(a).DisplayIndex
            Dim strHeaderText As String = dgArticolo.Columns(a).HeaderText
            Dim intWidth As Integer = dgArticolo.Columns(a).Width
            Dim bitVisible As Boolean = dgArticolo.Columns(a).Visible

            Dim xmlSelezionaNodo As New XmlDocument()
            ' The file is reloaded on every pass because an earlier pass may have saved a new
            ' node. A document loaded once outside the loop would miss those nodes.
            xmlSelezionaNodo.Load(pathCartellaConfig() & "\Colonne.xml")
            'Caso in cui non trovo con nessun nodo con gli attributi.
            If xmlSelezionaNodo.SelectNodes("/ColonneDg/" & strNomeDatagrid & "[@IDTipoDoc='" & intTipoDocAttivo & "' and @Col='" & strNomeColonna & "']").Count = 0 Then
                ' Builds a node such as <dgArticolo IDTipoDoc="10" Col="IDArticolo"> with children
                ' Name, Index, HeaderText, Width and Visible, in that order. The width update in
                ' dgArticolo_ColumnWidthChanged reads them by that order.
                Dim xmlDoc As New XmlDocument()
                xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")

                'Creazione nodo livello 1
                Dim xmlNode1 As XmlNode = xmlDoc.CreateNode(XmlNodeType.Element, strNomeDatagrid, Nothing)
                'Creazione primo attributo nodo livello 1
                Dim xmlAttributeIDTipoDoc As XmlAttribute = xmlDoc.CreateAttribute("IDTipoDoc") : xmlAttributeIDTipoDoc.Value = intTipoDocAttivo : xmlNode1.Attributes.Append(xmlAttributeIDTipoDoc)
                'Creazione secondo attributo nodo livello 1
                Dim xmlAttributeCol As XmlAttribute = xmlDoc.CreateAttribute("Col") : xmlAttributeCol.Value = strNomeColonna : xmlNode1.Attributes.Append(xmlAttributeCol)
                ' The node is attached before its children are added. The second AppendChild below
                ' moves this same node to the end of the root, leaving one copy.
                xmlDoc.DocumentElement.AppendChild(xmlNode1)

                'Creazione nodo livello 2
                Dim xmlNode2_Name As XmlNode = xmlDoc.CreateElement("Name") : xmlNode2_Name.InnerText = strNomeColonna
                ' Integer and Boolean values become text through VB string conversion, so Visible
                ' is stored as True or False.
                Dim xmlNode2_Index As XmlNode = xmlDoc.CreateElement("Index") : xmlNode2_Index.InnerText = intIndex
                Dim xmlNode2_Header As XmlNode = xmlDoc.CreateElement("HeaderText") : xmlNode2_Header.InnerText = strHeaderText
                Dim xmlNode2_Width As XmlNode = xmlDoc.CreateElement("Width") : xmlNode2_Width.InnerText = intWidth
                Dim xmlNode2_Visible As XmlNode = xmlDoc.CreateElement("Visible") : xmlNode2_Visible.InnerText = bitVisible
                xmlNode1.AppendChild(xmlNode2_Name)
                xmlNode1.AppendChild(xmlNode2_Index)
                xmlNode1.AppendChild(xmlNode2_Header)
                xmlNode1.AppendChild(xmlNode2_Width)
                xmlNode1.AppendChild(xmlNode2_Visible)
                xmlDoc.DocumentElement.AppendChild(xmlNode1)
                xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")
            End If
        Next

        'Richiamo la form_LinkColonneDg
        If Not intTipoDocAttivo = Nothing Then
            ' Reached only when the document type is non-zero. The grid name and type tell
            ' ColonneDg which nodes of Colonne.xml belong to this grid.
            Dim objColonneDg As New ColonneDg With {.IdTipoDocumento = intTipoDocAttivo, .strNomeDatagrid = strNomeDatagrid}
            objColonneDg.PopolaDg(strArrayNomeColonneDatagrid)
            objColonneDg.Owner = Me
            ' Modal with this form as owner, so this method returns only after the editor closes.
            objColonneDg.ShowDialog()
        End If
    End Sub

    Public Sub AggiornaPosizioneColonne(ByVal strNomeDatagrid As String)
        ' Suppresses the change handlers while saved widths, visibility and positions are applied.
        ' Otherwise each assignment below would rewrite Colonne.xml.
        bitAvviSpostamentoColonne = False

        ' The double negation means the restore runs only when Colonne.xml exists. With no file,
        ' the grid keeps its designer layout and only the flag is set again.
        If Not System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
            ' Takes the root's direct children whose element name equals the grid name, for every
            ' document type. The type filter comes later.
            Dim root = XElement.Load(pathCartellaConfig() & "\Colonne.xml").Elements(strNomeDatagrid)


            ' Each Let wraps the previous row in a new anonymous type. That is why later clauses
            ' reach the original element through chains such as a.a.a.el.
            Dim selectName = From el In root Let _Name = el.Element("Name")
            Dim selectIndex = From a In selectName Let _Index = CInt(a.el.Element("Index"))
            Dim selectHeaderText = From a In selectIndex Let _HeaderText = a.a.el.Element("HeaderText")
            Dim selectWidth = From a In selectHeaderText Let _Width = a.a.a.el.Element("Width")
            Dim selectVisible = From a In selectWidth Let _Visible = a.a.a.a.el.Element("Visible")
            ' Keeps only nodes whose IDTipoDoc text equals the active document type. The string is
            ' compared with the Integer through VB conversion.
            Dim select1 = From a In selectVisible Let _Attributo = a.a.a.a.a.el.Attribute("IDTipoDoc") Where a.a.a.a.a.el.Attribute("IDTipoDoc").Value = intTipoDocAttivo
            ' Sorting by the saved Index applies DisplayIndex values in ascending order, so later
            ' assignments do not push earlier columns out of place. For saved indexes 2, 0, 1, the
            ' columns are set to 0, then 1, then 2.
            Dim select2 = From a In select1 Order By a.a.a.a.a._Index

            ' Flattens the nested rows into named fields. Each a in the chain steps one Let back
            ' toward the value it introduced.
            Dim selectFinal = From a In select2 Select _Name = a.a.a.a.a.a._Name, _Index = a.a.a.a.a._Index, _HeaderText = a.a.a.a._HeaderText, _Width = a.a.a._Width, _Visible = a.a._Visible, _Attributo = a._Attributo
            Dim intConta As Integer = 0
            For Each elemento In selectFinal
                ' The XAttribute and the XElement values below are converted from their text to
                ' Integer, String and Boolean by VB conversion.
                Dim intAttributo As Integer = elemento._Attributo
                Dim strName As String = elemento._Name
                Dim intIndex As Integer = elemento._Index
                Dim strHeaderTextVariabile As String = elemento._HeaderText
                Dim strWidth As Integer = elemento._Width
                Dim bitVisible As Boolean = elemento._Visible

                'Ciclo lungo le colonne figlie
                If intAttributo = intTipoDocAttivo Then
                    ' Columns are looked up by the saved Name, so a node is applied to the column
                    ' with that name regardless of where it sits in the file.
                    dgArticolo.Columns(strName).Width = strWidth
                    dgArticolo.Columns(strName).Visible = bitVisible
                    dgArticolo.Columns(strName).DisplayIndex = intIndex
                    intConta = intConta + 1
                End If
            Next

            'Metto la colonna selezione sempre come prima colonna
            _seleziona.DisplayIndex = 0
        End If

        ' Re-enables saving, so user resizes and moves after the restore are persisted.
        bitAvviSpostamentoColonne = True
    End Sub

    ''' <summary>
    ''' Persists the resized column's width for the active document type. It adds a full node when
    ''' none exists; otherwise it rewrites only the Width child.
    ''' </summary>
    Private Sub dgArticolo_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgArticolo.ColumnWidthChanged
        If bitAvviSpostamentoColonne = True Then

            Dim strNomeColonna As String = e.Column.Name
            ' The grid name comes from the sender, so the XPath matches the element name used when
            ' saving and restoring.
            Dim strNomeDatagrid As String = DirectCast(sender, System.Windows.Forms.DataGridView).Name
            Dim intLarghezza As Integer

            ' Read through the grid by the column's name, which gives the same column as e.Column.
            intLarghezza = dgArticolo.Columns(strNomeColonna).Width

            VerificaEsistDirectoryConfigurazione()

            'Controllo se trovo il file Colonne.xml
            If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
                Dim documento As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
                documento.WriteStartDocument(True)
                documento.Formatting = Formatting.Indented
                documento.Indentation = 2
                documento.WriteStartElement("ColonneDg") : documento.WriteEndElement()
                documento.WriteEndDocument()
                documento.Close()
            End If

            'Aggiorno la larghezza di una colonna filtrando l'ID del tipo documento
            'I tipi documento 0 sono normali ricerche articoli, le prenderò in considerazione quando creerò la logica per il salvataggio della posizione delle colonne nella configurazione generale
            If Not intTipoDocAttivo = Nothing Then
                ' Only reached for non-zero document types, so widths for type 0 are never written
                ' here.
                Dim xmlSelezionaNodo As New XmlDocument()
                xmlSelezionaNodo.Load(pathCartellaConfig() & "\Colonne.xml")
                'Caso in cui non trovo con nessun attributo il nodo, lo devo aggiungere, altrimenti lo aggiorno
                If xmlSelezionaNodo.SelectNodes("/ColonneDg/" & strNomeDatagrid & "[@IDTipoDoc='" & intTipoDocAttivo & "' and @Col='" & strNomeColonna & "']").Count = 0 Then
                    'Devo aggiungere

                    'Procedure salvataggio posizione colonne
                    Dim strNomeColonnaPosizione As String = e.Column.Name
                    ' A new node captures the column's full current state, not only its width, so
                    ' a later restore has all five values.
                    Dim strIndice As Integer = e.Column.DisplayIndex
                    Dim strHeaderTextPosizione As String = e.Column.HeaderText
                    Dim strLarghezzaPosizione As Integer = e.Column.Width
                    Dim bitVisiblePosizione As Boolean = e.Column.Visible

                    Dim xmlDoc As New XmlDocument()
                    xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")

                    'Creazione nodo livello 1
                    Dim xmlNode1 As XmlNode = xmlDoc.CreateNode(XmlNodeType.Element, strNomeDatagrid, Nothing)
                    'Creazione primo attributo nodo livello 1
                    Dim xmlAttributeIDTipoDoc As XmlAttribute = xmlDoc.CreateAttribute("IDTipoDoc") : xmlAttributeIDTipoDoc.Value = intTipoDocAttivo : xmlNode1.Attributes.Append(xmlAttributeIDTipoDoc)
                    'Creazione secondo attributo nodo livello 1
                    Dim xmlAttributeCol As XmlAttribute = xmlDoc.CreateAttribute("Col") : xmlAttributeCol.Value = strNomeColonnaPosizione : xmlNode1.Attributes.Append(xmlAttributeCol)
                    xmlDoc.DocumentElement.AppendChild(xmlNode1)

                    'Creazione nodo livello 2
                    Dim xmlNode2_Name As XmlNode = xmlDoc.CreateElement("Name") : xmlNode2_Name.InnerText = strNomeColonnaPosizione
                    Dim xmlNode2_Index As XmlNode = xmlDoc.CreateElement("Index") : xmlNode2_Index.InnerText = strIndice
                    Dim xmlNode2_Header As XmlNode = xmlDoc.CreateElement("HeaderText") : xmlNode2_Header.InnerText = strHeaderTextPosizione
                    Dim xmlNode2_Width As XmlNode = xmlDoc.CreateElement("Width") : xmlNode2_Width.InnerText = strLarghezzaPosizione
                    Dim xmlNode2_Visible As XmlNode = xmlDoc.CreateElement("Visible") : xmlNode2_Visible.InnerText = bitVisiblePosizione
                    xmlNode1.AppendChild(xmlNode2_Name)
                    xmlNode1.AppendChild(xmlNode2_Index)
                    xmlNode1.AppendChild(xmlNode2_Header)
                    xmlNode1.AppendChild(xmlNode2_Width)
                    xmlNode1.AppendChild(xmlNode2_Visible)
                    xmlDoc.DocumentElement.AppendChild(xmlNode1)
                    xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")
                Else
                    ' Existing node: only the width is rewritten. Index, HeaderText and Visible
                    ' keep their stored values.
                    Dim xmlDocumento = New XmlDocument : xmlDocumento.Load(pathCartellaConfig() & "\Colonne.xml")
                    ' Item(3) is the fourth child, which is Width because every writer in this
                    ' class appends Name, Index, HeaderText, Width and Visible in that order.
                    ' Resizing to 120 stores 120 there.
                    xmlDocumento.SelectSingleNode("/ColonneDg/" & strNomeDatagrid & "[@IDTipoDoc='" & intTipoDocAttivo & "' and @Col='" & strNomeColonna & "']").ChildNodes.Item(3).InnerText = intLarghezza
                    xmlDocumento.Save(pathCartellaConfig() & "\Colonne.xml")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Persists a moved column by deleting its node for the active document type and appending a
    ''' fresh one with all current values. This handler has no check on the document type, so it
    ''' also writes nodes for type 0.
    ''' </summary>
    Private Sub dgArticolo_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgArticolo.ColumnDisplayIndexChanged
        If bitAvviSpostamentoColonne = True Then

            Dim strNomeDatagrid As String = DirectCast(sender, System.Windows.Forms.DataGridView).Name

            VerificaEsistDirectoryConfigurazione()

            'Controllo se trovo il file Colonne.xml
            If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
                Dim documento As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
                documento.WriteStartDocument(True)
                documento.Formatting = Formatting.Indented
                documento.Indentation = 2
                documento.WriteStartElement("ColonneDg") : documento.WriteEndElement()
                documento.WriteEndDocument()
                documento.Close()
            End If

            'Procedure salvataggio posizione colonne
            Dim strNomeColonnaPosizione As String = e.Column.Name
            ' DisplayIndex is read when the event fires, so it is the column's new position.
            Dim strIndice As Integer = e.Column.DisplayIndex
            Dim strHeaderText As String = e.Column.HeaderText
            Dim strLarghezza As Integer = e.Column.Width
            Dim bitVisible As Boolean = e.Column.Visible

            'Salvo la posizione delle colonne, silezionando un nodo filtrando per tipo documento
            'Prima cancello tutto il ramo
            Dim xmlSelezionaNodo As New XmlDocument()
            xmlSelezionaNodo.Load(pathCartellaConfig() & "\Colonne.xml")
            ' The delete runs only when a matching node exists. Otherwise the code goes straight
            ' to creating one, so each column keeps exactly one node per type.
            If xmlSelezionaNodo.SelectNodes("/ColonneDg/" & strNomeDatagrid & "[@IDTipoDoc='" & intTipoDocAttivo & "' and @Col='" & strNomeColonnaPosizione & "']").Count <> 0 Then
                Dim xml As New XmlDocument()
                xml.Load(pathCartellaConfig() & "\Colonne.xml")
                Dim list_Nodes As XmlNode = xml.SelectSingleNode("/ColonneDg/" & strNomeDatagrid & "[@IDTipoDoc='" & intTipoDocAttivo & "' and @Col='" & strNomeColonnaPosizione & "']")
                ' Removal is saved before the reload below. The recreated node is then appended to
                ' a file that no longer holds the old one, and it ends up last under the root.
                list_Nodes.ParentNode.RemoveChild(list_Nodes) : xml.Save(pathCartellaConfig() & "\Colonne.xml")
            End If

            'Ricreo tutti i nodi, dopo che ho cancellato tutto il ramo
            Dim xmlDoc As New XmlDocument()
            ' Reloaded after the delete so the new node is added to the saved state, not to the
            ' copy loaded before removal.
            xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")

            'Creazione nodo livello 1
            Dim xmlNode1 As XmlNode = xmlDoc.CreateNode(XmlNodeType.Element, strNomeDatagrid, Nothing)
            'Creazione primo attributo nodo livello 1
            Dim xmlAttributeIDTipoDoc As XmlAttribute = xmlDoc.CreateAttribute("IDTipoDoc") : xmlAttributeIDTipoDoc.Value = intTipoDocAttivo : xmlNode1.Attributes.Append(xmlAttributeIDTipoDoc)
            'Creazione secondo attributo nodo livello 1
            Dim xmlAttributeCol As XmlAttribute = xmlDoc.CreateAttribute("Col") : xmlAttributeCol.Value = strNomeColonnaPosizione : xmlNode1.Attributes.Append(xmlAttributeCol)
            xmlDoc.DocumentElement.AppendChild(xmlNode1)

            'Creazione nodo livello 2
            Dim xmlNode2_Name As XmlNode = xmlDoc.CreateElement("Name") : xmlNode2_Name.InnerText = strNomeColonnaPosizione
            Dim xmlNode2_Index As XmlNode = xmlDoc.CreateElement("Index") : xmlNode2_Index.InnerText = strIndice
            Dim xmlNode2_Header As XmlNode = xmlDoc.CreateElement("HeaderText") : xmlNode2_Header.InnerText = strHeaderText
            Dim xmlNode2_Width As XmlNode = xmlDoc.CreateElement("Width") : xmlNode2_Width.InnerText = strLarghezza
            Dim xmlNode2_Visible As XmlNode = xmlDoc.CreateElement("Visible") : xmlNode2_Visible.InnerText = bitVisible
            xmlNode1.AppendChild(xmlNode2_Name)
            xmlNode1.AppendChild(xmlNode2_Index)
            xmlNode1.AppendChild(xmlNode2_Header)
            xmlNode1.AppendChild(xmlNode2_Width)
            xmlNode1.AppendChild(xmlNode2_Visible)
            xmlDoc.DocumentElement.AppendChild(xmlNode1)
            xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")
        End If
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click
        ' Sends Ctrl+C to whichever control has keyboard focus, so the copy acts on that control,
        ' not necessarily the one the menu was opened on.
        SendKeys.Send("^c")
    End Sub

    Private Sub IncollaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncollaToolStripMenuItem.Click
        ' Sends Ctrl+V to the focused control in the same way.
        SendKeys.Send("^v")
    End Sub

    Private Sub ImpostaComeUltimoFocusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpostaComeUltimoFocusToolStripMenuItem.Click
        ' SourceControl is the control the context menu was opened on. The item's Owner must be a
        ' ContextMenuStrip, or DirectCast throws.
        Dim strNomeSourceControl As String = DirectCast(DirectCast(sender, System.Windows.Forms.ToolStripItem).Owner, System.Windows.Forms.ContextMenuStrip).SourceControl.Name
        ' Stores that control's name under the key UltimoFocus for this form.
        ' ultimoFocusSelezionato later reads it back to pick where focus starts.
        _Agg_StatoCampoTesto("UltimoFocus", Me.Name, strNomeSourceControl)
    End Sub

    ''' <summary>
    ''' Moves focus to the search field saved through the context menu. An unsaved, empty or unknown
    ''' name falls back to txtCodArticolo.
    ''' </summary>
    Public Sub ultimoFocusSelezionato()
        ' Names are matched exactly as stored, so a renamed control will no longer match and focus
        ' goes to the default field.
        Dim chkUltimoFocus As String = _VisStatoCampoTesto("UltimoFocus", Me.Name)

        Select Case chkUltimoFocus
            Case "txtDescrizione"
                txtDescrizione.Focus()
            Case "txtCodArticolo"
                txtCodArticolo.Focus()
            Case "txtBarcode"
                txtBarcode.Focus()
            Case "txtCodArticoloSost"
                txtCodArticoloSost.Focus()
            Case "cmbCategoria"
                cmbCategoria.Focus()
            Case "cmbMarca"
                cmbMarca.Focus()
            Case "cmbFornitore"
                cmbFornitore.Focus()
            Case Else
                txtCodArticolo.Focus()
        End Select
    End Sub
End Class
