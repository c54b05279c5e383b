Imports System.Data.Common
Imports System.Data.SqlClient


Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form
    'Matrice dei colonne Dettagli

#Region "Gestione eventi sulle Datagrid"

    ''' <summary>
    ''' Filters keystrokes for the quantity, net price, gross price and five discount columns; in
    ''' any other column the key passes unchanged. A rejected key is turned into Chr(0), so nothing
    ''' is written. A typed period becomes a comma, a second comma or minus is refused, and a paste
    ''' is refused unless the clipboard text is numeric. For example, "." typed into "12" gives
    ''' "12," but typed into "12,5" gives nothing.
    ''' </summary>
    Private Sub TextBox_sconti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The decision follows the column of the grid's current cell, not anything about the
        ' sender.
        Dim n As Integer = dgDettagli.CurrentCell.ColumnIndex
        If n = nCol_Quantità Or n = nCol_PrzIvaEscl Or n = ncol_PrzIvaIncl Or n = nCol_Sconto1 Or n = nCol_Sconto2 Or n = nCol_Sconto3 Or n = nCol_Sconto4 Or n = nCol_Sconto5 Then
            Dim txt As TextBox
            txt = DirectCast(sender, TextBox)
            ' Verifica se il tasto premuto è un numero o un backspace
            Dim intAsc As Int16 = Asc(e.KeyChar)
            ' Codes below 48, where the digits start, survive only when they appear in this list,
            ' which includes backspace, comma, minus, period and the paste code. Codes 48 to 57
            ' pass, and anything above 57 is dropped.
            If intAsc < 48 And intAsc <> 24 And intAsc <> 8 And intAsc <> 44 And intAsc <> 45 And intAsc <> 46 And intAsc <> 3 And intAsc <> 22 Then
                intAsc = 0
            Else
                If intAsc > 57 Then
                    ' Se il carattere premuto non è un numero skippa l'evento senza scrivere nulla
                    intAsc = 0
                End If
            End If
            ' Imposta a 44 i punti
            If e.KeyChar = "." Then intAsc = 44
            ' Verifica se il tasto è la virgola e nel contenuto della cella non ve ne sia già una. Le liste piene non hanno sempre il textbox pulito...e se c'è un numero negativo
            If intAsc = 44 And txt.Text.IndexOf(",") >= 0 Then intAsc = 0
            ' Checks the whole text, not the caret position, so a minus is accepted only while the
            ' text has none.
            If intAsc = 45 And txt.Text.IndexOf("-") >= 0 Then intAsc = 0
            'se l'utente sta incollando, verifica si tratti di un numero
            If intAsc = 22 Then
                ' Only the paste key is tested this way, against the whole clipboard text. A
                ' numeric clipboard is let through even if the box already holds a comma or minus.
                If Not IsNumeric(My.Computer.Clipboard.GetText) Then intAsc = 0
            End If
            ' Riconverte il tipo ASCII nel carattere corrispondente. 
            e.KeyChar = Chr(intAsc)
            ' Rimuove il gestore dell'evento, così da evitare interferenze
            RemoveHandler txt.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the VAT-rate column was validated and both the event args and the cell value
    ''' are present. The code is read from the IDCodIva column, not from the edited cell, and
    ''' written back as an integer. The gross unit price is then rebuilt from the four-decimal net
    ''' price, and the row is recalculated. A FormatException from a conversion stops the update
    ''' silently, without recalculating.
    ''' </summary>
    Private Sub dgDettagli_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellValidated
        ' An empty grid has no current cell to inspect.
        If dgDettagli.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim CurCel As System.Windows.Forms.DataGridViewCell
        Dim Col As Int32
        Dim Riga As Int32
        CurCel = dgDettagli.CurrentCell
        Col = CurCel.ColumnIndex
        Riga = CurCel.RowIndex
        Dim przIvato As Decimal
        If Col = nCol_AliquotaIVA Then

            If Not e Is Nothing Then
                If CurCel.Value IsNot Nothing Then
                    Try
                        ' Ottiene il valore della cella riga
                        Dim valore As Integer = Convert.ToInt32(dgDettagli.Item(nCol_IDCodIva, Riga).Value)
                        dgDettagli.Item(nCol_IDCodIva, Riga).Value = valore
                        ' CALCOLA IL PREZZO IVATO INCLUSO
                        przIvato = Modulo_IvaPredefinita.CalcoloIVA(CDec(dgDettagli.Item(nCol_PrzUnit4dec, Riga).Value), valore)
                        dgDettagli.Item(ncol_PrzIvaIncl, Riga).Value = przIvato
                        'Aggiorna i totali subito dopo il calcolo
                        CalcoliInDettagli(Riga)
                    Catch ex As FormatException
                    End Try
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Handling the event with an empty body stops the grid from showing its default error dialog,
    ''' so data errors raised by the grid produce no message.
    ''' </summary>
    Private Sub dgDettagli_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDettagli.DataError
    End Sub

    ''' <summary>
    ''' Stores the value of the entered cell in txtValoreCella and clears txtDgModifica, so each
    ''' cell starts with an empty edit box. Any exception is swallowed and leaves txtValoreCella as
    ''' it was.
    ''' </summary>
    Private Sub dgDettagli_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellEnter
        Try
            If dgDettagli.Rows.Count = 0 Then
                Exit Sub
            End If
            txtDgModifica.Text = Nothing
            Dim CurCel As System.Windows.Forms.DataGridViewCell
            Dim Col As Int32
            Dim Riga As Int32
            CurCel = dgDettagli.CurrentCell
            Col = CurCel.ColumnIndex
            Riga = CurCel.RowIndex
            ' Quantities and discounts are stored unformatted through Single, while the two price
            ' columns are formatted to SQL_intNumDecPrz decimals, e.g. 12.5 with two decimals
            ' shows as 12.50 in the current regional format.
            If Col = nCol_Quantità Or Col = nCol_Sconto1 Or Col = nCol_Sconto2 Or Col = nCol_Sconto3 Or Col = nCol_Sconto4 Or Col = nCol_Sconto5 Then
                ' Prende il valore dalla cella e lo memorizza
                Dim dblValCella As Single
                dblValCella = CType(dgDettagli.Item(Col, Riga).Value, Single)
                txtValoreCella.Text = CStr(dblValCella)
            ElseIf Col = nCol_PrzIvaEscl Then
                Dim dblValCella As Decimal
                dblValCella = CType(dgDettagli.Item(nCol_PrzIvaEscl, Riga).Value, Decimal)
                txtValoreCella.Text = FormatNumber(dblValCella, SQL_intNumDecPrz)
            ElseIf Col = ncol_PrzIvaIncl Then
                Dim dblValCella As Decimal
                dblValCella = CType(dgDettagli.Item(ncol_PrzIvaIncl, Riga).Value, Decimal)
                txtValoreCella.Text = FormatNumber(dblValCella, SQL_intNumDecPrz)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs after any cell edit. The row's VAT code, warehouse, list and account-type IDs are first
    ''' read and rewritten as integers. For quantity, price and discount columns, an empty value or
    ''' a lone comma or minus becomes 0 before the row is recalculated. A price edit also rebuilds
    ''' the opposite price, so net and gross stay paired. The routine always ends by calling
    ''' ScriviDescrizioneDisplay for the row.
    ''' </summary>
    Private Sub dgDettagli_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettagli.CellEndEdit
        Dim CurCel As System.Windows.Forms.DataGridViewCell
        Dim Col As Int32
        Dim Riga As Int32
        CurCel = dgDettagli.CurrentCell
        Col = CurCel.ColumnIndex
        Riga = CurCel.RowIndex

        Dim przUnScontatoEsclIVA_con4dec As System.Decimal
        Dim importoRiga_senzaIVA As System.Decimal
        Dim percSconto1 As System.Decimal
        Dim percSconto2 As System.Decimal
        Dim percSconto3 As System.Decimal
        Dim percSconto4 As System.Decimal
        Dim percSconto5 As System.Decimal
        Dim valPrzUnitarioEsclIVA As System.Decimal
        Dim valPrzUnitarioIncIVA As System.Decimal
        Dim valQtaRiga As System.Decimal
        Dim valIvaIncl As System.Decimal
        Dim rigaTitolo As System.Decimal
        Dim importoIva As System.Decimal
        ' This integer is the VAT code used by both price directions below.
        Dim intIDCodIva As Integer = dgDettagli.Item(nCol_IDCodIva, Riga).Value
        'ricalcolo stesse variabili con format internazionale.
        dgDettagli.Item(nCol_IDCodIva, Riga).Value = intIDCodIva
        Dim intIDMagazzino As Integer = dgDettagli.Item("colIDMagazzino", Riga).Value
        dgDettagli.Item("colIDMagazzino", Riga).Value = intIDMagazzino
        Dim intIDListino As Integer = dgDettagli.Item(nCol_Listino, Riga).Value
        dgDettagli.Item(nCol_Listino, Riga).Value = intIDListino
        Dim intIDTipoConto As Integer = dgDettagli.Item(nCol_IDTipoConto, Riga).Value
        dgDettagli.Item(nCol_IDTipoConto, Riga).Value = intIDTipoConto
        ' Prende il valore dalla cella e lo memorizza
        Dim dblValCella As Decimal
        ' A lone "," or "-" can reach the cell because the keystroke filter accepts either as a
        ' first character; both count as zero.
        If Col = nCol_Quantità Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(nCol_Quantità, Riga).Value, Decimal)
            End If
            dgDettagli.Item(nCol_Quantità, Riga).Value = dblValCella
            CalcoliInDettagli(Riga)
        ElseIf Col = nCol_PrzIvaEscl Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(nCol_PrzIvaEscl, Riga).Value, Decimal)
            End If
            ' Net-price edit: the typed value also becomes the four-decimal net price, from which
            ' CalcoloIVA derives the gross price, so both price columns agree before
            ' recalculation.
            dgDettagli.Item(nCol_PrzUnit4dec, Riga).Value = dblValCella
            'Calcola in automatico il Prezzo Ivato
            przUnScontatoEsclIVA_con4dec = CDec(dgDettagli.Item(nCol_PrzUnit4dec, Riga).Value)
            Dim dividendo As Decimal
            dividendo = Modulo_IvaPredefinita.CalcoloIVA(przUnScontatoEsclIVA_con4dec, intIDCodIva)
            dgDettagli.Item(ncol_PrzIvaIncl, Riga).Value = dividendo
            dgDettagli.Item(nCol_PrzIvaEscl, Riga).Value = dblValCella
            CalcoliInDettagli(Riga)
        ElseIf Col = ncol_PrzIvaIncl Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(ncol_PrzIvaIncl, Riga).Value, Decimal)
            End If
            valIvaIncl = dblValCella
            'Calcola in automatico il Prezzo escl Ivato e Pr.Unit.Scontato
            przUnScontatoEsclIVA_con4dec = Modulo_IvaPredefinita.scorporoIVA(valIvaIncl, intIDCodIva)
            dgDettagli.Item(nCol_PrzUnit4dec, Riga).Value = przUnScontatoEsclIVA_con4dec
            dgDettagli.Item(nCol_PrzIvaEscl, Riga).Value = Modulo_IvaPredefinita.scorporoIVA(valIvaIncl, intIDCodIva)
            dgDettagli.Item(ncol_PrzIvaIncl, Riga).Value = valIvaIncl
            CalcoliInDettagli(Riga)
        ElseIf Col = nCol_Sconto1 Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(nCol_Sconto1, Riga).Value, Decimal)
            End If
            ' Discount edits only normalise the cell. CalcoliInDettagli reads all five discount
            ' cells again, so the value stored here is what counts.
            dgDettagli.Item(nCol_Sconto1, Riga).Value = dblValCella
            percSconto1 = dblValCella
            CalcoliInDettagli(Riga)
        ElseIf Col = nCol_Sconto2 Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(nCol_Sconto2, Riga).Value, Decimal)
            End If
            dgDettagli.Item(nCol_Sconto2, Riga).Value = dblValCella
            percSconto2 = dblValCella
            CalcoliInDettagli(Riga)
        ElseIf Col = nCol_Sconto3 Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(nCol_Sconto3, Riga).Value, Decimal)
            End If
            dgDettagli.Item(nCol_Sconto3, Riga).Value = dblValCella
            percSconto3 = dblValCella
            CalcoliInDettagli(Riga)
        ElseIf Col = nCol_Sconto4 Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(nCol_Sconto4, Riga).Value, Decimal)
            End If
            dgDettagli.Item(nCol_Sconto4, Riga).Value = dblValCella
            percSconto4 = dblValCella
            CalcoliInDettagli(Riga)
        ElseIf Col = nCol_Sconto5 Then
            If Len2(CurCel.Value) = 0 Then
                dblValCella = CDec(0)
            ElseIf CurCel.Value.ToString = "," Or CurCel.Value.ToString = "-" Then
                dblValCella = CDec(0)
            Else
                dblValCella = CType(dgDettagli.Item(nCol_Sconto5, Riga).Value, Decimal)
            End If
            dgDettagli.Item(nCol_Sconto5, Riga).Value = dblValCella
            percSconto5 = dblValCella
            CalcoliInDettagli(Riga)
        End If
        ' For the lot expiry column, verificaInsDataScadenzaLottoSuRiga decides whether the row
        ' still needs a date. Only when it returns False is visInsDataScadLotto opened with the
        ' article, its type, the document type, warehouse, lot serial and row, targeting the
        ' "DataScadenza" field.
        If Col = ncol_DataScadLotto Then
            Dim verificaDataInserita As Boolean = verificaInsDataScadenzaLottoSuRiga(Riga)
            If verificaDataInserita = False Then
                Dim intIDArticolo As Integer = dgDettagli.Item(nCol_IDarticolo, Riga).Value
                Dim strSerialeLotto As String = dgDettagli.Item(ncol_SerialeLotto, Riga).Value
                Dim intIDTipologiaArt As Integer = dgDettagli.Item(ncol_IDTipologiaArt, Riga).Value
                visInsDataScadLotto(Me, intIDArticolo, intIDTipologiaArt, intTipoDocumento, intIDMagazzino, strSerialeLotto, Riga, "DataScadenza", intIDFattura)
            End If
        End If
        ScriviDescrizioneDisplay(Riga)
    End Sub


    ''' <summary>
    ''' Recomputes one row from its cells and writes back the net amount, tax, gross amount,
    ''' discounted unit prices and margin. It then calls CalcoloTotali and, while Registra is True,
    ''' InserisciRateInCollection. The starting price depends on opzInsPrzIvato, so every row must
    ''' be recalculated when that option changes.
    ''' </summary>
    Sub CalcoliInDettagli(ByVal numRiga As Int32)
        Dim intIDArticolo As Integer = CInt(dgDettagli.Item(nCol_IDarticolo, numRiga).Value)
        Dim intIDCodIva As Integer = Convert.ToInt32(dgDettagli.Item(nCol_IDCodIva, numRiga).Value)
        Dim pIVA As Decimal
        Dim Imposta As Decimal
        Dim ImportoRiga As Decimal
        Dim quantita As Decimal
        Dim Sc1 As Decimal
        Dim Sc2 As Decimal
        Dim Sc3 As Decimal
        Dim Sc4 As Decimal
        Dim Sc5 As Decimal

        ' Quantity and the five discounts are normalised the same way: a cell Len2 reports as
        ' empty is set to 0 in the grid, while a lone comma or minus counts as 0 without being
        ' rewritten.
        If Len2(dgDettagli.Item(nCol_Quantità, numRiga).Value) Then
            If dgDettagli.Item(nCol_Quantità, numRiga).Value.ToString = "," Then ' Controllo storico
                quantita = 0
            ElseIf dgDettagli.Item(nCol_Quantità, numRiga).Value.ToString = "-" Then
                quantita = 0
            Else
                quantita = CDec(dgDettagli.Item(nCol_Quantità, numRiga).Value)
            End If
        Else
            quantita = CDec(0)
            dgDettagli.Item(nCol_Quantità, numRiga).Value = quantita
        End If
        If Len2(dgDettagli.Item(nCol_Sconto1, numRiga).Value) Then
            If dgDettagli.Item(nCol_Sconto1, numRiga).Value.ToString = "," Then ' Controllo storico
                Sc1 = 0
            ElseIf dgDettagli.Item(nCol_Sconto1, numRiga).Value.ToString = "-" Then
                Sc1 = 0
            Else
                Sc1 = CType(dgDettagli.Item(nCol_Sconto1, numRiga).Value, Decimal)
            End If
        Else
            Sc1 = CDec(0)
            dgDettagli.Item(nCol_Sconto1, numRiga).Value = Sc1
        End If
        If Len2(dgDettagli.Item(nCol_Sconto2, numRiga).Value) Then
            If dgDettagli.Item(nCol_Sconto2, numRiga).Value.ToString = "," Then ' Controllo storico
                Sc2 = 0
            ElseIf dgDettagli.Item(nCol_Sconto2, numRiga).Value.ToString = "-" Then
                Sc2 = 0
            Else
                Sc2 = CType(dgDettagli.Item(nCol_Sconto2, numRiga).Value, Decimal)
            End If
        Else
            Sc2 = CDec(0)
            dgDettagli.Item(nCol_Sconto2, numRiga).Value = Sc2
        End If
        If Len2(dgDettagli.Item(nCol_Sconto3, numRiga).Value) Then
            If dgDettagli.Item(nCol_Sconto3, numRiga).Value.ToString = "," Then ' Controllo storico
                Sc3 = 0
            ElseIf dgDettagli.Item(nCol_Sconto3, numRiga).Value.ToString = "-" Then
                Sc3 = 0
            Else
                Sc3 = CType(dgDettagli.Item(nCol_Sconto3, numRiga).Value, Decimal)
            End If
        Else
            Sc3 = CDec(0)
            dgDettagli.Item(nCol_Sconto3, numRiga).Value = Sc3
        End If
        If Len2(dgDettagli.Item(nCol_Sconto4, numRiga).Value) Then
            If dgDettagli.Item(nCol_Sconto4, numRiga).Value.ToString = "," Then ' Controllo storico
                Sc4 = 0
            ElseIf dgDettagli.Item(nCol_Sconto4, numRiga).Value.ToString = "-" Then
                Sc4 = 0
            Else
                Sc4 = CType(dgDettagli.Item(nCol_Sconto4, numRiga).Value, Decimal)
            End If
        Else
            Sc4 = CDec(0)
            dgDettagli.Item(nCol_Sconto4, numRiga).Value = Sc4
        End If
        If Len2(dgDettagli.Item(nCol_Sconto5, numRiga).Value) Then
            If dgDettagli.Item(nCol_Sconto5, numRiga).Value.ToString = "," Then ' Controllo storico
                Sc5 = 0
            ElseIf dgDettagli.Item(nCol_Sconto5, numRiga).Value.ToString = "-" Then
                Sc5 = 0
            Else
                Sc5 = CType(dgDettagli.Item(nCol_Sconto5, numRiga).Value, Decimal)
            End If
        Else
            Sc5 = CDec(0)
            dgDettagli.Item(nCol_Sconto5, numRiga).Value = Sc5
        End If

        Dim przUnScontatoEsclIVA As Decimal = CDec(dgDettagli.Item(nCol_PrzIvaEscl, numRiga).Value)
        ' Net mode: discounts and quantity apply to the net unit price, tax is added from the VAT
        ' code, and the gross total is net plus tax rounded to SQL_intNumDecPrz decimals. For
        ' example, net 100 with discounts 10 and 5 becomes 90, then 85.5, and times quantity 2
        ' gives 171; at a 22 rate the tax is 37.62 and the gross 208.62.
        If opzInsPrzIvato.Checked = False Then
            dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value = przUnScontatoEsclIVA
            'Calcoli al rovescio
            ImportoRiga = CalcImportXQtaESconti(przUnScontatoEsclIVA, quantita, Sc1, Sc2, Sc3, Sc4, Sc5)
            Imposta = CalcImpostaRiga(intIDCodIva, ImportoRiga)
            pIVA = CalcImportoTotaleRiga(ImportoRiga, Imposta)
        Else 'SE OPZIONE PREZZO DI VENDITA IVATO E' ATTIVO....
            ' Gross mode: discounts and quantity apply to the gross unit price, and scorporoIVA
            ' strips VAT from the resulting total. Tax is the difference, so net plus tax always
            ' equals that gross total.
            Dim przUnContatoIvaIncl As Decimal = CDec(dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value)
            pIVA = CalcImportXQtaESconti(przUnContatoIvaIncl, quantita, Sc1, Sc2, Sc3, Sc4, Sc5)
            ImportoRiga = Modulo_IvaPredefinita.scorporoIVA(pIVA, intIDCodIva)
            'in questo caso il totale iva è imposta
            Imposta = Decimal.Subtract(pIVA, ImportoRiga)
        End If
        ' TotImponibile and Importo both receive the net line amount.
        dgDettagli.Item(nCol_TotImponibile, numRiga).Value = ImportoRiga
        dgDettagli.Item(nCol_TotImposta, numRiga).Value = Imposta
        dgDettagli.Item(nCol_Importo, numRiga).Value = ImportoRiga
        dgDettagli.Item(ncol_ImportoIvato, numRiga).Value = pIVA
        ' Quantity 1 yields the unit price after all five discounts, whatever the row quantity.
        ' This step always starts from the net price and adds VAT, in either mode of
        ' opzInsPrzIvato.
        Dim qta As Decimal = 1
        Dim przUnVendEsclIva As Decimal = CDec(dgDettagli.Item(nCol_PrzIvaEscl, numRiga).Value) 'ESCLUSO IVA l'utente può cambiar qta, sconti
        Dim przUnVendIvaIncl As Decimal = CDec(dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value) 'IVATO     non inserisco qta, sconti...qta solo in step "copia"
        ' Discounts are re-read from the cells, which the normalisation above has already set to 0
        ' where they were empty.
        Dim sconto1 As Decimal = CDec(dgDettagli.Item(nCol_Sconto1, numRiga).Value)
        Dim sconto2 As Decimal = CDec(dgDettagli.Item(nCol_Sconto2, numRiga).Value)
        Dim sconto3 As Decimal = CDec(dgDettagli.Item(nCol_Sconto3, numRiga).Value)
        Dim sconto4 As Decimal = CDec(dgDettagli.Item(nCol_Sconto4, numRiga).Value)
        Dim sconto5 As Decimal = CDec(dgDettagli.Item(nCol_Sconto5, numRiga).Value)
        Dim intIDCodIvaRiga As Decimal = dgDettagli.Item("IDCodIva", numRiga).Value

        Dim przUnScontato As Decimal
        Dim ImpostaRiga As Decimal
        Dim ImportoRigaIvato As Decimal
        'Funzione che calcola sconti a cascata e moltiplicato per Q.tà
        przUnScontato = CalcImportXQtaESconti(przUnVendEsclIva, qta, sconto1, sconto2, sconto3, sconto4, sconto5)
        ImpostaRiga = CalcImpostaRiga(intIDCodIvaRiga, przUnScontato)
        ImportoRigaIvato = CalcImportoTotaleRiga(przUnScontato, ImpostaRiga)
        dgDettagli.Item("PrzUnitScontato", numRiga).Value = przUnScontato
        dgDettagli.Item("PrzUnitScontatoIvato", numRiga).Value = ImportoRigaIvato
        Dim tConto As Integer
        If IsDBNull(dgDettagli.Item(nCol_IDTipoConto, numRiga).Value) = False Then
            tConto = dgDettagli.Item(nCol_IDTipoConto, numRiga).Value
        Else
            tConto = 0
        End If
        ' The margin is computed only for rows whose account type is set and non-zero; a DBNull
        ' account type or purchase price counts as 0.
        If tConto <> 0 Then
            Dim przAcquisto As Decimal
            If IsDBNull(dgDettagli.Item("prezzoAcquisto", numRiga).Value) = False Then
                przAcquisto = dgDettagli.Item("prezzoAcquisto", numRiga).Value
            Else
                przAcquisto = 0
            End If
            ' Margin is the discounted net sale amount for the row quantity minus purchase price
            ' times quantity, both without VAT. For example, 171 sold against a purchase price of
            ' 60 on 2 units gives 51.
            Dim costoImportoArt As Decimal = (przAcquisto * quantita) 'senza iva!
            Dim TotImponibileRicavo As Decimal
            TotImponibileRicavo = CalcImportXQtaESconti(przUnVendEsclIva, quantita, sconto1, sconto2, sconto3, sconto4, sconto5) - costoImportoArt
            dgDettagli.Item("TotImponibileRicavo", numRiga).Value = TotImponibileRicavo
        End If
        CalcoloTotali()
        If Registra = True Then
            InserisciRateInCollection(False, False)
        End If
    End Sub 'Sub CalcoliInDettagli

    ''' <summary>
    ''' Applies the five percentages one after another, each to the price left by the previous one,
    ''' then multiplies by the quantity. Discounts therefore compound rather than add: 10 and 10
    ''' take 100 to 81, not 80. Nothing is rounded here, a quantity of 0 returns 0, and a negative
    ''' percentage raises the price.
    ''' </summary>
    Function CalcImportXQtaESconti(ByVal przUnitario As Decimal, ByVal qta As Decimal, ByVal valSc1 As Decimal, ByVal valsc2 As Decimal, ByVal valsc3 As Decimal, ByVal valsc4 As Decimal, ByVal valsc5 As Decimal) As Decimal
        Dim valPrezzoScontato As Decimal
        valPrezzoScontato = przUnitario - (przUnitario * valSc1) / 100
        valPrezzoScontato = valPrezzoScontato - (valPrezzoScontato * valsc2) / 100
        valPrezzoScontato = valPrezzoScontato - (valPrezzoScontato * valsc3) / 100
        valPrezzoScontato = valPrezzoScontato - (valPrezzoScontato * valsc4) / 100
        valPrezzoScontato = valPrezzoScontato - (valPrezzoScontato * valsc5) / 100
        CalcImportXQtaESconti = qta * valPrezzoScontato

    End Function 'CalcImportPerQta
    ''' <summary>
    ''' Tax is the net amount times the percentage Mod_TabCodiciIva.SQL_RicavaAliqIva returns for
    ''' the code, divided by 100 and not rounded; e.g. 171 at 22 gives 37.62.
    ''' </summary>
    Function CalcImpostaRiga(ByVal IntIDCodIva As Integer, ByVal valImponibileRiga As Decimal) As Decimal
        valImponibileRiga = valImponibileRiga
        Dim percentualeIVA As Decimal
        percentualeIVA = Mod_TabCodiciIva.SQL_RicavaAliqIva(IntIDCodIva)
        CalcImpostaRiga = CDec((valImponibileRiga * percentualeIVA) / 100)
    End Function
    ''' <summary>
    ''' FormatNumber rounds the sum to SQL_intNumDecPrz decimals as text, which is converted back to
    ''' Decimal for the return value; with 2 decimals, 171 + 37.62 returns 208.62.
    ''' </summary>
    Function CalcImportoTotaleRiga(ByVal valImponibileRiga As Decimal, ByVal valImpostaRiga As Decimal) As Decimal
        CalcImportoTotaleRiga = FormatNumber(valImponibileRiga + valImpostaRiga, SQL_intNumDecPrz)
    End Function
    ''' <summary>
    ''' CalcoliInDettagli branches on the checkbox, so after the columns switch every row is
    ''' recalculated. Focus then returns to txtBarcode.
    ''' </summary>
    Private Sub opzInsPrzIvato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzInsPrzIvato.Click
        ' Imposta la visibilita delle colonne dalla configurazione
        SelezionaIvatoNonIvato()
        'qua funzione che ricalcola i dettagli!!
        Dim riga As Integer
        For riga = 0 To dgDettagli.RowCount - 1
            CalcoliInDettagli(riga)
        Next
        txtBarcode.Focus()
    End Sub
    ''' <summary>
    ''' Shows either the VAT-inclusive or the net set of price columns, following opzInsPrzIvato.
    ''' The list-price and discounted-unit-price columns also obey the _MostraColInVBanco settings.
    ''' The amount and purchase-price pairs are swapped only when one of them is already visible, so
    ''' a pair hidden in both states stays hidden. Any exception silently ends the routine and skips
    ''' the steps after it.
    ''' </summary>
    Sub SelezionaIvatoNonIvato()
        Try


            If opzInsPrzIvato.Checked Then
                dgDettagli.Columns(ncol_PrzIvaIncl).Visible = _MostraColInVBanco("vis_PrzListinoVendita")
                dgDettagli.Columns(nCol_PrzIvaEscl).Visible = False
                'non visibile..si usa nella stampa...anche se se client usa stampa elimina questo
                dgDettagli.Columns("PrzUnitScontato").Visible = False
                If _MostraColInVBanco("vis_PrzUnitScontato") Then
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False
                End If

                '----Importi---------
                If dgDettagli.Columns(nCol_Importo).Visible = True Or dgDettagli.Columns(ncol_ImportoIvato).Visible = True Then
                    dgDettagli.Columns(ncol_ImportoIvato).Visible = True
                    dgDettagli.Columns(nCol_Importo).Visible = False
                End If
                lblPrezzo.Text = "Prezzo ivato"
                txtPrezzo.Visible = False
                '---------------------
                If dgDettagli.Columns(ncol_przAcquistoIvato).Visible = True Or dgDettagli.Columns(nCol_prezzoAcquisto).Visible = True Then
                    dgDettagli.Columns(ncol_przAcquistoIvato).Visible = True
                    dgDettagli.Columns(nCol_prezzoAcquisto).Visible = False
                End If
                '---------------------
            Else
                dgDettagli.Columns(ncol_PrzIvaIncl).Visible = False
                dgDettagli.Columns(nCol_PrzIvaEscl).Visible = _MostraColInVBanco("vis_PrzListinoVendita")
                If dgDettagli.Columns(nCol_Importo).Visible = True Or dgDettagli.Columns(ncol_ImportoIvato).Visible = True Then
                    dgDettagli.Columns(ncol_ImportoIvato).Visible = False
                    dgDettagli.Columns(nCol_Importo).Visible = True
                End If
                If _MostraColInVBanco("vis_PrzUnitScontato") Then
                    dgDettagli.Columns("PrzUnitScontato").Visible = True
                Else
                    dgDettagli.Columns("PrzUnitScontato").Visible = False
                End If
                dgDettagli.Columns("PrzUnitScontatoIvato").Visible = False
                If dgDettagli.Columns(ncol_przAcquistoIvato).Visible = True Or dgDettagli.Columns(nCol_prezzoAcquisto).Visible = True Then
                    dgDettagli.Columns(ncol_przAcquistoIvato).Visible = False
                    dgDettagli.Columns(nCol_prezzoAcquisto).Visible = True
                End If
                lblPrezzo.Text = "Prezzo"
                txtPrezzoIvato.Visible = False
            End If
            ' RowCount used as a condition is True when non-zero, so the display is refreshed only
            ' when at least one row exists.
            If dgDettagli.RowCount Then
                Dim intRiga As Integer
                intRiga = dgDettagli.CurrentRow.Index ' Prende il valore della riga selezionata
                ScriviDescrizioneDisplay(intRiga)
            End If
            Dim valPrzIvaEscl As Decimal
            ' An empty price box counts as 0, and both price boxes are then rewritten to
            ' SQL_intNumDecPrz decimals.
            If Len2(txtPrezzo.Text) = 0 Then
                valPrzIvaEscl = 0
            Else
                'attento al punto virgola...
                valPrzIvaEscl = CDec(txtPrezzo.Text)
            End If
            txtPrezzo.Text = FormatNumber(valPrzIvaEscl, SQL_intNumDecPrz)
            Dim valPrzIvaIncl As Decimal
            If Len2(txtPrezzoIvato.Text) = 0 Then
                valPrzIvaIncl = 0
            Else
                valPrzIvaIncl = CDec(txtPrezzoIvato.Text)
            End If
            txtPrezzoIvato.Text = FormatNumber(valPrzIvaIncl, SQL_intNumDecPrz)
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
