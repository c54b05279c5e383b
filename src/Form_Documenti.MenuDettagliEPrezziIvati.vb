Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------

    '-------------------------------------------------------------------
    'inizializzo le colonne x Ottimizzare il Codice

    Friend WithEvents lblSpesapredefinita As LinkLabel

    '-------------------------------------------------------------------
    Private Sub dgDettagli_MouseClick(sender As Object, e As MouseEventArgs) Handles dgDettagli.MouseClick
        ' Only the right button builds the line menu; left clicks fall through to normal grid
        ' behaviour.
        If e.Button = MouseButtons.Right Then
            ' sender is typed Object, so ClearSelection, HitTest and Item are resolved by late
            ' binding at run time. Clearing first leaves only the clicked cell selected.
            sender.ClearSelection()
            Dim ht As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)
            ' HitTest gives -1 for headers and for the empty area below the rows, so those clicks
            ' show no menu.
            If ht.ColumnIndex <> -1 And ht.RowIndex <> -1 Then
                sender.Item(ht.ColumnIndex, ht.RowIndex).Selected = True

                ' An empty cell (Nothing) converts to 0, which later disables the article-related
                ' items. A DBNull value cannot convert to Integer and throws.
                Dim IDArticolo As Integer = dgDettagli("IDarticolo", ht.RowIndex).Value
                Dim Descrizione As String = dgDettagli("Descrizione", ht.RowIndex).Value
                Dim IDTipologiaArt As Integer = dgDettagli(ncol_IDTipologiaArt, ht.RowIndex).Value
                ' The menu opens at the screen cursor position. Its caption and item states are
                ' then adjusted inside the same handler.
                MenuDettagli.Show(MousePosition.X, MousePosition.Y)

                ' MODIFICO IL CONTESTO MENU
                Dim strValore As String
                ' Example: type 4 yields "Articolo Taglie e Colori" and later enables the variant
                ' stock item. Any value outside 0–5 falls back to "Nota/Servizio".
                Select Case IDTipologiaArt
                    Case 0
                        strValore = "Articolo con Magazzino"
                    Case 1
                        strValore = "Articolo Assemblato"
                    Case 2
                        strValore = "Articolo Con Lotti/Scadenze"
                    Case 3
                        strValore = "Articolo con Numero Seriale"
                    Case 4
                        strValore = "Articolo Taglie e Colori"
                    Case 5
                        strValore = "Articolo/Servizio Senza Magazzino"
                    Case Else
                        strValore = "Nota/Servizio"
                End Select
                MenuDettagli.Items(0).Text = strValore

                ' MENU GIACENZE x VARIANTI
                If ModuloTaglieEColori = 0 Then
                    ' This handler only ever hides the variant item; nothing in it makes the item
                    ' visible again.
                    MenuDettagli.Items("MnuGiacenzaVarianti").Visible = False
                End If

                ' A row with article ID 0 disables the three article actions.
                ' MnuReimpostaMisureArt keeps whatever visibility it had from the previous
                ' right-click.
                If IDArticolo = 0 Then
                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = False
                    MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    MenuDettagli.Items("MnuApriArticolo").Enabled = False
                Else
                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = True
                    MenuDettagli.Items("MnuApriArticolo").Enabled = True

                    ' MENU GIACENZE x VARIANTI
                    If IDTipologiaArt = 4 Then
                        ' Per-variant stock applies only to type 4 articles.
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = True
                    Else
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    End If
                    ' Lot/expiry (2) and serial-number (3) articles cannot open the article form
                    ' from here, even with a valid ID.
                    If IDTipologiaArt = 2 Or IDTipologiaArt = 3 Then
                        MenuDettagli.Items("MnuApriArticolo").Enabled = False
                    End If

                    ' Costs one database query per right-click. The reset-measures item appears
                    ' only when the article's CalcPrzFInaleXMisuraMinFatt flag is true.
                    If cl.sqlScalar_bit("select CalcPrzFInaleXMisuraMinFatt from ARTICOLI where IDArticolo = " & IDArticolo & "") = True Then
                        MenuDettagli.Items("MnuReimpostaMisureArt").Visible = True
                    Else
                        MenuDettagli.Items("MnuReimpostaMisureArt").Visible = False
                    End If
                End If
            End If
        End If
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuElimina_Click(sender As Object, e As EventArgs) Handles MnuElimina.Click
        EliminaRiga()
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuGiascenzaPerMagazzino_Click(sender As Object, e As EventArgs) Handles MnuGiascenzaPerMagazzino.Click
        ' Menu handlers act on the row of CurrentCell, not on the right-clicked cell. If there is
        ' no current cell, RowIndex throws NullReferenceException.
        Dim intNumRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim IDArticolo As Integer = dgDettagli(nCol_IDarticolo, intNumRiga).Value
        ' Article IDs 0 and 99 skip the stock view silently.
        If IDArticolo <> 0 And IDArticolo <> 99 Then
            Dim IDAnagra As Integer
            ' An empty counterparty box sends 0; any other text goes through Convert.ToInt32 and
            ' throws on non-numeric input.
            If Len2(txtIDAnagrafica.Text) = 0 Then
                IDAnagra = 0
            Else
                IDAnagra = Convert.ToInt32(txtIDAnagrafica.Text)
            End If
            ' Passes the article and counterparty IDs to AperturaForm.visInfoDettArticolo, which
            ' shows the per-warehouse detail.
            AperturaForm.visInfoDettArticolo(IDArticolo, IDAnagra)
        End If
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuGiacenzaVarianti_Click(sender As Object, e As EventArgs) Handles MnuGiacenzaVarianti.Click
        ' giacenze per colori e per taglie
        Dim intNumRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim Descrizione As String
        ' Article and size are read by cached index, while the warehouse is read by column name.
        Dim IDArticolo As Integer = dgDettagli(nCol_IDarticolo, intNumRiga).Value
        Descrizione = dgDettagli(nCol_Descrizione, intNumRiga).Value
        Dim IDTaglia As Integer = dgDettagli(ncol_IDTaglia, intNumRiga).Value
        Dim IDMagazzino As Integer = dgDettagli("colIDMagazzino", intNumRiga).Value
        ' Owner is set to this form so the dialog stays above the document window.
        Dim btnMagazzini As New frmMovimArtConVarianti With {.Owner = Me}

        ' richiamo dalla form
        btnMagazzini.InizializzaForm(Me, Descrizione, IDTaglia, IDArticolo, IDMagazzino, Nothing, "Scarico", intTipoDocumento)
        ' The add button is hidden on this menu path, although its caption is still changed.
        btnMagazzini.btnAggiungi.Visible = False
        btnMagazzini.btnAggiungi.Text = "Aggiorna"
        ' Modal, so the handler waits here until the variant dialog closes.
        btnMagazzini.ShowDialog()
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuApriArticolo_Click(sender As Object, e As EventArgs) Handles MnuApriArticolo.Click
        Dim intNumRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim IDArticolo As Integer = dgDettagli(nCol_IDarticolo, intNumRiga).Value
        If IDArticolo <> 0 Then
            ' The row index is captured before the modal article form opens, so the same row can
            ' be reselected afterwards.
            Dim intRigaSelezionata As Integer = dgDettagli.CurrentRow.Index
            ' verifico che l'articolo è ancora presente in archivio articoli
            '-------------------------------------------------------------------
            Dim intNumArticoli As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = " & IDArticolo & "", Nothing)
            ' A count of 0 means the article no longer exists in ARTICOLI. The user is told, and
            ' the handler exits without touching the selection.
            If intNumArticoli > 0 Then
                Dim Articoli As New Form_Articoli
                ' Privilege 3 is checked for the connected user. When it is denied, the handler
                ' exits silently and leaves the selection unchanged.
                If verificaPrivilegi(3, intIDUtenteConnesso) = True Then
                    Articoli.Text = "Anagrafica Articoli - " & My.Application.Info.Title
                    Articoli.Owner = Me
                    ' Combos are filled with AttivaFiltroInCmb at 0, and the filter is switched
                    ' back to 1 before the article is loaded and filtered. This order is kept
                    ' around PopolaComboBox.
                    Articoli.AttivaFiltroInCmb = 0
                    Articoli.PopolaComboBox()
                    Articoli.AttivaFiltroInCmb = 1
                    ' Loads the warehouse settings and filters the form to this single article,
                    ' then switches it into edit-from-document mode before showing it.
                    Articoli.ImpostazioniInizialiMagazzino(IDArticolo)
                    Articoli.FIltraArticolo(IDArticolo)
                    Articoli.MOdalitaMOdificaInDocumento()
                    Articoli.ShowDialog()
                    ' Runs after the modal form closes, whatever the user did inside it.
                    bitmodificaInRiga = False
                Else
                    Exit Sub
                End If
            Else
                MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
                Exit Sub
            End If
            ' seleziono la riga selezionata
            dgDettagli.Rows(0).Selected = False
            ' Row 0 was deselected first, and the saved row is selected again.
            dgDettagli.Rows(intRigaSelezionata).Selected = True
        End If
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaSu.Click
        SpostaRigaSù()
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaGiù.Click
        SpostaRigaGiù()
    End Sub

    '-------------------------------------------------------------------
    Public Sub SpostaRigaSù()
        ' Guards the empty grid. When the grid has rows, a missing current cell is not checked and
        ' would throw on RowIndex.
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim intNumRiga As Integer = dgDettagli.CurrentCell.RowIndex
        ' The top row cannot move up.
        If intNumRiga <= 0 Then Exit Sub

        ' Full-row selection is used while the row is moved, then switched back to row-header
        ' selection at the end.
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' currentrow is any specific row   
        Dim currentRow As DataGridViewRow = dgDettagli.Rows(intNumRiga)
        ' Removing and reinserting the same row object at index-1 swaps it with the one above.
        ' Example: a current row at index 3 moves to index 2, and the old row 2 shifts to index 3.
        ' A data-bound DataGridView rejects Rows.Insert, so this only works on an unbound grid.
        dgDettagli.Rows.Remove(currentRow)
        dgDettagli.Rows.Insert(intNumRiga - 1, currentRow)
        dgDettagli.Rows(intNumRiga - 1).Selected = True

        ' Also makes the Descrizione cell of the moved row the current cell and selects it, so the
        ' next move or delete acts on this row.
        dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns("Descrizione").Index, intNumRiga - 1)
        dgDettagli(dgDettagli.Columns("Descrizione").Index, intNumRiga - 1).Selected = True

        intNumRiga = intNumRiga - 1
        dgDettagli.Refresh()

        ' setto i valori x la selezione sulla nuova riga
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        ' After returning to RowHeaderSelect, the grid's current row is marked as selected again.
        dgDettagli.CurrentRow.Selected = True
    End Sub

    '-------------------------------------------------------------------
    Public Sub SpostaRigaGiù()
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim intNumRiga As Integer = dgDettagli.CurrentCell.RowIndex
        ' The last row cannot move down. Example: with 5 rows and the current row at index 4, the
        ' handler exits.
        If intNumRiga >= dgDettagli.Rows.Count - 1 Then Exit Sub

        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' currentrow is any specific row   
        Dim currentRow As DataGridViewRow = dgDettagli.Rows(intNumRiga)
        ' This mirrors SpostaRigaSù. The row is removed and reinserted one position lower, so with
        ' the current row at index 1, index 1 and index 2 trade places.
        dgDettagli.Rows.Remove(currentRow)
        dgDettagli.Rows.Insert(intNumRiga + 1, currentRow)
        dgDettagli.Rows(intNumRiga + 1).Selected = True

        dgDettagli.CurrentCell = dgDettagli(dgDettagli.Columns("Descrizione").Index, intNumRiga + 1)
        dgDettagli(dgDettagli.Columns("Descrizione").Index, intNumRiga + 1).Selected = True
        intNumRiga = intNumRiga + 1
        dgDettagli.Refresh()

        ' setto i valori x la selezione sulla nuova riga
        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        ' Restores RowHeaderSelect and reselects the current row, as in SpostaRigaSù.
        dgDettagli.CurrentRow.Selected = True
    End Sub

    '-------------------------------------------------------------------
    Private Sub cmbNr2_GotFocus(sender As Object, e As EventArgs) Handles cmbNr2.GotFocus
        ' Focus highlights the box with YellowColor, and leaving restores GhostWhite.
        YellowColor(cmbNr2)
    End Sub

    '-------------------------------------------------------------------
    Private Sub cmbNr2_LostFocus(sender As Object, e As EventArgs) Handles cmbNr2.LostFocus
        cmbNr2.BackColor = Color.GhostWhite
    End Sub

    '-------------------------------------------------------------------
    Private Sub cmbNr2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbNr2.KeyDown
        ' Backspace clears the whole field rather than one character. Down arrow opens the picker,
        ' seeded with the current text or with nothing when the box is empty.
        Select Case e.KeyCode
            Case Keys.Back
                cmbNr2.Text = Nothing
            Case Keys.Down
                If Len2(cmbNr2.Text) = 0 Then
                    ApriDLgRicercaNumSec(Nothing)
                Else
                    ApriDLgRicercaNumSec(cmbNr2.Text)
                End If
        End Select
    End Sub

    '-------------------------------------------------------------------
    Private Sub cmbNr2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbNr2.KeyPress
        ' Backspace (8) and space (32) are ignored here. Enter (13) opens the picker with no
        ' search text. Any other character opens it seeded with that character, which is converted
        ' to a one-character String: typing "F" puts "F" in the picker's search box.
        If e.KeyChar <> Convert.ToChar(8) AndAlso e.KeyChar <> Convert.ToChar(32) Then
            If e.KeyChar = Convert.ToChar(13) Then
                ApriDLgRicercaNumSec(Nothing)
                Exit Sub
            Else
                ApriDLgRicercaNumSec(e.KeyChar)
            End If
        End If
    End Sub

    '-------------------------------------------------------------------
    Private Sub dlgNumerazione_Click(sender As Object, e As EventArgs) Handles dlgNumerazione.Click
        ApriDLgRicercaNumSec(Nothing)
    End Sub

    '-------------------------------------------------------------------
    Public Sub ApriDLgRicercaNumSec(ByVal strCarattere As String)
        ' Opens a picker only when no dlgNumSec is already open, so further keystrokes while it is
        ' showing open nothing new. intElementoSel is reset to 0 before each new picker.
        If VerificaFormAperto("dlgNumSec") = False Then
            intElementoSel = 0
            VisualizzaDlgNumSec(strCarattere)
        End If
    End Sub

    '-------------------------------------------------------------------
    Public Sub VisualizzaDlgNumSec(ByVal strCarattere As String)
        Dim dlgNum As New dlgNumSec
        ' The caret is placed after the seed text so the user keeps typing. With seed "F",
        ' SelectionStart becomes 1.
        dlgNum.txtCercaXDescr.Text = strCarattere
        dlgNum.txtCercaXDescr.SelectionStart = dlgNum.txtCercaXDescr.Text.Length
        Dim lngCoordinateOggettoX = Recuperacoordinate_Oggetto(cmbNr2, "X")
        Dim lngCoordinateOggettoY = Recuperacoordinate_Oggetto(cmbNr2, "Y")
        Dim intLarghezza As Integer = cmbNr2.Width
        ' The picker drops down at cmbNr2's position, matching its width, with a 300 pixel tall
        ' client area.
        dlgNum.ClientSize = New Size(intLarghezza, 300)
        dlgNum.Owner = Me
        dlgNum.Location = New Point(lngCoordinateOggettoX, lngCoordinateOggettoY)
        dlgNum.BackColor = Color.LightGray
        ' Visualize receives this form and the document type, then Show opens the picker
        ' modelessly, so focus can return to the document.
        dlgNum.Visualizza(Me, intTipoDocumento)
        dlgNum.Show()
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuReimpostaMisureArt_Click(sender As Object, e As EventArgs) Handles MnuReimpostaMisureArt.Click
        Dim intNumRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim IDArticolo As Integer = dgDettagli(nCol_IDarticolo, intNumRiga).Value
        Dim IDCodIva As Integer = dgDettagli("IDCodIva", intNumRiga).Value
        Dim Descrizione As String = dgDettagli("Descrizione", intNumRiga).Value
        ' The minimum billing measure is fetched before the article ID is checked, and it is
        ' stored as a Single.
        Dim MisuraMinimaFatt As Single = cl._sqlScalar_dec("SELECT MisuraMinimFatt FROM ARTICOLI WHERE IDArticolo = " & IDArticolo & "")
        Dim IDListino As Integer = dgDettagli("Listino", intNumRiga).Value

        Dim decPrzListinoScorpUnit As Decimal
        Dim decPrzListinoIvato As Decimal
        ' Rows without an article stop here, before the price-list lookup and the dialog.
        If IDArticolo = 0 Then Exit Sub

        ' tabella collegata Listini
        Dim tabListiniPrezzi As New DataSet
        tabListiniPrezzi = SQL_TabListiniPrezzi(IDArticolo, IDListino)
        ' Each pass overwrites both prices, so the last row of the first table wins. An empty
        ' table leaves both at the Decimal default of 0.
        For i = 0 To tabListiniPrezzi.Tables(0).Rows.Count - 1 Step 1
            decPrzListinoScorpUnit = tabListiniPrezzi.Tables(0).Rows(i)("Prezzo")
            decPrzListinoIvato = tabListiniPrezzi.Tables(0).Rows(i)("PrezzoIvato")
        Next

        ' The measures dialog receives the row index, article, VAT code, description, minimum
        ' billing measure and the net and VAT-inclusive list prices.
        Dim insMisureArt As New insMisureArt With {
            .Owner = Me,
            .numRiga = intNumRiga,
            .intIDArt = IDArticolo,
            .intIDCodIva = IDCodIva,
            .strDescriz = Descrizione,
            .valMInFatt = MisuraMinimaFatt,
            .valPrzListinoUnit = decPrzListinoScorpUnit,
            .valPrzListinoIvato = decPrzListinoIvato
       }
        With insMisureArt
            ' The insert button is relabelled as an update with the apply icon, because this path
            ' edits an existing line.
            .btnInsInDoc.Text = "Aggiorna"
            .btnInsInDoc.Image = My.Resources.img_apply_in_dg
            .ShowDialog()
        End With
        ' Totals are recalculated and the row reselected after the modal dialog closes, whether or
        ' not anything changed.
        CalcoliInDettagli(intNumRiga)
        SelezionaRigaInserita(intNumRiga)
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuDDT_ConPartiteAperte_Click(sender As Object, e As EventArgs) Handles MnuDDT_ConPartiteAperte.Click
        ' Empty or non-numeric document ID text makes Convert.ToInt32 throw FormatException before
        ' any preview opens.
        Dim IDDDT As Integer = Convert.ToInt32(txtIDDoc.Text)
        AnteprimaStampaDDT(IDDDT, "D.D.T. Partite Aperte")
    End Sub

    '-------------------------------------------------------------------
    Private Sub MnuModRiga_Click(sender As Object, e As EventArgs) Handles MnuModRiga.Click
        ' Every editable field of the current row is read so the edit dialog starts from the
        ' values already entered.
        Dim intNumRiga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim IDArticolo As Integer = dgDettagli(nCol_IDarticolo, intNumRiga).Value
        Dim IDCodIva As Integer = dgDettagli("IDCodIva", intNumRiga).Value
        ' The CodArticolo cell is held in fornitore and passed as the second VisArticolo argument.
        Dim fornitore As String = dgDettagli("CodArticolo", intNumRiga).Value
        Dim descrizione As String = dgDettagli("Descrizione", intNumRiga).Value
        Dim u As String = dgDettagli("UnitàM", intNumRiga).Value
        Dim IDMagazzino As Integer = dgDettagli("colIDMagazzino", intNumRiga).Value
        Dim quantita As Decimal = dgDettagli("Quantità", intNumRiga).Value
        Dim PrzUnit4dec As Decimal = dgDettagli("PrzUnit4dec", intNumRiga).Value
        Dim PrzIvaIncl As Decimal = dgDettagli("PrzIvaIncl", intNumRiga).Value
        Dim Sconto1 As Decimal = dgDettagli("Sconto1", intNumRiga).Value
        Dim Sconto2 As Decimal = dgDettagli("Sconto2", intNumRiga).Value
        Dim Sconto3 As Decimal = dgDettagli("Sconto3", intNumRiga).Value
        Dim Sconto4 As Decimal = dgDettagli("Sconto4", intNumRiga).Value
        Dim Sconto5 As Decimal = dgDettagli("Sconto5", intNumRiga).Value
        Dim IDListino As Integer = dgDettagli("Listino", intNumRiga).Value
        Dim IDTipoConto As Integer = dgDettagli("IDTipoConto", intNumRiga).Value
        Dim categoria As String = dgDettagli("categoria", intNumRiga).Value

        ' The edit dialog receives the row index and the active document type along with the row
        ' values.
        Dim ModificaInRiga As New ModificaInRiga With {
            .Owner = Me,
            .numRigaDoc = intNumRiga,
            .intIDTipoDocAttivo = intTipoDocumento
            }

        ' dati riga ordine precedentemente inserita
        ModificaInRiga.VisArticolo(descrizione, fornitore, u, IDMagazzino, quantita, IDCodIva, PrzUnit4dec, PrzIvaIncl, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, IDTipoConto, categoria)
        ' Modal. The row is recalculated and reselected afterwards, even if the dialog was
        ' dismissed.
        ModificaInRiga.ShowDialog()
        CalcoliInDettagli(intNumRiga)
        SelezionaRigaInserita(intNumRiga)
    End Sub

    '-------------------------------------------------------------------
    Private Sub lblSpesapredefinita_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblSpesapredefinita.LinkClicked
        ' The document type becomes part of the settings key. For example, type 2 stores under
        ' "lblSpesapredefinita2", so each document type keeps its own default expense.
        Dim strIntIdDoc As String = intTipoDocumento
        ' salvo nel db file config la spesa predefinita
        _Agg_StatoCampoTesto("lblSpesapredefinita" & strIntIdDoc, Me.Name, txtIdSpesa.Text)
        ' The value is saved before this check, so an empty ID is still written and effectively
        ' clears the default. Only the message differs between the two cases.
        If Len2(txtIdSpesa.Text) <> 0 Then
            MessageBoxAutoClose.Show("Spesa predefinita salvata correttamente.", "Attenzione")
            Exit Sub
        Else
            MessageBoxAutoClose.Show("Spesa predefinita annullata.", "Attenzione")
        End If

    End Sub

    '-------------------------------------------------------------------
    Public Sub SelezionaIvatoNonIvato()
        Dim strColPrzIvaIncl As String = "PrzIvaIncl"
        Dim strColPrzIvaEscl As String = "PrzIvaEscl"
        Dim strColPrzUnitScont As String = "PrzUnitScontato"
        Dim strColPrzUnitScontIvato As String = "PrzUnitScontatoIvato"
        Dim strColImportoIvato As String = "ImportoIvato"

        Dim decPrz As Decimal
        '---------------------------------------------------------------------------------
        If opzInsPrzIvato.Checked = True Then  ' se scelto prezzo ivato
            dgDettagli.Columns(ncol_PrzIvaIncl).Visible = True
            dgDettagli.Columns(nCol_PrzIvaEscl).Visible = False
            ' imposto visibile colonne per prezzi unit scontati ivati
            Select Case intTipoDocumento
                Case eTipoDoc.Ddt ' DDT
                    If _MostraColInDDT("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
                Case eTipoDoc.Fatture ' Fatture
                    If _MostraColInFattureV("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
                Case eTipoDoc.FatturaProforma ' FATTURE PROFORMA
                    If _MostraColInFattProforma("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
                Case eTipoDoc.OrdineAlFornitore ' ORDINI
                    If _MostraColInOrdineAcq("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If

                Case eTipoDoc.OrdiniCliente ' ORDINI VENDITA
                    If _MostraColInOrdineV("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
                Case eTipoDoc.Preventivi ' PREVENTIVI
                    If _MostraColInPrev("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If

                Case eTipoDoc.VenditaDiretta ' Vendita al banco
                    If _MostraColInVBanco("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
                Case eTipoDoc.RicevuteFiscale ' SCONTRINO
                    ' Receipts use the generic _MostraColonna lookup with document type "9"
                    ' instead of a type-specific helper.
                    If _MostraColonna("vis_PrzUnitScontato", "9") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
                Case eTipoDoc.notediAccredito ' Note Accredito
                    If _MostraColInFattureNC("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
                Case eTipoDoc.DocumentoDiTrasportoFornitore ' RESI DDT FORNITORE
                    If _MostraColInDDTResoAFornitore("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False
                    End If
            End Select
            ' The VAT-excluded discounted column is always hidden here, whatever its setting.
            dgDettagli.Columns(strColPrzUnitScont).Visible = False

            dgDettagli.Columns(ncol_ImportoIvato).Visible = True
            dgDettagli.Columns(nCol_Importo).Visible = False
            ' Purchase prices swap only if at least one of the two is visible. If both are hidden,
            ' both stay hidden.
            If Not (dgDettagli.Columns(ncol_przAcquistoIvato).Visible = False And dgDettagli.Columns(nCol_prezzoAcquisto).Visible = False) Then
                dgDettagli.Columns(ncol_przAcquistoIvato).Visible = True
                dgDettagli.Columns(nCol_prezzoAcquisto).Visible = False
            End If

            lblPrezzo.Text = "Prezzo ivato"
            txtPrezzoIvato.Visible = True
            txtPrezzo.Visible = False
            ' Only the visible price box is reformatted. Empty text becomes 0, and non-numeric
            ' text fails the implicit Decimal conversion. Example: 12.5 with SQL_intNumDecPrz = 2
            ' becomes 12.50, with separators following the current culture.
            If Len2(txtPrezzoIvato.Text) = 0 Then
                decPrz = 0
            Else
                decPrz = txtPrezzoIvato.Text
            End If
            txtPrezzoIvato.Text = FormatNumber(decPrz, ModSQL_TabParametri.SQL_intNumDecPrz)
        Else
            ' Mirror branch: the VAT-excluded unit price, amount and purchase price become
            ' visible, and their VAT-inclusive twins are hidden.
            dgDettagli.Columns(ncol_PrzIvaIncl).Visible = False
            dgDettagli.Columns(nCol_PrzIvaEscl).Visible = True
            ' imposto visibile colonne per prezzi unit scontati senza iva
            Select Case intTipoDocumento
                Case eTipoDoc.Ddt ' DDT
                    If _MostraColInDDT("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.Fatture ' Fatture
                    If _MostraColInFattureV("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.FatturaProforma ' FATTURE PROFORMA
                    If _MostraColInFattProforma("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.OrdineAlFornitore ' ORDINI
                    If _MostraColInOrdineAcq("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.OrdiniCliente ' ORDINI VENDITA
                    If _MostraColInOrdineV("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.Preventivi ' PREVENTIVI
                    If _MostraColInPrev("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.VenditaDiretta ' Vendita al banco
                    If _MostraColInVBanco("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.RicevuteFiscale ' SCONTRINO
                    If _MostraColonna("vis_PrzUnitScontato", "9") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.notediAccredito ' Note Accredito
                    If _MostraColInFattureNC("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
                Case eTipoDoc.DocumentoDiTrasportoFornitore ' RESI DDT FORNITORE
                    If _MostraColInDDTResoAFornitore("vis_PrzUnitScontato") = True Then
                        dgDettagli.Columns(strColPrzUnitScont).Visible = True
                    Else
                        dgDettagli.Columns(strColPrzUnitScont).Visible = False
                    End If
            End Select
            ' The VAT-inclusive discounted column is always hidden in this branch.
            dgDettagli.Columns(strColPrzUnitScontIvato).Visible = False

            dgDettagli.Columns(ncol_ImportoIvato).Visible = False
            dgDettagli.Columns(nCol_Importo).Visible = True
            ' Uses the same both-hidden rule as the VAT-inclusive branch, but in reverse.
            If Not (dgDettagli.Columns(ncol_przAcquistoIvato).Visible = False And dgDettagli.Columns(nCol_prezzoAcquisto).Visible = False) Then
                dgDettagli.Columns(ncol_przAcquistoIvato).Visible = False
                dgDettagli.Columns(nCol_prezzoAcquisto).Visible = True
            End If

            lblPrezzo.Text = "Prezzo"
            txtPrezzoIvato.Visible = False
            txtPrezzo.Visible = True

            ' Reformats the VAT-excluded price box the same way, while the hidden VAT-inclusive
            ' box keeps its text.
            If Len2(txtPrezzo.Text) = 0 Then
                decPrz = 0
            Else
                decPrz = txtPrezzo.Text
            End If
            txtPrezzo.Text = FormatNumber(decPrz, ModSQL_TabParametri.SQL_intNumDecPrz)
        End If
    End Sub

    '-------------------------------------------------------------------
    Private Sub opzInsPrzIvato_Click(sender As Object, e As EventArgs) Handles opzInsPrzIvato.Click
        ' Columns are switched first and then every row is recalculated, so the amounts match the
        ' newly visible price basis. With 3 rows, CalcoliInDettagli runs for rows 0, 1 and 2. An
        ' empty grid runs no calculations.
        SelezionaIvatoNonIvato()
        ' RICALCOLO LA RIGA INTERA
        Dim i As Integer = 0
        Do While i <> dgDettagli.RowCount
            CalcoliInDettagli(i)
            i = i + 1
        Loop
    End Sub

End Class
