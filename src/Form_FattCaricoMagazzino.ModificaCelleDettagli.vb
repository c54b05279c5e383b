Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles
Imports Bukimedia.PrestaSharp.Factories
Imports System.Data.DataRelationCollection
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the grid and the price text box between VAT-inclusive and VAT-exclusive display. It
    ''' only toggles visibility and reformats the visible price box; no cell value is recomputed.
    ''' </summary>
    Public Sub SelezionaIvatoNonIvato()
        Dim dec_ValoreScorporato As Decimal

        If opzInsPrzIvato.Checked = True Then
            dgDettagli.Columns(ncol_PrzIvaIncl).Visible = True
            dgDettagli.Columns(ncol_PrzIvaEscl).Visible = False

            'Le due colonne PrzUnitScontatoIvato e PrzUnitScontato sono mutuamente esclusive.
            If intTipoDocumento = 10 Then

                ' For document type 10 the discounted gross column's visibility comes from
                ' _MostraColInFattAcq, and for type 15 from _MostraColonna with 15. For any other
                ' type that column keeps its current visibility.
                If _MostraColInFattAcq("vis_PrzUnitScontato") = True Then
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False
                End If

            ElseIf intTipoDocumento = Enumeratore.CaricoNonFiscale Then

                If _MostraColonna("vis_PrzUnitScontato", Enumeratore.CaricoNonFiscale) = True Then
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False
                End If

            End If

            ' The net discounted column is hidden in every case, so at most the gross one can show
            ' in this mode.
            dgDettagli.Columns("PrzUnitScontato").Visible = False
            dgDettagli.Columns(ncol_ImportoIvato).Visible = True
            dgDettagli.Columns(nCol_Importo).Visible = False

            lblPrezzo.Text = "Prezzo ivato"
            txtPrezzoIvato.Visible = True
            txtPrezzo.Visible = False

            ' A blank box becomes 0, so switching modes on an empty field still shows a formatted
            ' zero. Non-numeric text makes CDec throw, and this method does not catch it.
            If Len2(txtPrezzoIvato.Text) = 0 Then
                dec_ValoreScorporato = 0
            Else
                dec_ValoreScorporato = CDec(txtPrezzoIvato.Text)
            End If
            ' No VAT is removed here despite the variable name: the same amount is only rewritten
            ' with SQL_intNumDecPrz decimals.
            txtPrezzoIvato.Text = FormatNumber(dec_ValoreScorporato, SQL_intNumDecPrz)

        Else
            ' Mirror of the branch above for VAT-exclusive display: net price and net amount
            ' shown, gross ones hidden.
            dgDettagli.Columns(ncol_PrzIvaIncl).Visible = False
            dgDettagli.Columns(ncol_PrzIvaEscl).Visible = True

            'Le due colonne PrzUnitScontatoIvato e PrzUnitScontato sono mutuamente esclusive.
            If intTipoDocumento = 10 Then

                If _MostraColInFattAcq("vis_PrzUnitScontato") = True Then
                    dgDettagli.Columns("PrzUnitScontato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontato").Visible = False
                End If

            ElseIf intTipoDocumento = Enumeratore.CaricoNonFiscale Then

                If _MostraColonna("vis_PrzUnitScontato", Enumeratore.CaricoNonFiscale) = True Then
                    dgDettagli.Columns("PrzUnitScontato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontato").Visible = False
                End If

            End If

            ' The gross discounted column is hidden unconditionally, keeping the pair mutually
            ' exclusive.
            dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False
            dgDettagli.Columns(ncol_ImportoIvato).Visible = False
            dgDettagli.Columns(nCol_Importo).Visible = True

            lblPrezzo.Text = "Prezzo"
            txtPrezzoIvato.Visible = False
            txtPrezzo.Visible = True

            ' Same blank-to-zero rule as for the gross box, applied to the net price box.
            If Len2(txtPrezzo.Text) = 0 Then
                dec_ValoreScorporato = 0
            Else
                dec_ValoreScorporato = CDec(txtPrezzo.Text)
            End If
            txtPrezzo.Text = FormatNumber(dec_ValoreScorporato, SQL_intNumDecPrz)

        End If
    End Sub

    Private Sub dgDettagli_EditModeChanged(sender As System.Object, e As System.EventArgs) Handles dgDettagli.EditModeChanged

    End Sub

    Private Sub dgDettagli_RowHeaderCellChanged(sender As Object, e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgDettagli.RowHeaderCellChanged

    End Sub

    ''' <summary>
    ''' Attaches a KeyPress filter to the grid's editing TextBox according to the column being
    ''' edited. The CType casts require these columns to use TextBox editing controls; any other
    ''' control type would raise InvalidCastException.
    ''' </summary>
    Private Sub dgDettagli_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgDettagli.EditingControlShowing

        Dim intColIndice As Integer

        ' The column is taken from CurrentCell, which at this point is the cell whose editor is
        ' being shown.
        intColIndice = dgDettagli.CurrentCell.ColumnIndex

        ' The editing TextBox is reused across cells, so filters attached for an earlier cell are detached first.
        Dim tbEdit As TextBox = TryCast(e.Control, TextBox)
        If tbEdit IsNot Nothing Then
            RemoveHandler tbEdit.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler tbEdit.KeyPress, AddressOf TextBox_sconti_KeyPress
            RemoveHandler tbEdit.KeyPress, AddressOf MaskedtxtBox_KeyPress
        End If

        ' Quantity and both price columns get TextBox_KeyPress. The five discount columns get the
        ' discount filter.
        If intColIndice = nCol_Quantità Or intColIndice = ncol_PrzIvaEscl Or intColIndice = ncol_PrzIvaIncl Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress

            ' The scratch box is emptied at the start of each quantity or price edit.
            txtDgModifica.Text = Nothing

        ElseIf intColIndice = nCol_Sconto1 Or intColIndice = nCol_Sconto2 Or intColIndice = nCol_Sconto3 Or intColIndice = nCol_Sconto4 Or intColIndice = nCol_Sconto5 Then
            'e.Control attribuisce come tipo TextBox per le colonne sconto TextBox_KeyPress_per le colonne prezzo.
            Dim tb As TextBox = CType(e.Control, TextBox)
            AddHandler tb.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If

        'Aggiornamento: 09/04/2016
        If intColIndice = ncol_DataScadLotto Then
            ' Both lot date columns get the same date-key filter and clear the mirrored date box.
            Dim tb As TextBox = CType(e.Control, TextBox)
            AddHandler tb.KeyPress, AddressOf MaskedtxtBox_KeyPress
            txtDataScadenza.Text = ""
        End If

        If intColIndice = nCol_DataProdLotto Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            AddHandler tb.KeyPress, AddressOf MaskedtxtBox_KeyPress
            txtDataScadenza.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Date-key filter: lets through digits 0–9, "/", Backspace and Ctrl-X, and replaces every
    ''' other key with the null character. The mirrored text in txtDataScadenza is taken before the
    ''' key is applied, so it lags one keystroke behind the cell.
    ''' </summary>
    Private Sub MaskedtxtBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim intColonna As Integer
        Dim intRiga As Integer
        Dim sintCodiceTasto As Short
        Dim c As DataGridViewCell

        ' The current cell tells which of the two date columns is being typed in. Its row is read
        ' but not used for filtering.
        c = dgDettagli.CurrentCell
        intColonna = c.ColumnIndex
        intRiga = c.RowIndex

        Dim txt As TextBox = sender

        ' This AddHandler is paired with the RemoveHandler at the end of the method, so each call
        ' leaves the number of subscriptions as it found them.
        AddHandler txt.KeyPress, AddressOf MaskedtxtBox_KeyPress
        sintCodiceTasto = Asc(e.KeyChar)

        If intColonna = ncol_DataScadLotto Then
            txtDataScadenza.Text = txt.Text

            ' Trace: "/" (47) is below 48 but is excluded by the slash test, so it passes; a space
            ' (32) becomes 0; "a" (97) exceeds 57 and becomes 0. Unlike the discount filter,
            ' Ctrl-C and Ctrl-V are not allowed here.
            If sintCodiceTasto < 48 And sintCodiceTasto <> 24 And sintCodiceTasto <> 8 And e.KeyChar <> "/" Then
                'Il codice del tasto digitato non è compreso tra 48 (0) e 57 (9) oppure non è uguale a 8, 24 oppure /.
                ' 8 = Backspace
                ' 24 = CTRL-X
                sintCodiceTasto = 0 'nulla da fare
            ElseIf sintCodiceTasto > 57 Then
                sintCodiceTasto = 0
            End If
            e.KeyChar = Chr(sintCodiceTasto)

        End If

        ' Same key rule for the production date. It also mirrors into txtDataScadenza, the same
        ' box used for expiry.
        If intColonna = nCol_DataProdLotto Then
            txtDataScadenza.Text = txt.Text

            If sintCodiceTasto < 48 And sintCodiceTasto <> 24 And sintCodiceTasto <> 8 And e.KeyChar <> "/" Then
                'Il codice del tasto digitato non è compreso tra 48 (0) e 57 (9) oppure non è uguale a 8, 24 oppure /.
                ' 8 = Backspace
                ' 24 = CTRL-X
                sintCodiceTasto = 0 'nulla da fare
            ElseIf sintCodiceTasto > 57 Then
                sintCodiceTasto = 0
            End If
            e.KeyChar = Chr(sintCodiceTasto)

        End If

        RemoveHandler txt.KeyPress, AddressOf MaskedtxtBox_KeyPress

    End Sub

    ''' <summary>
    ''' Numeric-key filter for discounts. It accepts digits, one comma (a period is turned into a
    ''' comma), one minus, Backspace and Ctrl-C/V/X. It is attached only to discount columns, but
    ''' its guard also accepts the quantity and price columns.
    ''' </summary>
    Private Sub TextBox_sconti_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim intColonna As Integer
        Dim sintCodiceTasto As Short

        intColonna = dgDettagli.CurrentCell.ColumnIndex

        If intColonna = nCol_Quantità Or intColonna = ncol_PrzIvaEscl _
        Or intColonna = ncol_PrzIvaIncl Or intColonna = nCol_Sconto1 _
        Or intColonna = nCol_Sconto2 Or intColonna = nCol_Sconto3 _
        Or intColonna = nCol_Sconto4 Or intColonna = nCol_Sconto5 Then

            Dim txt As TextBox = sender

            AddHandler txt.KeyPress, AddressOf TextBox_sconti_KeyPress
            sintCodiceTasto = Asc(e.KeyChar)
            ' Trace: "5" (53) passes unchanged; "." (46) passes this test and is then turned into
            ' a comma; "x" (120) exceeds 57 and becomes 0.
            If sintCodiceTasto < 48 And sintCodiceTasto <> 24 And sintCodiceTasto <> 8 And sintCodiceTasto <> 44 And sintCodiceTasto <> 45 And sintCodiceTasto <> 46 And sintCodiceTasto <> 3 And sintCodiceTasto <> 22 Then
                'Il codice del tasto digitato non è compreso tra 48 (0) e 57 (9) oppure non è uguale a 3, 8, 44 (,), 45 (-), 46 (.), 24, oppure 22.
                ' 8 = Backspace
                ' 24 = CTRL-X
                ' 22 = CTRL+V (incolla)
                '3 = CTRL+C (copia)
                sintCodiceTasto = 0 'nulla da fare
            ElseIf sintCodiceTasto > 57 Then
                sintCodiceTasto = 0
            End If

            ' Mapping the period to a comma makes the keypad decimal key and the main keyboard
            ' comma produce the same separator.
            If e.KeyChar = "." Then
                sintCodiceTasto = 44 ' La virgola.
            End If

            ' Only one comma per value: with "12,5" already in the box, a further "," or "."
            ' becomes 0. The caret position is not considered.
            If sintCodiceTasto = 44 And txt.Text.IndexOf(",") >= 0 Then
                'Se è stata immessa prima dal tastierino la virgola, ora ne è stata digitata un'altra dalla tastiera del PC.
                sintCodiceTasto = 0
            End If

            ' Only one minus sign is allowed; the filter does not check where it is placed.
            If sintCodiceTasto = 45 And txt.Text.IndexOf("-") >= 0 Then
                'Se è stata immesso il segno negativo, ora non ne è possibile immetterne un'altro con la tastieraa del PC.
                sintCodiceTasto = 0
            End If

            ' Ctrl-V keeps its key code only when IsNumeric accepts the clipboard text. Otherwise
            ' the key is cancelled.
            If sintCodiceTasto = 22 Then
                'Evento CTRL-V Incolla.
                If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                    sintCodiceTasto = 0
                    'Se nella clipboard non è presente un numero, non viene fatto nulla.
                    'Nota: nel TextBox si può continuare a copiare e incollare elementi alfanumerici con CTRL-C e CTRL-V.
                End If

            End If

            ' A code set to 0 earlier turns the key into the null character here, so the rejected
            ' character is not typed.
            e.KeyChar = Chr(sintCodiceTasto)


            RemoveHandler txt.KeyPress, AddressOf TextBox_sconti_KeyPress

        End If

    End Sub

    ''' <summary>
    ''' After an edit, normalises the edited cell, keeps the net, gross and 4-decimal price columns
    ''' consistent, and passes the row to CalcoliInDettagli. It flags the row for the price list and
    ''' opens the lot date dialog when verification fails. Any exception ends the handler silently,
    ''' and cells already written keep their new values.
    ''' </summary>
    Private Sub dgDettagli_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles _
    dgDettagli.CellEndEdit

        Try

            Dim c As DataGridViewCell
            Dim intColonnaCella As Integer
            Dim intRigaCella As Integer
            Dim dec_PrzUnitNoIvato As Decimal
            Dim dec_ValSconto1 As Decimal
            Dim dec_ValSconto2 As Decimal
            Dim dec_ValSconto3 As Decimal
            Dim dec_ValSconto4 As Decimal
            Dim dec_ValSconto5 As Decimal
            Dim dec_PrzUnit As Decimal
            Dim dec_PrzUnitIvato As Decimal
            Dim int_IDArt As Integer
            Dim int_IDCodIva As Integer
            Dim int_IDTipoConto As Integer
            Dim IDMagazzino As Integer

            ' The cell comes from CurrentCell rather than from e, and its row is used for every
            ' read and write below.
            c = dgDettagli.CurrentCell
            intColonnaCella = c.ColumnIndex
            intRigaCella = c.RowIndex

            ' These implicit conversions turn an empty (Nothing) cell into 0. A DBNull or
            ' non-numeric value throws and is swallowed by the Catch.
            int_IDCodIva = dgDettagli(nCol_IDCodIva, intRigaCella).Value 'Aliquota IVA
            IDMagazzino = dgDettagli("colIDMagazzino", intRigaCella).Value 'ID Magazzino
            int_IDTipoConto = dgDettagli(nCol_IDTipoConto, intRigaCella).Value 'Tipo di conto (Normale/Omaggio)

            ' Writing the converted value back replaces an empty account-type cell with 0.
            dgDettagli(nCol_IDTipoConto, intRigaCella).Value = int_IDTipoConto
            dec_ValSconto1 = dgDettagli(nCol_Sconto1, intRigaCella).Value
            dec_ValSconto2 = dgDettagli(nCol_Sconto2, intRigaCella).Value
            dec_ValSconto3 = dgDettagli(nCol_Sconto3, intRigaCella).Value
            dec_ValSconto4 = dgDettagli(nCol_Sconto4, intRigaCella).Value
            dec_ValSconto5 = dgDettagli(nCol_Sconto5, intRigaCella).Value
            int_IDArt = dgDettagli(nCol_IDarticolo, intRigaCella).Value

            ' Empty text, or a lone "," or "-" (partial inputs the key filters let through),
            ' becomes 0. Any other value is converted to Decimal and written back before the row
            ' goes to CalcoliInDettagli.
            If intColonnaCella = nCol_Quantità Then
                'colonna quantità

                Dim dec_Qta As Decimal

                If Len2(c.Value) = 0 Then
                    dec_Qta = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        dec_Qta = 0
                    Else
                        dec_Qta = dgDettagli(nCol_Quantità, intRigaCella).Value
                    End If

                End If
                dgDettagli(nCol_Quantità, intRigaCella).Value = dec_Qta
                CalcoliInDettagli(intRigaCella)

            ElseIf intColonnaCella = ncol_PrzIvaEscl Then

                ' Net price branch: the normalised value is stored in the 4-decimal column. The
                ' gross column is then recomputed with CalcoloIVA from that value and the row's
                ' VAT code.
                If Len2(c.Value) = 0 Then
                    dec_PrzUnitNoIvato = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        dec_PrzUnitNoIvato = 0
                    Else
                        dec_PrzUnitNoIvato = dgDettagli(ncol_PrzIvaEscl, intRigaCella).Value
                    End If

                End If
                'colonna prezzo unitario senza IVA
                dgDettagli(nCol_PrzUnit4dec, intRigaCella).Value = dec_PrzUnitNoIvato
                ' The price is read back from the 4-decimal column, so the gross calculation uses
                ' the value as that column stores it.
                dec_PrzUnit = dgDettagli(nCol_PrzUnit4dec, intRigaCella).Value

                dgDettagli(ncol_PrzIvaIncl, intRigaCella).Value = CalcoloIVA(dec_PrzUnit, int_IDCodIva)
                dgDettagli(ncol_PrzIvaEscl, intRigaCella).Value = dec_PrzUnitNoIvato
                CalcoliInDettagli(intRigaCella)
                ' Rows whose article ID is 0 are never flagged for the price list.
                If int_IDArt <> 0 Then
                    'Se è stato reimmesso il prezzo senza iva allora il listino viene eseguito con i nuovi importi.
                    dgDettagli("colCheckListino", intRigaCella).Value = True
                End If

            ElseIf intColonnaCella = ncol_PrzIvaIncl Then 'colonna prezzo unitario comprensivo di IVA

                ' Gross price branch: the net price is derived with scorporoIVA and written to
                ' both the 4-decimal column and the net display column. The gross cell keeps the
                ' typed value.
                If Len2(c.Value) = 0 Then
                    dec_PrzUnitIvato = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        dec_PrzUnitIvato = 0

                    Else
                        dec_PrzUnitIvato = dgDettagli(ncol_PrzIvaIncl, intRigaCella).Value
                    End If

                End If

                ' scorporoIVA is called twice with the same arguments, once for each net column.
                dgDettagli(nCol_PrzUnit4dec, intRigaCella).Value = scorporoIVA(dec_PrzUnitIvato, int_IDCodIva) 'IVASCORP
                dec_PrzUnit = dgDettagli(nCol_PrzUnit4dec, intRigaCella).Value

                dgDettagli(ncol_PrzIvaEscl, intRigaCella).Value = scorporoIVA(dec_PrzUnitIvato, int_IDCodIva) 'IVASCORP
                dgDettagli(ncol_PrzIvaIncl, intRigaCella).Value = dec_PrzUnitIvato
                CalcoliInDettagli(intRigaCella)

                If int_IDArt <> 0 Then
                    'Se è stato reimmesso il prezzo senza iva allora il listino viene eseguito con i nuovi importi.
                    dgDettagli("colCheckListino", intRigaCella).Value = True
                End If

            ElseIf intColonnaCella = nCol_Sconto1 Then  'colonna sconto1

                ' Declared as Decimal despite the int prefix, so fractional percentages such as
                ' 2,5 are preserved.
                Dim intNuovaPercentuale As Decimal

                If Len2(c.Value) = 0 Then
                    intNuovaPercentuale = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        intNuovaPercentuale = 0
                    Else
                        intNuovaPercentuale = dgDettagli(nCol_Sconto1, intRigaCella).Value
                    End If

                End If

                ' Writing back replaces an empty or partial entry with 0 before the row goes to
                ' CalcoliInDettagli.
                dgDettagli(nCol_Sconto1, intRigaCella).Value = intNuovaPercentuale
                CalcoliInDettagli(intRigaCella)

                If int_IDArt <> 0 Then
                    'Se è stato reimmesso il prezzo senza iva allora il listino viene eseguito con i nuovi importi.
                    dgDettagli("colCheckListino", intRigaCella).Value = True
                End If

            ElseIf intColonnaCella = nCol_Sconto2 Then  'colonna sconto2

                ' Same normalisation as the first discount, applied to the second.
                Dim intNuovaPercentuale As Decimal

                If Len2(c.Value) = 0 Then
                    intNuovaPercentuale = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        intNuovaPercentuale = 0
                    Else
                        intNuovaPercentuale = dgDettagli(nCol_Sconto2, intRigaCella).Value
                    End If

                End If

                dgDettagli(nCol_Sconto2, intRigaCella).Value = intNuovaPercentuale
                CalcoliInDettagli(intRigaCella)

                If int_IDArt <> 0 Then
                    'Se è stato reimmesso il prezzo senza iva allora il listino viene eseguito con i nuovi importi.
                    dgDettagli("colCheckListino", intRigaCella).Value = True
                End If

            ElseIf intColonnaCella = nCol_Sconto3 Then  'colonna sconto3

                ' Same normalisation as the first discount, applied to the third.
                Dim intNuovaPercentuale As Decimal

                If Len2(c.Value) = 0 Then
                    intNuovaPercentuale = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        intNuovaPercentuale = 0
                    Else
                        intNuovaPercentuale = dgDettagli(nCol_Sconto3, intRigaCella).Value
                    End If

                End If

                dgDettagli(nCol_Sconto3, intRigaCella).Value = intNuovaPercentuale
                CalcoliInDettagli(intRigaCella)

                If int_IDArt <> 0 Then
                    'Se è stato reimmesso il prezzo senza iva allora il listino viene eseguito con i nuovi importi.
                    dgDettagli("colCheckListino", intRigaCella).Value = True
                End If

            ElseIf intColonnaCella = nCol_Sconto4 Then  'colonna sconto4

                ' Same normalisation as the first discount, applied to the fourth.
                Dim intNuovaPercentuale As Decimal

                If Len2(c.Value) = 0 Then
                    intNuovaPercentuale = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        intNuovaPercentuale = 0
                    Else
                        intNuovaPercentuale = dgDettagli(nCol_Sconto4, intRigaCella).Value
                    End If

                End If

                dgDettagli(nCol_Sconto4, intRigaCella).Value = intNuovaPercentuale
                CalcoliInDettagli(intRigaCella)

                If int_IDArt <> 0 Then
                    'Se è stato reimmesso il prezzo senza iva allora il listino viene eseguito con i nuovi importi.
                    dgDettagli("colCheckListino", intRigaCella).Value = True
                End If

            ElseIf intColonnaCella = nCol_Sconto5 Then  'colonna sconto5

                ' Same normalisation as the first discount, applied to the fifth.
                Dim intNuovaPercentuale As Decimal

                If Len2(c.Value) = 0 Then
                    intNuovaPercentuale = 0
                Else
                    If c.Value.ToString = "," Or c.Value.ToString = "-" Then
                        intNuovaPercentuale = 0
                    Else
                        intNuovaPercentuale = dgDettagli(nCol_Sconto5, intRigaCella).Value
                    End If

                End If

                dgDettagli(nCol_Sconto5, intRigaCella).Value = intNuovaPercentuale
                CalcoliInDettagli(intRigaCella)

                If int_IDArt <> 0 Then
                    'Se è stato reimmesso il prezzo senza iva allora il listino viene eseguito con i nuovi importi.
                    dgDettagli("colCheckListino", intRigaCella).Value = True
                End If

            End If

            ' Date checks run after the value branches, as a separate If. The expiry check runs
            ' even when the cell is empty, and a False result opens the lot date routine in
            ' "DataScadenza" mode with the row's article, type, warehouse and lot serial.
            If intColonnaCella = ncol_DataScadLotto Then
                If verificaInsDataScadenzaLottoSuRiga(intRigaCella) = False Then

                    ' The article ID is re-read with explicit CInt before it is passed on.
                    int_IDArt = CInt(dgDettagli(nCol_IDarticolo, intRigaCella).Value)
                    Dim strSerialeLotto As String
                    Dim lngIDTipologia As Integer

                    strSerialeLotto = CStr(dgDettagli(nCol_SerialeLotto, intRigaCella).Value)
                    lngIDTipologia = CInt(dgDettagli(nCol_IDTipologiaArt, intRigaCella).Value)

                    visInsDataScadLotto(Me, int_IDArt, lngIDTipologia, intTipoDocumento, _
                    IDMagazzino, strSerialeLotto, intRigaCella, "DataScadenza", intIDFattura)


                End If
            End If

            ' A production date is verified only when the cell is not empty. Failure opens the
            ' same routine in "DataProduzione" mode.
            If intColonnaCella = nCol_DataProdLotto Then

                If Len2(dgDettagli(nCol_DataProdLotto, intRigaCella).Value) <> 0 Then 'Solo se c'è una data in cella.
                    If verificaInsDataProduzioneLottoSuRiga(intRigaCella) = False Then

                        int_IDArt = CInt(dgDettagli(nCol_IDarticolo, intRigaCella).Value)
                        Dim strSerialeLotto As String
                        Dim lngIDTipologia As Integer

                        strSerialeLotto = CStr(dgDettagli(nCol_SerialeLotto, intRigaCella).Value)
                        lngIDTipologia = CInt(dgDettagli(nCol_IDTipologiaArt, intRigaCella).Value)

                        visInsDataScadLotto(Me, int_IDArt, lngIDTipologia, intTipoDocumento, _
                        IDMagazzino, strSerialeLotto, intRigaCella, "DataProduzione", intIDFattura)

                    End If
                End If
            End If

        Catch ex As Exception
            'ADD su 22/09/2011

        End Try

    End Sub
    ''' <summary>
    ''' Copies the entered cell's value into txtValoreCella. Quantity and discounts pass through
    ''' Single, so values with more than about seven significant digits are rounded. Prices are
    ''' formatted with SQL_intNumDecPrz decimals.
    ''' </summary>
    Private Sub dgDettagli_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellEnter
        Dim c As DataGridViewCell
        Dim intColonnaCella As Integer
        Dim intRigaCella As Integer
        Dim sngValore As Single
        Dim decPrezzo As Decimal

        Try

            ' With no rows there is no current cell to read. Any other failure, such as an
            ' unconvertible value, is swallowed by the Catch.
            If dgDettagli.Rows.Count = 0 Then
                Exit Sub
            End If

            txtDgModifica.Text = Nothing

            c = dgDettagli.CurrentCell
            intColonnaCella = c.ColumnIndex
            intRigaCella = c.RowIndex

            If intColonnaCella = nCol_Quantità Or _
            intColonnaCella = nCol_Sconto1 Or _
            intColonnaCella = nCol_Sconto2 Or _
            intColonnaCella = nCol_Sconto3 Or _
            intColonnaCella = nCol_Sconto4 Or _
            intColonnaCella = nCol_Sconto5 Then

                sngValore = dgDettagli(intColonnaCella, intRigaCella).Value
                txtValoreCella.Text = sngValore

            ElseIf intColonnaCella = ncol_PrzIvaEscl Then

                decPrezzo = dgDettagli(ncol_PrzIvaEscl, intRigaCella).Value
                txtValoreCella.Text = FormatNumber(decPrezzo, SQL_intNumDecPrz)

            ElseIf intColonnaCella = ncol_PrzIvaIncl Then

                decPrezzo = dgDettagli(ncol_PrzIvaIncl, intRigaCella).Value
                txtValoreCella.Text = FormatNumber(decPrezzo, SQL_intNumDecPrz)

            End If

        Catch ex As Exception
            'ADD su 22/09/2011

        End Try
    End Sub
    Private Sub dgDettagli_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDettagli.DataError

    End Sub
    ''' <summary>
    ''' Clears the payment date; the masked box then shows its empty mask.
    ''' </summary>
    Private Sub lnkCancellaDataSaldo_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCancellaDataSaldo.LinkClicked
        txtDataSaldoDoc.Text = ""
    End Sub
    ''' <summary>
    ''' Opens FrmAggDataSaldoDoc modally for this invoice, passing the current payment date or
    ''' Nothing when the mask is empty.
    ''' </summary>
    Private Sub linkModDataSaldoDoc_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkModDataSaldoDoc.LinkClicked
        Dim frmChild As New FrmAggDataSaldoDoc
        Dim intIDFattura As Integer
        Dim strData As String

        intIDFattura = txtIDFattura.Text
        frmChild.Owner = Me

        ' Comparing with the empty mask's literal rendering keeps an unfilled date from being
        ' passed as text.
        If txtDataSaldoDoc.Text = "  /  /" Then
            strData = Nothing
        Else
            strData = Trim(txtDataSaldoDoc.Text)
        End If

        frmChild.Inizializza(Me, intIDFattura, strData)
        frmChild.ShowDialog()
    End Sub
    Private Sub txtNumDoc_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNumDoc.TextChanged

    End Sub
    ''' <summary>
    ''' Earlier documents can be included only after the supplier check passes. The supplier ID
    ''' text, the current document type and 10 are passed on.
    ''' </summary>
    Private Sub Mnu_IncludiFattCaricoMag_Click(sender As System.Object, e As System.EventArgs) Handles Mnu_IncludiFattCaricoMag.Click

        If VerificaInserimentoFornitore() = True Then
            ApriElencoDocDaIncludere(Me, txtIDFornitore.Text, intTipoDocumento, 10)
        End If

    End Sub
    ''' <summary>
    ''' Focus colouring: yellow while the invoice date has focus, white after it leaves.
    ''' </summary>
    Private Sub dteDataFattura_GotFocus(sender As System.Object, e As System.EventArgs) Handles dteDataFattura.GotFocus
        YellowColor(dteDataFattura)
    End Sub
    Private Sub dteDataFattura_LostFocus(sender As System.Object, e As System.EventArgs) Handles _
    dteDataFattura.LostFocus

        WhiteColor(dteDataFattura)

    End Sub
    ''' <summary>
    ''' Sets a row's cost centre label and ID. For an Integer, Nothing equals 0, so intID 0 shows
    ''' the placeholder "Centri di Costo  (Apri...)" and still writes 0 into the ID column.
    ''' </summary>
    Public Sub ModificaCentriCostoInDg(intID As Integer, Descriz As String, numRiga As Integer)

        If intID = Nothing Then
            dgDettagli(ncol_CentroDiCosto, numRiga).Value = "Centri di Costo  (Apri...)"
        Else
            dgDettagli(ncol_CentroDiCosto, numRiga).Value = Descriz + "  (Apri...)"
        End If

        dgDettagli(ncol_IDCentroDiCosto, numRiga).Value = intID
    End Sub
    ''' <summary>
    ''' Changes a row's VAT rate. The net 4-decimal price stays fixed and the gross price is
    ''' recomputed with CalcoloIVA from it, whichever price mode is shown. The row is then passed to
    ''' CalcoliInDettagli.
    ''' </summary>
    Public Sub MOdificaAliquotaInDg(ByVal int_IDCodIva As Integer, ByVal DescrAliqIva As String, ByVal numRiga As Integer)
        Dim prezzoIvato As Decimal

        ' A code of 0 shows "Scegliere Aliquota" without the "(Apri...)" suffix, and 0 is still
        ' stored as the code.
        If int_IDCodIva = Nothing Then
            dgDettagli(nCol_AliquotaIVA, numRiga).Value = "Scegliere Aliquota"
        Else
            dgDettagli(nCol_AliquotaIVA, numRiga).Value = DescrAliqIva + "  (Apri...)"
        End If

        dgDettagli(nCol_IDCodIva, numRiga).Value = int_IDCodIva
        ' The gross price is computed from the 4-decimal net column, not from the displayed net
        ' price.
        prezzoIvato = CalcoloIVA(dgDettagli(nCol_PrzUnit4dec, numRiga).Value, int_IDCodIva)
        dgDettagli(ncol_PrzIvaIncl, numRiga).Value = prezzoIvato


        CalcoliInDettagli(numRiga)

    End Sub
End Class
