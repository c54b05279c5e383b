Imports System.Xml

''' <summary>
''' ColonneDg works only after the caller sets IdTipoDocumento and strNomeDatagrid and then calls
''' PopolaDg, because Load does nothing. The dialog must also have an Owner before Salva is pressed,
''' since btnOK_Click reads Owner.Name without a check.
''' </summary>
Public Class ColonneDg
    ''' <summary>
    ''' Selects which set of records the grid shows: it is compared with the IDTipoDoc attribute
    ''' when reading and written into that attribute when saving.
    ''' </summary>
    Public Property IdTipoDocumento As Integer
    ''' <summary>
    ''' Used as the element name of each column record under the root ColonneDg, both in the LINQ
    ''' query of PopolaDg and in the XPath of btnOK_Click.
    ''' </summary>
    Public Property strNomeDatagrid As String
    ''' <summary>
    ''' The grid is filled only by an explicit call to PopolaDg, never here.
    ''' </summary>
    Private Sub ColonneDg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Case-insensitive equality search that stops at the first match: with {"Prezzo","Sconto"} and
    ''' "sconto" it returns True. It returns False when MiaArray is not an array or CosaCercare is
    ''' empty.
    ''' </summary>
    Function InArray(MiaArray, CosaCercare)
        'fa lo stesso che fanno le funzioni in_array (PHP) o InStr, ma sugli array
        Dim i
        InArray = False
        If IsArray(MiaArray) And CosaCercare <> "" Then
            For i = 0 To UBound(MiaArray)
                If LCase(CosaCercare) = LCase(MiaArray(i)) Then
                    InArray = True
                    Exit For
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Reads Colonne.xml and keeps the elements named strNomeDatagrid whose IDTipoDoc equals
    ''' IdTipoDocumento, sorted by Index. It adds one grid row for each record whose Name is not in
    ''' ArrayNascondiRighe. When the file is missing, the grid stays empty.
    ''' </summary>
    Sub PopolaDg(ArrayNascondiRighe)
        If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
            ' ind is converted to Integer before Order By, so Index 10 sorts after 2 rather than
            ' before it as text would.
            Dim sa = From ogg In XElement.Load(pathCartellaConfig() & "\Colonne.xml").Elements(_strNomeDatagrid)
                     Let nam = ogg.Element("Name")
                     Let ind = CInt(ogg.Element("Index"))
                     Let headtex = ogg.Element("HeaderText")
                     Let wid = ogg.Element("Width")
                     Let vis = ogg.Element("Visible")
                     Let atIDTipoDoc = ogg.Attribute("IDTipoDoc")
                     Where ogg.Attribute("IDTipoDoc").Value = _IdTipoDocumento
                     Order By ind
                     Select Nome = nam, Indice = ind, HeadText = headtex, Larghezza = wid, Visibile = vis, Att = atIDTipoDoc

            Dim rowIndex As Integer = 0
            For Each rec In sa
                Dim iAtt As Integer = CInt(rec.Att)
                Dim strNome As String = CStr(rec.Nome)
                Dim iIndice As Integer = rec.Indice
                Dim strHeadText As String = CStr(rec.HeadText)
                Dim iLarghezza As Integer = CInt(rec.Larghezza)
                Dim bVisibile As Boolean = CBool(rec.Visibile)

                ' Hidden names are skipped here, but their XML records are left as they are,
                ' because btnOK_Click rewrites only the rows present in the grid.
                If InArray(ArrayNascondiRighe, strNome) = False AndAlso iAtt = _IdTipoDocumento Then

                    ' The row index is read from RowCount before Add, so it points at the row just
                    ' added; AllowUserToAddRows is False, so there is no placeholder row at the
                    ' end.
                    rowIndex = Me.DgColonne.RowCount
                    Me.DgColonne.Rows.Add()

                    Me.DgColonne("colName", rowIndex).Value = strNome

                    Me.DgColonne("colIndex", rowIndex).Value = iIndice

                    Me.DgColonne("colHeaderText", rowIndex).Value = strHeadText

                    Me.DgColonne("colWidth", rowIndex).Value = iLarghezza

                    Me.DgColonne("colVisible", rowIndex).Value = bVisibile

                    rowIndex = rowIndex + 1
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Moves the current row one place up by removing the same DataGridViewRow object and
    ''' reinserting it, so its cell values travel with it. The stale colIndex value is rewritten
    ''' from the row position on save.
    ''' </summary>
    Private Sub btnSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaSu.Click
        If DgColonne.Rows.Count = 0 Then
            Exit Sub
        End If
        If DgColonne.SelectedCells.Count = 0 Then
            MessageBox.Show("Selezionare la riga da spostare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim indiceRiga As Integer = DgColonne.CurrentCell.RowIndex

        ' The first row has nowhere to go.
        If indiceRiga <= 0 Then Exit Sub

        ' Rows are selected while FullRowSelect is in effect, then the mode goes back to
        ' RowHeaderSelect.
        DgColonne.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim row As DataGridViewRow = DgColonne.Rows(indiceRiga)
        DgColonne.Rows.Remove(row)
        DgColonne.Rows.Insert(indiceRiga - 1, row)
        DgColonne.Rows(indiceRiga - 1).Selected = True
        DgColonne.Item(DgColonne.Columns("colHeaderText").Index, indiceRiga - 1).Selected = True
        indiceRiga = indiceRiga - 1
        DgColonne.Refresh()
        DgColonne.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        DgColonne.CurrentRow.Selected = True
    End Sub

    ''' <summary>
    ''' Mirror of btnSpostaRigaSu_Click, reinserting the row one place lower.
    ''' </summary>
    Private Sub btnSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaGiù.Click
        If DgColonne.Rows.Count = 0 Then
            Exit Sub
        End If
        If DgColonne.SelectedCells.Count = 0 Then
            MessageBox.Show("Selezionare la riga da spostare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim indiceRiga As Integer = DgColonne.CurrentCell.RowIndex
        ' With 5 rows, index 4 is the last one and exits here.
        If indiceRiga >= DgColonne.Rows.Count - 1 Then Exit Sub
        DgColonne.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim row As DataGridViewRow = DgColonne.Rows(indiceRiga)
        DgColonne.Rows.Remove(row)
        DgColonne.Rows.Insert(indiceRiga + 1, row)
        DgColonne.Rows(indiceRiga + 1).Selected = True
        DgColonne.Item(DgColonne.Columns("colHeaderText").Index, indiceRiga + 1).Selected = True
        indiceRiga = indiceRiga + 1
        DgColonne.Refresh()
        DgColonne.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        DgColonne.CurrentRow.Selected = True
    End Sub

    ''' <summary>
    ''' For each row in display order, writes the row position into colIndex, so the on-screen order
    ''' becomes the stored Index. It then deletes the XML element whose IDTipoDoc and Col attributes
    ''' match and appends a new one with Name, Index, HeaderText, Width and Visible children. The
    ''' file is loaded and saved again for every row.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        For i = 0 To DgColonne.RowCount - 1
            ' A row moved to the top gets Index 0, the next row 1, and so on.
            Me.DgColonne("colIndex", i).Value = Me.DgColonne("colIndex", i).RowIndex

            Dim strKeyColonna As String = Me.DgColonne("colName", i).Value.ToString()
            Dim strKeyIndex As String = Me.DgColonne("colIndex", i).Value.ToString()
            Dim strKeyHeadText As String = Me.DgColonne("colHeaderText", i).Value.ToString()
            Dim strKeyWidth As String = Me.DgColonne("colWidth", i).Value.ToString()
            ' Visible is stored as the text of the Boolean, "True" or "False", which CBool reads
            ' back in PopolaDg.
            Dim strkeyVisible As String = Me.DgColonne("colVisible", i).Value.ToString()

            Dim xmldoc As New System.Xml.XmlDocument()
            xmldoc.Load(pathCartellaConfig() & "\Colonne.xml")
            ' Records are matched by the Col attribute, while PopolaDg reads the Name child; this
            ' method writes both with the same value.
            Dim Node As System.Xml.XmlNode = xmldoc.SelectSingleNode("/ColonneDg/" & _strNomeDatagrid & "[@IDTipoDoc='" & _IdTipoDocumento & "' and @Col='" & strKeyColonna & "']") 'cerca chiave in file xml
            Node.ParentNode.RemoveChild(Node) 'Rimuove chiave
            xmldoc.Save(pathCartellaConfig() & "\Colonne.xml")

            Dim xmldoc1 As New System.Xml.XmlDocument()
            xmldoc1.Load(pathCartellaConfig() & "\Colonne.xml")
            ' The document is reloaded after the removal was saved, so this count is 0 for the
            ' record just deleted and a new element is built.
            Dim SingleNode As XmlNodeList = xmldoc1.SelectNodes("/ColonneDg/" & _strNomeDatagrid & "[@IDTipoDoc='" & _IdTipoDocumento & "' and @Col='" & strKeyColonna & "']") 'cerca chiave in file xml
            If SingleNode.Count = 0 Then
                Dim doc As XmlDocument = New XmlDocument()
                doc.Load(pathCartellaConfig() & "\Colonne.xml")
                Dim NodoDichiarazioneFields As XmlNode = doc.CreateNode(XmlNodeType.Element, _strNomeDatagrid, Nothing)
                Dim attributeIDTipoDoc As XmlAttribute = doc.CreateAttribute("IDTipoDoc")
                attributeIDTipoDoc.Value = _IdTipoDocumento
                NodoDichiarazioneFields.Attributes.Append(attributeIDTipoDoc)
                Dim attributeColName As XmlAttribute = doc.CreateAttribute("Col")
                attributeColName.Value = strKeyColonna
                NodoDichiarazioneFields.Attributes.Append(attributeColName)
                ' The element enters the document before its children are added. The later
                ' AppendChild of the same node only moves it, leaving a single copy as the last
                ' child of the root. File order therefore follows save order, while PopolaDg sorts
                ' by Index anyway.
                doc.DocumentElement.AppendChild(NodoDichiarazioneFields)

                'Crea i nodi figli 
                Dim NodeName As XmlNode = doc.CreateElement("Name")
                NodeName.InnerText = strKeyColonna
                Dim NodeIndex As XmlNode = doc.CreateElement("Index")
                NodeIndex.InnerText = strKeyIndex
                Dim NodeHeaderText As XmlNode = doc.CreateElement("HeaderText")
                NodeHeaderText.InnerText = strKeyHeadText
                Dim NodeWidth As XmlNode = doc.CreateElement("Width")
                NodeWidth.InnerText = strKeyWidth
                Dim NodeVisible As XmlNode = doc.CreateElement("Visible")
                NodeVisible.InnerText = strkeyVisible

                'Inserisce i nodi figli all'interno del nodo genitore 
                NodoDichiarazioneFields.AppendChild(NodeName)
                NodoDichiarazioneFields.AppendChild(NodeIndex)
                NodoDichiarazioneFields.AppendChild(NodeHeaderText)
                NodoDichiarazioneFields.AppendChild(NodeWidth)
                NodoDichiarazioneFields.AppendChild(NodeVisible)

                'Aggiunge il nodo al documento 
                doc.DocumentElement.AppendChild(NodoDichiarazioneFields)

                'Salva il tutto in un file XML 
                doc.Save(pathCartellaConfig() & "\Colonne.xml")
            End If
        Next

        ' The owner is recognised by its Name and told to reload the column layout of this grid.
        ' selezionaArt also gets strTop50 set and its records refiltered, and Elenco_Articoli is
        ' refiltered as well.
        If Me.Owner.Name = "Form_Documenti" Then
            DirectCast(Owner, Form_Documenti).AggiornaPosizioneColonne(_strNomeDatagrid)
        End If

        If Me.Owner.Name = "frmArtSottoscortaPerOrdine" Then
            DirectCast(Owner, frmArtSottoscortaPerOrdine).AggiornaPosizioneColonne(_strNomeDatagrid)
        End If
        If Me.Owner.Name = "Form_FattCaricoMagazzino" Then
            DirectCast(Owner, Form_FattCaricoMagazzino).AggiornaPosizioneColonne(_strNomeDatagrid)
        End If

        If Me.Owner.Name = "Form_DDTFornitori" Then
            DirectCast(Owner, Form_DDTFornitori).AggiornaPosizioneColonne(_strNomeDatagrid)
        End If

        If Me.Owner.Name = "selezionaArt" Then
            DirectCast(Owner, selezionaArt).AggiornaPosizioneColonne(_strNomeDatagrid)
            DirectCast(Owner, selezionaArt).strTop50 = " TOP (50) "
            DirectCast(Owner, selezionaArt).FiltraRecord()
        End If

        If Me.Owner.Name = "Elenco_Articoli" Then
            DirectCast(Owner, Elenco_Articoli).AggiornaPosizioneColonne(_strNomeDatagrid)
            DirectCast(Owner, Elenco_Articoli).FiltraRecord()
        End If

        Me.Close()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    'con il codice che segue consentiamo solo la digitazione di numeri nella cella "Larghezza" in Datagrid
    Private Sub DgColonne_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgColonne.CellEndEdit
        ' When Len2 of the edited width value is 0, the cell is set to 0, so Salva writes a number
        ' that CInt in PopolaDg can read back.
        Dim CelluaCorrente As DataGridViewCell = DgColonne.CurrentCell
        Dim iCol = CelluaCorrente.ColumnIndex
        Dim iColIndexWidth = DgColonne.Columns("colWidth").Index
        Dim iRig = CelluaCorrente.RowIndex
        If iCol = iColIndexWidth Then
            If Len2(CelluaCorrente.Value) = 0 Then
                DgColonne.Item("colWidth", iRig).Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The digit filter is attached only when the width column is being edited. DataGridView can
    ''' reuse one editing TextBox for other cells, which is why TextBox_KeyPress checks the current
    ''' column again.
    ''' </summary>
    Private Sub DgColonne_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DgColonne.EditingControlShowing
        Dim iCol = DgColonne.CurrentCell.ColumnIndex
        Dim iColIndexWidth = DgColonne.Columns("colWidth").Index
        If iCol = iColIndexWidth Then
            RemoveHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
            AddHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim iCol = DgColonne.CurrentCell.ColumnIndex
        Dim iColIndexWidth = DgColonne.Columns("colWidth").Index
        'soltanto se la cella è "colWidth"
        If iCol = iColIndexWidth Then
            Dim ThisTextBox As TextBox = DirectCast(sender, TextBox)
            AddHandler ThisTextBox.KeyPress, AddressOf TextBox_KeyPress
            ' IsNumeric on a single character accepts digits, and control keys such as Backspace
            ' pass through. Anything else, such as 'a', is marked Handled and never reaches the
            ' cell.
            If IsNumeric(e.KeyChar) = False AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If
            RemoveHandler ThisTextBox.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub
End Class
