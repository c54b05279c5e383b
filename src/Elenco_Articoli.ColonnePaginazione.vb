Imports System.Xml

Partial Public Class Elenco_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores a grid's saved layout from Colonne.xml. It reads the root's child elements named
    ''' after the grid, keeps those whose IDTipoDoc attribute equals 106, sorts them by Index and
    ''' applies each entry's Width, Visible and DisplayIndex to the matching column.
    ''' </summary>
    Public Sub AggiornaPosizioneColonne(strNomeDatagrid As String)
        Dim IDTipoDoc As Integer

        bitAvviSpostamentoColonne = False

        ' Must equal the value the two event handlers write. Entries under the same grid name with
        ' another IDTipoDoc are ignored here.
        IDTipoDoc = 106

        ' With no file there is nothing to restore. The flag is still set to True so that the
        ' first column change creates the file.
        If Not System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") Then
            bitAvviSpostamentoColonne = True
            Exit Sub
        End If

        ' CInt on Index makes the sort numeric, so "10" comes after "2". Every entry needs an
        ' Index child and an IDTipoDoc attribute, because CInt of a missing element or attribute
        ' throws rather than yielding 0.
        Dim Lista = From el As XElement In XElement.Load(pathCartellaConfig() & "\Colonne.xml").Elements(strNomeDatagrid)
                    Let _Name = el.Element("Name")
                    Let _Index = CInt(el.Element("Index"))
                    Let _HeaderText = el.Element("HeaderText")
                    Let _Width = el.Element("Width")
                    Let _Visible = el.Element("Visible")
                    Let _Attributo = el.Attribute("IDTipoDoc")
                    Where CInt(_Attributo) = IDTipoDoc
                    Order By _Index
                    Select _Name, _Index, _HeaderText, _Width, _Visible, _Attributo

        Dim i As Integer = 0

        For Each row In Lista
            Dim _IDTipoDoc As Integer = row._Attributo
            Dim colName As String = row._Name
            Dim ColIndex As Integer = row._Index
            Dim ColText As String = row._HeaderText
            Dim ColwTH As Integer = row._Width
            Dim ColViz As Boolean = row._Visible

            If _IDTipoDoc <> IDTipoDoc Then
                Continue For
            End If

            ' Every saved Name must match a column of dgArticolo. An unknown name makes
            ' Columns(colName) return Nothing and the assignment fails.
            dgArticolo.Columns(colName).Width = ColwTH
            dgArticolo.Columns(colName).Visible = ColViz
            dgArticolo.Columns(colName).DisplayIndex = ColIndex

            i += 1

        Next

        ' The checkbox column is pinned first after the saved positions are applied, whatever
        ' Index was stored for it.
        seleziona.DisplayIndex = 0
        ' Saving is turned back on only after every saved value has been applied.
        bitAvviSpostamentoColonne = True

    End Sub

    ''' <summary>
    ''' Saves a column's new width. If the grid already has an entry for this IDTipoDoc and column,
    ''' only its Width child is rewritten. Otherwise a full entry is appended with the column's
    ''' current name, display index, header text, width and visibility.
    ''' </summary>
    Private Sub dgArticolo_ColumnWidthChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgArticolo.ColumnWidthChanged
        If bitAvviSpostamentoColonne = False Then
            Exit Sub
        End If

        Dim IDTipoDoc As Integer
        Dim NomeCol As String
        Dim NomeDg As String
        Dim LargCol As Integer

        IDTipoDoc = 106

        NomeCol = e.Column.Name
        NomeDg = CType(sender, DataGridView).Name
        LargCol = dgArticolo.Columns(NomeCol).Width

        VerificaEsistDirectoryConfigurazione()

        'controlla se esiste già il file xml
        If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then 'se il file xml non esiste la creo
            ' Creates the file with a standalone XML declaration and an empty ColonneDg root,
            ' which every XPath below starts from.
            Dim writer As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)

            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2

            writer.WriteStartElement("ColonneDg")
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        End If

        ' Nothing compared with an Integer means 0, so with IDTipoDoc fixed at 106 this branch
        ' always runs.
        If IDTipoDoc <> Nothing Then
            'inserisco nel file le colonne create
            Dim x As New XmlDocument

            x.Load(pathCartellaConfig() & "\Colonne.xml")

            ' The grid's Name becomes an element name, and IDTipoDoc and the column name become
            ' attribute filters. For a column named colA this selects
            ' /ColonneDg/dgArticolo[@IDTipoDoc='106' and @Col='colA'].
            Dim nodes = x.SelectNodes("/ColonneDg/" & NomeDg & "[@IDTipoDoc='" & IDTipoDoc & "' and @Col='" & NomeCol & "']")

            If nodes.Count <> 0 Then

                Dim xmlDoc As New XmlDocument
                xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")
                Dim node As XmlNode = xmlDoc.SelectSingleNode("/ColonneDg/" & NomeDg & "[@IDTipoDoc='" & IDTipoDoc & "' and @Col='" & NomeCol & "']")
                ' Item(3) is the fourth child, which is Width in the fixed order Name, Index,
                ' HeaderText, Width, Visible that the two handlers write. Reordering those
                ' children would put the width into another element.
                node.ChildNodes.Item(3).InnerText = LargCol
                xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")

            Else

                Dim NomeColonna As String
                Dim IndexColonna As Integer
                Dim NomeIntestazioneColonna As String
                Dim LargColonna As Integer
                Dim ColVisible As Boolean

                'prendo tutti i parametri della colonna da inserire nel file
                NomeColonna = e.Column.Name
                ' The column's display index at the moment of this width change becomes its saved
                ' Index.
                IndexColonna = e.Column.DisplayIndex
                NomeIntestazioneColonna = e.Column.HeaderText
                LargColonna = e.Column.Width
                ColVisible = e.Column.Visible

                Dim xmlDoc As New XmlDocument
                xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")

                Dim nodeGenitore As XmlNode
                nodeGenitore = xmlDoc.CreateNode(XmlNodeType.Element, NomeDg, Nothing)
                Dim attIDTipoDoc As XmlAttribute = xmlDoc.CreateAttribute("IDTipoDoc")
                attIDTipoDoc.Value = IDTipoDoc
                nodeGenitore.Attributes.Append(attIDTipoDoc)

                Dim attNomeCol As XmlAttribute = xmlDoc.CreateAttribute("Col")
                attNomeCol.Value = NomeColonna
                nodeGenitore.Attributes.Append(attNomeCol)

                xmlDoc.DocumentElement.AppendChild(nodeGenitore)

                Dim nodeColName As XmlNode
                nodeColName = xmlDoc.CreateElement("Name")
                nodeColName.InnerText = NomeColonna

                Dim nodeColIndex As XmlNode
                nodeColIndex = xmlDoc.CreateElement("Index")
                nodeColIndex.InnerText = IndexColonna

                Dim nodeColText As XmlNode
                nodeColText = xmlDoc.CreateElement("HeaderText")
                nodeColText.InnerText = NomeIntestazioneColonna

                Dim nodeColWidth As XmlNode
                nodeColWidth = xmlDoc.CreateElement("Width")
                nodeColWidth.InnerText = LargColonna

                Dim nodeColVisible As XmlNode
                nodeColVisible = xmlDoc.CreateElement("Visible")
                nodeColVisible.InnerText = ColVisible

                ' This append order is what Item(3) in the update branch relies on.
                nodeGenitore.AppendChild(nodeColName)
                nodeGenitore.AppendChild(nodeColIndex)
                nodeGenitore.AppendChild(nodeColText)
                nodeGenitore.AppendChild(nodeColWidth)
                nodeGenitore.AppendChild(nodeColVisible)

                xmlDoc.DocumentElement.AppendChild(nodeGenitore)
                xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")

            End If

        End If

    End Sub

    'AGGIORNO LE RIGHE QUANDO CAMBIO LA POSIZIONE DELLE COLONNE NELLA DATAGRID
    Private Sub dgArticolo_ColumnDisplayIndexChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgArticolo.ColumnDisplayIndexChanged
        ' Saves a column's new position. It deletes any existing entry for the column and appends
        ' a fresh one holding all current values, including width and visibility. The entry thus
        ' moves to the end of the file, which does not matter because restoring sorts by Index.
        If bitAvviSpostamentoColonne = False Then Exit Sub

        Dim IDTipoDoc As Integer

        IDTipoDoc = 106
        Dim NomeDg As String = CType(sender, DataGridView).Name

        VerificaEsistDirectoryConfigurazione()

        'controlla se esiste già il file xml
        If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then 'se il file xml non esiste la creo
            Dim writer As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)

            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2

            writer.WriteStartElement("ColonneDg")
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        End If

        Dim NomeColonna As String
        Dim IndexColonna As Integer
        Dim NomeIntestazioneColonna As String
        Dim LargColonna As Integer
        Dim ColVisible As Boolean

        'prendo tutti i parametri della colonna da inserire nel file
        NomeColonna = e.Column.Name
        ' The saved Index is the DisplayIndex after the move, as the grid reports it in this
        ' event.
        IndexColonna = e.Column.DisplayIndex
        NomeIntestazioneColonna = e.Column.HeaderText
        LargColonna = e.Column.Width
        ColVisible = e.Column.Visible

        'inserisco nel file le colonne create
        Dim x As New XmlDocument

        x.Load(pathCartellaConfig() & "\Colonne.xml")

        Dim nodes = x.SelectNodes("/ColonneDg/" & NomeDg & "[@IDTipoDoc='" & IDTipoDoc & "' and @Col='" & NomeColonna & "']")

        If nodes.Count <> 0 Then
            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")
            Dim node As XmlNode = xmlDoc.SelectSingleNode("/ColonneDg/" & NomeDg & "[@IDTipoDoc='" & IDTipoDoc & "' and @Col='" & NomeColonna & "']")

            ' Removing the old entry first keeps a single entry per column and IDTipoDoc, so the
            ' width handler's SelectSingleNode finds the current values.
            node.ParentNode.RemoveChild(node)
            xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")
        End If

        ' The file is loaded again after the save so that the appended entry is added to the
        ' document without the removed node.
        Dim xmlDoc1 As New XmlDocument
        xmlDoc1.Load(pathCartellaConfig() & "\Colonne.xml")

        Dim nodeGenitore As XmlNode
        nodeGenitore = xmlDoc1.CreateNode(XmlNodeType.Element, NomeDg, Nothing)
        Dim attIDTipoDoc As XmlAttribute = xmlDoc1.CreateAttribute("IDTipoDoc")
        attIDTipoDoc.Value = IDTipoDoc
        nodeGenitore.Attributes.Append(attIDTipoDoc)

        Dim attNomeCol As XmlAttribute = xmlDoc1.CreateAttribute("Col")
        attNomeCol.Value = NomeColonna
        nodeGenitore.Attributes.Append(attNomeCol)

        xmlDoc1.DocumentElement.AppendChild(nodeGenitore)

        Dim nodeColName As XmlNode
        nodeColName = xmlDoc1.CreateElement("Name")
        nodeColName.InnerText = NomeColonna

        Dim nodeColIndex As XmlNode
        nodeColIndex = xmlDoc1.CreateElement("Index")
        nodeColIndex.InnerText = IndexColonna

        Dim nodeColText As XmlNode
        nodeColText = xmlDoc1.CreateElement("HeaderText")
        nodeColText.InnerText = NomeIntestazioneColonna

        Dim nodeColWidth As XmlNode
        nodeColWidth = xmlDoc1.CreateElement("Width")
        nodeColWidth.InnerText = LargColonna

        Dim nodeColVisible As XmlNode
        nodeColVisible = xmlDoc1.CreateElement("Visible")
        nodeColVisible.InnerText = ColVisible

        nodeGenitore.AppendChild(nodeColName)
        nodeGenitore.AppendChild(nodeColIndex)
        nodeGenitore.AppendChild(nodeColText)
        nodeGenitore.AppendChild(nodeColWidth)
        nodeGenitore.AppendChild(nodeColVisible)

        xmlDoc1.DocumentElement.AppendChild(nodeGenitore)
        xmlDoc1.Save(pathCartellaConfig() & "\Colonne.xml")

    End Sub

    ''' <summary>
    ''' Any change of this form's location, whether by the user or in code, calls
    ''' ChiusuraForm_PerNome with "dlgAnagrafica".
    ''' </summary>
    Private Sub Elenco_Articoli_Move(sender As Object, e As EventArgs) Handles Me.Move
        ChiusuraForm_PerNome("dlgAnagrafica")
    End Sub

    Private Sub chkProdottiECommerce_Click(sender As Object, e As EventArgs) Handles chkProdottiECommerce.Click
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' The checkbox state is stored under its name and the form's Name. The info message appears
    ''' only when paging is switched on. Afterwards the grid is resized and the data reloaded with
    ''' the new setting.
    ''' </summary>
    Private Sub chkAttivaPaginazione_Click(sender As Object, e As EventArgs) Handles chkAttivaPaginazione.Click
        _Agg_StatoCheckBox("chkAttivaPaginazione", Name, chkAttivaPaginazione.Checked)

        If chkAttivaPaginazione.Checked Then
            Dim msg As String = "Attivando la paginazione dei record si otterrà  " & vbCrLf
            msg += "una visualizzazione più rapida dei dati."

            MessageBox.Show(msg, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        StatoPaginazioneDati()
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Switching paging on shrinks the grid by 30 pixels to make room for the paging panel and
    ''' resets the page to 1. Switching it off gives the 30 pixels back. Calls must alternate on and
    ''' off, because two calls with the same state change the height twice.
    ''' </summary>
    Private Sub StatoPaginazioneDati()
        Dim addHeight As Integer = 30

        If chkAttivaPaginazione.Checked Then
            lblPageStart.Text = 1
            panScrollRecord.Visible = True
            dgArticolo.Height -= addHeight
            lblNumArtFiltrati.Text = "Articoli per pagina"
        Else
            panScrollRecord.Visible = False
            dgArticolo.Height += addHeight
            lblNumArtFiltrati.Text = "Articoli Filtrati"
        End If
    End Sub

    Private Sub btnPrimo_Click(sender As Object, e As EventArgs) Handles btnPrimo.Click
        lblPageStart.Text = 1
        FiltraRecord()
    End Sub

    Private Sub btnPrecedente_Click(sender As Object, e As EventArgs) Handles btnPrecedente.Click
        ' The page number never drops below 1. On page 1 this button does nothing and does not
        ' reload.
        If CDbl(lblPageStart.Text) > 1 Then
            lblPageStart.Text = CDbl(lblPageStart.Text) - 1
            FiltraRecord()
        End If
    End Sub

    Private Sub btnSuccessivo_Click(sender As Object, e As EventArgs) Handles btnSuccessivo.Click
        ' Stops at pageRows. If pageRows is 0 or less, this button never advances.
        If CDbl(lblPageStart.Text) < pageRows Then
            lblPageStart.Text = CDbl(lblPageStart.Text) + 1
            FiltraRecord()
        End If
    End Sub

    Private Sub btnUltimo_Click(sender As Object, e As EventArgs) Handles btnUltimo.Click
        ' Jumps straight to pageRows and reloads, with no comparison against the current page.
        lblPageStart.Text = pageRows
        FiltraRecord()
    End Sub

    Private Sub chkArticoliContrassegnato_Click(sender As Object, e As EventArgs) Handles chkArticoliContrassegnato.Click
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Loads the query result into dgArticolo and DSElencoArticoli, updates the row counter and,
    ''' when paging is on, builds a count query. cl._DataTable runs on the calling thread before the
    ''' Await, and Task.Run only hands back the table already filled. As an Async Sub, its callers
    ''' cannot wait for it to finish.
    ''' </summary>
    Private Async Sub _LoadData(Sql As String, Optional condiz1 As String = Nothing, Optional condiz2 As String = Nothing)
        ' Only the columns defined on the grid are shown, which are the columns whose names
        ' AggiornaPosizioneColonne looks up.
        dgArticolo.AutoGenerateColumns = False

        Dim tb As New DataTable

        tb = cl._DataTable(Sql, DB_connessione.GetConnectionString())

        With dgArticolo
            .DataSource = Await Task.Run(Function() tb)
        End With

        Dim DSElencoArticoli As New DataSet

        DSElencoArticoli.Tables.Add(tb)

        Me.DSElencoArticoli = DSElencoArticoli

        ' RowCount is read after binding, so it counts the rows this query returned. With paging
        ' on, that is only the rows of the current page. FormatNumber with 0 decimals adds the
        ' culture's thousands separators, so 12345 shows as "12,345" under an English culture.
        txtArtFiltrati.Text = FormatNumber(dgArticolo.RowCount.ToString, 0)

        If chkAttivaPaginazione.Checked = True Then
            ' condiz1 and condiz2 are appended after the fixed WHERE A.IDArticolo > 0, so each
            ' must be empty or begin with AND. Nothing concatenates as an empty string, so the
            ' defaults leave only the fixed condition.
            Dim selectSqlCount As String =
                "SELECT COUNT(*) AS CONTA FROM ARTICOLI A " &
                "WHERE A.IDArticolo > 0 " & condiz1 & " " & condiz2

            CountRows(selectSqlCount, "")
        End If
    End Sub

End Class
