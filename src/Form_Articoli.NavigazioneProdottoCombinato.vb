Imports ClosedXML.Excel
Imports System.Data.OleDb
Imports GalsaNor.MosSQL_tabelle

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Position source for record navigation: filldatasetandview replaces it with the manager of a
    ''' newly built view of article IDs, and the First/Previous/Next/Last handlers and
    ''' visPosizioneCorrente move it. It is Nothing until filldatasetandview has run at least once.
    ''' </summary>
    Dim cm As CurrencyManager
    ''' <summary>
    ''' Marks which launch of the combinations tool last started TimerVerAttributiInseriti. It is
    ''' set to "Attributi" by ApriSyncPrestaShopAttributi and to "CodiceProdCombinato" by
    ''' btnCodProdottoCombinato_Click.
    ''' </summary>
    Dim nomeBtnSkCombinPShop As String

    Friend WithEvents txtIDAttGroupSize As System.Windows.Forms.TextBox
    Friend WithEvents txtIDAttrSize As System.Windows.Forms.TextBox
    Friend WithEvents txtIDAttGroupColor As System.Windows.Forms.TextBox
    Friend WithEvents txtAttrSize As System.Windows.Forms.TextBox
    Friend WithEvents txtAttrColore As System.Windows.Forms.TextBox
    Friend WithEvents txtIDAttrColore As System.Windows.Forms.TextBox
    Friend WithEvents TimerVerAttributiInseriti As System.Windows.Forms.Timer

    ''' <summary>
    ''' Works out the VAT-inclusive purchase price from the net price and the VAT code chosen in
    ''' cmbCodiceIVA, then rewrites all three price boxes so they agree with each other.
    ''' </summary>
    Public Sub _CalcolaPrzIvato()
        Dim dblPrzDaIvare As Decimal
        Dim intIDIva As Integer

        ' A blank box, or one holding only the decimal comma, counts as 0 so that CDec does not
        ' throw on a partly typed value.
        If Len2(txtPrezzoAcquisto.Text) = 0 Then
            dblPrzDaIvare = 0
        Else
            If txtPrezzoAcquisto.Text = "," Then
                dblPrzDaIvare = 0
            Else
                dblPrzDaIvare = CDec(txtPrezzoAcquisto.Text)
            End If
        End If

        intIDIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        ' When the 4-decimal net box holds a value, it wins over txtPrezzoAcquisto. For example,
        ' with 10.1234 there and prices shown to 2 decimals, VAT is applied to 10.1234 rather than
        ' to 10.12. It is used only while it still rounds to the figure in txtPrezzoAcquisto, so
        ' a net price the user has just changed decides the gross price.
        If Len2(txtPrzAcq4Dec.Text) = 0 OrElse FormatNumber(CDec(txtPrzAcq4Dec.Text), SQL_intNumDecPrz()) <> FormatNumber(dblPrzDaIvare, SQL_intNumDecPrz()) Then
            txtPrzAcquistoIvato.Text = FormatNumber(CalcoloIVA(dblPrzDaIvare, intIDIva), SQL_intNumDecPrz())
        Else
            txtPrzAcquistoIvato.Text = FormatNumber(CalcoloIVA(CDec(txtPrzAcq4Dec.Text), intIDIva), SQL_intNumDecPrz())
        End If
        ' The 4-decimal net box is refilled only after the gross price is written, by removing VAT
        ' from that rounded gross price. This keeps the three boxes consistent with one another.
        txtPrezzoAcquisto.Text = FormatNumber(dblPrzDaIvare, SQL_intNumDecPrz())
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(CDec(txtPrzAcquistoIvato.Text), intIDIva), 4)
    End Sub

    ''' <summary>
    ''' Reverse of _CalcolaPrzIvato: starts from the VAT-inclusive price and derives the net price
    ''' twice from it, once at the configured price precision and once at 4 decimals.
    ''' </summary>
    Public Sub _ScorporaPrzIvato()
        Dim dblPrzDaScorp As Decimal
        Dim intIDIva As Integer

        ' Blank or lone-comma input becomes 0, for the same reason as in _CalcolaPrzIvato.
        If Len2(txtPrzAcquistoIvato.Text) = 0 Then
            dblPrzDaScorp = 0
        Else
            If txtPrzAcquistoIvato.Text = "," Then
                dblPrzDaScorp = 0
            Else
                dblPrzDaScorp = CDec(txtPrzAcquistoIvato.Text)
            End If
        End If

        intIDIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
        txtPrzAcquistoIvato.Text = FormatNumber(dblPrzDaScorp, SQL_intNumDecPrz())
        ' Both net boxes come from the same scorporoIVA result and differ only in rounding, so the
        ' next _CalcolaPrzIvato call starts from the 4-decimal figure.
        txtPrezzoAcquisto.Text = FormatNumber(scorporoIVA(dblPrzDaScorp, intIDIva), SQL_intNumDecPrz())
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(dblPrzDaScorp, intIDIva), 4)
    End Sub

    ''' <summary>
    ''' The packs-quantity box can only be edited while pack handling is checked.
    ''' </summary>
    Private Sub chkAbilitaGestColli_Click(sender As Object, e As EventArgs) Handles chkAbilitaGestColli.Click
        txtQtaPerConfez.Enabled = chkAbilitaGestColli.Checked
    End Sub

    ''' <summary>
    ''' Filters keys so that only digits, a single decimal comma, backspace and the Ctrl+C, Ctrl+V
    ''' and Ctrl+X control codes (3, 22 and 24) pass through. Every rejected key is turned into
    ''' character 0.
    ''' </summary>
    Private Sub txtQtaPerConfez_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtaPerConfez.KeyPress
        'controllo su inserimento lettere
        Dim nKey As Short = Asc(e.KeyChar)
        'impedisce inserimento lettere tranne della "c"
        If nKey < 48 And nKey <> 24 And nKey <> 8 And nKey <> 44 And nKey <> 46 Then
            ' Below ASCII 48 (the digit "0") only backspace, Ctrl+X, comma and period are let
            ' through by the outer test; this inner test then also lets through Ctrl+C and Ctrl+V.
            If nKey <> 3 And nKey <> 22 Then nKey = 0
        ElseIf nKey > 57 Then
            nKey = 0
        End If

        ' A typed period is rewritten as a comma, so either key produces the comma decimal
        ' separator.
        If e.KeyChar = "." Then
            nKey = 44
        End If

        ' Rejects a second comma. Because the period has already been mapped to 44 above, typing a
        ' period after a comma is refused as well.
        If nKey = 44 And txtQtaPerConfez.Text.IndexOf(",") >= 0 Then
            nKey = 0
        End If

        'impedisce da incollare qualsiasi cosa nella textbox perchè deve contenere solo numeri
        If nKey = 22 Then
            ' A paste goes through only when the whole clipboard text is numeric; otherwise the
            ' Ctrl+V key is cancelled.
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                nKey = 0
            End If
        End If

        e.KeyChar = Chr(nKey)
    End Sub

    ''' <summary>
    ''' Refills both warehouse combos from the warehouse table. Each combo starts with a fixed entry
    ''' at index 0, so the warehouse in table row i ends up at combo index i+1.
    ''' </summary>
    Public Sub PopolaSceltaMagazzini()
        cmbMagazzino.Items.Clear()
        cmbMagazzino.Items.Add("Tutti i Magazzini")
        Dim strMagazz As String

        cmbMagAssociato.Items.Clear()
        cmbMagAssociato.Items.Add("Non associato")

        Dim dsTabMagazz As DataSet

        ' The combos hold plain strings, not bound rows, so only the warehouse name is kept in
        ' them and no ID is stored.
        dsTabMagazz = SQL_DSTabMagazzini(Nothing)
        For i = 0 To dsTabMagazz.Tables(0).Rows.Count - 1
            strMagazz = dsTabMagazz.Tables(0).Rows(i).Item("Magazzino")
            cmbMagazzino.Items.Add(strMagazz)
            cmbMagAssociato.Items.Add(strMagazz)
        Next
    End Sub

    ''' <summary>
    ''' When the user double-clicks the view-document icon of a supplier-cost row, this opens the
    ''' source document using the document type stored in that row.
    ''' </summary>
    Private Sub dgCostiFornitori_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCostiFornitori.CellDoubleClick
        If dgCostiFornitori.Rows.Count = 0 Then Exit Sub
        Dim nRiga As Integer
        nRiga = dgCostiFornitori.CurrentRow.Index
        'capisce se lo ha fatto click sull'icona vis_doc
        Dim intGridCurrCol As Integer
        Dim intIDTestHotel As Integer
        Dim intIntTipoDocHotel As Integer
        Dim intIDFornitState As Integer
        intGridCurrCol = dgCostiFornitori.CurrentCell.ColumnIndex 'ascisse; è indipendente dalla posizione delle colonne
        ' Compares column indexes instead of header positions, so the test still works after the
        ' user reorders the grid columns.
        If dgCostiFornitori.Rows(nRiga).Cells("col_Vis_Doc").ColumnIndex = intGridCurrCol Then
            'RECUPERA IL CODICE TABELLA DOCUMENTO TESTATA
            If Len2(dgCostiFornitori.Item("IDDocumento_CostiFornitore", nRiga).Value) = 0 Then
                intIDTestHotel = 0
            Else
                intIDTestHotel = dgCostiFornitori.Item("IDDocumento_CostiFornitore", nRiga).Value
            End If
            If Len2(dgCostiFornitori.Item("IntTipoDocumento_CostiFornitore", nRiga).Value) = 0 Then
                intIntTipoDocHotel = 0
            Else
                intIntTipoDocHotel = dgCostiFornitori.Item("IntTipoDocumento_CostiFornitore", nRiga).Value
            End If
            'RECUPERA IL CODICE fornitore
            If Len2(dgCostiFornitori.Item("col_IDFornitore", nRiga).Value) <> 0 Then
                intIDFornitState = dgCostiFornitori.Item("col_IDFornitore", nRiga).Value
            End If

            Try
                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()

                ' Each document type is routed to its own opener. Case 2 first looks up the
                ' invoice subtype from the document ID, because the sales-document opener needs it
                ' for that type.
                Select Case intIntTipoDocHotel
                    Case 12
                        ApriDocumentoDiVendita(Me, intIDTestHotel, intIntTipoDocHotel, Nothing)

                    Case 2 'Fattura immediata
                        Dim _strTipoFatt As String
                        _strTipoFatt = SQL_RicavaTipoFatt(intIDTestHotel)
                        'esegue funzione di apri FormFatt
                        ApriDocumentoDiVendita(Me, intIDTestHotel, intIntTipoDocHotel, _strTipoFatt)

                    Case 8 'Vendita al banco
                        ApriVenditaBanco(Me, intIDTestHotel)

                    Case 10 'Registro fatt elettr
                        ApriRegFattCarico(Me, intIDTestHotel, intIntTipoDocHotel)

                    Case 15
                        ApriMovCaricoNonFiscale(Me, intIDTestHotel, intIntTipoDocHotel)

                    Case 11
                        ApriDDTDaFornitore(Me, intIDTestHotel)

                    Case 3
                        ApriFatturaFornitore(Me, intIDTestHotel)

                    Case 13
                        ApriRegNotaAccFornitore(Me, intIDTestHotel)

                    Case 16
                        ApriResoDaCliente(Me, intIDTestHotel, intIntTipoDocHotel)

                    Case 20
                        ApriDocSpostamentoMagazzino(Me, intIDTestHotel, False)

                    Case 21
                        ApriDocScarico_NonFiscale(Me, intIDTestHotel, intIntTipoDocHotel)

                    ' Any type not listed above is handed to the generic sales-document opener, in
                    ' the same way as type 12.
                    Case Else
                        ApriDocumentoDiVendita(Me, intIDTestHotel, intIntTipoDocHotel, Nothing)


                End Select
                Me.Cursor = Cursors.Default
                Attendere.Close()
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Attendere.Close()
                MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Loads every article ID sorted by description and binds txtIDArticolo to that list through a
    ''' new CurrencyManager stored in cm. It then moves to the article whose ID is intIDArt, or,
    ''' when intIDArt is 0, to the new manager's position.
    ''' </summary>
    Public Sub filldatasetandview(ByVal intIDArt As Integer)
        Dim myADOds As New DataSet

        Dim Sql As String
        Sql = "SELECT IDArticolo FROM ARTICOLI ORDER BY Descrizione"
        myADOds = cl._DataSet(Sql, "ARTICOLI")

        Dim myADODV As DataView
        myADODV = New DataView(myADOds.Tables("ARTICOLI"))

        ' Because a new DataView object is created on every call, BindingContext returns a fresh
        ' manager each time and replaces the one the navigation buttons used before.
        cm = CType(BindingContext(myADODV), CurrencyManager)

        Dim posizAt As Integer
        If intIDArt <> 0 Then
            Dim i As Integer

            ' Linear scan for the requested ID. If the ID is not found, posizAt stays 0 and the
            ' first article is shown.
            For i = 0 To myADOds.Tables("ARTICOLI").Rows.Count - 1
                If myADOds.Tables("ARTICOLI").Rows(i).Item("IDArticolo") = intIDArt Then posizAt = i
            Next
        Else
            ' A new manager over a non-empty list starts at position 0, the first row; the
            ' navigation button then moves from there.
            posizAt = cm.Position
        End If

        visPosizioneCorrente(posizAt)
        ' Binding happens after positioning; the bound text box shows the manager's current row,
        ' so it displays the article selected above.
        bindfields(myADODV)
    End Sub

    ''' <summary>
    ''' Binds the Text of txtIDArticolo to the IDArticolo column of the view. Clearing first is
    ''' needed because Windows Forms rejects a second binding on the same property when
    ''' filldatasetandview runs again.
    ''' </summary>
    Public Sub bindfields(ByVal dv As DataView)
        With txtIDArticolo
            .DataBindings.Clear()
            .DataBindings.Add("text", dv, "IDArticolo")
        End With
    End Sub

    ''' <summary>
    ''' Moves cm to the given position and shows it 1-based against the total in lblNumArt, for
    ''' example "3     di    120". CurrencyManager keeps the position inside 0 to Count-1, so values
    ''' past either end land on the first or last row.
    ''' </summary>
    Public Sub visPosizioneCorrente(ByVal nPosRecord As Integer)
        cm.Position = nPosRecord
        txtPosRec.Text = cm.Position + 1 & "     di    " & lblNumArt.Text
    End Sub

    ''' <summary>
    ''' Every navigation button follows the same steps: build the list if nothing is bound yet, move
    ''' cm, show the position, then read the newly bound ID and reload the article's fields for it.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If Len2(txtIDArticolo.Text) = 0 Then filldatasetandView(0)
        ' The last row is at Count-1 because positions start at 0.
        cm.Position = cm.Count - 1
        visPosizioneCorrente(cm.Position)
        If Len2(txtIDArticolo.Text) <> 0 Then
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            PulisciCampi()
            PopolaTextBox(intIDArticolo)
        End If
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If Len2(txtIDArticolo.Text) = 0 Then filldatasetandView(0)
        ' On the last row the manager keeps the position in range, so Next stays on the last
        ' article.
        cm.Position = cm.Position + 1
        visPosizioneCorrente(cm.Position)
        If Len2(txtIDArticolo.Text) <> 0 Then
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            PulisciCampi()
            PopolaTextBox(intIDArticolo)
        End If
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        If Len2(txtIDArticolo.Text) = 0 Then filldatasetandView(0)
        ' On the first row Previous stays at 0 for the same reason.
        cm.Position = cm.Position - 1
        visPosizioneCorrente(cm.Position)
        If Len2(txtIDArticolo.Text) <> 0 Then
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            PulisciCampi()
            PopolaTextBox(intIDArticolo)
        End If
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If Len2(txtIDArticolo.Text) = 0 Then filldatasetandView(0)
        cm.Position = 0
        visPosizioneCorrente(cm.Position)
        If Len2(txtIDArticolo.Text) <> 0 Then
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            PulisciCampi()
            PopolaTextBox(intIDArticolo)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as pack handling: the minimum-invoicing measure box is editable only while its
    ''' check box is ticked.
    ''' </summary>
    Private Sub chkAbilitaGestMinFatt_Click(sender As Object, e As EventArgs) Handles chkAbilitaGestMinFatt.Click
        If chkAbilitaGestMinFatt.Checked = True Then
            txtMIsuraMinimFatt.Enabled = True
        Else
            txtMIsuraMinimFatt.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Lets through digits, backspace, Ctrl+X and one decimal comma. Unlike the pack-quantity
    ''' filter it also blocks Ctrl+C and Ctrl+V, because they fall below 48 and are not listed.
    ''' </summary>
    Private Sub txtMIsuraMinimFatt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMIsuraMinimFatt.KeyPress
        'controllo su inserimento lettere
        Dim nKey As Short = Asc(e.KeyChar)
        'impedisce inserimento lettere tranne della "c"
        If nKey < 48 And nKey <> 24 And nKey <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            nKey = 0
        ElseIf nKey > 57 Then
            nKey = 0
        End If
        If e.KeyChar = "." Then nKey = 44

        ' The comma, or a period mapped to it, is refused as the first character, so the value
        ' always starts with a digit.
        If txtMIsuraMinimFatt.TextLength = 0 And nKey = 44 Then nKey = 0
        ' Refuses a second comma. The check uses "> 0", which is enough here because the line
        ' above stops a comma from ever being typed at index 0.
        If nKey = 44 And txtMIsuraMinimFatt.Text.IndexOf(",") > 0 Then nKey = 0

        e.KeyChar = Chr(nKey)
    End Sub

    Private Sub txtPrzAcquistoIvato_TextChanged(sender As Object, e As EventArgs) Handles txtPrzAcquistoIvato.TextChanged

    End Sub

    ''' <summary>
    ''' Runs the SyncPrestashop tool for the current article, then blocks until the process started
    ''' here exits. After that it copies the article's saved colour and size combination
    ''' into the attribute text boxes.
    ''' </summary>
    Private Sub btnCodProdottoCombinato_Click2(sender As Object, e As EventArgs)
        If Len2(txtIDArticolo.Text) = 0 Then Exit Sub

        Dim percorso As String = My.Application.Info.DirectoryPath & "\SyncPrestashop\SyncPrestashop.exe"

        If Not System.IO.File.Exists(percorso) Then
            MessageBoxAutoClose.Show("Il file SyncPrestashop.exe non è presente nel percorso applicazione" & vbNewLine &
                    "Procedura non disponibile!", "Attenzione")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()
        Dim sinfo As New ProcessStartInfo
        sinfo.FileName = percorso
        sinfo.WorkingDirectory = My.Application.Info.DirectoryPath & "\SyncPrestashop"
        ' Arguments are separated by spaces: the form name first, then the article ID taken from
        ' the bound text box.
        sinfo.Arguments = "FormCombinazioni" & " " & txtIDArticolo.Text

        Dim procSync As Process = Process.Start(sinfo)
        Me.Cursor = Cursors.Default
        Attendere.Close()

        Dim nNumIstanzePrgAperte As Integer
        nNumIstanzePrgAperte = Process.GetProcessesByName("SyncPrestashop").Length

        ' Busy-wait on the UI thread: the form stops responding until the SyncPrestashop process
        ' started above exits.
        While procSync IsNot Nothing AndAlso Not procSync.HasExited
            nNumIstanzePrgAperte = Process.GetProcessesByName("SyncPrestashop").Length
        End While

        Dim objDSPShopCombinazioni As New DataSet
        ' The query uses the intIDArticolo field, which the navigation buttons set, not the text
        ' box passed to the tool. The two hold the same ID only after the user has navigated to
        ' this article.
        objDSPShopCombinazioni = cl._DataSet("SELECT * FROM TabPshopCombinazioni WHERE IDArticolo = " & intIDArticolo & "", "TabPshopCombinazioni")
        ' A null column is shown as 0. When the article has several combination rows, each row
        ' overwrites the same boxes, so the last row returned is what remains on screen.
        For i = 0 To objDSPShopCombinazioni.Tables(0).Rows.Count - 1
            If objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_color") Is DBNull.Value Then
                txtIDAttrColore.Text = 0
            Else
                txtIDAttrColore.Text = objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_color")
            End If

            If objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_group_color") Is DBNull.Value Then
                txtIDAttGroupColor.Text = 0
            Else
                txtIDAttGroupColor.Text = objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_group_color")
            End If

            If objDSPShopCombinazioni.Tables(0).Rows(i).Item("nameColor") Is DBNull.Value Then
                txtAttrColore.Text = 0
            Else
                txtAttrColore.Text = objDSPShopCombinazioni.Tables(0).Rows(i).Item("nameColor")
            End If

            If objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_size") Is DBNull.Value Then
                txtIDAttrSize.Text = 0
            Else
                txtIDAttrSize.Text = objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_size")
            End If

            If objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_group_size") Is DBNull.Value Then
                txtIDAttGroupSize.Text = 0
            Else
                txtIDAttGroupSize.Text = objDSPShopCombinazioni.Tables(0).Rows(i).Item("id_attribute_group_size")
            End If

            If objDSPShopCombinazioni.Tables(0).Rows(i).Item("nameSize") Is DBNull.Value Then
                txtAttrSize.Text = 0
            Else
                txtAttrSize.Text = objDSPShopCombinazioni.Tables(0).Rows(i).Item("nameSize")
            End If

        Next

    End Sub

    Private Sub btnAttrColore_Click(sender As Object, e As EventArgs)
        ApriSyncPrestaShopAttributi(1) '1 = Colore
    End Sub

    Private Sub btnAttrSize_Click(sender As Object, e As EventArgs)
        ApriSyncPrestaShopAttributi(0) '0 = Size
    End Sub

    ''' <summary>
    ''' Launches SyncPrestasCombin for the current article with an attribute group. The callers pass
    ''' 1 for colour and 0 for size, which arrive as the strings "1" and "0".
    ''' </summary>
    Sub ApriSyncPrestaShopAttributi(valueIdGroup As String)
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Selezionare un articolo.", "Attenzione")
            Exit Sub
        End If

        Try

            Dim percorso As String = My.Application.Info.DirectoryPath & "\SyncPrestashop\SyncPrestasCombin.exe"
            Dim connStringPVEN As String = GetConnectionString()
            ' Spaces are stripped from the connection string so it travels as a single
            ' space-delimited command-line argument after the form name, article ID and group.
            connStringPVEN = connStringPVEN.Replace(" ", "")

            If Not System.IO.File.Exists(percorso) Then
                MessageBoxAutoClose.Show("Il file SyncPrestasCombin.exe non è presente nel percorso applicazione" & vbNewLine &
                    "Procedura non disponibile!", "Attenzione")
                Exit Sub
            End If

            Dim nNumIstanzePrgAperte As Integer
            nNumIstanzePrgAperte = Process.GetProcessesByName("SyncPrestasCombin").Length
            ' A launch is refused only when exactly one SyncPrestasCombin process is found.
            If nNumIstanzePrgAperte = 1 Then
                MessageBoxAutoClose.Show("L'applicazione è già in esecuzione", "Attenzione")
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()
            Dim sinfo As New ProcessStartInfo
            sinfo.FileName = percorso
            sinfo.WorkingDirectory = My.Application.Info.DirectoryPath & "\SyncPrestashop"
            sinfo.Arguments = "FormCombinazioni" & " " & txtIDArticolo.Text & " " & valueIdGroup & " " & connStringPVEN

            ' Process.Start returns without waiting for the tool to finish. Instead of blocking
            ' like btnCodProdottoCombinato_Click2, this method records the launch source and
            ' starts TimerVerAttributiInseriti.
            Process.Start(sinfo)
            Me.Cursor = Cursors.Default
            Attendere.Close()
            nomeBtnSkCombinPShop = "Attributi"
            TimerVerAttributiInseriti.Start()

        Catch ex As Exception
            ' Any failure, such as a failed connection-string lookup or process start, only shows
            ' its message. When it happens after Attendere.Show, the wait form and cursor are left
            ' as they were.
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Same launch as ApriSyncPrestaShopAttributi but with "noIdGroup" as the group argument and
    ''' "CodiceProdCombinato" as the launch marker. There is no Try block, so an exception from the
    ''' connection-string lookup or from Process.Start is not caught here.
    ''' </summary>
    Private Sub btnCodProdottoCombinato_Click(sender As Object, e As EventArgs) Handles btnCodProdottoCombinato.Click
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Selezionare un articolo.", "Attenzione")
            Exit Sub
        End If

        Dim percorso As String = My.Application.Info.DirectoryPath & "\SyncPrestashop\SyncPrestasCombin.exe"
        Dim idGroup As String = "noIdGroup"
        Dim connStringPVEN As String = GetConnectionString()
        connStringPVEN = connStringPVEN.Replace(" ", "")

        If Not System.IO.File.Exists(percorso) Then
            MessageBoxAutoClose.Show("Il file SyncPrestasCombin.exe non è presente nel percorso applicazione" & vbNewLine &
                    "Procedura non disponibile!", "Attenzione")
            Exit Sub
        End If

        Dim nNumIstanzePrgAperte As Integer
        nNumIstanzePrgAperte = Process.GetProcessesByName("SyncPrestasCombin").Length
        If nNumIstanzePrgAperte = 1 Then
            MessageBoxAutoClose.Show("L'applicazione è già in esecuzione", "Attenzione")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()
        Dim sinfo As New ProcessStartInfo
        sinfo.FileName = percorso
        sinfo.WorkingDirectory = My.Application.Info.DirectoryPath & "\SyncPrestashop"
        ' Argument order matches ApriSyncPrestaShopAttributi, so the tool can take the group from
        ' the third position in both cases.
        sinfo.Arguments = "FormCombinazioni" & " " & txtIDArticolo.Text & " " & idGroup & " " & connStringPVEN

        Process.Start(sinfo)
        Me.Cursor = Cursors.Default
        Attendere.Close()
        nomeBtnSkCombinPShop = "CodiceProdCombinato"
        TimerVerAttributiInseriti.Start()
    End Sub

End Class
