Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the warehouse of one row, then recomputes that row's stock for it; ID 0 shows the
    ''' generic "Magazzino" label but is still stored and passed to the stock query.
    ''' </summary>
    Public Sub ModificaMagazzinoInDg(ByVal intIDMag As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        If intIDMag = 0 Then
            dgDettagli.Item("Magazzino", numRiga).Value = "Magazzino  (Apri...)"
        Else
            dgDettagli.Item("Magazzino", numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item("colIDMagazzino", numRiga).Value = intIDMag

        ' The cells that identify the stock line are read as text; the two lot dates go through
        ' CDate, so those cells must hold text CDate can read.
        Dim intIDTipologiaArt As String = dgDettagli.Item("IDTipologiaArt", numRiga).Value
        Dim strTaglia As String = dgDettagli.Item("Taglia", numRiga).Value
        Dim strColore As String = dgDettagli.Item("Colore", numRiga).Value
        Dim SerialeLotto As String = dgDettagli.Item("SerialeLotto", numRiga).Value
        Dim DataScadLotto As String = dgDettagli.Item("DataScadLotto", numRiga).Value
        Dim DataProdLotto As String = dgDettagli.Item("DataProdLotto", numRiga).Value
        Dim IdFornRiferimento As String = dgDettagli.Item("IdFornRiferimento", numRiga).Value
        Dim strIDArticolo As String = dgDettagli.Item("IDarticolo", numRiga).Value
        ' In this file Giacenza is written only here, so it reflects the row's attributes as they
        ' were at the last warehouse change.
        dgDettagli.Item("Giacenza", numRiga).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(strIDArticolo, intIDMag, intIDTipologiaArt, strTaglia, strColore, SerialeLotto, CDate(DataScadLotto), CDate(DataProdLotto), IdFornRiferimento, 0)
    End Sub

    ''' <summary>
    ''' Same label and ID pairing as the warehouse, without any recalculation.
    ''' </summary>
    Public Sub ModificaCentriCostoInDg(ByVal intID As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        If intID = 0 Then
            dgDettagli.Item("CentroDiCosto", numRiga).Value = "Centri di Costo  (Apri...)"
        Else
            dgDettagli.Item("CentroDiCosto", numRiga).Value = Descriz & "  (Apri...)"
        End If
        dgDettagli.Item("IDCentroDiCosto", numRiga).Value = intID
    End Sub

    ''' <summary>
    ''' Applies a price picked from purchase history: the net price fills both PrzUnit4dec and
    ''' PrzIvaEscl, the five discounts are copied as given, and the VAT-inclusive price is derived
    ''' from the row's VAT code.
    ''' </summary>
    Public Sub ModificaPrezzoDaStorico(ByVal przIvaEscl As Decimal, ByVal numRiga As Integer, sc1 As Decimal, sc2 As Decimal, sc3 As Decimal, sc4 As Decimal, sc5 As Decimal)
        Dim intIDCodIVA As Integer
        Dim decPrzIvaIncl As Decimal

        dgDettagli.Item("PrzUnit4dec", numRiga).Value = przIvaEscl
        dgDettagli.Item("PrzIvaEscl", numRiga).Value = przIvaEscl
        dgDettagli.Item("Sconto1", numRiga).Value = sc1
        dgDettagli.Item("Sconto2", numRiga).Value = sc2
        dgDettagli.Item("Sconto3", numRiga).Value = sc3
        dgDettagli.Item("Sconto4", numRiga).Value = sc4
        dgDettagli.Item("Sconto5", numRiga).Value = sc5
        ' The VAT code comes from the row rather than a parameter, so IDCodIva must already be
        ' filled for the VAT-inclusive price to be right.
        intIDCodIVA = dgDettagli.Item("IDCodIva", numRiga).Value
        decPrzIvaIncl = Modulo_IvaPredefinita.CalcoloIVA(dgDettagli.Item("PrzUnit4dec", numRiga).Value, intIDCodIVA)
        dgDettagli.Item("PrzIvaIncl", numRiga).Value = decPrzIvaIncl
        ' Called only after every price and discount cell is written, so the row recalculation
        ' sees the new values.
        CalcoliInDettagli(numRiga)
    End Sub

    ''' <summary>
    ''' Applies the prices of article intIDArt from price list int_Listino to one row, updates the
    ''' list label and ID, recalculates, then rewrites the net price as formatted text.
    ''' </summary>
    Public Sub ModificaListiniInDg(ByVal intIDArt As Integer, ByVal int_Listino As Integer, ByVal numRiga As Integer)
        Dim dsTabellaListini As DataSet
        Dim prz_IvaEscl As Decimal
        Dim prz_IvaIncl As Decimal

        dsTabellaListini = MosSQL_tabelle.SQL_TabListiniPrezzi(intIDArt, int_Listino)

        ' Every result row overwrites the same three cells, so with several rows the last one
        ' wins; with no rows the old prices stay while the label and Listino still change.
        For i = 0 To dsTabellaListini.Tables(0).Rows.Count - 1
            prz_IvaEscl = dsTabellaListini.Tables(0).Rows(i).Item("Prezzo")
            prz_IvaIncl = dsTabellaListini.Tables(0).Rows(i).Item("PrezzoIvato")
            dgDettagli.Item("PrzUnit4dec", numRiga).Value = prz_IvaEscl
            dgDettagli.Item("PrzIvaEscl", numRiga).Value = prz_IvaEscl
            dgDettagli.Item("PrzIvaIncl", numRiga).Value = prz_IvaIncl
        Next

        ' A zero list shows "Nessun Listino" without the "(Apri...)" suffix; any other ID is
        ' looked up by name.
        If int_Listino = 0 Then
            dgDettagli.Item("ModListino", numRiga).Value = "Nessun Listino"
        Else
            dgDettagli.Item("ModListino", numRiga).Value = ModSQL_TabListiniDescrizione.RicavaNomeListino(int_Listino) & "  (Apri...)"
        End If
        dgDettagli.Item("Listino", numRiga).Value = int_Listino

        ' Recalculation runs before the formatting below, so it works on the unformatted price.
        CalcoliInDettagli(numRiga)

        Dim decPrezzo As Decimal
        decPrezzo = dgDettagli.Item("PrzIvaEscl", numRiga).Value
        ' For example 12.5 with two price decimals becomes "12.50" written in the current regional
        ' number format; the cell then keeps that string instead of a Decimal.
        txtValoreCella.Text = FormatNumber(decPrezzo, ModSQL_TabParametri.SQL_intNumDecPrz)
        dgDettagli.Item("PrzIvaEscl", numRiga).Value = txtValoreCella.Text

    End Sub

    ''' <summary>
    ''' Attaches a keystroke filter to the cell editor whenever editing starts in a numeric column;
    ''' other columns get no filter here.
    ''' </summary>
    Private Sub dgDettagli_EditingContgdfrolShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgDettagli.EditingControlShowing
        Dim dgcell As DataGridViewCell = dgDettagli.CurrentCell
        Dim numCol As Integer = dgcell.ColumnIndex
        Dim numRow As Integer = dgcell.RowIndex
        Dim intTipoArt As Integer = dgDettagli.Item("IDTipologiaArt", numRow).Value

        ' Quantities, packages, prices and fixed commission get TextBox_KeyPress, the five
        ' discounts TextBox_sconti_KeyPress; both apply the same filter. DirectCast holds because
        ' these are text box columns, whose editing control derives from TextBox.
        If ((numCol = FnumCol(dgDettagli, "Quantità") Or numCol = FnumCol(dgDettagli, "NumColli") _
                    Or numCol = FnumCol(dgDettagli, "PrzIvaEscl") Or numCol = FnumCol(dgDettagli, "PrzIvaIncl") _
                    Or numCol = FnumCol(dgDettagli, "col_ProvvigioneFissa"))) Then
            Dim tb As TextBox = DirectCast(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        ElseIf ((numCol = FnumCol(dgDettagli, "Sconto1") Or numCol = FnumCol(dgDettagli, "Sconto2") _
                    Or numCol = FnumCol(dgDettagli, "Sconto3") Or numCol = FnumCol(dgDettagli, "Sconto4") _
                    Or numCol = FnumCol(dgDettagli, "Sconto5"))) Then
            Dim tb As TextBox = DirectCast(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
            AddHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Filters each key typed into the cell editor so only digits, one comma, a minus and the copy,
    ''' cut, paste and backspace keys get through.
    ''' </summary>
    Private Sub TextBox_sconti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'se l'utente scrive una lettera annulla!
        Dim dgcell As DataGridViewCell = dgDettagli.CurrentCell
        Dim numCol As Integer = dgcell.ColumnIndex

        ' The grid reuses the same editing control across cells, so a filter attached for a
        ' numeric column can still be attached while another column is edited; this column test
        ' leaves keys in other columns untouched.
        If ((numCol = FnumCol(dgDettagli, "Quantità") Or numCol = FnumCol(dgDettagli, "NumColli") _
                    Or numCol = FnumCol(dgDettagli, "PrzIvaEscl") Or numCol = FnumCol(dgDettagli, "PrzIvaIncl") _
                    Or numCol = FnumCol(dgDettagli, "col_ProvvigioneFissa") _
                    Or numCol = FnumCol(dgDettagli, "Sconto1") Or numCol = FnumCol(dgDettagli, "Sconto2") _
                    Or numCol = FnumCol(dgDettagli, "Sconto3") Or numCol = FnumCol(dgDettagli, "Sconto4") _
                    Or numCol = FnumCol(dgDettagli, "Sconto5"))) Then
            Dim tb As TextBox = DirectCast(sender, TextBox)

            AddHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress

            Dim AscCode As Short = Asc(e.KeyChar)
            ' Kept below 48: backspace 8, Ctrl+C 3, Ctrl+V 22, Ctrl+X 24, comma 44, minus 45 and
            ' period 46; digits 48 to 57 pass, everything above 57 is dropped.
            If AscCode < 48 And AscCode <> 24 And AscCode <> 8 And AscCode <> 44 And AscCode <> 45 And AscCode <> 46 And AscCode <> 3 And AscCode <> 22 Then
                AscCode = 0
            ElseIf AscCode > 57 Then
                AscCode = 0
            End If
            If e.KeyChar = "." Then AscCode = 44 'accetta il tasto "punto" e lo considera uguale alla virgola
            'se c'è già la virgola, ed è stata nuovamente premuta, annulla!
            If AscCode = 44 And tb.Text.IndexOf(",") >= 0 Then AscCode = 0
            'consente l'inserimento del numero negativo SOLO all'inizio, e annulla se si prova a rimetterlo dopo la prima cifra sx!
            If AscCode = 45 And tb.Text.IndexOf("-") >= 0 Then AscCode = 0
            'accetta solo numeri se viene incollato
            If AscCode = 22 Then
                ' Only Ctrl+V reaches this check; clipboard text such as "12abc" fails IsNumeric
                ' and the paste is cancelled.
                If Not IsNumeric(My.Computer.Clipboard.GetText()) Then AscCode = 0
            End If

            ' A refused key has AscCode 0, so character 0 replaces it and nothing is inserted.
            e.KeyChar = Chr(AscCode)

            RemoveHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox_sconti_KeyPress, attached for quantities, prices and fixed
    ''' commission: digits, one comma, period read as comma, a single minus, backspace and copy, cut
    ''' and numeric paste.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'se l'utente scrive una lettera annulla!
        Dim dgcell As DataGridViewCell = dgDettagli.CurrentCell
        Dim numCol As Integer = dgcell.ColumnIndex
        If ((numCol = FnumCol(dgDettagli, "Quantità") Or numCol = FnumCol(dgDettagli, "NumColli") _
                    Or numCol = FnumCol(dgDettagli, "PrzIvaEscl") Or numCol = FnumCol(dgDettagli, "PrzIvaIncl") _
                    Or numCol = FnumCol(dgDettagli, "col_ProvvigioneFissa") _
                    Or numCol = FnumCol(dgDettagli, "Sconto1") Or numCol = FnumCol(dgDettagli, "Sconto2") _
                    Or numCol = FnumCol(dgDettagli, "Sconto3") Or numCol = FnumCol(dgDettagli, "Sconto4") _
                    Or numCol = FnumCol(dgDettagli, "Sconto5"))) Then
            Dim tb As TextBox = DirectCast(sender, TextBox)

            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
            Dim AscCode As Short = Asc(e.KeyChar)
            ' Identical code table: below 48 only 3, 8, 22, 24, 44, 45 and 46 survive, above 57
            ' nothing does.
            If AscCode < 48 And AscCode <> 24 And AscCode <> 8 And AscCode <> 44 And AscCode <> 45 And AscCode <> 46 And AscCode <> 3 And AscCode <> 22 Then
                AscCode = 0
            ElseIf AscCode > 57 Then
                AscCode = 0
            End If
            If e.KeyChar = "." Then AscCode = 44 'accetta il tasto "punto" e lo considera uguale alla virgola
            'se c'è già la virgola, ed è stata nuovamente premuta, annulla!
            If AscCode = 44 And tb.Text.IndexOf(",") >= 0 Then AscCode = 0
            'consente l'inserimento del numero negativo SOLO all'inizio, e annulla se si prova a rimetterlo dopo la prima cifra sx!
            If AscCode = 45 And tb.Text.IndexOf("-") >= 0 Then AscCode = 0
            'accetta solo numeri se viene incollato
            If AscCode = 22 Then
                If Not IsNumeric(My.Computer.Clipboard.GetText()) Then AscCode = 0
            End If

            ' Writing character 0 back into the event is what cancels a refused key.
            e.KeyChar = Chr(AscCode)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

End Class
