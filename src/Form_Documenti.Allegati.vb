Imports System.Xml
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient


Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

#Region "Subs Allegati"

    ''' <summary>
    ''' A click in the export column flips that row's flag and returns without a preview. A click in
    ''' any other column previews the file from its extension.
    ''' </summary>
    Private Sub dgFileAllegati_CellClick(sender As Object, e As DataGridViewCellEventArgs) _
    Handles dgFileAllegati.CellClick
        Try
            ' The preview is reset to an empty browser before anything else, so an empty grid or a
            ' later exception leaves no stale file shown.
            PictureBox1.Visible = False
            WebBrowser1.Visible = True
            WebBrowser1.Navigate("")
            If dgFileAllegati.RowCount = 0 Then Exit Sub

            Dim intCol, intRiga As Integer
            Dim nomefile As String
            Dim strPathFile As String
            Dim bitExpInFattPA As Boolean
            Dim IDAllegato As Integer
            ' The column comes from CurrentCell, while all values come from the row in e.RowIndex.
            intCol = dgFileAllegati.CurrentCell.ColumnIndex
            Dim intColExp As Integer = FnumCol(dgFileAllegati, "col_ExpInFattPA")
            ' This is the flag value before the click; the branch below writes its opposite back
            ' to the cell.
            bitExpInFattPA = dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value
            IDAllegato = dgFileAllegati.Item("col_IDallegato", e.RowIndex).Value

            ' intColExp is compared with the clicked column index; only on a match does the toggle
            ' path run.
            If intCol = intColExp Then

                intRiga = dgFileAllegati.CurrentRow.Index
                If bitExpInFattPA = False Then
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = True

                    ' Only in immediate mode is the database row updated by IDallegato. In grid
                    ' mode the new value stays in the cell, where LeggiFileAllegatiInDgERegistra
                    ' later reads col_ExpInFattPA.
                    If Registra = False Then VariabiliGlobali.cl.UpdateQuery(("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'True' WHERE IDallegato = " & IDAllegato) & "", Nothing)
                Else
                    dgFileAllegati.Item("col_ExpInFattPA", e.RowIndex).Value = False
                    If Registra = False Then VariabiliGlobali.cl.UpdateQuery(("UPDATE TabFileAllegati SET [EsportaInFattPA] = 'False' WHERE IDallegato = " & IDAllegato) & "", Nothing)
                End If
                Exit Sub
            End If

            ' Example: folder "C:\Arch" and file "a.pdf" give strPathFile "C:\Arch\a.pdf".
            Dim strPathAllg As String = dgFileAllegati.Item("col_Percorso", e.RowIndex).Value
            nomefile = dgFileAllegati.Item("col_NomeFile", e.RowIndex).Value

            strPathFile = strPathAllg + "\" + nomefile

            ' The extension is lowered and stripped of its dot, so "Report.PDF" ends up as "pdf"
            ' and matches the first branch.
            Dim ext As String = RicavaEstensioneFileDaPATH_NomeFile(strPathAllg + "\" + nomefile)
            ext = ext.Replace(".", "").ToLower

            ' pdf, txt, jpg, gif and png are shown in WebBrowser1 by navigating to the file path.
            If ext = "pdf" Or ext = "txt" Or ext = "jpg" Or ext = "gif" Then
                AnteprimaFIle(strPathFile)

            ElseIf ext = "png" Then
                AnteprimaFIle(strPathFile)
            ElseIf ext = "docx" Or ext = "doc" Then
                ' Word files and every other extension get the same result: PictureBox1 is shown
                ' and the browser is hidden and blanked.
                PictureBox1.Visible = True
                WebBrowser1.Visible = False
                WebBrowser1.Navigate("about:blank")
            Else
                PictureBox1.Visible = True
                WebBrowser1.Visible = False
                WebBrowser1.Navigate("about:blank")
            End If

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Navigates the browser to the given path. It does nothing for an empty path or an empty grid,
    ''' and any navigation exception switches the preview to PictureBox1.
    ''' </summary>
    Sub AnteprimaFIle(ByVal strPathFileName As String)

        Try
            If strPathFileName.Length = 0 Then Exit Sub
            If dgFileAllegati.Rows.Count = 0 Then Exit Sub
            WebBrowser1.Navigate(strPathFileName)
        Catch ex As Exception
            PictureBox1.Visible = True
            WebBrowser1.Visible = False
            WebBrowser1.Navigate("")
        End Try

    End Sub


    ''' <summary>
    ''' Opens the current row's file in its associated application, building the path the same way
    ''' as the preview.
    ''' </summary>
    Private Sub btnApriAllegato_Click(sender As Object, e As EventArgs) _
    Handles btnApriAllegato.Click
        ' The empty-grid check runs before CurrentRow is read.
        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        Dim row As Integer = dgFileAllegati.CurrentRow.Index
        Dim strPathAllg As String = dgFileAllegati.Item("col_Percorso", row).Value
        Dim nomefile As String = dgFileAllegati.Item("col_NomeFile", row).Value

        Dim strPathFile As String = strPathAllg + "\" + nomefile

        ApriFileSelezionato(strPathFile)
    End Sub


    ''' <summary>
    ''' The existence check comes before Process.Start so that a missing file gets its own message.
    ''' Any exception from Start is reported as a missing associated application.
    ''' </summary>
    Sub ApriFileSelezionato(ByVal strPathFile As String)
        Try
            If Not System.IO.File.Exists(strPathFile) Then
                MessageBoxAutoClose.Show("Il file nel percorso " + strPathFile + vbNewLine + "non esiste!", "Attenzione")
                Exit Sub
            End If
            Process.Start(strPathFile)
        Catch ex As Exception
            MessageBoxAutoClose.Show("Nessuna applicazione associata al file specificato", "Attenzione")
        End Try
    End Sub

    Private Sub btnInsAllegato_Click(sender As Object, e As EventArgs) _
    Handles btnInsAllegato.Click
        SelezionaEInserisciAllegato()
    End Sub

    ''' <summary>
    ''' Outside Registra mode txtIDDoc is converted before the dialog opens, so text that is not an
    ''' integer throws at once and no file is chosen.
    ''' </summary>
    Sub SelezionaEInserisciAllegato()
        Dim intIDAllegato As Integer = If(Registra, 0, Convert.ToInt32(txtIDDoc.Text))

        With OpenFileDialog1
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"

        End With
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            Dim dir As String
            Dim nomefile As String
            Dim n, dim1, dim2 As Integer

            Try
                Dim filePath As String = OpenFileDialog1.FileName
                nomefile = OpenFileDialog1.SafeFileName
                ' The folder is found by cutting "\" + name off the end of the full path. Example:
                ' "C:\Docs\a.pdf" (13 chars) with "a.pdf" (5) gives dim2 8, and Remove(7, 6)
                ' leaves "C:\Docs". For "C:\a.pdf" it leaves "C:".
                n = filePath.Length
                dim1 = nomefile.Length
                dim2 = n - dim1
                dir = OpenFileDialog1.FileName.Remove((dim2 - 1), (dim1 + 1))

                If filePath = Nothing Then Exit Sub

            Catch ex As Exception
                Throw ex
            End Try
            If Registra = False Then

                ' The storage mode decides where the attachment record points. A value matching no
                ' Case inserts nothing, but the grid is still reloaded below.
                Select Case _tipologiaPathDocumenti()
                    ' "NoCopia" records the file's original folder and copies nothing.
                    Case "NoCopia"
                        Sql_RegistraFileAllegato(dir, nomefile, "TabDocumenti", intIDAllegato, False)
                        Exit Select
                    Case "Locale"
                        ' "Locale" copies into an AllegatiDoc folder under strCartellaArchivio,
                        ' next to the executable, and creates the folder when it is missing.
                        Dim strpath As String = My.Application.Info.DirectoryPath + "\" + strCartellaArchivio + "\AllegatiDoc"
                        If Not System.IO.Directory.Exists(strpath) Then IO.Directory.CreateDirectory(strpath)
                        If Len2(dir) <> 0 Then
                            ' A file with the same name already in the destination is not
                            ' replaced. A file from another folder is copied under a free name,
                            ' which is registered; one picked in the destination is registered
                            ' as it is.
                            nomefile = CopiaAllegatoInCartella(dir, strpath, nomefile)
                        End If
                        Sql_RegistraFileAllegato(strpath, nomefile, "TabDocumenti", intIDAllegato, False)
                        Exit Select
                    Case "Personalizzato"
                        ' "Personalizzato" works like "Locale", but the destination folder comes
                        ' from _pathAllegatoDocumenti.
                        Dim strpath As String = _pathAllegatoDocumenti()
                        If Not System.IO.Directory.Exists(strpath) Then IO.Directory.CreateDirectory(strpath)
                        If Len2(dir) <> 0 Then
                            nomefile = CopiaAllegatoInCartella(dir, strpath, nomefile)
                        End If
                        Sql_RegistraFileAllegato(strpath, nomefile, "TabDocumenti", intIDAllegato, False)
                        Exit Select
                End Select
                ' After the reload from the database, the last grid row is made current, at column
                ' 1.
                Tab_FileAllegati()
                Dim intRigaSel As Integer = CInt(dgFileAllegati.RowCount) - 1
                dgFileAllegati.CurrentCell = dgFileAllegati.Item(1, intRigaSel)

            Else
                ' In grid mode the new row gets IDallegato 0 and IDTabella 0 and keeps the source
                ' folder. Copying and inserting happen only in LeggiFileAllegatiInDgERegistra.
                Dim intRiga As Integer
                intRiga = dgFileAllegati.RowCount
                dgFileAllegati.Rows.Add()
                dgFileAllegati.Item("col_IDallegato", intRiga).Value = 0
                dgFileAllegati.Item("col_Percorso", intRiga).Value = dir
                dgFileAllegati.Item("col_NomeFile", intRiga).Value = nomefile
                dgFileAllegati.Item("col_NomeTabella", intRiga).Value = "TabDocumenti"
                dgFileAllegati.Item("col_IDTabella", intRiga).Value = 0
                dgFileAllegati.Item("col_ExpInFattPA", intRiga).Value = False
                intRiga = intRiga + 1 'aumento la riga per l'inserimento del prossimo record
            End If
        End If
    End Sub

    Private Sub btnDelAllegato_Click(sender As Object, e As EventArgs) _
    Handles btnDelAllegato.Click
        ' After the deletion the preview is reset to an empty browser, whatever was deleted.
        ELiminaAllegatoInTab()
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")
    End Sub

    ''' <summary>
    ''' Collects the indexes of all selected rows first and then asks for one confirmation: a
    ''' single-item prompt for one row, a counted prompt for several.
    ''' </summary>
    Sub ELiminaAllegatoInTab()

        Try

            If dgFileAllegati.RowCount = 0 Then Exit Sub
            Dim intIDAllegato As Integer = If(Registra, 0, Convert.ToInt32(txtIDDoc.Text))

            Dim colRow As New Collection
            colRow.Clear()

            Dim rowCol As Integer
            ' Only whole selected rows are counted, so a selection of cells alone leaves colRow
            ' empty and the method exits.
            For Each Rw As DataGridViewRow In Me.dgFileAllegati.SelectedRows
                rowCol = Rw.Index
                colRow.Add(rowCol)
            Next

            If colRow.Count = 0 Then Exit Sub

            Dim intRigaDaElim As Integer
            Dim q As Integer
            ' With one selected row, rowCol still holds that row's index from the loop above.
            If colRow.Count = 1 Then
                If MessageBox.Show("Confermi Eliminazione Allegato?", My.Application.Info.Title,
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    If Registra = False Then
                        ' In immediate mode the record is deleted by IDallegato and the grid is
                        ' reloaded from the database. In grid mode only the grid row is removed.
                        q = dgFileAllegati.Item("col_IDallegato", rowCol).Value
                        VariabiliGlobali.cl.UpdateQuery(("DELETE FROM TabFileAllegati WHERE IDallegato = " & q) & "", Nothing)
                        Tab_FileAllegati()
                    Else
                        dgFileAllegati.Rows.RemoveAt(rowCol)
                    End If
                Else
                    colRow.Clear()
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Procedere con l'eliminazione delle " & colRow.Count & " voci selezionate?", My.Application.Info.Title,
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Each saved index is handled with the same immediate-mode or grid-mode choice
                    ' as the single-row case.
                    Dim colRighe As New Collection
                    For Each intRigaDaElim In colRow
                        colRighe.Add(dgFileAllegati.Rows(intRigaDaElim))
                    Next
                    For Each RwDaElim As DataGridViewRow In colRighe
                        If Registra = False Then
                            q = RwDaElim.Cells("col_IDallegato").Value
                            VariabiliGlobali.cl.UpdateQuery(("DELETE FROM TabFileAllegati WHERE IDallegato = " & q) & "", Nothing)
                        Else
                            dgFileAllegati.Rows.Remove(RwDaElim)
                        End If
                    Next
                    If Registra = False Then Tab_FileAllegati()
                Else
                    colRow.Clear()
                    Exit Sub
                End If
            End If
            colRow.Clear()

        Catch ex As Exception
            MessageBoxAutoClose.Show("Errore in: Sub btnElimina_Click" + vbNewLine + ex.Message, "Attenzione")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the current row's folder with Process.Start. An empty or invalid folder is reported
    ''' through the exception message.
    ''' </summary>
    Private Sub btnVIsPercorso_Click(sender As Object, e As EventArgs) Handles btnVIsPercorso.Click
        Try
            Dim intCol, intRiga As Integer
            Dim PATH As String
            If dgFileAllegati.RowCount = 0 Then Exit Sub
            intCol = dgFileAllegati.CurrentCell.ColumnIndex
            intRiga = dgFileAllegati.CurrentRow.Index
            PATH = dgFileAllegati.Item("col_Percorso", intRiga).Value.ToString

            Process.Start(PATH)
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Opens the default attachment folder for the "Locale" or "Personalizzato" mode and creates it
    ''' first when it is missing. The "Personalizzato" path here is read directly from
    ''' TAB_PARAMETRI.PathCartellaAllegatiDoc.
    ''' </summary>
    Private Sub lnk_ApriCartellaPredef_Click(sender As Object, e As EventArgs) Handles lnk_ApriCartellaPredef.Click
        Try
            Dim strpath As String

            Select Case _tipologiaPathDocumenti()
                Case "Locale"
                    strpath = My.Application.Info.DirectoryPath + "\" + strCartellaArchivio + "\AllegatiDoc"
                Case "Personalizzato"
                    strpath = VariabiliGlobali.cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
            End Select
            If Not System.IO.Directory.Exists(strpath) Then IO.Directory.CreateDirectory(strpath)
            Process.Start(strpath)
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one TabFileAllegati record for every grid row, all tied to the ID in txtIDDoc,
    ''' copying files as the storage mode requires. It then reloads the grid, which replaces the
    ''' rows it just read. An empty grid does nothing.
    ''' </summary>
    Sub LeggiFileAllegatiInDgERegistra()
        Dim strPathAllegato, nomefileDest As String
        Dim strpath As String

        If dgFileAllegati.Rows.Count = 0 Then Exit Sub
        strpath = VariabiliGlobali.cl.sqlScalar_str("SELECT PathCartellaAllegatiDoc FROM TAB_PARAMETRI").ToString
        Dim IDDoc As Integer = Convert.ToInt32(txtIDDoc.Text)

        Dim strNomeTab As String
        Dim bitExpInFatt As Boolean
        Dim intRiga As Integer = 0
        ' The storage mode is read again for each row. Each row's table name and export flag come
        ' from its own cells, not from fixed values.
        While intRiga <> (dgFileAllegati.RowCount)
            strPathAllegato = dgFileAllegati.Item("col_Percorso", intRiga).Value.ToString
            nomefileDest = dgFileAllegati.Item("col_NomeFile", intRiga).Value.ToString
            strNomeTab = dgFileAllegati.Item("col_NomeTabella", intRiga).Value.ToString
            bitExpInFatt = dgFileAllegati.Item("col_ExpInFattPA", intRiga).Value

            Select Case _tipologiaPathDocumenti()
                Case "NoCopia"
                    Sql_RegistraFileAllegato(strPathAllegato, nomefileDest, strNomeTab, IDDoc, bitExpInFatt)

                Case "Locale"
                    Dim strpath1 As String = My.Application.Info.DirectoryPath + "\" + strCartellaArchivio + "\AllegatiDoc"
                    If Not System.IO.Directory.Exists(strpath1) Then IO.Directory.CreateDirectory(strpath1)
                    If Len2(strPathAllegato) <> 0 Then
                        ' As on insert, an existing destination file with the same name is kept
                        ' and a file from another folder is copied and registered under a free name.
                        nomefileDest = CopiaAllegatoInCartella(strPathAllegato, strpath1, nomefileDest)
                    End If
                    Sql_RegistraFileAllegato(strpath1, nomefileDest, strNomeTab, IDDoc, bitExpInFatt)
                Case "Personalizzato"
                    Dim strpath1 As String = _pathAllegatoDocumenti()
                    If Not System.IO.Directory.Exists(strpath1) Then IO.Directory.CreateDirectory(strpath1)
                    If Len2(strPathAllegato) <> 0 Then
                        nomefileDest = CopiaAllegatoInCartella(strPathAllegato, strpath1, nomefileDest)
                    End If
                    Sql_RegistraFileAllegato(strpath1, nomefileDest, strNomeTab, IDDoc, bitExpInFatt)
            End Select
            intRiga = intRiga + 1
        End While
        Tab_FileAllegati()
    End Sub

    ''' <summary>
    ''' Inserts one attachment record through a parameterised command on its own connection, storing
    ''' intIDDoc as IDTabella.
    ''' </summary>
    Sub Sql_RegistraFileAllegato(ByVal strPercorso As String,
                                 ByVal strNomeFileOrigine As String,
                                 ByVal NomeTabella As String,
                                 ByVal intIDDoc As Integer,
                                 ByVal bitRxpInFattPA As Boolean)

        Dim sql As String = "INSERT INTO TabFileAllegati (" &
                            "[Percorso], " &
                            "[NomeFile], " &
                            "[NomeTabella], " &
                            "[IDTabella], " &
                            "[EsportaInFattPA]) VALUES " &
                            "(@Percorso, @NomeFile, @NomeTabella, @IDTabella, @EsportaInFattPA) "

        ' Using disposes the connection even if ExecuteNonQuery throws. The exception itself
        ' reaches the caller.
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(sql, connection)
            command.Parameters.AddWithValue("@Percorso", strPercorso)
            command.Parameters.AddWithValue("@NomeFile", strNomeFileOrigine)
            command.Parameters.AddWithValue("@NomeTabella", NomeTabella)
            command.Parameters.AddWithValue("@IDTabella", intIDDoc)
            command.Parameters.AddWithValue("@EsportaInFattPA", bitRxpInFattPA)
            connection.Open()
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            connection.Close()
        End Using
    End Sub


    Private Sub lnk_visPathPredefinito_Click(sender As Object, e As EventArgs) Handles lnk_visPathPredefinito.Click
        ' FormAggPath is shown modally and owned by this form, with NomeCartella set to
        ' "AllegatiDoc" before ShowDialog.
        Dim paths As New FormAggPath
        paths.Owner = Me
        paths.NomeCartella = "AllegatiDoc"
        paths.ShowDialog()
    End Sub


    ''' <summary>
    ''' Returns False, after a message, when the payment combo is empty. Also False when the first
    ''' rate row has dgIDModPagamento 0 and dgAcconto False. Example: first row 0/False fails,
    ''' 0/True passes, and no rate rows passes.
    ''' </summary>
    Function TipologiaPagamenti_Inserita() As Boolean
        ' Prima di salvare controllo che sia inserito il tipo di pagamento

        If Len2(cmbPagamento.Text) = 0 Then
            MessageBoxAutoClose.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" + vbNewLine +
                              "Selezionarla dal menù a tendina e rigenerare i pagamenti nella scheda: Scadenze Pagamenti",
"Attenzione")
            TipologiaPagamenti_Inserita = False
            Exit Function
        Else

            ' With a payment chosen and no rate rows, the check passes without looking further.
            If dgRatePagamenti.RowCount = 0 Then
                TipologiaPagamenti_Inserita = True
                Exit Function

            ElseIf dgRatePagamenti.Item("dgIDModPagamento", 0).Value = 0 And dgRatePagamenti.Item("dgAcconto", 0).Value = False Then
                ' The first rate row has no payment method and is not a deposit, so the check
                ' fails even though the combo has text.
                MessageBoxAutoClose.Show("Attenzione!! Non è stata scelta la modalità di pagamento!" + vbNewLine +
                                         "Selezionarla dal menù a tendina " + vbNewLine + "e rigenerare i pagamenti nella scheda: Scadenze Pagamenti.",
"Attenzione")
                TipologiaPagamenti_Inserita = False
                Exit Function
            End If
        End If
        TipologiaPagamenti_Inserita = True
        Exit Function
    End Function

    ''' <summary>
    ''' Makes sure Colonne.xml exists, adds a dgDettagli entry for each grid column not yet stored
    ''' for intTipoDocumento, and then opens ColonneDg with the column names in fra.
    ''' </summary>
    Private Sub btnColonne_Click(sender As Object, e As EventArgs) _
    Handles btnColonne.Click, MnuImpostaColonne.Click

        Dim strdg As String
        strdg = "dgDettagli"

        ' fra(21) gives 22 slots, indexes 0 to 21, each filled below with a dgDettagli column name
        ' and handed to PopolaDg.
        Dim fra(21) As String
        Dim IntIndex As Integer
        Dim strColName, strHeaderText As String
        Dim intColWidth As Integer
        Dim bitVisible As Boolean
        fra(0) = "IDRiga"
        fra(1) = "Col_nPos"
        fra(2) = "IDDocumento"
        fra(3) = "NumDoc"
        fra(4) = "colIDDicIntento"
        fra(5) = "Listino"
        fra(6) = "PrzUnit4dec"
        fra(7) = "IDarticolo"
        fra(8) = "IDCodIva"
        fra(9) = "Anno"
        fra(10) = "IDCategorie"
        fra(11) = "IDTipoConto"
        fra(12) = "IDCentroDiCosto"
        fra(13) = "IDTaglia"
        fra(14) = "IDColore"
        fra(15) = "IDDocIncluso"
        fra(16) = "IDTipoDocIncluso"
        fra(17) = "IDTipologiaArt"
        fra(18) = "IdFornRiferimento"
        fra(19) = "colIDMagazzino"
        fra(20) = "colIDBuono"
        fra(21) = "colIDFormato"

        ' This runs before Colonne.xml is checked or created in pathCartellaConfig.
        Mod_CreaFileConfig.VerificaEsistDirectoryConfigurazione()

        ' A new file gets only an empty ColonneDg root, so the Load and DocumentElement calls
        ' below always find a root element.
        If Not System.IO.File.Exists(Mod_CreaFileConfig.pathCartellaConfig() + "\Colonne.xml") Then
            Dim xmlw As New XmlTextWriter(Mod_CreaFileConfig.pathCartellaConfig() + "\Colonne.xml", System.Text.Encoding.UTF8)
            xmlw.WriteStartDocument(True)
            xmlw.Formatting = Formatting.Indented
            xmlw.Indentation = 2
            xmlw.WriteStartElement("ColonneDg")
            xmlw.WriteEndElement()
            xmlw.WriteEndDocument()
            xmlw.Close()
        End If

        Dim iRowCol As Integer
        ' Entries are keyed by IDTipoDoc and Col. Example: type 3 and column "Anno" give the query
        ' /ColonneDg/dgDettagli[@IDTipoDoc='3' and @Col='Anno'].
        For iRowCol = 0 To dgDettagli.ColumnCount - 1
            strColName = dgDettagli.Columns(iRowCol).Name 'FIELD
            IntIndex = dgDettagli.Columns(iRowCol).DisplayIndex 'POSITION FIELD
            strHeaderText = dgDettagli.Columns(iRowCol).HeaderText
            intColWidth = dgDettagli.Columns(iRowCol).Width
            bitVisible = dgDettagli.Columns(iRowCol).Visible

            Dim xmlD As New XmlDocument
            xmlD.Load(Mod_CreaFileConfig.pathCartellaConfig() + "\Colonne.xml")
            Dim nodeList As XmlNodeList = xmlD.SelectNodes("/ColonneDg/" & strdg & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & strColName & "']")
            ' An entry that already exists is skipped, so its stored Index, Width and Visible
            ' values are never refreshed from the grid.
            If nodeList.Count <> 0 Then Continue For

            ' The file is loaded again and saved at the end of each iteration, so every column
            ' that is added is written before the next column is checked.
            Dim xd As New XmlDocument
            xd.Load(Mod_CreaFileConfig.pathCartellaConfig() + "\Colonne.xml")

            Dim elem As XmlNode
            elem = xd.CreateNode(XmlNodeType.Element, strdg, Nothing)

            Dim attrIDTipoDoc As XmlAttribute
            attrIDTipoDoc = xd.CreateAttribute("IDTipoDoc")
            attrIDTipoDoc.Value = intTipoDocumento
            elem.Attributes.Append(attrIDTipoDoc)

            Dim attrColName As XmlAttribute
            attrColName = xd.CreateAttribute("Col")
            attrColName.Value = strColName
            elem.Attributes.Append(attrColName)
            ' AppendChild here and at the end both act on the same node; appending a node already
            ' in the tree moves it, so only one element results.
            xd.DocumentElement.AppendChild(elem)
            '------------------------------------------------------------------------
            Dim nCol As XmlNode
            ' Index stores DisplayIndex, the on-screen position, not the column's collection
            ' index. Boolean Visible becomes the text "True" or "False".
            nCol = xd.CreateElement("Name")
            nCol.InnerText = strColName
            Dim pos As XmlNode
            pos = xd.CreateElement("Index")
            pos.InnerText = IntIndex
            Dim hText As XmlNode
            hText = xd.CreateElement("HeaderText")
            hText.InnerText = strHeaderText
            Dim iWidth As XmlNode
            iWidth = xd.CreateElement("Width")
            iWidth.InnerText = intColWidth
            Dim vis As XmlNode
            vis = xd.CreateElement("Visible")
            vis.InnerText = bitVisible

            elem.AppendChild(nCol)
            elem.AppendChild(pos)
            elem.AppendChild(hText)
            elem.AppendChild(iWidth)
            elem.AppendChild(vis)
            xd.DocumentElement.AppendChild(elem)

            '------------------------------------------------------------------------
            xd.Save(Mod_CreaFileConfig.pathCartellaConfig() + "\Colonne.xml")
        Next

        ' With intTipoDocumento 0, new entries are still saved under IDTipoDoc '0', but the
        ' ColonneDg dialog is not opened.
        If intTipoDocumento <> 0 Then
            Dim FI As New ColonneDg
            FI.IdTipoDocumento = intTipoDocumento
            FI.strNomeDatagrid = strdg
            FI.PopolaDg(fra)
            FI.Owner = Me
            FI.ShowDialog()
        End If
    End Sub


#End Region

End Class
