Imports System.Management
Imports System.Xml
Imports GalsaNor.VariabiliGlobali

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pending list prices per article and list (IDArticolo, IDListino, Prezzo, PrezzoIvato).
    ''' VerificaModificaPrezzo fills it, and AggiornaListiniMOdificati hands it to frmProcessListini
    ''' and then empties it.
    ''' </summary>
    Dim DTListini As New DataTable

    ''' <summary>
    ''' Reads article, description, size and warehouse from the current line and opens the variant
    ''' stock dialog modally in "Scarico" mode for this document type.
    ''' </summary>
    Private Sub MnuGiacenzaVarianti_Click(sender As Object, e As EventArgs) Handles MnuGiacenzaVarianti.Click
        Dim IndexRiga As Integer
        Dim nomeArticolo As String
        Dim intIDArticolo As Integer
        Dim IDTaglia As Integer
        Dim idMagazzino As Integer
        Dim qtaInCarico As Decimal

        ' Needs a current cell, because a null CurrentCell throws here before anything else runs.
        IndexRiga = dgDettagli.CurrentCell.RowIndex

        ' Each cell value is converted implicitly to the declared type; an empty cell in a numeric
        ' column fails the conversion.
        intIDArticolo = dgDettagli(nCol_IDarticolo, IndexRiga).Value
        nomeArticolo = dgDettagli(nCol_Descrizione, IndexRiga).Value
        IDTaglia = dgDettagli(ncol_IDTaglia, IndexRiga).Value
        idMagazzino = dgDettagli("colIDMagazzino", IndexRiga).Value

        Dim frm As New frmMovimArtConVarianti With {
            .Owner = Me
        }
        ' qtaInCarico is never assigned before this call, so the dialog receives 0.
        frm.InizializzaForm(Me, nomeArticolo, IDTaglia, intIDArticolo, idMagazzino, qtaInCarico, "Scarico", intTipoDocumento)
        ' The dialog's add button is hidden and relabelled, so it does not show while this dialog
        ' is open.
        frm.btnAggiungi.Visible = False
        frm.btnAggiungi.Text = "Aggiorna"
        frm.ShowDialog()


    End Sub

    ''' <summary>
    ''' Opens the article record for the current line, but only if the article still exists in
    ''' ARTICOLI and the user holds privilege 3, then restores the line selection.
    ''' </summary>
    Private Sub MnuApriArticolo_Click(sender As Object, e As EventArgs) Handles MnuApriArticolo.Click
        Dim IndexRiga As Integer
        Dim intIDArticolo As Integer

        IndexRiga = dgDettagli.CurrentCell.RowIndex

        intIDArticolo = dgDettagli(nCol_IDarticolo, IndexRiga).Value

        ' Lines with no article (id 0), such as text-only lines, have no record to open.
        If intIDArticolo = 0 Then Exit Sub

        Dim objRowInd As Integer

        ' The row index is saved before the modal dialog so that the same line can be reselected
        ' afterwards.
        objRowInd = dgDettagli.CurrentRow.Index

        ' A count of 0 means the article was removed, and the user is told instead of being shown
        ' an empty form.
        Dim valConta As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'", Nothing)

        If valConta > 0 Then

            Dim frm As New Form_Articoli

            ' Without the privilege the method returns with no message, and the selection is left
            ' as it was.
            If verificaPrivilegi(3, intIDUtenteConnesso) Then

                frm.Text = "Anagrafica Articoli" & " - " & My.Application.Info.Title
                frm.Owner = Me
                ' The combo boxes are filled while AttivaFiltroInCmb is 0, and the filter is
                ' switched on only after PopolaComboBox has run.
                frm.AttivaFiltroInCmb = 0
                frm.PopolaComboBox()
                frm.AttivaFiltroInCmb = 1

                ' Warehouse setup, filtering to this one article and the edit-in-document mode are
                ' all applied before the dialog opens.
                frm.ImpostazioniInizialiMagazzino(intIDArticolo)
                frm.FIltraArticolo(intIDArticolo)
                frm.MOdalitaMOdificaInDocumento()

                frm.ShowDialog()

                bitmodificaInRiga = False

            Else
                Exit Sub
            End If
        Else
            MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
            Exit Sub
        End If

        ' Row 0 is deselected before the saved row is selected. If the saved row is row 0 itself,
        ' it still ends up selected because the second assignment runs last.
        dgDettagli.Rows(0).Selected = False
        dgDettagli.Rows(objRowInd).Selected = True


    End Sub

    Private Sub MnuSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaSu.Click
        SpostaRigaSù()
    End Sub

    Private Sub MnuSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaGiù.Click
        SpostaRigaGiù()
    End Sub

    ''' <summary>
    ''' Moves the current line up one place by taking the row out and inserting it again at index-1.
    ''' For example, the line at index 3 goes to index 2 and the line that was at 2 moves to 3.
    ''' DataGridView allows Remove and Insert only on rows that are not data-bound.
    ''' </summary>
    Public Sub SpostaRigaSù()
        If dgDettagli.Rows.Count = 0 Then Exit Sub

        Dim row_Index As Integer
        row_Index = dgDettagli.CurrentCell.RowIndex
        ' The first line cannot move up, so nothing changes at index 0.
        If (row_Index > 0) Then

            ' FullRowSelect is switched on so that setting Selected on the moved row highlights
            ' the whole row, and RowHeaderSelect is restored afterwards.
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim row As DataGridViewRow
            row = dgDettagli.Rows(row_Index)
            dgDettagli.Rows.Remove(row)
            dgDettagli.Rows.Insert(row_Index - 1, row)
            dgDettagli.Rows(row_Index - 1).Selected = True
            ' The Descrizione cell of the moved line becomes the current cell and is selected as
            ' well, so the highlight, the next move and a delete follow the line to its new position.
            dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns.Item("Descrizione").Index, (row_Index - 1))
            dgDettagli(dgDettagli.Columns.Item("Descrizione").Index, (row_Index - 1)).Selected = True
            row_Index = row_Index - 1
            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Mirror of SpostaRigaSù: the current row is removed and inserted again at index+1, and the
    ''' same selection steps follow.
    ''' </summary>
    Public Sub SpostaRigaGiù()

        If dgDettagli.Rows.Count = 0 Then Exit Sub

        Dim row_Index As Integer
        row_Index = dgDettagli.CurrentCell.RowIndex
        ' The last line cannot move down. With 5 rows, index 4 is left where it is.
        If (row_Index < dgDettagli.Rows.Count - 1) Then

            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            Dim row As DataGridViewRow
            row = dgDettagli.Rows(row_Index)
            dgDettagli.Rows.Remove(row)
            dgDettagli.Rows.Insert(row_Index + 1, row)
            dgDettagli.Rows(row_Index + 1).Selected = True
            dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns.Item("Descrizione").Index, (row_Index + 1))
            dgDettagli(dgDettagli.Columns.Item("Descrizione").Index, (row_Index + 1)).Selected = True
            row_Index = row_Index + 1
            dgDettagli.Refresh()
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgDettagli.CurrentRow.Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Writes a new supplier purchase price and its five discounts for one article, then updates
    ''' the product record with that price. It does nothing when the article id is 0, when the
    ''' update option is unchecked or when no supplier is set.
    ''' </summary>
    Public Sub AggiornaPrzAcquisto(ByVal intIDArt As Integer,
                                   ByVal przAcqForn As Decimal,
                                   ByVal strCodArticolo As String,
                                   ByVal strDescrizioneProd As String,
                                   ByVal intIDCategoriaProd As Integer,
                                   ByVal intIDTipologia As Integer,
                                   ByVal Sc1Forn As Decimal,
                                   ByVal Sc2Forn As Decimal,
                                   ByVal Sc3Forn As Decimal,
                                   ByVal Sc4Forn As Decimal,
                                   ByVal Sc5Forn As Decimal)

        If intIDArt = 0 Then Exit Sub

        If opzAggPrzForn.Checked = False Then Exit Sub

        If Len2(txtIDFornitore.Text) = 0 Then Exit Sub

        Dim intIDFornitore As Integer
        Dim intIDCodIva As Integer
        Dim valIVA As Decimal

        ' The supplier id text must be numeric, because Convert.ToInt32 throws FormatException
        ' otherwise.
        intIDFornitore = Convert.ToInt32(txtIDFornitore.Text)

        ' The VAT value is worked out from the article's own VAT code, which is read from the
        ' database, and not from the invoice line.
        intIDCodIva = SQL_RecuperaIDCodIvaArt(intIDArt)
        valIVA = Modulo_IvaPredefinita.CalcoloIVA(przAcqForn, intIDCodIva)

        ' The supplier price is written first and ARTICOLI_PROD afterwards, with the same price
        ' and VAT code.
        SQL_AggPrezzoFornitore(intIDArt, intIDFornitore, przAcqForn, valIVA, Sc1Forn, Sc2Forn, Sc3Forn, Sc4Forn, Sc5Forn)

        ModSQL_TabArticoli_Prod.SQL_AggiornaPrezzoInARTICOLI_PROD(intIDArt, przAcqForn, intIDCodIva,
                                                                  strCodArticolo, strDescrizioneProd, intIDCategoriaProd, intIDTipologia)

    End Sub

    Private Sub txtNumFatt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumFatt.KeyPress
        ' Every key other than the apostrophe passes through unchanged.
        Dim cod As Short = Asc(e.KeyChar)
        If e.KeyChar = "'" Then
            cod = 0 ' disabilita l'apostrofo, perchè crea problemi con il db
        End If
        ' An apostrophe becomes Chr(0), so no character is inserted.
        e.KeyChar = Chr(cod)
    End Sub

    ''' <summary>
    ''' Compares the new discounted price with ARTICOLI.PrezzoFornitore. When they differ, it
    ''' recalculates every automatically derived list price for the article into DTListini. It
    ''' always returns Nothing, so its only effect is on DTListini.
    ''' </summary>
    Public Function VerificaModificaPrezzo(ByVal _intIDArt As Integer, ByVal _valPrzScontato As Decimal)

        Dim valPrzPrimo As Decimal = cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = '" & _intIDArt & "'")

        ' An unchanged price leaves DTListini untouched, including any rows already pending for
        ' this article.
        If _valPrzScontato = valPrzPrimo Then Return Nothing

        Dim _valPercRicarico As Decimal
        Dim _ImportoFisso As Decimal
        Dim _IDCodiceIva As Integer
        Dim _percSconto1 As Decimal
        Dim _intIDPrzBase As Integer
        Dim _valPrzBase As Decimal

        Dim query As String

        ' Earlier pending rows for this article are removed, so editing the same article twice
        ' leaves one row per list rather than duplicates.
        Dim DirectRowDT() As DataRow = DTListini.Select("IDArticolo='" & _intIDArt & "'")
        Dim irow As DataRow
        For Each irow In DirectRowDT
            DTListini.Rows.Remove(irow)
        Next

        Dim valPrzLstScontato As Decimal
        Dim valPrzivato As Decimal
        Dim bitAggAutDaPrzBaseAttivo As Boolean

        ' Lists are read by fixed ids 1 through 10, one query each.
        For i As Integer = 1 To 10

            query = "SELECT AggAutomDaPrzBase,percRicarico, ImportoFisso, IDCodiceIva, Sconto1, IDPrzBase, Prezzo " &
                            "FROM TabListiniPrezzi WHERE IDListino = '" & i & "' AND IDArticolo ='" & _intIDArt & "'"

            Dim cmd As SqlClient.SqlCommand = cl._command_for_SqlDataReader(query, Nothing, Nothing, 0)
            ' With CloseConnection, closing the reader also closes its connection.
            Dim sqlReader As SqlClient.SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            'risultato query in sqlReader
            bitAggAutDaPrzBaseAttivo = False
            ' If several rows match, the values of the last row are the ones kept.
            Do While sqlReader.Read()
                _valPercRicarico = sqlReader!percRicarico
                _ImportoFisso = sqlReader!ImportoFisso
                _IDCodiceIva = sqlReader!IDCodiceIva
                _percSconto1 = sqlReader!Sconto1
                _intIDPrzBase = sqlReader!IDPrzBase
                _valPrzBase = sqlReader!Prezzo
                bitAggAutDaPrzBaseAttivo = sqlReader!AggAutomDaPrzBase
            Loop
            sqlReader.Close()

            If bitAggAutDaPrzBaseAttivo Then
                ' With IDPrzBase 0 the new supplier price becomes the base. For example, a new
                ' price of 10 gives a base of 10 for CalcolaListinoPrezzi, together with that
                ' list's markup, Sconto1 and fixed amount. Otherwise the list's stored Prezzo is
                ' used as the base.
                If _intIDPrzBase = 0 Then
                    _valPrzBase = _valPrzScontato
                End If

                valPrzLstScontato = Modulo_AggiornaListini.CalcolaListinoPrezzi(_valPrzBase, _valPercRicarico, _percSconto1, 0, 0, _ImportoFisso)
                ' The VAT-inclusive price uses the list row's own VAT code.
                valPrzivato = Modulo_IvaPredefinita.CalcoloIVA(valPrzLstScontato, _IDCodiceIva)

                Dim drw As DataRow = DTListini.NewRow
                drw("IDArticolo") = _intIDArt
                drw("IDListino") = i
                drw("Prezzo") = valPrzLstScontato
                drw("PrezzoIvato") = valPrzivato
                DTListini.Rows.Add(drw)
            End If

        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Passes the pending list prices to frmProcessListini and clears them once the dialog closes,
    ''' so the next batch starts empty.
    ''' </summary>
    Public Sub AggiornaListiniMOdificati()
        Dim frm As New frmProcessListini With {
            .Owner = Me,
            .DTListini = DTListini
        }
        frm.ShowDialog()
        ' The dialog gets the same table object, so the clear runs only after ShowDialog returns.
        DTListini.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Totals are recalculated first and the instalments are rebuilt afterwards, once the document
    ''' discount is accepted.
    ''' </summary>
    Private Sub txtScontoTot_Validated(sender As Object, e As EventArgs) Handles txtScontoTot.Validated
        CalcoloTotali()
        InserisciRateInCollection()
    End Sub

    Private Sub txtInsScInRighe_GotFocus(sender As Object, e As EventArgs) Handles txtInsScInRighe.GotFocus
        YellowColor(txtInsScInRighe)
    End Sub

    Private Sub txtInsScInRighe_LostFocus(sender As Object, e As EventArgs) Handles txtInsScInRighe.LostFocus
        WhiteColor(txtInsScInRighe)
    End Sub

    ''' <summary>
    ''' Lets through only digits, backspace, code 24 and one decimal comma. A typed period becomes a
    ''' comma, so typing 12.5 gives 12,5.
    ''' </summary>
    Private Sub txtInsScInRighe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsScInRighe.KeyPress
        Dim cod As Short = Asc(e.KeyChar)

        ' The period (46) and the comma (44) are below 48 but are let through here so that the
        ' checks below can handle them.
        If cod < 48 And cod <> 24 And cod <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            cod = 0
        ElseIf cod > 57 Then
            cod = 0
        End If

        If e.KeyChar = "." Then cod = 44

        ' A comma cannot be the first character.
        If txtInsScInRighe.TextLength = 0 And cod = 44 Then cod = 0

        ' A second comma is blocked. Because a comma can never be first, IndexOf greater than 0
        ' finds any comma already present.
        If cod = 44 And txtInsScInRighe.Text.IndexOf(",") > 0 Then cod = 0

        e.KeyChar = Chr(cod)
    End Sub

    ''' <summary>
    ''' Opens the dialog that applies a discount to the invoice lines. It is given the typed value
    ''' (0 when the box is empty), the discount chosen in the combo and the current line count.
    ''' </summary>
    Private Sub btnSelSconto_Click(sender As Object, e As EventArgs) Handles btnSelSconto.Click
        Dim valSconto As Decimal
        If Len2(txtInsScInRighe.Text) = 0 Then
            valSconto = 0
        Else
            valSconto = Convert.ToDecimal(txtInsScInRighe.Text)
        End If

        Dim strSconto As String = Trim(cmbSelSconto.Text)
        Dim intTotRIghe As Integer = dgDettagli.RowCount
        Dim frm As New AggScontiInRighe With {
            .Owner = Me,
            .valSconto = valSconto,
            .strSconto = strSconto,
            .intTotRIghe = intTotRIghe
        }
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lets the user pick free-text entry type 1. The shared intElementoSel is reset first, so only
    ''' a selection made in this dialog is read afterwards.
    ''' </summary>
    Private Sub btnLibero1_Click(sender As Object, e As EventArgs) Handles btnLibero1.Click
        Try
            intElementoSel = 0
            Dim str As String = Trim(txtLibero1.Text)
            ApriDlgVociLibere(1)

            ' For an Integer, comparing with Nothing is the same as comparing with 0, so both
            ' tests check that no entry was chosen.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                ' The text held before the dialog opened is put back, and whitespace-only text
                ' becomes Nothing.
                If Len2(str) = 0 Then
                    txtLibero1.Text = Nothing
                Else
                    txtLibero1.Text = str
                End If
                Exit Sub
            End If
            Dim valore As String
            ' The chosen entry's description replaces the box content, trimmed.
            valore = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
            txtLibero1.Text = Trim(valore)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnLibero1_Click, for free-text entry type 2 and txtLibero2.
    ''' </summary>
    Private Sub btnLibero2_Click(sender As Object, e As EventArgs) Handles btnLibero2.Click
        Try
            intElementoSel = 0
            Dim str As String = Trim(txtLibero2.Text)
            ApriDlgVociLibere(2)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(str) = 0 Then
                    txtLibero2.Text = Nothing
                Else
                    txtLibero2.Text = str
                End If
                Exit Sub
            End If

            Dim valore As String
            valore = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
            txtLibero2.Text = Trim(valore)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnLibero1_Click, for free-text entry type 3 and txtLibero3.
    ''' </summary>
    Private Sub btnLibero3_Click(sender As Object, e As EventArgs) Handles btnLibero3.Click
        Try
            intElementoSel = 0
            Dim str As String = Trim(txtLibero3.Text)
            ApriDlgVociLibere(3)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(str) = 0 Then
                    txtLibero3.Text = Nothing
                Else
                    txtLibero3.Text = str
                End If
                Exit Sub
            End If

            Dim valore As String
            valore = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
            txtLibero3.Text = Trim(valore)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' _TipoVoce tells the dialog which of the three free-text entry types (1, 2 or 3) to offer.
    ''' </summary>
    Private Sub ApriDlgVociLibere(ByVal tipoVoce As Integer)
        Dim frm As New DlgVociLibere With {
            .Owner = Me,
            ._TipoVoce = tipoVoce
        }
        frm.ShowDialog()
    End Sub


    ''' <summary>
    ''' The free-text boxes turn yellow while they have focus and white again when they lose it.
    ''' </summary>
    Private Sub txtLibero1_GotFocus(sender As Object, e As EventArgs) Handles txtLibero1.GotFocus
        YellowColor(txtLibero1)
    End Sub

    Private Sub txtLibero1_LostFocus(sender As Object, e As EventArgs) Handles txtLibero1.LostFocus
        WhiteColor(txtLibero1)
    End Sub

    Private Sub txtLibero2_GotFocus(sender As Object, e As EventArgs) Handles txtLibero2.GotFocus
        YellowColor(txtLibero2)
    End Sub

    Private Sub txtLibero2_LostFocus(sender As Object, e As EventArgs) Handles txtLibero2.LostFocus
        WhiteColor(txtLibero2)
    End Sub

    Private Sub txtLibero3_GotFocus(sender As Object, e As EventArgs) Handles txtLibero3.GotFocus
        YellowColor(txtLibero3)
    End Sub

    Private Sub txtLibero3_LostFocus(sender As Object, e As EventArgs) Handles txtLibero3.LostFocus
        WhiteColor(txtLibero3)
    End Sub

    ''' <summary>
    ''' The link only empties the box; it does not change the free-text entries table.
    ''' </summary>
    Private Sub del_Libero1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero1.LinkClicked
        txtLibero1.Clear()
    End Sub

    Private Sub del_Libero2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero2.LinkClicked
        txtLibero2.Clear()
    End Sub

    Private Sub del_Libero3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero3.LinkClicked
        txtLibero3.Clear()
    End Sub

    ''' <summary>
    ''' Takes over line deletion from the grid: the grid's own deletion is always cancelled, and the
    ''' row is removed only after the user confirms. Totals and instalments are then brought up to
    ''' date.
    ''' </summary>
    Private Sub dgDettagli_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgDettagli.UserDeletingRow
        Try
            If dgDettagli.RowCount = 0 Then Exit Sub

            Dim indexRiga As Integer
            indexRiga = e.Row.Index
            ' Because the cancel is set before any check, an early exit leaves every row in place.
            e.Cancel = True

            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If

            ' The current row must be selected, not only focused, before it can be deleted.
            If dgDettagli.CurrentRow.Selected = False Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If

            Dim rsp As DialogResult = MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rsp = DialogResult.Yes Then
                dgDettagli.Rows.RemoveAt(indexRiga)

                '' se tutte le righe vengono eliminate, svuota le rate del pagamento
                If dgDettagli.RowCount = 0 Then
                    dgRatePagamenti.Rows.Clear()
                End If

                ' If instalments exist, totals are recalculated and then the instalments are
                ' either rebuilt or only rebalanced, depending on Registra. If none exist, only
                ' totals and balance are updated.
                If dgRatePagamenti.RowCount <> 0 Then
                    CalcoloTotali()

                    If Registra = True Then

                        InserisciRateInCollection()
                    Else
                        RicalcolaSaldoPagamenti()
                    End If
                Else
                    CalcoloTotali()

                    RicalcolaSaldoPagamenti()
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Makes sure Colonne.xml holds an entry for every dgDettagli column for this document type,
    ''' then opens the column settings dialog. Entries already in the file are never overwritten, so
    ''' only new columns take their current layout.
    ''' </summary>
    Private Sub btnColonne_Click(sender As Object, e As EventArgs) Handles MnuImpostaColonne.Click, btnColonne.Click
        Dim nomeDataGrid As String = "dgDettagli"

        ' These column names are handed to ColonneDg.PopolaDg when the dialog is filled.
        Dim colGlobali() As String = New String() {"IDRiga", "IDFattura", "colCheckListino", "IDDocumento", "NumDoc", "colIDDicIntento", "Listino",
                                                   "PrzUnit4dec", "IDarticolo", "IDCodIva", "Anno", "IDCategorie",
                                                   "IDTipoConto", "IDCentroDiCosto",
                                                   "IDTaglia", "IDColore", "IDDocIncluso", "IDTipoDocIncluso", "IDTipologiaArt",
                                                   "NomeFornitoreRif", "IdFornRiferimento", "colIDMagazzino", "colIDFormato"}

        Mod_CreaFileConfig.VerificaEsistDirectoryConfigurazione()

        ' A missing file is created holding only an empty ColonneDg root, so the Load calls below
        ' have a document to read.
        If Not System.IO.File.Exists(Mod_CreaFileConfig.pathCartellaConfig & "\Colonne.xml") Then
            Dim writerXML2 As New Xml.XmlTextWriter(Mod_CreaFileConfig.pathCartellaConfig & "\Colonne.xml", System.Text.Encoding.UTF8)
            writerXML2.WriteStartDocument(True)
            writerXML2.Formatting = Formatting.Indented
            writerXML2.Indentation = 2
            writerXML2.WriteStartElement("ColonneDg")
            writerXML2.WriteEndElement()
            writerXML2.WriteEndDocument()
            writerXML2.Close()
        End If

        For i As Integer = 0 To dgDettagli.ColumnCount - 1
            Dim colName As String = dgDettagli.Columns(i).Name
            Dim colDisplayIndex As Integer = dgDettagli.Columns(i).DisplayIndex
            Dim colHeaderText As String = dgDettagli.Columns(i).HeaderText
            Dim colWidth As Integer = dgDettagli.Columns(i).Width
            Dim colVisible As Boolean = dgDettagli.Columns(i).Visible

            ' The file is reloaded for each column, so every lookup sees the entries saved by
            ' earlier passes of the loop.
            Dim xmlDoc As XmlDocument = New XmlDocument()

            xmlDoc.Load(Mod_CreaFileConfig.pathCartellaConfig & "\Colonne.xml")

            ' For document type 5 and column Descrizione, the query is
            ' /ColonneDg/dgDettagli[@IDTipoDoc='5' and @Col='Descrizione'].
            Dim xmlNodes As XmlNodeList = xmlDoc.SelectNodes("/ColonneDg/" & nomeDataGrid &
                                                                              "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & colName & "']")
            If xmlNodes.Count = 0 Then

                Dim xmlDoc2 As XmlDocument = New XmlDocument()

                xmlDoc2.Load(Mod_CreaFileConfig.pathCartellaConfig & "\Colonne.xml")

                Dim nodoDiRif2 As XmlNode

                Dim root2 = xmlDoc2.DocumentElement

                nodoDiRif2 = xmlDoc2.CreateNode(XmlNodeType.Element, nomeDataGrid, vbNullString)

                Dim attribElemento2 = xmlDoc2.CreateAttribute("IDTipoDoc")
                attribElemento2.Value = intTipoDocumento
                nodoDiRif2.Attributes.Append(attribElemento2)

                Dim attribElemento3 = xmlDoc2.CreateAttribute("Col")
                attribElemento3.Value = colName
                nodoDiRif2.Attributes.Append(attribElemento3)

                root2.AppendChild(nodoDiRif2)

                ' Each entry stores the column's name, display index, header text, width and
                ' visibility. The numbers and the Boolean are written as their string forms, for
                ' example True.
                Dim pp As XmlNode = xmlDoc2.CreateElement("Name")
                pp.InnerText = colName

                Dim p As XmlNode = xmlDoc2.CreateElement("Index")
                p.InnerText = colDisplayIndex

                Dim t As XmlNode = xmlDoc2.CreateElement("HeaderText")
                t.InnerText = colHeaderText

                Dim w As XmlNode = xmlDoc2.CreateElement("Width")
                w.InnerText = colWidth

                Dim v As XmlNode = xmlDoc2.CreateElement("Visible")
                v.InnerText = colVisible

                nodoDiRif2.AppendChild(pp)
                nodoDiRif2.AppendChild(p)
                nodoDiRif2.AppendChild(t)
                nodoDiRif2.AppendChild(w)
                nodoDiRif2.AppendChild(v)

                ' Appending a node already in the tree moves it, so this leaves one element at the
                ' end of the root, not two.
                root2.AppendChild(nodoDiRif2)

                ' The file is saved once for every column that was added.
                xmlDoc2.Save(Mod_CreaFileConfig.pathCartellaConfig & "\Colonne.xml")

            End If
        Next

        ' With document type 0 the defaults are saved, but no layout dialog is opened.
        If intTipoDocumento = 0 Then
            Exit Sub
        End If
        '' richiama e apre il form per impostare le colonne
        Dim columns As New ColonneDg
        columns.IdTipoDocumento = intTipoDocumento
        columns.strNomeDatagrid = nomeDataGrid
        columns.PopolaDg(colGlobali)
        columns.Owner = Me
        columns.ShowDialog()

    End Sub

End Class
