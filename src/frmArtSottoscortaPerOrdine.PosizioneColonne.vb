Imports System.Xml
Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the saved width, visibility and position of each column for the current document
    ''' key. It then forces the fixed columns into place. Call it after the columns exist, because
    ''' it looks them up by name.
    ''' </summary>
    Public Sub AggiornaPosizioneColonne(ByVal strNomeDatagrid As String) ''controlla se il file di configurazione dei datagridview è stato creato

        'Settaggio proprieta datagridview
        bitAvviSpostamentoColonne = False
        Dim IDTipoDocumento As Integer = intTipoDocumento + 100  'OrdineForn = 104
        ' With no configuration file the defaults are applied and the method returns. The file is
        ' first written by the handlers, once the gate is open and the user resizes or moves a
        ' column.
        If Not System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") Then

            SerialeLotto.Visible = False
            DataScadLotto.Visible = False
            DataProdLotto.Visible = False
            col_ModArticolo.Visible = False
            ' The selection checkbox always comes first, so the fixed columns below can take
            ' positions 1 to 5.
            Col_SelezionaInDg.DisplayIndex = 0

            ' Only the supplier-order key shows the reference supplier, stock, minimum and ordered
            ' quantities before the quantity to order. Other keys hide the minimum and ordered
            ' columns and use the short header.
            If IDTipoDocumento = 104 Then
                NomeFornitoreRif.Visible = True
                NomeFornitoreRif.DisplayIndex = 1
                Giacenza.Visible = True
                Giacenza.DisplayIndex = 2
                Giacenza.DefaultCellStyle.ForeColor = Color.Red

                col_quantitàMinima.Visible = True
                col_quantitàMinima.DisplayIndex = 3
                col_quantitàMinima.DefaultCellStyle.ForeColor = System.Drawing.Color.FromArgb(44, 149, 207)
                col_quantitàOrdinata.Visible = True
                col_quantitàOrdinata.DisplayIndex = 4
                col_quantitàOrdinata.DefaultCellStyle.ForeColor = Color.Green
                Quantità.Visible = True
                Quantità.HeaderText = "Qtà da Ordinare"
                Quantità.DisplayIndex = 5

            Else
                col_quantitàMinima.Visible = False
                col_quantitàOrdinata.Visible = False
                Quantità.HeaderText = "Qtà"
            End If

            ' Defaults are in place, so from now on user changes are saved.
            bitAvviSpostamentoColonne = True

            Exit Sub
        End If

        ' Takes the direct children of the ColonneDg root whose element name equals the grid name.
        ' Each child holds one column entry for one document key.
        Dim loadDgvs = XElement.Load(pathCartellaConfig() & "\Colonne.xml").Elements(strNomeDatagrid)
        Dim intColonneTrovate As Integer = 0

        ' Keeps only the entries for this document key and applies them in ascending Index order.
        ' Setting a DisplayIndex shifts the other columns, so placing the lowest first lets later
        ' entries land where they were saved. For example, entries with Index 0, 1 and 2 end up in
        ' that order.
        For Each a In From el In loadDgvs
                      Let _Name = el.Element("Name")
                      Let _Index = CInt(el.Element("Index"))
                      Let _HeaderText = el.Element("HeaderText")
                      Let _Width = el.Element("Width")
                      Let _Visible = el.Element("Visible")
                      Let _Attributo = el.Attribute("IDTipoDoc")
                      Where CInt(_Attributo) = IDTipoDocumento
                      Order By _Index
                      Select _Name, _Index, _HeaderText, _Width, _Visible, _Attributo
            Dim IDTipoDoc As Integer = CInt(a._Attributo)
            ' The values are read back from text the handlers wrote with CStr, such as "True" and
            ' "120", and converted to the column's types.
            Dim strCol As String = CStr(a._Name), index As Integer = a._Index, HeaderText As String = CStr(a._HeaderText), intWidth As Integer = CInt(a._Width), ivisible As Boolean = CBool(a._Visible)

            If IDTipoDoc = IDTipoDocumento Then
                ' The saved Name must match a column of dgDettagli, because the collection indexer
                ' by name gives Nothing when no column has that name.
                dgDettagli.Columns(strCol).Width = intWidth
                dgDettagli.Columns(strCol).Visible = ivisible
                dgDettagli.Columns(strCol).DisplayIndex = index
                intColonneTrovate = intColonneTrovate + 1
            End If

        Next

        ' These settings run after the saved layout and override it. The lot and edit columns
        ' therefore stay hidden whatever the file says, and for key 104 the supplier and quantity
        ' columns always keep positions 1 to 5.
        SerialeLotto.Visible = False
        DataScadLotto.Visible = False
        DataProdLotto.Visible = False
        col_ModArticolo.Visible = False
        Col_SelezionaInDg.DisplayIndex = 0

        If IDTipoDocumento = 104 Then
            NomeFornitoreRif.Visible = True
            NomeFornitoreRif.DisplayIndex = 1
            Giacenza.Visible = True
            Giacenza.DisplayIndex = 2
            Giacenza.DefaultCellStyle.ForeColor = Color.Red

            col_quantitàMinima.Visible = True
            col_quantitàMinima.DisplayIndex = 3
            col_quantitàMinima.DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
            col_quantitàOrdinata.Visible = True
            col_quantitàOrdinata.DisplayIndex = 4
            col_quantitàOrdinata.DefaultCellStyle.ForeColor = Color.Green
            Quantità.Visible = True
            Quantità.HeaderText = "Qtà da Ordinare"
            Quantità.DisplayIndex = 5

        Else
            col_quantitàMinima.Visible = False
            col_quantitàOrdinata.Visible = False
            Quantità.HeaderText = "Qtà"
        End If

        ' The layout is applied, so user resizing and moving are recorded again.
        bitAvviSpostamentoColonne = True


    End Sub
    ''' <summary>
    ''' Saves a column's new width under the grid name, the document key and the column name. It
    ''' updates an existing entry, or else adds a full entry with the column's current index,
    ''' header, width and visibility.
    ''' </summary>
    Private Sub dgDettagli_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles dgDettagli.ColumnWidthChanged
        If Not bitAvviSpostamentoColonne Then
            Exit Sub
        End If

        Dim IDTipoDoc As Integer = intTipoDocumento + 100
        Dim strColonna As String
        Dim strNomeDtaGrid As String

        strColonna = e.Column.Name
        strNomeDtaGrid = CType(sender, DataGridView).Name
        Dim intLarg As Integer = dgDettagli.Columns(strColonna).Width

        ' Makes sure the configuration folder exists, then creates the file with only an empty
        ' ColonneDg root. The later Load and SelectNodes calls need a document with that root.
        VerificaEsistDirectoryConfigurazione()
        If Not System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
            Dim objXMLCreazione As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            objXMLCreazione.WriteStartDocument(True)
            objXMLCreazione.Formatting = Formatting.Indented
            objXMLCreazione.Indentation = 2
            objXMLCreazione.WriteStartElement("ColonneDg")
            objXMLCreazione.WriteEndElement()
            objXMLCreazione.WriteEndDocument()
            objXMLCreazione.Close()
        End If

        If IDTipoDoc = 0 Then
            Exit Sub
        End If

        Dim objElementSelect As New XmlDocument
        objElementSelect.Load(pathCartellaConfig() & "\Colonne.xml")

        ' For example, with the grid dgDettagli, key 104 and column Giacenza, this selects
        ' /ColonneDg/dgDettagli[@IDTipoDoc='104' and @Col='Giacenza'].
        Dim colElementSelect As XmlNodeList = objElementSelect.SelectNodes("/ColonneDg/" & strNomeDtaGrid & "[@IDTipoDoc='" &
                                  IDTipoDoc & "' and @Col='" & strColonna & "']")
        ' An entry already exists, so only its width changes. The other stored values stay as they
        ' were last written.
        If colElementSelect.Count <> 0 Then

            Dim objXMLDocModif As New XmlDocument
            objXMLDocModif.Load(pathCartellaConfig() & "\Colonne.xml")
            objXMLDocModif.SelectSingleNode("/ColonneDg/" & strNomeDtaGrid & "[@IDTipoDoc='" &
                                           IDTipoDoc & "' and @Col='" & strColonna & "']").ChildNodes(3).InnerText = CStr(intLarg)
            objXMLDocModif.Save(pathCartellaConfig() & "\Colonne.xml")
        Else

            ' No entry yet, so all five values are taken from the column as it is now.
            Dim strCol As String = e.Column.Name
            Dim index As Integer = e.Column.DisplayIndex
            Dim HeaderText As String = e.Column.HeaderText
            Dim intWidth As Integer = e.Column.Width
            Dim ivisible As Boolean = e.Column.Visible

            Dim objXMLDoc As New XmlDocument
            objXMLDoc.Load(pathCartellaConfig() & "\Colonne.xml")
            ' The entry element is named after the grid, which is what AggiornaPosizioneColonne
            ' reads with Elements(strNomeDatagrid). The two attributes are the key that the
            ' lookups above match on.
            Dim objNode As XmlNode = objXMLDoc.CreateNode(XmlNodeType.Element, strNomeDtaGrid, Nothing)
            Dim attrIDTipoDoc As XmlAttribute = objXMLDoc.CreateAttribute("IDTipoDoc")
            attrIDTipoDoc.Value = CStr(IDTipoDoc)
            objNode.Attributes.Append(attrIDTipoDoc)
            Dim attrCodaz As XmlAttribute = objXMLDoc.CreateAttribute("Col")
            attrCodaz.Value = strCol
            objNode.Attributes.Append(attrCodaz)
            objXMLDoc.DocumentElement.AppendChild(objNode)

            Dim objNodeCol As XmlNode = objXMLDoc.CreateElement("Name")
            objNodeCol.InnerText = strCol
            Dim objNodeDispIndex As XmlNode = objXMLDoc.CreateElement("Index")
            objNodeDispIndex.InnerText = CStr(index)
            Dim objNodeHeader As XmlNode = objXMLDoc.CreateElement("HeaderText")
            objNodeHeader.InnerText = HeaderText
            Dim objNodeWidth As XmlNode = objXMLDoc.CreateElement("Width")
            objNodeWidth.InnerText = CStr(intWidth)
            Dim objNodeVisible As XmlNode = objXMLDoc.CreateElement("Visible")
            objNodeVisible.InnerText = CStr(ivisible)

            objNode.AppendChild(objNodeCol)
            objNode.AppendChild(objNodeDispIndex)
            objNode.AppendChild(objNodeHeader)
            objNode.AppendChild(objNodeWidth)
            objNode.AppendChild(objNodeVisible)

            objXMLDoc.DocumentElement.AppendChild(objNode)
            objXMLDoc.Save(pathCartellaConfig() & "\Colonne.xml")
        End If

    End Sub

    ''' <summary>
    ''' Records a column's new position by deleting any existing entry for this grid, key and
    ''' column, then appending a fresh one. In this way Index, width, header and visibility are all
    ''' refreshed together.
    ''' </summary>
    Private Sub dgDettagli_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles dgDettagli.ColumnDisplayIndexChanged
        If Not bitAvviSpostamentoColonne Then
            Exit Sub
        End If

        Dim strNomeDtaGrid As String = CType(sender, DataGridView).Name

        VerificaEsistDirectoryConfigurazione()
        If Not System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
            Dim objXMLCreazione As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            objXMLCreazione.WriteStartDocument(True)
            objXMLCreazione.Formatting = Formatting.Indented
            objXMLCreazione.Indentation = 2
            objXMLCreazione.WriteStartElement("ColonneDg")
            objXMLCreazione.WriteEndElement()
            objXMLCreazione.WriteEndDocument()
            objXMLCreazione.Close()
        End If

        Dim strCol As String = e.Column.Name
        Dim index As Integer = e.Column.DisplayIndex
        Dim HeaderText As String = e.Column.HeaderText
        Dim intWidth As Integer = e.Column.Width
        Dim ivisible As Boolean = e.Column.Visible
        Dim IDTipoDoc As Integer = intTipoDocumento + 100

        Dim objElementSelect As New XmlDocument
        objElementSelect.Load(pathCartellaConfig() & "\Colonne.xml")

        Dim colElementSelect As XmlNodeList =
            objElementSelect.SelectNodes("/ColonneDg/" & strNomeDtaGrid & "[@IDTipoDoc='" & IDTipoDoc & "' and @Col='" & strCol & "']")

        ' The document is saved with the old entry removed, and the next Load reads that saved
        ' state. This leaves exactly one entry per column and key.
        If colElementSelect.Count <> 0 Then
            Dim objXMLDocModif As New XmlDocument
            objXMLDocModif.Load(pathCartellaConfig() & "\Colonne.xml")
            Dim NodeToDelete As XmlNode = objXMLDocModif.SelectSingleNode("/ColonneDg/" & strNomeDtaGrid & "[@IDTipoDoc='" & IDTipoDoc & "' and @Col='" & strCol & "']")
            NodeToDelete.ParentNode.RemoveChild(NodeToDelete)
            objXMLDocModif.Save(pathCartellaConfig() & "\Colonne.xml")
        End If

        ' The rebuilt entry has the same shape and child order as the one built in
        ' dgDettagli_ColumnWidthChanged. That order is needed by the ChildNodes(3) width update
        ' there.
        Dim objXMLDoc As New XmlDocument
        objXMLDoc.Load(pathCartellaConfig() & "\Colonne.xml")
        Dim objNode As XmlNode = objXMLDoc.CreateNode(XmlNodeType.Element, strNomeDtaGrid, Nothing)
        Dim attrIDTipoDoc As XmlAttribute = objXMLDoc.CreateAttribute("IDTipoDoc")
        attrIDTipoDoc.Value = CStr(IDTipoDoc)
        objNode.Attributes.Append(attrIDTipoDoc)
        Dim attrCodaz As XmlAttribute = objXMLDoc.CreateAttribute("Col")
        attrCodaz.Value = strCol
        objNode.Attributes.Append(attrCodaz)
        objXMLDoc.DocumentElement.AppendChild(objNode)

        Dim objNodeCol As XmlNode = objXMLDoc.CreateElement("Name")
        objNodeCol.InnerText = strCol
        Dim objNodeDispIndex As XmlNode = objXMLDoc.CreateElement("Index")
        objNodeDispIndex.InnerText = CStr(index)
        Dim objNodeHeader As XmlNode = objXMLDoc.CreateElement("HeaderText")
        objNodeHeader.InnerText = HeaderText
        Dim objNodeWidth As XmlNode = objXMLDoc.CreateElement("Width")
        objNodeWidth.InnerText = CStr(intWidth)
        Dim objNodeVisible As XmlNode = objXMLDoc.CreateElement("Visible")
        objNodeVisible.InnerText = CStr(ivisible)

        objNode.AppendChild(objNodeCol)
        objNode.AppendChild(objNodeDispIndex)
        objNode.AppendChild(objNodeHeader)
        objNode.AppendChild(objNodeWidth)
        objNode.AppendChild(objNodeVisible)

        objXMLDoc.DocumentElement.AppendChild(objNode)
        objXMLDoc.Save(pathCartellaConfig() & "\Colonne.xml")

    End Sub

    ''' <summary>
    ''' Puts a chosen tax rate on one row. An ID of 0 shows the prompt text instead of a
    ''' description, and the "(Apri...)" suffix marks the link cell. The VAT-inclusive price is then
    ''' taken from the four-decimal unit price, and CalcoliInDettagli is run for that row.
    ''' </summary>
    Public Sub MOdificaAliquotaInDg(ByVal int_IDCodIva As Integer,
                            ByVal DescrAliqIva As String, ByVal numRiga As Integer)
        Dim PrezzoIvaInclusa As Decimal
        If int_IDCodIva = 0 Then
            dgDettagli.Item("AliquotaIVA", numRiga).Value = "Scegliere Aliquota"
        Else
            dgDettagli.Item("AliquotaIVA", numRiga).Value = DescrAliqIva & "  (Apri...)"
        End If

        ' The ID is stored before CalcoloIVA is called. CalcoloIVA receives that same ID together
        ' with the unit price of this row.
        dgDettagli.Item("IDCodIva", numRiga).Value = int_IDCodIva
        PrezzoIvaInclusa = CalcoloIVA(CDec(dgDettagli.Item("PrzUnit4dec", numRiga).Value), int_IDCodIva)
        dgDettagli.Item("PrzIvaIncl", numRiga).Value = PrezzoIvaInclusa
        CalcoliInDettagli(numRiga)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the tax rate: an ID of 0 selects the placeholder link text, and
    ''' any other ID shows its description with the "(Apri...)" suffix.
    ''' </summary>
    Public Sub ModificaTipoContoInDg(ByVal intID As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        If intID = 0 Then
            dgDettagli.Item("colTipoConto", numRiga).Value = "Tipo di Conto  (Apri...)"
        Else
            dgDettagli.Item("colTipoConto", numRiga).Value = Descriz & "  (Apri...)"
        End If

        dgDettagli.Item("IDTipoConto", numRiga).Value = intID

    End Sub

    ''' <summary>
    ''' Counts the rows that hold the same article as row numRiga, and the count includes that row
    ''' itself. For example, an article in rows 2 and 5 gives Quanti = 2, so the user may be asked
    ''' to give one supplier to all of them.
    ''' </summary>
    Public Sub ModificaFornitoreRifInDg(ByVal intIDFornitoreRIf As Integer, ByVal strFornitoreRif As String, ByVal numRiga As Integer)
        Dim ValoreRigaSelezionata = dgDettagli.Item("IDarticolo", numRiga).Value
        Dim indexriga As Integer
        Dim Quanti As Integer
        Do Until indexriga = dgDettagli.RowCount
            If dgDettagli.Item("IDarticolo", indexriga).Value = ValoreRigaSelezionata Then
                Quanti = Quanti + 1
            End If
            indexriga = indexriga + 1
        Loop
        ' Yes sets the supplier on every matching row and returns. No turns the question off and
        ' falls through, so that only row numRiga is changed.
        If Quanti > 1 And ripetimessaggioStessoFornitore = True Then
            If MessageBox.Show("In questo ordine l'articolo è inserito più volte." & vbCrLf & "Si desidera associare lo stesso fornitore a tutti gli articoli?",
                               "Associazione fornitore", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                Dim Righe As Integer
                Do Until Righe = dgDettagli.RowCount
                    If dgDettagli.Item("IDarticolo", Righe).Value = ValoreRigaSelezionata Then
                        ' A supplier ID of 0 clears the displayed name but still stores 0 as the
                        ' ID.
                        If intIDFornitoreRIf = 0 Then
                            dgDettagli.Item("NomeFornitoreRif", Righe).Value = ""
                        Else
                            dgDettagli.Item("NomeFornitoreRif", Righe).Value = strFornitoreRif
                        End If
                        dgDettagli.Item("IdFornRiferimento", Righe).Value = intIDFornitoreRIf
                    End If
                    Righe = Righe + 1
                Loop
                Exit Sub
            Else
                ripetimessaggioStessoFornitore = False
            End If
        End If

        ' Applies the change to the selected row only. This happens when the article appears once,
        ' when the question is off, or when the user declined.
        If intIDFornitoreRIf = 0 Then
            dgDettagli.Item("NomeFornitoreRif", numRiga).Value = ""
        Else
            dgDettagli.Item("NomeFornitoreRif", numRiga).Value = strFornitoreRif
        End If
        dgDettagli.Item("IdFornRiferimento", numRiga).Value = intIDFornitoreRIf

    End Sub

End Class
