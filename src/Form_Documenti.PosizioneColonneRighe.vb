Imports System.IO
Imports System.Security.Principal
Imports System.Text
Imports System.Xml

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gate for the two column-layout handlers below. While it is False, width and display-index
    ''' changes are not written to Colonne.xml. AggiornaPosizioneColonne clears it while it applies
    ''' the saved layout, so its own assignments don't trigger a rewrite of the file it is reading.
    ''' </summary>
    Private bitAvviSpostamentoColonne As Boolean

    Friend WithEvents TotArticoliSelect As System.Windows.Forms.Label


    ''' <summary>
    ''' Applies the saved layout for the current document type. strNomeDatagrid must equal the
    ''' grid's Name, because the handlers store entries as elements named after the sender grid.
    ''' Entries are sorted by their saved Index, so DisplayIndex is assigned from the leftmost
    ''' column outward.
    ''' </summary>
    Public Sub AggiornaPosizioneColonne(ByVal strNomeDatagrid As String)
        bitAvviSpostamentoColonne = False
        If IO.File.Exists(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml") = False Then
            ' No settings file yet: the designer layout stays as it is, and saving is switched on
            ' so the first user change creates the file.
            bitAvviSpostamentoColonne = True
            Exit Sub
        End If

        Dim xmlDoc As XElement = XElement.Load(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
        ' Each matching element yields its Name, Index, HeaderText, Width and Visible children
        ' plus its IDTipoDoc attribute. Only elements whose attribute equals the current document
        ' type are kept, ordered by Index.
        Dim data = From el In xmlDoc.Elements(strNomeDatagrid)
                   Let _Name = el.Element("Name")
                   Let _Index = CInt(el.Element("Index"))
                   Let _HeaderText = el.Element("HeaderText")
                   Let _Width = el.Element("Width")
                   Let _Visible = el.Element("Visible")
                   Let _Attributo = el.Attribute("IDTipoDoc")
                   Where el.Attribute("IDTipoDoc").Value = intTipoDocumento
                   Order By _Index
                   Select _Name, _Index, _HeaderText, _Width, _Visible, _Attributo

        Dim intColonneRinominate As Integer = 0
        For Each ColonnaDg In data
            Dim IDTipoDoc As Integer = CInt(ColonnaDg._Attributo)
            Dim strRiferimento As String = CStr(ColonnaDg._Name)
            Dim intPosizione As Integer = ColonnaDg._Index
            Dim strDidascalia As String = CStr(ColonnaDg._HeaderText)
            Dim intLarghezza As Integer = CInt(ColonnaDg._Width)
            Dim bitVisible As Boolean = CBool(ColonnaDg._Visible)

            If IDTipoDoc = intTipoDocumento Then
                ' Columns are found by the saved Name child, which the handlers fill from the
                ' column's Name property.
                dgDettagli.Columns(strRiferimento).Width = intLarghezza
                dgDettagli.Columns(strRiferimento).Visible = bitVisible
                dgDettagli.Columns(strRiferimento).DisplayIndex = intPosizione
                intColonneRinominate = intColonneRinominate + 1
            End If
        Next
        ' Saving is re-enabled only after every saved entry has been applied.
        bitAvviSpostamentoColonne = True
    End Sub

    ''' <summary>
    ''' Persists a column's width. It makes sure the config folder and a file with an empty
    ''' ColonneDg root exist, then skips document type 0. If an entry for this grid, type and column
    ''' already exists, only its Width child is rewritten. Otherwise a complete entry is appended
    ''' with the column's current index, caption, width and visibility.
    ''' </summary>
    Private Sub dgDettagli_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgDettagli.ColumnWidthChanged
        If bitAvviSpostamentoColonne = False Then
            Exit Sub
        End If

        Dim strRiferimento As String = e.Column.Name
        Dim strNomeGriglia As String = CType(sender, DataGridView).Name
        ' The element name used in the XPath comes from the sender grid's Name, while the width is
        ' read from dgDettagli by column name.
        Dim intLarghezza As Integer = Me.dgDettagli.Columns(strRiferimento).Width

        '*** verifico se in Pc c'è già il file XML, per salvare la posizione delle colonne ***
        VerificaEsistDirectoryConfigurazione()

        ' Creates a file holding only the ColonneDg root, so the Load and DocumentElement calls
        ' that follow always find a root element.
        If IO.File.Exists(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml") = False Then
            'Creo il file XML
            Dim writer As XmlTextWriter = New XmlTextWriter(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2

            writer.WriteStartElement("ColonneDg")
            writer.WriteEndElement()

            writer.WriteEndDocument()
            writer.Close()
        End If

        ' For type 0 nothing is stored, although the file may just have been created above.
        If intTipoDocumento = 0 Then Exit Sub

        Dim myXmlDocument As New XmlDocument
        myXmlDocument.Load(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
        ' Entries are keyed by grid element name plus the IDTipoDoc and Col attributes. Col holds
        ' the column's Name.
        Dim objNodeList = myXmlDocument.SelectNodes("/ColonneDg/" & strNomeGriglia & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & strRiferimento & "']")
        If objNodeList.Count <> 0 Then
            Dim doc2 As XmlDocument = New XmlDocument
            doc2.Load(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
            Dim node2 As XmlNode = doc2.SelectSingleNode("/ColonneDg/" & strNomeGriglia & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & strRiferimento & "']")
            ' Item(3) is Width because entries are always written with their children in the order
            ' Name, Index, HeaderText, Width, Visible. Example: a column saved as Name, 2,
            ' caption, 120, True and resized to 150 keeps Index 2 and gets Width 150.
            node2.ChildNodes.Item(3).InnerText = intLarghezza
            doc2.Save(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
            Exit Sub
        End If


        ' No entry exists yet for this column and type, so its full current state is recorded.
        Dim strNomeColonna As String = e.Column.Name
        Dim intIndex As Integer = e.Column.DisplayIndex
        Dim strDidascalia As String = e.Column.HeaderText
        Dim intColWidth As Integer = e.Column.Width
        Dim bitVisibile As Boolean = e.Column.Visible

        Dim doc As XmlDocument = New XmlDocument
        doc.Load(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")

        ' The element is named after the grid and carries the two attributes that the XPath
        ' lookups and the LINQ query match on.
        Dim node As XmlNode = doc.CreateNode(XmlNodeType.Element, strNomeGriglia, Nothing)
        Dim xma As XmlAttribute = doc.CreateAttribute("IDTipoDoc")
        xma.Value = intTipoDocumento
        node.Attributes.Append(xma)
        Dim xma2 As XmlAttribute = doc.CreateAttribute("Col")
        xma2.Value = strNomeColonna
        node.Attributes.Append(xma2)

        ' Appending a node that is already in the tree moves it. The second AppendChild after the
        ' children are added therefore still leaves a single entry.
        doc.DocumentElement.AppendChild(node)

        Dim child As XmlNode = doc.CreateElement("Name")
        child.InnerText = strNomeColonna
        Dim child1 As XmlNode = doc.CreateElement("Index")
        child1.InnerText = intIndex
        Dim child2 As XmlNode = doc.CreateElement("HeaderText")
        child2.InnerText = strDidascalia
        Dim child3 As XmlNode = doc.CreateElement("Width")
        child3.InnerText = intColWidth
        Dim child4 As XmlNode = doc.CreateElement("Visible")
        child4.InnerText = bitVisibile

        node.AppendChild(child)
        node.AppendChild(child1)
        node.AppendChild(child2)
        node.AppendChild(child3)
        node.AppendChild(child4)
        doc.DocumentElement.AppendChild(node)

        doc.Save(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
    End Sub

    ''' <summary>
    ''' Persists a column's position by replacing its entry. Any existing entry for this grid, type
    ''' and column is removed and saved, the file is reloaded, and a fresh entry is appended with
    ''' the current index, caption, width and visibility. Unlike the width handler, there is no
    ''' check for document type 0.
    ''' </summary>
    Private Sub dgDettagli_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgDettagli.ColumnDisplayIndexChanged
        If bitAvviSpostamentoColonne = False Then
            Exit Sub
        End If

        Dim strNomeGriglia As String = CType(sender, DataGridView).Name

        '*** verifico se in Pc c'è già il file XML, per salvare la posizione delle colonne ***
        VerificaEsistDirectoryConfigurazione()

        If IO.File.Exists(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml") = False Then
            'Creo il file XML
            Dim writer As XmlTextWriter = New XmlTextWriter(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2

            writer.WriteStartElement("ColonneDg")
            writer.WriteEndElement()

            writer.WriteEndDocument()
            writer.Close()
        End If

        Dim strNomeColonna As String = e.Column.Name
        Dim intIndex As Integer = e.Column.DisplayIndex
        Dim strDidascalia As String = e.Column.HeaderText
        Dim intColWidth As Integer = e.Column.Width
        Dim bitVisibile As Boolean = e.Column.Visible


        Dim doc As XmlDocument = New XmlDocument
        doc.Load(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
        Dim objNodeList = doc.SelectNodes("/ColonneDg/" & strNomeGriglia & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & strNomeColonna & "']")
        If objNodeList.Count <> 0 Then
            Dim doc2 As XmlDocument = New XmlDocument
            doc2.Load(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
            Dim node2 As XmlNode = doc2.SelectSingleNode("/ColonneDg/" & strNomeGriglia & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & strNomeColonna & "']")
            ' Removing and re-creating the entry keeps one entry per grid, type and column, with
            ' all five values current.
            node2.ParentNode.RemoveChild(node2)
            doc2.Save(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
        End If

        ' The file is reloaded after the removal was saved, so the new entry is added to the
        ' pruned document.
        Dim doc3 As XmlDocument = New XmlDocument
        doc3.Load(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")

        Dim node As XmlNode = doc3.CreateNode(XmlNodeType.Element, strNomeGriglia, Nothing)
        Dim xma As XmlAttribute = doc3.CreateAttribute("IDTipoDoc")
        xma.Value = intTipoDocumento
        node.Attributes.Append(xma)
        Dim xma2 As XmlAttribute = doc3.CreateAttribute("Col")
        xma2.Value = strNomeColonna
        node.Attributes.Append(xma2)

        doc3.DocumentElement.AppendChild(node)

        Dim child As XmlNode = doc3.CreateElement("Name")
        child.InnerText = strNomeColonna
        Dim child1 As XmlNode = doc3.CreateElement("Index")
        child1.InnerText = intIndex
        Dim child2 As XmlNode = doc3.CreateElement("HeaderText")
        child2.InnerText = strDidascalia
        Dim child3 As XmlNode = doc3.CreateElement("Width")
        child3.InnerText = intColWidth
        Dim child4 As XmlNode = doc3.CreateElement("Visible")
        child4.InnerText = bitVisibile

        node.AppendChild(child)
        node.AppendChild(child1)
        node.AppendChild(child2)
        node.AppendChild(child3)
        node.AppendChild(child4)
        doc3.DocumentElement.AppendChild(node)
        doc3.Save(Mod_CreaFileConfig.pathCartellaConfig() & "\Colonne.xml")
    End Sub



    ''' <summary>
    ''' Moves the current row up one place. The same DataGridViewRow object is removed and
    ''' reinserted one index earlier, so its cell values travel with it. Example: with the current
    ''' cell in row 3, the row goes to index 2 and the former row 2 becomes row 3. Row 0 is left
    ''' unchanged.
    ''' </summary>
    Private Sub btnSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaSu.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        ' SelectedCells is checked before CurrentCell is read, and the user is asked to pick a row
        ' when nothing is selected.
        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBoxAutoClose.Show("Selezionare la riga da spostare", "Attenzione")
            Exit Sub
        End If
        Dim IntIndiceRigo As Integer = dgDettagli.CurrentCell.RowIndex
        If IntIndiceRigo > 0 Then
            ' Full-row selection is switched on only while the moved row and its Descrizione cell
            ' are re-selected. The mode is restored to row-header selection afterwards.
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim riga As DataGridViewRow
            riga = dgDettagli.Rows(IntIndiceRigo)
            Me.dgDettagli.Rows.Remove(riga)
            Me.dgDettagli.Rows.Insert(IntIndiceRigo - 1, riga)

            dgDettagli.Rows(IntIndiceRigo - 1).Selected = True
            dgDettagli.CurrentCell = dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, IntIndiceRigo - 1)
            dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, IntIndiceRigo - 1).Selected = True
            IntIndiceRigo = IntIndiceRigo - 1

            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of btnSpostaRigaSu_Click. The row is reinserted one index later, and the last row
    ''' (index Rows.Count - 1) is left unchanged. Example: in five rows, index 1 moves to 2, while
    ''' index 4 stays.
    ''' </summary>
    Private Sub btnSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles btnSpostaRigaGiù.Click
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        If dgDettagli.SelectedCells.Count = 0 Then
            MessageBoxAutoClose.Show("Selezionare la riga da spostare", "Attenzione")
            Exit Sub
        End If
        Dim IntIndiceRigo As Integer = dgDettagli.CurrentCell.RowIndex
        If IntIndiceRigo < dgDettagli.Rows.Count - 1 Then
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim riga As DataGridViewRow
            riga = dgDettagli.Rows(IntIndiceRigo)
            Me.dgDettagli.Rows.Remove(riga)
            Me.dgDettagli.Rows.Insert(IntIndiceRigo + 1, riga)

            dgDettagli.Rows(IntIndiceRigo + 1).Selected = True
            dgDettagli.CurrentCell = dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, IntIndiceRigo + 1)
            dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, IntIndiceRigo + 1).Selected = True
            IntIndiceRigo = IntIndiceRigo + 1

            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Inserts a blank detail row marked with 99 in the ncol_IDTipologiaArt column. Nothing happens
    ''' when VerificaInserimentoNominativo returns False. An empty grid gets its first row at index
    ''' 0; otherwise the row goes directly below the current row.
    ''' </summary>
    Private Sub btnInsRigaVuota_Click(sender As Object, e As EventArgs) Handles btnInsRigaVuota.Click
        If Not VerificaInserimentoNominativo() Then Exit Sub

        If dgDettagli.Rows.Count = 0 Then
            dgDettagli.Rows.Insert(0)
            dgDettagli.Item(ncol_IDTipologiaArt, 0).Value = 99
            Exit Sub
        End If

        Dim IntIndiceRigo As Integer
        ' With no selection, the current cell moves to the last row's Descrizione cell, so the
        ' blank row is appended at the end.
        If Me.dgDettagli.SelectedCells.Count = 0 Then
            Dim intLastRow As Integer = Me.dgDettagli.RowCount - 1
            dgDettagli.CurrentCell = dgDettagli.Item("Descrizione", intLastRow)
        End If
        IntIndiceRigo = Convert.ToInt32(Me.dgDettagli.CurrentRow.Index)
        ' Example: with the current row at index 2 of 4, the blank row becomes index 3 and the
        ' former row 3 shifts to index 4. The new row's Descrizione cell then becomes current.
        Me.dgDettagli.Rows.Insert(IntIndiceRigo + 1)
        Me.dgDettagli.Item(ncol_IDTipologiaArt, IntIndiceRigo + 1).Value = 99
        Me.dgDettagli.CurrentCell = dgDettagli.Item("Descrizione", IntIndiceRigo + 1)
        Me.dgDettagli.Rows(IntIndiceRigo + 1).Selected = True 'mi seleziono l'intera riga
    End Sub

    ''' <summary>
    ''' Toggles a check-box cell of the clicked row and refreshes the dependent totals. The row and
    ''' column are taken from the event arguments; clicks on the column headers are ignored.
    ''' </summary>
    Private Sub dgDettagli_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellClick
        If dgDettagli.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub
        Dim IntIndiceRigo As Integer = e.RowIndex
        Dim intColonna As Integer = e.ColumnIndex

        'Cliccato sulla colonna della ritenuta d'acconto
        If dgDettagli.Rows(IntIndiceRigo).Cells("CalcRitAcconto").ColumnIndex = intColonna Then
            ' Under late binding an unset cell value compares equal to False, so the first click
            ' on a new row sets the flag to True.
            If dgDettagli("CalcRitAcconto", IntIndiceRigo).Value = False Then
                dgDettagli("CalcRitAcconto", IntIndiceRigo).Value = True
            Else
                dgDettagli("CalcRitAcconto", IntIndiceRigo).Value = False
            End If
            ' After the flag changes, totals are recalculated before the withholding amount is
            ' computed from the current text of the taxable and gross total boxes. The rates or
            ' the payment balance are then updated depending on Registra. With the withholding
            ' option off, only the balance is recalculated.
            ImpostaRitAccTrue_False()
            CalcoloTotali()
            If opzRitenutaAcconto.Checked Then
                CalcolaRitAcconto(txtTotImponibile.Text, txtTotIvato.Text)
                If Registra Then
                    InserisciRateInCollection(False, False)
                Else
                    RicalcolaSaldoPagamenti()
                End If
            Else
                RicalcolaSaldoPagamenti()
            End If
        End If

        'Cliccato sulla colonna selezione
        If dgDettagli.Columns("Col_SelezionaInDg").Visible = True Then
            If dgDettagli.Rows(IntIndiceRigo).Cells("Col_SelezionaInDg").ColumnIndex = intColonna Then
                If dgDettagli("Col_SelezionaInDg", IntIndiceRigo).Value = False Then
                    dgDettagli("Col_SelezionaInDg", IntIndiceRigo).Value = True
                Else
                    dgDettagli("Col_SelezionaInDg", IntIndiceRigo).Value = False
                End If

                Dim curRigo As Integer = 0
                Dim ImpTotSelezionati As Decimal = 0
                Dim TotQtaSelezionate As Decimal = 0
                Dim CurImp As Decimal = 0
                Dim CurQta As Decimal = 0
                ' Every row is scanned; CDec runs on each row's amount and quantity, and only rows
                ' whose selection flag is True add to the sums. Example: selected rows with 10.00
                ' × 2 and 5.50 × 1 give 15.50 and a quantity of 3.
                Do While Not curRigo = dgDettagli.RowCount
                    CurImp = CDec(dgDettagli("ImportoIvato", curRigo).Value)
                    CurQta = CDec(dgDettagli("Quantità", curRigo).Value)
                    If dgDettagli("Col_SelezionaInDg", curRigo).Value = True Then
                        ImpTotSelezionati = ImpTotSelezionati + CurImp
                        TotQtaSelezionate = TotQtaSelezionate + CurQta
                    End If
                    curRigo = curRigo + 1
                Loop
                ' The amount uses the pattern from RicavaFormattazioneNumeri, based on the
                ' document's decimals and currency. The quantity is formatted with an empty
                ' pattern, which gives general number formatting.
                TotArticoliSelect.Text = "Tot.Articoli Selezionati: " & Format(ImpTotSelezionati, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())) & " - Tot. Qtà: " & Format(TotQtaSelezionate, "")
            End If
        End If
    End Sub


End Class
