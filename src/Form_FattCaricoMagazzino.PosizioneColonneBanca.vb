Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports GalsaNor.VerificaLunghezzaNulla
Imports System.Security.Policy
Imports System.IO
Imports ClosedXML.Excel

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gate for the column handlers: they save nothing while it is False. It starts False, is
    ''' cleared while a saved layout is applied, and is set True when that finishes, so the grid's
    ''' own events raised by the restore do not write the file back.
    ''' </summary>
    Dim bitAvviSpostamentoColonne As Boolean

    ''' <summary>
    ''' Reads the entries stored under the element named strNomeDatagrid for the current
    ''' intTipoDocumento and applies Width, Visible and DisplayIndex to the dgDettagli column with
    ''' the stored Name, whatever grid name is passed.
    ''' </summary>
    Public Sub AggiornaPosizioneColonne(ByVal strNomeDatagrid As String)
        ' Cleared first so the ColumnWidthChanged and ColumnDisplayIndexChanged events raised by
        ' the assignments below are ignored.
        bitAvviSpostamentoColonne = False
        'Verifica la presenza del file X
        If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
            ' With no file there is no layout to restore, so saving is enabled again at once.
            bitAvviSpostamentoColonne = True
            Exit Sub
        End If

        Dim doc As XElement = XElement.Load(pathCartellaConfig() & "\Colonne.xml")
        ' Index is converted to Integer so Order By is numeric, e.g. 2 sorts before 10. Ascending
        ' order matters: each column is moved into a lower position before any column after it, so
        ' columns already placed are not shifted by later moves.
        Dim listaDG =
            From el In doc.Elements(strNomeDatagrid)
            Let Name = el.Element("Name")
            Let Index = CInt(el.Element("Index"))
            Let HeaderText = el.Element("HeaderText")
            Let Width = el.Element("Width")
            Let Visible = el.Element("Visible")
            Let Attributo = el.Attribute("IDTipoDoc")
            Where el.Attribute("IDTipoDoc").Value = intTipoDocumento
            Order By Index
            Select Name, Index, HeaderText, Width, Visible, Attributo

        Dim intconto As Integer = 0
        For Each terms In listaDG
            ' The attribute is read as Integer and checked again against intTipoDocumento before
            ' anything is applied.
            Dim int1 As Integer = CInt(terms.Attributo)
            Dim str1 As String = CStr(terms.Name)
            Dim int2 As Integer = terms.Index
            Dim str2 = CStr(terms.HeaderText)
            Dim int3 As Integer = CInt(terms.Width)
            Dim bit As Boolean = CBool(terms.Visible)

            If int1 = intTipoDocumento Then
                ' The column is looked up by its Name, so a saved entry must carry the Name of a
                ' column that exists in dgDettagli.
                dgDettagli.Columns(str1).Width = int3
                dgDettagli.Columns(str1).Visible = bit
                dgDettagli.Columns(str1).DisplayIndex = int2
                intconto = intconto + 1
            End If

        Next
        ' Re-enabled only after every saved column has been applied.
        bitAvviSpostamentoColonne = True
    End Sub

    ''' <summary>
    ''' Saves the width of a resized column. It creates the file if needed, then updates only the
    ''' Width of an existing entry for this grid, document type and column, or appends a full entry
    ''' holding Name, Index, HeaderText, Width and Visible.
    ''' </summary>
    Private Sub dgDettagli_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgDettagli.ColumnWidthChanged
        ' Ignored while a layout is being restored and before the first restore has finished.
        If bitAvviSpostamentoColonne = False Then Exit Sub
        'Recupero i dati
        Dim nomeCol As String = e.Column.Name
        Dim nomeDG As String = CType(sender, DataGridView).Name
        Dim larghezza As Integer = dgDettagli.Columns(nomeCol).Width

        VerificaEsistDirectoryConfigurazione()
        'Verifica la presenza del file X e lo crea se non c’è
        If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
            ' Writes a document holding only an empty ColonneDg root, so the later Load and
            ' DocumentElement calls always find a root element.
            Dim xmlColonne As System.Xml.XmlTextWriter = New System.Xml.XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            xmlColonne.WriteStartDocument(True)
            xmlColonne.Formatting = Xml.Formatting.Indented
            xmlColonne.Indentation = 2
            xmlColonne.WriteStartElement("ColonneDg")
            xmlColonne.WriteEndElement()

            'Completa il documento
            xmlColonne.WriteEndDocument()
            xmlColonne.Close()
        End If

        ' Type 0 saves no entry, but the empty file above may already have been created.
        If intTipoDocumento = 0 Then
            Exit Sub
        End If

        'Controllo se esiste Già il Nodo con il DG attuale. Se esiste aggiorno la larghezza, altrimenti lo inserisco.
        Dim xmlDoc1 As New System.Xml.XmlDocument
        xmlDoc1.Load(pathCartellaConfig() & "\Colonne.xml")
        ' The element name is the grid's Name and both attributes must match, e.g. grid
        ' dgDettagli, type 3, column Qta gives /ColonneDg/dgDettagli[@IDTipoDoc='3' and
        ' @Col='Qta'].
        Dim xmlnodeliInseriti As System.Xml.XmlNodeList = xmlDoc1.SelectNodes("/ColonneDg/" & nomeDG & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & nomeCol & "']")

        If xmlnodeliInseriti.Count <> 0 Then
            Dim xmlDocLarghezza As New System.Xml.XmlDocument
            xmlDocLarghezza.Load(pathCartellaConfig() & "\Colonne.xml")
            Dim nodoLarghezzaPresente As System.Xml.XmlNode = xmlDocLarghezza.SelectSingleNode("/ColonneDg/" & nomeDG & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & nomeCol & "']")
            ' Child 3 is Width because entries are always written in the order Name, Index,
            ' HeaderText, Width, Visible; both insertion blocks must keep that order.
            nodoLarghezzaPresente.ChildNodes.Item(3).InnerText = larghezza
            xmlDocLarghezza.Save(pathCartellaConfig() & "\Colonne.xml")
        Else
            'Recupero i dati 
            Dim nomeColAAp As String = e.Column.Name
            ' The current DisplayIndex is stored too, so a new entry created by a resize also
            ' records the column's position and visibility.
            Dim idxColAAp As Integer = e.Column.DisplayIndex
            Dim headerColAAp As String = e.Column.HeaderText
            Dim larghezzaColAAp As Integer = e.Column.Width
            Dim visCol As Boolean = e.Column.Visible

            'NON PRESENTE IL NODO DA INSERIRE
            Dim xmlDoc As New System.Xml.XmlDocument
            xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")

            Dim xmlnode As System.Xml.XmlNode
            ' The element is named after the grid, so AggiornaPosizioneColonne must be called with
            ' the same grid Name to find these entries.
            xmlnode = xmlDoc.CreateNode(System.Xml.XmlNodeType.Element, nomeDG, Nothing)

            Dim xmlattribute As System.Xml.XmlAttribute
            xmlattribute = xmlDoc.CreateAttribute("IDTipoDoc")
            xmlattribute.Value = intTipoDocumento
            xmlnode.Attributes.Append(xmlattribute)

            Dim xmlattributeColonna As System.Xml.XmlAttribute
            xmlattributeColonna = xmlDoc.CreateAttribute("Col")
            xmlattributeColonna.Value = nomeColAAp
            xmlnode.Attributes.Append(xmlattributeColonna)

            ' The node is appended here and again after its children are added; appending a node
            ' that is already in the tree moves it, so it appears once.
            xmlDoc.DocumentElement.AppendChild(xmlnode)

            Dim xmlPrgNode As System.Xml.XmlNode = xmlDoc.CreateElement("Name")
            xmlPrgNode.InnerText = nomeColAAp

            Dim xmlDataNode As System.Xml.XmlNode = xmlDoc.CreateElement("Index")
            xmlDataNode.InnerText = idxColAAp

            Dim xmlCFNode As System.Xml.XmlNode = xmlDoc.CreateElement("HeaderText")
            xmlCFNode.InnerText = headerColAAp

            'Larghezza
            Dim xmlLarghezzaNode As System.Xml.XmlNode = xmlDoc.CreateElement("Width")
            xmlLarghezzaNode.InnerText = larghezzaColAAp

            'Visibile
            Dim xmlVisibleNode As System.Xml.XmlNode = xmlDoc.CreateElement("Visible")
            ' The Boolean is written as "True" or "False", which CBool reads back when the layout
            ' is restored.
            xmlVisibleNode.InnerText = visCol

            xmlnode.AppendChild(xmlPrgNode)
            xmlnode.AppendChild(xmlDataNode)
            xmlnode.AppendChild(xmlCFNode)
            xmlnode.AppendChild(xmlLarghezzaNode)
            xmlnode.AppendChild(xmlVisibleNode)

            xmlDoc.DocumentElement.AppendChild(xmlnode)

            'Salva il documento
            xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")
        End If
    End Sub


    ''' <summary>
    ''' Saves a moved column by removing its existing entry and appending a fresh one with all
    ''' current values. Unlike the width handler it has no check for intTipoDocumento being 0.
    ''' </summary>
    Private Sub dgDettagli_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dgDettagli.ColumnDisplayIndexChanged
        If bitAvviSpostamentoColonne = True Then
            'Dove mi trovo
            Dim nomeDG As String = CType(sender, DataGridView).Name

            VerificaEsistDirectoryConfigurazione()
            'Verifica la presenza del file X e lo crea se non c’è
            If System.IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
                Dim xmlColonne As System.Xml.XmlTextWriter = New System.Xml.XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
                xmlColonne.WriteStartDocument(True)
                xmlColonne.Formatting = Xml.Formatting.Indented
                xmlColonne.Indentation = 2
                xmlColonne.WriteStartElement("ColonneDg")
                xmlColonne.WriteEndElement()

                'Completa il documento
                xmlColonne.WriteEndDocument()
                xmlColonne.Close()
            End If

            'Recupero i dati 
            Dim nomeCol As String = e.Column.Name
            Dim idxCol As Integer = e.Column.DisplayIndex
            Dim headerCol As String = e.Column.HeaderText
            Dim larghezzaCol As Integer = e.Column.Width
            Dim visCol As Boolean = e.Column.Visible

            'CANCELLA IL NODO PRECEDENTE ASSOCIATO ALLA COLONNA se esiste
            Dim xmlDoc1 As New System.Xml.XmlDocument
            xmlDoc1.Load(pathCartellaConfig() & "\Colonne.xml")
            Dim xmlnodeliInseriti As System.Xml.XmlNodeList = xmlDoc1.SelectNodes("/ColonneDg/" & nomeDG & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & nomeCol & "']")

            ' The removal is saved before the document is loaded again below; without that save
            ' the reload would still hold the old entry and the column would end up with two
            ' entries.
            If xmlnodeliInseriti.Count <> 0 Then
                Dim xmlDoc11 As New System.Xml.XmlDocument
                xmlDoc11.Load(pathCartellaConfig() & "\Colonne.xml")
                Dim nodoCliPresente1 As System.Xml.XmlNode = xmlDoc11.SelectSingleNode("/ColonneDg/" & nomeDG & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & nomeCol & "']")
                nodoCliPresente1.ParentNode.RemoveChild(nodoCliPresente1)
                xmlDoc11.Save(pathCartellaConfig() & "\Colonne.xml")
            End If

            'NON PRESENTE IL NODO DA INSERIRE
            Dim xmlDoc As New System.Xml.XmlDocument
            xmlDoc.Load(pathCartellaConfig() & "\Colonne.xml")

            Dim xmlnode As System.Xml.XmlNode
            xmlnode = xmlDoc.CreateNode(System.Xml.XmlNodeType.Element, nomeDG, Nothing)

            Dim xmlattribute As System.Xml.XmlAttribute
            xmlattribute = xmlDoc.CreateAttribute("IDTipoDoc")
            xmlattribute.Value = intTipoDocumento
            xmlnode.Attributes.Append(xmlattribute)

            Dim xmlattributeColonna As System.Xml.XmlAttribute
            xmlattributeColonna = xmlDoc.CreateAttribute("Col")
            xmlattributeColonna.Value = nomeCol
            xmlnode.Attributes.Append(xmlattributeColonna)

            xmlDoc.DocumentElement.AppendChild(xmlnode)

            Dim xmlPrgNode As System.Xml.XmlNode = xmlDoc.CreateElement("Name")
            xmlPrgNode.InnerText = nomeCol

            Dim xmlDataNode As System.Xml.XmlNode = xmlDoc.CreateElement("Index")
            xmlDataNode.InnerText = idxCol

            Dim xmlCFNode As System.Xml.XmlNode = xmlDoc.CreateElement("HeaderText")
            xmlCFNode.InnerText = headerCol

            'Larghezza
            Dim xmlLarghezzaNode As System.Xml.XmlNode = xmlDoc.CreateElement("Width")
            xmlLarghezzaNode.InnerText = larghezzaCol

            'Visibile
            Dim xmlVisibleNode As System.Xml.XmlNode = xmlDoc.CreateElement("Visible")
            xmlVisibleNode.InnerText = visCol


            xmlnode.AppendChild(xmlPrgNode)
            xmlnode.AppendChild(xmlDataNode)
            xmlnode.AppendChild(xmlCFNode)
            xmlnode.AppendChild(xmlLarghezzaNode)
            xmlnode.AppendChild(xmlVisibleNode)

            ' The new entry goes to the end of the file; file order does not matter because
            ' AggiornaPosizioneColonne sorts by Index.
            xmlDoc.DocumentElement.AppendChild(xmlnode)

            'Salva il documento
            xmlDoc.Save(pathCartellaConfig() & "\Colonne.xml")
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a company bank, shows its name and IBAN, and, when Registra is True,
    ''' copies it onto the instalments.
    ''' </summary>
    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        Dim strCoBa As String
        Dim strIban As String
        Dim strIbanDescr As String
        Dim strDescrBanca As String
        Dim n1 As Integer

        ' Reset before the list opens so an earlier selection is not reused if the list is closed
        ' without a choice.
        intElementoSel = 0
        visElencoBanche(Me, 0)

        ' Either 0 or an empty value counts as no selection, and nothing is changed.
        If intElementoSel = 0 Or intElementoSel = vbNullString Then
            Exit Sub
        End If

        strCoBa = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'")
        strIban = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'")
        ' An empty IBAN still leaves the "Iban: " prefix in the label and in the instalment
        ' description.
        If strIban.Length = 0 Then
            strIbanDescr = "Iban: "
        Else
            strIbanDescr = "Iban: " & strIban
        End If

        txtIDBancaNs.Text = intElementoSel
        txtBancaAzienda.Text = Trim(strCoBa)
        lblBancaRifAzienda.Text = "Banca Rif. ns Azienda - " & strIbanDescr
        ' Name and IBAN text are joined with no separator and the name is not trimmed, e.g. name
        ' "Alfa" with no IBAN gives "AlfaIban: ".
        strDescrBanca = strCoBa & strIbanDescr

        ' Rows whose dgAccreditoInConto is not exactly "Banca" are cleared to bank 0 and an empty
        ' description, so every row is rewritten on each choice.
        If Registra = True Then
            For n1 = 0 To dgRatePagamenti.RowCount - 1
                If CStr(dgRatePagamenti.Item("dgAccreditoInConto", n1).Value) = "Banca" Then
                    dgRatePagamenti.Item("dgIDBancaAzienda", n1).Value = intElementoSel
                    dgRatePagamenti.Item("dgDescrBancaAzienda", n1).Value = strDescrBanca
                Else
                    dgRatePagamenti.Item("dgIDBancaAzienda", n1).Value = 0
                    dgRatePagamenti.Item("dgDescrBancaAzienda", n1).Value = ""
                End If
            Next
        End If
    End Sub

    'Seleziona la banca associata alla ModPagamento
    Private Sub SelezionaBancaAssociataModalità(intModPag As Integer)
        ' A payment method with no linked bank (ID 0) falls back to the company's default bank.
        Dim intIDBanca = cl._sqlScalar_int("SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento ='" & intModPag & "'", Nothing)

        If intIDBanca = 0 Then
            'Imposto la banca predefinita se esiste
            BancaPredefinitaAzienda()
        Else
            DatiBancaPerIDBanca(intIDBanca)
        End If
    End Sub

    Private Sub BancaPredefinitaAzienda()
        ' IDAnagrafica '0' together with Predefinito 'True' selects the company's own default
        ' bank.
        Dim intIDBanca = cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE IDAnagrafica = '0' AND Predefinito = 'True'", Nothing)
        DatiBancaPerIDBanca(intIDBanca)
    End Sub


    ''' <summary>
    ''' Fills the bank ID, name and label for a given bank. Unlike btnBanca_Click it leaves the
    ''' instalments untouched and shows the trimmed IBAN without the "Iban: " prefix.
    ''' </summary>
    Private Sub DatiBancaPerIDBanca(intIDBanca As Integer)
        Dim strCoBa As String
        Dim strIban As String
        Dim intIDConto As Integer

        strCoBa = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'")
        strIban = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'")
        intIDConto = cl._sqlScalar_int("SELECT IDConto FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'", Nothing)
        txtIDBancaNs.Text = intIDBanca
        txtBancaAzienda.Text = Trim(strCoBa)
        lblBancaRifAzienda.Text = "Banca Rif. ns Azienda - " & Trim(strIban)
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user changes the selection, not when
    ''' SelectedValue is set in code, so btnPagamento_Click calls SelezionaBancaAssociataModalità
    ''' itself.
    ''' </summary>
    Private Sub cmbPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPagamento.SelectionChangeCommitted
        'Cerco Banca Associata da selezionare
        Dim intIDModPag As Integer = cmbPagamento.SelectedValue

        SelezionaBancaAssociataModalità(intIDModPag)
    End Sub

    ''' <summary>
    ''' Opens the payment method list and then repopulates the combo. On no selection the text typed
    ''' before is put back; otherwise the chosen method is selected and its bank applied. Any
    ''' exception ends the handler after showing its message.
    ''' </summary>
    Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click
        Try
            Dim strDescr As String
            intElementoSel = 0
            ' Saved before the dialog and the list reload so it can be written back if nothing is
            ' chosen.
            strDescr = cmbPagamento.Text
            visModPagamento(Me)
            PopolaModPagamenti()

            If intElementoSel = 0 Or intElementoSel = vbNullString Then
                ' Empty saved text clears the combo; any other saved text is written back as it
                ' was.
                If Len2(strDescr) = 0 Then
                    cmbPagamento.Text = vbNullString
                Else
                    cmbPagamento.Text = strDescr
                End If
            Else
                cmbPagamento.SelectedValue = intElementoSel
                SelezionaBancaAssociataModalità(intElementoSel)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

End Class
