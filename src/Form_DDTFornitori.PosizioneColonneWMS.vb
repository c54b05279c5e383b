Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Xml
Imports ClosedXML.Excel
Imports Microsoft.Reporting.WinForms

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the saved layout for one grid and the current document type. It selects the
    ''' elements named strNomeDatagrid whose IDTipoDoc attribute equals intTipoDocumento, then
    ''' applies width, visibility and display index from the lowest saved Index upward.
    ''' strNomeDatagrid must equal the grid's Name, because the handlers below use that name as the
    ''' element name when saving.
    ''' </summary>
    Sub AggiornaPosizioneColonne(ByVal strNomeDatagrid As String)
        ' Turned off first so that the Width, Visible and DisplayIndex assignments below don't
        ' trigger the save handlers and rewrite the file while it is being applied.
        bitAvviSpostamentoColonne = False
        ' With no file there is nothing to restore, so saving is switched on at once; the first
        ' resize or move will then create the file.
        If Not File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
            bitAvviSpostamentoColonne = True
            Exit Sub
        End If
        'per le colonne eliminate in modifica dettaglio si ha che il controllo della lunghezza delle colonne non riporta il valore 0, si ha necessita di verificare le visibili
        Dim ColInVisibili = From el In XElement.Load(pathCartellaConfig() & "\Colonne.xml").Elements(strNomeDatagrid)
                            Let Name = el.Element("Name")
                            Let Index = CInt(el.Element("Index"))
                            Let HeaderText = el.Element("HeaderText")
                            Let Width = el.Element("Width")
                            Let Visible = el.Element("Visible")
                            Let Attributo = el.Attribute("IDTipoDoc")
                            Where CDbl(el.Attribute("IDTipoDoc").Value) = Me.intTipoDocumento
                            Order By Index
                            Select Name, Index, HeaderText, Width, Visible, Attributo
        Dim Cont As Integer = 0
        ' Each item carries the raw XElement/XAttribute objects; the CInt, CStr and CBool calls
        ' below convert their text. Width and Index must be integer text, and Visible must be the
        ' "True"/"False" text written by CStr(Boolean) in the handlers.
        For Each din In ColInVisibili
            Dim intAttributo As Integer = CInt(din.Attributo)
            Dim strName As String = CStr(din.Name)
            Dim intIndex As Integer = din.Index
            Dim strHeaderText As String = CStr(din.HeaderText)
            Dim intWidth As Integer = CInt(din.Width)
            Dim bitVisible As Boolean = CBool(din.Visible)
            If intAttributo = Me.intTipoDocumento Then
                ' Every Name stored for this grid and document type must match an existing column
                ' of dgDettagli; an unknown name gives no column and the property access fails.
                Me.dgDettagli.Columns(strName).Width = intWidth
                Me.dgDettagli.Columns(strName).Visible = bitVisible
                ' A saved Index must be a valid display position for the current column count. For
                ' example, with 10 columns it must be between 0 and 9.
                Me.dgDettagli.Columns(strName).DisplayIndex = intIndex
                Cont += 1
            End If
        Next
        ' Saving is switched back on only after every matching column has been applied.
        bitAvviSpostamentoColonne = True
    End Sub

    ''' <summary>
    ''' Stores a resized column's width for the current document type. If an entry for this grid,
    ''' type and column exists, only its Width child is rewritten. Otherwise a complete entry is
    ''' added with name, display index, header text, width and visibility taken from the column.
    ''' </summary>
    Private Sub dgDettagli_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgDettagli.ColumnWidthChanged
        If bitAvviSpostamentoColonne Then
            Dim strColumn As String = e.Column.Name
            ' The grid's Name becomes the XML element name, so it must be a valid XML name and
            ' must match what AggiornaPosizioneColonne is later given.
            Dim strDatagrid As String = CType(sender, DataGridView).Name
            Dim intValore As Integer = dgDettagli.Columns(strColumn).Width
            Dim doc As XmlDocument
            ' The configuration folder must exist before the file can be created in it.
            VerificaEsistDirectoryConfigurazione()
            'se il file non esiste lo creo
            If Not File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
                ' Creates a file holding only an empty ColonneDg root, so the later Load and
                ' DocumentElement calls always find a root element.
                Dim xtwNewXMLfile As XmlTextWriter = New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
                xtwNewXMLfile.WriteStartDocument(True)
                xtwNewXMLfile.Formatting = System.Xml.Formatting.Indented
                xtwNewXMLfile.Indentation = 2
                'scrive l'elemento root
                xtwNewXMLfile.WriteStartElement("ColonneDg")

                'terminate root element
                xtwNewXMLfile.WriteEndElement()

                'termina il documento
                xtwNewXMLfile.WriteEndDocument()

                'close the XmlTextWriter
                xtwNewXMLfile.Close()
            End If

            'definisco gli oggeti da utilizare
            Dim documentoXmlTree As XmlDocument
            Dim documentoNodeTree As XmlDocument
            Dim nodoCriterioTree As XmlNode
            Dim nodoElementNameTree As XmlNode
            Dim nodoElementIndexTree As XmlNode
            Dim nodoElementVisibleTree As XmlNode
            Dim nodoElementHeaderTextTree As XmlNode
            Dim nodoElementWidthTree As XmlNode

            ' Type 0 stores no width. The empty file may already have been created above.
            If Me.intTipoDocumento = 0 Then Exit Sub
            'posiziono il file di configurazione a (root node) ColonneDg...
            documentoNodeTree = New XmlDocument()
            ' This copy is used only to count matching entries; the edit below works on a freshly
            ' loaded document.
            documentoNodeTree.Load(pathCartellaConfig() & "\Colonne.xml")
            'e verifico se esiste un nodo padre...
            Dim COLEsiste As XmlNodeList = documentoNodeTree.SelectNodes("/ColonneDg/" & strDatagrid & "[@IDTipoDoc='" & CStr(Me.intTipoDocumento) & "' and @Col='" & strColumn & "']")
            Select Case COLEsiste.Count()
                'se esiste, modifico soltanto il valore del figlio 2 (nodeWidth) con il nuovo valore passato per parametro
                Case Is <> 0
                    ' e posiziono il file di configurazione a (figlio) di Colonne il nodo che corrisponde alla lunghezza...
                    'ovvero /ColonneDg/@IDTipoDoc='32' und @Col='CodArticolo']/Width
                    documentoXmlTree = New XmlDocument()
                    documentoXmlTree.Load(pathCartellaConfig() & "\Colonne.xml")
                    ' Item(3) is the fourth child, Width, given the fixed child order Name, Index,
                    ' HeaderText, Width, Visible that both handlers write. Index, header and
                    ' visibility keep their stored values here.
                    documentoXmlTree.SelectSingleNode("/ColonneDg/" & strDatagrid & "[@IDTipoDoc='" & CStr(Me.intTipoDocumento) & "' and @Col='" & strColumn & "']").ChildNodes.Item(3).InnerText = CStr(intValore)
                    documentoXmlTree.Save(pathCartellaConfig() & "\Colonne.xml")
                    'se il nodo padre non esiste
                Case Is = 0
                    'devo creare il padre e assegnare tutti i figli
                    'che a questo punto possono essere ricavate tutte da datagrid
                    '------------------------------------------------------------
                    Dim strName As String = e.Column.Name
                    ' The whole column state is captured so that a first-time entry is complete
                    ' enough for AggiornaPosizioneColonne to restore.
                    Dim strIndex As Integer = e.Column.DisplayIndex
                    Dim strHeaderText As String = e.Column.HeaderText
                    Dim strWidth As Integer = e.Column.Width
                    Dim strVisible As Boolean = e.Column.Visible

                    'posiziono il file di configurazione a (root node) ColonneDg...
                    documentoXmlTree = New XmlDocument()
                    documentoXmlTree.Load(pathCartellaConfig() & "\Colonne.xml")
                    ' The element is created without a namespace and named after the grid,
                    ' matching the unqualified path used in the XPath queries.
                    nodoCriterioTree = documentoXmlTree.CreateNode(XmlNodeType.Element, strDatagrid, Nothing)

                    'aggiungo gli attributi IDTipoDoc e Col con rispettivi valori
                    Dim OggettoAttributoIDTipoDoc As XmlAttribute = documentoXmlTree.CreateAttribute("IDTipoDoc")
                    OggettoAttributoIDTipoDoc.Value = CStr(Me.intTipoDocumento)
                    ' The two attributes form the lookup key; the XPath queries match on both
                    ' IDTipoDoc and Col.
                    nodoCriterioTree.Attributes.Append(OggettoAttributoIDTipoDoc)
                    Dim OggettoAttributCol As XmlAttribute = documentoXmlTree.CreateAttribute("Col")
                    OggettoAttributCol.Value = strName
                    nodoCriterioTree.Attributes.Append(OggettoAttributCol)
                    'aggiungo All'elemento strDatagrid il nodo creato

                    documentoXmlTree.DocumentElement.AppendChild(nodoCriterioTree)

                    'poi creo i 5 figli con i relativi valori (n.b posso preparare prima gli elementi e poi aggiungerli al padre come ritorno da Sub senza passare per altro codice)
                    'In quanto il nodo figlio deve fornire l'indirizzo del nodo che viene rilevato nel documento xml padre successivo all'apertura del file di conf

                    'crea gli elementi
                    nodoElementNameTree = documentoXmlTree.CreateElement("Name")
                    nodoElementNameTree.InnerText = strName

                    nodoElementIndexTree = documentoXmlTree.CreateElement("Index")
                    nodoElementIndexTree.InnerText = CStr(strIndex)

                    nodoElementHeaderTextTree = documentoXmlTree.CreateElement("HeaderText")
                    nodoElementHeaderTextTree.InnerText = strHeaderText

                    nodoElementWidthTree = documentoXmlTree.CreateElement("Width")
                    nodoElementWidthTree.InnerText = CStr(strWidth)

                    nodoElementVisibleTree = documentoXmlTree.CreateElement("Visible")
                    nodoElementVisibleTree.InnerText = CStr(strVisible)

                    'aggiungo i figli al padre
                    nodoCriterioTree.AppendChild(nodoElementNameTree)
                    nodoCriterioTree.AppendChild(nodoElementIndexTree)
                    nodoCriterioTree.AppendChild(nodoElementHeaderTextTree)
                    nodoCriterioTree.AppendChild(nodoElementWidthTree)
                    ' The node is already under the root, so the next AppendChild moves it to the
                    ' end rather than copying it; the file gains a single entry.
                    nodoCriterioTree.AppendChild(nodoElementVisibleTree)
                    'e aggiugo il nodo padre al root node
                    documentoXmlTree.DocumentElement.AppendChild(nodoCriterioTree)

                    'e salvo il file di configurazione
                    documentoXmlTree.Save(pathCartellaConfig() & "\Colonne.xml")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the whole entry of a moved column for the current document type. Any existing entry
    ''' is deleted and saved first. A new one is then appended with all five current values, so
    ''' width and visibility are refreshed too. There is no document-type-0 check here, so type 0
    ''' entries can be written.
    ''' </summary>
    Private Sub dgDettagli_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgDettagli.ColumnDisplayIndexChanged

        If bitAvviSpostamentoColonne Then
            Dim strDatagrid As String = CType(sender, DataGridView).Name
            VerificaEsistDirectoryConfigurazione()
            'se il file non esiste lo creo
            If Not File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
                Dim xtwNewXMLfile As XmlTextWriter = New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
                xtwNewXMLfile.WriteStartDocument(True)
                xtwNewXMLfile.Formatting = System.Xml.Formatting.Indented
                xtwNewXMLfile.Indentation = 2
                'scrive l'elemento root
                xtwNewXMLfile.WriteStartElement("ColonneDg")
                'terminate root element
                xtwNewXMLfile.WriteEndElement()

                'termina il documento
                xtwNewXMLfile.WriteEndDocument()

                'close the XmlTextWriter
                xtwNewXMLfile.Close()
            End If
            ' All five values are read from the event's column, with DisplayIndex already at its
            ' new position.
            Dim strName As String = e.Column.Name
            Dim strIndex As Integer = e.Column.DisplayIndex
            Dim strHeaderText As String = e.Column.HeaderText
            Dim strWidth As Integer = e.Column.Width
            Dim strVisible As Boolean = e.Column.Visible

            Dim documentoXmlTree As XmlDocument
            Dim documentoNodeTree As XmlDocument

            Dim nodoCriterioTree As XmlNode
            Dim nodoElementNameTree As XmlNode
            Dim nodoElementIndexTree As XmlNode
            Dim nodoElementVisibleTree As XmlNode
            Dim nodoElementHeaderTextTree As XmlNode
            Dim nodoElementWidthTree As XmlNode
            documentoNodeTree = New XmlDocument()
            ' Loaded only to test whether an entry already exists.
            documentoNodeTree.Load(pathCartellaConfig() & "\Colonne.xml")

            'e verifico se esiste un nodo padre...
            Dim COLEsiste As XmlNodeList = documentoNodeTree.SelectNodes("/ColonneDg/" & strDatagrid & "[@IDTipoDoc='" & CStr(Me.intTipoDocumento) & "' and @Col='" & strName & "']")
            ' Delete-then-add keeps one entry per grid, type and column, provided the file held at
            ' most one beforehand.
            If COLEsiste.Count <> 0 Then
                Dim documentoNodeTree1 As XmlDocument
                Dim nodoCriterioTree1 As XmlNode
                documentoNodeTree1 = New XmlDocument()
                ' The removal is saved to disk before the file is loaded again below, so the new
                ' entry is added to a file that no longer holds the old one.
                documentoNodeTree1.Load(pathCartellaConfig() & "\Colonne.xml")
                nodoCriterioTree1 = documentoNodeTree1.SelectSingleNode("/ColonneDg/" & strDatagrid & "[@IDTipoDoc='" & CStr(Me.intTipoDocumento) & "' and @Col='" & strName & "']")
                ' SelectSingleNode returns the first match only; the Count check above guarantees
                ' it is not Nothing.
                nodoCriterioTree1.ParentNode.RemoveChild(nodoCriterioTree1)
                'Salvo Il file xml senza questo padre
                documentoNodeTree1.Save(pathCartellaConfig() & "\Colonne.xml")
            End If


            'posiziono il file di configurazione a (root node) ColonneDg...
            documentoXmlTree = New XmlDocument()
            documentoXmlTree.Load(pathCartellaConfig() & "\Colonne.xml")
            ' The new entry follows the same layout as in the width handler, so Item(3) there
            ' still finds Width.
            nodoCriterioTree = documentoXmlTree.CreateNode(XmlNodeType.Element, strDatagrid, Nothing)

            'aggiungo gli attributi IDTipoDoc e Col con rispettivi valori
            Dim OggettoAttributoIDTipoDoc As XmlAttribute = documentoXmlTree.CreateAttribute("IDTipoDoc")
            OggettoAttributoIDTipoDoc.Value = CStr(Me.intTipoDocumento)

            nodoCriterioTree.Attributes.Append(OggettoAttributoIDTipoDoc)
            Dim OggettoAttributCol As XmlAttribute = documentoXmlTree.CreateAttribute("Col")
            OggettoAttributCol.Value = strName

            nodoCriterioTree.Attributes.Append(OggettoAttributCol)
            'aggiungo All'elemento strDatagrid il nodo creato
            documentoXmlTree.DocumentElement.AppendChild(nodoCriterioTree)

            'poi creo i 5 figli con i relativi valori (n.b posso preparare prima gli elementi e poi aggiungerli al padre come ritorno da Sub senza passare per altro codice)

            'crea gli elementi
            nodoElementNameTree = documentoXmlTree.CreateElement("Name")
            nodoElementNameTree.InnerText = strName

            nodoElementIndexTree = documentoXmlTree.CreateElement("Index")
            nodoElementIndexTree.InnerText = CStr(strIndex)

            nodoElementHeaderTextTree = documentoXmlTree.CreateElement("HeaderText")
            nodoElementHeaderTextTree.InnerText = strHeaderText

            nodoElementWidthTree = documentoXmlTree.CreateElement("Width")
            nodoElementWidthTree.InnerText = CStr(strWidth)

            nodoElementVisibleTree = documentoXmlTree.CreateElement("Visible")
            nodoElementVisibleTree.InnerText = CStr(strVisible)

            'aggiungo i figli al padre
            nodoCriterioTree.AppendChild(nodoElementNameTree)
            nodoCriterioTree.AppendChild(nodoElementIndexTree)
            nodoCriterioTree.AppendChild(nodoElementHeaderTextTree)
            nodoCriterioTree.AppendChild(nodoElementWidthTree)
            ' Five children are appended in the order the width handler relies on; the repeated
            ' append that follows only moves the element within the root.
            nodoCriterioTree.AppendChild(nodoElementVisibleTree)
            'e aggiugo il nodo padre al root node
            documentoXmlTree.DocumentElement.AppendChild(nodoCriterioTree)

            'e salvo il file di configurazione
            documentoXmlTree.Save(pathCartellaConfig() & "\Colonne.xml")

        End If
    End Sub

    ''' <summary>
    ''' Opens the warehouse movement dialog modally, owned by this form. It runs only when Registra
    ''' is False and a nonzero supplier ID is present, and only for document type 11. For any other
    ''' type nothing happens and no message is shown.
    ''' </summary>
    Private Sub btnMovWMS_Click(sender As System.Object, e As System.EventArgs) Handles btnMovWMS.Click
        If Not Registra Then
            Dim strIDBolla As Integer = Me.intIDBollaAcq
            Dim strIDPROPRIETARIO As Integer
            Dim strIDTipoDocumento As Integer = Me.intTipoDocumento
            'Controllo nominativo
            If Len2(Me.txtIDFornitore.Text) = 0 Then
                strIDPROPRIETARIO = 0
            Else
                ' Any non-empty text must convert to Integer; non-numeric text makes CType throw
                ' rather than reach the check below.
                strIDPROPRIETARIO = CType(Me.txtIDFornitore.Text, Integer)
            End If
            If strIDPROPRIETARIO = 0 Then
                MessageBoxAutoClose.Show("Nominativo non selezionato!", "Attenzione")
                Exit Sub
            End If
            Dim strNumDocVendita As String

            If Len2(Me.cmbNr2.Text) <> 0 Then
                strNumDocVendita = Trim(Me.cmbNr2.Text)
            End If
            'Gestione variabile Acq
            Dim strNumDocAcquisto As String = Trim(Me.txtNumDDT.Text)
            Dim frm As frmMovimWMS
            ' Only document type 11 opens the dialog.
            If strIDTipoDocumento = TDocumento.DDT_ACQUISTO Then
                frm = New frmMovimWMS
                frm.Owner = Me
                frm.IDDOC = strIDBolla
                ' The sale number is always passed empty; the purchase number is the trimmed
                ' txtNumDDT text.
                frm.NumDDTVendita = ""
                frm.NumDDTAcquisto = strNumDocAcquisto
                frm.IDPROPRIETARIO = strIDPROPRIETARIO
                frm.IDTIPODOC = strIDTipoDocumento
                frm.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Public entry point that sets the quantity of every row whose article code, lot and
    ''' expiry-date text all equal the given values, then recalculates that row. Several matching
    ''' rows are all updated; with no match nothing changes.
    ''' </summary>
    Public Sub AggiornaRigaWMS(codArt_WMS As String, qta_WMS As Decimal, numlotto_WMS As String, dataScadLotto_WMS As String)
        For Each dr As DataGridViewRow In Me.dgDettagli.Rows
            Dim intIndex = CInt(dr.Index)
            ' Each of the three cell values is converted to text; an unset cell gives an empty
            ' string.
            Dim strCodArticolo As String = CStr(Convert.ToString(dr.Cells("CodArticolo").Value))
            Dim strNumLotto As String = CStr(Convert.ToString(dr.Cells("SerialeLotto").Value))
            Dim strDataScadLotto As String = CStr(Convert.ToString(dr.Cells("DataScadLotto").Value))
            ' Matching is on text, so dataScadLotto_WMS must be in exactly the form the cell
            ' value's ToString produces; the same date in another format does not match.
            If strCodArticolo = codArt_WMS And strNumLotto = numlotto_WMS And strDataScadLotto = dataScadLotto_WMS Then
                ' Writes through the column index in nCol_Quantità rather than a column name, so
                ' that field must point at the quantity column.
                Me.dgDettagli.Item(nCol_Quantità, intIndex).Value = qta_WMS
                ' Recalculation runs right after the new quantity is written, and only for the
                ' updated row.
                Me.CalcoliInDettagli(intIndex)
            End If
        Next

    End Sub

End Class
