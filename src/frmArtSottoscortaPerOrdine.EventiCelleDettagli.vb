Imports System.ComponentModel
Imports ClosedXML.Excel
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports Saraff.Twain


Partial Public Class frmArtSottoscortaPerOrdine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after a cell edit is committed. It first refreshes the row's VAT description and stores
    ''' the warehouse, price list and account type cells back as integers. It then branches on the
    ''' edited column. Each numeric column is normalised and written back, and quantity, price and
    ''' discount edits also recalculate the row. An exception at any step ends the handler after
    ''' showing its message, so the steps after it are not run.
    ''' </summary>
    Private Sub dgDettagli_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellEndEdit
        Try
            ' The cell is taken from CurrentCell rather than from e, so row and column are those
            ' of the cell holding focus when the event fires.
            Dim dgCell As DataGridViewCell = dgDettagli.CurrentCell
            Dim intColIndex As Integer = dgCell.ColumnIndex
            Dim intRowIndex As Integer = dgCell.RowIndex

            Dim dcValore As Decimal
            Dim scValore As Single
            ' Converting to Integer and writing the value back leaves the cell holding an Integer.
            ' An empty (Nothing) value becomes 0. A value that cannot be converted ends the
            ' handler through the Catch block.
            Dim iCodIva As Integer = dgDettagli("IDCodIva", intRowIndex).Value
            dgDettagli("IDCodIva", intRowIndex).Value = iCodIva
            ' A VAT code of 0 means no rate has been chosen, so the description cell shows a
            ' prompt instead of a rate description.
            If iCodIva = 0 Then
                dgDettagli("AliquotaIVA", intRowIndex).Value = "Selezionare Aliquota"
            Else
                ' The description comes from SQL_RicavaDescrIva for the row's code, with "
                ' (Apri...)" appended to the text shown.
                dgDettagli("AliquotaIVA", intRowIndex).Value = Mod_TabCodiciIva.SQL_RicavaDescrIva(iCodIva).ToString & "  (Apri...)"
            End If
            Dim idMag As Integer = dgDettagli("colIDMagazzino", intRowIndex).Value
            dgDettagli("colIDMagazzino", intRowIndex).Value = idMag

            Dim iListino As Integer = dgDettagli("Listino", intRowIndex).Value
            dgDettagli("Listino", intRowIndex).Value = iListino

            Dim iTipoConto As Integer = dgDettagli("IDTipoConto", intRowIndex).Value
            dgDettagli("IDTipoConto", intRowIndex).Value = iTipoConto

            ' Columns are matched by name through FnumCol, so renaming a grid column changes which
            ' branch an edit takes.
            If intColIndex = FnumCol(dgDettagli, "Quantità") Then
                ' An empty cell, or a lone "," or "-" left over from a partly typed number, counts
                ' as 0, so the conversion to Decimal is not attempted on them.
                Dim len_Q As Long = Len2(dgCell.Value)
                If len_Q = 0 Then
                    dcValore = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        dcValore = 0
                    Else
                        dcValore = dgDettagli("Quantità", intRowIndex).Value
                    End If
                End If

                ' Packs are recomputed only for a positive quantity and only when the article's
                ' GestQtaPerConfezione flag is set. For example, a quantity of 12 with
                ' QtàPerConfezione 4 gives NumColli 3, and a quantity of 10 gives 2.5, written
                ' with the current culture's decimal separator.
                If dcValore > 0 Then
                    Dim iIDArticolo As Integer = dgDettagli("IDarticolo", intRowIndex).Value
                    If cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = '" & iIDArticolo & "'") Then
                        Dim sQtaPerConf As Single = cl._sqlScalar_dec("SELECT QtàPerConfezione FROM ARTICOLI WHERE IDArticolo = '" & iIDArticolo & "'")
                        ' A pack size of zero or less skips the division, so no pack count is
                        ' written. The pack check below still runs for the row.
                        If sQtaPerConf > 0 Then
                            Dim qta As Single = dcValore / sQtaPerConf
                            dgDettagli("NumColli", intRowIndex).Value = qta.ToString
                        End If
                        ' Runs for every article that manages quantity per pack, even when the
                        ' pack size was not positive and NumColli was left unchanged.
                        VerificaInserimentoCorrettoNColliDaQtaInseritaPerRiga(intRowIndex)
                    End If
                End If
                ' Writes the normalised quantity back as text, so an entry of "," or "-" is shown
                ' as 0 before the row is recalculated.
                dgDettagli("Quantità", intRowIndex).Value = dcValore.ToString
                ' Recalculates the row after the quantity and, where the article uses packs,
                ' NumColli have been updated.
                CalcoliInDettagli(intRowIndex)
            ElseIf intColIndex = FnumCol(dgDettagli, "NumColli") Then
                If Len2(dgCell.Value) = 0 Then
                    scValore = 0
                Else
                    ' A point typed as the decimal separator is turned into a comma, so "2.5" is
                    ' stored as "2,5" before it is read as a Single.
                    dgCell.Value = dgCell.Value.ToString.Replace(".", ",")
                    If dgCell.Value = "," Then
                        scValore = 0
                    Else
                        scValore = dgDettagli("NumColli", intRowIndex).Value
                    End If
                End If

                Dim iIDArticolo As Integer = dgDettagli("IDarticolo", intRowIndex).Value
                ' This is the reverse of the quantity branch: quantity = packs × pack size, so 3
                ' packs of 4 give a quantity of 12. For articles without GestQtaPerConfezione, the
                ' edit changes neither Quantità nor the row totals.
                If cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = '" & iIDArticolo & "'") Then
                    Dim sQtaPerConf As Single = cl._sqlScalar_dec("SELECT QtàPerConfezione FROM ARTICOLI WHERE IDArticolo = '" & iIDArticolo & "'")
                    If sQtaPerConf > 0 Then
                        Dim iQta As Single = scValore * sQtaPerConf
                        dgDettagli("Quantità", intRowIndex).Value = iQta.ToString
                    End If
                    ' The recalculation sits inside the pack-flag check, so it runs even when the
                    ' pack size is zero and Quantità was not rewritten.
                    CalcoliInDettagli(intRowIndex)
                End If
            ElseIf intColIndex = FnumCol(dgDettagli, "PrzIvaEscl") Then
                ' DICITURA SENZA IVA - PREZZO SENZA IVA
                Dim prz As Decimal
                Dim len_prz As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_prz = 0 Then
                    prz = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        prz = 0
                    Else
                        prz = dgDettagli("PrzIvaEscl", intRowIndex).Value
                    End If
                End If
                ' PrzUnit4dec holds the net unit price that the row works from. The gross price is
                ' then derived from it through CalcoloIVA with the row's VAT code, so the two
                ' price columns stay consistent.
                dgDettagli("PrzUnit4dec", intRowIndex).Value = prz 'assegna il prz_sviva alla colonna PrzUnit4dec (Prezzo unitario) in quanto è senza IVA ed è con 4 dec
                Dim prezzoUnit As Decimal = dgDettagli("PrzUnit4dec", intRowIndex).Value 'assegna alla var prezzounit il prezzo unitario 
                dgDettagli("PrzIvaIncl", intRowIndex).Value = CalcoloIVA(prezzoUnit, iCodIva) ' calcola il prz_civa partendo dal prezzo unitario PrzUnit4dec
                ' Writes back the normalised net price, so a "," or "-" entry becomes 0 in the
                ' cell.
                dgDettagli("PrzIvaEscl", intRowIndex).Value = prz

                CalcoliInDettagli(intRowIndex)
            ElseIf intColIndex = FnumCol(dgDettagli, "PrzIvaIncl") Then
                ' DICITURA CON IVA - PREZZO CON IVA
                'qui dobbiamo usare un funzione che dal prezzo con iva ottiene il prezzo SENZA iva.
                ' una volta ottenuto si continua a lavorare con lo stesso codice usato prima.
                Dim prz_civa As Decimal
                Dim len_prz2 As Long = Len2(dgCell.Value)
                If len_prz2 = 0 Then
                    prz_civa = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        prz_civa = 0
                    Else
                        prz_civa = dgDettagli("PrzIvaIncl", intRowIndex).Value
                    End If
                End If
                Dim PrzSenzaIVa As Decimal
                ' scorporoIVA derives the net price from the gross one. PrzUnit4dec keeps the
                ' unrounded result, while PrzIvaEscl shows it formatted to SQL_intNumDecPrz
                ' decimals, so the displayed net price can differ from the stored base in its last
                ' digits.
                PrzSenzaIVa = scorporoIVA(prz_civa, iCodIva)
                dgDettagli("PrzUnit4dec", intRowIndex).Value = PrzSenzaIVa
                dgDettagli("PrzIvaEscl", intRowIndex).Value = FormatNumber(PrzSenzaIVa, SQL_intNumDecPrz)
                ' The gross price stays exactly as entered. Only the net columns are derived from
                ' it.
                dgDettagli("PrzIvaIncl", intRowIndex).Value = prz_civa

                CalcoliInDettagli(intRowIndex)
            ElseIf intColIndex = FnumCol(dgDettagli, "col_ProvvigioneFissa") Then
                ' A fixed commission is normalised and written back like the other numeric
                ' columns, but this branch does not call CalcoliInDettagli, so the row totals are
                ' not recomputed here.
                Dim scCorrente_Provvigione As Decimal
                Dim len_scCorr_Provvigione As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_scCorr_Provvigione = 0 Then
                    scCorrente_Provvigione = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        scCorrente_Provvigione = 0
                    Else
                        scCorrente_Provvigione = dgDettagli("col_ProvvigioneFissa", intRowIndex).Value
                    End If
                End If
                dgDettagli("col_ProvvigioneFissa", intRowIndex).Value = scCorrente_Provvigione

                ' Re-selects the commission cell after the edit has been written back.
                dgDettagli("col_ProvvigioneFissa", intRowIndex).Selected = True

            ElseIf intColIndex = FnumCol(dgDettagli, "Provv") Then
                ' Follows the same pattern as the fixed commission: empty, "," or "-" become 0,
                ' the value is written back and the cell is re-selected, with no recalculation of
                ' the row.
                Dim scCorrente_Provvig As Decimal
                Dim len_scCorr_Provvig As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_scCorr_Provvig = 0 Then
                    scCorrente_Provvig = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        scCorrente_Provvig = 0
                    Else
                        scCorrente_Provvig = dgDettagli("Provv", intRowIndex).Value
                    End If
                End If
                dgDettagli("Provv", intRowIndex).Value = scCorrente_Provvig

                dgDettagli("Provv", intRowIndex).Selected = True

            ElseIf intColIndex = FnumCol(dgDettagli, "Sconto1") Then
                ' Sconto1 through Sconto5 each follow the same steps: the entered discount is
                ' normalised to a Decimal, written back, and the row is recalculated so the
                ' amounts reflect it.
                Dim scCorrente As Decimal
                Dim len_scCorr As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_scCorr = 0 Then
                    scCorrente = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        scCorrente = 0
                    Else
                        scCorrente = dgDettagli("Sconto1", intRowIndex).Value
                    End If
                End If
                dgDettagli("Sconto1", intRowIndex).Value = scCorrente

                CalcoliInDettagli(intRowIndex)

            ElseIf intColIndex = FnumCol(dgDettagli, "Sconto2") Then
                ' Second discount, handled exactly like Sconto1.
                Dim scCorrente2 As Decimal
                Dim len_scCorr2 As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_scCorr2 = 0 Then
                    scCorrente2 = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        scCorrente2 = 0
                    Else
                        scCorrente2 = dgDettagli("Sconto2", intRowIndex).Value
                    End If
                End If
                dgDettagli("Sconto2", intRowIndex).Value = scCorrente2

                CalcoliInDettagli(intRowIndex)

            ElseIf intColIndex = FnumCol(dgDettagli, "Sconto3") Then
                ' Third discount, handled exactly like Sconto1.
                Dim scCorrente3 As Decimal
                Dim len_scCorr3 As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_scCorr3 = 0 Then
                    scCorrente3 = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        scCorrente3 = 0
                    Else
                        scCorrente3 = dgDettagli("Sconto3", intRowIndex).Value
                    End If
                End If
                dgDettagli("Sconto3", intRowIndex).Value = scCorrente3

                CalcoliInDettagli(intRowIndex)

            ElseIf intColIndex = FnumCol(dgDettagli, "Sconto4") Then
                ' Fourth discount, handled exactly like Sconto1.
                Dim scCorrente4 As Decimal
                Dim len_scCorr4 As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_scCorr4 = 0 Then
                    scCorrente4 = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        scCorrente4 = 0
                    Else
                        scCorrente4 = dgDettagli("Sconto4", intRowIndex).Value
                    End If
                End If
                dgDettagli("Sconto4", intRowIndex).Value = scCorrente4

                CalcoliInDettagli(intRowIndex)

            ElseIf intColIndex = FnumCol(dgDettagli, "Sconto5") Then
                ' Fifth discount, handled exactly like Sconto1.
                Dim scCorrente5 As Decimal
                Dim len_scCorr5 As Long = Len2(dgCell.Value) ' verifica lunghezza stringa
                If len_scCorr5 = 0 Then
                    scCorrente5 = 0
                Else
                    If dgCell.Value.ToString = "," Or dgCell.Value.ToString = "-" Then
                        scCorrente5 = 0
                    Else
                        scCorrente5 = dgDettagli("Sconto5", intRowIndex).Value
                    End If
                End If
                dgDettagli("Sconto5", intRowIndex).Value = scCorrente5

                CalcoliInDettagli(intRowIndex)

            End If
            ' This is a separate If, not part of the column chain above. It reacts only to edits
            ' of the lot expiry date column.
            If intColIndex = FnumCol(dgDettagli, "DataScadLotto") Then
                ' When verificaInsDataScadenzaLottoSuRiga rejects the row's expiry date,
                ' visInsDataScadLotto is called. It receives the article, its type, the document
                ' type, the warehouse read at the top of the handler, the serial or lot and the
                ' row index, so that it can work on that same row.
                If verificaInsDataScadenzaLottoSuRiga(intRowIndex) = False Then
                    ' qui è in modalità modifica. Basta trasmettere solo il  sseriale_lotto e la riga... la fx prless in seguito lo ricava dalla riga
                    Dim iIDArticolo_da_Passare As Integer = dgDettagli("IDarticolo", intRowIndex).Value
                    Dim sSerialeLotto_da_Passare As String = dgDettagli("SerialeLotto", intRowIndex).Value
                    Dim iTipoArt As Integer = dgDettagli("IDTipologiaArt", intRowIndex).Value
                    visInsDataScadLotto(Me, iIDArticolo_da_Passare, iTipoArt, intTipoDocumento, idMag, sSerialeLotto_da_Passare, intRowIndex, "DataScadenza", 0)
                End If
            End If
            If dgDettagli.Columns("Col_SelezionaInDg").Visible Then
                If dgDettagli("Col_SelezionaInDg", intRowIndex).Value = True Then
                    Dim int As Integer = 0
                    Dim totFattRighe_as_you_go As Decimal = 0
                    Dim totFattRighe_Qta_as_you_go As Decimal = 0
                    While Not int = dgDettagli.RowCount
                        Dim dec1 As Decimal = dgDettagli("ImportoIvato", int).Value
                        Dim dec2 As Decimal = dgDettagli("Quantità", int).Value
                        If dgDettagli("Col_SelezionaInDg", int).Value = True Then

                            totFattRighe_as_you_go = totFattRighe_as_you_go + dec1
                            totFattRighe_Qta_as_you_go = totFattRighe_Qta_as_you_go + dec2
                        End If
                        int = int + 1
                    End While
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' When a cell gains focus, its value is copied into txtValoreCella. Quantity, discount and
    ''' pack columns are shown through a Single. Net, gross and fixed-commission prices are
    ''' formatted to SQL_intNumDecPrz decimals. Entering any other column leaves the text box as it
    ''' was.
    ''' </summary>
    Private Sub dgDettagli_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellEnter
        Try
            ' An empty grid exits at once, before CurrentCell is read.
            If dgDettagli.Rows.Count = 0 Then Exit Sub
            Dim dgCell As DataGridViewCell = dgDettagli.CurrentCell
            Dim inRowIndex As Integer = dgCell.RowIndex
            Dim intColIndex As Integer = dgCell.ColumnIndex
            If intColIndex = FnumCol(dgDettagli, "Quantità") Or intColIndex = FnumCol(dgDettagli, "Sconto1") Or intColIndex = FnumCol(dgDettagli, "Sconto2") Or
                     intColIndex = FnumCol(dgDettagli, "Sconto3") Or intColIndex = FnumCol(dgDettagli, "Sconto4") Or intColIndex = FnumCol(dgDettagli, "Sconto5") Or
                     intColIndex = FnumCol(dgDettagli, "NumColli") Then
                ' An empty (Nothing) value shows as 0. A value that cannot be converted to Single
                ' ends the handler and leaves the previous text in the box.
                Dim VD As Single = dgDettagli(intColIndex, inRowIndex).Value
                txtValoreCella.Text = VD
            ElseIf intColIndex = FnumCol(dgDettagli, "PrzIvaEscl") Then
                Dim przunit As Decimal = dgDettagli("PrzIvaEscl", inRowIndex).Value
                txtValoreCella.Text = FormatNumber(przunit, SQL_intNumDecPrz)
            ElseIf intColIndex = FnumCol(dgDettagli, "PrzIvaIncl") Then
                Dim prz_civa As Decimal = dgDettagli("PrzIvaIncl", inRowIndex).Value
                txtValoreCella.Text = FormatNumber(prz_civa, SQL_intNumDecPrz)
            ElseIf intColIndex = FnumCol(dgDettagli, "col_ProvvigioneFissa") Then
                Dim prz_Provvigione As Decimal = dgDettagli("col_ProvvigioneFissa", inRowIndex).Value
                txtValoreCella.Text = FormatNumber(prz_Provvigione, SQL_intNumDecPrz)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CellFormatting fires for each cell as it is painted, so the styles of the whole row are
    ''' reapplied whenever any of its cells is formatted. The handler also rewrites placeholder and
    ''' partial values, which feeds those texts back into the grid's data.
    ''' </summary>
    Private Sub dgDettagli_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgDettagli.CellFormatting
        Try
            Dim intRowIndex As Integer = e.RowIndex
            Dim intColIndex As Integer = e.ColumnIndex
            ' A negative row index (the header) gets no styling and is only marked as formatted.
            If intRowIndex >= 0 Then
                Dim r As DataGridViewRow = dgDettagli.Rows(intRowIndex)
                Dim TipoArt As Integer = dgDettagli("IDTipologiaArt", intRowIndex).Value
                Dim idforn As Integer = dgDettagli("IdFornRiferimento", intRowIndex).Value
                Dim ColName As String
                ColName = dgDettagli.Columns(intColIndex).Name
                ' Gainsboro marks the computed or display-only columns: the amounts, the minimum
                ' and ordered quantities, and the stock. The income total column gets a light
                ' green background instead.
                dgDettagli.Rows(intRowIndex).Cells("Importo").Style.BackColor = Color.Gainsboro ' non è editabile
                dgDettagli.Rows(intRowIndex).Cells("ImportoIvato").Style.BackColor = Color.Gainsboro ' non è editabile
                dgDettagli.Rows(intRowIndex).Cells("col_quantitàMinima").Style.BackColor = Color.Gainsboro
                dgDettagli.Rows(intRowIndex).Cells("col_quantitàOrdinata").Style.BackColor = Color.Gainsboro ' non è editabile
                dgDettagli.Rows(intRowIndex).Cells("Giacenza").Style.BackColor = Color.Gainsboro ' non è editabile
                dgDettagli.Rows(intRowIndex).Cells("TotImponibileRicavo").Style.BackColor = Color.FromArgb(192, 255, 192) ' ...non è modificabile....
                ' Only rows whose IDTipologiaArt is 5 can have editable compensation cells. If the
                ' row has a reference supplier name but IdFornRiferimento is 0, the name is
                ' replaced with "Gestisci compenso" and the compensation cells are locked.
                ' Otherwise they are unlocked with a GhostWhite background.
                If TipoArt = 5 Then
                    If IsDBNull(dgDettagli("NomeFornitoreRif", intRowIndex).Value) = False And idforn = 0 Then
                        dgDettagli("NomeFornitoreRif", intRowIndex).Value = "Gestisci compenso"
                        dgDettagli.Rows(intRowIndex).Cells("NomeFornitoreRif").Style.BackColor = Color.LightCyan
                        dgDettagli.Rows(intRowIndex).Cells("col_ImportoCompenso").Style.BackColor = Color.Gainsboro
                        dgDettagli.Rows(intRowIndex).Cells("col_CompSaldato").Style.BackColor = Color.Gainsboro
                        dgDettagli.Rows(intRowIndex).Cells("col_ImportoCompenso").ReadOnly = True
                        dgDettagli.Rows(intRowIndex).Cells("col_CompSaldato").ReadOnly = True
                    Else
                        dgDettagli.Rows(intRowIndex).Cells("NomeFornitoreRif").Style.BackColor = Color.GhostWhite
                        dgDettagli.Rows(intRowIndex).Cells("col_ImportoCompenso").Style.BackColor = Color.GhostWhite
                        dgDettagli.Rows(intRowIndex).Cells("col_CompSaldato").Style.BackColor = Color.GhostWhite
                        dgDettagli.Rows(intRowIndex).Cells("col_ImportoCompenso").ReadOnly = False
                        dgDettagli.Rows(intRowIndex).Cells("col_CompSaldato").ReadOnly = False
                    End If

                Else
                    ' Every other article type keeps the compensation amount and the paid flag
                    ' read-only on a Gainsboro background.
                    dgDettagli.Rows(intRowIndex).Cells("NomeFornitoreRif").Style.BackColor = Color.GhostWhite
                    dgDettagli.Rows(intRowIndex).Cells("col_ImportoCompenso").Style.BackColor = Color.Gainsboro
                    dgDettagli.Rows(intRowIndex).Cells("col_CompSaldato").Style.BackColor = Color.Gainsboro ' non è editabile
                    dgDettagli.Rows(intRowIndex).Cells("col_ImportoCompenso").ReadOnly = True
                    dgDettagli.Rows(intRowIndex).Cells("col_CompSaldato").ReadOnly = True
                End If

                ' Rows with IDTipologiaArt 3 get the "Seriale mancante" placeholder, and rows with
                ' type 2 get "Lotto mancante". The placeholder is written only while the
                ' SerialeLotto cell itself is formatted. A null or empty value becomes the
                ' placeholder in red, and any other text is black. Because the placeholder then
                ' becomes the cell value, the last branch keeps it red on later passes.
                If TipoArt = 3 Then
                    If ColName = "SerialeLotto" Then
                        ' IsDBNull is tested before Len2, but Or evaluates both sides, so Len2
                        ' also receives the DBNull value.
                        If IsDBNull(dgDettagli("SerialeLotto", intRowIndex).Value) = True Or Len2(dgDettagli("SerialeLotto", intRowIndex).Value) = 0 Then
                            dgDettagli("SerialeLotto", intRowIndex).Value = "Seriale mancante"
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli("SerialeLotto", intRowIndex).Value <> "Seriale mancante" Then
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Black
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli("SerialeLotto", intRowIndex).Value = "Seriale mancante" Then
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        End If
                    End If
                ElseIf TipoArt = 2 Then
                    ' Same placeholder logic as the type 3 branch, using the lot wording.
                    If ColName = "SerialeLotto" Then
                        If IsDBNull(dgDettagli("SerialeLotto", intRowIndex).Value) = True Or Len2(dgDettagli("SerialeLotto", intRowIndex).Value) = 0 Then
                            dgDettagli("SerialeLotto", intRowIndex).Value = "Lotto mancante"
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli("SerialeLotto", intRowIndex).Value <> "Lotto mancante" Then
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Black
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        ElseIf dgDettagli("SerialeLotto", intRowIndex).Value = "Lotto mancante" Then
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.ForeColor = Color.Red
                            dgDettagli.Rows(intRowIndex).Cells("SerialeLotto").Style.BackColor = Color.LightYellow
                        End If
                    End If
                End If
                ' A quantity whose text starts with "," is passed through FormatNumber. This
                ' stores a formatted number in place of the partial text, so the cell no longer
                ' begins with the separator.
                If ColName = "Quantità" Then
                    If Convert.ToString(dgDettagli("Quantità", intRowIndex).Value).ToString.StartsWith(",") Then
                        dgDettagli("Quantità", intRowIndex).Value = FormatNumber(dgDettagli("Quantità", intRowIndex).Value)
                    End If
                End If

                ' The same leading-comma rewrite is applied to each of the five discount columns.
                If ColName = "Sconto1" Then
                    If Convert.ToString(dgDettagli("Sconto1", intRowIndex).Value).ToString.StartsWith(",") Then
                        dgDettagli("Sconto1", intRowIndex).Value = FormatNumber(dgDettagli("Sconto1", intRowIndex).Value)
                    End If
                End If

                If ColName = "Sconto2" Then
                    If Convert.ToString(dgDettagli("Sconto2", intRowIndex).Value).ToString.StartsWith(",") Then
                        dgDettagli("Sconto2", intRowIndex).Value = FormatNumber(dgDettagli("Sconto2", intRowIndex).Value)
                    End If
                End If

                If ColName = "Sconto3" Then
                    If Convert.ToString(dgDettagli("Sconto3", intRowIndex).Value).ToString.StartsWith(",") Then
                        dgDettagli("Sconto3", intRowIndex).Value = FormatNumber(dgDettagli("Sconto3", intRowIndex).Value)
                    End If
                End If

                If ColName = "Sconto4" Then
                    If Convert.ToString(dgDettagli("Sconto4", intRowIndex).Value).ToString.StartsWith(",") Then
                        dgDettagli("Sconto4", intRowIndex).Value = FormatNumber(dgDettagli("Sconto4", intRowIndex).Value)
                    End If
                End If

                If ColName = "Sconto5" Then
                    If Convert.ToString(dgDettagli("Sconto5", intRowIndex).Value).ToString.StartsWith(",") Then
                        dgDettagli("Sconto5", intRowIndex).Value = FormatNumber(dgDettagli("Sconto5", intRowIndex).Value)
                    End If
                End If

                ' An empty pack count is left untouched, so articles without packs keep a blank
                ' NumColli instead of a formatted zero.
                If ColName = "NumColli" Then
                    If Len2(dgDettagli("NumColli", intRowIndex).Value) <> 0 Then

                        If Convert.ToString(dgDettagli("NumColli", intRowIndex).Value).ToString.StartsWith(",") Then
                            dgDettagli("NumColli", intRowIndex).Value = FormatNumber(dgDettagli("NumColli", intRowIndex).Value)
                        End If

                    End If
                End If

            Else
                ' Marks header formatting as done, so the grid applies no further formatting to
                ' those cells.
                e.FormattingApplied = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgDettagli_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgDettagli.CellMouseDown
        Dim cont_righe As Integer = dgDettagli.RowCount
    End Sub

End Class
